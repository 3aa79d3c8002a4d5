' Stands in for System.Data.SqlClient (SQL Server), which can't be had here. Only the members the program
' calls. Each database (the string's Database / Initial Catalog) is one SQLite file in the folder that the
' environment variable ALLATO_SQLDIR names (default: "SqlServer" under the temp folder), created when
' missing; OleDb's SQLOLEDB strings open the same files. See StandIn.vb for the shared work.
Option Strict Off
Option Explicit On

Imports System.Collections.Generic
Imports System.Data.Common
Imports DataStandIn
Imports Mono.Data.Sqlite

Namespace Global.System.Data.SqlClient

    ''' <summary>A failed SQL Server call. Number is the server's error number, for instance 208 for a missing table.</summary>
    <Serializable()>
    Public NotInheritable Class SqlException
        Inherits DbException

        Private ReadOnly _number As Integer

        Friend Sub New(ByVal message As String, ByVal number As Integer, ByVal inner As Exception)
            MyBase.New(message, inner)
            _number = number
            HResult = -2146232060
        End Sub

        Public ReadOnly Property Number As Integer
            Get
                Return _number
            End Get
        End Property
    End Class

    Public NotInheritable Class SqlConnection
        Inherits StandInConnection
        Implements ICloneable

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Friend Overrides ReadOnly Property IsSqlServer As Boolean
            Get
                Return True
            End Get
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return SqliteBridge.Value(SqliteBridge.ParseConnectionString(ConnectionString), "Database", "Initial Catalog")
            End Get
        End Property

        Friend Overrides Function DataFile() As String
            Dim db As String = Database
            Return SqliteBridge.SqlServerFile(If(db = "", "master", db))
        End Function

        Friend Overrides Function MakeException(ByVal ex As Exception) As Exception
            If TypeOf ex Is SqlException Then Return ex
            Dim message As String = Nothing
            Dim hresult, number As Integer
            SqliteBridge.Classify(ex, True, message, hresult, number)
            If TypeOf ex Is SqliteException AndAlso ex.Message.Contains("unable to open") Then
                number = 4060
                message = "Cannot open database """ & Database & """ requested by the login. The login failed."
            End If
            Return New SqlException(message, number, ex)
        End Function

        Public Shadows Function CreateCommand() As SqlCommand
            Return New SqlCommand("", Me)
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return CreateCommand()
        End Function

        Public Function Clone() As Object Implements ICloneable.Clone
            Return New SqlConnection(ConnectionString)
        End Function
    End Class

    Public NotInheritable Class SqlParameter
        Inherits StandInParameter

        Private _sqlDbType As SqlDbType = SqlDbType.NVarChar

        Public Sub New()
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal value As Object)
            Me.ParameterName = parameterName
            Me.Value = value
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As SqlDbType)
            Me.ParameterName = parameterName
            SqlDbType = dbType
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As SqlDbType, ByVal size As Integer)
            Me.New(parameterName, dbType)
            Me.Size = size
        End Sub

        Public Property SqlDbType As SqlDbType
            Get
                Return _sqlDbType
            End Get
            Set(ByVal value As SqlDbType)
                _sqlDbType = value
                _typeSet = True
            End Set
        End Property

        Friend Overrides ReadOnly Property Kind As Type
            Get
                If Not _typeSet Then Return Nothing
                Select Case _sqlDbType
                    Case SqlDbType.DateTime, SqlDbType.SmallDateTime, SqlDbType.Date, SqlDbType.DateTime2, SqlDbType.Time
                        Return GetType(Date)
                    Case SqlDbType.Bit
                        Return GetType(Boolean)
                    Case SqlDbType.Int, SqlDbType.SmallInt, SqlDbType.TinyInt
                        Return GetType(Integer)
                    Case SqlDbType.BigInt
                        Return GetType(Long)
                    Case SqlDbType.Float, SqlDbType.Real
                        Return GetType(Double)
                    Case SqlDbType.Money, SqlDbType.SmallMoney, SqlDbType.Decimal
                        Return GetType(Decimal)
                    Case SqlDbType.Char, SqlDbType.NChar, SqlDbType.VarChar, SqlDbType.NVarChar, SqlDbType.Text, SqlDbType.NText
                        Return GetType(String)
                End Select
                Return Nothing
            End Get
        End Property
    End Class

    Public NotInheritable Class SqlParameterCollection
        Inherits StandInParameterCollection

        Default Public Shadows Property Item(ByVal index As Integer) As SqlParameter
            Get
                Return DirectCast(Items(index), SqlParameter)
            End Get
            Set(ByVal value As SqlParameter)
                Items(index) = value
            End Set
        End Property

        Default Public Shadows Property Item(ByVal parameterName As String) As SqlParameter
            Get
                Return DirectCast(GetParameter(parameterName), SqlParameter)
            End Get
            Set(ByVal value As SqlParameter)
                SetParameter(parameterName, value)
            End Set
        End Property

        Public Shadows Function Add(ByVal value As SqlParameter) As SqlParameter
            Items.Add(value)
            Return value
        End Function

        Public Shadows Function Add(ByVal parameterName As String, ByVal sqlDbType As SqlDbType) As SqlParameter
            Return Add(New SqlParameter(parameterName, sqlDbType))
        End Function

        Public Shadows Function Add(ByVal parameterName As String, ByVal sqlDbType As SqlDbType, ByVal size As Integer) As SqlParameter
            Return Add(New SqlParameter(parameterName, sqlDbType, size))
        End Function

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As SqlParameter
            Return Add(New SqlParameter(parameterName, value))
        End Function
    End Class

    Public NotInheritable Class SqlCommand
        Inherits StandInCommand

        Private ReadOnly _parameters As New SqlParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String)
            CommandText = cmdText
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As SqlConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Friend Overrides ReadOnly Property Positional As Boolean
            Get
                Return False
            End Get
        End Property

        Friend Overrides Function NewReader(ByVal inner As SqliteDataReader, ByVal cmd As SqliteCommand) As DbDataReader
            Return New SqlDataReader(inner, cmd)
        End Function

        Public Shadows Property Connection As SqlConnection
            Get
                Return DirectCast(DbConnection, SqlConnection)
            End Get
            Set(ByVal value As SqlConnection)
                DbConnection = value
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As SqlParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Public Shadows Function CreateParameter() As SqlParameter
            Return New SqlParameter()
        End Function

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return CreateParameter()
        End Function

        Public Shadows Function ExecuteReader() As SqlDataReader
            Return DirectCast(ExecuteDbDataReader(CommandBehavior.Default), SqlDataReader)
        End Function

        Public Shadows Function ExecuteReader(ByVal behavior As CommandBehavior) As SqlDataReader
            Return DirectCast(ExecuteDbDataReader(behavior), SqlDataReader)
        End Function
    End Class

    Public NotInheritable Class SqlDataReader
        Inherits StandInDataReader

        Friend Sub New(ByVal inner As SqliteDataReader, ByVal cmd As SqliteCommand)
            MyBase.New(inner, cmd)
        End Sub
    End Class

    Public NotInheritable Class SqlDataAdapter
        Inherits DbDataAdapter

        Public Event RowUpdating As EventHandler(Of RowUpdatingEventArgs)
        ''' <summary>The command builder that answers this adapter's updates.</summary>
        Friend Builder As SqlCommandBuilder

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommand As SqlCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As SqlConnection)
            Me.SelectCommand = New SqlCommand(selectCommandText, selectConnection)
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnectionString As String)
            Me.New(selectCommandText, New SqlConnection(selectConnectionString))
        End Sub

        Public Shadows Property SelectCommand As SqlCommand
            Get
                Return DirectCast(MyBase.SelectCommand, SqlCommand)
            End Get
            Set(ByVal value As SqlCommand)
                MyBase.SelectCommand = value
            End Set
        End Property

        Public Shadows Property InsertCommand As SqlCommand
            Get
                Return DirectCast(MyBase.InsertCommand, SqlCommand)
            End Get
            Set(ByVal value As SqlCommand)
                MyBase.InsertCommand = value
            End Set
        End Property

        Public Shadows Property UpdateCommand As SqlCommand
            Get
                Return DirectCast(MyBase.UpdateCommand, SqlCommand)
            End Get
            Set(ByVal value As SqlCommand)
                MyBase.UpdateCommand = value
            End Set
        End Property

        Public Shadows Property DeleteCommand As SqlCommand
            Get
                Return DirectCast(MyBase.DeleteCommand, SqlCommand)
            End Get
            Set(ByVal value As SqlCommand)
                MyBase.DeleteCommand = value
            End Set
        End Property

        Protected Overrides Sub OnRowUpdating(ByVal value As RowUpdatingEventArgs)
            RaiseEvent RowUpdating(Me, value)
        End Sub
    End Class

    ''' <summary>Writes INSERT/UPDATE/DELETE for an adapter's single-table SELECT, with @pN markers and [quoted] names.</summary>
    Public NotInheritable Class SqlCommandBuilder
        Inherits DbCommandBuilder

        Public Sub New()
            QuotePrefix = "["
            QuoteSuffix = "]"
        End Sub

        Public Sub New(ByVal adapter As SqlDataAdapter)
            Me.New()
            DataAdapter = adapter
        End Sub

        Public Shadows Property DataAdapter As SqlDataAdapter
            Get
                Return DirectCast(MyBase.DataAdapter, SqlDataAdapter)
            End Get
            Set(ByVal value As SqlDataAdapter)
                MyBase.DataAdapter = value
            End Set
        End Property

        Public Overrides Function QuoteIdentifier(ByVal unquotedIdentifier As String) As String
            Return QuotePrefix & unquotedIdentifier.Replace(QuoteSuffix, QuoteSuffix & QuoteSuffix) & QuoteSuffix
        End Function

        Protected Overrides Sub ApplyParameterInfo(ByVal parameter As DbParameter, ByVal row As DataRow, ByVal statementType As StatementType, ByVal whereClause As Boolean)
        End Sub

        Protected Overrides Function GetParameterName(ByVal parameterOrdinal As Integer) As String
            Return "@p" & parameterOrdinal
        End Function

        Protected Overrides Function GetParameterName(ByVal parameterName As String) As String
            Return "@" & parameterName
        End Function

        Protected Overrides Function GetParameterPlaceholder(ByVal parameterOrdinal As Integer) As String
            Return "@p" & parameterOrdinal
        End Function

        Protected Overrides Sub SetRowUpdatingHandler(ByVal adapter As DbDataAdapter)
            Dim a As SqlDataAdapter = DirectCast(adapter, SqlDataAdapter)
            If a Is MyBase.DataAdapter Then
                RemoveHandler a.RowUpdating, AddressOf OnRowUpdating
                If a.Builder Is Me Then a.Builder = Nothing
            Else
                ' As on .NET, a new builder on the adapter takes the place of the one before.
                If a.Builder IsNot Nothing Then a.Builder.DataAdapter = Nothing
                a.Builder = Me
                AddHandler a.RowUpdating, AddressOf OnRowUpdating
            End If
        End Sub

        Private Sub OnRowUpdating(ByVal sender As Object, ByVal e As RowUpdatingEventArgs)
            RowUpdatingHandler(e)
        End Sub
    End Class

    ''' <summary>Copies a DataTable's rows into a table, column by column in order. The destination's
    ''' identity column takes new numbers, unless SqlBulkCopyOptions.KeepIdentity keeps the table's values.</summary>
    Public NotInheritable Class SqlBulkCopy
        Implements IDisposable

        Private ReadOnly _connection As SqlConnection
        Private ReadOnly _copyOptions As SqlBulkCopyOptions

        Public Sub New(ByVal connection As SqlConnection)
            _connection = connection
        End Sub

        ''' <summary>The stand-in's connections start no transactions, so externalTransaction is Nothing.</summary>
        Public Sub New(ByVal connection As SqlConnection, ByVal copyOptions As SqlBulkCopyOptions, ByVal externalTransaction As SqlTransaction)
            _connection = connection
            _copyOptions = copyOptions
        End Sub

        Public Property DestinationTableName As String
        Public Property NotifyAfter As Integer

        Public Sub WriteToServer(ByVal table As DataTable)
            If _connection.State <> ConnectionState.Open Then Throw New InvalidOperationException("WriteToServer requires an open and available Connection.")
            Dim name As String = DestinationTableName.Trim("["c, "]"c)
            Dim columns As New List(Of String)
            Dim identity As Integer = -1
            Using c As New SqlCommand("SELECT name, pk, type FROM pragma_table_info(@t)", _connection)
                c.Parameters.AddWithValue("@t", name)
                Using r As DbDataReader = c.ExecuteReader()
                    While r.Read()
                        If CInt(r.GetValue(1)) > 0 AndAlso String.Equals(CStr(r.GetValue(2)), "INTEGER", StringComparison.OrdinalIgnoreCase) _
                            AndAlso (_copyOptions And SqlBulkCopyOptions.KeepIdentity) = 0 Then identity = columns.Count
                        columns.Add(CStr(r.GetValue(0)))
                    End While
                End Using
            End Using
            If columns.Count = 0 Then Throw New SqlException("Cannot access destination table '" & DestinationTableName & "'.", 4701, Nothing)
            Dim names As New List(Of String)
            Dim marks As New List(Of String)
            For k As Integer = 0 To Math.Min(columns.Count, table.Columns.Count) - 1
                If k = identity Then Continue For
                names.Add("[" & columns(k) & "]")
                marks.Add("@c" & k)
            Next
            Using c As New SqlCommand("INSERT INTO [" & name & "] (" & String.Join(", ", names.ToArray()) & ") VALUES (" & String.Join(", ", marks.ToArray()) & ")", _connection)
                For Each row As DataRow In table.Rows
                    If row.RowState = DataRowState.Deleted Then Continue For
                    c.Parameters.Clear()
                    For k As Integer = 0 To Math.Min(columns.Count, table.Columns.Count) - 1
                        If k <> identity Then c.Parameters.AddWithValue("@c" & k, row(k))
                    Next
                    c.ExecuteNonQuery()
                Next
            End Using
        End Sub

        Public Sub Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
