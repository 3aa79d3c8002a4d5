' Stands in for System.Data.OleDb (Microsoft.Jet.OLEDB.4.0 / ACE .mdb files and SQL Server through
' SQLOLEDB), which Mono does not implement. Only the members the program calls. A Jet string's Data
' Source is a SQLite file (created when missing); a SQL Server string (Provider=SQLOLEDB..., Initial
' Catalog) opens the same per-database file that SqlClient uses. See StandIn.vb for the shared work.
Option Strict Off
Option Explicit On

Imports System.Data.Common
Imports DataStandIn
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        Empty = 0
        SmallInt = 2
        [Integer] = 3
        [Single] = 4
        [Double] = 5
        Currency = 6
        [Date] = 7
        BSTR = 8
        IDispatch = 9
        [Error] = 10
        [Boolean] = 11
        [Variant] = 12
        IUnknown = 13
        [Decimal] = 14
        TinyInt = 16
        UnsignedTinyInt = 17
        UnsignedSmallInt = 18
        UnsignedInt = 19
        BigInt = 20
        UnsignedBigInt = 21
        Filetime = 64
        Guid = 72
        Binary = 128
        [Char] = 129
        WChar = 130
        Numeric = 131
        DBDate = 133
        DBTime = 134
        DBTimeStamp = 135
        PropVariant = 138
        VarNumeric = 139
        VarChar = 200
        LongVarChar = 201
        VarWChar = 202
        LongVarWChar = 203
        VarBinary = 204
        LongVarBinary = 205
    End Enum

    ''' <summary>A failed OLE DB call. ErrorCode is the provider's HRESULT, for instance -2147217865 for a missing table.</summary>
    <Serializable()>
    Public NotInheritable Class OleDbException
        Inherits DbException

        Friend Sub New(ByVal message As String, ByVal errorCode As Integer, ByVal inner As Exception)
            MyBase.New(message, inner)
            HResult = errorCode
        End Sub
    End Class

    Public NotInheritable Class OleDbConnection
        Inherits StandInConnection
        Implements ICloneable

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Friend Overrides ReadOnly Property IsSqlServer As Boolean
            Get
                Return SqliteBridge.Value(SqliteBridge.ParseConnectionString(ConnectionString), "Provider").ToUpperInvariant().Contains("SQL")
            End Get
        End Property

        Public ReadOnly Property Provider As String
            Get
                Return SqliteBridge.Value(SqliteBridge.ParseConnectionString(ConnectionString), "Provider")
            End Get
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                If IsSqlServer Then Return SqliteBridge.Value(SqliteBridge.ParseConnectionString(ConnectionString), "Initial Catalog", "Database")
                Return ""
            End Get
        End Property

        Friend Overrides Function DataFile() As String
            Dim b As DbConnectionStringBuilder = SqliteBridge.ParseConnectionString(ConnectionString)
            If IsSqlServer Then
                Dim db As String = Database
                Return SqliteBridge.SqlServerFile(If(db = "", "master", db))
            End If
            Dim src As String = SqliteBridge.Value(b, "Data Source")
            If src = "" Then Throw New ArgumentException("The connection string names no Data Source.")
            Dim file As String = SqliteBridge.NativePath(src)
            ' Only a database file is made when missing; a workbook (Extended Properties=Excel ...) must exist.
            If SqliteBridge.Value(b, "Extended Properties") <> "" AndAlso Not IO.File.Exists(file) Then
                Throw New IO.FileNotFoundException("Could not find file '" & file & "'.")
            End If
            Return file
        End Function

        Friend Overrides Function MakeException(ByVal ex As Exception) As Exception
            If TypeOf ex Is OleDbException Then Return ex
            Dim message As String = Nothing
            Dim hresult, number As Integer
            SqliteBridge.Classify(ex, IsSqlServer, message, hresult, number)
            If TypeOf ex Is SqliteException AndAlso ex.Message.Contains("unable to open") Then message = "Could not find file '" & DataSource & "'."
            Return New OleDbException(message, hresult, ex)
        End Function

        Public Shadows Function CreateCommand() As OleDbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return CreateCommand()
        End Function

        Public Function Clone() As Object Implements ICloneable.Clone
            Return New OleDbConnection(ConnectionString)
        End Function
    End Class

    Public NotInheritable Class OleDbParameter
        Inherits StandInParameter

        Private _oleDbType As OleDbType = OleDbType.VarWChar

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal value As Object)
            ParameterName = name
            Me.Value = value
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType)
            ParameterName = name
            OleDbType = dataType
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer)
            Me.New(name, dataType)
            Me.Size = size
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal sourceColumn As String)
            Me.New(name, dataType, size)
            Me.SourceColumn = sourceColumn
        End Sub

        Public Property OleDbType As OleDbType
            Get
                Return _oleDbType
            End Get
            Set(ByVal value As OleDbType)
                _oleDbType = value
                _typeSet = True
            End Set
        End Property

        Friend Overrides ReadOnly Property Kind As Type
            Get
                If Not _typeSet Then Return Nothing
                Select Case _oleDbType
                    Case OleDbType.Date, OleDbType.DBDate, OleDbType.DBTimeStamp, OleDbType.DBTime, OleDbType.Filetime
                        Return GetType(Date)
                    Case OleDbType.Boolean
                        Return GetType(Boolean)
                    Case OleDbType.SmallInt, OleDbType.Integer, OleDbType.TinyInt, OleDbType.UnsignedTinyInt, OleDbType.UnsignedSmallInt, OleDbType.UnsignedInt
                        Return GetType(Integer)
                    Case OleDbType.BigInt, OleDbType.UnsignedBigInt
                        Return GetType(Long)
                    Case OleDbType.Single, OleDbType.Double
                        Return GetType(Double)
                    Case OleDbType.Currency, OleDbType.Decimal, OleDbType.Numeric, OleDbType.VarNumeric
                        Return GetType(Decimal)
                    Case OleDbType.BSTR, OleDbType.Char, OleDbType.WChar, OleDbType.VarChar, OleDbType.VarWChar, OleDbType.LongVarChar, OleDbType.LongVarWChar
                        Return GetType(String)
                End Select
                Return Nothing
            End Get
        End Property
    End Class

    Public NotInheritable Class OleDbParameterCollection
        Inherits StandInParameterCollection

        Default Public Shadows Property Item(ByVal index As Integer) As OleDbParameter
            Get
                Return DirectCast(Items(index), OleDbParameter)
            End Get
            Set(ByVal value As OleDbParameter)
                Items(index) = value
            End Set
        End Property

        Default Public Shadows Property Item(ByVal parameterName As String) As OleDbParameter
            Get
                Return DirectCast(GetParameter(parameterName), OleDbParameter)
            End Get
            Set(ByVal value As OleDbParameter)
                SetParameter(parameterName, value)
            End Set
        End Property

        Public Shadows Function Add(ByVal value As OleDbParameter) As OleDbParameter
            Items.Add(value)
            Return value
        End Function

        Public Shadows Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, oleDbType))
        End Function

        Public Shadows Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType, ByVal size As Integer) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, oleDbType, size))
        End Function

        Public Shadows Function Add(ByVal parameterName As String, ByVal oleDbType As OleDbType, ByVal size As Integer, ByVal sourceColumn As String) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, oleDbType, size, sourceColumn))
        End Function

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, value))
        End Function
    End Class

    Public NotInheritable Class OleDbCommand
        Inherits StandInCommand

        Private ReadOnly _parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String)
            CommandText = cmdText
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Friend Overrides ReadOnly Property Positional As Boolean
            Get
                Return True
            End Get
        End Property

        Friend Overrides Function NewReader(ByVal inner As SqliteDataReader, ByVal cmd As SqliteCommand) As DbDataReader
            Return New OleDbDataReader(inner, cmd)
        End Function

        Public Shadows Property Connection As OleDbConnection
            Get
                Return DirectCast(DbConnection, OleDbConnection)
            End Get
            Set(ByVal value As OleDbConnection)
                DbConnection = value
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Public Shadows Function CreateParameter() As OleDbParameter
            Return New OleDbParameter()
        End Function

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return CreateParameter()
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return DirectCast(ExecuteDbDataReader(CommandBehavior.Default), OleDbDataReader)
        End Function

        Public Shadows Function ExecuteReader(ByVal behavior As CommandBehavior) As OleDbDataReader
            Return DirectCast(ExecuteDbDataReader(behavior), OleDbDataReader)
        End Function
    End Class

    Public NotInheritable Class OleDbDataReader
        Inherits StandInDataReader

        Friend Sub New(ByVal inner As SqliteDataReader, ByVal cmd As SqliteCommand)
            MyBase.New(inner, cmd)
        End Sub
    End Class

    Public NotInheritable Class OleDbDataAdapter
        Inherits DbDataAdapter

        Public Event RowUpdating As EventHandler(Of RowUpdatingEventArgs)
        ''' <summary>The command builder that answers this adapter's updates.</summary>
        Friend Builder As OleDbCommandBuilder

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            Me.SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnectionString As String)
            Me.New(selectCommandText, New OleDbConnection(selectConnectionString))
        End Sub

        Public Shadows Property SelectCommand As OleDbCommand
            Get
                Return DirectCast(MyBase.SelectCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property

        Public Shadows Property InsertCommand As OleDbCommand
            Get
                Return DirectCast(MyBase.InsertCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.InsertCommand = value
            End Set
        End Property

        Public Shadows Property UpdateCommand As OleDbCommand
            Get
                Return DirectCast(MyBase.UpdateCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.UpdateCommand = value
            End Set
        End Property

        Public Shadows Property DeleteCommand As OleDbCommand
            Get
                Return DirectCast(MyBase.DeleteCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.DeleteCommand = value
            End Set
        End Property

        Protected Overrides Sub OnRowUpdating(ByVal value As RowUpdatingEventArgs)
            RaiseEvent RowUpdating(Me, value)
        End Sub
    End Class

    ''' <summary>Writes INSERT/UPDATE/DELETE for an adapter's single-table SELECT, with ? markers and [quoted] names.</summary>
    Public NotInheritable Class OleDbCommandBuilder
        Inherits DbCommandBuilder

        Public Sub New()
            QuotePrefix = "["
            QuoteSuffix = "]"
        End Sub

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            Me.New()
            DataAdapter = adapter
        End Sub

        Public Shadows Property DataAdapter As OleDbDataAdapter
            Get
                Return DirectCast(MyBase.DataAdapter, OleDbDataAdapter)
            End Get
            Set(ByVal value As OleDbDataAdapter)
                MyBase.DataAdapter = value
            End Set
        End Property

        Public Shadows Function GetInsertCommand() As OleDbCommand
            Return DirectCast(MyBase.GetInsertCommand(), OleDbCommand)
        End Function

        Public Shadows Function GetUpdateCommand() As OleDbCommand
            Return DirectCast(MyBase.GetUpdateCommand(), OleDbCommand)
        End Function

        Public Shadows Function GetDeleteCommand() As OleDbCommand
            Return DirectCast(MyBase.GetDeleteCommand(), OleDbCommand)
        End Function

        Public Overloads Function QuoteIdentifier(ByVal unquotedIdentifier As String, ByVal connection As OleDbConnection) As String
            Return QuoteIdentifier(unquotedIdentifier)
        End Function

        Public Overrides Function QuoteIdentifier(ByVal unquotedIdentifier As String) As String
            Return QuotePrefix & unquotedIdentifier.Replace(QuoteSuffix, QuoteSuffix & QuoteSuffix) & QuoteSuffix
        End Function

        Public Overrides Function UnquoteIdentifier(ByVal quotedIdentifier As String) As String
            Dim s As String = quotedIdentifier
            If s.StartsWith(QuotePrefix) AndAlso s.EndsWith(QuoteSuffix) AndAlso s.Length >= 2 Then s = s.Substring(1, s.Length - 2)
            Return s.Replace(QuoteSuffix & QuoteSuffix, QuoteSuffix)
        End Function

        Protected Overrides Sub ApplyParameterInfo(ByVal parameter As DbParameter, ByVal row As DataRow, ByVal statementType As StatementType, ByVal whereClause As Boolean)
        End Sub

        Protected Overrides Function GetParameterName(ByVal parameterOrdinal As Integer) As String
            Return "p" & parameterOrdinal
        End Function

        Protected Overrides Function GetParameterName(ByVal parameterName As String) As String
            Return parameterName
        End Function

        Protected Overrides Function GetParameterPlaceholder(ByVal parameterOrdinal As Integer) As String
            Return "?"
        End Function

        Protected Overrides Sub SetRowUpdatingHandler(ByVal adapter As DbDataAdapter)
            Dim a As OleDbDataAdapter = DirectCast(adapter, OleDbDataAdapter)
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

End Namespace
