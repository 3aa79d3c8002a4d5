' Brings four Access tables up to a fixed column layout, each through one function that follows
' the same steps. A function builds the table's CREATE TABLE statement and splits it at commas
' into column definitions. It then does one of three things. With GetDatabaseSchema set, it
' returns those definitions as text. If the select against the table fails with the one OleDb
' error code the code treats as a missing table, it creates the whole table. Otherwise it adds
' each column to the existing table and, where an add fails, tries an ALTER COLUMN with the same
' definition. Each function opens and closes its own connection and returns a Chr(13)-separated
' status text that starts with the table name.
Namespace PRIDANIA
Partial Public Class UpgradeAccessTableFields
#Region " Check Tables for New Fields "
#Region " ProcessSignoff "
    ''' <summary>
    ''' Returns a status text. In schema mode it is the column list. When opening, selecting or
    ''' creating fails, it is the exception message. After creating the table it is "ProcessSignoff
    ''' Table = Created". On the alter path it is the table name followed by one line per successful
    ''' add, or "= NO Changes" when nothing was added. The three functions below repeat these steps;
    ''' only the table name, the column list, the connection string element and the FixNulls calls
    ''' differ.
    ''' </summary>
    Public Function CheckProcessSignoffTable() As String
        Dim Cn As New ConnectionStrings
        Dim S(10) As String
        ' The returned array replaces the eleven-slot one declared above. This function and the
        ' traveler function use element 1, while CartConfig and InvUpdate use element 2, so each
        ' table is read and changed through that entry's connection.
        S = Cn.ReadAccessDBOwnerConnectionStrings
        Dim MyCommand As OleDb.OleDbCommand
        Dim R As Long
        Dim Schema() As String
        Dim MyConnection As OleDb.OleDbConnection
        Dim Upper As Integer
        Dim ReturnValue As String
        Dim DataAdapter As New OleDb.OleDbDataAdapter
        Dim DataSet As New DataSet
        Dim AlterCommand As OleDb.OleDbCommand
        Dim Mismatch As Boolean
        Dim TableName As String = "ProcessSignoff"

        ' Create Connection to Access Database 
        MyConnection = New OleDb.OleDbConnection(S(1))
        ' Both commands share the one connection; the TableName text passed here is overwritten
        ' below before either command runs.
        MyCommand = New OleDb.OleDbCommand(TableName, MyConnection)
        AlterCommand = New OleDb.OleDbCommand(TableName, MyConnection)
        MyCommand.Connection = MyConnection
        AlterCommand.Connection = MyConnection
        MyCommand.CommandText = "SELECT * FROM " & TableName
        DataAdapter.SelectCommand = MyCommand
        DataSet.Clear()
        ' R receives the OleDb error code from the fill; it stays 0 when the fill succeeds or
        ' throws an exception of another type.
        R = 0
        'The table does not exist.  Create it.
        AlterCommand.CommandText = "CREATE TABLE ProcessSignoff (" & _
                                   "AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  " & _
                                   ", ProcessSignoffName TEXT(50) " & _
                                    ") "

        'format SQL create into an array
        Dim Delimiters(0) As Char
        Delimiters(0) = ","c
        ' The split relies on no column definition containing a comma. Piece 0 is the CREATE TABLE
        ' header together with the AutoNumber definition, and pieces 1 to Upper are the column
        ' definitions, each keeping its leading space. The table name inside the statement is
        ' written out separately from TableName and must match it.
        Schema = AlterCommand.CommandText.Split(Delimiters)
        Upper = Schema.GetUpperBound(0)
        ' Cuts the closing parenthesis from the last piece by taking Len of the trimmed piece
        ' minus one characters from the untrimmed piece. This works because that piece starts with
        ' exactly one space: " ProcessSignoffName TEXT(50) ) " trims to 29 characters, and its
        ' first 28 are " ProcessSignoffName TEXT(50)".
        Schema(Upper) = Mid(Schema(Upper), 1, Len(Trim(Schema(Upper))) - 1)
        'strip space and paren
        'Return the SQL for the table
        If GetDatabaseSchema = True Then
            ' Schema mode never touches the database; here the result is "ProcessSignoff",
            ' Chr(13), " ProcessSignoffName TEXT(50)". The AutoNumber definition in piece 0 is not
            ' listed.
            ReturnValue = TableName
            For I As Integer = 1 To Upper
                ReturnValue = ReturnValue & Chr(13) & Schema(I)
            Next
            Return ReturnValue
        End If
        'If the table already exists then all we have to do is match the fields.
        Try
            ' The adapter opens and closes the connection itself, so the connection is closed
            ' again when the create or alter path opens it. A successful fill only serves as proof
            ' that the table exists; this method does not read the loaded rows.
            DataAdapter.Fill(DataSet, TableName) 'fire the SQL at the database
        Catch ex As System.Exception
            If TypeOf ex Is OleDb.OleDbException Then R = CType(ex, OleDb.OleDbException).ErrorCode
            ' A non-OleDb exception leaves R at 0, so it also returns its message here.
            If R <> -2147217865 Then Return ex.Message
        End Try
        ' Only this error code from the fill leads to creating the table. A successful fill goes on
        ' to column matching; any other failure has returned its message.
        If R = -2147217865 Then 'The table is missing
            Try 'Lets create it
                ' ExecuteNonQuery needs an open connection, unlike Fill, so the connection is
                ' opened explicitly.
                MyConnection.Open()
            Catch ex As System.Exception
                Return ex.Message()
            End Try
            Try
                ' The table is created in one statement with every column, so no per-column status
                ' is reported. A failure closes the connection before its message is returned.
                AlterCommand.ExecuteNonQuery()
            Catch ex As System.Exception
                MyConnection.Close()
                Return ex.Message()
            End Try
            Try
                MyConnection.Close()
            Catch ex As System.Exception
            End Try
            ' The create path returns before the column loop, so a newly created table never goes
            ' through the ADD or ALTER steps.
            Return TableName & " Table = Created"
        End If
        'The table exists so add columns as needed
        Try
            MyConnection.Open()
        Catch ex As System.Exception
            Return ex.Message()
        End Try
        ' This bare prefix is the marker compared at the end; every successful add appends a
        ' Chr(13) line to it.
        ReturnValue = TableName & " Table"
        'first we must deal with the primary key AutoNumber
        MyCommand.CommandText = "ALTER TABLE " & TableName & " ADD " & _
                                                    "AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        Try
            ' If this add throws, control moves to the constraint-only attempt below instead of
            ' reporting an added field.
            MyCommand.ExecuteNonQuery()
            Mismatch = False
        Catch ex As System.Exception
            Mismatch = True
        End Try
        If Mismatch = False Then ReturnValue = ReturnValue & Chr(13) & "AutoNumber Field  Added "
        If Mismatch = True Then 'This is the old way of doing autonumbers
            ' Adds only the primary-key constraint on an existing AutoNumber column. If this also
            ' fails, nothing is reported and the column loop still runs.
            MyCommand.CommandText = "ALTER TABLE " & TableName & " ADD " & _
                                                        "constraint AutoNumber PRIMARY KEY (AutoNumber) "
            Try
                MyCommand.ExecuteNonQuery()
                Mismatch = False
            Catch ex As System.Exception
                Mismatch = True
            End Try
            If Mismatch = False Then ReturnValue = ReturnValue & Chr(13) & "AutoNumber Field PRIMARY KEY Added "
        End If
        ' Piece 0 is skipped, so the loop covers only the columns after AutoNumber; for this table
        ' that is a single pass, since Upper is 1.
        For I As Integer = 1 To Upper
            MyCommand.CommandText = "ALTER TABLE " & TableName & " ADD " & _
                                                    Schema(I)
            Try
                MyCommand.ExecuteNonQuery()
                Mismatch = False
            Catch ex As System.Exception
                Mismatch = True
                'could not add the field
            End Try
            ' Only successful adds are reported, and the appended text is the definition as split,
            ' including its leading space.
            If Mismatch = False Then ReturnValue = ReturnValue & Chr(13) & Schema(I) & " Field  Added "
            ' None of the four column lists in this file contains LONGTEXT, so every failed add is
            ' followed by an ALTER COLUMN attempt with the same definition.
            If InStr(Schema(I), "LONGTEXT") = 0 Then   'cant alter a longtext datatype
                If Mismatch = True Then 'We need to see if alter is possible here
                    MyCommand.CommandText = "ALTER TABLE " & TableName & " " & _
                                                        "ALTER COLUMN " & Schema(I)
                    Try
                        ' Whether the alter works or fails, nothing is appended. Changes made this
                        ' way do not show in the result, so a run that only alters columns still
                        ' reports NO Changes.
                        MyCommand.ExecuteNonQuery()
                        Mismatch = False
                    Catch ex As System.Exception
                        Mismatch = True
                        'could not alter the field
                    End Try
                End If
            End If
        Next
        Try
            ' Close errors are swallowed so that the status built so far is still returned.
            MyConnection.Close()
        Catch ex As System.Exception
            'ignore the error 
        End Try
        ' The result equals the prefix only when neither AutoNumber step nor any column add
        ' succeeded.
        If ReturnValue = TableName & " Table" Then
            ReturnValue = TableName & " Table = NO Changes"
        End If
        Return ReturnValue
    End Function
#End Region

#Region " WorkOrderTravelerItemInformationBox "
    ''' <summary>
    ''' Same steps as CheckProcessSignoffTable, applied to the table named WOTravelerItemInfoBox and
    ''' reached through connection string element 1. Its sixteen columns are eight NOT NULL LOGICAL
    ''' flags, four TEXT(30) fields and four TEXT(31) fields.
    ''' </summary>
    Public Function CheckWorkOrderTravelerItemInformationBoxTable() As String
        Dim Cn As New ConnectionStrings
        Dim S(10) As String
        S = Cn.ReadAccessDBOwnerConnectionStrings
        Dim MyCommand As OleDb.OleDbCommand
        Dim R As Long
        Dim Schema() As String
        Dim MyConnection As OleDb.OleDbConnection
        Dim Upper As Integer
        Dim ReturnValue As String
        Dim DataAdapter As New OleDb.OleDbDataAdapter
        Dim DataSet As New DataSet
        Dim AlterCommand As OleDb.OleDbCommand
        Dim Mismatch As Boolean
        Dim TableName As String = "WOTravelerItemInfoBox"

        ' Create Connection to Access Database 
        MyConnection = New OleDb.OleDbConnection(S(1))
        MyCommand = New OleDb.OleDbCommand(TableName, MyConnection)
        AlterCommand = New OleDb.OleDbCommand(TableName, MyConnection)
        MyCommand.Connection = MyConnection
        AlterCommand.Connection = MyConnection
        MyCommand.CommandText = "SELECT * FROM " & TableName
        DataAdapter.SelectCommand = MyCommand
        DataSet.Clear()
        R = 0
        'The table does not exist.  Create it.
        AlterCommand.CommandText = "CREATE TABLE WOTravelerItemInfoBox (" & _
                                   "AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  " & _
                                   ", IncludePartNum LOGICAL NOT NULL " & _
                                   ", IncludePartDescription LOGICAL NOT NULL " & _
                                   ", IncludeManfName LOGICAL NOT NULL " & _
                                   ", IncludeSerialNum LOGICAL NOT NULL " & _
                                   ", IncludeUserDef1 LOGICAL NOT NULL " & _
                                   ", IncludeUserDef2 LOGICAL NOT NULL " & _
                                   ", IncludeUserDef3 LOGICAL NOT NULL " & _
                                   ", IncludeUserDef4 LOGICAL NOT NULL " & _
                                   ", UserDef1 TEXT(30) " & _
                                   ", UserDef2 TEXT(30) " & _
                                   ", UserDef3 TEXT(30) " & _
                                   ", UserDef4 TEXT(30) " & _
                                   ", UserDef1LinkTo TEXT(31) " & _
                                   ", UserDef2LinkTo TEXT(31) " & _
                                   ", UserDef3LinkTo TEXT(31) " & _
                                   ", UserDef4LinkTo TEXT(31) " & _
                                    ") "

        'format SQL create into an array
        Dim Delimiters(0) As Char
        Delimiters(0) = ","c
        Schema = AlterCommand.CommandText.Split(Delimiters)
        Upper = Schema.GetUpperBound(0)
        ' Upper is 16: one header piece plus sixteen column pieces. The last piece, "
        ' UserDef4LinkTo TEXT(31) ) ", becomes " UserDef4LinkTo TEXT(31)".
        Schema(Upper) = Mid(Schema(Upper), 1, Len(Trim(Schema(Upper))) - 1)
        'strip space and paren
        'Return the SQL for the table
        If GetDatabaseSchema = True Then
            ' In schema mode the result is "WOTravelerItemInfoBox" followed by the sixteen
            ' definitions, each on its own Chr(13)-separated line.
            ReturnValue = TableName
            For I As Integer = 1 To Upper
                ReturnValue = ReturnValue & Chr(13) & Schema(I)
            Next
            Return ReturnValue
        End If
        'If the table already exists then all we have to do is match the fields.
        Try
            DataAdapter.Fill(DataSet, TableName) 'fire the SQL at the database
        Catch ex As System.Exception
            If TypeOf ex Is OleDb.OleDbException Then R = CType(ex, OleDb.OleDbException).ErrorCode
            ' Any failure other than the missing-table code ends the method with the exception
            ' text in place of a status.
            If R <> -2147217865 Then Return ex.Message
        End Try
        ' Creation happens only for this fill error code. Other failures have returned their
        ' message.
        If R = -2147217865 Then 'The table is missing
            Try 'Lets create it
                MyConnection.Open()
            Catch ex As System.Exception
                Return ex.Message()
            End Try
            Try
                ' Creates all sixteen columns at once; in this statement the NOT NULL flags carry
                ' no default value.
                AlterCommand.ExecuteNonQuery()
            Catch ex As System.Exception
                MyConnection.Close()
                Return ex.Message()
            End Try
            Try
                MyConnection.Close()
            Catch ex As System.Exception
            End Try
            Return TableName & " Table = Created"
        End If
        'The table exists so add columns as needed
        Try
            MyConnection.Open()
        Catch ex As System.Exception
            Return ex.Message()
        End Try
        ReturnValue = TableName & " Table"
        'first we must deal with the primary key AutoNumber
        MyCommand.CommandText = "ALTER TABLE " & TableName & " ADD " & _
                                                    "AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        Try
            MyCommand.ExecuteNonQuery()
            Mismatch = False
        Catch ex As System.Exception
            Mismatch = True
        End Try
        If Mismatch = False Then ReturnValue = ReturnValue & Chr(13) & "AutoNumber Field  Added "
        If Mismatch = True Then 'This is the old way of doing autonumbers
            MyCommand.CommandText = "ALTER TABLE " & TableName & " ADD " & _
                                                        "constraint AutoNumber PRIMARY KEY (AutoNumber) "
            Try
                MyCommand.ExecuteNonQuery()
                Mismatch = False
            Catch ex As System.Exception
                Mismatch = True
            End Try
            If Mismatch = False Then ReturnValue = ReturnValue & Chr(13) & "AutoNumber Field PRIMARY KEY Added "
        End If
        ' Sixteen passes. Each definition is tried as an ADD, then as an ALTER COLUMN when the add
        ' throws.
        For I As Integer = 1 To Upper
            MyCommand.CommandText = "ALTER TABLE " & TableName & " ADD " & _
                                                    Schema(I)
            Try
                MyCommand.ExecuteNonQuery()
                Mismatch = False
            Catch ex As System.Exception
                Mismatch = True
                'could not add the field
            End Try
            If Mismatch = False Then ReturnValue = ReturnValue & Chr(13) & Schema(I) & " Field  Added "
            If InStr(Schema(I), "LONGTEXT") = 0 Then   'cant alter a longtext datatype
                If Mismatch = True Then 'We need to see if alter is possible here
                    MyCommand.CommandText = "ALTER TABLE " & TableName & " " & _
                                                        "ALTER COLUMN " & Schema(I)
                    Try
                        MyCommand.ExecuteNonQuery()
                        Mismatch = False
                    Catch ex As System.Exception
                        Mismatch = True
                        'could not alter the field
                    End Try
                End If
            End If
        Next
        Try
            MyConnection.Close()
        Catch ex As System.Exception
            'ignore the error 
        End Try
        ' No successful add leaves the prefix unchanged, which turns into the NO Changes text.
        If ReturnValue = TableName & " Table" Then
            ReturnValue = TableName & " Table = NO Changes"
        End If
        Return ReturnValue
    End Function
#End Region

#Region " CartConfig "
    ''' <summary>
    ''' Same steps for CartConfig, but through connection string element 2 and with two FixNulls
    ''' calls after the connection is closed. The list has 23 columns, so Upper is 23.
    ''' </summary>
    Public Function CheckCartConfigTable() As String
        Dim Cn As New ConnectionStrings
        Dim S(10) As String
        S = Cn.ReadAccessDBOwnerConnectionStrings
        Dim MyCommand As OleDb.OleDbCommand
        Dim R As Long
        Dim Schema() As String
        Dim MyConnection As OleDb.OleDbConnection
        Dim Upper As Integer
        Dim ReturnValue As String
        Dim DataAdapter As New OleDb.OleDbDataAdapter
        Dim DataSet As New DataSet
        Dim AlterCommand As OleDb.OleDbCommand
        Dim Mismatch As Boolean
        Dim TableName As String = "CartConfig"

        ' Create Connection to Access Database 
        MyConnection = New OleDb.OleDbConnection(S(2))
        MyCommand = New OleDb.OleDbCommand(TableName, MyConnection)
        AlterCommand = New OleDb.OleDbCommand(TableName, MyConnection)
        MyCommand.Connection = MyConnection
        AlterCommand.Connection = MyConnection
        MyCommand.CommandText = "SELECT * FROM " & TableName
        DataAdapter.SelectCommand = MyCommand
        DataSet.Clear()
        R = 0
        'The table does not exist.  Create it.
        AlterCommand.CommandText = "CREATE TABLE CartConfig (" & _
                                   "AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  " & _
                                    ", UsePassword LOGICAL NOT NULL " & _
                                   ", EmailPending LOGICAL NOT NULL " & _
                                   ", EmailAddr TEXT(50) " & _
                                   ", StartAtLogin LOGICAL NOT NULL " & _
                                   ", HasSize LOGICAL NOT NULL " & _
                                   ", HasColor LOGICAL NOT NULL " & _
                                   ", HasStyle LOGICAL NOT NULL " & _
                                   ", IncludeCost LOGICAL NOT NULL " & _
                                   ", IncludePrice LOGICAL NOT NULL " & _
                                   ", IncludeExtDescription LOGICAL NOT NULL " & _
                                   ", SearchByManfPartNum LOGICAL NOT NULL " & _
                                   ", SearchByStockNum LOGICAL NOT NULL " & _
                                   ", SearchByDescription LOGICAL NOT NULL " & _
                                   ",SearchByCategory LOGICAL NOT NULL " & _
                                   ", SearchBySupplierNum LOGICAL NOT NULL " & _
                                   ", SearchBySupplierName  LOGICAL NOT NULL " & _
                                   ", SearchByProductID LOGICAL NOT NULL " & _
                                   ", UseSalesTax LOGICAL NOT NULL " & _
                                   ", SalesTaxPercent DOUBLE NOT NULL default 0 " & _
                                   ", CartDisplays LONG NOT NULL default 0 " & _
                                   ", IncludeQtyInStock  LOGICAL NOT NULL " & _
                                   ", EmailAddr2 TEXT(50) " & _
                                   ", CheckBackOrderQty  LOGICAL NOT NULL " & _
                                    ") "

        'format SQL create into an array
        Dim Delimiters(0) As Char
        Delimiters(0) = ","c
        ' The SearchByCategory piece has no leading space because its comma is written against the
        ' name. It is not the last piece, so the parenthesis cut below is unaffected, but its
        ' status line lacks the leading space the others have.
        Schema = AlterCommand.CommandText.Split(Delimiters)
        Upper = Schema.GetUpperBound(0)
        ' The last piece, " CheckBackOrderQty  LOGICAL NOT NULL ) ", becomes " CheckBackOrderQty
        ' LOGICAL NOT NULL", keeping the doubled inner space.
        Schema(Upper) = Mid(Schema(Upper), 1, Len(Trim(Schema(Upper))) - 1)
        'strip space and paren
        'Return the SQL for the table
        If GetDatabaseSchema = True Then
            ReturnValue = TableName
            For I As Integer = 1 To Upper
                ReturnValue = ReturnValue & Chr(13) & Schema(I)
            Next
            Return ReturnValue
        End If
        'If the table already exists then all we have to do is match the fields.
        Try
            ' On success the rows stay in DataSet under the CartConfig table name, and the same
            ' DataSet is later handed to FixNulls.
            DataAdapter.Fill(DataSet, TableName) 'fire the SQL at the database
        Catch ex As System.Exception
            If TypeOf ex Is OleDb.OleDbException Then R = CType(ex, OleDb.OleDbException).ErrorCode
            If R <> -2147217865 Then Return ex.Message
        End Try
        If R = -2147217865 Then 'The table is missing
            Try 'Lets create it
                MyConnection.Open()
            Catch ex As System.Exception
                Return ex.Message()
            End Try
            Try
                ' Creates the table with SalesTaxPercent and CartDisplays defaulting to 0. These
                ' are the same two columns passed to FixNulls on the alter path, which a created
                ' table never reaches.
                AlterCommand.ExecuteNonQuery()
            Catch ex As System.Exception
                MyConnection.Close()
                Return ex.Message()
            End Try
            Try
                MyConnection.Close()
            Catch ex As System.Exception
            End Try
            Return TableName & " Table = Created"
        End If
        'The table exists so add columns as needed
        Try
            MyConnection.Open()
        Catch ex As System.Exception
            Return ex.Message()
        End Try
        ReturnValue = TableName & " Table"
        'first we must deal with the primary key AutoNumber
        MyCommand.CommandText = "ALTER TABLE " & TableName & " ADD " & _
                                                    "AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        Try
            MyCommand.ExecuteNonQuery()
            Mismatch = False
        Catch ex As System.Exception
            Mismatch = True
        End Try
        If Mismatch = False Then ReturnValue = ReturnValue & Chr(13) & "AutoNumber Field  Added "
        If Mismatch = True Then 'This is the old way of doing autonumbers
            MyCommand.CommandText = "ALTER TABLE " & TableName & " ADD " & _
                                                        "constraint AutoNumber PRIMARY KEY (AutoNumber) "
            Try
                MyCommand.ExecuteNonQuery()
                Mismatch = False
            Catch ex As System.Exception
                Mismatch = True
            End Try
            If Mismatch = False Then ReturnValue = ReturnValue & Chr(13) & "AutoNumber Field PRIMARY KEY Added "
        End If
        ' Twenty-three passes, one per column after AutoNumber, in the order they appear in the
        ' CREATE statement.
        For I As Integer = 1 To Upper
            MyCommand.CommandText = "ALTER TABLE " & TableName & " ADD " & _
                                                    Schema(I)
            Try
                MyCommand.ExecuteNonQuery()
                Mismatch = False
            Catch ex As System.Exception
                Mismatch = True
                'could not add the field
            End Try
            If Mismatch = False Then ReturnValue = ReturnValue & Chr(13) & Schema(I) & " Field  Added "
            If InStr(Schema(I), "LONGTEXT") = 0 Then   'cant alter a longtext datatype
                If Mismatch = True Then 'We need to see if alter is possible here
                    MyCommand.CommandText = "ALTER TABLE " & TableName & " " & _
                                                        "ALTER COLUMN " & Schema(I)
                    Try
                        MyCommand.ExecuteNonQuery()
                        Mismatch = False
                    Catch ex As System.Exception
                        Mismatch = True
                        'could not alter the field
                    End Try
                End If
            End If
        Next
        Try
            ' The connection is closed before FixNulls runs, and MyCommand still holds the last
            ' ALTER statement from the loop when it is passed on.
            MyConnection.Close()
        Catch ex As System.Exception
            'ignore the error 
        End Try
        ' Whatever FixNulls returns is appended before the comparison below, so any text from it
        ' counts as a change and prevents the NO Changes result. Both calls name the columns
        ' declared NOT NULL default 0.
        ReturnValue &= FixNulls(MyCommand, DataAdapter, DataSet, TableName, "SalesTaxPercent")
        ReturnValue &= FixNulls(MyCommand, DataAdapter, DataSet, TableName, "CartDisplays")
        If ReturnValue = TableName & " Table" Then
            ReturnValue = TableName & " Table = NO Changes"
        End If
        Return ReturnValue
    End Function
#End Region

#Region " InvUpdate "
    ''' <summary>
    ''' Same steps for InvUpdate through connection string element 2. Its eight columns hold stock
    ''' and part numbers, a user name, two quantities, an update date, a warehouse number and a
    ''' source, so Upper is 8. FixNulls then runs for the two quantity columns.
    ''' </summary>
    Public Function CheckInvUpdateTable() As String
        Dim Cn As New ConnectionStrings
        Dim S(10) As String
        S = Cn.ReadAccessDBOwnerConnectionStrings
        Dim MyCommand As OleDb.OleDbCommand
        Dim R As Long
        Dim Schema() As String
        Dim MyConnection As OleDb.OleDbConnection
        Dim Upper As Integer
        Dim ReturnValue As String
        Dim DataAdapter As New OleDb.OleDbDataAdapter
        Dim DataSet As New DataSet
        Dim AlterCommand As OleDb.OleDbCommand
        Dim Mismatch As Boolean
        Dim TableName As String = "InvUpdate"

        ' Create Connection to Access Database 
        MyConnection = New OleDb.OleDbConnection(S(2))
        MyCommand = New OleDb.OleDbCommand(TableName, MyConnection)
        AlterCommand = New OleDb.OleDbCommand(TableName, MyConnection)
        MyCommand.Connection = MyConnection
        AlterCommand.Connection = MyConnection
        MyCommand.CommandText = "SELECT * FROM " & TableName
        DataAdapter.SelectCommand = MyCommand
        DataSet.Clear()
        R = 0
        'The table does not exist.  Create it.
        AlterCommand.CommandText = "CREATE TABLE InvUpdate (" & _
                                   "AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  " & _
                                   ", StockNum TEXT(25) " & _
                                   ", ManfPartNum TEXT(40) " & _
                                   ", UserName TEXT(25) " & _
                                   ", LastInvQty LONG NOT NULL default 0 " & _
                                   ", NewInvQty LONG NOT NULL default 0 " & _
                                   ", DateOfInvUpdate DATETIME " & _
                                   ", WarehouseNum  TEXT(25) " & _
                                   ", UpdateSource TEXT(20) " & _
                                    ") "

        'format SQL create into an array
        Dim Delimiters(0) As Char
        Delimiters(0) = ","c
        Schema = AlterCommand.CommandText.Split(Delimiters)
        Upper = Schema.GetUpperBound(0)
        ' The last piece, " UpdateSource TEXT(20) ) ", becomes " UpdateSource TEXT(20)".
        Schema(Upper) = Mid(Schema(Upper), 1, Len(Trim(Schema(Upper))) - 1)
        'strip space and paren
        'Return the SQL for the table
        If GetDatabaseSchema = True Then
            ' In schema mode the result is "InvUpdate" followed by the eight definitions, each on
            ' its own Chr(13)-separated line.
            ReturnValue = TableName
            For I As Integer = 1 To Upper
                ReturnValue = ReturnValue & Chr(13) & Schema(I)
            Next
            Return ReturnValue
        End If
        'If the table already exists then all we have to do is match the fields.
        Try
            DataAdapter.Fill(DataSet, TableName) 'fire the SQL at the database
        Catch ex As System.Exception
            If TypeOf ex Is OleDb.OleDbException Then R = CType(ex, OleDb.OleDbException).ErrorCode
            ' A non-OleDb exception or any other OleDb code returns its message here, and neither
            ' the create nor the alter path runs.
            If R <> -2147217865 Then Return ex.Message
        End Try
        If R = -2147217865 Then 'The table is missing
            Try 'Lets create it
                MyConnection.Open()
            Catch ex As System.Exception
                Return ex.Message()
            End Try
            Try
                ' Creates the table with LastInvQty and NewInvQty defaulting to 0 and
                ' DateOfInvUpdate as a nullable DATETIME.
                AlterCommand.ExecuteNonQuery()
            Catch ex As System.Exception
                MyConnection.Close()
                Return ex.Message()
            End Try
            Try
                MyConnection.Close()
            Catch ex As System.Exception
            End Try
            Return TableName & " Table = Created"
        End If
        'The table exists so add columns as needed
        Try
            MyConnection.Open()
        Catch ex As System.Exception
            Return ex.Message()
        End Try
        ReturnValue = TableName & " Table"
        'first we must deal with the primary key AutoNumber
        MyCommand.CommandText = "ALTER TABLE " & TableName & " ADD " & _
                                                    "AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        Try
            MyCommand.ExecuteNonQuery()
            Mismatch = False
        Catch ex As System.Exception
            Mismatch = True
        End Try
        If Mismatch = False Then ReturnValue = ReturnValue & Chr(13) & "AutoNumber Field  Added "
        If Mismatch = True Then 'This is the old way of doing autonumbers
            MyCommand.CommandText = "ALTER TABLE " & TableName & " ADD " & _
                                                        "constraint AutoNumber PRIMARY KEY (AutoNumber) "
            Try
                MyCommand.ExecuteNonQuery()
                Mismatch = False
            Catch ex As System.Exception
                Mismatch = True
            End Try
            If Mismatch = False Then ReturnValue = ReturnValue & Chr(13) & "AutoNumber Field PRIMARY KEY Added "
        End If
        ' WarehouseNum keeps its doubled space in the ADD and ALTER statements and in its status
        ' line.
        For I As Integer = 1 To Upper
            MyCommand.CommandText = "ALTER TABLE " & TableName & " ADD " & _
                                                    Schema(I)
            Try
                MyCommand.ExecuteNonQuery()
                Mismatch = False
            Catch ex As System.Exception
                Mismatch = True
                'could not add the field
            End Try
            If Mismatch = False Then ReturnValue = ReturnValue & Chr(13) & Schema(I) & " Field  Added "
            If InStr(Schema(I), "LONGTEXT") = 0 Then   'cant alter a longtext datatype
                If Mismatch = True Then 'We need to see if alter is possible here
                    MyCommand.CommandText = "ALTER TABLE " & TableName & " " & _
                                                        "ALTER COLUMN " & Schema(I)
                    Try
                        MyCommand.ExecuteNonQuery()
                        Mismatch = False
                    Catch ex As System.Exception
                        Mismatch = True
                        'could not alter the field
                    End Try
                End If
            End If
        Next
        Try
            MyConnection.Close()
        Catch ex As System.Exception
            'ignore the error 
        End Try
        ' LastInvQty and NewInvQty are the two columns declared NOT NULL default 0. As in
        ' CheckCartConfigTable, the FixNulls text joins the status before the NO Changes check and
        ' is reached only when the table already existed.
        ReturnValue &= FixNulls(MyCommand, DataAdapter, DataSet, TableName, "LastInvQty")
        ReturnValue &= FixNulls(MyCommand, DataAdapter, DataSet, TableName, "NewInvQty")
        ' The prefix survives unchanged only when no add succeeded and both FixNulls calls
        ' appended nothing.
        If ReturnValue = TableName & " Table" Then
            ReturnValue = TableName & " Table = NO Changes"
        End If
        Return ReturnValue
    End Function
#End Region
#End Region

End Class
End Namespace
