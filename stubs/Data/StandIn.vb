' Stands in for the database engines behind System.Data.OleDb (Jet/Access .mdb files, SQL Server through
' an OLE DB provider) and System.Data.SqlClient (SQL Server), which can't be had here. Both hand on to
' SQLite through Mono.Data.Sqlite. This file holds what the two share: where a connection string's data
' lives, the translation of the Jet and T-SQL forms that the program's SQL uses, parameter values,
' the column types read back, the errors the callers test, and the connection/command/reader bases.
Option Strict Off
Option Explicit On

Imports System.Collections.Generic
Imports System.Data.Common
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.DataStandIn

    ''' <summary>Connection string, SQL, value and error handling shared by the OleDb and SqlClient stand-ins.</summary>
    Friend NotInheritable Class SqliteBridge

        Private Sub New()
        End Sub

        Private Shared ReadOnly Invariant As CultureInfo = CultureInfo.InvariantCulture
        Friend Const DateFormat As String = "yyyy-MM-dd HH:mm:ss"

        ' ---------------------------------------------------------------- where the data lives

        ''' <summary>The folder that holds one SQLite file per SQL Server database.</summary>
        Friend Shared Function SqlServerDir() As String
            Dim d As String = Environment.GetEnvironmentVariable("ALLATO_SQLDIR")
            If String.IsNullOrEmpty(d) Then d = Path.Combine(Path.GetTempPath(), "SqlServer")
            If Not Directory.Exists(d) Then Directory.CreateDirectory(d)
            Return d
        End Function

        ''' <summary>The SQLite file of a SQL Server database name (names compare without case).</summary>
        Friend Shared Function SqlServerFile(ByVal database As String) As String
            Return Path.Combine(SqlServerDir(), database.ToLowerInvariant() & ".db")
        End Function

        ''' <summary>A Windows path as native code needs it: no drive letter, forward slashes, and each
        ''' existing part matched without regard to case.</summary>
        Friend Shared Function NativePath(ByVal p As String) As String
            p = p.Trim().Trim(""""c).Replace("\"c, "/"c)
            If Regex.IsMatch(p, "^[A-Za-z]:") Then p = p.Substring(2)
            Dim parts() As String = p.Split("/"c)
            Dim cur As String = If(p.StartsWith("/"), "/", "")
            For i As Integer = 0 To parts.Length - 1
                Dim part As String = parts(i)
                If part = "" Then Continue For
                Dim nextPath As String = If(cur = "", part, Path.Combine(cur, part))
                If Not File.Exists(nextPath) AndAlso Not Directory.Exists(nextPath) AndAlso Directory.Exists(If(cur = "", ".", cur)) Then
                    For Each entry As String In Directory.GetFileSystemEntries(If(cur = "", ".", cur))
                        If String.Equals(Path.GetFileName(entry), part, StringComparison.OrdinalIgnoreCase) Then
                            nextPath = If(cur = "", Path.GetFileName(entry), Path.Combine(cur, Path.GetFileName(entry)))
                            Exit For
                        End If
                    Next
                End If
                cur = nextPath
            Next
            Return cur
        End Function

        Friend Shared Function ParseConnectionString(ByVal cs As String) As DbConnectionStringBuilder
            Dim b As New DbConnectionStringBuilder()
            b.ConnectionString = If(cs, "")
            Return b
        End Function

        Friend Shared Function Value(ByVal b As DbConnectionStringBuilder, ByVal ParamArray keys() As String) As String
            For Each k As String In keys
                Dim o As Object = Nothing
                If b.TryGetValue(k, o) AndAlso o IsNot Nothing AndAlso CStr(o) <> "" Then Return CStr(o)
            Next
            Return ""
        End Function

        ' ---------------------------------------------------------------- SQL translation

        ''' <summary>
        ''' Turns the program's Jet/T-SQL text into SQLite: #date# literals, &amp; joins, db.dbo.table names,
        ''' the sysobjects and INFORMATION_SCHEMA.COLUMNS catalogs, the column types of CREATE TABLE and
        ''' ALTER TABLE ADD, and parameter markers. With positional markers (OleDb) every ? or @name is the
        ''' next parameter of the collection; otherwise @names bind by name. ParamOrder gets, for each
        ''' marker @pN written, the index of the parameter it takes.
        ''' </summary>
        Friend Shared Function Translate(ByVal sql As String, ByVal positional As Boolean, ByVal currentDb As String,
                                         ByVal attach As List(Of String), ByVal paramOrder As List(Of Integer)) As String
            Dim s As String = If(sql, "").Trim()
            Dim head As Match = Regex.Match(s, "^\s*(CREATE\s+TABLE|ALTER\s+TABLE)\s+", RegexOptions.IgnoreCase)
            If head.Success Then s = TranslateDdl(s)
            Dim sb As New StringBuilder()
            Dim i As Integer = 0
            Dim n As Integer = s.Length
            Dim marker As Integer = 0
            While i < n
                Dim c As Char = s(i)
                If c = "'"c Then
                    Dim j As Integer = i + 1
                    While j < n
                        If s(j) = "'"c Then
                            If j + 1 < n AndAlso s(j + 1) = "'"c Then
                                j += 2
                                Continue While
                            End If
                            Exit While
                        End If
                        j += 1
                    End While
                    sb.Append(s, i, Math.Min(j + 1, n) - i)
                    i = j + 1
                ElseIf c = "["c Then
                    Dim j As Integer = s.IndexOf("]"c, i)
                    If j < 0 Then j = n - 1
                    Dim name As String = s.Substring(i, j - i + 1)
                    i = j + 1
                    i = AppendName(s, i, name, sb, currentDb, attach)
                ElseIf c = "#"c Then
                    Dim j As Integer = s.IndexOf("#"c, i + 1)
                    Dim d As Date
                    If j > i AndAlso TryParseDate(s.Substring(i + 1, j - i - 1), d) Then
                        sb.Append("'").Append(d.ToString(DateFormat, Invariant)).Append("'")
                        i = j + 1
                    Else
                        sb.Append(c)
                        i += 1
                    End If
                ElseIf c = "&"c Then
                    sb.Append("||")
                    i += 1
                ElseIf c = "?"c Then
                    sb.Append("@p").Append(marker)
                    paramOrder.Add(marker)
                    marker += 1
                    i += 1
                ElseIf c = "@"c AndAlso i + 1 < n AndAlso (Char.IsLetterOrDigit(s(i + 1)) OrElse s(i + 1) = "_"c) Then
                    Dim j As Integer = i + 1
                    While j < n AndAlso (Char.IsLetterOrDigit(s(j)) OrElse s(j) = "_"c)
                        j += 1
                    End While
                    If positional Then
                        sb.Append("@p").Append(marker)
                        paramOrder.Add(marker)
                        marker += 1
                    Else
                        sb.Append(s, i, j - i)
                    End If
                    i = j
                ElseIf Char.IsLetter(c) OrElse c = "_"c Then
                    Dim j As Integer = i
                    While j < n AndAlso (Char.IsLetterOrDigit(s(j)) OrElse s(j) = "_"c OrElse s(j) = "$"c)
                        j += 1
                    End While
                    Dim word As String = s.Substring(i, j - i)
                    i = j
                    If String.Equals(word, "sysobjects", StringComparison.OrdinalIgnoreCase) Then
                        sb.Append("(SELECT name, 'U' AS xtype, 'U' AS type FROM sqlite_master WHERE type = 'table' AND name NOT LIKE 'sqlite%') AS sysobjects")
                    ElseIf String.Equals(word, "INFORMATION_SCHEMA", StringComparison.OrdinalIgnoreCase) AndAlso
                           String.Compare(s, i, ".COLUMNS", 0, 8, StringComparison.OrdinalIgnoreCase) = 0 Then
                        i += 8
                        sb.Append("(SELECT m.name AS TABLE_NAME, p.name AS COLUMN_NAME, p.cid + 1 AS ORDINAL_POSITION, p.type AS DATA_TYPE " &
                                  "FROM sqlite_master m, pragma_table_info(m.name) p WHERE m.type = 'table') AS COLUMNS")
                    Else
                        i = AppendName(s, i, word, sb, currentDb, attach)
                    End If
                Else
                    sb.Append(c)
                    i += 1
                End If
            End While
            Return sb.ToString()
        End Function

        ''' <summary>Writes a name; a SQL Server db.dbo.name or dbo.name becomes name, or alias.name with the
        ''' other database attached.</summary>
        Private Shared Function AppendName(ByVal s As String, ByVal i As Integer, ByVal name As String, ByVal sb As StringBuilder,
                                           ByVal currentDb As String, ByVal attach As List(Of String)) As Integer
            Dim m As Match = Regex.Match(s.Substring(i), "^\.(\[?dbo\]?)?\.")
            If m.Success Then
                Dim db As String = name.Trim("["c, "]"c)
                If currentDb Is Nothing OrElse String.Equals(db, currentDb, StringComparison.OrdinalIgnoreCase) Then
                    Return i + m.Length
                End If
                If Not attach.Contains(db) Then attach.Add(db)
                sb.Append("[").Append(db).Append("].")
                Return i + m.Length
            End If
            If String.Equals(name, "dbo", StringComparison.OrdinalIgnoreCase) AndAlso i < s.Length AndAlso s(i) = "."c Then
                Return i + 1
            End If
            sb.Append(name)
            Return i
        End Function

        Private Shared ReadOnly TextTypes As String() = {"TEXT", "VARCHAR", "NVARCHAR", "CHAR", "NCHAR", "NTEXT", "MEMO", "LONGTEXT", "LONGCHAR", "NOTE", "STRING", "CHARACTER"}
        Private Shared ReadOnly BoolTypes As String() = {"BIT", "LOGICAL", "LOGICAL1", "YESNO", "BOOLEAN"}

        ''' <summary>CREATE TABLE / ALTER TABLE ADD: auto numbers become SQLite's, text compares without
        ''' case (as Jet and SQL Server do), Yes/No columns never hold Null, and an added NOT NULL column
        ''' gets a default so that existing rows can take it.</summary>
        Private Shared Function TranslateDdl(ByVal s As String) As String
            s = s.TrimEnd(";"c, " "c, ControlChars.Cr, ControlChars.Lf, ControlChars.Tab)
            Dim m As Match = Regex.Match(s, "^(\s*CREATE\s+TABLE\s+[^(]+?\s*\()(.*)\)\s*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If m.Success Then
                Dim defs As List(Of String) = SplitTop(m.Groups(2).Value)
                For k As Integer = 0 To defs.Count - 1
                    defs(k) = ColumnDef(defs(k), False)
                Next
                Return m.Groups(1).Value & String.Join(",", defs.ToArray()) & ")"
            End If
            m = Regex.Match(s, "^(\s*ALTER\s+TABLE\s+\S+\s+ADD\s+(?:COLUMN\s+)?)(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If m.Success AndAlso Not Regex.IsMatch(m.Groups(2).Value, "^\s*(CONSTRAINT|PRIMARY|UNIQUE|FOREIGN|CHECK)\b", RegexOptions.IgnoreCase) Then
                Return m.Groups(1).Value & ColumnDef(m.Groups(2).Value, True)
            End If
            Return s
        End Function

        Private Shared Function SplitTop(ByVal s As String) As List(Of String)
            Dim list As New List(Of String)
            Dim depth As Integer = 0
            Dim start As Integer = 0
            For k As Integer = 0 To s.Length - 1
                Select Case s(k)
                    Case "("c : depth += 1
                    Case ")"c : depth -= 1
                    Case ","c
                        If depth = 0 Then
                            list.Add(s.Substring(start, k - start))
                            start = k + 1
                        End If
                End Select
            Next
            list.Add(s.Substring(start))
            Return list
        End Function

        Private Shared Function ColumnDef(ByVal d As String, ByVal adding As Boolean) As String
            Dim m As Match = Regex.Match(d, "^(\s*(?:\[[^\]]+\]|[\w$]+)\s+)([A-Za-z]+\d?)(\s*\(\s*\d+(?:\s*,\s*\d+)?\s*\))?(.*)$", RegexOptions.Singleline)
            If Not m.Success OrElse Regex.IsMatch(d, "^\s*(CONSTRAINT|PRIMARY|UNIQUE|FOREIGN|CHECK)\b", RegexOptions.IgnoreCase) Then Return d
            Dim typ As String = m.Groups(2).Value.ToUpperInvariant()
            Dim size As String = m.Groups(3).Value
            Dim rest As String = m.Groups(4).Value
            If typ = "COUNTER" OrElse typ = "AUTOINCREMENT" OrElse Regex.IsMatch(rest, "\bIDENTITY\b", RegexOptions.IgnoreCase) Then
                rest = Regex.Replace(rest, "\bIDENTITY\s*(\(\s*\d+\s*,\s*\d+\s*\))?", "", RegexOptions.IgnoreCase)
                If Regex.IsMatch(rest, "\bPRIMARY\s+KEY\b", RegexOptions.IgnoreCase) Then
                    rest = Regex.Replace(rest, "\bPRIMARY\s+KEY\b", "PRIMARY KEY AUTOINCREMENT", RegexOptions.IgnoreCase)
                Else
                    rest &= " PRIMARY KEY AUTOINCREMENT"
                End If
                Return m.Groups(1).Value & "INTEGER" & rest
            End If
            Dim notNull As Boolean = Regex.IsMatch(rest, "\bNOT\s+NULL\b", RegexOptions.IgnoreCase)
            Dim hasDefault As Boolean = Regex.IsMatch(rest, "\bDEFAULT\b", RegexOptions.IgnoreCase)
            If Array.IndexOf(BoolTypes, typ) >= 0 Then
                If notNull Then rest = Regex.Replace(rest, "\bNOT\s+NULL\b", "NOT NULL ON CONFLICT REPLACE", RegexOptions.IgnoreCase)
                If Not hasDefault Then rest &= " DEFAULT 0"
            ElseIf adding AndAlso notNull AndAlso Not hasDefault Then
                rest &= If(Array.IndexOf(TextTypes, typ) >= 0, " DEFAULT ''", " DEFAULT 0")
            End If
            If Array.IndexOf(TextTypes, typ) >= 0 Then rest &= " COLLATE NOCASE"
            Return m.Groups(1).Value & m.Groups(2).Value & size & rest
        End Function

        ' ---------------------------------------------------------------- values

        Private Shared ReadOnly DateFormats As String() = {"yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-ddTHH:mm:ss",
            "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "yyyy-MM-dd HH:mm", "yyyy-MM-dd", "yyyyMMddHHmmss", "HH:mm:ss"}

        ''' <summary>Reads a date as Jet reads a #literal# (month first), or an ISO date.</summary>
        Friend Shared Function TryParseDate(ByVal t As String, ByRef d As Date) As Boolean
            t = t.Trim()
            If t = "" OrElse Not Regex.IsMatch(t, "^[0-9/\-.: APMapm]+$") Then Return False
            If Date.TryParseExact(t, DateFormats, Invariant, DateTimeStyles.AllowWhiteSpaces, d) Then Return True
            Return Date.TryParse(t, CultureInfo.GetCultureInfo("en-US"), DateTimeStyles.AllowWhiteSpaces, d)
        End Function

        Friend Shared Function ToDate(ByVal v As Object) As Date
            If TypeOf v Is Date Then Return CDate(v)
            Dim d As Date
            If TypeOf v Is String AndAlso TryParseDate(CStr(v), d) Then Return d
            If TypeOf v Is Double OrElse TypeOf v Is Long Then Return Date.FromOADate(CDbl(v))
            Return Date.Parse(CStr(v), Invariant)
        End Function

        ''' <summary>A parameter value as it is stored: dates as sortable text, booleans as 1/0, and text given
        ''' for a parameter declared as a date, boolean or number (or a full date given as text to a query)
        ''' brought to that kind first.</summary>
        Friend Shared Function ToStored(ByVal v As Object, ByVal kind As Type, ByVal query As Boolean) As Object
            If v Is Nothing OrElse Convert.IsDBNull(v) Then Return DBNull.Value
            If query AndAlso kind Is Nothing AndAlso TypeOf v Is String AndAlso
               Regex.IsMatch(CStr(v), "^\s*(\d{1,2}/\d{1,2}/\d{4}|\d{4}-\d{1,2}-\d{1,2})(\s+\d{1,2}:\d{2}(:\d{2})?(\s*[AaPp][Mm])?)?\s*$") Then
                kind = GetType(Date)
            End If
            If kind IsNot Nothing AndAlso TypeOf v Is String AndAlso kind IsNot GetType(String) Then
                If kind Is GetType(Date) Then
                    v = ToDate(v)
                ElseIf kind Is GetType(Boolean) Then
                    v = CBool(v)
                ElseIf kind.IsPrimitive OrElse kind Is GetType(Decimal) Then
                    If CStr(v).Trim() = "" Then Return DBNull.Value
                    v = Convert.ChangeType(v, kind, CultureInfo.CurrentCulture)
                End If
            End If
            If TypeOf v Is Date Then Return CDate(v).ToString(DateFormat, Invariant)
            If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
            If TypeOf v Is Decimal Then Return CDbl(v)
            If TypeOf v Is [Enum] Then Return Convert.ToInt64(v)
            If TypeOf v Is Char Then Return CStr(v)
            If TypeOf v Is Guid Then Return v.ToString()
            Return v
        End Function

        ''' <summary>The .NET type that Access/SQL Server give a column of this declared type, or Nothing.</summary>
        Friend Shared Function TypeOfDeclared(ByVal decl As String) As Type
            If String.IsNullOrEmpty(decl) Then Return Nothing
            Dim t As String = Regex.Replace(decl.ToUpperInvariant(), "\(.*$", "").Trim()
            Select Case t
                Case "INTEGER", "INT", "LONG", "COUNTER", "AUTOINCREMENT", "INTEGER4" : Return GetType(Integer)
                Case "SMALLINT", "SHORT", "INTEGER2" : Return GetType(Short)
                Case "TINYINT", "BYTE", "INTEGER1" : Return GetType(Byte)
                Case "BIGINT" : Return GetType(Long)
                Case "BIT", "LOGICAL", "LOGICAL1", "YESNO", "BOOLEAN" : Return GetType(Boolean)
                Case "DATETIME", "SMALLDATETIME", "DATE", "TIME", "TIMESTAMP", "DATETIME2" : Return GetType(Date)
                Case "DOUBLE", "FLOAT", "FLOAT8", "NUMBER" : Return GetType(Double)
                Case "REAL", "SINGLE", "FLOAT4", "IEEESINGLE" : Return GetType(Single)
                Case "CURRENCY", "MONEY", "SMALLMONEY", "DECIMAL", "NUMERIC" : Return GetType(Decimal)
                Case "LONGBINARY", "IMAGE", "BINARY", "VARBINARY", "OLEOBJECT", "BLOB", "GENERAL" : Return GetType(Byte())
            End Select
            If Array.IndexOf(TextTypes, t) >= 0 Then Return GetType(String)
            Return Nothing
        End Function

        ''' <summary>A stored value read back as the column's type.</summary>
        Friend Shared Function FromStored(ByVal v As Object, ByVal t As Type) As Object
            If t Is Nothing OrElse v Is Nothing OrElse Convert.IsDBNull(v) OrElse t.IsInstanceOfType(v) Then Return v
            If t Is GetType(Date) Then Return ToDate(v)
            If t Is GetType(Boolean) Then
                If TypeOf v Is String Then Return CBool(v)
                Return Convert.ToDouble(v, Invariant) <> 0
            End If
            If t Is GetType(Byte()) Then
                If TypeOf v Is String Then Return Encoding.UTF8.GetBytes(CStr(v))
                Return v
            End If
            If TypeOf v Is String AndAlso t IsNot GetType(String) AndAlso CStr(v).Trim() = "" Then Return DBNull.Value
            Return Convert.ChangeType(v, t, Invariant)
        End Function

        ' ---------------------------------------------------------------- errors

        ''' <summary>What the callers test: the OLE DB HRESULT (ErrorCode) and the SQL Server error number of
        ''' a failed statement, with messages worded as the engine words them.</summary>
        Friend Shared Sub Classify(ByVal ex As Exception, ByVal sqlServer As Boolean, ByRef message As String,
                                   ByRef hresult As Integer, ByRef number As Integer)
            Dim raw As String = ex.Message.Replace("SQLite error" & vbLf, "").Replace("SQLite error", "").Trim()
            Dim m As Match
            hresult = -2147467259 ' E_FAIL
            number = 50000
            message = raw
            m = Regex.Match(raw, "no such table: (?:\w+\.)?(\S+)")
            If m.Success Then
                hresult = -2147217865 ' DB_E_NOTABLE
                number = 208
                message = If(sqlServer, "Invalid object name '" & m.Groups(1).Value & "'.",
                    "The Microsoft Jet database engine cannot find the input table or query '" & m.Groups(1).Value & "'.  Make sure it exists and that its name is spelled correctly.")
                Return
            End If
            m = Regex.Match(raw, "no such column: (\S+)")
            If m.Success Then
                hresult = If(sqlServer, -2147217900, -2147217904) ' DB_E_ERRORSINCOMMAND / DB_E_PARAMNOTOPTIONAL
                number = 207
                message = If(sqlServer, "Invalid column name '" & m.Groups(1).Value & "'.", "No value given for one or more required parameters.")
                Return
            End If
            m = Regex.Match(raw, "duplicate column name: (\S+)")
            If m.Success Then
                hresult = -2147217887
                number = 2705
                message = If(sqlServer, "Column names in each table must be unique. Column name '" & m.Groups(1).Value & "' is specified more than once.",
                    "Field '" & m.Groups(1).Value & "' already exists in table.")
                Return
            End If
            m = Regex.Match(raw, "table (\S+) already exists")
            If m.Success Then
                hresult = -2147217900
                number = 2714
                message = If(sqlServer, "There is already an object named '" & m.Groups(1).Value.Trim(""""c) & "' in the database.",
                    "Table '" & m.Groups(1).Value.Trim(""""c) & "' already exists.")
                Return
            End If
            m = Regex.Match(raw, "NOT NULL constraint failed: (\S+)")
            If m.Success Then
                number = 515
                message = If(sqlServer, "Cannot insert the value NULL into column '" & m.Groups(1).Value & "'; column does not allow nulls.",
                    "The field '" & m.Groups(1).Value & "' cannot contain a Null value because the Required property for this field is set to True.  Enter a value in this field.")
                Return
            End If
            If raw.Contains("UNIQUE constraint failed") Then
                number = 2627
                message = If(sqlServer, "Violation of PRIMARY KEY constraint. Cannot insert duplicate key.",
                    "The changes you requested to the table were not successful because they would create duplicate values in the index, primary key, or relationship.")
                Return
            End If
            If raw.Contains("syntax error") OrElse raw.Contains("incomplete input") Then
                hresult = -2147217900
                number = 102
                message = If(sqlServer, "Incorrect syntax: " & raw, "Syntax error in SQL statement: " & raw)
            End If
        End Sub

    End Class

    ''' <summary>The connection both stand-ins share: one SQLite file opened while the connection is open.</summary>
    Public MustInherit Class StandInConnection
        Inherits DbConnection

        Private _connectionString As String = ""
        Friend Inner As SqliteConnection
        Friend Attached As New List(Of String)

        ''' <summary>True when the string names a SQL Server database.</summary>
        Friend MustOverride ReadOnly Property IsSqlServer As Boolean
        ''' <summary>The SQLite file that holds the data.</summary>
        Friend MustOverride Function DataFile() As String
        Friend MustOverride Function MakeException(ByVal ex As Exception) As Exception

        Public Overrides Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(ByVal value As String)
                _connectionString = If(value, "")
            End Set
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                If Inner Is Nothing Then Return ConnectionState.Closed
                Return Inner.State
            End Get
        End Property

        Public Overrides Sub Open()
            If State = ConnectionState.Open Then Throw New InvalidOperationException("The connection is already open.")
            Dim file As String
            Try
                file = DataFile()
                Inner = New SqliteConnection("Data Source=" & file & ";Version=3;Default Timeout=30")
                Inner.Open()
                Attached.Clear()
            Catch ex As Exception
                Inner = Nothing
                Throw MakeException(ex)
            End Try
            OnStateChange(New StateChangeEventArgs(ConnectionState.Closed, ConnectionState.Open))
        End Sub

        Public Overrides Sub Close()
            If Inner IsNot Nothing Then
                Dim was As ConnectionState = Inner.State
                Inner.Dispose()
                Inner = Nothing
                If was = ConnectionState.Open Then OnStateChange(New StateChangeEventArgs(ConnectionState.Open, ConnectionState.Closed))
            End If
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return DataFile()
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return "SQLite " & SqliteConnection.SQLiteVersion
            End Get
        End Property

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            Throw New NotSupportedException("Transactions are not used by this program.")
        End Function

        ''' <summary>Attaches another SQL Server database that a db.dbo.table name refers to.</summary>
        Friend Sub AttachDatabase(ByVal db As String)
            If Attached.Contains(db.ToLowerInvariant()) Then Return
            Using c As SqliteCommand = Inner.CreateCommand()
                c.CommandText = "ATTACH DATABASE @f AS [" & db & "]"
                c.Parameters.Add(New SqliteParameter("@f", SqliteBridge.SqlServerFile(db)))
                c.ExecuteNonQuery()
            End Using
            Attached.Add(db.ToLowerInvariant())
        End Sub
    End Class

    ''' <summary>A parameter of either stand-in. Kind is the .NET type its declared OleDbType/SqlDbType stands for.</summary>
    Public MustInherit Class StandInParameter
        Inherits DbParameter

        Private _name As String = ""
        Private _sourceColumn As String = ""
        Private _value As Object
        Protected _dbType As DbType = DbType.String
        Protected _typeSet As Boolean

        Friend MustOverride ReadOnly Property Kind As Type

        Public Overrides Property DbType As DbType
            Get
                Return _dbType
            End Get
            Set(ByVal value As DbType)
                _dbType = value
                _typeSet = True
            End Set
        End Property
        Public Overrides Sub ResetDbType()
            _typeSet = False
            _dbType = DbType.String
        End Sub
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String
            Get
                Return _name
            End Get
            Set(ByVal value As String)
                _name = If(value, "")
            End Set
        End Property
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String
            Get
                Return _sourceColumn
            End Get
            Set(ByVal value As String)
                _sourceColumn = If(value, "")
            End Set
        End Property
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object
            Get
                Return _value
            End Get
            Set(ByVal value As Object)
                _value = value
            End Set
        End Property
    End Class

    ''' <summary>The parameter list of either stand-in.</summary>
    Public MustInherit Class StandInParameterCollection
        Inherits DbParameterCollection

        Friend ReadOnly Items As New List(Of DbParameter)

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property
        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return Items
            End Get
        End Property
        Public Overrides Function Add(ByVal value As Object) As Integer
            Items.Add(DirectCast(value, DbParameter))
            Return Items.Count - 1
        End Function
        Public Overrides Sub AddRange(ByVal values As Array)
            For Each v As Object In values
                Add(v)
            Next
        End Sub
        Public Overrides Sub Clear()
            Items.Clear()
        End Sub
        Public Overrides Function Contains(ByVal value As Object) As Boolean
            Return Items.Contains(TryCast(value, DbParameter))
        End Function
        Public Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function
        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            DirectCast(Items, ICollection).CopyTo(array, index)
        End Sub
        Public Overrides Function GetEnumerator() As IEnumerator
            Return Items.GetEnumerator()
        End Function
        Protected Overrides Function GetParameter(ByVal index As Integer) As DbParameter
            Return Items(index)
        End Function
        Protected Overrides Function GetParameter(ByVal parameterName As String) As DbParameter
            Dim k As Integer = IndexOf(parameterName)
            If k < 0 Then Throw New IndexOutOfRangeException("No parameter named '" & parameterName & "'.")
            Return Items(k)
        End Function
        Public Overrides Function IndexOf(ByVal value As Object) As Integer
            Return Items.IndexOf(TryCast(value, DbParameter))
        End Function
        Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
            Dim want As String = If(parameterName, "").TrimStart("@"c)
            For k As Integer = 0 To Items.Count - 1
                If String.Equals(Items(k).ParameterName.TrimStart("@"c), want, StringComparison.OrdinalIgnoreCase) Then Return k
            Next
            Return -1
        End Function
        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            Items.Insert(index, DirectCast(value, DbParameter))
        End Sub
        Public Overrides Sub Remove(ByVal value As Object)
            Items.Remove(DirectCast(value, DbParameter))
        End Sub
        Public Overrides Sub RemoveAt(ByVal index As Integer)
            Items.RemoveAt(index)
        End Sub
        Public Overrides Sub RemoveAt(ByVal parameterName As String)
            Items.RemoveAt(IndexOf(parameterName))
        End Sub
        Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As DbParameter)
            Items(index) = value
        End Sub
        Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As DbParameter)
            Items(IndexOf(parameterName)) = value
        End Sub
    End Class

    ''' <summary>The command both stand-ins share: translates its text and runs it on the connection's SQLite file.</summary>
    Public MustInherit Class StandInCommand
        Inherits DbCommand

        Private _text As String = ""
        Private _connection As StandInConnection
        Private _transaction As DbTransaction

        ''' <summary>True for OleDb: each ? or @name takes the next parameter in order.</summary>
        Friend MustOverride ReadOnly Property Positional As Boolean
        Friend MustOverride Function NewReader(ByVal inner As SqliteDataReader, ByVal cmd As SqliteCommand) As DbDataReader

        Public Overrides Property CommandText As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = If(value, "")
            End Set
        End Property
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean = True
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.Both

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return _connection
            End Get
            Set(ByVal value As DbConnection)
                _connection = DirectCast(value, StandInConnection)
            End Set
        End Property
        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return _transaction
            End Get
            Set(ByVal value As DbTransaction)
                _transaction = value
            End Set
        End Property

        Public Overrides Sub Cancel()
        End Sub
        Public Overrides Sub Prepare()
        End Sub

        ''' <summary>The SQLite command for this text and these parameter values.</summary>
        Private Function Build() As SqliteCommand
            If _connection Is Nothing Then Throw New InvalidOperationException("Connection property has not been initialized.")
            If _connection.State <> ConnectionState.Open Then Throw New InvalidOperationException("The command requires an open and available Connection. The connection's current state is closed.")
            Dim order As New List(Of Integer)
            Dim attach As New List(Of String)
            Dim currentDb As String = If(_connection.IsSqlServer, _connection.Database, Nothing)
            Dim text As String = _text
            If CommandType = CommandType.TableDirect Then text = "SELECT * FROM [" & text & "]"
            Dim sql As String = SqliteBridge.Translate(text, Positional, currentDb, attach, order)
            Try
                For Each db As String In attach
                    _connection.AttachDatabase(db)
                Next
            Catch ex As Exception
                Throw _connection.MakeException(ex)
            End Try
            Dim c As SqliteCommand = _connection.Inner.CreateCommand()
            c.CommandText = sql
            c.CommandTimeout = CommandTimeout
            Dim ps As StandInParameterCollection = DirectCast(DbParameterCollection, StandInParameterCollection)
            ' A query compares a date given as text (for instance "12/14/2026") as a date, as the engines do.
            Dim query As Boolean = Regex.IsMatch(sql, "^\s*SELECT\b", RegexOptions.IgnoreCase)
            If Positional Then
                For Each k As Integer In order
                    If k >= ps.Count Then Throw _connection.MakeException(New Exception("No value given for one or more required parameters."))
                    Dim p As StandInParameter = DirectCast(ps.Items(k), StandInParameter)
                    c.Parameters.Add(New SqliteParameter("@p" & k, SqliteBridge.ToStored(p.Value, p.Kind, query)))
                Next
            Else
                For Each p As StandInParameter In ps.Items
                    c.Parameters.Add(New SqliteParameter("@" & p.ParameterName.TrimStart("@"c), SqliteBridge.ToStored(p.Value, p.Kind, query)))
                Next
            End If
            Return c
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using c As SqliteCommand = Build()
                Try
                    Return c.ExecuteNonQuery()
                Catch ex As SqliteException
                    Throw _connection.MakeException(ex)
                End Try
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using r As DbDataReader = ExecuteDbDataReader(CommandBehavior.Default)
                If r.Read() Then Return r.GetValue(0)
                Return Nothing
            End Using
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Dim c As SqliteCommand = Build()
            Try
                Return NewReader(c.ExecuteReader(behavior), c)
            Catch ex As SqliteException
                c.Dispose()
                Throw _connection.MakeException(ex)
            End Try
        End Function
    End Class

    ''' <summary>The data reader both stand-ins share: SQLite's reader with columns typed as Access/SQL Server type them.</summary>
    Public MustInherit Class StandInDataReader
        Inherits DbDataReader

        Private ReadOnly _inner As SqliteDataReader
        Private ReadOnly _cmd As SqliteCommand
        Private _types() As Type

        Friend Sub New(ByVal inner As SqliteDataReader, ByVal cmd As SqliteCommand)
            _inner = inner
            _cmd = cmd
        End Sub

        Private Function ColumnType(ByVal i As Integer) As Type
            If _types Is Nothing Then
                ReDim _types(_inner.FieldCount - 1)
                For k As Integer = 0 To _types.Length - 1
                    Dim decl As String = ""
                    Try
                        decl = _inner.GetDataTypeName(k)
                    Catch
                    End Try
                    _types(k) = SqliteBridge.TypeOfDeclared(decl)
                Next
            End If
            Return _types(i)
        End Function

        Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
            Dim t As Type = ColumnType(ordinal)
            If t IsNot Nothing Then Return t
            Return _inner.GetFieldType(ordinal)
        End Function

        Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
            Dim v As Object
            Try
                v = _inner.GetValue(ordinal)
            Catch ex As FormatException
                ' A date column holding text in another form, or a number (Jet's day count).
                Try
                    v = _inner.GetString(ordinal)
                Catch ex2 As InvalidCastException
                    v = _inner.GetDouble(ordinal)
                End Try
            End Try
            Return SqliteBridge.FromStored(v, ColumnType(ordinal))
        End Function

        Public Overrides Function GetValues(ByVal values() As Object) As Integer
            Dim n As Integer = Math.Min(values.Length, FieldCount)
            For k As Integer = 0 To n - 1
                values(k) = GetValue(k)
            Next
            Return n
        End Function

        Public Overrides Function GetSchemaTable() As DataTable
            Dim t As DataTable = _inner.GetSchemaTable()
            If t Is Nothing Then Return Nothing
            t.Columns("DataType").ReadOnly = False
            For Each row As DataRow In t.Rows
                Dim k As Integer = CInt(row("ColumnOrdinal"))
                If k < FieldCount Then row("DataType") = GetFieldType(k)
            Next
            Return t
        End Function

        Public Overrides Sub Close()
            _inner.Close()
            _cmd.Dispose()
        End Sub

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return _inner.Depth
            End Get
        End Property
        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return _inner.FieldCount
            End Get
        End Property
        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return _inner.HasRows
            End Get
        End Property
        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return _inner.IsClosed
            End Get
        End Property
        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return _inner.RecordsAffected
            End Get
        End Property
        Default Public Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property
        Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property
        Public Overrides Function Read() As Boolean
            Return _inner.Read()
        End Function
        Public Overrides Function NextResult() As Boolean
            _types = Nothing
            Return _inner.NextResult()
        End Function
        Public Overrides Function GetName(ByVal ordinal As Integer) As String
            Return _inner.GetName(ordinal)
        End Function
        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            Return _inner.GetOrdinal(name)
        End Function
        Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
            Return _inner.GetDataTypeName(ordinal)
        End Function
        Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return _inner.IsDBNull(ordinal)
        End Function
        Public Overrides Function GetEnumerator() As IEnumerator
            Return New DbEnumerator(Me)
        End Function
        Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
            Return CBool(GetValue(ordinal))
        End Function
        Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
            Return CByte(GetValue(ordinal))
        End Function
        Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Byte, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return _inner.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function
        Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
            Return CChar(GetValue(ordinal))
        End Function
        Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Char, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return _inner.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function
        Public Overrides Function GetDateTime(ByVal ordinal As Integer) As Date
            Return CDate(GetValue(ordinal))
        End Function
        Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
            Return CDec(GetValue(ordinal))
        End Function
        Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
            Return CDbl(GetValue(ordinal))
        End Function
        Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
            Return CSng(GetValue(ordinal))
        End Function
        Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
            Return New Guid(CStr(GetValue(ordinal)))
        End Function
        Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
            Return CShort(GetValue(ordinal))
        End Function
        Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
            Return CInt(GetValue(ordinal))
        End Function
        Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
            Return CLng(GetValue(ordinal))
        End Function
        Public Overrides Function GetString(ByVal ordinal As Integer) As String
            Return CStr(GetValue(ordinal))
        End Function
    End Class

End Namespace
