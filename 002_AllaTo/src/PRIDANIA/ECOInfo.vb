Imports System.Data
Imports System.Data.OleDb


Namespace PRIDANIA
    ''' <summary>
    ''' Each member except CreateBlankDT builds a fresh OleDbConnection from ConnectionString3 and
    ''' loads rows into a new DataSet through an OleDbDataAdapter. For writes, it edits that
    ''' in-memory table and lets an OleDbCommandBuilder generate the INSERT, UPDATE or DELETE that
    ''' Update sends back. Fill and Update open a closed connection themselves and close it again
    ''' afterwards, so no member opens one explicitly. The text passed to each OleDbCommand
    ''' constructor is replaced by the later CommandText assignment, so only the assigned SELECT is
    ''' run.
    ''' </summary>
    Public Class ECOInfo

        ''' <summary>
        ''' Renames a stock number on every ECOChangeItems row whose StockNum equals OldNum. Unlike
        ''' the sibling methods it compares with = rather than LIKE, so any wildcard characters in
        ''' OldNum are matched literally and only exact values are changed.
        ''' </summary>
        Public Sub ChangeECOChangeItemsStockNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
            Dim MyDa As New OleDbDataAdapter
            Dim MyFullDs As New DataSet
            Dim MyFullCnn As OleDbConnection = New OleDbConnection(ConnectionString3)
            Dim MyFullCmd As OleDbCommand = New OleDbCommand("ECOChangeItems", MyFullCnn)
            Dim SearchString As String
            ' If maps Nothing to an empty string so the bound parameter always has a value; an
            ' empty or Nothing OldNum then matches only rows whose StockNum is itself an empty
            ' string.
            SearchString = If(OldNum, "")

            MyFullCmd.Connection = MyFullCnn
            ' Only AutoNumber and StockNum are selected, so the generated UPDATE can change
            ' nothing but StockNum. The command builder needs key column information among the
            ' selected columns to write that UPDATE; without it, Update throws instead of saving.
            MyFullCmd.CommandText = "SELECT AutoNumber, StockNum    FROM ECOChangeItems WHERE StockNum  = ?"
            ' OleDb binds ? placeholders by position, not by name, so "@SearchString" is only a
            ' label; what matters is that exactly one parameter is added for each ? in order.
            MyFullCmd.Parameters.AddWithValue("@SearchString", SearchString)
            MyDa.SelectCommand = MyFullCmd
            ' Clear on a brand-new DataSet has nothing to remove; Fill then creates the table
            ' under the name given as its second argument, and every later lookup uses that same
            ' name.
            MyFullDs.Clear()
            'Load dataset
            MyDa.Fill(MyFullDs, "ECOChangeItems")

            ' With no matching rows there is nothing to change, so the method returns before the
            ' command builder is created or Update is called.
            If MyFullDs.Tables("ECOChangeItems").Rows.Count = 0 Then Exit Sub

            'modify ECO change items 
            Dim i As Integer
            ' The counter runs from 1 to Count and Rows(i - 1) turns it into a zero-based index;
            ' with three matches, rows 0, 1 and 2 are edited, and each becomes RowState Modified
            ' after EndEdit.
            For i = 1 To MyFullDs.Tables("ECOChangeItems").Rows.Count
                MyFullDs.Tables("ECOChangeItems").Rows(i - 1).BeginEdit()
                MyFullDs.Tables("ECOChangeItems").Rows(i - 1).Item("StockNum") = NewNum
                MyFullDs.Tables("ECOChangeItems").Rows(i - 1).EndEdit()
            Next i


            ' The builder must exist before Update: it attaches to the adapter and supplies the
            ' UPDATE derived from the SELECT above. Update then sends one UPDATE per Modified row
            ' and skips unchanged ones.
            Dim MyFullCb As OleDbCommandBuilder = New OleDbCommandBuilder(MyDa)
            MyDa.Update(MyFullDs, "ECOChangeItems")
        End Sub
        ''' <summary>
        ''' Performs the same rewrite as ChangeECOChangeItemsStockNum, but on AssemblyNum and
        ''' matched with LIKE. A pattern in OldNum can therefore move items from several assembly
        ''' numbers to the single value NewNum in one call.
        ''' </summary>
        Public Sub ChangeECOChangeAssyNum(ByVal OldNum As String, ByVal NewNum As String)
            Dim MyDa As New OleDbDataAdapter
            Dim MyFullDs As New DataSet
            Dim MyFullCnn As OleDbConnection = New OleDbConnection(ConnectionString3)
            Dim MyFullCmd As OleDbCommand = New OleDbCommand("ECOChangeItems", MyFullCnn)
            Dim SearchString As String
            SearchString = If(OldNum, "")

            MyFullCmd.Connection = MyFullCnn
            ' Only AutoNumber and AssemblyNum are in the select list, so the generated UPDATE
            ' writes back AssemblyNum alone.
            MyFullCmd.CommandText = "SELECT AutoNumber, AssemblyNum   FROM ECOChangeItems WHERE AssemblyNum  LIKE ?"
            MyFullCmd.Parameters.AddWithValue("@SearchString", SearchString)
            MyDa.SelectCommand = MyFullCmd
            MyFullDs.Clear()
            'Load dataset
            MyDa.Fill(MyFullDs, "ECOChangeItems")

            If MyFullDs.Tables("ECOChangeItems").Rows.Count = 0 Then Exit Sub

            'modify ECO change items 
            Dim i As Integer
            ' Same 1-based counter over zero-based rows as above; every row the LIKE matched
            ' receives the same NewNum.
            For i = 1 To MyFullDs.Tables("ECOChangeItems").Rows.Count
                MyFullDs.Tables("ECOChangeItems").Rows(i - 1).BeginEdit()
                MyFullDs.Tables("ECOChangeItems").Rows(i - 1).Item("AssemblyNum") = NewNum
                MyFullDs.Tables("ECOChangeItems").Rows(i - 1).EndEdit()
            Next i


            Dim MyFullCb As OleDbCommandBuilder = New OleDbCommandBuilder(MyDa)
            MyDa.Update(MyFullDs, "ECOChangeItems")
        End Sub
        ''' <summary>
        ''' Rewrites AssemblyNum on matching ECOControl headers, and AssemblyType as well when
        ''' AssyType is not blank. A blank or Nothing AssyType leaves each stored type as it was,
        ''' because Len(Trim(Nothing)) is 0.
        ''' </summary>
        Public Sub ChangeECOControlAssyNum(ByVal OldNum As String, ByVal NewNum As String, ByVal AssyType As String)
            Dim MyDa As New OleDbDataAdapter
            Dim MyFullDs As New DataSet
            Dim MyFullCnn As OleDbConnection = New OleDbConnection(ConnectionString3)
            Dim MyFullCmd As OleDbCommand = New OleDbCommand("ECOControl", MyFullCnn)
            Dim SearchString As String
            SearchString = If(OldNum, "")

            MyFullCmd.Connection = MyFullCnn
            ' AssemblyType is selected alongside AssemblyNum so the optional type change below has
            ' a column to write into and appears in the generated UPDATE.
            MyFullCmd.CommandText = "SELECT AutoNumber, AssemblyNum , AssemblyType    FROM ECOControl WHERE AssemblyNum  LIKE ?"
            MyFullCmd.Parameters.AddWithValue("@SearchString", SearchString)
            MyDa.SelectCommand = MyFullCmd
            MyFullDs.Clear()
            'Load dataset
            MyDa.Fill(MyFullDs, "ECOControl")

            If MyFullDs.Tables("ECOControl").Rows.Count = 0 Then Exit Sub

            'modify ECO change items 
            Dim i As Integer
            For i = 1 To MyFullDs.Tables("ECOControl").Rows.Count
                MyFullDs.Tables("ECOControl").Rows(i - 1).BeginEdit()
                MyFullDs.Tables("ECOControl").Rows(i - 1).Item("AssemblyNum") = NewNum
                ' With AssyType "  " the trimmed length is 0 and only AssemblyNum changes; with
                ' AssyType "PCB" both columns are set on every matched row.
                If Len(Trim(AssyType)) > 0 Then MyFullDs.Tables("ECOControl").Rows(i - 1).Item("AssemblyType") = AssyType
                MyFullDs.Tables("ECOControl").Rows(i - 1).EndEdit()
            Next i


            Dim MyFullCb As OleDbCommandBuilder = New OleDbCommandBuilder(MyDa)
            MyDa.Update(MyFullDs, "ECOControl")
        End Sub
        ''' <summary>
        ''' Returns the ECOControl rows whose EcoNum matches via LIKE, in a table named
        ''' "ECOControl". When nothing matches, the table is still present with its columns and zero
        ''' rows, so callers can test Rows.Count instead of checking for a missing table.
        ''' </summary>
        Public Function GetInfo(ByVal EcoNum As String) As DataSet
            Dim MyDa As New OleDbDataAdapter
            Dim MyFullDs As New DataSet
            Dim MyFullCnn As OleDbConnection = New OleDbConnection(ConnectionString3)
            Dim MyFullCmd As OleDbCommand = New OleDbCommand("ECOControl", MyFullCnn)
            Dim SearchString As String
            SearchString = If(EcoNum, "")

            MyFullCmd.Connection = MyFullCnn
            MyFullCmd.CommandText = "SELECT * FROM ECOControl WHERE EcoNum  LIKE ?"
            MyFullCmd.Parameters.AddWithValue("@SearchString", SearchString)
            MyDa.SelectCommand = MyFullCmd
            MyFullDs.Clear()
            'Load dataset
            MyDa.Fill(MyFullDs, "ECOControl")

            Return MyFullDs

        End Function
        ''' <summary>
        ''' Returns True when at least one ECOControl row matches EcoNum. Because LIKE is used, an
        ''' argument holding wildcard characters reports True when any ECO fits the pattern, not
        ''' only an identical number.
        ''' </summary>
        Public Function CheckForDupECONum(ByVal EcoNum As String) As Boolean
            Dim MyDa As New OleDbDataAdapter
            Dim MyFullDs As New DataSet
            Dim MyFullCnn As OleDbConnection = New OleDbConnection(ConnectionString3)
            Dim MyFullCmd As OleDbCommand = New OleDbCommand("ECOControl", MyFullCnn)
            Dim SearchString As String
            SearchString = If(EcoNum, "")

            MyFullCmd.Connection = MyFullCnn
            MyFullCmd.CommandText = "SELECT * FROM ECOControl WHERE EcoNum  LIKE ?"
            MyFullCmd.Parameters.AddWithValue("@SearchString", SearchString)
            MyDa.SelectCommand = MyFullCmd
            MyFullDs.Clear()
            'Load dataset
            MyDa.Fill(MyFullDs, "ECOControl")
            If MyFullDs.Tables("ECOControl").Rows.Count > 0 Then
                CheckForDupECONum = True
            Else
                CheckForDupECONum = False
            End If
        End Function

        ''' <summary>
        ''' Copies the AssemblyName record for AssyNum into ReleasedAssemblyName as a new row
        ''' stamped with ReleaseRev. When AssyNum has no AssemblyName record, nothing is loaded from
        ''' the released table and nothing is written.
        ''' </summary>
        Public Sub CreateReleasedAssemblyNameInfo(ByVal AssyNum As String, ByVal ReleaseRev As String)
            Dim MyFullDa As New OleDbDataAdapter
            Dim MyFullDs As New DataSet
            Dim MyFullCnn As OleDbConnection = New OleDbConnection(ConnectionString3)
            Dim MyFullCmd As OleDbCommand = New OleDbCommand("AssemblyName", MyFullCnn)

            Dim MyDa1 As New OleDbDataAdapter
            Dim MyDs1 As New DataSet
            Dim MyCmd1 As OleDbCommand
            Dim MyCnn1 As OleDbConnection = New OleDbConnection(ConnectionString3)
            MyCmd1 = New OleDbCommand("ReleasedAssemblyName", MyCnn1)
            Dim SearchString As String
            SearchString = If(AssyNum, "")

            MyFullCmd.Connection = MyFullCnn
            MyFullCmd.CommandText = "SELECT * FROM AssemblyName WHERE AssemblyNumber  LIKE ?"
            MyFullCmd.Parameters.AddWithValue("@SearchString", SearchString)
            MyFullDa.SelectCommand = MyFullCmd
            MyFullDs.Clear()
            'Load dataset
            MyFullDa.Fill(MyFullDs, "AssemblyName")
            ' Only Rows(0) is read below, so if the LIKE pattern matches several assemblies, only
            ' the first row returned is copied.
            If MyFullDs.Tables("AssemblyName").Rows.Count > 0 Then
                MyCmd1.Connection = MyCnn1
                ' The existing released rows for the assembly are loaded only to give NewRow the
                ' ReleasedAssemblyName schema and the builder a table to work against. They are
                ' never edited, so Update inserts just the new row and earlier releases stay as
                ' they are.
                MyCmd1.CommandText = "SELECT * FROM ReleasedAssemblyName WHERE AssemblyNumber  LIKE ?"
                MyCmd1.Parameters.AddWithValue("@SearchString", SearchString)
                MyDa1.SelectCommand = MyCmd1
                MyDs1.Clear()
                'Load dataset
                MyDa1.Fill(MyDs1, "ReleasedAssemblyName")
                Dim MyRows1 As DataRowCollection
                Dim MyRow As DataRow

                MyRows1 = MyDs1.Tables("ReleasedAssemblyName").Rows
                ' Columns guarded by CheckNull are copied only when CheckNull returns False.
                ' LastItemNum, LaborHrs, Released, OffsetDays, DropShip and OpenForEdit are copied
                ' unconditionally, so their source value passes straight through whatever it
                ' holds.
                MyRow = MyDs1.Tables("ReleasedAssemblyName").NewRow()

                'write the info for the new released assembly name
                If Not (CheckNull(MyFullDs.Tables("AssemblyName").Rows(0).Item("AssemblyNumber"))) Then _
                MyRow("AssemblyNumber") = MyFullDs.Tables("AssemblyName").Rows(0).Item("AssemblyNumber")
                If Not (CheckNull(MyFullDs.Tables("AssemblyName").Rows(0).Item("AssemblyName"))) Then _
                MyRow("AssemblyName") = MyFullDs.Tables("AssemblyName").Rows(0).Item("AssemblyName")
                MyRow("LastItemNum") = MyFullDs.Tables("AssemblyName").Rows(0).Item("LastItemNum")
                MyRow("LaborHrs") = MyFullDs.Tables("AssemblyName").Rows(0).Item("LaborHrs")
                ' ReleaseRev goes into RevNum here and into ReleaseRev further down, both behind
                ' the same CheckNull test, so the two columns of the new row are either equal or
                ' both left unset.
                If Not (CheckNull(ReleaseRev)) Then MyRow("RevNum") = ReleaseRev
                If Not (CheckNull(MyFullDs.Tables("AssemblyName").Rows(0).Item("AssemblyType"))) Then _
                MyRow("AssemblyType") = MyFullDs.Tables("AssemblyName").Rows(0).Item("AssemblyType")

                If Not (CheckNull(MyFullDs.Tables("AssemblyName").Rows(0).Item("LastChangeDate"))) Then _
                MyRow("LastChangeDate") = MyFullDs.Tables("AssemblyName").Rows(0).Item("LastChangeDate")
                If Not (CheckNull(MyFullDs.Tables("AssemblyName").Rows(0).Item("PersonChanged"))) Then _
                MyRow("PersonChanged") = MyFullDs.Tables("AssemblyName").Rows(0).Item("PersonChanged")
                MyRow("Released") = MyFullDs.Tables("AssemblyName").Rows(0).Item("Released")
                If Not (CheckNull(MyFullDs.Tables("AssemblyName").Rows(0).Item("ReleasedDate"))) Then _
                MyRow("ReleasedDate") = MyFullDs.Tables("AssemblyName").Rows(0).Item("ReleasedDate")
                MyRow("OffsetDays") = MyFullDs.Tables("AssemblyName").Rows(0).Item("OffsetDays")
                MyRow("DropShip") = MyFullDs.Tables("AssemblyName").Rows(0).Item("DropShip")
                MyRow("OpenForEdit") = MyFullDs.Tables("AssemblyName").Rows(0).Item("OpenForEdit")
                If Not (CheckNull(ReleaseRev)) Then MyRow("ReleaseRev") = ReleaseRev

                ' Adding the row gives it RowState Added, and that state is what makes Update
                ' issue an INSERT for it while the loaded rows produce no command.
                MyRows1.Add(MyRow)

                'Create a command builder and pass the
                Dim MyCb1 As OleDbCommandBuilder = New OleDbCommandBuilder(MyDa1)
                'Update the data
                MyDa1.Update(MyDs1, "ReleasedAssemblyName")
            End If
        End Sub
        ''' <summary>
        ''' Copies every AssemblyMaster line whose ParentAssemblyNumber matches AssyNum into
        ''' ReleasedAssemblyMaster, one new row per source row, each stamped with ReleaseRev. PB
        ''' reports progress over the source rows, and nothing happens when no line matches.
        ''' </summary>
        Public Sub CreateReleasedAssemblyMasterInfo(ByVal AssyNum As String, ByVal ReleaseRev As String, ByRef PB As System.Windows.Forms.ProgressBar)
            Dim MyFullDa As New OleDbDataAdapter
            Dim MyFullDs As New DataSet
            Dim MyFullCnn As OleDbConnection = New OleDbConnection(ConnectionString3)
            Dim MyFullCmd As OleDbCommand = New OleDbCommand("AssemblyMaster", MyFullCnn)
            Dim MyDa1 As New OleDbDataAdapter
            Dim MyDs1 As New DataSet
            Dim MyCmd1 As OleDbCommand
            Dim MyCnn1 As OleDbConnection = New OleDbConnection(ConnectionString3)
            ' MyCmd1's constructor names ReleasedAssemblyName, but the CommandText set inside the
            ' If selects from ReleasedAssemblyMaster, and that is the table actually filled and
            ' updated.
            MyCmd1 = New OleDbCommand("ReleasedAssemblyName", MyCnn1)
            Dim SearchString As String
            SearchString = If(AssyNum, "")

            MyFullCmd.Connection = MyFullCnn
            MyFullCmd.CommandText = "SELECT * FROM AssemblyMaster WHERE ParentAssemblyNumber  LIKE ?"
            MyFullCmd.Parameters.AddWithValue("@SearchString", SearchString)
            MyFullDa.SelectCommand = MyFullCmd
            MyFullDs.Clear()
            'Load dataset
            MyFullDa.Fill(MyFullDs, "AssemblyMaster")

            If MyFullDs.Tables("AssemblyMaster").Rows.Count > 0 Then
                MyCmd1.Connection = MyCnn1
                MyCmd1.CommandText = "SELECT * FROM ReleasedAssemblyMaster WHERE ParentAssemblyNumber  LIKE ?"
                MyCmd1.Parameters.AddWithValue("@SearchString", SearchString)
                MyDa1.SelectCommand = MyCmd1
                MyDs1.Clear()
                'Load dataset
                MyDa1.Fill(MyDs1, "ReleasedAssemblyMaster")
                Dim MyRows As DataRowCollection
                Dim MyRow As DataRow

                MyRows = MyDs1.Tables("ReleasedAssemblyMaster").Rows
                ' Maximum equals the row count and Value runs from 1 to that count, so with 40
                ' lines the bar ends exactly full at 40. PB is left visible when the method
                ' returns.
                PB.Maximum = MyFullDs.Tables("AssemblyMaster").Rows.Count
                PB.Visible = True
                Dim i As Integer
                For i = 1 To MyFullDs.Tables("AssemblyMaster").Rows.Count
                    PB.Value = i
                    MyRow = MyDs1.Tables("ReleasedAssemblyMaster").NewRow()

                    'write the mastre info for the new released assembly name
                    'the info is from the master
                    If Not (CheckNull(MyFullDs.Tables("AssemblyMaster").Rows(i - 1).Item("ParentAssemblyNumber"))) Then _
                    MyRow("ParentAssemblyNumber") = MyFullDs.Tables("AssemblyMaster").Rows(i - 1).Item("ParentAssemblyNumber")
                    If Not (CheckNull(MyFullDs.Tables("AssemblyMaster").Rows(i - 1).Item("ChildPartNum"))) Then _
                    MyRow("ChildPartNum") = MyFullDs.Tables("AssemblyMaster").Rows(i - 1).Item("ChildPartNum")
                    If Not (CheckNull(MyFullDs.Tables("AssemblyMaster").Rows(i - 1).Item("Units"))) Then _
                    MyRow("Units") = MyFullDs.Tables("AssemblyMaster").Rows(i - 1).Item("Units")
                    ' Quantity, PartIsAnAssembly and ItemNumber are copied without the CheckNull
                    ' test, so their source values pass through unchanged.
                    MyRow("Quantity") = MyFullDs.Tables("AssemblyMaster").Rows(i - 1).Item("Quantity")
                    If Not (CheckNull(MyFullDs.Tables("AssemblyMaster").Rows(i - 1).Item("RefDes"))) Then _
                    MyRow("RefDes") = MyFullDs.Tables("AssemblyMaster").Rows(i - 1).Item("RefDes")
                    MyRow("PartIsAnAssembly") = MyFullDs.Tables("AssemblyMaster").Rows(i - 1).Item("PartIsAnAssembly")
                    MyRow("ItemNumber") = MyFullDs.Tables("AssemblyMaster").Rows(i - 1).Item("ItemNumber")
                    If Not (CheckNull(MyFullDs.Tables("AssemblyMaster").Rows(i - 1).Item("InDate"))) Then _
                    MyRow("InDate") = MyFullDs.Tables("AssemblyMaster").Rows(i - 1).Item("InDate")
                    If Not (CheckNull(MyFullDs.Tables("AssemblyMaster").Rows(i - 1).Item("OutDate"))) Then _
                    MyRow("OutDate") = MyFullDs.Tables("AssemblyMaster").Rows(i - 1).Item("OutDate")
                    If Not (CheckNull(MyFullDs.Tables("AssemblyMaster").Rows(i - 1).Item("RevLevel"))) Then _
                    MyRow("RevLevel") = MyFullDs.Tables("AssemblyMaster").Rows(i - 1).Item("RevLevel")
                    ' ReleaseRev is tested here with Len(Trim()) rather than CheckNull; a blank or
                    ' Nothing ReleaseRev leaves the column unset on every copied row.
                    If Len(Trim(ReleaseRev)) > 0 Then MyRow("ReleaseRev") = ReleaseRev

                    ' Nothing reaches the database until the single Update after the loop. That
                    ' Update sends one INSERT per added row in order and stops at the first one
                    ' that fails.
                    MyRows.Add(MyRow)

                Next i
                'Create a command builder and pass the
                Dim MyCb1 As OleDbCommandBuilder = New OleDbCommandBuilder(MyDa1)
                'Update the data
                MyDa1.Update(MyDs1, "ReleasedAssemblyMaster")
            End If
        End Sub


        ''' <summary>
        ''' Builds an empty instance of the typed ReportDataset.ECOInfoDataTable without touching
        ''' the database.
        ''' </summary>
        Public Function CreateBlankDT() As DataTable
            Dim MyDT As DataTable = New ReportDataset.ECOInfoDataTable
            Return MyDT
        End Function
        ''' <summary>
        ''' Returns a DataSet whose ECOChangeItems table carries that table's columns. Rows come
        ''' back only if some EcoNum matches the fixed literal used as the filter.
        ''' </summary>
        Public Function GetEmptyDataset() As DataSet
            Dim MyDa As New OleDbDataAdapter
            Dim MyFullDs As New DataSet
            Dim MyFullCnn As OleDbConnection = New OleDbConnection(ConnectionString3)
            Dim MyFullCmd As OleDbCommand = New OleDbCommand("ECOChangeItems", MyFullCnn)
            Dim SearchString As String
            ' The value is wrapped in single quotes because it is concatenated directly into the
            ' SQL text rather than bound to a ? parameter.
            SearchString = "'" & "-------ECO-------" & "'"

            MyFullCmd.Connection = MyFullCnn
            MyFullCmd.CommandText = "SELECT * FROM ECOChangeItems WHERE EcoNum  LIKE " & SearchString
            MyDa.SelectCommand = MyFullCmd
            MyFullDs.Clear()
            'Load dataset
            MyDa.Fill(MyFullDs, "ECOChangeItems")

            Return MyFullDs
        End Function
        ''' <summary>
        ''' Runs one of several ECO searches chosen by SearchWhat and returns the result in a table
        ''' named "ECOControl". KeySearch feeds the LIKE ? where a case has one. StartDate and
        ''' EndDate are spliced between # delimiters, so they must be text the provider reads as
        ''' dates. OrderByStr is appended after ORDER BY unchanged, so it must name columns present
        ''' in that case's result.
        ''' </summary>
        Public Function GetSearchInfo(ByVal KeySearch As String, ByVal SearchWhat As String, ByVal StartDate As String, ByVal EndDate As String, ByVal OrderByStr As String) As DataSet
            Dim MyDa As New OleDbDataAdapter
            Dim MyFullDs As New DataSet

            Dim MyFullCnn As OleDbConnection = New OleDbConnection(ConnectionString3)
            Dim MyFullCmd As OleDbCommand = New OleDbCommand("ECOControl", MyFullCnn)
            Dim boolState As Boolean

            MyFullCmd.Connection = MyFullCnn
            ' A SearchWhat value not listed here matches no case and leaves the command with the
            ' "ECOControl" text given to its constructor. Each listed case adds exactly as many
            ' parameters as its SQL has ? marks.
            Select Case SearchWhat
                Case "EcoNum"
                    'ECONum
                    MyFullCmd.CommandText = "SELECT * FROM ECOControl WHERE EcoNum  LIKE ? ORDER BY " & OrderByStr & " ; "
                    MyFullCmd.Parameters.AddWithValue("@KeySearch", KeySearch)
                Case "AssyNum"
                    'AssemblyNum
                    MyFullCmd.CommandText = "SELECT * FROM ECOControl WHERE AssemblyNum  LIKE ? ORDER BY " & OrderByStr & " ; "
                    MyFullCmd.Parameters.AddWithValue("@KeySearch", KeySearch)
                ' Combines the assembly pattern with an inclusive date range on DateCreated, the
                ' column CreateNewECOControlItem fills when a header is made.
                Case "AssyNumDates"
                    'AssemblyNum and dates
                    MyFullCmd.CommandText = "SELECT * FROM ECOControl WHERE AssemblyNum  LIKE ? AND DateCreated  Between #" _
                                   & StartDate & "# And  #" & EndDate & "# ORDER BY " & OrderByStr & " ; "
                    MyFullCmd.Parameters.AddWithValue("@KeySearch", KeySearch)
                ' The StockNum cases join each change item to its ECO header, so an ECO appears
                ' once per matching change item. If one ECO has two items with the matched stock
                ' number, that ECO comes back twice.
                Case "StockNum"
                    'StockNum only
                    MyFullCmd.CommandText = "SELECT ECOChangeItems.EcoNum ,  ECOChangeItems.StockNum  , ECOControl.*  FROM ECOChangeItems INNER JOIN ECOControl ON ECOControl.EcoNum =  ECOChangeItems.EcoNum WHERE StockNum  LIKE ? ORDER BY " & OrderByStr & " ; "
                    MyFullCmd.Parameters.AddWithValue("@KeySearch", KeySearch)
                Case "StockNumDates"
                    'StockNum and dates
                    MyFullCmd.CommandText = "SELECT ECOChangeItems.EcoNum ,  ECOChangeItems.StockNum  , ECOControl.*  FROM ECOChangeItems INNER JOIN ECOControl ON ECOControl.EcoNum =  ECOChangeItems.EcoNum WHERE StockNum  LIKE ? AND ECOControl.DateCreated  Between #" _
                                  & StartDate & "# And  #" & EndDate & "# ORDER BY " & OrderByStr & " ; "
                    MyFullCmd.Parameters.AddWithValue("@KeySearch", KeySearch)
                ' This case and the EffectitvityDate case have no ? and add no parameter, so
                ' KeySearch is ignored and only the two dates filter.
                Case "EcoDates"
                    'dates only
                    MyFullCmd.CommandText = "SELECT * FROM ECOControl WHERE  DateCreated  Between #" & StartDate & "# And  #" & EndDate & "# ORDER BY " & OrderByStr & " ; "

                ' Concatenating a Boolean into a string in VB yields "False" or "True", which the
                ' SQL reads as a Boolean literal. OpenEco therefore lists rows with EcoClosed
                ' False, and ClosedEco lists those CloseECO has set True; KeySearch and the dates
                ' are ignored.
                Case "OpenEco"
                    'open ECO's
                    boolState = False
                    MyFullCmd.CommandText = "SELECT * FROM ECOControl WHERE EcoClosed  = " & boolState & " ORDER BY " & OrderByStr & " ; "
                Case "ClosedEco"
                    'Closed ECO's
                    boolState = True
                    MyFullCmd.CommandText = "SELECT * FROM ECOControl WHERE EcoClosed  = " & boolState & " ORDER BY " & OrderByStr & " ; "
                ' SignedBy searches ProjectMgr, the column CloseECO writes when an ECO is closed
                ' with a non-blank manager.
                Case "SignedBy"
                    'Signed by
                    MyFullCmd.CommandText = "SELECT * FROM ECOControl WHERE ProjectMgr  LIKE ? ORDER BY " & OrderByStr & " ; "
                    MyFullCmd.Parameters.AddWithValue("@KeySearch", KeySearch)
                Case "EffectitvityDate"
                    'EffectitvityDate 
                    MyFullCmd.CommandText = "SELECT * FROM ECOControl WHERE EffectitvityDate  Between #" & StartDate & "# And  #" & EndDate & "# ORDER BY " & OrderByStr & " ; "
            End Select
            MyDa.SelectCommand = MyFullCmd
            MyFullDs.Clear()
            'Load dataset
            MyDa.Fill(MyFullDs, "ECOControl")

            Return MyFullDs
        End Function

        ''' <summary>
        ''' Returns every change item whose EcoNum matches via LIKE, with all columns, in a table
        ''' named "ECOChangeItems"; the table has zero rows when the ECO has no items.
        ''' </summary>
        Public Function ECOChangeItemsInfo(ByVal EcoNum As String) As DataSet
            Dim MyDa As New OleDbDataAdapter
            Dim MyFullDs As New DataSet
            Dim MyFullCnn As OleDbConnection = New OleDbConnection(ConnectionString3)
            Dim MyFullCmd As OleDbCommand = New OleDbCommand("ECOChangeItems", MyFullCnn)
            Dim SearchString As String
            SearchString = If(EcoNum, "")

            MyFullCmd.Connection = MyFullCnn
            MyFullCmd.CommandText = "SELECT * FROM ECOChangeItems WHERE EcoNum  LIKE ?"
            MyFullCmd.Parameters.AddWithValue("@SearchString", SearchString)
            MyDa.SelectCommand = MyFullCmd
            MyFullDs.Clear()
            'Load dataset
            MyDa.Fill(MyFullDs, "ECOChangeItems")
            Return MyFullDs
        End Function
        ''' <summary>
        ''' Reads NewLastItemNum from the first ECOControl row matching EcoNum and returns 0 when no
        ''' ECO matches. CInt throws when the stored value is null or cannot be converted to an
        ''' Integer.
        ''' </summary>
        Public Function GetBOMNewLastItemNum(ByVal EcoNum As String) As Integer
            Dim MyDa As New OleDbDataAdapter
            Dim MyFullDs As New DataSet
            Dim MyFullCnn As OleDbConnection = New OleDbConnection(ConnectionString3)
            Dim MyFullCmd As OleDbCommand = New OleDbCommand("ECOControl", MyFullCnn)
            Dim SearchString As String
            SearchString = If(EcoNum, "")

            MyFullCmd.Connection = MyFullCnn
            MyFullCmd.CommandText = "SELECT * FROM ECOControl WHERE EcoNum  LIKE ?"
            MyFullCmd.Parameters.AddWithValue("@SearchString", SearchString)
            MyDa.SelectCommand = MyFullCmd
            MyFullDs.Clear()
            'Load dataset
            MyDa.Fill(MyFullDs, "ECOControl")
            If MyFullDs.Tables("ECOControl").Rows.Count > 0 Then
                Return CInt(MyFullDs.Tables("ECOControl").Rows(0).Item("NewLastItemNum"))
            Else
                Return 0
            End If
        End Function
        ''' <summary>
        ''' Writes NewItemNum into NewLastItemNum of the first matching ECO header, the value
        ''' GetBOMNewLastItemNum reads back; any further matching rows keep their old value.
        ''' </summary>
        Public Sub UpdateBOMNewLastItemNum(ByVal EcoNum As String, ByVal NewItemNum As Integer)
            Dim MyDa As New OleDbDataAdapter
            Dim MyFullDs As New DataSet
            Dim MyFullCnn As OleDbConnection = New OleDbConnection(ConnectionString3)
            Dim MyFullCmd As OleDbCommand = New OleDbCommand("ECOControl", MyFullCnn)
            Dim SearchString As String
            SearchString = If(EcoNum, "")

            MyFullCmd.Connection = MyFullCnn
            MyFullCmd.CommandText = "SELECT * FROM ECOControl WHERE EcoNum  LIKE ?"
            MyFullCmd.Parameters.AddWithValue("@SearchString", SearchString)
            MyDa.SelectCommand = MyFullCmd
            MyFullDs.Clear()
            'Load dataset
            MyDa.Fill(MyFullDs, "ECOControl")
            If MyFullDs.Tables("ECOControl").Rows.Count > 0 Then
                MyFullDs.Tables("ECOControl").Rows(0).BeginEdit()
                MyFullDs.Tables("ECOControl").Rows(0).Item("NewLastItemNum") = NewItemNum
                MyFullDs.Tables("ECOControl").Rows(0).EndEdit()
            End If
            ' When no row matched, nothing was edited, so Update finds no changed rows and sends
            ' no command.
            Dim MyFullCb As OleDbCommandBuilder = New OleDbCommandBuilder(MyDa)
            MyDa.Update(MyFullDs, "ECOControl")

        End Sub
        'Add To ECOChangeItems table
        'If <item> = Stock# then
        'Data accessible: EcoNum , StocNum , PartName, Function, AssemblyNum
        'Items to set: Qty(0), ItemNum(00), ItemReason(Null), DropShip(Boolean)
        'Items to calculate: ItemNum
        Public Sub AddECOChangeItems(ByVal EcoNum As String, ByVal ItemNum As Integer, ByVal StockNum As String, ByVal Fnct As String, ByVal RefDes As String, _
            ByVal Qty As Integer, ByVal Units As String, ByVal PartName As String, ByVal AssemblyNum As String, ByVal LaborHrs As Single, ByVal AssemblyType As String, ByVal OffsetDays As Integer, _
             ByVal DropShip As Boolean, ByVal ItemReason As String, ByVal ItemRev As String)
            ' The ECO's existing items are loaded only so NewRow gets the ECOChangeItems schema
            ' and the builder a table. They stay unchanged, so Update sends a single INSERT for
            ' the row added below.
            Dim MyDa As New OleDbDataAdapter
            Dim MyFullDs As New DataSet
            Dim MyFullCnn As OleDbConnection = New OleDbConnection(ConnectionString3)
            Dim MyFullCmd As OleDbCommand = New OleDbCommand("ECOChangeItems", MyFullCnn)
            Dim SearchString As String
            SearchString = If(EcoNum, "")

            MyFullCmd.Connection = MyFullCnn
            MyFullCmd.CommandText = "SELECT * FROM ECOChangeItems WHERE EcoNum  LIKE ?"
            MyFullCmd.Parameters.AddWithValue("@SearchString", SearchString)
            MyDa.SelectCommand = MyFullCmd
            MyFullDs.Clear()
            'Load dataset
            MyDa.Fill(MyFullDs, "ECOChangeItems")

            Dim MyRows As DataRowCollection
            Dim MyRow As DataRow

            MyRows = MyFullDs.Tables("ECOChangeItems").Rows
            MyRow = MyFullDs.Tables("ECOChangeItems").NewRow()

            ' Text arguments that are blank after trimming are skipped, so those columns keep the
            ' default a new row has; non-blank ones are stored trimmed.
            If Len(Trim(EcoNum)) > 0 Then MyRow("EcoNum") = Trim(EcoNum)
            MyRow("ItemNum") = ItemNum
            If Len(Trim(StockNum)) > 0 Then MyRow("StockNum") = Trim(StockNum)
            If Len(Trim(Fnct)) > 0 Then MyRow("Function") = Trim(Fnct)
            If Len(Trim(RefDes)) > 0 Then MyRow("RefDes") = Trim(RefDes)
            ' Numbers and the Boolean are written as strings via CStr, and the DataColumn converts
            ' each string to its own type on assignment; Qty 5 becomes "5" and is stored in the
            ' column's type.
            MyRow("Qty") = Trim(CStr(Qty))
            If Len(Trim(Units)) > 0 Then MyRow("Units") = Trim(Units)
            If Len(Trim(PartName)) > 0 Then MyRow("PartName") = Trim(PartName)
            If Len(Trim(AssemblyNum)) > 0 Then MyRow("AssemblyNum") = Trim(AssemblyNum)
            If Len(Trim(ItemReason)) > 0 Then MyRow("ItemReason") = Trim(ItemReason)
            MyRow("LaborHrs") = Trim(CStr(LaborHrs))
            If Len(Trim(AssemblyType)) > 0 Then MyRow("AssemblyType") = Trim(AssemblyType)
            ' Mid keeps at most the first 15 characters and does no trimming, so a 20-character
            ' revision is cut to its first 15, including any leading spaces.
            If Len(Trim(ItemRev)) > 0 Then MyRow("ItemRev") = Mid(ItemRev, 1, 15)
            MyRow("OffsetDays") = Trim(CStr(OffsetDays))
            MyRow("DropShip") = Trim(CStr(DropShip))
            MyRows.Add(MyRow)

            'Create a command builder and pass the
            Dim MyCb As OleDbCommandBuilder = New OleDbCommandBuilder(MyDa)
            'Update the data
            MyDa.Update(MyFullDs, "ECOChangeItems")
        End Sub
        ''' <summary>
        ''' Adds a change item that records a revision for a stock number. Qty, LaborHrs and
        ''' OffsetDays are set to 0 and DropShip to False, while RefDes, Units, ItemReason and
        ''' AssemblyType are left unset.
        ''' </summary>
        Public Sub AddECOChangeItemRev(ByVal EcoNum As String, ByVal StockNum As String, ByVal Fnct As String, ByVal ItemRev As String, ByVal PartName As String, ByVal AssemblyNum As String, ByVal ItemNum As Integer)
            Dim MyDa As New OleDbDataAdapter
            Dim MyFullDs As New DataSet
            Dim MyFullCnn As OleDbConnection = New OleDbConnection(ConnectionString3)
            Dim MyFullCmd As OleDbCommand = New OleDbCommand("ECOChangeItems", MyFullCnn)
            Dim SearchString As String
            SearchString = If(EcoNum, "")

            MyFullCmd.Connection = MyFullCnn
            MyFullCmd.CommandText = "SELECT * FROM ECOChangeItems WHERE EcoNum  LIKE ?"
            MyFullCmd.Parameters.AddWithValue("@SearchString", SearchString)
            MyDa.SelectCommand = MyFullCmd
            MyFullDs.Clear()
            'Load dataset
            MyDa.Fill(MyFullDs, "ECOChangeItems")

            Dim MyRows As DataRowCollection
            Dim MyRow As DataRow

            MyRows = MyFullDs.Tables("ECOChangeItems").Rows
            MyRow = MyFullDs.Tables("ECOChangeItems").NewRow()

            If Len(Trim(EcoNum)) > 0 Then MyRow("EcoNum") = Trim(EcoNum)
            If Len(Trim(StockNum)) > 0 Then MyRow("StockNum") = Trim(StockNum)
            If Len(Trim(Fnct)) > 0 Then MyRow("Function") = Trim(Fnct)
            MyRow("Qty") = 0
            If Len(Trim(StockNum)) > 0 Then MyRow("StockNum") = Trim(StockNum)
            If Len(Trim(PartName)) > 0 Then MyRow("PartName") = Trim(PartName)
            If Len(Trim(ItemRev)) > 0 Then MyRow("ItemRev") = Mid(ItemRev, 1, 15)
            MyRow("ItemNum") = ItemNum
            MyRow("Qty") = 0
            MyRow("LaborHrs") = 0
            MyRow("OffsetDays") = 0
            MyRow("DropShip") = False
            MyRows.Add(MyRow)

            'Create a command builder and pass the
            Dim MyCb As OleDbCommandBuilder = New OleDbCommandBuilder(MyDa)
            'Update the data
            MyDa.Update(MyFullDs, "ECOChangeItems")

        End Sub
        ''' <summary>
        ''' Inserts a new ECO header unless a row already matches EcoNum, so a second call with the
        ''' same number leaves one row and its first values. NewLastItemNum set here is the counter
        ''' later read by GetBOMNewLastItemNum and written by UpdateBOMNewLastItemNum.
        ''' </summary>
        Public Sub CreateNewECOControlItem(ByVal EcoNum As String, ByVal AssemblyNum As String, ByVal PrevRevLevel As String, ByVal NewRevLevel As String, ByVal PreparedBy As String, ByVal NewLastItemNum As Integer, ByVal LaborHrs As Single, ByVal AssemblyType As String, ByVal OffsetDays As Integer, ByVal DropShip As Boolean)
            Dim MyDa As New OleDbDataAdapter
            Dim MyFullDs As New DataSet
            Dim MyFullCnn As OleDbConnection = New OleDbConnection(ConnectionString3)
            Dim MyFullCmd As OleDbCommand = New OleDbCommand("ECOControl", MyFullCnn)
            Dim SearchString As String
            SearchString = If(EcoNum, "")

            MyFullCmd.Connection = MyFullCnn
            MyFullCmd.CommandText = "SELECT * FROM ECOControl WHERE EcoNum  LIKE ?"
            MyFullCmd.Parameters.AddWithValue("@SearchString", SearchString)
            MyDa.SelectCommand = MyFullCmd
            MyFullDs.Clear()
            'Load dataset
            MyDa.Fill(MyFullDs, "ECOControl")

            ' The test uses the LIKE match above, so an EcoNum with wildcard characters that fit
            ' an existing ECO also blocks the insert.
            If MyFullDs.Tables("ECOControl").Rows.Count > 0 Then Exit Sub

            Dim MyRows As DataRowCollection
            Dim MyRow As DataRow

            MyRows = MyFullDs.Tables("ECOControl").Rows
            MyRow = MyFullDs.Tables("ECOControl").NewRow()
            If Len(Trim(EcoNum)) > 0 Then MyRow("EcoNum") = Trim(EcoNum)
            If Len(Trim(AssemblyNum)) > 0 Then MyRow("AssemblyNum") = Trim(AssemblyNum)
            If Len(Trim(PrevRevLevel)) > 0 Then MyRow("PrevRevLevel") = Trim(PrevRevLevel)
            If Len(Trim(NewRevLevel)) > 0 Then MyRow("NewRevLevel") = Trim(NewRevLevel)
            ' DateCreated holds Now formatted with ComputerDateFormat and converted by the column
            ' on assignment; the date-range cases of GetSearchInfo filter on this column.
            MyRow("DateCreated") = Format(Now(), ComputerDateFormat)
            ' New ECOs start open, with StopProduction False and WhatToDo 0. EditECOControlItem
            ' later sets StopProduction and WhatToDo, and CloseECO sets EcoClosed.
            MyRow("EcoClosed") = False
            MyRow("StopProduction") = False
            MyRow("WhatToDo") = 0
            If Len(Trim(PreparedBy)) > 0 Then MyRow("PreparedBy") = Trim(PreparedBy)
            MyRow("NewLastItemNum") = NewLastItemNum
            MyRow("LaborHrs") = LaborHrs
            If Len(Trim(AssemblyType)) > 0 Then MyRow("AssemblyType") = Trim(AssemblyType)
            MyRow("OffsetDays") = OffsetDays
            MyRow("DropShip") = DropShip
            MyRows.Add(MyRow)

            'Create a command builder and pass the 
            Dim MyCb As OleDbCommandBuilder = New OleDbCommandBuilder(MyDa)
            'Update the data
            MyDa.Update(MyFullDs, "ECOControl")
        End Sub
        'check for duplicate assembly and different ECO
        Public Function CheckForDupRevLevel(ByVal EcoNum As String, ByVal AssyNum As String, ByVal RevLevel As String, ByRef PB As System.Windows.Forms.ProgressBar) As Boolean
            ' Returns True when another ECO for the same assembly has a PrevRevLevel equal to
            ' RevLevel, ignoring case; returns False otherwise. PB advances once per header
            ' examined.
            Dim MyDa As New OleDbDataAdapter
            Dim MyDs As New DataSet

            Dim MyCnn As OleDbConnection = New OleDbConnection(ConnectionString3)
            Dim MyCmd As OleDbCommand = New OleDbCommand("ECOControl", MyCnn)

            Dim SearchString As String

            SearchString = If(AssyNum, "")

            MyCmd.Connection = MyCnn
            MyCmd.CommandText = "SELECT * FROM ECOControl WHERE AssemblyNum  LIKE ?"
            MyCmd.Parameters.AddWithValue("@SearchString", SearchString)
            MyDa.SelectCommand = MyCmd
            MyDs.Clear()
            'Load dataset
            MyDa.Fill(MyDs, "ECOControl")

            ' With no ECO for the assembly, the method returns before PB is touched, so the bar is
            ' neither shown nor changed.
            If MyDs.Tables("ECOControl").Rows.Count = 0 Then Return False
            PB.Maximum = MyDs.Tables("ECOControl").Rows.Count
            PB.Visible = True
            Dim i As Integer
            For i = 1 To MyDs.Tables("ECOControl").Rows.Count
                PB.Value = i
                ' AndAlso short-circuits, so a null PrevRevLevel skips the row before UCase sees
                ' it. For example, with RevLevel "c" and EcoNum "E-7", a row holding "C" and "E-5"
                ' returns True, while a row holding "C" and "E-7" is passed over as the ECO being
                ' checked.
                If Not IsDBNull(MyDs.Tables("ECOControl").Rows(i - 1).Item("PrevRevLevel")) _
                AndAlso UCase(MyDs.Tables("ECOControl").Rows(i - 1).Item("PrevRevLevel")) = UCase(RevLevel) _
                AndAlso MyDs.Tables("ECOControl").Rows(i - 1).Item("EcoNum") <> EcoNum Then
                    ' Returning on the first hit leaves PB at that row's position instead of full.
                    Return True
                End If
            Next
            Return False
        End Function
        ''' <summary>
        ''' Updates the editable fields of the first ECO header matching EcoNum and does nothing
        ''' when none matches. StopProduction and WhatToDo are always overwritten; NewRevLevel
        ''' (trimmed) and EffectitvityDate are written only when non-blank, so blanks keep the
        ''' stored values.
        ''' </summary>
        Public Sub EditECOControlItem(ByVal EcoNum As String, ByVal NewRevLevel As String, ByVal EffectitvityDate As String, ByVal StopProduction As Boolean, ByVal WhatToDo As Integer, ByVal ChangeReason As String)
            Dim MyDa As New OleDbDataAdapter
            Dim MyFullDs As New DataSet
            Dim MyFullCnn As OleDbConnection = New OleDbConnection(ConnectionString3)
            Dim MyFullCmd As OleDbCommand = New OleDbCommand("ECOControl", MyFullCnn)
            Dim SearchString As String
            SearchString = If(EcoNum, "")

            MyFullCmd.Connection = MyFullCnn
            MyFullCmd.CommandText = "SELECT * FROM ECOControl WHERE EcoNum  LIKE ?"
            MyFullCmd.Parameters.AddWithValue("@SearchString", SearchString)
            MyDa.SelectCommand = MyFullCmd
            MyFullDs.Clear()
            'Load dataset
            MyDa.Fill(MyFullDs, "ECOControl")

            If MyFullDs.Tables("ECOControl").Rows.Count = 0 Then Exit Sub
            MyFullDs.Tables("ECOControl").Rows(0).BeginEdit()
            If Len(Trim(NewRevLevel)) > 0 Then MyFullDs.Tables("ECOControl").Rows(0).Item("NewRevLevel") = Trim(NewRevLevel)
            If Len(Trim(EffectitvityDate)) > 0 Then MyFullDs.Tables("ECOControl").Rows(0).Item("EffectitvityDate") = EffectitvityDate
            MyFullDs.Tables("ECOControl").Rows(0).Item("StopProduction") = StopProduction
            MyFullDs.Tables("ECOControl").Rows(0).Item("WhatToDo") = WhatToDo
            ' A blank ChangeReason assigns Nothing, replacing the stored reason rather than
            ' keeping it; a non-blank reason is stored untrimmed.
            If Len(Trim(ChangeReason)) > 0 Then MyFullDs.Tables("ECOControl").Rows(0).Item("ChangeReason") = ChangeReason _
            Else MyFullDs.Tables("ECOControl").Rows(0).Item("ChangeReason") = Nothing
            MyFullDs.Tables("ECOControl").Rows(0).EndEdit()

            'Create a command builder and pass the 
            Dim MyCb As OleDbCommandBuilder = New OleDbCommandBuilder(MyDa)
            'Update the data
            MyDa.Update(MyFullDs, "ECOControl")
        End Sub
        ''' <summary>
        ''' Deletes the one change item whose AutoNumber equals the argument; because AutoNumber is
        ''' an Integer, it is concatenated into the SQL as a plain number.
        ''' </summary>
        Public Sub DeleteECOChangeItem(ByVal AutoNumber As Integer)
            Dim MyDa As New OleDbDataAdapter
            Dim MyFullDs As New DataSet
            Dim MyFullCnn As OleDbConnection = New OleDbConnection(ConnectionString3)
            Dim MyFullCmd As OleDbCommand = New OleDbCommand("ECOChangeItems", MyFullCnn)

            MyFullCmd.Connection = MyFullCnn
            MyFullCmd.CommandText = "SELECT * FROM ECOChangeItems WHERE AutoNumber  = " & AutoNumber
            MyDa.SelectCommand = MyFullCmd
            MyFullDs.Clear()
            'Load dataset
            MyDa.Fill(MyFullDs, "ECOChangeItems")


            If MyFullDs.Tables("ECOChangeItems").Rows.Count = 0 Then Exit Sub

            ' Delete only marks the loaded row as Deleted; the DELETE reaches the database on the
            ' Update below, through the command the builder generates.
            MyFullDs.Tables("ECOChangeItems").Rows(0).Delete()


            Dim MyFullCb As OleDbCommandBuilder = New OleDbCommandBuilder(MyDa)
            MyDa.Update(MyFullDs, "ECOChangeItems")

        End Sub

        ''' <summary>
        ''' Deletes every change item whose EcoNum matches via LIKE; the ECO header itself is
        ''' removed separately by DeleteECOControlItem.
        ''' </summary>
        Public Sub DeleteALLECOChangeItems(ByVal EcoNum As String)
            Dim MyDa As New OleDbDataAdapter
            Dim MyFullDs As New DataSet
            Dim MyFullCnn As OleDbConnection = New OleDbConnection(ConnectionString3)
            Dim MyFullCmd As OleDbCommand = New OleDbCommand("ECOChangeItems", MyFullCnn)
            Dim SearchString As String
            SearchString = If(EcoNum, "")

            MyFullCmd.Connection = MyFullCnn
            MyFullCmd.CommandText = "SELECT * FROM ECOChangeItems WHERE EcoNum  LIKE  ?"
            MyFullCmd.Parameters.AddWithValue("@SearchString", SearchString)
            MyDa.SelectCommand = MyFullCmd
            MyFullDs.Clear()
            'Load dataset
            MyDa.Fill(MyFullDs, "ECOChangeItems")

            If MyFullDs.Tables("ECOChangeItems").Rows.Count = 0 Then Exit Sub

            Dim i As Integer
            ' Delete marks a freshly loaded row as Deleted but leaves it in the Rows collection
            ' until changes are accepted, so Count and the indexes stay stable during the loop.
            ' With four rows, indexes 0 to 3 are each marked and Update sends four DELETEs.
            For i = 1 To MyFullDs.Tables("ECOChangeItems").Rows.Count
                MyFullDs.Tables("ECOChangeItems").Rows(i - 1).Delete()
            Next i


            Dim MyFullCb As OleDbCommandBuilder = New OleDbCommandBuilder(MyDa)
            MyDa.Update(MyFullDs, "ECOChangeItems")
        End Sub
        ''' <summary>
        ''' Deletes only the first ECO header matching EcoNum; its change items are not touched here
        ''' and are removed by DeleteALLECOChangeItems.
        ''' </summary>
        Public Sub DeleteECOControlItem(ByVal EcoNum As String)
            Dim MyDa As New OleDbDataAdapter
            Dim MyFullDs As New DataSet
            Dim MyFullCnn As OleDbConnection = New OleDbConnection(ConnectionString3)
            Dim MyFullCmd As OleDbCommand = New OleDbCommand("ECOControl", MyFullCnn)
            Dim SearchString As String
            SearchString = If(EcoNum, "")

            MyFullCmd.Connection = MyFullCnn
            MyFullCmd.CommandText = "SELECT * FROM ECOControl WHERE EcoNum  LIKE ?"
            MyFullCmd.Parameters.AddWithValue("@SearchString", SearchString)
            MyDa.SelectCommand = MyFullCmd
            MyFullDs.Clear()
            'Load dataset
            MyDa.Fill(MyFullDs, "ECOControl")

            If MyFullDs.Tables("ECOControl").Rows.Count = 0 Then Exit Sub

            MyFullDs.Tables("ECOControl").Rows(0).Delete()


            Dim MyFullCb As OleDbCommandBuilder = New OleDbCommandBuilder(MyDa)
            MyDa.Update(MyFullDs, "ECOControl")

        End Sub


        ''' <summary>
        ''' Overwrites RefDes, ItemReason, Qty and ItemNum on the change item found by AutoNumber,
        ''' and returns without saving when no row has that number.
        ''' </summary>
        Public Sub EditECOChangeItems(ByVal AutoNumber As Integer, ByVal RefDes As String, ByVal Qty As Integer, ByVal ItemNum As Integer, ByVal ItemReason As String)
            Dim MyDa As New OleDbDataAdapter
            Dim MyFullDs As New DataSet
            Dim MyFullCnn As OleDbConnection = New OleDbConnection(ConnectionString3)
            Dim MyFullCmd As OleDbCommand = New OleDbCommand("ECOChangeItems", MyFullCnn)

            MyFullCmd.Connection = MyFullCnn
            MyFullCmd.CommandText = "SELECT * FROM ECOChangeItems WHERE AutoNumber  = " & AutoNumber
            MyDa.SelectCommand = MyFullCmd
            MyFullDs.Clear()
            'Load dataset
            MyDa.Fill(MyFullDs, "ECOChangeItems")


            If MyFullDs.Tables("ECOChangeItems").Rows.Count = 0 Then Exit Sub

            MyFullDs.Tables("ECOChangeItems").Rows(0).BeginEdit()

            ' A blank RefDes or ItemReason assigns Nothing, clearing the stored value rather than
            ' keeping it; non-blank values are stored untrimmed.
            If Len(Trim(RefDes)) > 0 Then MyFullDs.Tables("ECOChangeItems").Rows(0).Item("RefDes") = RefDes _
            Else MyFullDs.Tables("ECOChangeItems").Rows(0).Item("RefDes") = Nothing
            If Len(Trim(ItemReason)) > 0 Then MyFullDs.Tables("ECOChangeItems").Rows(0).Item("ItemReason") = ItemReason _
            Else MyFullDs.Tables("ECOChangeItems").Rows(0).Item("ItemReason") = Nothing
            MyFullDs.Tables("ECOChangeItems").Rows(0).Item("Qty") = Qty
            MyFullDs.Tables("ECOChangeItems").Rows(0).Item("ItemNum") = ItemNum
            MyFullDs.Tables("ECOChangeItems").Rows(0).EndEdit()

            Dim MyFullCb As OleDbCommandBuilder = New OleDbCommandBuilder(MyDa)
            MyDa.Update(MyFullDs, "ECOChangeItems")
        End Sub
        ''' <summary>
        ''' Closes the first ECO header matching EcoNum by setting EcoClosed True, which moves it
        ''' from GetSearchInfo's OpenEco results to its ClosedEco results. DateClosed and ProjectMgr
        ''' are written only when non-blank, so closing again with blanks keeps the earlier values.
        ''' </summary>
        Public Sub CloseECO(ByVal EcoNum As String, ByVal DateClosed As String, ByVal ProjectMgr As String)
            Dim MyDa As New OleDbDataAdapter
            Dim MyFullDs As New DataSet
            Dim MyFullCnn As OleDbConnection = New OleDbConnection(ConnectionString3)
            Dim MyFullCmd As OleDbCommand = New OleDbCommand("ECOControl", MyFullCnn)
            Dim SearchString As String
            SearchString = If(EcoNum, "")

            MyFullCmd.Connection = MyFullCnn
            MyFullCmd.CommandText = "SELECT *  FROM ECOControl WHERE EcoNum  LIKE ?"
            MyFullCmd.Parameters.AddWithValue("@SearchString", SearchString)
            MyDa.SelectCommand = MyFullCmd
            MyFullDs.Clear()
            'Load dataset
            MyDa.Fill(MyFullDs, "ECOControl")

            If MyFullDs.Tables("ECOControl").Rows.Count = 0 Then Exit Sub
            MyFullDs.Tables("ECOControl").Rows(0).BeginEdit()
            MyFullDs.Tables("ECOControl").Rows(0).Item("EcoClosed") = True
            If Len(Trim(DateClosed)) > 0 Then MyFullDs.Tables("ECOControl").Rows(0).Item("DateClosed") = DateClosed
            If Len(Trim(ProjectMgr)) > 0 Then MyFullDs.Tables("ECOControl").Rows(0).Item("ProjectMgr") = ProjectMgr
            MyFullDs.Tables("ECOControl").Rows(0).EndEdit()

            Dim MyFullCb As OleDbCommandBuilder = New OleDbCommandBuilder(MyDa)
            MyDa.Update(MyFullDs, "ECOControl")
        End Sub
    End Class
End Namespace
