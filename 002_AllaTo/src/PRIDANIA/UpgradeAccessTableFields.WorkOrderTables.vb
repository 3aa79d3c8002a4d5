' Checks, creates or upgrades four work-order tables in an Access database through OleDb, one
' public function per table, each returning a report string whose lines are separated by carriage
' returns. Every function follows the same path. It builds a CREATE TABLE statement and splits it
' on commas into column definitions. When GlobalS.GetDatabaseSchema is set, it returns that list.
' Otherwise it probes the table with a SELECT: one particular OleDb error code leads to running
' the CREATE TABLE, while a successful probe leads to adding the AutoNumber key and each column
' with ALTER TABLE, then calling FixNulls for numeric NOT NULL columns. Connections, commands,
' adapters and datasets are all local to each function.
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic

Namespace PRIDANIA
Partial Public Class UpgradeAccessTableFields

    ''' <summary>
    ''' Returns one of: the WorkOrder column list in schema mode, an error message, "WorkOrder Table
    ''' = Created", "WorkOrder Table = NO Changes", or "WorkOrder Table" followed by one Cr-prefixed
    ''' line for each change made.
    ''' </summary>
    Public Function CheckWorkOrderTable() As String
        Dim myConnectionStrings As New ConnectionStrings
        Dim AccessConnections(10) As String
        ' The array returned here replaces the one allocated above. Only element 3 is used, so it
        ' must hold at least four entries.
        AccessConnections = myConnectionStrings.ReadAccessDBOwnerConnectionStrings
        Dim myOledbConnection As OleDbConnection
        Dim myOleDbCommand As OleDbCommand
        Dim myCreateCommand As OleDbCommand
        Dim RVal As String
        Dim myTableName As String = "WorkOrder"
        Dim myAdapter As New OleDbDataAdapter
        Dim myDataSet As New DataSet
        Dim ErrorCount As Long
        Dim ErrMessage As String
        Dim ErrField As Boolean
        Dim myString() As String
        Dim UBound As Integer
        Dim I As Integer

        ' One connection backs both commands. The probe SELECT and all ALTER statements run on
        ' myOleDbCommand, and the CREATE runs on myCreateCommand.
        myOledbConnection = New OleDbConnection(AccessConnections(3))
        myOleDbCommand = New OleDbCommand(myTableName, myOledbConnection)
        myCreateCommand = New OleDbCommand(myTableName, myOledbConnection)
        myOleDbCommand.Connection = myOledbConnection
        myCreateCommand.Connection = myOledbConnection
        myOleDbCommand.CommandText = "SELECT * FROM " & myTableName
        ' The adapter shares myOleDbCommand, so by the time FixNulls receives the adapter, its
        ' select command holds the text of the last ALTER statement run.
        myAdapter.SelectCommand = myOleDbCommand
        myDataSet.Clear()
        ErrorCount = 0
        ' This one statement is the schema source for all three paths: schema listing, creation
        ' and upgrade. A column added here is picked up by the upgrade loop on the next run,
        ' provided its definition contains no comma; a type such as DECIMAL(10,2) would be split
        ' into two elements.
        myCreateCommand.CommandText = "CREATE TABLE WorkOrder (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , WorkOrderNum TEXT(20) , WorkOrderName TEXT(100) , WOTotalHours DOUBLE NOT NULL default 0 , WOTotalCost DOUBLE NOT NULL default 0 , WOClosed LOGICAL NOT NULL , WOComment LONGTEXT , WODateCreated  DATETIME , WODateClosed DATETIME , WarehouseNum TEXT(25) , CostCode TEXT(20) , AccountNum TEXT(20) , OpenForEdit LOGICAL NOT NULL ) "
        ' Element 0 is "CREATE TABLE WorkOrder (AutoNumber COUNTER ... PRIMARY KEY  ", and
        ' elements 1 to 12 each hold one column definition with a leading and trailing space.
        ' Every loop below starts at 1, so the AutoNumber part is handled only by its own ALTER
        ' statements.
        myString = myCreateCommand.CommandText.Split(",")
        UBound = myString.GetUpperBound(0)
        ' Strips the closing parenthesis from the last element. " OpenForEdit LOGICAL NOT NULL ) "
        ' trims to 30 characters, so Mid keeps 29 characters of the untrimmed text, giving "
        ' OpenForEdit LOGICAL NOT NULL". This relies on exactly one leading space and " ) " at the
        ' end of the statement.
        myString(UBound) = Mid(myString(UBound), 1, Len(Trim(myString(UBound))) - 1)
        ' In schema mode the database is never touched. The result is the table name followed by
        ' each column definition on its own Cr-separated line, leading space kept.
        If GlobalS.GetDatabaseSchema Then
            RVal = myTableName
            For I = 1 To UBound
                RVal += (ControlChars.Cr & myString(I))
            Next
            CheckWorkOrderTable = RVal
            Exit Function
        End If
        Try
            ' Fill opens and closes the connection itself. This function reads no rows from the
            ' dataset; it only checks whether the SELECT succeeds or which error it raises.
            myAdapter.Fill(myDataSet, myTableName)
        Catch E As OleDbException
            ' ErrorCode holds the provider's HRESULT. Keeping it in ErrorCount lets the branch
            ' below tell the create case apart from a successful fill, where ErrorCount stays 0.
            ErrorCount = E.ErrorCode
            If ErrorCount <> -2147217865 Then Return E.Message
        Catch E As Exception
            ' Any exception that is not an OleDbException ends the function with its message, and
            ' nothing is changed.
            Return E.Message
        End Try
        ' Only this error code leads to creating the table. A successful fill goes to the
        ' upgrade branch; any other OleDb error has returned its message.
        If ErrorCount = -2147217865 Then
            ' create this table
            Try
                ' The connection is opened explicitly here, because ExecuteNonQuery needs an open
                ' connection, unlike Fill.
                myOledbConnection.Open()
            Catch Ex As Exception
                ErrMessage = Ex.Message
                Return ErrMessage
            End Try
            Try
                ' On failure the connection is closed before returning, and the exception message
                ' becomes the whole result.
                myCreateCommand.ExecuteNonQuery()
            Catch Ex As Exception
                myOledbConnection.Close()
                ErrMessage = Ex.Message
                Return ErrMessage
            End Try
            Try
                ' Errors on closing are ignored, because the CREATE has already succeeded and is
                ' reported as such.
                myOledbConnection.Close()
            Catch Ex As Exception

            End Try
            Return myTableName & " Table = Created"
        Else
            Try
                ' Reached only when Fill succeeded. From here on, every ALTER failure is absorbed
                ' into ErrField, and only successful ADD statements are reported.
                myOledbConnection.Open()
            Catch Ex As Exception
                ErrMessage = Ex.Message
                Return ErrMessage
            End Try
            ' RVal starts as the bare prefix. The check after FixNulls compares against this exact
            ' text to detect that nothing was appended.
            RVal = myTableName & " Table"
            ' First tries adding the AutoNumber counter column together with its primary key. Any
            ' failure sets ErrField and falls through to adding the constraint on its own.
            myOleDbCommand.CommandText = "ALTER TABLE " & myTableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
            Try
                myOleDbCommand.ExecuteNonQuery()
                ErrField = False
            Catch Ex As Exception
                ErrField = True
            End Try
            If ErrField = False Then
                RVal += ControlChars.Cr & "AutoNumber Field  Added "
            End If
            If ErrField = True Then
                ' Succeeds only when an AutoNumber column can take the constraint. If this also
                ' fails, nothing is reported and the column loop still runs.
                myOleDbCommand.CommandText = "ALTER TABLE " & myTableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
                Try
                    myOleDbCommand.ExecuteNonQuery()
                    ErrField = False
                Catch Ex As Exception
                    ErrField = True
                End Try
                If ErrField = False Then
                    RVal += ControlChars.Cr & "AutoNumber Field PRIMARY KEY Added "
                End If
            End If
            ' Each column definition is tried as ADD first. A success appends a line such as Cr &
            ' " WarehouseNum TEXT(25)  Field  Added ", where the double space comes from the
            ' element's own trailing space.
            For I = 1 To UBound
                myOleDbCommand.CommandText = "ALTER TABLE " & myTableName & " ADD " & myString(I)
                Try
                    myOleDbCommand.ExecuteNonQuery()
                    ErrField = False
                Catch Ex As Exception
                    ErrField = True
                End Try
                If ErrField = False Then
                    RVal += ControlChars.Cr & myString(I) & " Field  Added "
                End If
                ' When ADD fails, ALTER COLUMN is tried with the same definition, except for
                ' LONGTEXT columns, which skip this step. The outcome of ALTER COLUMN is neither
                ' reported nor passed on, so a column changed here still leaves the result at NO
                ' Changes.
                If InStr(myString(I), "LONGTEXT") = 0 Then
                    If ErrField = True Then
                        myOleDbCommand.CommandText = "ALTER TABLE " & myTableName & " ALTER COLUMN " & myString(I)
                        Try
                            myOleDbCommand.ExecuteNonQuery()
                            ErrField = False
                        Catch Ex As Exception
                            ErrField = True
                        End Try

                    End If
                End If
            Next I

            Try
                ' Errors on closing are ignored, so the column report built so far is kept.
                myOledbConnection.Close()
            Catch Ex As Exception

            End Try
            ' FixNulls is called only for the two DOUBLE NOT NULL default 0 columns, not for the
            ' LOGICAL ones. Its returned text is appended directly, so it must return an empty
            ' string when it changes nothing for the NO Changes check below to hold.
            RVal += FixNulls(myOleDbCommand, myAdapter, myDataSet, myTableName, "WOTotalHours")
            RVal += FixNulls(myOleDbCommand, myAdapter, myDataSet, myTableName, "WOTotalCost")
            ' An exact match means no ADD succeeded and every FixNulls call appended nothing.
            If RVal = myTableName & " Table" Then
                RVal = myTableName & " Table = NO Changes"
            End If

        End If
        Return RVal

    End Function

    ''' <summary>
    ''' Same create-or-upgrade flow as CheckWorkOrderTable, for the WorkOrderItems table, with 19
    ''' column definitions after the AutoNumber key. It returns the same set of status strings with
    ''' WorkOrderItems as the prefix.
    ''' </summary>
    Public Function CheckWorkOrderItemsTable() As String
        Dim myConnectionStrings As New ConnectionStrings
        Dim AccessConnections(10) As String
        AccessConnections = myConnectionStrings.ReadAccessDBOwnerConnectionStrings
        Dim myOledbConnection As OleDbConnection
        Dim myOleDbCommand As OleDbCommand
        Dim myCreateCommand As OleDbCommand
        Dim RVal As String
        Dim myTableName As String = "WorkOrderItems"
        Dim myAdapter As New OleDbDataAdapter
        Dim myDataSet As New DataSet
        Dim ErrorCount As Long
        Dim ErrMessage As String
        Dim ErrField As Boolean
        Dim myString() As String
        Dim UBound As Integer
        Dim I As Integer

        myOledbConnection = New OleDbConnection(AccessConnections(3))
        myOleDbCommand = New OleDbCommand(myTableName, myOledbConnection)
        myCreateCommand = New OleDbCommand(myTableName, myOledbConnection)
        myOleDbCommand.Connection = myOledbConnection
        myCreateCommand.Connection = myOledbConnection
        myOleDbCommand.CommandText = "SELECT * FROM " & myTableName
        myAdapter.SelectCommand = myOleDbCommand
        myDataSet.Clear()
        ErrorCount = 0
        ' Two LONGTEXT columns here, ItemComment and SerialNumber, skip the ALTER COLUMN retry in
        ' the upgrade loop when their ADD fails.
        myCreateCommand.CommandText = "CREATE TABLE WorkOrderItems (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , WorkOrderNum TEXT(20) , AssemblyNum TEXT(25) , AssemblyName TEXT(100) , RevNum TEXT(15) , ItemQty LONG NOT NULL default 0 , DateItemIssuedToWIP DATETIME , ItemClosed  LOGICAL NOT NULL , ItemDateClosed DATETIME , ItemComment LONGTEXT , ItemWorkStation TEXT(30) , NumAssyReturnedToStock LONG NOT NULL default 0 , ItemLaborHrs DOUBLE NOT NULL default 0 , ItemUnitCost DOUBLE NOT NULL default 0 , SubLevel LOGICAL NOT NULL , IsPiecePart LOGICAL NOT NULL , CostCode TEXT(20) , AccountNum TEXT(20) , ItemsIndex LONG NOT NULL default 0 , SerialNumber LONGTEXT ) "
        myString = myCreateCommand.CommandText.Split(",")
        UBound = myString.GetUpperBound(0)
        ' The last element, " SerialNumber LONGTEXT ) ", trims to 23 characters, so 22 are kept: "
        ' SerialNumber LONGTEXT".
        myString(UBound) = Mid(myString(UBound), 1, Len(Trim(myString(UBound))) - 1)
        If GlobalS.GetDatabaseSchema Then
            RVal = myTableName
            For I = 1 To UBound
                RVal += (ControlChars.Cr & myString(I))
            Next
            CheckWorkOrderItemsTable = RVal
            Exit Function
        End If
        Try
            myAdapter.Fill(myDataSet, myTableName)
        Catch E As OleDbException
            ErrorCount = E.ErrorCode
            If ErrorCount <> -2147217865 Then Return E.Message
        Catch E As Exception
            Return E.Message
        End Try
        ' Only this error code creates the table. A successful fill upgrades it.
        If ErrorCount = -2147217865 Then
            ' create this table
            Try
                myOledbConnection.Open()
            Catch Ex As Exception
                ErrMessage = Ex.Message
                Return ErrMessage
            End Try
            Try
                myCreateCommand.ExecuteNonQuery()
            Catch Ex As Exception
                myOledbConnection.Close()
                ErrMessage = Ex.Message
                Return ErrMessage
            End Try
            Try
                myOledbConnection.Close()
            Catch Ex As Exception

            End Try
            Return myTableName & " Table = Created"
        Else
            Try
                myOledbConnection.Open()
            Catch Ex As Exception
                ErrMessage = Ex.Message
                Return ErrMessage
            End Try
            RVal = myTableName & " Table"
            myOleDbCommand.CommandText = "ALTER TABLE " & myTableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
            Try
                myOleDbCommand.ExecuteNonQuery()
                ErrField = False
            Catch Ex As Exception
                ErrField = True
            End Try
            If ErrField = False Then
                RVal += ControlChars.Cr & "AutoNumber Field  Added "
            End If
            If ErrField = True Then
                myOleDbCommand.CommandText = "ALTER TABLE " & myTableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
                Try
                    myOleDbCommand.ExecuteNonQuery()
                    ErrField = False
                Catch Ex As Exception
                    ErrField = True
                End Try
                If ErrField = False Then
                    RVal += ControlChars.Cr & "AutoNumber Field PRIMARY KEY Added "
                End If
            End If
            For I = 1 To UBound
                ' An existing WorkOrderItems table that lacks a column from the CREATE text, such
                ' as SerialNumber, gains it here and the report lists it.
                myOleDbCommand.CommandText = "ALTER TABLE " & myTableName & " ADD " & myString(I)
                Try
                    myOleDbCommand.ExecuteNonQuery()
                    ErrField = False
                Catch Ex As Exception
                    ErrField = True
                End Try
                If ErrField = False Then
                    RVal += ControlChars.Cr & myString(I) & " Field  Added "
                End If
                If InStr(myString(I), "LONGTEXT") = 0 Then
                    If ErrField = True Then
                        myOleDbCommand.CommandText = "ALTER TABLE " & myTableName & " ALTER COLUMN " & myString(I)
                        Try
                            myOleDbCommand.ExecuteNonQuery()
                            ErrField = False
                        Catch Ex As Exception
                            ErrField = True
                        End Try

                    End If
                End If
            Next I

            Try
                myOledbConnection.Close()
            Catch Ex As Exception

            End Try
            ' FixNulls runs for the five numeric columns declared NOT NULL default 0: three LONG
            ' and two DOUBLE. The LOGICAL NOT NULL columns ItemClosed, SubLevel and IsPiecePart
            ' are not passed. The five return values are appended in this order.
            RVal += FixNulls(myOleDbCommand, myAdapter, myDataSet, myTableName, "ItemQty")
            RVal += FixNulls(myOleDbCommand, myAdapter, myDataSet, myTableName, "NumAssyReturnedToStock")
            RVal += FixNulls(myOleDbCommand, myAdapter, myDataSet, myTableName, "ItemLaborHrs")
            RVal += FixNulls(myOleDbCommand, myAdapter, myDataSet, myTableName, "ItemUnitCost")
            RVal += FixNulls(myOleDbCommand, myAdapter, myDataSet, myTableName, "ItemsIndex")
            ' NO Changes replaces the prefix only when nothing at all was appended above.
            If RVal = myTableName & " Table" Then
                RVal = myTableName & " Table = NO Changes"
            End If

        End If
        Return RVal

    End Function

    ''' <summary>
    ''' Same flow for WorkOrderShortParts, with five column definitions after the AutoNumber key.
    ''' None of them is LONGTEXT, so every failed ADD is retried as ALTER COLUMN.
    ''' </summary>
    Public Function CheckWorkOrderShortPartsTable() As String
        Dim myConnectionStrings As New ConnectionStrings
        Dim AccessConnections(10) As String
        AccessConnections = myConnectionStrings.ReadAccessDBOwnerConnectionStrings
        Dim myOledbConnection As OleDbConnection
        Dim myOleDbCommand As OleDbCommand
        Dim myCreateCommand As OleDbCommand
        Dim RVal As String
        Dim myTableName As String = "WorkOrderShortParts"
        Dim myAdapter As New OleDbDataAdapter
        Dim myDataSet As New DataSet
        Dim ErrorCount As Long
        Dim ErrMessage As String
        Dim ErrField As Boolean
        Dim myString() As String
        Dim UBound As Integer
        Dim I As Integer

        myOledbConnection = New OleDbConnection(AccessConnections(3))
        myOleDbCommand = New OleDbCommand(myTableName, myOledbConnection)
        myCreateCommand = New OleDbCommand(myTableName, myOledbConnection)
        myOleDbCommand.Connection = myOledbConnection
        myCreateCommand.Connection = myOledbConnection
        myOleDbCommand.CommandText = "SELECT * FROM " & myTableName
        myAdapter.SelectCommand = myOleDbCommand
        myDataSet.Clear()
        ErrorCount = 0
        myCreateCommand.CommandText = "CREATE TABLE WorkOrderShortParts (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , WorkOrderNum TEXT(20) , AssemblyNumber TEXT(25) , ChildPartNum TEXT(25) , QtyShort LONG NOT NULL default 0 , ItemNumber LONG NOT NULL default 0 ) "
        myString = myCreateCommand.CommandText.Split(",")
        UBound = myString.GetUpperBound(0)
        ' The last element, " ItemNumber LONG NOT NULL default 0 ) ", becomes " ItemNumber LONG
        ' NOT NULL default 0".
        myString(UBound) = Mid(myString(UBound), 1, Len(Trim(myString(UBound))) - 1)
        If GlobalS.GetDatabaseSchema Then
            RVal = myTableName
            For I = 1 To UBound
                RVal += (ControlChars.Cr & myString(I))
            Next
            CheckWorkOrderShortPartsTable = RVal
            Exit Function
        End If
        Try
            myAdapter.Fill(myDataSet, myTableName)
        Catch E As OleDbException
            ErrorCount = E.ErrorCode
            If ErrorCount <> -2147217865 Then Return E.Message
        Catch E As Exception
            Return E.Message
        End Try
        ' Only this error code creates the table. A successful fill upgrades it.
        If ErrorCount = -2147217865 Then
            ' create this table
            Try
                myOledbConnection.Open()
            Catch Ex As Exception
                ErrMessage = Ex.Message
                Return ErrMessage
            End Try
            Try
                myCreateCommand.ExecuteNonQuery()
            Catch Ex As Exception
                myOledbConnection.Close()
                ErrMessage = Ex.Message
                Return ErrMessage
            End Try
            Try
                myOledbConnection.Close()
            Catch Ex As Exception

            End Try
            Return myTableName & " Table = Created"
        Else
            Try
                myOledbConnection.Open()
            Catch Ex As Exception
                ErrMessage = Ex.Message
                Return ErrMessage
            End Try
            RVal = myTableName & " Table"
            myOleDbCommand.CommandText = "ALTER TABLE " & myTableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
            Try
                myOleDbCommand.ExecuteNonQuery()
                ErrField = False
            Catch Ex As Exception
                ErrField = True
            End Try
            If ErrField = False Then
                RVal += ControlChars.Cr & "AutoNumber Field  Added "
            End If
            If ErrField = True Then
                myOleDbCommand.CommandText = "ALTER TABLE " & myTableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
                Try
                    myOleDbCommand.ExecuteNonQuery()
                    ErrField = False
                Catch Ex As Exception
                    ErrField = True
                End Try
                If ErrField = False Then
                    RVal += ControlChars.Cr & "AutoNumber Field PRIMARY KEY Added "
                End If
            End If
            For I = 1 To UBound
                ' Element 1 is " WorkOrderNum TEXT(20) ", so the first statement run is "ALTER
                ' TABLE WorkOrderShortParts ADD  WorkOrderNum TEXT(20) ".
                myOleDbCommand.CommandText = "ALTER TABLE " & myTableName & " ADD " & myString(I)
                Try
                    myOleDbCommand.ExecuteNonQuery()
                    ErrField = False
                Catch Ex As Exception
                    ErrField = True
                End Try
                If ErrField = False Then
                    RVal += ControlChars.Cr & myString(I) & " Field  Added "
                End If
                If InStr(myString(I), "LONGTEXT") = 0 Then
                    If ErrField = True Then
                        myOleDbCommand.CommandText = "ALTER TABLE " & myTableName & " ALTER COLUMN " & myString(I)
                        Try
                            myOleDbCommand.ExecuteNonQuery()
                            ErrField = False
                        Catch Ex As Exception
                            ErrField = True
                        End Try

                    End If
                End If
            Next I

            Try
                myOledbConnection.Close()
            Catch Ex As Exception

            End Try
            ' Both LONG NOT NULL default 0 columns are passed to FixNulls, and their returns are
            ' appended in this order.
            RVal += FixNulls(myOleDbCommand, myAdapter, myDataSet, myTableName, "QtyShort")
            RVal += FixNulls(myOleDbCommand, myAdapter, myDataSet, myTableName, "ItemNumber")
            If RVal = myTableName & " Table" Then
                RVal = myTableName & " Table = NO Changes"
            End If

        End If
        Return RVal

    End Function

    ''' <summary>
    ''' Same flow for WorkOrderTraveler, with 26 column definitions after the AutoNumber key,
    ''' including two LONGTEXT and four LONGBINARY columns.
    ''' </summary>
    Public Function CheckWorkOrderTravelerTable() As String
        Dim myConnectionStrings As New ConnectionStrings
        Dim AccessConnections(10) As String
        AccessConnections = myConnectionStrings.ReadAccessDBOwnerConnectionStrings
        Dim myOledbConnection As OleDbConnection
        Dim myOleDbCommand As OleDbCommand
        Dim myCreateCommand As OleDbCommand
        Dim RVal As String
        Dim myTableName As String = "WorkOrderTraveler"
        Dim myAdapter As New OleDbDataAdapter
        Dim myDataSet As New DataSet
        Dim ErrorCount As Long
        Dim ErrMessage As String
        Dim ErrField As Boolean
        Dim myString() As String
        Dim UBound As Integer
        Dim I As Integer

        myOledbConnection = New OleDbConnection(AccessConnections(3))
        myOleDbCommand = New OleDbCommand(myTableName, myOledbConnection)
        myCreateCommand = New OleDbCommand(myTableName, myOledbConnection)
        myOleDbCommand.Connection = myOledbConnection
        myCreateCommand.Connection = myOledbConnection
        myOleDbCommand.CommandText = "SELECT * FROM " & myTableName
        myAdapter.SelectCommand = myOleDbCommand
        myDataSet.Clear()
        ErrorCount = 0
        myCreateCommand.CommandText = "CREATE TABLE WorkOrderTraveler (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , WorkOrderTravelerNum TEXT(55) , WorkOrderTravelerName TEXT(100) , WOTotalHours DOUBLE NOT NULL default 0 , WOTotalCost DOUBLE NOT NULL default 0 , WOClosed LOGICAL NOT NULL , WOComment LONGTEXT , WODateCreated  DATETIME , WODateClosed DATETIME , CustomerName TEXT(60) , DueDate  DATETIME , UserDef1 TEXT(40) , UserDef2 TEXT(40) , UserDef3 TEXT(40) , UserDef4 TEXT(40) , SerialNum LONGTEXT , LogoImage LONGBINARY  , CustomerOrderNum  TEXT(20) , WorkStatus TEXT(20) , CompletionSignOff TEXT(25) , TechnicianSignOff TEXT(25) , InspectionSignOff TEXT(25) , CompletionSignOffSig LONGBINARY , TechnicianSignOffSig LONGBINARY , InspectionSignOffSig LONGBINARY , ReturnToService TEXT(50) , SalesOrderNum TEXT(20) ) "
        myString = myCreateCommand.CommandText.Split(",")
        UBound = myString.GetUpperBound(0)
        ' " SalesOrderNum TEXT(20) ) " becomes " SalesOrderNum TEXT(20)". The parentheses of
        ' TEXT(20) survive because only the final ")" and the space before it are dropped.
        myString(UBound) = Mid(myString(UBound), 1, Len(Trim(myString(UBound))) - 1)
        If GlobalS.GetDatabaseSchema Then
            RVal = myTableName
            For I = 1 To UBound
                RVal += (ControlChars.Cr & myString(I))
            Next
            CheckWorkOrderTravelerTable = RVal
            Exit Function
        End If
        Try
            myAdapter.Fill(myDataSet, myTableName)
        Catch E As OleDbException
            ErrorCount = E.ErrorCode
            If ErrorCount <> -2147217865 Then Return E.Message
        Catch E As Exception
            Return E.Message
        End Try
        ' Only this error code creates the table. A successful fill upgrades it.
        If ErrorCount = -2147217865 Then
            ' create this table
            Try
                myOledbConnection.Open()
            Catch Ex As Exception
                ErrMessage = Ex.Message
                Return ErrMessage
            End Try
            Try
                myCreateCommand.ExecuteNonQuery()
            Catch Ex As Exception
                myOledbConnection.Close()
                ErrMessage = Ex.Message
                Return ErrMessage
            End Try
            Try
                myOledbConnection.Close()
            Catch Ex As Exception

            End Try
            Return myTableName & " Table = Created"
        Else
            Try
                myOledbConnection.Open()
            Catch Ex As Exception
                ErrMessage = Ex.Message
                Return ErrMessage
            End Try
            RVal = myTableName & " Table"
            myOleDbCommand.CommandText = "ALTER TABLE " & myTableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
            Try
                myOleDbCommand.ExecuteNonQuery()
                ErrField = False
            Catch Ex As Exception
                ErrField = True
            End Try
            If ErrField = False Then
                RVal += ControlChars.Cr & "AutoNumber Field  Added "
            End If
            If ErrField = True Then
                myOleDbCommand.CommandText = "ALTER TABLE " & myTableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
                Try
                    myOleDbCommand.ExecuteNonQuery()
                    ErrField = False
                Catch Ex As Exception
                    ErrField = True
                End Try
                If ErrField = False Then
                    RVal += ControlChars.Cr & "AutoNumber Field PRIMARY KEY Added "
                End If
            End If
            For I = 1 To UBound
                myOleDbCommand.CommandText = "ALTER TABLE " & myTableName & " ADD " & myString(I)
                Try
                    myOleDbCommand.ExecuteNonQuery()
                    ErrField = False
                Catch Ex As Exception
                    ErrField = True
                End Try
                If ErrField = False Then
                    RVal += ControlChars.Cr & myString(I) & " Field  Added "
                End If
                ' Only the text "LONGTEXT" is tested, so WOComment and SerialNum skip the retry,
                ' while LogoImage and the three signature LONGBINARY columns do get ALTER COLUMN
                ' when their ADD fails.
                If InStr(myString(I), "LONGTEXT") = 0 Then
                    If ErrField = True Then
                        myOleDbCommand.CommandText = "ALTER TABLE " & myTableName & " ALTER COLUMN " & myString(I)
                        Try
                            myOleDbCommand.ExecuteNonQuery()
                            ErrField = False
                        Catch Ex As Exception
                            ErrField = True
                        End Try

                    End If
                End If
            Next I

            Try
                myOledbConnection.Close()
            Catch Ex As Exception

            End Try
            ' As in CheckWorkOrderTable, only the two DOUBLE totals go through FixNulls. WOClosed,
            ' also NOT NULL, is not passed.
            RVal += FixNulls(myOleDbCommand, myAdapter, myDataSet, myTableName, "WOTotalHours")
            RVal += FixNulls(myOleDbCommand, myAdapter, myDataSet, myTableName, "WOTotalCost")
            If RVal = myTableName & " Table" Then
                RVal = myTableName & " Table = NO Changes"
            End If

        End If
        ' The create branch and every error path have already returned, so this is either the
        ' upgrade report or the NO Changes status.
        Return RVal

    End Function

End Class
End Namespace
