' Checks four Access tables, Supplier, Voice, WarehouseNames and CostCodes, against a column list
' held in a CREATE TABLE statement, and then creates the table, upgrades it column by column, or
' only lists its columns. Each function follows the same path: it reads the owner connection
' strings, splits its CREATE TABLE text on commas into one column definition per piece, then
' branches on GlobalS.GetDatabaseSchema. When that flag is off, a SELECT through a data adapter
' tests whether the table can be read. One particular OleDbException error code leads to CREATE
' TABLE, and a successful read leads to ALTER TABLE ADD, with ALTER COLUMN as a fallback, for each
' column. Each function opens its own connection and returns a report whose lines are separated by
' Chr(13), or an exception message; Supplier and Voice also append what FixNulls returns for
' chosen columns.
Option Strict Off
Option Explicit On

Imports System
Imports System.Data
Imports System.Windows.Forms.Form
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Math
Imports System.Convert

Namespace PRIDANIA
Partial Public Class UpgradeAccessTableFields

#Region "Upgrade Routines"

    ''' <summary>
    ''' Creates, upgrades or describes the Supplier table. It returns "Supplier Table = Created", a
    ''' report starting "Supplier Table" with one Chr(13) line per change, "Supplier Table = NO
    ''' Changes", the bare column list in schema mode, or an exception message.
    ''' </summary>
    Public Function CheckSupplierTable() As String

        Dim dataadapter As New OleDbDataAdapter

        Dim dsTable As New DataSet
        Dim cmdAdd As OleDbCommand
        Dim cmdCreate As OleDbCommand
        Dim sNewTable As String
        Dim iErrorCode As Long
        Dim iStart As Integer
        Dim sTable As String
        Dim sString As String
        Dim sSplit() As String
        Dim iIndex As Integer
        Dim oConnStr As New ConnectionStrings
        Dim sAccessOwner() As String
        Dim blnAddError As Boolean
        ' The array sized by ReDim is replaced by whatever ReadAccessDBOwnerConnectionStrings
        ' returns, so that result must hold at least two entries; element 1 is the connection
        ' string behind every statement here.
        ReDim sAccessOwner(10)
        sAccessOwner = oConnStr.ReadAccessDBOwnerConnectionStrings

        sTable = "Supplier"
        Dim cnP As OleDbConnection = New OleDbConnection(sAccessOwner(1))

        ' Both commands share cnP, so one Open and Close covers every CREATE or ALTER below; the
        ' table name given as command text is overwritten before either command runs.
        cmdAdd = New OleDbCommand(sTable, cnP)
        cmdCreate = New OleDbCommand(sTable, cnP)

        cmdAdd.Connection = cnP
        cmdCreate.Connection = cnP

        cmdAdd.CommandText = "SELECT * FROM " & sTable
        ' The adapter's SelectCommand is cmdAdd itself, so each ALTER statement later assigned to
        ' cmdAdd.CommandText also replaces the SELECT this adapter holds.
        dataadapter.SelectCommand = cmdAdd
        dsTable.Clear()
        iErrorCode = 0
        ' This text doubles as the upgrade plan: every piece after the first comma is later sent
        ' as one column definition, so a column type that contained a comma would split into two
        ' unusable pieces.
        cmdCreate.CommandText = "CREATE TABLE Supplier (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , SupplierName TEXT(60) , Phone TEXT(20) , Fax TEXT(20) , ContactName TEXT(25) , Comment LONGTEXT , AddressMemo LONGTEXT , EmailAddress TEXT(50) , Grade LONG NOT NULL default 0 , SalesTaxPercent DOUBLE NOT NULL default 0 , Terms TEXT(20) , FobPoint TEXT(20) , ShipVia TEXT(15) , Service TEXT(40) , ShippingCompany TEXT(40)  ) "

        sString = cmdCreate.CommandText
        ' Piece 0 holds "CREATE TABLE Supplier (AutoNumber ... PRIMARY KEY" and is never sent
        ' alone; pieces 1 to iStart are column definitions that keep their spaces, e.g. piece 1 is
        ' " SupplierName TEXT(60) ".
        sSplit = sString.Split(",")
        iStart = sSplit.GetUpperBound(0)
        ' Worked example: the last piece is " ShippingCompany TEXT(40)  ) "; its trimmed length is
        ' 27, so Mid keeps the first 26 characters, " ShippingCompany TEXT(40) ". This drops the
        ' ")" only because one leading space offsets the one trailing space.
        sSplit(iStart) = Mid(sSplit(iStart), 1, Len(Trim(sSplit(iStart))) - 1)      'removed the ")"
        ' Schema mode touches no database: it returns the table name followed by each column
        ' definition on its own Chr(13) line, leaving out the AutoNumber key held in piece 0.
        If GlobalS.GetDatabaseSchema = True Then

            sNewTable = sTable
            For iIndex = 1 To iStart
                sNewTable = sNewTable & Chr(13) & sSplit(iIndex)
            Next

            Return sNewTable
        End If
        Try

            ' Fill opens and closes cnP by itself and serves here as an existence test; the rows
            ' it loads into dsTable are not read by this function.
            dataadapter.Fill(dsTable, sTable)
        Catch excpt As OleDbException
            iErrorCode = excpt.ErrorCode
            ' Any other OleDbException ends the function with its message, while the matching code
            ' falls through with iErrorCode set.
            If iErrorCode <> -2147217865 Then Return excpt.Message
        Catch excpt As Exception
            ' Assigning the function name and jumping to ExitFunction returns this message, just
            ' as Return would.
            CheckSupplierTable = excpt.Message
            GoTo ExitFunction
        End Try


        ' Only this OleDbException error code leads to CREATE TABLE. A successful read goes to
        ' the field-check branch instead; any other error has returned its message above.
        If iErrorCode = -2147217865 Then
            ' If Open fails, the message is returned and nothing is created.
            Try
                cnP.Open()              'open the database
            Catch ex As Exception
                CheckSupplierTable = ex.Message
                GoTo ExitFunction


            End Try

            Try
                ' The whole definition runs as one statement, so the key and all columns are
                ' created together; on failure the connection is closed before the message is
                ' returned.
                cmdCreate.ExecuteNonQuery()

            Catch ex As Exception
                cnP.Close()
                CheckSupplierTable = ex.Message
                GoTo ExitFunction
            End Try
            Try
                ' Errors from Close are ignored so the creation is still reported.
                cnP.Close()

            Catch ex As Exception
            End Try
            Return sTable & " Table = Created"
        Else
            ' Need to check each indivual field as they might have updated or added it some time in the past
            ' so lets check and see
            Try
                cnP.Open()              'open the database
            Catch ex As Exception
                CheckSupplierTable = ex.Message
                GoTo ExitFunction
            End Try
            ' sNewTable starts as "Supplier Table"; each successful step appends Chr(13) and a
            ' note, and if nothing has been appended by the end the text becomes the "NO Changes"
            ' form.
            sNewTable = sTable & " Table"
            ' Adding the AutoNumber counter with its key is tried first; when the table already
            ' has that column this fails and the flag records it.
            cmdAdd.CommandText = "ALTER TABLE " & sTable & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "

            Try
                cmdAdd.ExecuteNonQuery()
                blnAddError = False
            Catch ex As Exception
                blnAddError = True
            End Try


            If blnAddError = False Then sNewTable = sNewTable & Chr(13) & "AutoNumber Field  Added "
            If blnAddError = True Then                   ' so we added the field but we changed it to a prymary key so try that
                ' The second attempt adds only the primary key over an existing AutoNumber column;
                ' if both attempts fail, the report gets no line for the key.
                cmdAdd.CommandText = "ALTER TABLE " & sTable & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
                Try
                    cmdAdd.ExecuteNonQuery()
                    blnAddError = False
                Catch ex As Exception
                    blnAddError = True
                End Try
                If blnAddError = False Then sNewTable = sNewTable & Chr(13) & "AutoNumber Field PRIMARY KEY Added "
            End If
            ' Worked example: piece " Phone TEXT(20) " becomes "ALTER TABLE Supplier ADD  Phone
            ' TEXT(20) "; if Phone exists, the ADD fails and, as it is not LONGTEXT, "ALTER COLUMN
            ' Phone TEXT(20) " is tried to bring it to the listed type.
            For iIndex = 1 To iStart
                cmdAdd.CommandText = "ALTER TABLE " & sTable & " ADD " & sSplit(iIndex)
                Try
                    cmdAdd.ExecuteNonQuery()
                    blnAddError = False
                Catch ex As Exception
                    blnAddError = True
                End Try
                ' Only a successful ADD is reported; a successful ALTER COLUMN adds no line to
                ' sNewTable.
                If blnAddError = False Then sNewTable = sNewTable & Chr(13) & sSplit(iIndex) & " Field  Added "
                ' Comment and AddressMemo, the LONGTEXT columns, skip the ALTER COLUMN attempt;
                ' InStr returns a position, and any non-zero position counts as True.
                If InStr(sSplit(iIndex), "LONGTEXT") Then GoTo NextIndex
                If blnAddError = True Then
                    ' Failures here are swallowed, and blnAddError is set afresh by the next
                    ' column's ADD.
                    cmdAdd.CommandText = "ALTER TABLE " & sTable & " ALTER COLUMN " & sSplit(iIndex)
                    Try
                        cmdAdd.ExecuteNonQuery()
                        blnAddError = False
                    Catch ex As Exception
                        blnAddError = True
                    End Try
                End If
' The jump target sits just before Next, so a skipped column still moves the loop on to the next
' piece.
NextIndex:
            Next

            Try
                ' cnP is closed before FixNulls, which receives the same command, adapter and
                ' DataSet; whatever text it returns is appended to the report.
                cnP.Close()
            Catch ex As Exception
            End Try
            'Need to check on the changes made in 2008 to change integer fields to allow nulls
            sNewTable = sNewTable & FixNulls(cmdAdd, dataadapter, dsTable, sTable, "Grade")

            ' Grade and SalesTaxPercent are the Supplier columns declared NOT NULL default 0, and
            ' each goes through FixNulls.
            sNewTable = sNewTable & FixNulls(cmdAdd, dataadapter, dsTable, sTable, "SalesTaxPercent")
            ' Matching the starting text means no ADD, key step or FixNulls call appended
            ' anything.
            If sNewTable = sTable & " Table" Then sNewTable = sTable & " Table = NO Changes"
        End If

        ' Only the upgrade branch reaches this Return, because the create path and the error paths
        ' leave earlier.
        Return sNewTable
' Error paths land here with the message already assigned to the function name.
ExitFunction:
    End Function
    ''' <summary>
    ''' Same flow as CheckSupplierTable for the Voice table, whose list holds VoiceName TEXT(30),
    ''' eight TEXT(20) prompt columns, eight LONG NOT NULL default 0 prompt number columns and
    ''' LockOutUpdate LOGICAL NOT NULL.
    ''' </summary>
    Public Function CheckVoiceTable() As String
        Dim dataadapter As New OleDbDataAdapter

        Dim dsTable As New DataSet
        Dim cmdAdd As OleDbCommand
        Dim cmdCreate As OleDbCommand
        Dim sNewTable As String
        Dim iErrorCode As Long
        Dim iStart As Integer
        Dim sTable As String
        Dim sString As String
        Dim sSplit() As String
        Dim iIndex As Integer
        Dim oConnStr As New ConnectionStrings
        Dim sAccessOwner() As String
        Dim blnAddError As Boolean
        ReDim sAccessOwner(10)
        ' Element 1 of the returned array again supplies the connection string, so this check
        ' reaches the same database as the Supplier check.
        sAccessOwner = oConnStr.ReadAccessDBOwnerConnectionStrings

        sTable = "Voice"
        Dim cnP As OleDbConnection = New OleDbConnection(sAccessOwner(1))

        cmdAdd = New OleDbCommand(sTable, cnP)
        cmdCreate = New OleDbCommand(sTable, cnP)

        cmdAdd.Connection = cnP
        cmdCreate.Connection = cnP

        cmdAdd.CommandText = "SELECT * FROM " & sTable
        ' As in the Supplier check, the adapter shares cmdAdd, so its select text is replaced once
        ' the ALTER statements begin.
        dataadapter.SelectCommand = cmdAdd
        dsTable.Clear()
        iErrorCode = 0
        ' No column here is LONGTEXT, so every column whose ADD fails gets the ALTER COLUMN
        ' attempt.
        cmdCreate.CommandText = "CREATE TABLE Voice (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , VoiceName TEXT(30) , NamePrompt TEXT(20) , AccountNumPrompt TEXT(20) , StockNumPrompt TEXT(20) , QtyPrompt TEXT(20) , RequisitionPrompt TEXT(20) , CheckIfOnOrderPrompt  TEXT(20) , PlaceOnOrderPrompt TEXT(20) , UpdateInventoryPrompt TEXT(20) , NamePromptVoiceNum LONG NOT NULL default 0 , AccountNumPromptVoiceNum LONG NOT NULL default 0 , StockNumPromptVoiceNum LONG NOT NULL default 0 , QtyPromptVoiceNum LONG NOT NULL default 0 , RequisitionPromptVoiceNum LONG NOT NULL default 0 , CheckIfOnOrderPromptVoiceNum LONG NOT NULL default 0 , PlaceOnOrderPromptVoiceNum LONG NOT NULL default 0 , UpdateInventoryPromptVoiceNum LONG NOT NULL default 0 , LockOutUpdate LOGICAL NOT NULL ) "

        sString = cmdCreate.CommandText
        sSplit = sString.Split(",")
        iStart = sSplit.GetUpperBound(0)
        ' Worked example: the last piece " LockOutUpdate LOGICAL NOT NULL ) " is cut to "
        ' LockOutUpdate LOGICAL NOT NULL", the single leading space again offsetting the trailing
        ' one.
        sSplit(iStart) = Mid(sSplit(iStart), 1, Len(Trim(sSplit(iStart))) - 1)      'removed the ")"
        ' Schema mode lists the eighteen column definitions after "Voice", one per Chr(13) line,
        ' with no database call.
        If GlobalS.GetDatabaseSchema = True Then

            sNewTable = sTable
            For iIndex = 1 To iStart
                sNewTable = sNewTable & Chr(13) & sSplit(iIndex)
            Next

            Return sNewTable
        End If
        Try

            dataadapter.Fill(dsTable, sTable)
        Catch excpt As OleDbException
            iErrorCode = excpt.ErrorCode
            ' Only this error code reaches the CREATE TABLE branch; other OleDb errors return
            ' their message here.
            If iErrorCode <> -2147217865 Then Return excpt.Message
        Catch excpt As Exception
            CheckVoiceTable = excpt.Message
            GoTo ExitFunction
        End Try


        If iErrorCode = -2147217865 Then
            Try
                cnP.Open()              'open the database
            Catch ex As Exception
                CheckVoiceTable = ex.Message
                GoTo ExitFunction


            End Try

            Try
                ' Creation sends all nineteen columns in one statement, so a failure leaves no
                ' partial table from this call.
                cmdCreate.ExecuteNonQuery()

            Catch ex As Exception
                cnP.Close()
                CheckVoiceTable = ex.Message
                GoTo ExitFunction
            End Try
            Try
                cnP.Close()

            Catch ex As Exception
            End Try
            Return sTable & " Table = Created"
        Else
            ' Need to check each indivual field as they might have updated or added it some time in the past
            ' so lets check and see
            Try
                cnP.Open()              'open the database
            Catch ex As Exception
                CheckVoiceTable = ex.Message
                GoTo ExitFunction
            End Try
            sNewTable = sTable & " Table"
            ' The key is handled before the column loop, just as in the Supplier check, trying the
            ' counter column first and then the constraint alone.
            cmdAdd.CommandText = "ALTER TABLE " & sTable & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "

            Try
                cmdAdd.ExecuteNonQuery()
                blnAddError = False
            Catch ex As Exception
                blnAddError = True
            End Try


            If blnAddError = False Then sNewTable = sNewTable & Chr(13) & "AutoNumber Field  Added "
            If blnAddError = True Then                   ' so we added the field but we changed it to a prymary key so try that
                cmdAdd.CommandText = "ALTER TABLE " & sTable & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
                Try
                    cmdAdd.ExecuteNonQuery()
                    blnAddError = False
                Catch ex As Exception
                    blnAddError = True
                End Try
                If blnAddError = False Then sNewTable = sNewTable & Chr(13) & "AutoNumber Field PRIMARY KEY Added "
            End If
            For iIndex = 1 To iStart
                ' Each piece carries its own spacing; for example, CheckIfOnOrderPrompt is sent
                ' with two spaces before TEXT(20).
                cmdAdd.CommandText = "ALTER TABLE " & sTable & " ADD " & sSplit(iIndex)
                Try
                    cmdAdd.ExecuteNonQuery()
                    blnAddError = False
                Catch ex As Exception
                    blnAddError = True
                End Try
                If blnAddError = False Then sNewTable = sNewTable & Chr(13) & sSplit(iIndex) & " Field  Added "
                ' Since no Voice piece contains LONGTEXT, this jump is never taken for this table.
                If InStr(sSplit(iIndex), "LONGTEXT") Then GoTo NextIndex
                If blnAddError = True Then
                    cmdAdd.CommandText = "ALTER TABLE " & sTable & " ALTER COLUMN " & sSplit(iIndex)
                    Try
                        cmdAdd.ExecuteNonQuery()
                        blnAddError = False
                    Catch ex As Exception
                        blnAddError = True
                    End Try
                End If
NextIndex:
            Next

            ' cnP is closed before the eight FixNulls calls below, one for each prompt number
            ' column, each appending its returned text.
            Try
                cnP.Close()
            Catch ex As Exception
            End Try
            'Need to check on the changes made in 2008 to change integer fields to allow nulls

            sNewTable = sNewTable & FixNulls(cmdAdd, dataadapter, dsTable, sTable, "NamePromptVoiceNum")
            sNewTable = sNewTable & FixNulls(cmdAdd, dataadapter, dsTable, sTable, "AccountNumPromptVoiceNum")
            sNewTable = sNewTable & FixNulls(cmdAdd, dataadapter, dsTable, sTable, "StockNumPromptVoiceNum")
            sNewTable = sNewTable & FixNulls(cmdAdd, dataadapter, dsTable, sTable, "QtyPromptVoiceNum")

            sNewTable = sNewTable & FixNulls(cmdAdd, dataadapter, dsTable, sTable, "RequisitionPromptVoiceNum")
            sNewTable = sNewTable & FixNulls(cmdAdd, dataadapter, dsTable, sTable, "CheckIfOnOrderPromptVoiceNum")
            sNewTable = sNewTable & FixNulls(cmdAdd, dataadapter, dsTable, sTable, "PlaceOnOrderPromptVoiceNum")
            sNewTable = sNewTable & FixNulls(cmdAdd, dataadapter, dsTable, sTable, "UpdateInventoryPromptVoiceNum")

            ' The "NO Changes" form is chosen only when neither the ALTER steps nor any of the
            ' eight FixNulls calls appended text.
            If sNewTable = sTable & " Table" Then sNewTable = sTable & " Table = NO Changes"
        End If

        Return sNewTable
ExitFunction:
    End Function

    ''' <summary>
    ''' Same flow for the WarehouseNames table, which has WareHouseNum TEXT(25) and WareHouseName
    ''' TEXT(50) besides AutoNumber and has no FixNulls step.
    ''' </summary>
    Public Function CheckWarehouseNamesTable() As String
        Dim dataadapter As New OleDbDataAdapter

        Dim dsTable As New DataSet
        Dim cmdAdd As OleDbCommand
        Dim cmdCreate As OleDbCommand
        Dim sNewTable As String
        Dim iErrorCode As Long
        Dim iStart As Integer
        Dim sTable As String
        Dim sString As String
        Dim sSplit() As String
        Dim iIndex As Integer
        Dim oConnStr As New ConnectionStrings
        Dim sAccessOwner() As String
        Dim blnAddError As Boolean
        ReDim sAccessOwner(10)
        sAccessOwner = oConnStr.ReadAccessDBOwnerConnectionStrings

        sTable = "WarehouseNames"
        Dim cnP As OleDbConnection = New OleDbConnection(sAccessOwner(1))

        cmdAdd = New OleDbCommand(sTable, cnP)
        cmdCreate = New OleDbCommand(sTable, cnP)

        cmdAdd.Connection = cnP
        cmdCreate.Connection = cnP

        cmdAdd.CommandText = "SELECT * FROM " & sTable
        dataadapter.SelectCommand = cmdAdd
        dsTable.Clear()
        iErrorCode = 0
        ' Splitting gives three pieces, so iStart is 2 and the loops visit the two text columns.
        cmdCreate.CommandText = "CREATE TABLE WarehouseNames (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , WareHouseNum TEXT(25) , WareHouseName TEXT(50) ) "

        sString = cmdCreate.CommandText
        sSplit = sString.Split(",")
        iStart = sSplit.GetUpperBound(0)
        ' Worked example: " WareHouseName TEXT(50) ) " has a trimmed length of 24, so Mid keeps 23
        ' characters, " WareHouseName TEXT(50)".
        sSplit(iStart) = Mid(sSplit(iStart), 1, Len(Trim(sSplit(iStart))) - 1)      'removed the ")"
        If GlobalS.GetDatabaseSchema = True Then

            sNewTable = sTable
            For iIndex = 1 To iStart
                sNewTable = sNewTable & Chr(13) & sSplit(iIndex)
            Next

            Return sNewTable
        End If
        Try

            dataadapter.Fill(dsTable, sTable)
        Catch excpt As OleDbException
            iErrorCode = excpt.ErrorCode
            ' A read that succeeds, even on an empty table, leaves iErrorCode at 0 and sends
            ' control to the upgrade branch.
            If iErrorCode <> -2147217865 Then Return excpt.Message
        Catch excpt As Exception
            CheckWarehouseNamesTable = excpt.Message
            GoTo ExitFunction
        End Try


        If iErrorCode = -2147217865 Then
            Try
                cnP.Open()              'open the database
            Catch ex As Exception
                CheckWarehouseNamesTable = ex.Message
                GoTo ExitFunction


            End Try

            Try
                ' Any failure in CREATE TABLE closes the connection and returns the provider's
                ' message in place of a report.
                cmdCreate.ExecuteNonQuery()

            Catch ex As Exception
                cnP.Close()
                CheckWarehouseNamesTable = ex.Message
                GoTo ExitFunction
            End Try
            Try
                cnP.Close()

            Catch ex As Exception
            End Try
            Return sTable & " Table = Created"
        Else
            ' Need to check each indivual field as they might have updated or added it some time in the past
            ' so lets check and see
            Try
                cnP.Open()              'open the database
            Catch ex As Exception
                CheckWarehouseNamesTable = ex.Message
                GoTo ExitFunction
            End Try
            sNewTable = sTable & " Table"
            cmdAdd.CommandText = "ALTER TABLE " & sTable & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "

            Try
                cmdAdd.ExecuteNonQuery()
                blnAddError = False
            Catch ex As Exception
                blnAddError = True
            End Try


            If blnAddError = False Then sNewTable = sNewTable & Chr(13) & "AutoNumber Field  Added "
            If blnAddError = True Then                   ' so we added the field but we changed it to a prymary key so try that
                cmdAdd.CommandText = "ALTER TABLE " & sTable & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
                Try
                    cmdAdd.ExecuteNonQuery()
                    blnAddError = False
                Catch ex As Exception
                    blnAddError = True
                End Try
                If blnAddError = False Then sNewTable = sNewTable & Chr(13) & "AutoNumber Field PRIMARY KEY Added "
            End If
            For iIndex = 1 To iStart
                ' A failed ADD for either text column is followed by ALTER COLUMN with the same
                ' definition, for example "ALTER COLUMN  WareHouseNum TEXT(25) ".
                cmdAdd.CommandText = "ALTER TABLE " & sTable & " ADD " & sSplit(iIndex)
                Try
                    cmdAdd.ExecuteNonQuery()
                    blnAddError = False
                Catch ex As Exception
                    blnAddError = True
                End Try
                If blnAddError = False Then sNewTable = sNewTable & Chr(13) & sSplit(iIndex) & " Field  Added "
                If InStr(sSplit(iIndex), "LONGTEXT") Then GoTo NextIndex
                If blnAddError = True Then
                    cmdAdd.CommandText = "ALTER TABLE " & sTable & " ALTER COLUMN " & sSplit(iIndex)
                    Try
                        cmdAdd.ExecuteNonQuery()
                        blnAddError = False
                    Catch ex As Exception
                        blnAddError = True
                    End Try
                End If
NextIndex:
            Next

            Try
                ' Close errors are ignored so the report built so far is still returned.
                cnP.Close()
            Catch ex As Exception
            End Try

            ' With no FixNulls step, this result reflects only the key and ADD attempts.
            If sNewTable = sTable & " Table" Then sNewTable = sTable & " Table = NO Changes"
        End If

        Return sNewTable
ExitFunction:
    End Function

    ''' <summary>
    ''' Same flow for the CostCodes table, whose only column besides AutoNumber is CostCode
    ''' TEXT(20).
    ''' </summary>
    Public Function CheckCostCodeTable() As String
        Dim dataadapter As New OleDbDataAdapter

        Dim dsTable As New DataSet
        Dim cmdAdd As OleDbCommand
        Dim cmdCreate As OleDbCommand
        Dim sNewTable As String
        Dim iErrorCode As Long
        Dim iStart As Integer
        Dim sTable As String
        Dim sString As String
        Dim sSplit() As String
        Dim iIndex As Integer
        Dim oConnStr As New ConnectionStrings
        Dim sAccessOwner() As String
        Dim blnAddError As Boolean
        ReDim sAccessOwner(10)
        sAccessOwner = oConnStr.ReadAccessDBOwnerConnectionStrings

        ' The report text uses the table name, so results read "CostCodes Table = Created" or
        ' "CostCodes Table = NO Changes".
        sTable = "CostCodes"
        Dim cnP As OleDbConnection = New OleDbConnection(sAccessOwner(1))

        cmdAdd = New OleDbCommand(sTable, cnP)
        cmdCreate = New OleDbCommand(sTable, cnP)

        cmdAdd.Connection = cnP
        cmdCreate.Connection = cnP

        cmdAdd.CommandText = "SELECT * FROM " & sTable
        dataadapter.SelectCommand = cmdAdd
        dsTable.Clear()
        iErrorCode = 0
        cmdCreate.CommandText = "CREATE TABLE CostCodes (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , CostCode TEXT(20) ) "

        sString = cmdCreate.CommandText
        sSplit = sString.Split(",")
        ' Two pieces come out of the split, so iStart is 1 and each loop runs exactly once.
        iStart = sSplit.GetUpperBound(0)
        ' " CostCode TEXT(20) ) " has a trimmed length of 19, so Mid keeps 18 characters, "
        ' CostCode TEXT(20)".
        sSplit(iStart) = Mid(sSplit(iStart), 1, Len(Trim(sSplit(iStart))) - 1)      'removed the ")"
        ' In schema mode the result is "CostCodes", Chr(13), then " CostCode TEXT(20)".
        If GlobalS.GetDatabaseSchema = True Then

            sNewTable = sTable
            For iIndex = 1 To iStart
                sNewTable = sNewTable & Chr(13) & sSplit(iIndex)
            Next

            Return sNewTable
        End If
        Try

            dataadapter.Fill(dsTable, sTable)
        Catch excpt As OleDbException
            iErrorCode = excpt.ErrorCode
            ' Other OleDb errors return at once; nothing is created or altered in that case.
            If iErrorCode <> -2147217865 Then Return excpt.Message
        Catch excpt As Exception
            CheckCostCodeTable = excpt.Message
            GoTo ExitFunction
        End Try


        If iErrorCode = -2147217865 Then
            Try
                cnP.Open()              'open the database
            Catch ex As Exception
                CheckCostCodeTable = ex.Message
                GoTo ExitFunction


            End Try

            Try
                ' On success the new table holds the AutoNumber key and the CostCode column.
                cmdCreate.ExecuteNonQuery()

            Catch ex As Exception
                cnP.Close()
                CheckCostCodeTable = ex.Message
                GoTo ExitFunction
            End Try
            Try
                cnP.Close()

            Catch ex As Exception
            End Try
            Return sTable & " Table = Created"
        Else
            ' Need to check each indivual field as they might have updated or added it some time in the past
            ' so lets check and see
            Try
                cnP.Open()              'open the database
            Catch ex As Exception
                CheckCostCodeTable = ex.Message
                GoTo ExitFunction
            End Try
            sNewTable = sTable & " Table"
            cmdAdd.CommandText = "ALTER TABLE " & sTable & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "

            Try
                cmdAdd.ExecuteNonQuery()
                blnAddError = False
            Catch ex As Exception
                blnAddError = True
            End Try


            If blnAddError = False Then sNewTable = sNewTable & Chr(13) & "AutoNumber Field  Added "
            If blnAddError = True Then                   ' so we added the field but we changed it to a prymary key so try that
                cmdAdd.CommandText = "ALTER TABLE " & sTable & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
                Try
                    cmdAdd.ExecuteNonQuery()
                    blnAddError = False
                Catch ex As Exception
                    blnAddError = True
                End Try
                If blnAddError = False Then sNewTable = sNewTable & Chr(13) & "AutoNumber Field PRIMARY KEY Added "
            End If
            For iIndex = 1 To iStart
                ' The single ADD or ALTER COLUMN attempt for CostCode decides whether the report
                ' gains a line.
                cmdAdd.CommandText = "ALTER TABLE " & sTable & " ADD " & sSplit(iIndex)
                Try
                    cmdAdd.ExecuteNonQuery()
                    blnAddError = False
                Catch ex As Exception
                    blnAddError = True
                End Try
                If blnAddError = False Then sNewTable = sNewTable & Chr(13) & sSplit(iIndex) & " Field  Added "
                If InStr(sSplit(iIndex), "LONGTEXT") Then GoTo NextIndex
                If blnAddError = True Then
                    cmdAdd.CommandText = "ALTER TABLE " & sTable & " ALTER COLUMN " & sSplit(iIndex)
                    Try
                        cmdAdd.ExecuteNonQuery()
                        blnAddError = False
                    Catch ex As Exception
                        blnAddError = True
                    End Try
                End If
NextIndex:
            Next

            Try
                ' The connection is closed before returning; this table has no FixNulls step.
                cnP.Close()
            Catch ex As Exception
            End Try

            ' When neither the key nor CostCode was added, the report becomes "CostCodes Table =
            ' NO Changes".
            If sNewTable = sTable & " Table" Then sNewTable = sTable & " Table = NO Changes"
        End If

        Return sNewTable
ExitFunction:
    End Function


#End Region

End Class
End Namespace
