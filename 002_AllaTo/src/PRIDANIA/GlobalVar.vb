' Reads and rewrites assembly parent/child rows in an OLE DB database: copying an assembly's
' current child rows and its level rows to a new assembly number, deleting rows that carry an
' OutDate, renumbering ItemNumber, and bulk-changing Units and RevLevel for a child part. Most
' methods follow one path: a new connection from ConnectionString3, a command whose ? placeholders
' are filled by position from its Parameters collection, a DataAdapter Fill into a local DataSet,
' row edits in memory, then an OleDbCommandBuilder and Update to write the changes back. Several
' methods then reload the AssemblyName row for the same number and stamp LastChangeDate and
' PersonChanged, so an edit leaves a mark on the assembly header. No state is shared between
' calls, and the ProgressBar passed in is only advanced; no method here hides it again.
Namespace PRIDANIA
Partial Public Class AssemblyInfo


    '*************************************************************************************************
    '*************************************************************************************************
    'Copy an Assembly Info to a New AssemblyNumber
    '*************************************************************************************************
    '************************************************************************************************* 
    Public Sub CopyAssyMasterInfo(ByVal OldAssemblyNum As String, ByVal NewAssemblyNum As String, ByRef PB As ProgressBar)

        ' Duplicates each current (OutDate IS NULL) child row of OldAssemblyNum as a new row under
        ' NewAssemblyNum in the same AssemblyMaster table. The source rows stay unchanged, so
        ' Update sends only INSERTs for the added rows, and because ItemNumber carries over, the
        ' copy keeps the original line order.
        Dim mydataset As New DataSet
        Dim MydataAdapter As New OleDb.OleDbDataAdapter
        Dim mydatarow As DataRow
        Dim mycommand As OleDb.OleDbCommand
        Dim ii As Integer
        Dim MyConnection As New OleDb.OleDbConnection(ConnectionString3)
        mycommand = New OleDb.OleDbCommand("AssemblyMaster", MyConnection)
        mycommand.Connection = MyConnection
        ' OleDb binds parameters by position, not by name, so the order of the AddWithValue calls
        ' must match the order of the ? marks, and the name given is only a label. Because the
        ' value is used with LIKE, wildcard characters in it widen the match beyond one assembly
        ' number.
        mycommand.Parameters.AddWithValue("ParentAssemblyNumber", OldAssemblyNum)
        mycommand.CommandText = "SELECT * FROM AssemblyMaster WHERE ParentAssemblyNumber LIKE ? AND OutDate IS NULL  ORDER BY ItemNumber ;"
        MydataAdapter.SelectCommand = mycommand
        mydataset.Clear()
        MydataAdapter.Fill(mydataset, "AssemblyMaster")
        'Exit if no records are found
        If mydataset.Tables("AssemblyMaster").Rows.Count <= 0 Then
            ' An empty result returns before the progress bar is touched, and nothing is written.
            Exit Sub
        End If
        Dim mycoll As DataRowCollection
        mycoll = mydataset.Tables("AssemblyMaster").Rows
        'add a new row around the data in the table
        PB.Maximum = mydataset.Tables("AssemblyMaster").Rows.Count
        PB.Visible = True
        ' The upper bound is evaluated once when the loop starts, so rows appended by mycoll.Add
        ' inside the loop are not visited. New rows go to the end, so index ii - 1 keeps pointing
        ' at original rows. Example: 3 source rows give ii = 1..3 reading rows 0..2, and the table
        ' ends with 6 rows.
        For ii = 1 To mydataset.Tables("AssemblyMaster").Rows.Count
            PB.Value = ii
            ' NewRow takes the table's schema but stays detached until it is added. Columns not
            ' assigned below keep their default value, and AutoNumber is not among the copied
            ' columns.
            mydatarow = mydataset.Tables("AssemblyMaster").NewRow
            mydatarow("ParentAssemblyNumber") = NewAssemblyNum
            ' Optional columns are copied only when CheckNull is false on the source value;
            ' otherwise the new row keeps its default.
            If Not CheckNull(mydataset.Tables("AssemblyMaster").Rows(ii - 1)("ChildPartNum")) Then mydatarow("ChildPartNum") = mydataset.Tables("AssemblyMaster").Rows(ii - 1)("ChildPartNum")
            If Not CheckNull(mydataset.Tables("AssemblyMaster").Rows(ii - 1)("Units")) Then mydatarow("Units") = mydataset.Tables("AssemblyMaster").Rows(ii - 1)("Units")
            ' Quantity, PartIsAnAssembly and ItemNumber are copied without the CheckNull test, so
            ' whatever they hold, DBNull included, goes across as it is.
            mydatarow("Quantity") = mydataset.Tables("AssemblyMaster").Rows(ii - 1)("Quantity")
            If Not CheckNull(mydataset.Tables("AssemblyMaster").Rows(ii - 1)("RefDes")) Then mydatarow("RefDes") = mydataset.Tables("AssemblyMaster").Rows(ii - 1)("RefDes")
            mydatarow("PartIsAnAssembly") = mydataset.Tables("AssemblyMaster").Rows(ii - 1)("PartIsAnAssembly")
            mydatarow("ItemNumber") = mydataset.Tables("AssemblyMaster").Rows(ii - 1)("ItemNumber")
            If Not CheckNull(mydataset.Tables("AssemblyMaster").Rows(ii - 1)("InDate")) Then mydatarow("InDate") = mydataset.Tables("AssemblyMaster").Rows(ii - 1)("InDate")
            If Not CheckNull(mydataset.Tables("AssemblyMaster").Rows(ii - 1)("OutDate")) Then mydatarow("OutDate") = mydataset.Tables("AssemblyMaster").Rows(ii - 1)("OutDate")
            If Not CheckNull(mydataset.Tables("AssemblyMaster").Rows(ii - 1)("RevLevel")) Then mydatarow("RevLevel") = mydataset.Tables("AssemblyMaster").Rows(ii - 1)("RevLevel")
            mycoll.Add(mydatarow)
        Next
        'add a commandbuilder
        Dim mycommandbuilder As New OleDb.OleDbCommandBuilder(MydataAdapter)
        ' The builder must exist before Update, because it supplies the INSERT for Added rows,
        ' derived from the SELECT * on the single AssemblyMaster table. The connection is never
        ' opened explicitly, so Fill and Update each open and close it themselves.
        MydataAdapter.Update(mydataset, "AssemblyMaster")


    End Sub

    '*********************************************************************
    Public Sub CopyAssemblyLevels(ByVal OldNum As String, ByVal NewNum As String, ByRef PB As ProgressBar)
        ' Copies each LevelMaster row whose L0 matches OldNum into a new row with L0 = NewNum,
        ' carrying L1 through L15 across where CheckNull is false. Unlike the AssemblyMaster copy
        ' there is no OutDate filter, so every matching row is duplicated.
        Dim mydataset As New DataSet
        Dim MydataAdapter As New OleDb.OleDbDataAdapter
        Dim mydatarow As DataRow
        Dim mycommand As OleDb.OleDbCommand
        Dim ii As Integer
        Dim MyConnection As New OleDb.OleDbConnection(ConnectionString3)
        mycommand = New OleDb.OleDbCommand("LevelMaster", MyConnection)
        mycommand.Parameters.AddWithValue("L0", OldNum)
        mycommand.Connection = MyConnection
        mycommand.CommandText = "SELECT  * FROM LevelMaster WHERE L0  LIKE ?"
        MydataAdapter.SelectCommand = mycommand
        mydataset.Clear()
        MydataAdapter.Fill(mydataset, "LevelMaster")
        'Exit if no records are found
        If mydataset.Tables("LevelMaster").Rows.Count = 0 Then
            Exit Sub
        End If
        Dim mycoll As DataRowCollection
        mycoll = mydataset.Tables("LevelMaster").Rows
        'add a new row around the data in the table
        PB.Maximum = mydataset.Tables("LevelMaster").Rows.Count
        PB.Visible = True
        ' The bound is evaluated once here as well, so rows added during the loop lie past the
        ' original count and are not reread.
        For ii = 1 To mydataset.Tables("LevelMaster").Rows.Count
            PB.Value = ii
            mydatarow = mydataset.Tables("LevelMaster").NewRow
            'set this assembly name number 
            mydatarow("L0") = NewNum
            ' Each level column has its own guarded copy line, so a level column added to the
            ' table is not copied unless a matching line is added here.
            If Not CheckNull(mydataset.Tables("LevelMaster").Rows(ii - 1)("L1")) Then mydatarow("L1") = mydataset.Tables("LevelMaster").Rows(ii - 1)("L1")
            If Not CheckNull(mydataset.Tables("LevelMaster").Rows(ii - 1)("L2")) Then mydatarow("L2") = mydataset.Tables("LevelMaster").Rows(ii - 1)("L2")
            If Not CheckNull(mydataset.Tables("LevelMaster").Rows(ii - 1)("L3")) Then mydatarow("L3") = mydataset.Tables("LevelMaster").Rows(ii - 1)("L3")
            If Not CheckNull(mydataset.Tables("LevelMaster").Rows(ii - 1)("L4")) Then mydatarow("L4") = mydataset.Tables("LevelMaster").Rows(ii - 1)("L4")
            If Not CheckNull(mydataset.Tables("LevelMaster").Rows(ii - 1)("L5")) Then mydatarow("L5") = mydataset.Tables("LevelMaster").Rows(ii - 1)("L5")
            If Not CheckNull(mydataset.Tables("LevelMaster").Rows(ii - 1)("L6")) Then mydatarow("L6") = mydataset.Tables("LevelMaster").Rows(ii - 1)("L6")
            If Not CheckNull(mydataset.Tables("LevelMaster").Rows(ii - 1)("L7")) Then mydatarow("L7") = mydataset.Tables("LevelMaster").Rows(ii - 1)("L7")
            If Not CheckNull(mydataset.Tables("LevelMaster").Rows(ii - 1)("L8")) Then mydatarow("L8") = mydataset.Tables("LevelMaster").Rows(ii - 1)("L8")
            If Not CheckNull(mydataset.Tables("LevelMaster").Rows(ii - 1)("L9")) Then mydatarow("L9") = mydataset.Tables("LevelMaster").Rows(ii - 1)("L9")
            If Not CheckNull(mydataset.Tables("LevelMaster").Rows(ii - 1)("L10")) Then mydatarow("L10") = mydataset.Tables("LevelMaster").Rows(ii - 1)("L10")
            If Not CheckNull(mydataset.Tables("LevelMaster").Rows(ii - 1)("L11")) Then mydatarow("L11") = mydataset.Tables("LevelMaster").Rows(ii - 1)("L11")
            If Not CheckNull(mydataset.Tables("LevelMaster").Rows(ii - 1)("L12")) Then mydatarow("L12") = mydataset.Tables("LevelMaster").Rows(ii - 1)("L12")
            If Not CheckNull(mydataset.Tables("LevelMaster").Rows(ii - 1)("L13")) Then mydatarow("L13") = mydataset.Tables("LevelMaster").Rows(ii - 1)("L13")
            If Not CheckNull(mydataset.Tables("LevelMaster").Rows(ii - 1)("L14")) Then mydatarow("L14") = mydataset.Tables("LevelMaster").Rows(ii - 1)("L14")
            If Not CheckNull(mydataset.Tables("LevelMaster").Rows(ii - 1)("L15")) Then mydatarow("L15") = mydataset.Tables("LevelMaster").Rows(ii - 1)("L15")
            'adds to the datatable
            mycoll.Add(mydatarow)
        Next
        'add a commandbuilder
        Dim mycommandbuilder As New OleDb.OleDbCommandBuilder(MydataAdapter)
        MydataAdapter.Update(mydataset, "LevelMaster")


    End Sub
    '*****************************************************************************************************
    'blank burden datatable
    '*****************************************************************************************************
    Public Function CreateBlankBurdenCostDT() As DataTable

        ' Returns a new, empty instance of the typed AssemblyBurden table on every call, so a
        ' caller can fill it without touching another caller's rows.
        Dim tmpDT As New ReportDataset.AssemblyBurdenDataTable
        Return tmpDT


    End Function

    '*************************************************************************************************
    '*************************************************************************************************
    'Remove the date in the OutDateField of the Changed Fields
    '*************************************************************************************************
    '************************************************************************************************* 
    Public Sub RemoveALLAssemblyOutDate(ByVal ParentAssemblyNumber As String, ByVal UserName As String)

        ' Despite the name, no OutDate value is cleared. Every AssemblyMaster row under
        ' ParentAssemblyNumber that has an OutDate is deleted from the database, leaving only the
        ' current rows, and the AssemblyName header for the same number is then stamped with the
        ' time and UserName.
        Dim mydataset As New DataSet
        Dim MydataAdapter As New OleDb.OleDbDataAdapter
        Dim ii As Integer
        Dim mycommand As OleDb.OleDbCommand
        Dim MyConnection As New OleDb.OleDbConnection(ConnectionString3)
        mycommand = New OleDb.OleDbCommand("AssemblyMaster", MyConnection)
        mycommand.Connection = MyConnection
        mycommand.Parameters.AddWithValue("ParentAssemblyNumber", ParentAssemblyNumber)
        mycommand.CommandText = "SELECT * FROM AssemblyMaster WHERE ParentAssemblyNumber LIKE ? AND OutDate IS NOT NULL  ORDER BY ChildPartNum ;"
        MydataAdapter.SelectCommand = mycommand
        mydataset.Clear()
        MydataAdapter.Fill(mydataset, "AssemblyMaster")
        'Exit if no records are found
        If mydataset.Tables("AssemblyMaster").Rows.Count <= 0 Then
            ' With no dated rows the method returns before the header stamp, so LastChangeDate is
            ' left as it was.
            Exit Sub
        End If
        For ii = 1 To mydataset.Tables("AssemblyMaster").Rows.Count
            ' Delete on a row loaded by Fill only marks it Deleted, and the row stays in the Rows
            ' collection until Update, so stepping forward by index skips no rows.
            mydataset.Tables("AssemblyMaster").Rows(ii - 1).Delete()
        Next
        'add a commandbuilder
        Dim mycommandbuilder As New OleDb.OleDbCommandBuilder(MydataAdapter)
        ' The builder turns each Deleted row into a DELETE statement, which needs the SELECT to
        ' return a primary key or unique column of AssemblyMaster.
        MydataAdapter.Update(mydataset, "AssemblyMaster")
        'now update the AssemblyName table
        mycommand.CommandText = "SELECT * FROM AssemblyName WHERE AssemblyNumber LIKE ? ORDER BY AssemblyNumber ;"
        MydataAdapter.SelectCommand = mycommand
        ' Clear empties the AssemblyMaster table but keeps it in the DataSet; Fill then adds a
        ' separate AssemblyName table.
        mydataset.Clear()
        MydataAdapter.Fill(mydataset, "AssemblyName")
        'Exit if no records are found
        If mydataset.Tables("AssemblyName").Rows.Count <= 0 Then
            Exit Sub
        End If
        ' Only the first matching header row is stamped; if the LIKE value matches several
        ' numbers, the other rows are left as they were.
        mydataset.Tables("AssemblyName").Rows(0).BeginEdit()
        ' Format turns Now into a string using ComputerDateFormat before it is assigned, so the
        ' stored LastChangeDate depends on that format.
        mydataset.Tables("AssemblyName").Rows(0)("LastChangeDate") = Format(Now, ComputerDateFormat)
        mydataset.Tables("AssemblyName").Rows(0)("PersonChanged") = UserName
        mydataset.Tables("AssemblyName").Rows(0).EndEdit()
        'add a commandbuilder
        Dim mycommandbuilder2 As New OleDb.OleDbCommandBuilder(MydataAdapter)
        MydataAdapter.Update(mydataset, "AssemblyName")


    End Sub
    '*************************************************************************************************
    '*************************************************************************************************
    'Renumber All Item Numbers
    '*************************************************************************************************
    '************************************************************************************************* 
    Public Sub RenumberAllItemNumbers(ByVal ParentAssemblyNumber As String, ByVal UserName As String, ByRef PB As ProgressBar)

        ' Gives every AssemblyMaster row of the assembly, dated rows included, consecutive
        ' ItemNumbers from 1 in ChildPartNum order, then records the row count as LastItemNum on
        ' the header. Example: children C, A and B with item numbers 7, 2 and 9 become A = 1, B =
        ' 2 and C = 3, with LastItemNum = 3.
        Dim mydataset As New DataSet
        Dim MydataAdapter As New OleDb.OleDbDataAdapter
        Dim ii As Integer
        Dim mycommand As OleDb.OleDbCommand
        Dim MyConnection As New OleDb.OleDbConnection(ConnectionString3)
        mycommand = New OleDb.OleDbCommand("AssemblyMaster", MyConnection)
        mycommand.Connection = MyConnection
        mycommand.Parameters.AddWithValue("ParentAssemblyNumber", ParentAssemblyNumber)
        mycommand.CommandText = "SELECT * FROM AssemblyMaster WHERE ParentAssemblyNumber LIKE ? ORDER BY ChildPartNum ;"
        MydataAdapter.SelectCommand = mycommand
        mydataset.Clear()
        MydataAdapter.Fill(mydataset, "AssemblyMaster")
        'Exit if no records are found
        Dim TotalLines As Integer
        If mydataset.Tables("AssemblyMaster").Rows.Count <= 0 Then
            Exit Sub
        Else
            ' TotalLines is the row count taken before any edits. It is declared outside the If so
            ' that it is still in scope for the header update.
            TotalLines = mydataset.Tables("AssemblyMaster").Rows.Count
        End If
        PB.Maximum = mydataset.Tables("AssemblyMaster").Rows.Count
        PB.Visible = True
        For ii = 1 To mydataset.Tables("AssemblyMaster").Rows.Count
            PB.Value = ii
            mydataset.Tables("AssemblyMaster").Rows(ii - 1).BeginEdit()
            ' ii starts at 1, so numbering is 1-based and follows the sort order of the SELECT,
            ' not the previous ItemNumber order.
            mydataset.Tables("AssemblyMaster").Rows(ii - 1)("ItemNumber") = ii
            mydataset.Tables("AssemblyMaster").Rows(ii - 1).EndEdit()
            'add a commandbuilder
            Dim mycommandbuilder2 As New OleDb.OleDbCommandBuilder(MydataAdapter)
            ' Update runs inside the loop, so each pass writes only the row edited in that pass,
            ' and a new builder is made each pass. If a pass fails, the rows before it are already
            ' renumbered in the database.
            MydataAdapter.Update(mydataset, "AssemblyMaster")
        Next
        'now update the AssemblyName table
        mycommand.CommandText = "SELECT * FROM AssemblyName WHERE AssemblyNumber LIKE ? ORDER BY AssemblyNumber ;"
        MydataAdapter.SelectCommand = mycommand
        mydataset.Clear()
        MydataAdapter.Fill(mydataset, "AssemblyName")
        'Exit if no records are found
        If mydataset.Tables("AssemblyName").Rows.Count <= 0 Then
            Exit Sub
        End If
        mydataset.Tables("AssemblyName").Rows(0).BeginEdit()
        ''lastly, set the date and user that changed it
        mydataset.Tables("AssemblyName").Rows(0)("LastChangeDate") = Format(Now, ComputerDateFormat)
        mydataset.Tables("AssemblyName").Rows(0)("PersonChanged") = UserName
        ' LastItemNum gets the number of rows renumbered, which equals the highest ItemNumber just
        ' assigned.
        mydataset.Tables("AssemblyName").Rows(0)("LastItemNum") = TotalLines


        mydataset.Tables("AssemblyName").Rows(0).EndEdit()
        'add a commandbuilder
        Dim mycommandbuilder As New OleDb.OleDbCommandBuilder(MydataAdapter)
        MydataAdapter.Update(mydataset, "AssemblyName")


    End Sub
    '*************************************************************************************************
    '*************************************************************************************************
    'Change Units
    '*************************************************************************************************
    '************************************************************************************************* 
    Public Sub ChangeAssemblyMasterUnits(ByVal ChildPartNum As String, ByVal InventoryUnits As String, ByRef PB As ProgressBar)
        ' Sets Units on every AssemblyMaster row that uses ChildPartNum, across all parent
        ' assemblies and including dated rows. Blank or whitespace-only InventoryUnits falls back
        ' to "Each": for example "  " writes "Each", while " kg " is written untrimmed.
        Dim mydataset As New DataSet
        Dim MydataAdapter As New OleDb.OleDbDataAdapter
        Dim ii As Integer
        Dim mycommand As OleDb.OleDbCommand
        Dim MyConnection As New OleDb.OleDbConnection(ConnectionString3)
        mycommand = New OleDb.OleDbCommand("AssemblyMaster", MyConnection)
        mycommand.Parameters.AddWithValue("ChildPartNum", ChildPartNum)
        mycommand.Connection = MyConnection
        ' Only three columns are loaded, and the command builder generates its UPDATE from this
        ' list alone. It needs a primary key or unique column among them, so removing columns from
        ' the list can make Update fail.
        mycommand.CommandText = "SELECT  ChildPartNum , AutoNumber , Units FROM AssemblyMaster WHERE ChildPartNum LIKE ? ORDER BY ItemNumber ;"
        MydataAdapter.SelectCommand = mycommand
        mydataset.Clear()
        MydataAdapter.Fill(mydataset, "AssemblyMaster")
        'Exit if no records are found
        If mydataset.Tables("AssemblyMaster").Rows.Count = 0 Then
            Exit Sub
        End If
        PB.Maximum = mydataset.Tables("AssemblyMaster").Rows.Count
        PB.Visible = True
        For ii = 1 To mydataset.Tables("AssemblyMaster").Rows.Count
            PB.Value = ii
            mydataset.Tables("AssemblyMaster").Rows(ii - 1).BeginEdit()
            If Len(Trim(InventoryUnits)) > 0 Then
                mydataset.Tables("AssemblyMaster").Rows(ii - 1)("Units") = InventoryUnits
            Else
                mydataset.Tables("AssemblyMaster").Rows(ii - 1)("Units") = "Each"
            End If
            mydataset.Tables("AssemblyMaster").Rows(ii - 1).EndEdit()
        Next
        'add a commandbuilder
        Dim mycommandbuilder As New OleDb.OleDbCommandBuilder(MydataAdapter)
        MydataAdapter.Update(mydataset, "AssemblyMaster")


    End Sub
    '*************************************************************************************************
    '*************************************************************************************************
    'get Revision
    '*************************************************************************************************
    '************************************************************************************************* 
    Public Function GetChildPartNumberRevision(ByVal AssemblyNum As String, ByVal ChildPartNum As String) As String

        ' Returns the trimmed RevLevel of the current row for ChildPartNum under AssemblyNum,
        ' taking the lowest ItemNumber when several rows match. An empty string comes back both
        ' when no row matches and when RevLevel is null, so a caller cannot tell those cases
        ' apart.
        Dim mydataset As New DataSet
        Dim MydataAdapter As New OleDb.OleDbDataAdapter
        Dim mycommand As OleDb.OleDbCommand
        Dim MyConnection As New OleDb.OleDbConnection(ConnectionString3)
        mycommand = New OleDb.OleDbCommand("AssemblyMaster", MyConnection)
        mycommand.Parameters.AddWithValue("ParentAssemblyNumber", AssemblyNum)
        ' The two ? marks are filled in the order the values are added: the assembly number first,
        ' then the child part number.
        mycommand.Parameters.AddWithValue("ChildPartNum", ChildPartNum)
        mycommand.Connection = MyConnection
        mycommand.CommandText = "SELECT * FROM AssemblyMaster WHERE ParentAssemblyNumber LIKE ? AND ChildPartNum LIKE ? AND OutDate IS NULL  ORDER BY ItemNumber ;"
        MydataAdapter.SelectCommand = mycommand
        mydataset.Clear()
        MydataAdapter.Fill(mydataset, "AssemblyMaster")
        If mydataset.Tables("AssemblyMaster").Rows.Count <= 0 Then
            Return ""
        End If
        If Not CheckNull(mydataset.Tables("AssemblyMaster").Rows(0)("RevLevel")) Then
            Return Trim(CType(mydataset.Tables("AssemblyMaster").Rows(0)("RevLevel"), String))
        End If
        Return ""
    End Function
    '*************************************************************************************************
    '*************************************************************************************************
    'Change All Assemblys as Revision
    '*************************************************************************************************
    '************************************************************************************************* 
    Public Function ChangeALLChildPartNumRevNumbers(ByVal ChildAssyNum As String, ByVal RevNum As String, ByRef PB As ProgressBar) As String

        ' For every current AssemblyMaster row that uses ChildAssyNum, writes RevNum as the
        ' revision unless the parent assembly is released. Rows with released parents are left
        ' unchanged and are listed in the returned text instead.
        Dim mydataset As New DataSet
        Dim MydataAdapter As New OleDb.OleDbDataAdapter
        ' ReturnString starts as Nothing. When rows exist but no parent is released it is never
        ' assigned, so the function returns Nothing, whereas the no-rows exit returns "".
        Dim ReturnString As String
        Dim ii As Integer
        Dim mycommand As OleDb.OleDbCommand
        Dim MyConnection As New OleDb.OleDbConnection(ConnectionString3)
        mycommand = New OleDb.OleDbCommand("AssemblyMaster", MyConnection)
        mycommand.Connection = MyConnection
        mycommand.Parameters.AddWithValue("ChildPartNum", ChildAssyNum)
        ' The LEFT OUTER JOIN keeps child rows whose parent has no AssemblyName row. For those
        ' rows Released comes back null, and the row is treated as unreleased and updated.
        mycommand.CommandText = "SELECT AssemblyMaster.ChildPartNum , AssemblyMaster.ParentAssemblyNumber  , AssemblyMaster.OutDate , AssemblyMaster.AutoNumber , AssemblyMaster.RevLevel , AssemblyName.AssemblyNumber , AssemblyName.Released , AssemblyName.AssemblyName FROM AssemblyMaster LEFT OUTER JOIN AssemblyName ON AssemblyMaster.ParentAssemblyNumber = AssemblyName.AssemblyNumber Where AssemblyMaster.ChildPartNum LIKE ? AND AssemblyMaster.OutDate IS NULL  ORDER BY AssemblyMaster.ChildPartNum ;"
        MydataAdapter.SelectCommand = mycommand
        mydataset.Clear()
        MydataAdapter.Fill(mydataset, "AssemblyMaster")
        'Exit if no records are found
        If mydataset.Tables("AssemblyMaster").Rows.Count = 0 Then
            Return ""
        End If
        'add a new row around the data in the table
        PB.Maximum = mydataset.Tables("AssemblyMaster").Rows.Count
        PB.Visible = True
        For ii = 1 To mydataset.Tables("AssemblyMaster").Rows.Count
            PB.Value = ii
            ' Released is tested for null first, because comparing DBNull with True would throw;
            ' AndAlso stops before the comparison runs.
            If Not CheckNull(mydataset.Tables("AssemblyMaster").Rows(ii - 1)("Released")) AndAlso mydataset.Tables("AssemblyMaster").Rows(ii - 1)("Released") = True Then
                ' Each released parent adds one line: the number, four spaces and the name, ended
                ' by vbCr. Example: parents P1 (released, name "Frame") and P2 (unreleased) with
                ' RevNum " B " set P2's row to "B" and return "P1    Frame" followed by vbCr.
                ReturnString = ReturnString & mydataset.Tables("AssemblyMaster").Rows(ii - 1)("AssemblyNumber") & "    " & mydataset.Tables("AssemblyMaster").Rows(ii - 1)("AssemblyName") & vbCr
            Else
                mydataset.Tables("AssemblyMaster").Rows(ii - 1).BeginEdit()
                ' With a blank RevNum no column is assigned, so the row stays unchanged and Update
                ' sends nothing for it.
                If Len(Trim(RevNum)) > 0 Then
                    mydataset.Tables("AssemblyMaster").Rows(ii - 1)("RevLevel") = Trim(RevNum)
                End If
                mydataset.Tables("AssemblyMaster").Rows(ii - 1).EndEdit()
            End If
        Next
        Dim mycommandbuilder As New OleDb.OleDbCommandBuilder(MydataAdapter)
        ' The SELECT joins two tables, so the command builder cannot produce an UPDATE from it.
        ' This hand-written command is used instead; it changes only RevLevel and finds the row by
        ' AutoNumber.
        MydataAdapter.UpdateCommand = New OleDb.OleDbCommand("UPDATE AssemblyMaster SET RevLevel = ? WHERE AutoNumber = ?", MyConnection)
        ' The parameters bind by position, so RevLevel must be added before AutoNumber to match
        ' the two ? marks. The source column names make each value come from the edited row.
        MydataAdapter.UpdateCommand.Parameters.Add("RevLevel", OleDb.OleDbType.VarWChar, 0, "RevLevel")
        MydataAdapter.UpdateCommand.Parameters.Add("AutoNumber", OleDb.OleDbType.Integer, 0, "AutoNumber")
        MydataAdapter.Update(mydataset, "AssemblyMaster")
        Return ReturnString

    End Function
    '*************************************************************************************************
    '*************************************************************************************************
    'Torvono Check
    '*************************************************************************************************
    '************************************************************************************************* 
    Public Sub Torvono_Check(ByVal AssyNum As String)

        ' Sets AssemblyType to "Out Sourced" on the first AssemblyName row matching AssyNum. When
        ' nothing matches, Update still runs but finds no changed rows and writes nothing.
        Dim mydataset As New DataSet
        Dim MydataAdapter As New OleDb.OleDbDataAdapter
        Dim mycommand As OleDb.OleDbCommand
        Dim MyConnection As New OleDb.OleDbConnection(ConnectionString3)
        mycommand = New OleDb.OleDbCommand("AssemblyName", MyConnection)
        mycommand.Connection = MyConnection
        mycommand.Parameters.AddWithValue("AssemblyNumber", AssyNum)
        mycommand.CommandText = "SELECT * FROM AssemblyName WHERE AssemblyNumber LIKE ? ORDER BY AssemblyNumber " & ";"
        MydataAdapter.SelectCommand = mycommand
        mydataset.Clear()
        MydataAdapter.Fill(mydataset, "AssemblyName")
        If mydataset.Tables("AssemblyName").Rows.Count > 0 Then
            mydataset.Tables("AssemblyName").Rows(0).BeginEdit()
            mydataset.Tables("AssemblyName").Rows(0)("AssemblyType") = "Out Sourced"
            mydataset.Tables("AssemblyName").Rows(0).EndEdit()
        End If
        'add a commandbuilder
        Dim mycommandbuilder As New OleDb.OleDbCommandBuilder(MydataAdapter)
        MydataAdapter.Update(mydataset, "AssemblyName")


    End Sub
    '*************************************************************************************************
    '*************************************************************************************************
    'Edit Assembly Revision of a Child Part Only
    'Edit an Individual Child Part Revision if passed
    '*************************************************************************************************
    '************************************************************************************************* 
    Public Sub EditAssemblyPartRev(ByVal ParentAssemblyNumber As String, ByVal ChildPartNum As String, ByVal UserName As String, ByVal RevLevel As String)

        ' Writes a trimmed RevLevel onto the first current row for ChildPartNum under
        ' ParentAssemblyNumber, then stamps the parent's AssemblyName header. If no current row
        ' matches, nothing is written, the header included; a blank RevLevel changes no row but
        ' still stamps the header.
        Dim mydataset As New DataSet
        Dim MydataAdapter As New OleDb.OleDbDataAdapter
        Dim mycommand As OleDb.OleDbCommand
        Dim MyConnection As New OleDb.OleDbConnection(ConnectionString3)
        mycommand = New OleDb.OleDbCommand("AssemblyMaster", MyConnection)
        mycommand.Connection = MyConnection
        mycommand.Parameters.AddWithValue("ParentAssemblyNumber", ParentAssemblyNumber)
        mycommand.Parameters.AddWithValue("ChildPartNum", ChildPartNum)
        mycommand.CommandText = "SELECT * FROM AssemblyMaster WHERE ParentAssemblyNumber LIKE ? AND ChildPartNum LIKE ? AND OutDate IS NULL  ORDER BY ChildPartNum ;"
        MydataAdapter.SelectCommand = mycommand
        mydataset.Clear()
        MydataAdapter.Fill(mydataset, "AssemblyMaster")
        If mydataset.Tables("AssemblyMaster").Rows.Count > 0 Then
            mydataset.Tables("AssemblyMaster").Rows(0).BeginEdit()
            If Len(Trim(RevLevel)) > 0 Then
                mydataset.Tables("AssemblyMaster").Rows(0)("RevLevel") = Trim(RevLevel)
            End If
            mydataset.Tables("AssemblyMaster").Rows(0).EndEdit()
            'add a commandbuilder
            Dim mycommandbuilder As New OleDb.OleDbCommandBuilder(MydataAdapter)
            MydataAdapter.Update(mydataset, "AssemblyMaster")
            'now time to record the name table
            mycommand.Parameters.Clear()
            mycommand.Parameters.AddWithValue("AssemblyNumber", ParentAssemblyNumber)
            mycommand.CommandText = "SELECT * FROM AssemblyName WHERE AssemblyNumber LIKE ? ORDER BY AssemblyNumber ;"
            MydataAdapter.SelectCommand = mycommand
            mydataset.Clear()
            MydataAdapter.Fill(mydataset, "AssemblyName")
            If mydataset.Tables("AssemblyName").Rows.Count > 0 Then
                mydataset.Tables("AssemblyName").Rows(0).BeginEdit()
                ''lastly, set the date and user that changed it
                mydataset.Tables("AssemblyName").Rows(0)("LastChangeDate") = Format(Now, ComputerDateFormat)
                mydataset.Tables("AssemblyName").Rows(0)("PersonChanged") = UserName
                mydataset.Tables("AssemblyName").Rows(0).EndEdit()
                'add a commandbuilder
                Dim mycommandbuilder2 As New OleDb.OleDbCommandBuilder(MydataAdapter)
                MydataAdapter.Update(mydataset, "AssemblyName")
            End If
        End If



    End Sub

End Class  ' Class

''' <summary>
''' AssemblyReleasedInfo declares no members, so it carries no data or behaviour of its own.
''' </summary>
Public Class AssemblyReleasedInfo


End Class  ' Class
End Namespace  ' Namespace
