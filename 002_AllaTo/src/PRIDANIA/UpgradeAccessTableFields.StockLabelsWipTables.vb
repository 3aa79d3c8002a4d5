' Brings four Access tables up to a target layout, with one function per table that builds a
' single CREATE TABLE statement and uses it three ways. When GetDatabaseSchema is True, the
' statement's column definitions are listed and the database is not touched. Otherwise a SELECT
' through a data adapter probes the table: one specific OleDb error code leads to running the
' CREATE statement, while a successful probe replays each column as ALTER TABLE ADD and falls back
' to ALTER COLUMN. The result is a carriage-return separated report or an exception message, and
' three of the functions append FixNulls output for their NOT NULL default 0 columns after closing
' the connection.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb

Namespace PRIDANIA
Partial Public Class UpgradeAccessTableFields

#Region "Stock Labels"
    ''' <summary>
    ''' Returns the schema listing, "StockLabels Table = Created", a report of added fields,
    ''' "StockLabels Table = NO Changes", or the text of an exception. Failures in the probe, open
    ''' and create steps come back as the message string rather than being thrown, so a caller can
    ''' only tell an error from a report by its content.
    ''' </summary>
    Public Function CheckStockLabelsTable() As String

        ''''''''''''''''''''''''''''''
        'this is for Access database'
        ''''''''''''''''''''''''''''''

        Dim ConnectionString(10) As String
        Dim ConnStrings As New ConnectionStrings
        Dim sWork As String
        Dim lError As Long
        Dim CNC As OleDbConnection
        Dim cmd As OleDb.OleDbCommand
        Dim adp As OleDbDataAdapter
        Dim SearchCmd As OleDb.OleDbCommand

        ' The connection uses element 2 of the array this call returns; the 11-slot array declared
        ' above is replaced by that returned array.
        ConnectionString = ConnStrings.ReadAccessDBOwnerConnectionStrings()
        Dim sTable As String = "StockLabels"
        adp = New OleDb.OleDbDataAdapter
        Dim dsDataSet As New DataSet
        ' CNC is only constructed here; Fill opens it for the probe, and the create and upgrade
        ' paths call Open themselves.
        CNC = New OleDbConnection(ConnectionString(2))
        cmd = New OleDb.OleDbCommand(sTable, CNC)
        SearchCmd = New OleDb.OleDbCommand(sTable, CNC)
        cmd.Connection = CNC
        SearchCmd.Connection = CNC

        cmd.CommandText = "SELECT * FROM " & sTable
        ' cmd is the adapter's SelectCommand and is later reused for every ALTER statement, so
        ' adp.SelectCommand ends up holding the last ALTER text rather than this SELECT. SearchCmd
        ' keeps only the CREATE statement.
        adp.SelectCommand = cmd
        dsDataSet.Clear()

        lError = 0
        ' The CREATE statement doubles as the field list. Splitting on commas puts the header plus
        ' the AutoNumber definition at index 0 and one column definition at each later index, so
        ' no definition may contain a comma. For StockLabels the split gives 7 pieces, so iHold is
        ' 6.
        SearchCmd.CommandText = "CREATE TABLE StockLabels (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , StockNum TEXT(25) , ManfPartNum TEXT(40) , PartDescription TEXT(100) , PicturePath LONGTEXT , BarcodePath LONGTEXT , UserName TEXT(25) ) "
        Dim iCount As Integer
        Dim sFields() As String = Split(SearchCmd.CommandText, ",")
        Dim iHold As Integer
        iHold = sFields.GetUpperBound(0)
        ' Mid keeps the first Len(trimmed)-1 characters of the untrimmed piece. That piece is a
        ' leading space, the definition, " )" and a trailing space, so " UserName TEXT(25) ) "
        ' (trimmed length 19) yields its first 18 characters, " UserName TEXT(25)". This depends
        ' on exactly that spacing.
        sFields(iHold) = Mid(sFields(iHold), 1, Len(Trim(sFields(iHold))) - 1) 'Strip off the last Paren

        Dim bError As Boolean
        Dim sReturnString As String
        ' Schema mode returns the table name followed by one line per definition from index 1
        ' onward, so the AutoNumber key is not listed and no connection is opened.
        If GetDatabaseSchema = True Then
            sReturnString = sTable
            For iCount = 1 To iHold
                sReturnString = sReturnString & vbCr & sFields(iCount)
            Next
            Return sReturnString
        End If

        Try
            'Find out if the database will open in the most base format
            adp.Fill(dsDataSet, sTable)
        Catch E As System.Data.OleDb.OleDbException
            lError = E.ErrorCode
            ' Any other OleDb error ends the method with its message and leaves the table
            ' untouched.
            If lError <> -2147217865 Then Return E.Message
        Catch E As Exception
            sWork = E.Message
            ' A non-OleDb exception goes through PROC_EXIT, which returns the message stored in
            ' sWork.
            GoTo PROC_EXIT
        End Try
        ' Only this exact error code leads to creating the table. lError stays 0 when the fill
        ' succeeds, which takes the upgrade path below; any other code has returned its message.
        If lError = -2147217865 Then
            'The Database did not open.  It crashed or is corrupt
            'so go ahead and create the table
            Try
                CNC.Open()
            Catch ex As Exception
                sWork = ex.Message
                GoTo PROC_EXIT
            End Try

            Try
                ' If CREATE fails, the connection is closed before the message is returned. A
                ' created table gets every column at once, so no per-field report is built on this
                ' path.
                SearchCmd.ExecuteNonQuery()
            Catch exError As Exception
                CNC.Close()
                sWork = exError.Message
                GoTo PROC_EXIT
            End Try
            Try
                ' A failure while closing is ignored, and the Created result is still returned.
                CNC.Close()
            Catch ex As Exception
            End Try
            Return sTable & " Table = Created"
        End If

        'if we are here the table exists
        'so modify it to the latest version
        Try
            CNC.Open()
        Catch ex As Exception
            sWork = ex.Message
            GoTo PROC_EXIT
        End Try
        ' The report starts as the bare "StockLabels Table". Each successful change appends a vbCr
        ' line, and the comparison at the end turns an unchanged header into the NO Changes
        ' result.
        sReturnString = sTable & " Table"
        'Option Verify also, if it errors, the field does not exist
        'Check for the autonumber field first
        cmd.CommandText = "ALTER TABLE " & sTable & " ADD " & "AutoNumber COUNTER constraint AutoNumber PRIMARY KEY " & " "
        Try
            ' Adding the COUNTER column with its key succeeds only when the table lacks that
            ' column. On failure, the next block tries to add just the primary key constraint on
            ' the existing AutoNumber column.
            cmd.ExecuteNonQuery()
            bError = False
        Catch s As Exception
            bError = True
        End Try
        If bError = False Then
            sReturnString = sReturnString & vbCr & "AutoNumber Field " & " Added "
        End If

        If bError = True Then
            'Field does not exist so add it
            cmd.CommandText = "ALTER TABLE " & sTable & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber)" & " "
            Try
                cmd.ExecuteNonQuery()
                bError = False
            Catch s As Exception
                bError = True
            End Try
            If bError = False Then
                sReturnString = sReturnString & vbCr & "AutoNumber Field PRIMARY KEY Added "
            End If
        End If
        ' Each column definition is tried as ADD first. A success appends a line such as "
        ' StockNum TEXT(25)  Field  Added ", which keeps the definition's leading space.
        For iCount = 1 To iHold
            cmd.CommandText = "ALTER TABLE " & sTable & " ADD " & sFields(iCount)
            Try
                cmd.ExecuteNonQuery()
                bError = False
            Catch s As Exception
                bError = True
            End Try
            If bError = False Then
                sReturnString = sReturnString & vbCr & sFields(iCount) & " Field " & " Added "
            End If
            ' Definitions containing LONGTEXT never get ALTER COLUMN. For the rest, a failed ADD
            ' is followed by ALTER COLUMN with the same definition, so a different TEXT size on an
            ' existing column can be applied, but that change is not written to the report.
            If InStr(sFields(iCount), "LONGTEXT") = 0 Then
                If bError = True Then
                    'Field may exist, but has different size, so try altering it
                    cmd.CommandText = "ALTER TABLE " & sTable & " ALTER COLUMN " & sFields(iCount)
                    Try
                        cmd.ExecuteNonQuery()
                        bError = False
                    Catch s As Exception
                        bError = True
                    End Try
                End If
            End If
        Next
        Try
            CNC.Close()
        Catch ex As Exception
        End Try

        ' When nothing was added, the report is still the bare header and is replaced by the NO
        ' Changes text.
        If sReturnString = sTable & " Table" Then
            sReturnString = sTable & " Table = NO Changes"
        End If
        Return sReturnString

' Every GoTo PROC_EXIT sets sWork to an exception message first, so this label returns that
' message.
PROC_EXIT:
        Return sWork

    End Function
#End Region

#Region "Temp Inventory"
    ''' <summary>
    ''' Runs the same probe, create and upgrade steps as CheckStockLabelsTable for TempInventory,
    ''' then calls FixNulls for its two NOT NULL default 0 columns.
    ''' </summary>
    Public Function CheckTempInventoryTable() As String

        ''''''''''''''''''''''''''''''
        'this is for Access database'
        ''''''''''''''''''''''''''''''

        Dim ConnectionString(10) As String
        Dim ConnStrings As New ConnectionStrings
        Dim sWork As String
        Dim lError As Long
        Dim CNC As OleDbConnection
        Dim cmd As OleDb.OleDbCommand
        Dim adp As OleDbDataAdapter
        Dim SearchCmd As OleDb.OleDbCommand

        ConnectionString = ConnStrings.ReadAccessDBOwnerConnectionStrings()
        Dim sTable As String = "TempInventory"
        adp = New OleDb.OleDbDataAdapter
        Dim dsDataSet As New DataSet
        CNC = New OleDbConnection(ConnectionString(2))
        cmd = New OleDb.OleDbCommand(sTable, CNC)
        SearchCmd = New OleDb.OleDbCommand(sTable, CNC)
        cmd.Connection = CNC
        SearchCmd.Connection = CNC

        cmd.CommandText = "SELECT * FROM " & sTable
        adp.SelectCommand = cmd
        dsDataSet.Clear()

        lError = 0
        ' Splitting gives five pieces (indices 0 to 4), so iHold is 4 and the loops cover
        ' AssemblyNumber through QtyRequired.
        SearchCmd.CommandText = "CREATE TABLE TempInventory (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , AssemblyNumber TEXT(25) , ChildPartNum TEXT(25) , QtyInStock LONG NOT NULL default 0 , QtyRequired LONG NOT NULL default 0 ) "
        Dim iCount As Integer
        Dim sFields() As String = Split(SearchCmd.CommandText, ",")
        Dim iHold As Integer
        iHold = sFields.GetUpperBound(0)
        ' Example: " QtyRequired LONG NOT NULL default 0 ) " trims to a string ending in "0 )".
        ' Taking one fewer character than the trimmed length from the untrimmed piece leaves "
        ' QtyRequired LONG NOT NULL default 0".
        sFields(iHold) = Mid(sFields(iHold), 1, Len(Trim(sFields(iHold))) - 1) 'Strip off the last Paren

        Dim bError As Boolean
        Dim sReturnString As String
        If GetDatabaseSchema = True Then
            sReturnString = sTable
            For iCount = 1 To iHold
                sReturnString = sReturnString & vbCr & sFields(iCount)
            Next
            Return sReturnString
        End If

        Try
            'Find out if the database will open in the most base format
            adp.Fill(dsDataSet, sTable)
        Catch E As Exception
            ' One catch handles every exception type, but only an OleDbException sets lError. Any
            ' other exception leaves lError at 0, so the next line returns its message, just as it
            ' does for an unmatched OleDb code.
            If TypeOf E Is System.Data.OleDb.OleDbException Then lError = CType(E, System.Data.OleDb.OleDbException).ErrorCode
            If lError <> -2147217865 Then Return E.Message
        End Try
        If lError = -2147217865 Then
            'The Database did not open.  It crashed or is corrupt
            'so go ahead and create the table
            Try
                CNC.Open()
            Catch ex As Exception
                sWork = ex.Message
                GoTo PROC_EXIT
            End Try

            Try
                SearchCmd.ExecuteNonQuery()
            Catch exError As Exception
                CNC.Close()
                sWork = exError.Message
                GoTo PROC_EXIT
            End Try
            Try
                CNC.Close()
            Catch ex As Exception
            End Try
            ' Returning here means a newly created table's report never includes FixNulls output.
            Return sTable & " Table = Created"
        End If

        'if we are here the table exists
        'so modify it to the latest version
        Try
            CNC.Open()
        Catch ex As Exception
            sWork = ex.Message
            GoTo PROC_EXIT
        End Try
        sReturnString = sTable & " Table"
        'Option Verify also, if it errors, the field does not exist
        'Check for the autonumber field first
        cmd.CommandText = "ALTER TABLE " & sTable & " ADD " & "AutoNumber COUNTER constraint AutoNumber PRIMARY KEY " & " "
        Try
            cmd.ExecuteNonQuery()
            bError = False
        Catch s As Exception
            bError = True
        End Try
        If bError = False Then
            sReturnString = sReturnString & vbCr & "AutoNumber Field " & " Added "
        End If

        If bError = True Then
            'Field does not exist so add it
            cmd.CommandText = "ALTER TABLE " & sTable & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber)" & " "
            Try
                cmd.ExecuteNonQuery()
                bError = False
            Catch s As Exception
                bError = True
            End Try
            If bError = False Then
                sReturnString = sReturnString & vbCr & "AutoNumber Field PRIMARY KEY Added "
            End If
        End If
        For iCount = 1 To iHold
            cmd.CommandText = "ALTER TABLE " & sTable & " ADD " & sFields(iCount)
            Try
                cmd.ExecuteNonQuery()
                bError = False
            Catch s As Exception
                bError = True
            End Try
            If bError = False Then
                sReturnString = sReturnString & vbCr & sFields(iCount) & " Field " & " Added "
            End If
            ' No TempInventory column uses LONGTEXT, so every failed ADD is retried with ALTER
            ' COLUMN. For the LONG columns that replays the full definition, including NOT NULL
            ' and the default.
            If InStr(sFields(iCount), "LONGTEXT") = 0 Then
                If bError = True Then
                    'Field may exist, but has different size, so try altering it
                    cmd.CommandText = "ALTER TABLE " & sTable & " ALTER COLUMN " & sFields(iCount)
                    Try
                        cmd.ExecuteNonQuery()
                        bError = False
                    Catch s As Exception
                        bError = True
                    End Try
                End If
            End If
        Next
        ' The connection is closed before FixNulls runs. FixNulls receives cmd, adp and dsDataSet
        ' as filled by the probe, together with the table and column name.
        Try
            CNC.Close()
        Catch ex As Exception
        End Try
        ' FixNulls text is appended with no separator added here. Any non-empty result also stops
        ' the NO Changes replacement below from happening.
        sReturnString = sReturnString & FixNulls(cmd, adp, dsDataSet, sTable, "QtyInStock")
        sReturnString = sReturnString & FixNulls(cmd, adp, dsDataSet, sTable, "QtyRequired")

        If sReturnString = sTable & " Table" Then
            sReturnString = sTable & " Table = NO Changes"
        End If
        Return sReturnString

PROC_EXIT:
        Return sWork

    End Function
#End Region

#Region "Wip Used"
    ''' <summary>
    ''' Runs the same flow for WipUsed, with one FixNulls call for its single NOT NULL default 0
    ''' column.
    ''' </summary>
    Public Function CheckWipUsedTable() As String

        ''''''''''''''''''''''''''''''
        'this is for Access database'
        ''''''''''''''''''''''''''''''

        Dim ConnectionString(10) As String
        Dim ConnStrings As New ConnectionStrings
        Dim sWork As String
        Dim lError As Long
        Dim CNC As OleDbConnection
        Dim cmd As OleDb.OleDbCommand
        Dim adp As OleDbDataAdapter
        Dim SearchCmd As OleDb.OleDbCommand

        ConnectionString = ConnStrings.ReadAccessDBOwnerConnectionStrings()
        Dim sTable As String = "WipUsed"
        adp = New OleDb.OleDbDataAdapter
        Dim dsDataSet As New DataSet
        CNC = New OleDbConnection(ConnectionString(2))
        cmd = New OleDb.OleDbCommand(sTable, CNC)
        SearchCmd = New OleDb.OleDbCommand(sTable, CNC)
        cmd.Connection = CNC
        SearchCmd.Connection = CNC

        cmd.CommandText = "SELECT * FROM " & sTable
        adp.SelectCommand = cmd
        dsDataSet.Clear()

        lError = 0
        ' Splitting gives three pieces, so iHold is 2. Only ChildPartNum and QtyUsedInWip are
        ' added or altered, and the schema listing has two lines after the table name.
        SearchCmd.CommandText = "CREATE TABLE WipUsed (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , ChildPartNum TEXT(25) , QtyUsedInWip LONG NOT NULL default 0 ) "
        Dim iCount As Integer
        Dim sFields() As String = Split(SearchCmd.CommandText, ",")
        Dim iHold As Integer
        iHold = sFields.GetUpperBound(0)
        sFields(iHold) = Mid(sFields(iHold), 1, Len(Trim(sFields(iHold))) - 1) 'Strip off the last Paren

        Dim bError As Boolean
        Dim sReturnString As String
        If GetDatabaseSchema = True Then
            sReturnString = sTable
            For iCount = 1 To iHold
                sReturnString = sReturnString & vbCr & sFields(iCount)
            Next
            Return sReturnString
        End If

        Try
            'Find out if the database will open in the most base format
            adp.Fill(dsDataSet, sTable)
        Catch E As Exception
            ' As in CheckTempInventoryTable, a probe failure that is not an OleDbException leaves
            ' lError at 0 and returns its message.
            If TypeOf E Is System.Data.OleDb.OleDbException Then lError = CType(E, System.Data.OleDb.OleDbException).ErrorCode
            If lError <> -2147217865 Then Return E.Message
        End Try
        If lError = -2147217865 Then
            'The Database did not open.  It crashed or is corrupt
            'so go ahead and create the table
            Try
                ' The create path opens, runs CREATE and closes, and returns an open or CREATE
                ' failure as its message.
                CNC.Open()
            Catch ex As Exception
                sWork = ex.Message
                GoTo PROC_EXIT
            End Try

            Try
                SearchCmd.ExecuteNonQuery()
            Catch exError As Exception
                CNC.Close()
                sWork = exError.Message
                GoTo PROC_EXIT
            End Try
            Try
                CNC.Close()
            Catch ex As Exception
            End Try
            Return sTable & " Table = Created"
        End If

        'if we are here the table exists
        'so modify it to the latest version
        Try
            CNC.Open()
        Catch ex As Exception
            sWork = ex.Message
            GoTo PROC_EXIT
        End Try
        sReturnString = sTable & " Table"
        'Option Verify also, if it errors, the field does not exist
        'Check for the autonumber field first
        cmd.CommandText = "ALTER TABLE " & sTable & " ADD " & "AutoNumber COUNTER constraint AutoNumber PRIMARY KEY " & " "
        Try
            cmd.ExecuteNonQuery()
            bError = False
        Catch s As Exception
            bError = True
        End Try
        If bError = False Then
            sReturnString = sReturnString & vbCr & "AutoNumber Field " & " Added "
        End If

        If bError = True Then
            'Field does not exist so add it
            cmd.CommandText = "ALTER TABLE " & sTable & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber)" & " "
            Try
                cmd.ExecuteNonQuery()
                bError = False
            Catch s As Exception
                bError = True
            End Try
            If bError = False Then
                sReturnString = sReturnString & vbCr & "AutoNumber Field PRIMARY KEY Added "
            End If
        End If
        For iCount = 1 To iHold
            ' If ChildPartNum TEXT(25) fails to add, the ALTER COLUMN retry below resizes an
            ' existing ChildPartNum to 25.
            cmd.CommandText = "ALTER TABLE " & sTable & " ADD " & sFields(iCount)
            Try
                cmd.ExecuteNonQuery()
                bError = False
            Catch s As Exception
                bError = True
            End Try
            If bError = False Then
                sReturnString = sReturnString & vbCr & sFields(iCount) & " Field " & " Added "
            End If
            If InStr(sFields(iCount), "LONGTEXT") = 0 Then
                If bError = True Then
                    'Field may exist, but has different size, so try altering it
                    cmd.CommandText = "ALTER TABLE " & sTable & " ALTER COLUMN " & sFields(iCount)
                    Try
                        cmd.ExecuteNonQuery()
                        bError = False
                    Catch s As Exception
                        bError = True
                    End Try
                End If
            End If
        Next
        Try
            CNC.Close()
        Catch ex As Exception
        End Try
        ' FixNulls output is part of the report that the next check compares against the bare
        ' header.
        sReturnString = sReturnString & FixNulls(cmd, adp, dsDataSet, sTable, "QtyUsedInWip")

        If sReturnString = sTable & " Table" Then
            sReturnString = sTable & " Table = NO Changes"
        End If
        Return sReturnString

PROC_EXIT:
        Return sWork

    End Function
#End Region

#Region "Work Order Parts"
    ''' <summary>
    ''' Runs the same flow for WorkOrderParts, the widest of the four tables, with FixNulls run on
    ''' each of its six NOT NULL default 0 columns.
    ''' </summary>
    Public Function CheckWorkOrderPartsTable() As String

        ''''''''''''''''''''''''''''''
        'this is for Access database'
        ''''''''''''''''''''''''''''''

        Dim ConnectionString(10) As String
        Dim ConnStrings As New ConnectionStrings
        Dim sWork As String
        Dim lError As Long
        Dim CNC As OleDbConnection
        Dim cmd As OleDb.OleDbCommand
        Dim adp As OleDbDataAdapter
        Dim SearchCmd As OleDb.OleDbCommand

        ConnectionString = ConnStrings.ReadAccessDBOwnerConnectionStrings()
        Dim sTable As String = "WorkOrderParts"
        adp = New OleDb.OleDbDataAdapter
        Dim dsDataSet As New DataSet
        CNC = New OleDbConnection(ConnectionString(2))
        cmd = New OleDb.OleDbCommand(sTable, CNC)
        SearchCmd = New OleDb.OleDbCommand(sTable, CNC)
        cmd.Connection = CNC
        SearchCmd.Connection = CNC

        cmd.CommandText = "SELECT * FROM " & sTable
        adp.SelectCommand = cmd
        dsDataSet.Clear()

        lError = 0
        ' Splitting gives 14 pieces: the header with AutoNumber plus 13 column definitions, so
        ' iHold is 13. The double space inside the RevNum definition passes through to the ALTER
        ' statements unchanged.
        SearchCmd.CommandText = "CREATE TABLE WorkOrderParts (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , WorkOrderNum TEXT(20) , AssemblyNumber TEXT(25) , ChildPartNum TEXT(25) , QtyRequired LONG NOT NULL default 0 , AssyQty LONG NOT NULL default 0 , QtyInWIP LONG NOT NULL default 0 , RevNum  TEXT(15) , ItemNumber LONG NOT NULL default 0 , RefDes LONGTEXT , Units TEXT(10) , PartUnitCost DOUBLE NOT NULL default 0 , SerialNumber LONGTEXT , ItemsIndex LONG NOT NULL default 0 ) "
        Dim iCount As Integer
        Dim sFields() As String = Split(SearchCmd.CommandText, ",")
        Dim iHold As Integer
        iHold = sFields.GetUpperBound(0)
        ' The last piece, " ItemsIndex LONG NOT NULL default 0 ) ", becomes " ItemsIndex LONG NOT
        ' NULL default 0".
        sFields(iHold) = Mid(sFields(iHold), 1, Len(Trim(sFields(iHold))) - 1) 'Strip off the last Paren

        Dim bError As Boolean
        Dim sReturnString As String
        If GetDatabaseSchema = True Then
            sReturnString = sTable
            For iCount = 1 To iHold
                sReturnString = sReturnString & vbCr & sFields(iCount)
            Next
            Return sReturnString
        End If

        Try
            'Find out if the database will open in the most base format
            adp.Fill(dsDataSet, sTable)
        Catch E As Exception
            ' Only an OleDbException can set lError, so only the matching code falls through to
            ' the create path.
            If TypeOf E Is System.Data.OleDb.OleDbException Then lError = CType(E, System.Data.OleDb.OleDbException).ErrorCode
            If lError <> -2147217865 Then Return E.Message
        End Try
        If lError = -2147217865 Then
            'The Database did not open.  It crashed or is corrupt
            'so go ahead and create the table
            Try
                CNC.Open()
            Catch ex As Exception
                sWork = ex.Message
                GoTo PROC_EXIT
            End Try

            Try
                SearchCmd.ExecuteNonQuery()
            Catch exError As Exception
                CNC.Close()
                sWork = exError.Message
                GoTo PROC_EXIT
            End Try
            Try
                CNC.Close()
            Catch ex As Exception
            End Try
            ' The created table already has all 13 columns, and FixNulls is not run on this path.
            Return sTable & " Table = Created"
        End If

        'if we are here the table exists
        'so modify it to the latest version
        Try
            ' On the upgrade path an Open failure returns its message before any ALTER is tried.
            CNC.Open()
        Catch ex As Exception
            sWork = ex.Message
            GoTo PROC_EXIT
        End Try
        sReturnString = sTable & " Table"
        'Option Verify also, if it errors, the field does not exist
        'Check for the autonumber field first
        cmd.CommandText = "ALTER TABLE " & sTable & " ADD " & "AutoNumber COUNTER constraint AutoNumber PRIMARY KEY " & " "
        Try
            cmd.ExecuteNonQuery()
            bError = False
        Catch s As Exception
            bError = True
        End Try
        If bError = False Then
            sReturnString = sReturnString & vbCr & "AutoNumber Field " & " Added "
        End If

        If bError = True Then
            'Field does not exist so add it
            cmd.CommandText = "ALTER TABLE " & sTable & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber)" & " "
            Try
                cmd.ExecuteNonQuery()
                bError = False
            Catch s As Exception
                bError = True
            End Try
            If bError = False Then
                sReturnString = sReturnString & vbCr & "AutoNumber Field PRIMARY KEY Added "
            End If
        End If
        For iCount = 1 To iHold
            cmd.CommandText = "ALTER TABLE " & sTable & " ADD " & sFields(iCount)
            Try
                cmd.ExecuteNonQuery()
                bError = False
            Catch s As Exception
                bError = True
            End Try
            If bError = False Then
                sReturnString = sReturnString & vbCr & sFields(iCount) & " Field " & " Added "
            End If
            ' RefDes and SerialNumber are LONGTEXT, so if their ADD fails they are left as they
            ' are. The other eleven columns get the ALTER COLUMN retry.
            If InStr(sFields(iCount), "LONGTEXT") = 0 Then
                If bError = True Then
                    'Field may exist, but has different size, so try altering it
                    cmd.CommandText = "ALTER TABLE " & sTable & " ALTER COLUMN " & sFields(iCount)
                    Try
                        cmd.ExecuteNonQuery()
                        bError = False
                    Catch s As Exception
                        bError = True
                    End Try
                End If
            End If
        Next
        Try
            CNC.Close()
        Catch ex As Exception
        End Try
        ' The six FixNulls calls run in column order, and each result is appended as returned; the
        ' NO Changes check below sees the combined text.
        sReturnString = sReturnString & FixNulls(cmd, adp, dsDataSet, sTable, "QtyRequired")
        sReturnString = sReturnString & FixNulls(cmd, adp, dsDataSet, sTable, "AssyQty")
        sReturnString = sReturnString & FixNulls(cmd, adp, dsDataSet, sTable, "QtyInWIP")
        sReturnString = sReturnString & FixNulls(cmd, adp, dsDataSet, sTable, "ItemNumber")
        sReturnString = sReturnString & FixNulls(cmd, adp, dsDataSet, sTable, "PartUnitCost")
        sReturnString = sReturnString & FixNulls(cmd, adp, dsDataSet, sTable, "ItemsIndex")

        If sReturnString = sTable & " Table" Then
            sReturnString = sTable & " Table = NO Changes"
        End If
        Return sReturnString

PROC_EXIT:
        Return sWork

    End Function
#End Region

End Class
End Namespace
