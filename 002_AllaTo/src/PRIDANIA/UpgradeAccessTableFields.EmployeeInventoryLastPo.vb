' Three functions each bring one Access table (Employee, Inventory or LastPo) into line with a
' target layout written as a CREATE TABLE statement, and return a report as text. Each function
' splits that statement at its commas into column definitions. In schema mode it only lists them.
' Otherwise it probes the table with a SELECT: on the one OleDb error code checked here it runs
' the whole CREATE, and on any other failure it returns the exception message. If the table
' exists, each column is tried with ALTER TABLE ADD and then, on failure, with ALTER COLUMN.
' Inventory and LastPo then hand the same command, adapter and dataset to the FixNulls helpers,
' whose returned text is appended to the report.
Option Strict Off


Imports VB = Microsoft.VisualBasic

Imports System.Data.OleDb

Namespace PRIDANIA
Partial Public Class UpgradeAccessTableFields


    ''' <summary>
    ''' Returns one of: the schema listing, an exception message, "Employee Table = Created", a
    ''' vbCr-separated list of changes, or "Employee Table = NO Changes".
    ''' </summary>
    Public Function CheckEmployeeTable() As String


        ' Only element 1 of the array returned by ReadAccessDBOwnerConnectionStrings is used, as
        ' the Access connection string.
        Dim dbConnectionStrings(10) As String
        Dim cnsSql As New ConnectionStrings
        dbConnectionStrings = cnsSql.ReadAccessDBOwnerConnectionStrings
        Dim cmd As OleDbCommand
        Dim cmd1 As OleDbCommand
        Dim sCurrentFields() As String
        Dim sNextField As String
        Dim sDataBaseTableName As String
        Dim dar As OleDbDataAdapter
        Dim ds As DataSet
        Dim lOleDbError As Long
        Dim bError As Boolean
        Dim iPosition As Integer
        Dim sResults As String
        sDataBaseTableName = "Employee"

        dar = New OleDbDataAdapter
        ds = New DataSet()

        'Note this occurs once
        ' define Create Command
        Dim dbConnection As New OleDbConnection(dbConnectionStrings(1))
        ' The table name passed here is only a placeholder command text; both commands get their
        ' real CommandText further down.
        cmd = New OleDbCommand(sDataBaseTableName, dbConnection)
        cmd1 = New OleDbCommand(sDataBaseTableName, dbConnection)

        ' // Assign connection to the command object
        cmd.Connection = dbConnection
        cmd1.Connection = dbConnection

        ' This SELECT is run through the adapter only to find out whether the table exists; the
        ' filled rows are never used.
        cmd.CommandText = "SELECT * FROM " & sDataBaseTableName
        dar.SelectCommand = cmd

        '//  Clear current data from dataset if it was filled before
        ds.Clear()
        '// Reset error
        lOleDbError = 0
        ' This statement does two jobs: it creates a missing table in one step, and its
        ' comma-separated pieces are the column definitions replayed one at a time against an
        ' existing table. Editing a column here changes both paths.
        cmd1.CommandText = "CREATE TABLE Employee (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , Name TEXT(25) , BarcodeName TEXT(8) , EmailAddress TEXT(50) , BarcodeImage LONGBINARY , PictureImage LONGBINARY , BlankImage  LONGBINARY , Title TEXT(25) , ID TEXT(20) , Location TEXT(20) , ContactNumber TEXT(20) , HireDate  DATETIME , Clearance TEXT(20) , DateCleared DATETIME , ReviewDate  DATETIME  )"

        'command to parse up the fields into an array 
        sCurrentFields = cmd1.CommandText.Split(",")
        ' Element 0 holds "CREATE TABLE Employee (" plus the AutoNumber definition, so each loop
        ' below starts at 1 and handles AutoNumber separately.
        iPosition = sCurrentFields.GetUpperBound(0)
        ' Removes the closing parenthesis from the last piece. The cut length is the trimmed
        ' length minus 1, taken from the untrimmed text, so the single leading space offsets it: "
        ' ReviewDate  DATETIME  )" becomes " ReviewDate  DATETIME ". A piece without exactly one
        ' leading space would be cut in the wrong place.
        sCurrentFields(iPosition) = VB.Mid(sCurrentFields(iPosition), 1, Len(Trim(sCurrentFields(iPosition))) - 1)

        ' In schema mode the database is never touched. The reply is the table name followed by
        ' each column definition on its own vbCr line.
        If GlobalS.GetDatabaseSchema = True Then
            sResults = sDataBaseTableName
            For i = 1 To iPosition

                sResults &= vbCr & sCurrentFields(i)

            Next i
            Return sResults
        End If


        ' // Try to read a table
        Try
            ' The connection is not opened beforehand; Fill opens and closes it by itself for the
            ' probe.
            dar.Fill(ds, sDataBaseTableName)

        Catch dbEx As Exception
            '// No Data  Returned ??
            If TypeOf dbEx Is OleDbException Then lOleDbError = DirectCast(dbEx, OleDbException).ErrorCode '  This is used to determin if the table was created newly
            ' Any failure other than the checked code ends the method here and returns the
            ' exception text as the result.
            If lOleDbError <> -2147217865 Then Return dbEx.Message

        End Try
        ' lOleDbError stays 0 when Fill succeeds, so this branch runs only after the probe failed
        ' with that code.
        If lOleDbError = -2147217865 Then
            ' // Table Does not exist lets create it
            ' // Open Connection to the DataBase
            Try
                dbConnection.Open()
            Catch eX As Exception
                Return eX.Message
            End Try
            Try
                ' cmd1 still holds the full CREATE TABLE text, so every column is created at once
                ' and the per-column loop below is skipped.
                cmd1.ExecuteNonQuery()
            Catch ex As Exception
                ' Closed before returning so the connection does not stay open after a failed
                ' CREATE.
                dbConnection.Close()
                Return ex.Message
            End Try
            Try
                ' Errors on close are swallowed so that a close failure cannot hide the successful
                ' create.
                dbConnection.Close()
            Catch ex As Exception

            End Try
            ' A new table gets only this one line; the report never lists its individual columns.
            Return sDataBaseTableName & " Table = Created"
        End If


        ' // Open Connection to the DataBase
        Try
            ' The connection stays open across every ALTER below and is closed after the loop.
            dbConnection.Open()
        Catch eX As Exception
            Return eX.Message
        End Try
        sResults = sDataBaseTableName & " Table"
        ' // add AutoNumber
        cmd.CommandText = "ALTER TABLE " & sDataBaseTableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        ' On an existing table this usually fails because AutoNumber is already there; a failure
        ' is recorded only in bError and is not reported.
        Try
            cmd.ExecuteNonQuery()
            bError = False
        Catch ex As Exception
            bError = True
        End Try
        If bError = False Then sResults &= vbCr & "AutoNumber Field  Added "
        ' When the column could not be added, this adds just the primary-key constraint to the
        ' existing AutoNumber column. It fails quietly if the key already exists.
        If bError = True Then
            ' // add the Primary Key
            cmd.CommandText = "ALTER TABLE " & sDataBaseTableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "

            Try
                cmd.ExecuteNonQuery()
                bError = False

            Catch ex As Exception
                bError = True

            End Try
            If bError = False Then sResults &= vbCr & "AutoNumber Field PRIMARY KEY Added "
        End If
        ' Runs over pieces 1 to iPosition, i.e. every column except AutoNumber, which was handled
        ' above.
        For i = 1 To iPosition
            ' Each piece already begins with a space and holds "Name TYPE(size)", so it can be
            ' appended straight after ADD.
            cmd.CommandText = "ALTER TABLE " & sDataBaseTableName & " ADD " & sCurrentFields(i)
            Try
                cmd.ExecuteNonQuery()
                bError = False
            Catch ex As Exception
                bError = True
            End Try
            ' Only successful ADDs are reported. The ALTER COLUMN fallback below never adds a
            ' line, even when it succeeds.
            If bError = False Then sResults &= vbCr & sCurrentFields(i) & " Field  Added "
            ' Columns defined as LONGTEXT skip the ALTER COLUMN fallback. No definition in this
            ' file contains LONGTEXT, so every failed ADD here is retried as ALTER COLUMN.
            If InStr(sCurrentFields(i), "LONGTEXT") = 0 Then
                If bError = True Then
                    ' Reapplies the type and size from the definition to a column that already
                    ' exists, e.g. " Name TEXT(25)" resizes Name to 25 characters.
                    cmd.CommandText = "ALTER TABLE " & sDataBaseTableName & " ALTER COLUMN " & sCurrentFields(i)
                    Try
                        cmd.ExecuteNonQuery()
                        bError = False
                    Catch ex As Exception
                        bError = True

                    End Try
                End If
            End If
        Next i
        Try
            dbConnection.Close()
        Catch ex As Exception

        End Try

        ' If no line was added after the header, the report becomes the "NO Changes" text instead.
        If sResults = sDataBaseTableName & " Table" Then sResults = sDataBaseTableName & " Table = NO Changes"
        Return sResults


    End Function
    ''' <summary>
    ''' Follows the same create-or-alter steps as CheckEmployeeTable, then repairs nulls in the
    ''' numeric and unit columns and, in multi-warehouse mode, in the per-warehouse columns.
    ''' </summary>
    Public Function CheckInventoryTable() As String

        Dim dbConnectionStrings(10) As String
        Dim cnsSql As New ConnectionStrings
        Dim cmd As OleDbCommand
        Dim cmd1 As OleDbCommand
        Dim sCurrentFields() As String
        Dim sNextField As String
        Dim sDataBaseTableName As String
        Dim dar As OleDbDataAdapter
        Dim ds As DataSet
        Dim lOleDbError As Long
        Dim bError As Boolean
        Dim iPosition As Integer
        Dim sResults As String
        ' Set only when the NonInventory column is newly added during this run. It decides whether
        ' FixNonInventoryField runs at the end.
        Dim bNonInventoryFlagExist As Boolean = False
        Dim NonInventoryRows As Integer
        Dim WareHouseInfo As New WareHouseInfo
        Dim dsWareHouseInfo As DataSet
        Dim iError As Integer
        ' Only element 1 of the array is used as the connection string.
        dbConnectionStrings = cnsSql.ReadAccessDBOwnerConnectionStrings
        sDataBaseTableName = "Inventory"

        dar = New OleDbDataAdapter
        ds = New DataSet()
        'Note this occurs once
        ' define Create Command
        Dim dbConnection As New OleDbConnection(dbConnectionStrings(1))
        cmd = New OleDbCommand(sDataBaseTableName, dbConnection)
        cmd1 = New OleDbCommand(sDataBaseTableName, dbConnection)

        ' // Assign connection to the command object
        cmd.Connection = dbConnection
        cmd1.Connection = dbConnection

        cmd.CommandText = "SELECT * FROM " & sDataBaseTableName
        dar.SelectCommand = cmd

        '//  Clear current data from dataset if it was filled before
        ds.Clear()
        '// Reset error
        lOleDbError = 0


        ' Several columns here are NOT NULL with defaults. The FixNulls calls after the loop go
        ' back over the same column names.
        cmd1.CommandText = "CREATE TABLE Inventory (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , StockNum TEXT(25) , ManfName TEXT(20) , PartDescription TEXT(100) , ManfPartNum TEXT(40) , PartDateCode TEXT(25) , QtyInStock LONG NOT NULL default 0 , BinLocation TEXT(20) , MinUnitQuote DOUBLE NOT NULL default 0 , Category TEXT(30) , UsageLocation TEXT(30) , ReOrderQty LONG NOT NULL default 0 , NeedToReorder LOGICAL NOT NULL , RevNum TEXT(15) , LeadTime DOUBLE NOT NULL default 0 , OemSellingPrice DOUBLE NOT NULL default 0 , Serialized LOGICAL NOT NULL , SubCategory TEXT(30) , ItemSize TEXT(25) , ItemColor  TEXT(25) , ItemStyle TEXT(25) , ExtenedDescription  TEXT(255) , ProductRootNum TEXT(25) , NumberIssued LONG NOT NULL default 0 , Purchase_InventoryUnits LONG NOT NULL default 1 , PurchaseUnits TEXT(20) , InventoryUnits TEXT(20) , Price1 DOUBLE NOT NULL default 0 , Price2 DOUBLE NOT NULL default 0 , Price3 DOUBLE NOT NULL default 0 , Price4 DOUBLE NOT NULL default 0 , Price5 DOUBLE NOT NULL default 0 , Price6 DOUBLE NOT NULL default 0 , NonInventory LOGICAL NOT NULL , CustomTxt1 TEXT(30) , CustomTxt2 TEXT(30) , CustomTxt3 TEXT(30) , CustomTxt4 TEXT(30) , CustomTxt5 TEXT(30) , CycleCountCode TEXT(3) ) "

        'command to parse up the fields into an array 
        sCurrentFields = cmd1.CommandText.Split(",")
        ' Piece 0 is "CREATE TABLE Inventory (" plus AutoNumber; the loops begin at 1.
        iPosition = sCurrentFields.GetUpperBound(0)
        ' This statement ends in ") ", so the last piece is " CycleCountCode TEXT(3) ) ". The
        ' trimmed length minus 1, taken from the untrimmed text, gives " CycleCountCode TEXT(3) ".
        sCurrentFields(iPosition) = VB.Mid(sCurrentFields(iPosition), 1, Len(Trim(sCurrentFields(iPosition))) - 1)

        ' Schema mode lists the definitions without opening the database.
        If GlobalS.GetDatabaseSchema = True Then
            sResults = sDataBaseTableName
            For i = 1 To iPosition

                sResults &= vbCr & sCurrentFields(i)

            Next i
            Return sResults
        End If

        ' // Try to read a table
        Try
            ' Existence probe only; Fill opens and closes the connection itself.
            dar.Fill(ds, sDataBaseTableName)

        Catch dbEx As Exception
            '// No Data  Returned ??
            If TypeOf dbEx Is OleDbException Then lOleDbError = DirectCast(dbEx, OleDbException).ErrorCode '  This is used to determin if the table was created newly
            ' Every other failure returns its message as the result, so nothing is altered.
            If lOleDbError <> -2147217865 Then Return dbEx.Message

        End Try
        ' Reached only when the probe failed with the checked code.
        If lOleDbError = -2147217865 Then
            ' // Table Does not exist lets create it
            ' // Open Connection to the DataBase
            Try
                dbConnection.Open()
            Catch eX As Exception
                Return eX.Message
            End Try
            Try
                ' Creates the table with every column and its defaults at once; the null repairs
                ' below do not run for a newly created table.
                cmd1.ExecuteNonQuery()
            Catch ex As Exception
                dbConnection.Close()
                Return ex.Message
            End Try
            Try
                dbConnection.Close()
            Catch ex As Exception

            End Try
            ' Returning here skips the null repairs and FixNonInventoryField.
            Return sDataBaseTableName & " Table = Created"
        End If


        ' // Open Connection to the DataBase
        Try
            ' The connection is held open for the ADD and ALTER COLUMN steps only.
            dbConnection.Open()
        Catch eX As Exception
            Return eX.Message
        End Try
        sResults = sDataBaseTableName & " Table"
        ' // add AutoNumber
        cmd.CommandText = "ALTER TABLE " & sDataBaseTableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        Try
            ' A failure usually means AutoNumber already exists, and the primary key is then tried
            ' on its own.
            cmd.ExecuteNonQuery()
            bError = False
        Catch ex As Exception
            bError = True
        End Try
        If bError = False Then sResults &= vbCr & "AutoNumber Field  Added "
        ' Adds only the primary-key constraint to an existing AutoNumber column.
        If bError = True Then
            ' // add the Primary Key
            cmd.CommandText = "ALTER TABLE " & sDataBaseTableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "


            Try
                cmd.ExecuteNonQuery()
                bError = False

            Catch ex As Exception
                bError = True

            End Try
            If bError = False Then sResults &= vbCr & "AutoNumber Field PRIMARY KEY Added "
        End If
        ' Covers every column except AutoNumber (piece 0).
        For i = 1 To iPosition
            cmd.CommandText = "ALTER TABLE " & sDataBaseTableName & " ADD " & sCurrentFields(i)
            Try
                cmd.ExecuteNonQuery()
                bError = False
            Catch ex As Exception
                bError = True

            End Try
            ' Matching is by substring on the definition text, and only a successful ADD counts.
            If InStr(sCurrentFields(i), "NonInventory") > 0 And bError = False Then
                bNonInventoryFlagExist = True ' Only Do this Once
            End If
            ' Successful ADDs are reported; ALTER COLUMN results are not.
            If bError = False Then sResults &= vbCr & sCurrentFields(i) & " Field  Added "
            ' No Inventory definition contains LONGTEXT, so every failed ADD falls through to
            ' ALTER COLUMN.
            If InStr(sCurrentFields(i), "LONGTEXT") = 0 Then
                If bError = True Then
                    ' Brings an existing column's type, size and default clause into line with the
                    ' definition in the CREATE text.
                    cmd.CommandText = "ALTER TABLE " & sDataBaseTableName & " ALTER COLUMN " & sCurrentFields(i)
                    Try
                        cmd.ExecuteNonQuery()
                        bError = False
                    Catch ex As Exception
                        bError = True

                    End Try
                End If
            End If
        Next i
        ' The connection is closed before the FixNulls calls, which get the same command, adapter
        ' and dataset and may change the command text and dataset contents.
        Try
            dbConnection.Close()
        Catch ex As Exception

        End Try

        ' Each helper's return text is appended straight to the report, so any text it returns
        ' also stops the "NO Changes" replacement further down.
        sResults &= FixNulls(cmd, dar, ds, sDataBaseTableName, "QtyInStock")

        sResults &= FixNulls(cmd, dar, ds, sDataBaseTableName, "MinUnitQuote")

        sResults &= FixNulls(cmd, dar, ds, sDataBaseTableName, "ReOrderQty")

        sResults &= FixNulls(cmd, dar, ds, sDataBaseTableName, "LeadTime")

        sResults &= FixNulls(cmd, dar, ds, sDataBaseTableName, "OemSellingPrice")

        sResults &= FixNulls(cmd, dar, ds, sDataBaseTableName, "NumberIssued")

        ' Purchase_InventoryUnits goes to FixNulls1, not FixNulls; its definition above has
        ' default 1, unlike the other LONG columns.
        sResults &= FixNulls1(cmd, dar, ds, sDataBaseTableName, "Purchase_InventoryUnits")

        ' PurchaseUnits and InventoryUnits are TEXT columns and go through FixNulls2.
        sResults &= FixNulls2(cmd, dar, ds, sDataBaseTableName, "PurchaseUnits")

        sResults &= FixNulls2(cmd, dar, ds, sDataBaseTableName, "InventoryUnits")

        sResults &= FixNulls(cmd, dar, ds, sDataBaseTableName, "Price1")

        sResults &= FixNulls(cmd, dar, ds, sDataBaseTableName, "Price2")

        sResults &= FixNulls(cmd, dar, ds, sDataBaseTableName, "Price3")

        sResults &= FixNulls(cmd, dar, ds, sDataBaseTableName, "Price4")

        sResults &= FixNulls(cmd, dar, ds, sDataBaseTableName, "Price5")

        sResults &= FixNulls(cmd, dar, ds, sDataBaseTableName, "Price6")

        ' Only the exact value 1 turns on the per-warehouse repairs.
        If GlobalS.MultiWarehouseFlag = 1 Then
            ' The dataset must contain a "WarehouseNames" table, and its rows must have a
            ' "WareHouseNum" column.
            dsWareHouseInfo = WareHouseInfo.LoadWarehouseDataset
            If dsWareHouseInfo.Tables("WarehouseNames").Rows.Count > 0 Then
                ' Loops over warehouses 1 to Count and reads row i - 1, since the row index starts
                ' at 0.
                For i = 1 To dsWareHouseInfo.Tables("WarehouseNames").Rows.Count
                    ' Column names are the warehouse number with a fixed suffix, e.g. warehouse
                    ' "2" gives "2QtyInStock" and "2ReOrderQty".
                    sResults &= FixNulls(cmd, dar, ds, sDataBaseTableName, dsWareHouseInfo.Tables("WarehouseNames").Rows(i - 1)("WareHouseNum") & "QtyInStock")
                    sResults &= FixNulls(cmd, dar, ds, sDataBaseTableName, dsWareHouseInfo.Tables("WarehouseNames").Rows(i - 1)("WareHouseNum") & "ReOrderQty")
                    Try
                        ' Selects only the rows whose per-warehouse MaxQty is null, so that only
                        ' those rows are loaded and changed.
                        cmd.CommandText = "SELECT * FROM " & sDataBaseTableName & " WHERE " & dsWareHouseInfo.Tables("WarehouseNames").Rows(i - 1)("WareHouseNum") & "MaxQty IS NULL "
                        dar.SelectCommand = cmd
                        ' The shared dataset still holds rows from earlier calls; clearing it
                        ' keeps those rows out of the update.
                        ds.Clear()
                        dar.Fill(ds, sDataBaseTableName)
                        If ds.Tables(sDataBaseTableName).Rows.Count > 0 Then
                            For z = 1 To ds.Tables(sDataBaseTableName).Rows.Count

                                ds.Tables(sDataBaseTableName).Rows(z - 1).BeginEdit()
                                ' Each null MaxQty is set to 9999999.
                                ds.Tables(sDataBaseTableName).Rows(z - 1)(dsWareHouseInfo.Tables("WarehouseNames").Rows(i - 1)("WareHouseNum") + "MaxQty") = 9999999


                                ds.Tables(sDataBaseTableName).Rows(z - 1).EndEdit()

                            Next
                            ' The command builder derives the UPDATE from the adapter's current
                            ' SELECT, so it must exist before Update is called.
                            Dim cmdBuilder As New System.Data.OleDb.OleDbCommandBuilder(dar)
                            ' Writes back only the rows edited above.
                            dar.Update(ds, sDataBaseTableName)
                            ' Reported per warehouse, and only when at least one null row was
                            ' found.
                            sResults = sResults + vbCr + dsWareHouseInfo.Tables("WarehouseNames").Rows(i - 1)("WareHouseNum") & "MaxQty Null Fixed"
                        End If
                    Catch exes As Exception

                    End Try
                Next
            End If
        End If


        ' This check runs after the null-repair text is appended but before FixNonInventoryField,
        ' so that call's output can follow a "NO Changes" line.
        If sResults = sDataBaseTableName & " Table" Then sResults = sDataBaseTableName & " Table = NO Changes"
        ' Runs only when NonInventory was newly added in this run; its returned text is appended.
        If bNonInventoryFlagExist Then sResults &= FixNonInventoryField()
        Return sResults


    End Function
    ''' <summary>
    ''' Applies the same create-or-alter steps as the other two functions to LastPo, then repairs
    ''' nulls in LastPoNum.
    ''' </summary>
    Public Function CheckLastPoTable() As String

        Dim dbConnectionStrings(10) As String
        Dim cnsSql As New ConnectionStrings
        ' Only element 1 of the array is used as the connection string.
        dbConnectionStrings = cnsSql.ReadAccessDBOwnerConnectionStrings
        Dim cmd As OleDbCommand
        Dim cmd1 As OleDbCommand
        Dim sCurrentFields() As String
        Dim sNextField As String
        Dim sDataBaseTableName As String
        Dim dar As OleDbDataAdapter
        Dim ds As DataSet
        Dim lOleDbError As Long
        Dim bError As Boolean
        Dim iPosition As Integer
        Dim sResults As String
        sDataBaseTableName = "LastPo"

        dar = New OleDbDataAdapter
        ds = New DataSet()

        'Note this occurs once
        ' define Create Command
        Dim dbConnection As New OleDbConnection(dbConnectionStrings(1))
        cmd = New OleDbCommand(sDataBaseTableName, dbConnection)
        cmd1 = New OleDbCommand(sDataBaseTableName, dbConnection)

        ' // Assign connection to the command object
        cmd.Connection = dbConnection
        cmd1.Connection = dbConnection

        cmd.CommandText = "SELECT * FROM " & sDataBaseTableName
        dar.SelectCommand = cmd

        '//  Clear current data from dataset if it was filled before
        ds.Clear()
        '// Reset error
        lOleDbError = 0
        ' Only two columns follow AutoNumber, so iPosition is 2 and the loops make two passes.
        cmd1.CommandText = "CREATE TABLE LastPo (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , LastPoNum LONG NOT NULL default 0 , LastInvAddToPONum TEXT(25) ) "


        'command to parse up the fields into an array 
        sCurrentFields = cmd1.CommandText.Split(",")
        iPosition = sCurrentFields.GetUpperBound(0)
        ' The last piece " LastInvAddToPONum TEXT(25) ) " becomes " LastInvAddToPONum TEXT(25) ".
        sCurrentFields(iPosition) = VB.Mid(sCurrentFields(iPosition), 1, Len(Trim(sCurrentFields(iPosition))) - 1)

        ' Schema mode lists LastPoNum and LastInvAddToPONum without touching the database.
        If GlobalS.GetDatabaseSchema = True Then
            sResults = sDataBaseTableName
            For i = 1 To iPosition

                sResults &= vbCr & sCurrentFields(i)

            Next i
            Return sResults
        End If


        ' // Try to read a table
        Try
            ' Existence probe; the returned rows are not used.
            dar.Fill(ds, sDataBaseTableName)

        Catch dbEx As Exception
            '// No Data  Returned ??
            If TypeOf dbEx Is OleDbException Then lOleDbError = DirectCast(dbEx, OleDbException).ErrorCode '  This is used to determin if the table was created newly
            ' Other failures stop the method and return the message.
            If lOleDbError <> -2147217865 Then Return dbEx.Message

        End Try
        ' Creates the full table when the probe failed with the checked code.
        If lOleDbError = -2147217865 Then
            ' // Table Does not exist lets create it
            ' // Open Connection to the DataBase
            Try
                dbConnection.Open()
            Catch eX As Exception
                Return eX.Message
            End Try
            Try
                ' Any failure closes the connection and returns the message.
                cmd1.ExecuteNonQuery()
            Catch ex As Exception
                dbConnection.Close()
                Return ex.Message
            End Try
            Try
                dbConnection.Close()
            Catch ex As Exception

            End Try
            ' A newly created table skips the LastPoNum null repair.
            Return sDataBaseTableName & " Table = Created"
        End If


        ' // Open Connection to the DataBase
        Try
            ' Opened once for all of the ALTER statements.
            dbConnection.Open()
        Catch eX As Exception
            Return eX.Message
        End Try
        sResults = sDataBaseTableName & " Table"
        ' // add AutoNumber
        cmd.CommandText = "ALTER TABLE " & sDataBaseTableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        Try
            ' AutoNumber is first tried as a new keyed column.
            cmd.ExecuteNonQuery()
            bError = False
        Catch ex As Exception
            bError = True
        End Try
        If bError = False Then sResults &= vbCr & "AutoNumber Field  Added "
        ' When the column exists, only its primary key is tried.
        If bError = True Then
            ' // add the Primary Key
            cmd.CommandText = "ALTER TABLE " & sDataBaseTableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "

            Try
                cmd.ExecuteNonQuery()
                bError = False

            Catch ex As Exception
                bError = True

            End Try
            If bError = False Then sResults &= vbCr & "AutoNumber Field PRIMARY KEY Added "
        End If
        ' Tries ADD for LastPoNum and LastInvAddToPONum, and falls back to ALTER COLUMN when the
        ' ADD fails.
        For i = 1 To iPosition
            cmd.CommandText = "ALTER TABLE " & sDataBaseTableName & " ADD " & sCurrentFields(i)
            Try
                cmd.ExecuteNonQuery()
                bError = False
            Catch ex As Exception
                bError = True
            End Try
            If bError = False Then sResults &= vbCr & sCurrentFields(i) & " Field  Added "
            If InStr(sCurrentFields(i), "LONGTEXT") = 0 Then
                If bError = True Then
                    cmd.CommandText = "ALTER TABLE " & sDataBaseTableName & " ALTER COLUMN " & sCurrentFields(i)
                    Try
                        cmd.ExecuteNonQuery()
                        bError = False
                    Catch ex As Exception
                        bError = True

                    End Try
                End If
            End If
        Next i
        Try
            ' Close errors are ignored.
            dbConnection.Close()
        Catch ex As Exception

        End Try


        ' The repair runs on the closed connection with the same shared command and adapter; its
        ' text extends the report.
        sResults &= FixNulls(cmd, dar, ds, sDataBaseTableName, "LastPoNum")


        ' The "NO Changes" replacement applies only when neither the ALTER steps nor the repair
        ' added text.
        If sResults = sDataBaseTableName & " Table" Then sResults = sDataBaseTableName & " Table = NO Changes"
        Return sResults

    End Function

End Class
End Namespace
