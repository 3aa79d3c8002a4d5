Imports VB = Microsoft.VisualBasic
Namespace PRIDANIA
Partial Public Class UpgradeAccessTableFields
    Inherits System.Object


    ''' <summary>
    ''' Checks the ECOControl table. It creates the table when missing; otherwise it adds missing
    ''' columns, realigns existing ones and calls FixNulls on four numeric columns, returning a
    ''' vbCr-separated report. A failure to open the connection or to create the table returns that
    ''' error message instead of a report.
    ''' </summary>
    Public Function CheckECOControlTable() As String
        Dim TableName As String
        Dim TableExists As Boolean
        Dim ErrorNumber As Long
        Dim FieldsArr() As String
        Dim Indx As Integer
        Dim FieldsStr As String
        Dim W As New ConnectionStrings
        Dim DbStrings(10) As String
        ' The returned array replaces the 11-slot one declared above. Index 3 is the connection
        ' string used for every statement in this method.
        DbStrings = CType(W.ReadAccessDBOwnerConnectionStrings, String())
        Dim adoDB As OleDb.OleDbConnection
        TableName = "ECOControl"
        Dim adoDS As DataSet
        Dim adoDA As OleDb.OleDbDataAdapter
        Dim adoCmd As OleDb.OleDbCommand
        Dim adoCmdAlter As OleDb.OleDbCommand
        adoDS = New DataSet
        adoDA = New OleDb.OleDbDataAdapter
        adoDB = New OleDb.OleDbConnection(DbStrings(3))
        adoCmd = New OleDb.OleDbCommand(TableName, adoDB)
        adoCmdAlter = New OleDb.OleDbCommand(TableName, adoDB)
        adoCmd.Connection = adoDB
        adoCmdAlter.Connection = adoDB
        adoCmd.CommandText = "SELECT * FROM " & TableName
        adoDA.SelectCommand = adoCmd
        adoDS.Clear()
        ErrorNumber = 0

        ' This code is the VIC.NET access SQL to create the table
        ' THERE MUST BE NO LINE FEEDS BEFORE, AFTER, OR IN THE TEXT
        ' BELOW BETWEEN THE QUOTES. LINE FEEDS ARE ALLOWED ON THIS LINE BELOW

        adoCmdAlter.CommandText = "CREATE TABLE ECOControl (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , EcoNum TEXT(25) , AssemblyNum TEXT(25) , PrevRevLevel TEXT(15) , NewRevLevel TEXT(15) , DateCreated DATETIME , DateClosed DATETIME , EcoClosed  LOGICAL NOT NULL , ChangeReason LONGTEXT , EffectitvityDate DATETIME , StopProduction LOGICAL NOT NULL , WhatToDo LONG NOT NULL default 0 , PreparedBy TEXT(25) , ProjectMgr TEXT(25) , DrawingNums LONGTEXT , NewLastItemNum LONG NOT NULL default 0 , LaborHrs DOUBLE NOT NULL default 0 , AssemblyType TEXT(15) , OffsetDays LONG NOT NULL , DropShip LOGICAL NOT NULL ) "

        ' ABOVE WAS THE VIC.NET ACCESS SQL CODE TO CREATE THE TABLE
        ' THERE MUST BE NO LINE FEEDS IN THE ABOVE TEXT

        FieldsArr = adoCmdAlter.CommandText.Split(CType(",", Char))
        ' Splitting on commas leaves the CREATE TABLE text and the AutoNumber definition together
        ' in element 0, so every loop below starts at 1. A column type with a comma inside it,
        ' such as a precision and scale pair, would be cut in two here.
        Indx = FieldsArr.GetUpperBound(0)
        ' Strips the closing parenthesis from the last definition. Mid counts from the untrimmed
        ' start, so with one leading space and a trailing ") ", the trimmed length less one drops
        ' exactly " )" and the final space. For example, " DropShip LOGICAL NOT NULL ) " becomes "
        ' DropShip LOGICAL NOT NULL". Keep that spacing when editing the SQL.
        FieldsArr(Indx) = Mid(FieldsArr(Indx), 1, Len(Trim(FieldsArr(Indx))) - 1)

        ' In schema mode the layout comes from the CREATE text alone, one definition per
        ' vbCr-separated line, and the database is never opened. AutoNumber is not listed because
        ' it sits in element 0.
        If GetDatabaseSchema Then
            FieldsStr = TableName
            For J As Integer = 1 To Indx
                FieldsStr &= vbCr & FieldsArr(J)
            Next
            Return FieldsStr
        End If

        Try
            ' Fill opens and closes the connection on its own, so adoDB is closed again afterwards
            ' and must be opened explicitly below.
            adoDA.Fill(adoDS, TableName)
        Catch adoError As Exception
            If TypeOf adoError Is OleDb.OleDbException Then
                ErrorNumber = CType(adoError, OleDb.OleDbException).ErrorCode
            Else
                Return adoError.Message
            End If
            If ErrorNumber <> -2147217865 Then Return adoError.Message
        End Try

        ' This error code is the only one that leads to creating the table. Any other OleDb Fill
        ' error has returned its message; a successful Fill goes to the column pass.
        If ErrorNumber = -2147217865 Then
            Try
                adoDB.Open()
            Catch err As Exception
                Return err.Message
            End Try
            Try
                adoCmdAlter.ExecuteNonQuery()
            Catch err As Exception
                ' Closed before returning so a failed CREATE does not leave the connection open.
                adoDB.Close()
                Return err.Message
            End Try
            Try
                adoDB.Close()
            Catch err As Exception
            End Try
            ' A newly created table already has every column, so the column pass and FixNulls are
            ' skipped.
            Return TableName & " Table = Created"
        End If
        Try
            adoDB.Open()
        Catch err As Exception
            Return err.Message
        End Try

        FieldsStr = TableName & " Table"
        'First test to see if field already exists
        adoCmd.CommandText = "ALTER TABLE " & TableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        ' Any failure of this ADD, whatever its cause, is read as the column already existing, and
        ' no error text reaches the report.
        Try
            adoCmd.ExecuteNonQuery()
            TableExists = False
        Catch mssqlerror As Exception
            TableExists = True
        End Try
        If TableExists = False Then FieldsStr &= vbCr & "AutoNumber Field  Added "
        ' Runs only when the AutoNumber column was already there. It adds the primary key if the
        ' table lacks one, and a failure is read as the key already existing.
        If TableExists = True Then
            adoCmd.CommandText = "ALTER TABLE " & TableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
            Try
                adoCmd.ExecuteNonQuery()
                TableExists = False
            Catch mssqlerror As Exception
                TableExists = True
            End Try
            If TableExists = False Then FieldsStr &= vbCr & "AutoNumber Field PRIMARY KEY Added "
        End If

        ' Test to see if each field doesn't exist and add if its missing
        For K As Integer = 1 To Indx
            adoCmd.CommandText = "ALTER TABLE " & TableName & " ADD " & FieldsArr(K)
            Try
                adoCmd.ExecuteNonQuery()
                TableExists = False
            Catch mssqlerror As Exception
                TableExists = True
                If adoDS.Tables.Contains(TableName) AndAlso Not adoDS.Tables(TableName).Columns.Contains(Trim(FieldsArr(K)).Split(" "c)(0)) Then FieldsStr &= vbCr & FieldsArr(K) & " Field " & mssqlerror.Message
            End Try
            ' Added columns and absent columns whose ADD failed appear in the report. ALTER COLUMN results below are never
            ' recorded.
            If TableExists = False Then FieldsStr &= vbCr & FieldsArr(K) & " Field  Added "
            ' Access DB's don't have a memo type field so I use LongText type but it can't be altered
            If InStr(FieldsArr(K), "LONGTEXT") = 0 Then
                If TableExists = True Then
                    ' An existing column is reset to the type, size and NOT NULL setting in the
                    ' CREATE text. Changing a definition there therefore changes existing
                    ' databases on the next run.
                    adoCmd.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & FieldsArr(K)
                    Try
                        adoCmd.ExecuteNonQuery()
                        TableExists = False
                    Catch mssqlerror As Exception
                        TableExists = True
                    End Try
                End If
            End If
        Next
        ' A failure to close is ignored and the report is still returned.
        Try
            adoDB.Close()
        Catch err As Exception
        End Try
        ' These run after the column pass with the connection closed, and whatever text they
        ' return is appended to the report.
        FieldsStr &= FixNulls(adoCmd, adoDA, adoDS, TableName, "WhatToDo")
        FieldsStr &= FixNulls(adoCmd, adoDA, adoDS, TableName, "NewLastItemNum")
        FieldsStr &= FixNulls(adoCmd, adoDA, adoDS, TableName, "LaborHrs")
        FieldsStr &= FixNulls(adoCmd, adoDA, adoDS, TableName, "OffsetDays")
        ' The header is replaced by the NO Changes text only when no step appended anything to it.
        If FieldsStr = TableName & " Table" Then FieldsStr = TableName & " Table = NO Changes"
        Return FieldsStr
    End Function
    ''' <summary>
    ''' Same steps as CheckECOControlTable for the LastECONum table, which has one column after
    ''' AutoNumber.
    ''' </summary>
    Public Function CheckLastECONumTable() As String
        Dim TableName As String
        Dim TableExists As Boolean
        Dim ErrorNumber As Long
        Dim FieldsArr() As String
        Dim Indx As Integer
        Dim FieldsStr As String
        Dim W As New ConnectionStrings
        Dim DbStrings(10) As String
        DbStrings = CType(W.ReadAccessDBOwnerConnectionStrings, String())
        Dim adoDB As OleDb.OleDbConnection
        TableName = "LastECONum"
        Dim adoDS As DataSet
        Dim adoDA As OleDb.OleDbDataAdapter
        Dim adoCmd As OleDb.OleDbCommand
        Dim adoCmdAlter As OleDb.OleDbCommand
        adoDS = New DataSet
        adoDA = New OleDb.OleDbDataAdapter
        adoDB = New OleDb.OleDbConnection(DbStrings(3))
        adoCmd = New OleDb.OleDbCommand(TableName, adoDB)
        adoCmdAlter = New OleDb.OleDbCommand(TableName, adoDB)
        adoCmd.Connection = adoDB
        adoCmdAlter.Connection = adoDB
        adoCmd.CommandText = "SELECT * FROM " & TableName
        adoDA.SelectCommand = adoCmd
        adoDS.Clear()
        ErrorNumber = 0

        ' This code is the VIC.NET SQL to create the table
        ' THERE MUST BE NO LINE FEEDS BEFORE, AFTER, OR IN THE TEXT
        ' BELOW BETWEEN THE QUOTES. LINE FEEDS ARE ALLOWED ON THIS LINE BELOW

        adoCmdAlter.CommandText = "CREATE TABLE LastECONum (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , LastECONum LONG NOT NULL default 0 ) "

        ' ABOVE WAS THE VIC.NET ACCESS SQL CODE TO CREATE THE TABLE
        ' THERE MUST BE NO LINE FEEDS IN THE ABOVE TEXT

        FieldsArr = adoCmdAlter.CommandText.Split(CType(",", Char))
        Indx = FieldsArr.GetUpperBound(0)
        ' Same trim as in CheckECOControlTable: " LastECONum LONG NOT NULL default 0 ) " becomes "
        ' LastECONum LONG NOT NULL default 0".
        FieldsArr(Indx) = Mid(FieldsArr(Indx), 1, Len(Trim(FieldsArr(Indx))) - 1)

        If GetDatabaseSchema Then
            FieldsStr = TableName
            For J As Integer = 1 To Indx
                FieldsStr &= vbCr & FieldsArr(J)
            Next
            Return FieldsStr
        End If

        Try
            adoDA.Fill(adoDS, TableName)
        Catch adoError As Exception
            If TypeOf adoError Is OleDb.OleDbException Then ErrorNumber = CType(adoError, OleDb.OleDbException).ErrorCode
            If ErrorNumber <> -2147217865 Then Return adoError.Message
        End Try

        ' Same missing-table test as in CheckECOControlTable; any other Fill error has returned its
        ' message.
        If ErrorNumber = -2147217865 Then
            Try
                adoDB.Open()
            Catch err As Exception
                Return err.Message
            End Try
            Try
                adoCmdAlter.ExecuteNonQuery()
            Catch err As Exception
                adoDB.Close()
                Return err.Message
            End Try
            Try
                adoDB.Close()
            Catch err As Exception
            End Try
            Return TableName & " Table = Created"
        End If
        Try
            adoDB.Open()
        Catch err As Exception
            Return err.Message
        End Try

        FieldsStr = TableName & " Table"
        'First test to see if field already exists
        adoCmd.CommandText = "ALTER TABLE " & TableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        Try
            adoCmd.ExecuteNonQuery()
            TableExists = False
        Catch mssqlerror As Exception
            TableExists = True
        End Try
        If TableExists = False Then FieldsStr &= vbCr & "AutoNumber Field  Added "
        If TableExists = True Then
            adoCmd.CommandText = "ALTER TABLE " & TableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
            Try
                adoCmd.ExecuteNonQuery()
                TableExists = False
            Catch mssqlerror As Exception
                TableExists = True
            End Try
            If TableExists = False Then FieldsStr &= vbCr & "AutoNumber Field PRIMARY KEY Added "
        End If

        ' Test to see if each field doesn't exist and add if its missing
        For K As Integer = 1 To Indx
            adoCmd.CommandText = "ALTER TABLE " & TableName & " ADD " & FieldsArr(K)
            Try
                adoCmd.ExecuteNonQuery()
                TableExists = False
            Catch mssqlerror As Exception
                TableExists = True
            End Try
            If TableExists = False Then FieldsStr &= vbCr & FieldsArr(K) & " Field  Added "
            ' Access DB's don't have a memo type field so I use LongText type but it can't be altered
            If InStr(FieldsArr(K), "LONGTEXT") = 0 Then
                If TableExists = True Then
                    adoCmd.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & FieldsArr(K)
                    Try
                        adoCmd.ExecuteNonQuery()
                        TableExists = False
                    Catch mssqlerror As Exception
                        TableExists = True
                    End Try
                End If
            End If
        Next
        Try
            adoDB.Close()
        Catch err As Exception
        End Try

        ' The column name passed here must match the one in the CREATE text.
        FieldsStr &= FixNulls(adoCmd, adoDA, adoDS, TableName, "LastECONum")
        If FieldsStr = TableName & " Table" Then FieldsStr = TableName & " Table = NO Changes"
        Return FieldsStr
    End Function
    ''' <summary>
    ''' Same steps as CheckECOControlTable for the LastWONum table. Its single column is named
    ''' LastWONumber, not after the table.
    ''' </summary>
    Public Function CheckLastWONumTable() As String
        Dim TableName As String
        Dim TableExists As Boolean
        Dim ErrorNumber As Long
        Dim FieldsArr() As String
        Dim Indx As Integer
        Dim FieldsStr As String
        Dim W As New ConnectionStrings
        Dim DbStrings(10) As String
        DbStrings = CType(W.ReadAccessDBOwnerConnectionStrings, String())
        Dim adoDB As OleDb.OleDbConnection
        TableName = "LastWONum"
        Dim adoDS As DataSet
        Dim adoDA As OleDb.OleDbDataAdapter
        Dim adoCmd As OleDb.OleDbCommand
        Dim adoCmdAlter As OleDb.OleDbCommand
        adoDS = New DataSet
        adoDA = New OleDb.OleDbDataAdapter
        adoDB = New OleDb.OleDbConnection(DbStrings(3))
        adoCmd = New OleDb.OleDbCommand(TableName, adoDB)
        adoCmdAlter = New OleDb.OleDbCommand(TableName, adoDB)
        adoCmd.Connection = adoDB
        adoCmdAlter.Connection = adoDB
        adoCmd.CommandText = "SELECT * FROM " & TableName
        adoDA.SelectCommand = adoCmd
        adoDS.Clear()
        ErrorNumber = 0

        ' This code is the VIC.NET SQL to create the table
        ' THERE MUST BE NO LINE FEEDS BEFORE, AFTER, OR IN THE TEXT
        ' BELOW BETWEEN THE QUOTES. LINE FEEDS ARE ALLOWED ON THIS LINE BELOW

        adoCmdAlter.CommandText = "CREATE TABLE LastWONum (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , LastWONumber LONG NOT NULL default 0 ) "

        ' ABOVE WAS THE VIC.NET ACCESS SQL CODE TO CREATE THE TABLE
        ' THERE MUST BE NO LINE FEEDS IN THE ABOVE TEXT

        FieldsArr = adoCmdAlter.CommandText.Split(CType(",", Char))
        Indx = FieldsArr.GetUpperBound(0)
        ' Same trim as in CheckECOControlTable: " LastWONumber LONG NOT NULL default 0 ) " becomes
        ' " LastWONumber LONG NOT NULL default 0".
        FieldsArr(Indx) = Mid(FieldsArr(Indx), 1, Len(Trim(FieldsArr(Indx))) - 1)

        If GetDatabaseSchema Then
            FieldsStr = TableName
            For J As Integer = 1 To Indx
                FieldsStr &= vbCr & FieldsArr(J)
            Next
            Return FieldsStr
        End If

        Try
            adoDA.Fill(adoDS, TableName)
        Catch adoError As Exception
            If TypeOf adoError Is OleDb.OleDbException Then ErrorNumber = CType(adoError, OleDb.OleDbException).ErrorCode
            If ErrorNumber <> -2147217865 Then Return adoError.Message
        End Try

        If ErrorNumber = -2147217865 Then
            Try
                adoDB.Open()
            Catch err As Exception
                Return err.Message
            End Try
            Try
                adoCmdAlter.ExecuteNonQuery()
            Catch err As Exception
                adoDB.Close()
                Return err.Message
            End Try
            Try
                adoDB.Close()
            Catch err As Exception
            End Try
            Return TableName & " Table = Created"
        End If
        Try
            adoDB.Open()
        Catch err As Exception
            Return err.Message
        End Try

        FieldsStr = TableName & " Table"
        'First test to see if field already exists
        adoCmd.CommandText = "ALTER TABLE " & TableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        Try
            adoCmd.ExecuteNonQuery()
            TableExists = False
        Catch mssqlerror As Exception
            TableExists = True
        End Try
        If TableExists = False Then FieldsStr &= vbCr & "AutoNumber Field  Added "
        If TableExists = True Then
            adoCmd.CommandText = "ALTER TABLE " & TableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
            Try
                adoCmd.ExecuteNonQuery()
                TableExists = False
            Catch mssqlerror As Exception
                TableExists = True
            End Try
            If TableExists = False Then FieldsStr &= vbCr & "AutoNumber Field PRIMARY KEY Added "
        End If

        ' Test to see if each field doesn't exist and add if its missing
        For K As Integer = 1 To Indx
            adoCmd.CommandText = "ALTER TABLE " & TableName & " ADD " & FieldsArr(K)
            Try
                adoCmd.ExecuteNonQuery()
                TableExists = False
            Catch mssqlerror As Exception
                TableExists = True
            End Try
            If TableExists = False Then FieldsStr &= vbCr & FieldsArr(K) & " Field  Added "
            ' Access DB's don't have a memo type field so I use LongText type but it can't be altered
            If InStr(FieldsArr(K), "LONGTEXT") = 0 Then
                If TableExists = True Then
                    adoCmd.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & FieldsArr(K)
                    Try
                        adoCmd.ExecuteNonQuery()
                        TableExists = False
                    Catch mssqlerror As Exception
                        TableExists = True
                    End Try
                End If
            End If
        Next
        Try
            adoDB.Close()
        Catch err As Exception
        End Try
        ' Uses LastWONumber, the column name from the CREATE text, not the table name.
        FieldsStr &= FixNulls(adoCmd, adoDA, adoDS, TableName, "LastWONumber")
        If FieldsStr = TableName & " Table" Then FieldsStr = TableName & " Table = NO Changes"
        Return FieldsStr
    End Function
    ''' <summary>
    ''' Same steps as CheckECOControlTable for LevelMaster, with 21 text columns L0 through L20
    ''' after AutoNumber. No FixNulls call runs for this table.
    ''' </summary>
    Public Function CheckLevelMasterTable() As String
        Dim TableName As String
        Dim TableExists As Boolean
        Dim ErrorNumber As Long
        Dim FieldsArr() As String
        Dim Indx As Integer
        Dim FieldsStr As String
        Dim W As New ConnectionStrings
        Dim DbStrings(10) As String
        DbStrings = CType(W.ReadAccessDBOwnerConnectionStrings, String())
        Dim adoDB As OleDb.OleDbConnection
        TableName = "LevelMaster"
        Dim adoDS As DataSet
        Dim adoDA As OleDb.OleDbDataAdapter
        Dim adoCmd As OleDb.OleDbCommand
        Dim adoCmdAlter As OleDb.OleDbCommand
        adoDS = New DataSet
        adoDA = New OleDb.OleDbDataAdapter
        adoDB = New OleDb.OleDbConnection(DbStrings(3))
        adoCmd = New OleDb.OleDbCommand(TableName, adoDB)
        adoCmdAlter = New OleDb.OleDbCommand(TableName, adoDB)
        adoCmd.Connection = adoDB
        adoCmdAlter.Connection = adoDB
        adoCmd.CommandText = "SELECT * FROM " & TableName
        adoDA.SelectCommand = adoCmd
        adoDS.Clear()
        ErrorNumber = 0

        ' This code is the VIC.NET access SQL to create the table
        ' THERE MUST BE NO LINE FEEDS BEFORE, AFTER, OR IN THE TEXT
        ' BELOW BETWEEN THE QUOTES. LINE FEEDS ARE ALLOWED ON THIS LINE BELOW

        adoCmdAlter.CommandText = "CREATE TABLE LevelMaster (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , L0 TEXT(25) , L1 TEXT(25) , L2 TEXT(25) , L3 TEXT(25) , L4 TEXT(25) , L5 TEXT(25) , L6 TEXT(25) , L7 TEXT(25) , L8 TEXT(25) , L9 TEXT(25) , L10 TEXT(25) , L11 TEXT(25) , L12 TEXT(25) , L13 TEXT(25) , L14 TEXT(25) , L15 TEXT(25) , L16 TEXT(25) , L17 TEXT(25) , L18 TEXT(25) , L19 TEXT(25) , L20 TEXT(25) ) "

        ' ABOVE WAS THE VIC.NET ACCESS SQL CODE TO CREATE THE TABLE
        ' THERE MUST BE NO LINE FEEDS IN THE ABOVE TEXT

        FieldsArr = adoCmdAlter.CommandText.Split(CType(",", Char))
        Indx = FieldsArr.GetUpperBound(0)
        ' Same trim as in CheckECOControlTable: " L20 TEXT(25) ) " becomes " L20 TEXT(25)".
        FieldsArr(Indx) = Mid(FieldsArr(Indx), 1, Len(Trim(FieldsArr(Indx))) - 1)


        If GetDatabaseSchema Then
            FieldsStr = TableName
            For J As Integer = 1 To Indx
                FieldsStr &= vbCr & FieldsArr(J)
            Next
            Return FieldsStr
        End If


        Try
            adoDA.Fill(adoDS, TableName)
        Catch adoError As Exception
            If TypeOf adoError Is OleDb.OleDbException Then ErrorNumber = CType(adoError, OleDb.OleDbException).ErrorCode
            If ErrorNumber <> -2147217865 Then Return adoError.Message
        End Try

        If ErrorNumber = -2147217865 Then
            Try
                adoDB.Open()
            Catch err As Exception
                Return err.Message
            End Try
            Try
                adoCmdAlter.ExecuteNonQuery()
            Catch err As Exception
                adoDB.Close()
                Return err.Message
            End Try
            Try
                adoDB.Close()
            Catch err As Exception
            End Try
            Return TableName & " Table = Created"
        End If
        Try
            adoDB.Open()
        Catch err As Exception
            Return err.Message
        End Try

        FieldsStr = TableName & " Table"
        'First test to see if field already exists
        adoCmd.CommandText = "ALTER TABLE " & TableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        Try
            adoCmd.ExecuteNonQuery()
            TableExists = False
        Catch mssqlerror As Exception
            TableExists = True
        End Try
        If TableExists = False Then FieldsStr &= vbCr & "AutoNumber Field  Added "
        If TableExists = True Then
            adoCmd.CommandText = "ALTER TABLE " & TableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
            Try
                adoCmd.ExecuteNonQuery()
                TableExists = False
            Catch mssqlerror As Exception
                TableExists = True
            End Try
            If TableExists = False Then FieldsStr &= vbCr & "AutoNumber Field PRIMARY KEY Added "
        End If

        ' Test to see if each field doesn't exist and add if its missing
        For K As Integer = 1 To Indx
            adoCmd.CommandText = "ALTER TABLE " & TableName & " ADD " & FieldsArr(K)
            Try
                adoCmd.ExecuteNonQuery()
                TableExists = False
            Catch mssqlerror As Exception
                TableExists = True
            End Try
            If TableExists = False Then FieldsStr &= vbCr & FieldsArr(K) & " Field  Added "
            ' Access DB's don't have a memo type field so I use LongText type but it can't be altered
            If InStr(FieldsArr(K), "LONGTEXT") = 0 Then
                If TableExists = True Then
                    adoCmd.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & FieldsArr(K)
                    Try
                        adoCmd.ExecuteNonQuery()
                        TableExists = False
                    Catch mssqlerror As Exception
                        TableExists = True
                    End Try
                End If
            End If
        Next
        Try
            adoDB.Close()
        Catch err As Exception
        End Try
        ' With no FixNulls step here, only added AutoNumber, key or columns keep this from
        ' reporting NO Changes.
        If FieldsStr = TableName & " Table" Then FieldsStr = TableName & " Table = NO Changes"
        Return FieldsStr
    End Function


End Class
End Namespace
