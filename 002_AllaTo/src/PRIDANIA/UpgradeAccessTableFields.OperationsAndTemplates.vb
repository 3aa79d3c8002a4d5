' Brings four Access tables up to a fixed column layout, with each check method following the same
' steps and returning a readable report string instead of throwing. Each method builds a CREATE
' TABLE statement and splits it on commas, so the one statement supplies every column definition
' used for creating, adding and altering columns. When the shared GetDatabaseSchema flag is set,
' the method only returns the table name and its column definitions without touching the database.
' Otherwise a SELECT through the adapter probes the table: one OleDb error code leads to creating
' the whole table, any other failure returns its message, and a successful read leads to adding
' the AutoNumber key and then each column one at a time. Three of the methods then append whatever
' FixNulls returns for some of their LONG NOT NULL columns before the final "NO Changes" check.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Namespace PRIDANIA
Partial Public Class UpgradeAccessTableFields

    ''' <summary>
    ''' Ensures the Operations table has an AutoNumber primary key and an OperationName column. The
    ''' report is the schema text in schema mode, an error message, "Operations Table = Created",
    ''' the heading plus lines for added fields, or "Operations Table = NO Changes".
    ''' </summary>
    Public Function CheckOperationsTable() As String
        Dim conn As OleDb.OleDbConnection
        Dim cmd As OleDbCommand
        Dim CommandBuilder As OleDbCommand
        Dim adapter As New OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        Dim SQL As String = "Operations"
        Dim SQL1 As String
        Dim test As Boolean
        Dim errornumber As Long
        Dim ConnectionStrings As New ConnectionStrings
        Dim ArrString(10) As String
        ' Only element 1 of the returned array is used here, as the connection string for this
        ' table's database.
        ArrString = ConnectionStrings.ReadAccessDBOwnerConnectionStrings()
        Dim Strfields() As String
        Dim Counter As Integer
        Dim RtnString As String

        conn = New OleDbConnection(ArrString(1))
        cmd = New OleDbCommand(SQL, conn)
        ' A second command on the same connection holds the CREATE TABLE text, so cmd can keep the
        ' SELECT for the adapter while the create statement stays available for both the split and
        ' the create path.
        CommandBuilder = New OleDbCommand(SQL, conn)
        cmd.Connection = conn
        CommandBuilder.Connection = conn

        cmd.CommandText = "SELECT * FROM " & SQL
        adapter.SelectCommand = cmd
        ds.Clear()
        errornumber = 0

        ' This statement is the single source of the column layout: its comma-separated pieces are
        ' reused by the schema report and by every ALTER TABLE below, so a comma inside a column
        ' definition would split that definition in two.
        CommandBuilder.CommandText = "CREATE TABLE " & SQL & " (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY " & _
                                      " , OperationName TEXT(50) " & _
                                     ") "

        ' Element 0 holds the "CREATE TABLE ... (AutoNumber ... PRIMARY KEY" text and is never
        ' reused; elements 1 to Counter are column definitions, the last still carrying the
        ' statement's closing bracket.
        Strfields = (CommandBuilder.CommandText.Split(","))

        Counter = Strfields.GetUpperBound(0)
        ' Cuts the last element to its first Len(Trim(x)) - 1 characters, counted from the
        ' untrimmed start including its leading space.
        Strfields(Counter) = Mid(Strfields(Counter), 1, Len(Trim(Strfields(Counter))) - 1)

        ' Schema mode does no database work: the report is the table name followed by each column
        ' definition on its own vbCr-separated line, with AutoNumber left out because it sits in
        ' element 0.
        If GetDatabaseSchema = True Then
            RtnString = SQL
            For i = 1 To Counter
                RtnString = RtnString & vbCr & Strfields(i)
            Next
            Return RtnString
        End If


        Try
            ' Fill opens and closes a closed connection on its own, so conn is closed again when
            ' the probe finishes and both paths below must open it themselves.
            adapter.Fill(ds, SQL)
        Catch Exp As Exception
            ' Only an OleDbException supplies an error code; any other exception leaves
            ' errornumber at 0 and so returns its message on the next line.
            If TypeOf Exp Is OleDb.OleDbException Then errornumber = CType(Exp, OleDb.OleDbException).ErrorCode
            If errornumber <> -2147217865 Then Return Exp.Message
        End Try

        ' Only this error code is taken as a missing table. Any other Fill failure has returned
        ' its message, so only a successful Fill reaches the ALTER path.
        If errornumber = -2147217865 Then
            Try
                conn.Open()
            Catch expc As Exception
                Return expc.Message
            End Try
            Try
                CommandBuilder.ExecuteNonQuery()
            Catch expa As Exception
                conn.Close()
                Return expa.Message
            End Try
            Try
                conn.Close()
            Catch expx As Exception
            End Try
            ' A freshly created table skips all ALTER steps, so the report is this single line.
            Return SQL & " Table = Created"
        End If

        Try
            ' The ALTER statements run through cmd with ExecuteNonQuery, which needs an open
            ' connection; from here on cmd no longer holds the SELECT text.
            conn.Open()
        Catch expc As Exception
            Return expc.Message
        End Try

        ' RtnString starts as the bare heading, and the NO Changes test at the end compares
        ' against exactly this value.
        RtnString = SQL & " Table"

        ' First tries to add AutoNumber as a new counter column with its key; if this fails, for
        ' example because the column already exists, test = True sends control to the
        ' constraint-only attempt below.
        SQL1 = "ALTER TABLE " & SQL & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY " & " "
        cmd.CommandText = SQL1
        Try
            cmd.ExecuteNonQuery()
            test = False
        Catch exp10 As Exception
            test = True
        End Try
        If test = False Then RtnString = RtnString & vbCr & "AutoNumber" & " Field " & " Added "
        
        If test = True Then
            ' The second attempt adds only the primary key over an existing AutoNumber column; if
            ' it also fails, nothing is added to the report and the column loop still runs.
            SQL1 = "ALTER TABLE " & SQL & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
            cmd.CommandText = SQL1
            Try
                cmd.ExecuteNonQuery()
                test = False
            Catch exp10 As Exception
                test = True
            End Try
            If test = False Then RtnString = RtnString & vbCr & "AutoNumber" & " Field PRIMARY KEY Added "
        End If

        ' Each column is first added; when ADD fails, the same definition is sent as ALTER COLUMN
        ' to reshape the existing column, and that outcome is neither reported nor acted on, so a
        ' changed column on its own still ends in NO Changes.
        For i = 1 To Counter
            SQL1 = "ALTER TABLE " & SQL & " ADD " & Strfields(i)
            cmd.CommandText = SQL1
            Try
                cmd.ExecuteNonQuery()
                test = False
            Catch exp10 As Exception
                test = True
            End Try
            If test = False Then RtnString = RtnString & vbCr & Strfields(i) & " Field " & " Added "
            ' Definitions containing LONGTEXT are never sent to ALTER COLUMN; none of the
            ' definitions in this file contain it, so here every failed ADD is followed by an
            ' ALTER COLUMN.
            If VB.InStr(Strfields(i), "LONGTEXT") = 0 Then
                If test = True Then
                    SQL1 = "ALTER TABLE " & SQL & " ALTER COLUMN " & Strfields(i)
                    cmd.CommandText = SQL1
                    Try
                        cmd.ExecuteNonQuery()
                        test = False
                    Catch exp10 As Exception
                        test = True
                    End Try
                End If
            End If

        Next

        Try
            ' Errors on close are swallowed so the report built so far is still returned.
            conn.Close()
        Catch exp11 As Exception

        End Try

        ' Example: if both AutoNumber attempts and the OperationName ADD fail, RtnString is still
        ' "Operations Table" and becomes "Operations Table = NO Changes"; any one successful step
        ' adds a line and prevents this.
        If RtnString = SQL & " Table" Then
            RtnString = SQL & " Table = NO Changes"
        End If

        Return RtnString

    End Function

    ''' <summary>
    ''' Runs the same check for the OperationTemplate table, whose columns after AutoNumber are
    ''' TemplateName, OperationName and a required ItemNum, and then passes ItemNum to FixNulls
    ''' before the final report.
    ''' </summary>
    Public Function CheckOperationTemplateTable() As String
        Dim conn As OleDb.OleDbConnection
        Dim cmd As OleDbCommand
        Dim CommandBuilder As OleDbCommand
        Dim adapter As New OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        Dim SQL As String = "OperationTemplate"
        Dim SQL1 As String
        Dim test As Boolean
        Dim errornumber As Long
        Dim ConnectionStrings As New ConnectionStrings
        Dim ArrString(10) As String
        ArrString = ConnectionStrings.ReadAccessDBOwnerConnectionStrings()
        Dim Strfields() As String
        Dim Counter As Integer
        Dim RtnString As String

        conn = New OleDbConnection(ArrString(1))
        cmd = New OleDbCommand(SQL, conn)
        CommandBuilder = New OleDbCommand(SQL, conn)
        cmd.Connection = conn
        CommandBuilder.Connection = conn

        cmd.CommandText = "SELECT * FROM " & SQL
        adapter.SelectCommand = cmd
        ds.Clear()
        errornumber = 0

        CommandBuilder.CommandText = "CREATE TABLE " & SQL & " (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY " & _
                                     " , TemplateName TEXT(30)" & _
                                     " , OperationName TEXT(50)" & _
                                     " , ItemNum LONG NOT NULL " & _
                                     ") "

        Strfields = (CommandBuilder.CommandText.Split(","))

        Counter = Strfields.GetUpperBound(0)
        ' Worked example: the last element " ItemNum LONG NOT NULL ) " trims to 23 characters, so
        ' its first 22 raw characters are kept, giving " ItemNum LONG NOT NULL" for the schema
        ' report and the ALTER statements.
        Strfields(Counter) = Mid(Strfields(Counter), 1, Len(Trim(Strfields(Counter))) - 1)

        ' In schema mode the report is "OperationTemplate" followed by the TemplateName,
        ' OperationName and ItemNum definitions, each after a vbCr and keeping its raw spacing.
        If GetDatabaseSchema = True Then
            RtnString = SQL
            For i = 1 To Counter
                RtnString = RtnString & vbCr & Strfields(i)
            Next
            Return RtnString
        End If


        Try
            adapter.Fill(ds, SQL)
        Catch Exp As Exception
            If TypeOf Exp Is OleDb.OleDbException Then errornumber = CType(Exp, OleDb.OleDbException).ErrorCode
            If errornumber <> -2147217865 Then Return Exp.Message
        End Try

        ' A table created here already has ItemNum as NOT NULL, and this path returns before
        ' FixNulls, so FixNulls only ever sees a table that existed before the call.
        If errornumber = -2147217865 Then
            Try
                conn.Open()
            Catch expc As Exception
                Return expc.Message
            End Try
            Try
                CommandBuilder.ExecuteNonQuery()
            Catch expa As Exception
                conn.Close()
                Return expa.Message
            End Try
            Try
                conn.Close()
            Catch expx As Exception
            End Try
            Return SQL & " Table = Created"
        End If

        Try
            conn.Open()
        Catch expc As Exception
            Return expc.Message
        End Try

        RtnString = SQL & " Table"

        SQL1 = "ALTER TABLE " & SQL & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY " & " "
        cmd.CommandText = SQL1
        Try
            cmd.ExecuteNonQuery()
            test = False
        Catch exp10 As Exception
            test = True
        End Try
        If test = False Then RtnString = RtnString & vbCr & "AutoNumber" & " Field " & " Added "

        If test = True Then
            SQL1 = "ALTER TABLE " & SQL & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
            cmd.CommandText = SQL1
            Try
                cmd.ExecuteNonQuery()
                test = False
            Catch exp10 As Exception
                test = True
            End Try
            If test = False Then RtnString = RtnString & vbCr & "AutoNumber" & " Field PRIMARY KEY Added "
        End If

        ' Counter is 3 here, so the loop issues at most three ADD statements and up to three ALTER
        ' COLUMN retries.
        For i = 1 To Counter
            SQL1 = "ALTER TABLE " & SQL & " ADD " & Strfields(i)
            cmd.CommandText = SQL1
            Try
                cmd.ExecuteNonQuery()
                test = False
            Catch exp10 As Exception
                test = True
            End Try
            If test = False Then RtnString = RtnString & vbCr & Strfields(i) & " Field " & " Added "
            If VB.InStr(Strfields(i), "LONGTEXT") = 0 Then
                If test = True Then
                    SQL1 = "ALTER TABLE " & SQL & " ALTER COLUMN " & Strfields(i)
                    cmd.CommandText = SQL1
                    Try
                        cmd.ExecuteNonQuery()
                        test = False
                    Catch exp10 As Exception
                        test = True
                    End Try
                End If
            End If

        Next

        Try
            conn.Close()
        Catch exp11 As Exception

        End Try

        ' FixNulls receives the same cmd, adapter and dataset after the connection is closed, with
        ' cmd still holding the last ALTER text; its result is appended directly, so any non-empty
        ' result also stops the NO Changes replacement.
        RtnString = RtnString & FixNulls(cmd, adapter, ds, SQL, "ItemNum")

        If RtnString = SQL & " Table" Then
            RtnString = SQL & " Table = NO Changes"
        End If

        Return RtnString

    End Function

    ''' <summary>
    ''' Runs the same check for the WorkOrderTemplate table, which has ten columns after AutoNumber;
    ''' FixNulls is then called for Qty and OffsetDays but not for the three LOGICAL NOT NULL
    ''' columns.
    ''' </summary>
    Public Function CheckWorkOrderTemplateTable() As String
        Dim conn As OleDb.OleDbConnection
        Dim cmd As OleDbCommand
        Dim CommandBuilder As OleDbCommand
        Dim adapter As New OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        Dim SQL As String = "WorkOrderTemplate"
        Dim SQL1 As String
        Dim test As Boolean
        Dim errornumber As Long
        Dim ConnectionStrings As New ConnectionStrings
        Dim ArrString(10) As String
        ArrString = ConnectionStrings.ReadAccessDBOwnerConnectionStrings()
        Dim Strfields() As String
        Dim Counter As Integer
        Dim RtnString As String

        ' Unlike the other three methods, this one connects with element 3 of the connection
        ' string array, so this table is checked on whatever database that entry points to.
        conn = New OleDbConnection(ArrString(3))
        cmd = New OleDbCommand(SQL, conn)
        CommandBuilder = New OleDbCommand(SQL, conn)
        cmd.Connection = conn
        CommandBuilder.Connection = conn

        cmd.CommandText = "SELECT * FROM " & SQL
        adapter.SelectCommand = cmd
        ds.Clear()
        errornumber = 0

        CommandBuilder.CommandText = "CREATE TABLE " & SQL & " (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY " & _
                                      " , TemplateName TEXT(30)" & _
                                     " , AssemblyNumber TEXT(25)" & _
                                     " , AssemblyName TEXT(100)" & _
                                     " , Qty LONG NOT NULL" & _
                                     " , OffsetDays LONG NOT NULL" & _
                                     " , SubLevel LOGICAL NOT NULL" & _
                                     " , IsPiecePart LOGICAL NOT NULL" & _
                                     " , DropShip LOGICAL NOT NULL" & _
                                     " , CostCode TEXT(20)" & _
                                     " , AccountNum TEXT(20) " & _
                                     ") "

        Strfields = (CommandBuilder.CommandText.Split(","))

        Counter = Strfields.GetUpperBound(0)
        ' Counter is 10 here, so the loops below issue up to ten ADD statements and up to ten
        ' ALTER COLUMN retries.
        Strfields(Counter) = Mid(Strfields(Counter), 1, Len(Trim(Strfields(Counter))) - 1)

        If GetDatabaseSchema = True Then
            RtnString = SQL
            For i = 1 To Counter
                RtnString = RtnString & vbCr & Strfields(i)
            Next
            Return RtnString
        End If


        Try
            adapter.Fill(ds, SQL)
        Catch Exp As Exception
            If TypeOf Exp Is OleDb.OleDbException Then errornumber = CType(Exp, OleDb.OleDbException).ErrorCode
            If errornumber <> -2147217865 Then Return Exp.Message
        End Try

        If errornumber = -2147217865 Then
            Try
                conn.Open()
            Catch expc As Exception
                Return expc.Message
            End Try
            Try
                CommandBuilder.ExecuteNonQuery()
            Catch expa As Exception
                conn.Close()
                Return expa.Message
            End Try
            Try
                conn.Close()
            Catch expx As Exception
            End Try
            Return SQL & " Table = Created"
        End If

        Try
            conn.Open()
        Catch expc As Exception
            Return expc.Message
        End Try

        RtnString = SQL & " Table"

        SQL1 = "ALTER TABLE " & SQL & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY " & " "
        cmd.CommandText = SQL1
        Try
            cmd.ExecuteNonQuery()
            test = False
        Catch exp10 As Exception
            test = True
        End Try
        If test = False Then RtnString = RtnString & vbCr & "AutoNumber" & " Field " & " Added "

        If test = True Then
            SQL1 = "ALTER TABLE " & SQL & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
            cmd.CommandText = SQL1
            Try
                cmd.ExecuteNonQuery()
                test = False
            Catch exp10 As Exception
                test = True
            End Try
            If test = False Then RtnString = RtnString & vbCr & "AutoNumber" & " Field PRIMARY KEY Added "
        End If

        ' Columns are handled in definition order, so the report lines appear in that order, and a
        ' failure on one column does not stop the later ones.
        For i = 1 To Counter
            SQL1 = "ALTER TABLE " & SQL & " ADD " & Strfields(i)
            cmd.CommandText = SQL1
            Try
                cmd.ExecuteNonQuery()
                test = False
            Catch exp10 As Exception
                test = True
            End Try
            If test = False Then RtnString = RtnString & vbCr & Strfields(i) & " Field " & " Added "
            If VB.InStr(Strfields(i), "LONGTEXT") = 0 Then
                If test = True Then
                    SQL1 = "ALTER TABLE " & SQL & " ALTER COLUMN " & Strfields(i)
                    cmd.CommandText = SQL1
                    Try
                        cmd.ExecuteNonQuery()
                        test = False
                    Catch exp10 As Exception
                        test = True
                    End Try
                End If
            End If

        Next

        Try
            conn.Close()
        Catch exp11 As Exception

        End Try

        ' The two FixNulls calls run one after the other with the same cmd, adapter and ds, and
        ' their results are appended in turn, Qty first.
        RtnString = RtnString & FixNulls(cmd, adapter, ds, SQL, "Qty")
        RtnString = RtnString & FixNulls(cmd, adapter, ds, SQL, "OffsetDays")

        ' The NO Changes text replaces the heading only when no ADD succeeded and both FixNulls
        ' calls appended nothing.
        If RtnString = SQL & " Table" Then
            RtnString = SQL & " Table = NO Changes"
        End If

        Return RtnString

    End Function

    ''' <summary>
    ''' Runs the same check for the ProcessSignoffTemplate table, laid out like OperationTemplate
    ''' but with ProcessSignoffName in place of OperationName, and again followed by a FixNulls pass
    ''' over ItemNum.
    ''' </summary>
    Public Function CheckProcessSignoffTemplateTable() As String
        Dim conn As OleDb.OleDbConnection
        Dim cmd As OleDbCommand
        Dim CommandBuilder As OleDbCommand
        Dim adapter As New OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        Dim SQL As String = "ProcessSignoffTemplate"
        Dim SQL1 As String
        Dim test As Boolean
        Dim errornumber As Long
        Dim ConnectionStrings As New ConnectionStrings
        Dim ArrString(10) As String
        ArrString = ConnectionStrings.ReadAccessDBOwnerConnectionStrings()
        Dim Strfields() As String
        Dim Counter As Integer
        Dim RtnString As String

        conn = New OleDbConnection(ArrString(1))
        cmd = New OleDbCommand(SQL, conn)
        CommandBuilder = New OleDbCommand(SQL, conn)
        cmd.Connection = conn
        CommandBuilder.Connection = conn

        cmd.CommandText = "SELECT * FROM " & SQL
        adapter.SelectCommand = cmd
        ds.Clear()
        errornumber = 0

        CommandBuilder.CommandText = "CREATE TABLE " & SQL & " (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY " & _
                                      " , TemplateName TEXT(30)" & _
                                     " , ProcessSignoffName TEXT(50)" & _
                                     " , ItemNum LONG NOT NULL " & _
                                     ") "

        Strfields = (CommandBuilder.CommandText.Split(","))

        Counter = Strfields.GetUpperBound(0)
        Strfields(Counter) = Mid(Strfields(Counter), 1, Len(Trim(Strfields(Counter))) - 1)

        ' The schema report here lists TemplateName, ProcessSignoffName and ItemNum, each on its
        ' own line after the table name.
        If GetDatabaseSchema = True Then
            RtnString = SQL
            For i = 1 To Counter
                RtnString = RtnString & vbCr & Strfields(i)
            Next
            Return RtnString
        End If


        Try
            adapter.Fill(ds, SQL)
        Catch Exp As Exception
            If TypeOf Exp Is OleDb.OleDbException Then errornumber = CType(Exp, OleDb.OleDbException).ErrorCode
            If errornumber <> -2147217865 Then Return Exp.Message
        End Try

        If errornumber = -2147217865 Then
            Try
                conn.Open()
            Catch expc As Exception
                Return expc.Message
            End Try
            Try
                CommandBuilder.ExecuteNonQuery()
            Catch expa As Exception
                conn.Close()
                Return expa.Message
            End Try
            Try
                conn.Close()
            Catch expx As Exception
            End Try
            Return SQL & " Table = Created"
        End If

        Try
            conn.Open()
        Catch expc As Exception
            Return expc.Message
        End Try

        RtnString = SQL & " Table"

        ' As in the other checks, the AutoNumber attempts come before the column loop, so when a
        ' key line is reported it is the first line after the heading.
        SQL1 = "ALTER TABLE " & SQL & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY " & " "
        cmd.CommandText = SQL1
        Try
            cmd.ExecuteNonQuery()
            test = False
        Catch exp10 As Exception
            test = True
        End Try
        If test = False Then RtnString = RtnString & vbCr & "AutoNumber" & " Field " & " Added "

        If test = True Then
            SQL1 = "ALTER TABLE " & SQL & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
            cmd.CommandText = SQL1
            Try
                cmd.ExecuteNonQuery()
                test = False
            Catch exp10 As Exception
                test = True
            End Try
            If test = False Then RtnString = RtnString & vbCr & "AutoNumber" & " Field PRIMARY KEY Added "
        End If

        ' A failed ADD for ItemNum leads to an ALTER COLUMN that restates it as LONG NOT NULL, and
        ' the result of that attempt is not reported.
        For i = 1 To Counter
            SQL1 = "ALTER TABLE " & SQL & " ADD " & Strfields(i)
            cmd.CommandText = SQL1
            Try
                cmd.ExecuteNonQuery()
                test = False
            Catch exp10 As Exception
                test = True
            End Try
            If test = False Then RtnString = RtnString & vbCr & Strfields(i) & " Field " & " Added "
            If VB.InStr(Strfields(i), "LONGTEXT") = 0 Then
                If test = True Then
                    SQL1 = "ALTER TABLE " & SQL & " ALTER COLUMN " & Strfields(i)
                    cmd.CommandText = SQL1
                    Try
                        cmd.ExecuteNonQuery()
                        test = False
                    Catch exp10 As Exception
                        test = True
                    End Try
                End If
            End If

        Next

        Try
            conn.Close()
        Catch exp11 As Exception

        End Try

        ' ItemNum is the only column handed to FixNulls here; TemplateName and ProcessSignoffName
        ' are declared without NOT NULL and are not passed.
        RtnString = RtnString & FixNulls(cmd, adapter, ds, SQL, "ItemNum")

        If RtnString = SQL & " Table" Then
            RtnString = SQL & " Table = NO Changes"
        End If

        ' The caller gets either the heading followed by the added-field lines and any FixNulls
        ' text, or the single NO Changes line.
        Return RtnString

    End Function

End Class
End Namespace
