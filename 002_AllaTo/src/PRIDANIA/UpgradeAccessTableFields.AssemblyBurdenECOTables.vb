#Region "Imports"
Imports System.Data.OleDb
Imports System.Data.Odbc
#End Region

Namespace PRIDANIA
Partial Public Class UpgradeAccessTableFields

    ''' <summary>
    ''' Checks the AssemblyMaster table and brings it up to the definition below. Returns the schema
    ''' listing when schema mode is set. Otherwise returns "Created", a list of the changes made,
    ''' "NO Changes", or a raw exception message if the connection or CREATE fails.
    ''' </summary>
    Public Function CheckAssemblyMasterTable() As String

        'this checks to see if the table exists first.

        Dim CMD As OleDbCommand
        Dim CMD1 As OleDbCommand
        Dim ADAP As New OleDbDataAdapter
        Dim DTS As New DataSet
        Dim bError As Boolean
        Dim MySelectCommandText As String = "AssemblyMaster"
        Dim CreateTableSQL As String
        Dim SplitFields() As String
        Dim LastFieldIndex As Integer
        Dim sTemp As String
        Dim lngError As Long
        Dim sConnectionStr() As String
        Dim myConnection As OleDbConnection
        Dim i As Integer
        Dim cn As New ConnectionStrings

        ReDim sConnectionStr(10)

        ' Only entry 3 of the returned array is used, so the array must have at least four
        ' entries.
        sConnectionStr = CType(cn.ReadAccessDBOwnerConnectionStrings(), String())

        myConnection = New OleDbConnection(sConnectionStr(3))
        ' CMD and CMD1 share one connection. CMD first serves as the adapter's SELECT and is later
        ' reused for every ALTER statement.
        CMD = New OleDbCommand(MySelectCommandText, myConnection)

        CMD1 = New OleDbCommand(MySelectCommandText, myConnection)
        CMD.Connection = myConnection
        CMD1.Connection = myConnection

        'Here is my sample select statement:
        CMD.CommandText = "SELECT * FROM " & MySelectCommandText
        ADAP.SelectCommand = CMD
        DTS.Clear()
        lngError = 0

        'if this errors, then the table is missing.
        'now, we build a create table sql statement

        CMD1.CommandText = "CREATE TABLE AssemblyMaster " & _
          "(AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  " & _
          ", ParentAssemblyNumber TEXT(25) " & _
          ", ChildPartNum TEXT(25) " & _
          ", Units TEXT(20) " & _
          ", Quantity LONG NOT NULL default 0 " & _
          ", RefDes LONGTEXT NULL " & _
          ", PartIsAnAssembly LOGICAL NOT NULL " & _
          ", ItemNumber  LONG NOT NULL default 0 " & _
          ", InDate DATETIME " & _
          ", OutDate DATETIME " & _
          ", RevLevel TEXT(15) " & _
          ") "

        'Three options The table either is missing...
        'a field is missing
        'or everything checks out.
        'if they want the schema instead of upgrade output:
        'split the commandtext into the fields.
        'save the first and last parenthesis for the end since, they are part of the split when we use a comma as the separator.
        sTemp = CMD1.CommandText
        ' This split on commas is both the schema listing and the source of every ADD and ALTER
        ' COLUMN, so no field definition may contain a comma. Piece 0 holds "CREATE TABLE ...
        ' (AutoNumber ...)", so the loops start at 1. Here that gives 11 pieces and LastFieldIndex
        ' = 10. The trim that follows drops the closing parenthesis by taking Len(Trim(s)) - 1
        ' characters of the untrimmed piece. It relies on each piece starting with exactly one
        ' space after its comma: " RevLevel TEXT(15) ) " trims to 19 characters, and the first 18
        ' give " RevLevel TEXT(15) ".
        SplitFields = sTemp.Split(CChar(","))

        'besure to handle the parenthesis.

        LastFieldIndex = SplitFields.GetUpperBound(0)

        'get rid of the last parenthesis and spaces
        SplitFields(LastFieldIndex) = Mid(SplitFields(LastFieldIndex), 1, Len(Trim(SplitFields(LastFieldIndex))) - 1)

        ' Schema mode returns before the database is touched. The AutoNumber field is left out of
        ' the listing because piece 0 is skipped.
        If GlobalS.GetDatabaseSchema = True Then
            sTemp = MySelectCommandText
            For i = 1 To LastFieldIndex
                sTemp = sTemp & vbCr & SplitFields(i)
            Next i
            Return sTemp
        End If


        Try
            ' Fill opens and closes the connection by itself, so the connection is closed again
            ' after this call whether or not it failed.
            ADAP.Fill(DTS, MySelectCommandText)
        Catch ex As Exception
            'SENDING A Select * FROM MYSELECTCommandText   //myconnection will throw an exception 
            'The fields in the sql command text are: return of error code number is:  -2147217865 
            'set the errorcode to the exception type
            If TypeOf ex Is OleDbException Then lngError = CType(ex, OleDbException).ErrorCode
            If lngError <> -2147217865 Then Return ex.Message
        End Try
        ' Only this exact ErrorCode is taken as a missing table, as the comment above notes. Any
        ' other failure has returned its message; a successful Fill goes on to the column checks.
        If lngError = -2147217865 Then

            'need to create a new table, plus all the fields
            'Do we have to open the database?

            Try
                ' ExecuteNonQuery needs an open connection, and the connection is closed after
                ' Fill.
                myConnection.Open()
            Catch ex As Exception
                ' On failure the caller gets the exception text in place of a status line.
                CheckAssemblyMasterTable = ex.Message
                Exit Function
            End Try

            Try
                ' A new table gets every field in one statement, so this path skips the
                ' AutoNumber, field and FixNulls steps.
                CMD1.ExecuteNonQuery()
            Catch ex As Exception
                ' Closed before returning so a failed CREATE does not leave the connection open.
                myConnection.Close()
                CheckAssemblyMasterTable = ex.Message
                Exit Function
            End Try

            Try
                myConnection.Close()
            Catch ex As Exception
            End Try

            Return MySelectCommandText & " Table = Created"

        End If

        'else the table exists then we need to check the fields.
        Try
            myConnection.Open()
        Catch ex As Exception
            CheckAssemblyMasterTable = ex.Message
            Exit Function
        End Try

        ' This is the baseline text. If nothing is appended to it, it becomes "NO Changes" at the
        ' end.
        CreateTableSQL = MySelectCommandText & " Table"

        'Add the autonumber field, if it is already there, then whocares
        'because the next command will fail also.

        'will need to add the primary key
        CMD.CommandText = "ALTER TABLE " & MySelectCommandText & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        Try
            ' A failure here is taken to mean the column already exists. Only then is the primary
            ' key constraint added on its own.
            CMD.ExecuteNonQuery()
            bError = False
        Catch ex As Exception
            bError = True
        End Try
        If Not bError Then CreateTableSQL = CreateTableSQL & vbCr & "AutoNumber Field  Added "

        If bError = True Then
            'then we need to add the constraint.
            CMD.CommandText = "ALTER TABLE " & MySelectCommandText & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
            ' A failure here adds no line to the report.
            Try
                CMD.ExecuteNonQuery()
                bError = False
            Catch ex As Exception
                bError = True
            End Try
            If Not bError Then CreateTableSQL = CreateTableSQL & vbCr & "AutoNumber Field PRIMARY KEY Added "
        End If


        ' Each ADD only succeeds for a column that is missing. A failure is taken as the column
        ' being present.
        For i = 1 To LastFieldIndex
            CMD.CommandText = "ALTER TABLE " & MySelectCommandText & " ADD " & SplitFields(i)
            Try
                CMD.ExecuteNonQuery()
                bError = False
            Catch ex As Exception
                bError = True
            End Try
            If bError = False Then
                CreateTableSQL = CreateTableSQL & vbCr & SplitFields(i) & " Field  Added "
            End If
            'Yet another kludge. if the field is long text, then the alter table field statement returns an ok even though it did 
            'not recognize the longtext field type.

            If InStr(SplitFields(i), "LONGTEXT") = 0 Then

                ' A successful ALTER COLUMN is never reported, so the output lists only added
                ' fields. Fields containing LONGTEXT are never altered.
                If bError = True Then
                    'then lets try to update the field
                    CMD.CommandText = "ALTER TABLE " & MySelectCommandText & " ALTER COLUMN " & SplitFields(i)
                    Try
                        CMD.ExecuteNonQuery()
                        bError = False
                    Catch ex As Exception
                        bError = True
                    End Try

                End If

            End If
        Next i

        Try
            ' Closed here before FixNulls is called.
            myConnection.Close()
        Catch ex As Exception
        End Try

        ' Only the numeric NOT NULL default 0 fields are passed to FixNulls. The "NO Changes" test
        ' below only matches if each FixNulls call returns an empty string.
        CreateTableSQL = CreateTableSQL & FixNulls(CMD, ADAP, DTS, MySelectCommandText, "Quantity")
        CreateTableSQL = CreateTableSQL & FixNulls(CMD, ADAP, DTS, MySelectCommandText, "ItemNumber")

        ' Matches only when no AutoNumber, field or FixNulls line was appended.
        If CreateTableSQL = MySelectCommandText & " Table" Then CreateTableSQL = MySelectCommandText & " Table = NO Changes"
        Return CreateTableSQL

    End Function

    ''' <summary>
    ''' Same check-and-upgrade flow as CheckAssemblyMasterTable, applied to the AssemblyName table.
    ''' </summary>
    Public Function CheckAssemblyNameTable() As String

        'this checks to see if the table exists first.

        Dim CMD As OleDbCommand
        Dim CMD1 As OleDbCommand
        Dim ADAP As New OleDbDataAdapter
        Dim DTS As New DataSet
        Dim bError As Boolean
        Dim MySelectCommandText As String = "AssemblyName"
        Dim CreateTableSQL As String
        Dim SplitFields() As String
        Dim LastFieldIndex As Integer
        Dim sTemp As String
        Dim lngError As Long
        Dim sConnectionStr() As String
        Dim myConnection As OleDbConnection
        Dim i As Integer
        Dim cn As New ConnectionStrings

        ReDim sConnectionStr(10)

        ' Only entry 3 is used as the connection string.
        sConnectionStr = CType(cn.ReadAccessDBOwnerConnectionStrings(), String())

        myConnection = New OleDbConnection(sConnectionStr(3))
        CMD = New OleDbCommand(MySelectCommandText, myConnection)

        CMD1 = New OleDbCommand(MySelectCommandText, myConnection)
        CMD.Connection = myConnection
        CMD1.Connection = myConnection

        'Here is my sample select statement:
        CMD.CommandText = "SELECT * FROM " & MySelectCommandText
        ADAP.SelectCommand = CMD
        DTS.Clear()
        lngError = 0

        'if this errors, then the table is missing.
        'now, we build a create table sql statement

        CMD1.CommandText = "CREATE TABLE AssemblyName " & _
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
          ") "

        'Three options The table either is missing...
        'a field is missing
        'or everything checks out.
        'if they want the schema instead of upgrade output:
        'split the commandtext into the fields.
        'save the first and last parenthesis for the end since, they are part of the split when we use a comma as the separator.
        sTemp = CMD1.CommandText
        ' Gives 14 pieces and LastFieldIndex = 13, with AutoNumber in piece 0. The rule of no
        ' commas inside a field definition and one leading space per piece applies here too.
        SplitFields = sTemp.Split(CChar(","))

        'besure to handle the parenthesis.

        LastFieldIndex = SplitFields.GetUpperBound(0)

        'get rid of the last parenthesis and spaces
        SplitFields(LastFieldIndex) = Mid(SplitFields(LastFieldIndex), 1, Len(Trim(SplitFields(LastFieldIndex))) - 1)

        ' Returns the 13 field definitions without opening the database.
        If GlobalS.GetDatabaseSchema = True Then
            sTemp = MySelectCommandText
            For i = 1 To LastFieldIndex
                sTemp = sTemp & vbCr & SplitFields(i)
            Next i
            Return sTemp
        End If


        Try
            ADAP.Fill(DTS, MySelectCommandText)
        Catch ex As Exception
            'SENDING A Select * FROM MYSELECTCommandText   //myconnection will throw an exception 
            'The fields in the sql command text are: return of error code number is:  -2147217865 
            'set the errorcode to the exception type
            If TypeOf ex Is OleDbException Then lngError = CType(ex, OleDbException).ErrorCode
            If lngError <> -2147217865 Then Return ex.Message
        End Try
        ' Any error code other than this one has returned its message.
        If lngError = -2147217865 Then

            'need to create a new table, plus all the fields
            'Do we have to open the database?

            Try
                ' Needed because Fill leaves the connection closed.
                myConnection.Open()
            Catch ex As Exception
                CheckAssemblyNameTable = ex.Message
                Exit Function
            End Try

            Try
                ' Creates all 13 fields plus AutoNumber at once. FixNulls is not run on this path.
                CMD1.ExecuteNonQuery()
            Catch ex As Exception
                myConnection.Close()
                CheckAssemblyNameTable = ex.Message
                Exit Function
            End Try

            Try
                myConnection.Close()
            Catch ex As Exception
            End Try

            Return MySelectCommandText & " Table = Created"

        End If

        'else the table exists then we need to check the fields.
        Try
            myConnection.Open()
        Catch ex As Exception
            CheckAssemblyNameTable = ex.Message
            Exit Function
        End Try

        CreateTableSQL = MySelectCommandText & " Table"

        'Add the autonumber field, if it is already there, then whocares
        'because the next command will fail also.

        'will need to add the primary key
        CMD.CommandText = "ALTER TABLE " & MySelectCommandText & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        ' A failure is taken as AutoNumber already existing, and only the constraint is then
        ' tried.
        Try
            CMD.ExecuteNonQuery()
            bError = False
        Catch ex As Exception
            bError = True
        End Try
        If Not bError Then CreateTableSQL = CreateTableSQL & vbCr & "AutoNumber Field  Added "

        If bError = True Then
            'then we need to add the constraint.
            CMD.CommandText = "ALTER TABLE " & MySelectCommandText & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
            Try
                CMD.ExecuteNonQuery()
                bError = False
            Catch ex As Exception
                bError = True
            End Try
            If Not bError Then CreateTableSQL = CreateTableSQL & vbCr & "AutoNumber Field PRIMARY KEY Added "
        End If


        ' Starts at 1 because AutoNumber was handled above.
        For i = 1 To LastFieldIndex
            CMD.CommandText = "ALTER TABLE " & MySelectCommandText & " ADD " & SplitFields(i)
            Try
                CMD.ExecuteNonQuery()
                bError = False
            Catch ex As Exception
                bError = True
            End Try
            If bError = False Then
                CreateTableSQL = CreateTableSQL & vbCr & SplitFields(i) & " Field  Added "
            End If
            'Yet another kludge. if the field is long text, then the alter table field statement returns an ok even though it did 
            'not recognize the longtext field type.

            If InStr(SplitFields(i), "LONGTEXT") = 0 Then

                ' Columns that already exist are altered to match silently, and nothing is added
                ' to the report.
                If bError = True Then
                    'then lets try to update the field
                    CMD.CommandText = "ALTER TABLE " & MySelectCommandText & " ALTER COLUMN " & SplitFields(i)
                    Try
                        CMD.ExecuteNonQuery()
                        bError = False
                    Catch ex As Exception
                        bError = True
                    End Try

                End If

            End If
        Next i

        ' Closed before FixNulls.
        Try
            myConnection.Close()
        Catch ex As Exception
        End Try

        ' LastItemNum, LaborHrs and OffsetDays are the NOT NULL default 0 fields of this table.
        CreateTableSQL = CreateTableSQL & FixNulls(CMD, ADAP, DTS, MySelectCommandText, "LastItemNum")
        CreateTableSQL = CreateTableSQL & FixNulls(CMD, ADAP, DTS, MySelectCommandText, "LaborHrs")
        CreateTableSQL = CreateTableSQL & FixNulls(CMD, ADAP, DTS, MySelectCommandText, "OffsetDays")
        If CreateTableSQL = MySelectCommandText & " Table" Then CreateTableSQL = MySelectCommandText & " Table = NO Changes"
        Return CreateTableSQL

    End Function

    ''' <summary>
    ''' Same check-and-upgrade flow, applied to the single-field BurdenCost table.
    ''' </summary>
    Public Function CheckBurdenCostTable() As String

        'this checks to see if the table exists first.

        Dim CMD As OleDbCommand
        Dim CMD1 As OleDbCommand
        Dim ADAP As New OleDbDataAdapter
        Dim DTS As New DataSet
        Dim bError As Boolean
        Dim MySelectCommandText As String = "BurdenCost"
        Dim CreateTableSQL As String
        Dim SplitFields() As String
        Dim LastFieldIndex As Integer
        Dim sTemp As String
        Dim lngError As Long
        Dim sConnectionStr() As String
        Dim myConnection As OleDbConnection
        Dim i As Integer
        Dim cn As New ConnectionStrings

        ReDim sConnectionStr(10)

        sConnectionStr = CType(cn.ReadAccessDBOwnerConnectionStrings(), String())

        myConnection = New OleDbConnection(sConnectionStr(3))
        CMD = New OleDbCommand(MySelectCommandText, myConnection)

        CMD1 = New OleDbCommand(MySelectCommandText, myConnection)
        CMD.Connection = myConnection
        CMD1.Connection = myConnection

        'Here is my sample select statement:
        CMD.CommandText = "SELECT * FROM " & MySelectCommandText
        ADAP.SelectCommand = CMD
        DTS.Clear()
        lngError = 0

        'if this errors, then the table is missing.
        'now, we build a create table sql statement

        CMD1.CommandText = "CREATE TABLE BurdenCost " & _
          "(AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  " & _
          ", BurdenCost DOUBLE NOT NULL default 0 " & _
          ")"

        'Three options The table either is missing...
        'a field is missing
        'or everything checks out.
        'if they want the schema instead of upgrade output:
        'split the commandtext into the fields.
        'save the first and last parenthesis for the end since, they are part of the split when we use a comma as the separator.
        sTemp = CMD1.CommandText
        ' Gives 2 pieces and LastFieldIndex = 1. This CREATE text ends in ")" with no trailing
        ' space, and the trim still works because of the one leading space: " BurdenCost DOUBLE
        ' NOT NULL default 0 )" becomes " BurdenCost DOUBLE NOT NULL default 0 ".
        SplitFields = sTemp.Split(CChar(","))

        'besure to handle the parenthesis.

        LastFieldIndex = SplitFields.GetUpperBound(0)

        'get rid of the last parenthesis and spaces
        SplitFields(LastFieldIndex) = Mid(SplitFields(LastFieldIndex), 1, Len(Trim(SplitFields(LastFieldIndex))) - 1)

        If GlobalS.GetDatabaseSchema = True Then
            sTemp = MySelectCommandText
            For i = 1 To LastFieldIndex
                sTemp = sTemp & vbCr & SplitFields(i)
            Next i
            Return sTemp
        End If


        Try
            ADAP.Fill(DTS, MySelectCommandText)
        Catch ex As Exception
            'SENDING A Select * FROM MYSELECTCommandText   //myconnection will throw an exception 
            'The fields in the sql command text are: return of error code number is:  -2147217865 
            'set the errorcode to the exception type
            If TypeOf ex Is OleDbException Then lngError = CType(ex, OleDbException).ErrorCode
            If lngError <> -2147217865 Then Return ex.Message
        End Try
        ' Any other error code has returned its message.
        If lngError = -2147217865 Then

            'need to create a new table, plus all the fields
            'Do we have to open the database?

            Try
                ' Needed because Fill leaves the connection closed.
                myConnection.Open()
            Catch ex As Exception
                CheckBurdenCostTable = ex.Message
                Exit Function
            End Try

            Try
                CMD1.ExecuteNonQuery()
            Catch ex As Exception
                myConnection.Close()
                CheckBurdenCostTable = ex.Message
                Exit Function
            End Try

            Try
                myConnection.Close()
            Catch ex As Exception
            End Try

            Return MySelectCommandText & " Table = Created"

        End If

        'else the table exists then we need to check the fields.
        Try
            myConnection.Open()
        Catch ex As Exception
            CheckBurdenCostTable = ex.Message
            Exit Function
        End Try

        CreateTableSQL = MySelectCommandText & " Table"

        'Add the autonumber field, if it is already there, then whocares
        'because the next command will fail also.

        'will need to add the primary key
        CMD.CommandText = "ALTER TABLE " & MySelectCommandText & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        ' A failure is taken as AutoNumber already existing, and only the constraint is then
        ' tried.
        Try
            CMD.ExecuteNonQuery()
            bError = False
        Catch ex As Exception
            bError = True
        End Try
        If Not bError Then CreateTableSQL = CreateTableSQL & vbCr & "AutoNumber Field  Added "

        If bError = True Then
            'then we need to add the constraint.
            CMD.CommandText = "ALTER TABLE " & MySelectCommandText & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
            Try
                CMD.ExecuteNonQuery()
                bError = False
            Catch ex As Exception
                bError = True
            End Try
            If Not bError Then CreateTableSQL = CreateTableSQL & vbCr & "AutoNumber Field PRIMARY KEY Added "
        End If


        ' Runs once, for BurdenCost only.
        For i = 1 To LastFieldIndex
            CMD.CommandText = "ALTER TABLE " & MySelectCommandText & " ADD " & SplitFields(i)
            Try
                CMD.ExecuteNonQuery()
                bError = False
            Catch ex As Exception
                bError = True
            End Try
            If bError = False Then
                CreateTableSQL = CreateTableSQL & vbCr & SplitFields(i) & " Field  Added "
            End If
            'Yet another kludge. if the field is long text, then the alter table field statement returns an ok even though it did 
            'not recognize the longtext field type.

            If InStr(SplitFields(i), "LONGTEXT") = 0 Then

                ' A successful ALTER COLUMN adds nothing to the report.
                If bError = True Then
                    'then lets try to update the field
                    CMD.CommandText = "ALTER TABLE " & MySelectCommandText & " ALTER COLUMN " & SplitFields(i)
                    Try
                        CMD.ExecuteNonQuery()
                        bError = False
                    Catch ex As Exception
                        bError = True
                    End Try

                End If

            End If
        Next i

        Try
            myConnection.Close()
        Catch ex As Exception
        End Try

        ' BurdenCost is both the table name and its only numeric field.
        CreateTableSQL = CreateTableSQL & FixNulls(CMD, ADAP, DTS, MySelectCommandText, "BurdenCost")
        If CreateTableSQL = MySelectCommandText & " Table" Then CreateTableSQL = MySelectCommandText & " Table = NO Changes"
        Return CreateTableSQL

    End Function

    ''' <summary>
    ''' Same check-and-upgrade flow, applied to the ECOChangeItems table.
    ''' </summary>
    Public Function CheckECOChangeItemsTable() As String

        'this checks to see if the table exists first.

        Dim CMD As OleDbCommand
        Dim CMD1 As OleDbCommand
        Dim ADAP As New OleDbDataAdapter
        Dim DTS As New DataSet
        Dim bError As Boolean
        Dim MySelectCommandText As String = "ECOChangeItems"
        Dim CreateTableSQL As String
        Dim SplitFields() As String
        Dim LastFieldIndex As Integer
        Dim sTemp As String
        Dim lngError As Long
        Dim sConnectionStr() As String
        Dim myConnection As OleDbConnection
        Dim i As Integer
        Dim cn As New ConnectionStrings

        ReDim sConnectionStr(10)

        sConnectionStr = CType(cn.ReadAccessDBOwnerConnectionStrings(), String())

        myConnection = New OleDbConnection(sConnectionStr(3))
        CMD = New OleDbCommand(MySelectCommandText, myConnection)

        CMD1 = New OleDbCommand(MySelectCommandText, myConnection)
        CMD.Connection = myConnection
        CMD1.Connection = myConnection

        'Here is my sample select statement:
        CMD.CommandText = "SELECT * FROM " & MySelectCommandText
        ADAP.SelectCommand = CMD
        DTS.Clear()
        lngError = 0

        'if this errors, then the table is missing.
        'now, we build a create table sql statement

        CMD1.CommandText = "CREATE TABLE ECOChangeItems " & _
          "(AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  " & _
          ", EcoNum TEXT(25) " & _
          ", ItemNum LONG NOT NULL default 0 " & _
          ", StockNum TEXT(25) " & _
          ", Function TEXT(15) " & _
          ", RefDes LONGTEXT " & _
          ", Qty LONG NOT NULL default 0 " & _
          ", Units  TEXT(20) " & _
          ", PartName TEXT(100) " & _
          ", AssemblyNum TEXT(25) " & _
          ", ItemRev TEXT(15) " & _
          ", LaborHrs DOUBLE NOT NULL default 0 " & _
          ", AssemblyType TEXT(15) " & _
          ", OffsetDays LONG NOT NULL " & _
          ", DropShip LOGICAL NOT NULL " & _
          ", ItemReason LONGTEXT " & _
          ") "

        'Three options The table either is missing...
        'a field is missing
        'or everything checks out.
        'if they want the schema instead of upgrade output:
        'split the commandtext into the fields.
        'save the first and last parenthesis for the end since, they are part of the split when we use a comma as the separator.
        sTemp = CMD1.CommandText
        ' Gives 16 pieces and LastFieldIndex = 15. RefDes and ItemReason contain LONGTEXT, so they
        ' are never passed to ALTER COLUMN.
        SplitFields = sTemp.Split(CChar(","))

        'besure to handle the parenthesis.

        LastFieldIndex = SplitFields.GetUpperBound(0)

        'get rid of the last parenthesis and spaces
        SplitFields(LastFieldIndex) = Mid(SplitFields(LastFieldIndex), 1, Len(Trim(SplitFields(LastFieldIndex))) - 1)

        If GlobalS.GetDatabaseSchema = True Then
            sTemp = MySelectCommandText
            For i = 1 To LastFieldIndex
                sTemp = sTemp & vbCr & SplitFields(i)
            Next i
            Return sTemp
        End If


        Try
            ADAP.Fill(DTS, MySelectCommandText)
        Catch ex As Exception
            'SENDING A Select * FROM MYSELECTCommandText   //myconnection will throw an exception 
            'The fields in the sql command text are: return of error code number is:  -2147217865 
            'set the errorcode to the exception type
            If TypeOf ex Is OleDbException Then lngError = CType(ex, OleDbException).ErrorCode
            If lngError <> -2147217865 Then Return ex.Message
        End Try
        ' Any other error code has returned its message.
        If lngError = -2147217865 Then

            'need to create a new table, plus all the fields
            'Do we have to open the database?

            Try
                ' Needed because Fill leaves the connection closed.
                myConnection.Open()
            Catch ex As Exception
                CheckECOChangeItemsTable = ex.Message
                Exit Function
            End Try

            Try
                ' Creates all 15 fields plus AutoNumber at once. FixNulls is not run on this path.
                CMD1.ExecuteNonQuery()
            Catch ex As Exception
                myConnection.Close()
                CheckECOChangeItemsTable = ex.Message
                Exit Function
            End Try

            Try
                myConnection.Close()
            Catch ex As Exception
            End Try

            Return MySelectCommandText & " Table = Created"

        End If

        'else the table exists then we need to check the fields.
        Try
            myConnection.Open()
        Catch ex As Exception
            CheckECOChangeItemsTable = ex.Message
            Exit Function
        End Try

        CreateTableSQL = MySelectCommandText & " Table"

        'Add the autonumber field, if it is already there, then whocares
        'because the next command will fail also.

        'will need to add the primary key
        CMD.CommandText = "ALTER TABLE " & MySelectCommandText & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        ' A failure is taken as AutoNumber already existing, and only the constraint is then
        ' tried.
        Try
            CMD.ExecuteNonQuery()
            bError = False
        Catch ex As Exception
            bError = True
        End Try
        If Not bError Then CreateTableSQL = CreateTableSQL & vbCr & "AutoNumber Field  Added "

        If bError = True Then
            'then we need to add the constraint.
            CMD.CommandText = "ALTER TABLE " & MySelectCommandText & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
            Try
                CMD.ExecuteNonQuery()
                bError = False
            Catch ex As Exception
                bError = True
            End Try
            If Not bError Then CreateTableSQL = CreateTableSQL & vbCr & "AutoNumber Field PRIMARY KEY Added "
        End If


        ' Starts at 1 because AutoNumber was handled above.
        For i = 1 To LastFieldIndex
            CMD.CommandText = "ALTER TABLE " & MySelectCommandText & " ADD " & SplitFields(i)
            Try
                CMD.ExecuteNonQuery()
                bError = False
            Catch ex As Exception
                bError = True
            End Try
            If bError = False Then
                CreateTableSQL = CreateTableSQL & vbCr & SplitFields(i) & " Field  Added "
            End If
            'Yet another kludge. if the field is long text, then the alter table field statement returns an ok even though it did 
            'not recognize the longtext field type.

            If InStr(SplitFields(i), "LONGTEXT") = 0 Then

                ' A successful ALTER COLUMN adds nothing to the report.
                If bError = True Then
                    'then lets try to update the field
                    CMD.CommandText = "ALTER TABLE " & MySelectCommandText & " ALTER COLUMN " & SplitFields(i)
                    Try
                        CMD.ExecuteNonQuery()
                        bError = False
                    Catch ex As Exception
                        bError = True
                    End Try

                End If

            End If
        Next i

        ' Closed before FixNulls.
        Try
            myConnection.Close()
        Catch ex As Exception
        End Try

        ' ItemNum, Qty, LaborHrs and OffsetDays are the numeric NOT NULL fields of this table.
        CreateTableSQL = CreateTableSQL & FixNulls(CMD, ADAP, DTS, MySelectCommandText, "ItemNum")
        CreateTableSQL = CreateTableSQL & FixNulls(CMD, ADAP, DTS, MySelectCommandText, "Qty")
        CreateTableSQL = CreateTableSQL & FixNulls(CMD, ADAP, DTS, MySelectCommandText, "LaborHrs")
        CreateTableSQL = CreateTableSQL & FixNulls(CMD, ADAP, DTS, MySelectCommandText, "OffsetDays")

        ' Matches only when no step appended a line.
        If CreateTableSQL = MySelectCommandText & " Table" Then CreateTableSQL = MySelectCommandText & " Table = NO Changes"
        Return CreateTableSQL

    End Function

End Class
End Namespace
