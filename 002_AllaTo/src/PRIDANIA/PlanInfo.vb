' Reads and rewrites the tables of a production plan. Plan headers (Plan) and their line items
' (PlanItems) go through ConnectionString3, while the parts snapshot (PlanParts), the shortage
' list (PlanShortage), the scratch table TempInventory and WipUsed go through ConnectionString2.
' Every method follows one pattern: it builds a SELECT, lets an OleDbDataAdapter fill a fresh
' DataSet, adds, edits or deletes rows in memory, then lets an OleDbCommandBuilder derive the
' write commands and pushes the changes with Update. The class holds no fields, so nothing
' survives between calls and the calls are linked only through the data. The main link is the
' Plan_AssemblyNumber key: the two snapshot builders write it as plan number followed by assembly
' number, and the removal and renaming methods search on it. ProgressBar arguments are only driven
' for on-screen feedback.
Imports System.Data.Oledb

Namespace PRIDANIA


    Public Class PlanInfo
        ''' <summary>
        ''' Renames a child part across the PlanParts snapshot of every plan: each row whose
        ''' ChildPartNum matches OldNum through LIKE gets NewNum. The SELECT returns only AutoNumber
        ''' and the edited column, which is enough for the command builder to generate an UPDATE of
        ''' just that column. When nothing matches, the method returns before any command builder is
        ''' made, and nothing is written.
        ''' </summary>
        Public Sub ChangeChildPartNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim CommandBuilder As System.Data.OleDb.OleDbCommandBuilder
            Dim sql As String
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim DS As New System.Data.DataSet
            Dim i As Integer
            ' Fill opens and closes this connection by itself when it finds it closed, so the
            ' connection is never opened explicitly here or in the other methods.
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString2)
            Command = New System.Data.OleDb.OleDbCommand("PlanParts", Connection)
            sql = OldNum
            Command.Connection = Connection
            ' The "?" is a positional OleDb parameter. LIKE with a value that holds no wildcard
            ' characters matches that exact value; a value that contains wildcards widens the
            ' match to several part numbers.
            Command.CommandText = "SELECT AutoNumber, ChildPartNum " & " , AutoNumber " & " FROM PlanParts WHERE ChildPartNum " & " LIKE ?"
            Command.Parameters.AddWithValue("?", sql)
            DataAdapter.SelectCommand = Command
            DS.Clear()
            ' Fill creates the "PlanParts" table with its columns even when the query returns no
            ' rows, so the row count test below never meets a missing table.
            DataAdapter.Fill(DS, "PlanParts")
            If DS.Tables("PlanParts").Rows.Count = 0 Then Exit Sub
            For i = 1 To DS.Tables("PlanParts").Rows.Count
                ' Assigning the new value moves a row loaded as Unchanged into the Modified state,
                ' and only Modified rows become UPDATE statements when Update runs.
                DS.Tables("PlanParts").Rows(i - 1).BeginEdit()
                DS.Tables("PlanParts").Rows(i - 1).Item("ChildPartNum") = NewNum
                DS.Tables("PlanParts").Rows(i - 1).EndEdit()
            Next
            ' The builder must exist before Update. The adapter has only a SelectCommand, and the
            ' builder derives the UPDATE, INSERT and DELETE commands from it. This requires the
            ' SELECT to return a primary key or unique column of the table.
            CommandBuilder = New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(DS, "PlanParts")
        End Sub
        ''' <summary>
        ''' Renames a part inside PlanShortage and picks the target column by WhatNum:
        ''' "ChildPartNum" writes NewNum into ChildPartNum, and "ManfPartNum" writes it into
        ''' ManfPartNum. In both modes the rows are found by ChildPartNum LIKE OldNum. For a
        ''' manufacturer-number change, OldNum must therefore be the child part number of the rows
        ''' to edit, not the old manufacturer number.
        ''' </summary>
        Public Sub ChangePlanShortagePartNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim CommandBuilder As System.Data.OleDb.OleDbCommandBuilder
            Dim sql As String
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim DS As New System.Data.DataSet
            Dim i As Integer
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString2)
            Command = New System.Data.OleDb.OleDbCommand("PlanShortage", Connection)
            sql = OldNum
            Command.Connection = Connection
            If WhatNum = "ChildPartNum" Then
                Command.CommandText = "SELECT AutoNumber, ChildPartNum " & " , AutoNumber " & " FROM PlanShortage WHERE ChildPartNum " & " LIKE ?"
            End If
            ' The ManfPartNum variant adds that column to the SELECT, because the command builder
            ' can write back only columns that the query returned.
            If WhatNum = "ManfPartNum" Then
                Command.CommandText = "SELECT AutoNumber, ChildPartNum " & " , AutoNumber " & ", ManfPartNum " & " FROM PlanShortage WHERE ChildPartNum " & " LIKE ?"
            End If
            Command.Parameters.AddWithValue("?", sql)
            DataAdapter.SelectCommand = Command
            DS.Clear()
            DataAdapter.Fill(DS, "PlanShortage")
            If DS.Tables("PlanShortage").Rows.Count = 0 Then Exit Sub
            For i = 1 To DS.Tables("PlanShortage").Rows.Count
                DS.Tables("PlanShortage").Rows(i - 1).BeginEdit()
                ' The same WhatNum test is repeated for each row, so each row changes in exactly
                ' the one column that the SELECT was built for.
                If WhatNum = "ChildPartNum" Then
                    DS.Tables("PlanShortage").Rows(i - 1).Item("ChildPartNum") = NewNum
                End If
                If WhatNum = "ManfPartNum" Then
                    DS.Tables("PlanShortage").Rows(i - 1).Item("ManfPartNum") = NewNum
                End If
                DS.Tables("PlanShortage").Rows(i - 1).EndEdit()
            Next
            CommandBuilder = New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(DS, "PlanShortage")
        End Sub

        ''' <summary>
        ''' Renames an assembly in PlanItems, reached through ConnectionString3 unlike the PlanParts
        ''' methods around it: every line item whose AssemblyNum matches OldNum takes NewNum.
        ''' Snapshot rows in PlanParts keep their own AssemblyNumber and Plan_AssemblyNumber
        ''' columns, which only ChangeAssemblyNumber and ChangePlan_AssemblyNumber change.
        ''' </summary>
        Public Sub ChangePlanItemsAssyNum(ByVal OldNum As String, ByVal NewNum As String)
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim CommandBuilder As System.Data.OleDb.OleDbCommandBuilder
            Dim sql As String
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim DS As New System.Data.DataSet
            Dim i As Integer
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString3)
            Command = New System.Data.OleDb.OleDbCommand("PlanItems", Connection)
            sql = OldNum
            Command.Connection = Connection
            Command.CommandText = "SELECT AutoNumber, AssemblyNum " & " , AutoNumber " & " FROM PlanItems WHERE AssemblyNum " & " LIKE ?"
            Command.Parameters.AddWithValue("?", sql)
            DataAdapter.SelectCommand = Command
            DS.Clear()
            DataAdapter.Fill(DS, "PlanItems")
            If DS.Tables("PlanItems").Rows.Count = 0 Then Exit Sub
            For i = 1 To DS.Tables("PlanItems").Rows.Count

                DS.Tables("PlanItems").Rows(i - 1).BeginEdit()

                DS.Tables("PlanItems").Rows(i - 1).Item("AssemblyNum") = NewNum

                DS.Tables("PlanItems").Rows(i - 1).EndEdit()
            Next
            CommandBuilder = New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(DS, "PlanItems")
        End Sub
        ''' <summary>
        ''' Rewrites the combined Plan_AssemblyNumber key of snapshot rows. OldNum and NewNum must
        ''' be whole keys, that is plan number followed by assembly number as the snapshot builders
        ''' write them. For example, OldNum "P7A1" and NewNum "P7A2" move plan "P7" from assembly
        ''' "A1" to "A2". An assembly number alone does not match a key of that form.
        ''' </summary>
        Public Sub ChangePlan_AssemblyNumber(ByVal OldNum As String, ByVal NewNum As String)
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim CommandBuilder As System.Data.OleDb.OleDbCommandBuilder
            Dim sql As String
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim DS As New System.Data.DataSet
            Dim i As Integer
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString2)
            Command = New System.Data.OleDb.OleDbCommand("PlanParts", Connection)
            sql = OldNum
            Command.Connection = Connection
            ' Plan_AssemblyNumber is added to the selected columns so the command builder can
            ' include it in the UPDATE.
            Command.CommandText = "SELECT AutoNumber, ChildPartNum" & " , AutoNumber " & " , Plan_AssemblyNumber " & "  FROM PlanParts WHERE Plan_AssemblyNumber " & " LIKE ?"
            Command.Parameters.AddWithValue("?", sql)
            DataAdapter.SelectCommand = Command
            DS.Clear()
            DataAdapter.Fill(DS, "PlanParts")
            If DS.Tables("PlanParts").Rows.Count = 0 Then Exit Sub
            For i = 1 To DS.Tables("PlanParts").Rows.Count

                DS.Tables("PlanParts").Rows(i - 1).BeginEdit()

                DS.Tables("PlanParts").Rows(i - 1).Item("Plan_AssemblyNumber") = NewNum

                DS.Tables("PlanParts").Rows(i - 1).EndEdit()
            Next
            CommandBuilder = New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(DS, "PlanParts")
        End Sub
        ''' <summary>
        ''' Renames the AssemblyNumber column of snapshot rows in every plan. Plan_AssemblyNumber is
        ''' left as it was, so keeping the two in step needs a separate ChangePlan_AssemblyNumber
        ''' call with the combined keys.
        ''' </summary>
        Public Sub ChangeAssemblyNumber(ByVal OldNum As String, ByVal NewNum As String)
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim CommandBuilder As System.Data.OleDb.OleDbCommandBuilder
            Dim sql As String
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim DS As New System.Data.DataSet
            Dim i As Integer
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString2)
            Command = New System.Data.OleDb.OleDbCommand("PlanParts", Connection)
            sql = OldNum
            Command.Connection = Connection
            ' AutoNumber is selected together with the edited column, giving the command builder a
            ' column to identify each row in the UPDATE it generates.
            Command.CommandText = "SELECT  ChildPartNum" & " , AutoNumber" & " , AssemblyNumber " & " FROM PlanParts WHERE AssemblyNumber " & " LIKE ?"
            Command.Parameters.AddWithValue("?", sql)
            DataAdapter.SelectCommand = Command
            DS.Clear()
            DataAdapter.Fill(DS, "PlanParts")
            If DS.Tables("PlanParts").Rows.Count = 0 Then Exit Sub
            For i = 1 To DS.Tables("PlanParts").Rows.Count

                DS.Tables("PlanParts").Rows(i - 1).BeginEdit()

                DS.Tables("PlanParts").Rows(i - 1).Item("AssemblyNumber") = NewNum

                DS.Tables("PlanParts").Rows(i - 1).EndEdit()
            Next
            CommandBuilder = New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(DS, "PlanParts")
        End Sub
        ''' <summary>
        ''' Reports whether a plan header with this order number already exists. The header rows are
        ''' fetched only to be counted, and nothing is written. AddPlan does not perform this check
        ''' itself, so callers use this method to find out beforehand.
        ''' </summary>
        Public Function CheckForDupPlan(ByVal PlanNum As String) As Boolean
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim sql As String
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim ds As New System.Data.DataSet
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString3)
            Command = New System.Data.OleDb.OleDbCommand("Plan", Connection)
            Command.Connection = Connection
            sql = PlanNum
            Command.CommandText = "SELECT * FROM Plan" & " WHERE PlanOrderNum " & " LIKE ?" & _
            " ORDER BY PlanOrderNum ;"
            Command.Parameters.AddWithValue("?", sql)
            DataAdapter.SelectCommand = Command
            ds.Clear()
            DataAdapter.Fill(ds, "Plan")
            ' Any matching row, one or several, gives True; ORDER BY has no effect on the answer.
            If ds.Tables("Plan").Rows.Count = 0 Then
                Return False
            End If
            Return True
        End Function
        ''' <summary>
        ''' Scans every plan header and returns True at the first row for which CheckNull on
        ''' WarehouseNum returns True. It returns False when no row qualifies or when the Plan table
        ''' is empty. TransferSingle_Multi writes one WarehouseNum into every header.
        ''' </summary>
        Public Function CheckPlanForBlankWareHouseNum() As Boolean
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim DS As New System.Data.DataSet
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString3)
            Command = New System.Data.OleDb.OleDbCommand("Plan", Connection)
            Command.Connection = Connection
            Command.CommandText = "SELECT * FROM Plan" & _
            " ORDER BY PlanOrderNum ;"
            DataAdapter.SelectCommand = Command
            DS.Clear()
            DataAdapter.Fill(DS, "Plan")
            For i As Integer = 1 To DS.Tables("Plan").Rows.Count
                ' The scan stops at the first hit, so the rest of the table is not examined once
                ' one row qualifies.
                If CheckNull(DS.Tables("Plan").Rows(i - 1).Item("WarehouseNum")) Then Return True
            Next
            Return False
        End Function
        ''' <summary>
        ''' Returns all plan headers sorted by DueDate in a DataSet table named "Plan". No adapter
        ''' stays attached to the returned DataSet, so edits made to it are not written back by this
        ''' method.
        ''' </summary>
        Public Function GetAllPlanInfo() As System.Data.DataSet
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim ds As New System.Data.DataSet
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString3)
            Command = New System.Data.OleDb.OleDbCommand("Plan", Connection)
            Command.Connection = Connection
            Command.CommandText = "SELECT * FROM Plan" & _
            " ORDER BY DueDate ;"
            DataAdapter.SelectCommand = Command
            ds.Clear()
            DataAdapter.Fill(ds, "Plan")
            Return ds
        End Function
        ''' <summary>
        ''' Returns the line items of one plan sorted by AssemblyNum in a table named "PlanItems".
        ''' An unknown plan number gives an empty table rather than Nothing.
        ''' </summary>
        Public Function GetPlanItemsInfo(ByVal PlanNum As String) As System.Data.DataSet
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim sql As String
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim ds As New System.Data.DataSet
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString3)
            Command = New System.Data.OleDb.OleDbCommand("PlanItems", Connection)
            Command.Connection = Connection
            sql = PlanNum
            Command.CommandText = "SELECT * FROM PlanItems" & " WHERE PlanOrderNum " & " LIKE ?" & _
            " ORDER BY AssemblyNum ;"
            Command.Parameters.AddWithValue("?", sql)
            DataAdapter.SelectCommand = Command
            ds.Clear()
            DataAdapter.Fill(ds, "PlanItems")
            Return ds
        End Function
        ''' <summary>
        ''' Returns the shortage rows of one plan sorted by ChildPartNum in table "PlanShortage".
        ''' The table exists after Fill even when no rows match.
        ''' </summary>
        Public Function GetPlanShortageInfo(ByVal PlanNum As String) As System.Data.DataSet
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim sql As String
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim ds As New System.Data.DataSet
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString2)
            Command = New System.Data.OleDb.OleDbCommand("PlanShortage", Connection)
            Command.Connection = Connection
            sql = PlanNum
            Command.CommandText = "SELECT * FROM PlanShortage" & " WHERE PlanOrderNum " & " LIKE ?" & _
            " ORDER BY ChildPartNum ;"
            Command.Parameters.AddWithValue("?", sql)
            DataAdapter.SelectCommand = Command
            ds.Clear()
            DataAdapter.Fill(ds, "PlanShortage")
            Return ds
        End Function
        ''' <summary>
        ''' Narrows GetPlanShortageInfo to one child part. OleDb binds "?" placeholders by position,
        ''' not by name, so the first AddWithValue feeds PlanOrderNum and the second feeds
        ''' ChildPartNum. Swapping the two calls would swap the filters.
        ''' </summary>
        Public Function GetPlanShortageInfo1(ByVal PlanNum As String, ByVal ChildPartNum As String) As System.Data.DataSet
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim sql As String
            Dim sql1 As String
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim ds As New System.Data.DataSet
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString2)
            Command = New System.Data.OleDb.OleDbCommand("PlanShortage", Connection)
            Command.Connection = Connection
            sql = PlanNum
            sql1 = ChildPartNum
            Command.CommandText = "SELECT * FROM PlanShortage" & " WHERE PlanOrderNum " & " LIKE ?" & " AND ChildPartNum" & " LIKE ?" & _
            " ORDER BY ChildPartNum ;"
            Command.Parameters.AddWithValue("?", sql)
            Command.Parameters.AddWithValue("?", sql1)
            DataAdapter.SelectCommand = Command
            ds.Clear()
            DataAdapter.Fill(ds, "PlanShortage")
            Return ds
        End Function
        ''' <summary>
        ''' Copies every row of one assembly's structure, as GetAssyInfo returns it, into PlanParts
        ''' as that plan's snapshot of the assembly, and prices each part through PurchaseInfo. All
        ''' structure rows are copied, sub-assemblies included, and every new row gets QtyInWIP 0
        ''' with AssyQty and AssyQtyAfterWip both equal to AssyQty. Existing snapshot rows are not
        ''' removed first, so calling twice for the same plan and assembly adds the rows twice.
        ''' </summary>
        Public Sub CreateBomSnapShot1(ByVal PlanOrderNum As String, ByVal AssemblyNumber As String, ByVal IncludeSublevel As Boolean, ByVal AssyQty As Integer, ByRef PB As System.Windows.Forms.ProgressBar)
            Dim AssyInfo As New AssemblyInfo
            Dim AssemblyChildPartNum As String
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim ChildQty As Integer
            Dim ChildRefDes As String
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim r As DataRow
            Dim AssemblyIsAssembly As Boolean
            Dim PurhcasePriceForItem As Single
            Dim Plan_ChildPartNum As String
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim DS As New System.Data.DataSet
            Dim rows As DataRowCollection
            Dim ItemNumber As Integer, RevLevel As String
            Dim ChildUnits As String
            Dim Purchase As New PurchaseInfo
            ' The purchase cost data is loaded once before the loop so GetItemCost1 can be asked
            ' for each row. ClearALLPurchaseCostInfo releases it on both the early exit and the
            ' normal end.
            Purchase.GetALLPurchaseCostInfo()
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString2)
            Command = New System.Data.OleDb.OleDbCommand("PlanParts", Connection)
            ' An unchecked CheckBox is created here only to be passed as GetAssyInfo's second
            ' argument.
            Dim CheckBox As New System.Windows.Forms.CheckBox
            CheckBox.Checked = False
            Dim DS1 As System.Data.DataSet = AssyInfo.GetAssyInfo(AssemblyNumber, CheckBox)
            ' With no structure rows, nothing is added or written; the method only clears the cost
            ' data and returns.
            If DS1.Tables("AssemblyMaster").Rows.Count < 1 Then
                Purchase.ClearALLPurchaseCostInfo()
                Exit Sub
            End If
            Command.Connection = Connection
            Dim PlanNum As String = PlanOrderNum
            ' The plan's existing snapshot rows are loaded only so the table has the schema NewRow
            ' needs. They stay Unchanged, so the Update at the end issues INSERTs for the new rows
            ' alone.
            Command.CommandText = "SELECT * FROM PlanParts WHERE PlanOrderNum " & " LIKE ?" & _
             " ORDER BY PlanOrderNum ;"
            Command.Parameters.AddWithValue("?", PlanNum)
            DataAdapter.SelectCommand = Command
            DS.Clear()
            DataAdapter.Fill(DS, "PlanParts")
            rows = DS.Tables("PlanParts").Rows
            ' Maximum equals the structure row count and Value runs from 1 up to that count, so
            ' the bar ends full before it is hidden.
            PB.Maximum = DS1.Tables("AssemblyMaster").Rows.Count
            PB.Visible = True
            For i As Integer = 1 To DS1.Tables("AssemblyMaster").Rows.Count
                PB.Value = i
                ' PartIsAnAssembly, Quantity and ItemNumber are read without a CheckNull guard. A
                ' structure row with NULL in any of them raises a conversion error before anything
                ' is saved.
                AssemblyIsAssembly = DS1.Tables("AssemblyMaster").Rows(i - 1).Item("PartIsAnAssembly")
                ' The value written to Plan_AssemblyNumber is plan number and assembly number
                ' joined with nothing between; "PO12" and "ASM5" give "PO12ASM5". It is the same
                ' for every row of one call, and it is the key the removal methods later search
                ' on.
                Plan_ChildPartNum = PlanOrderNum & AssemblyNumber
                If Not CheckNull(DS1.Tables("AssemblyMaster").Rows(i - 1).Item("ChildPartNum")) Then
                    AssemblyChildPartNum = DS1.Tables("AssemblyMaster").Rows(i - 1).Item("ChildPartNum")
                Else
                    AssemblyChildPartNum = ""
                End If
                If Not CheckNull(DS1.Tables("AssemblyMaster").Rows(i - 1).Item("RefDes")) Then
                    ChildRefDes = DS1.Tables("AssemblyMaster").Rows(i - 1).Item("RefDes")
                Else
                    ChildRefDes = ""
                End If
                ChildQty = DS1.Tables("AssemblyMaster").Rows(i - 1).Item("Quantity")
                If Not CheckNull(DS1.Tables("AssemblyMaster").Rows(i - 1).Item("Units")) Then
                    ChildUnits = DS1.Tables("AssemblyMaster").Rows(i - 1).Item("Units")
                Else
                    ChildUnits = ""
                End If

                ItemNumber = DS1.Tables("AssemblyMaster").Rows(i - 1).Item("ItemNumber")
                If Not CheckNull(DS1.Tables("AssemblyMaster").Rows(i - 1).Item("RevLevel")) Then
                    RevLevel = DS1.Tables("AssemblyMaster").Rows(i - 1).Item("RevLevel")
                Else
                    RevLevel = ""
                End If
                ' An empty AssemblyChildPartNum, left when the structure row had no ChildPartNum,
                ' is still passed to GetItemCost1, and its result becomes PartUnitCost.
                PurhcasePriceForItem = Purchase.GetItemCost1(AssemblyChildPartNum)

                r = DS.Tables("PlanParts").NewRow
                ' Each text column is set only when its value is non-blank after Trim. Otherwise
                ' the column stays DBNull in the new row, so the database receives NULL rather
                ' than an empty or all-space string.
                If Len(Trim(PlanOrderNum)) > 0 Then
                    r.Item("PlanOrderNum") = PlanOrderNum
                End If
                r.Item("PartIsAssembly") = AssemblyIsAssembly
                r.Item("IncludeSublevel") = IncludeSublevel
                If Len(Trim(AssemblyNumber)) > 0 Then
                    r.Item("AssemblyNumber") = AssemblyNumber
                End If
                If Len(Trim(Plan_ChildPartNum)) > 0 Then
                    r.Item("Plan_AssemblyNumber") = Plan_ChildPartNum
                End If
                If Len(Trim(AssemblyChildPartNum)) > 0 Then
                    r.Item("ChildPartNum") = AssemblyChildPartNum
                End If
                If Len(Trim(ChildRefDes)) > 0 Then
                    r.Item("RefDes") = ChildRefDes
                End If
                r.Item("QtyRequired") = ChildQty
                ' QtyInWIP starts at 0 and AssyQtyAfterWip starts equal to AssyQty.
                ' UpdatePlanPartsQtyInWip and EditBomSnapShot later overwrite AssyQtyAfterWip.
                r.Item("QtyInWIP") = 0
                r.Item("AssyQty") = AssyQty
                r.Item("AssyQtyAfterWip") = AssyQty
                If Len(Trim(ChildUnits)) > 0 Then
                    r.Item("Units") = ChildUnits
                End If
                r.Item("ItemNumber") = ItemNumber
                If Len(Trim(RevLevel)) > 0 Then
                    r.Item("RevNum") = RevLevel
                End If

                r.Item("PartUnitCost") = PurhcasePriceForItem
                rows.Add(r)
            Next
            PB.Visible = False


            ' The builder derives the INSERT from the SELECT * above. One Update then sends every
            ' row added in the loop, so an error in the loop leaves the database untouched.
            Dim CommandBuilder As New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(DS, "PlanParts")
            Purchase.ClearALLPurchaseCostInfo()
        End Sub
        ''' <summary>
        ''' Builds the snapshot for an assembly tree whose levels the caller lists. SubLevelLst
        ''' holds assembly numbers, each ending in one marker character, and SubLevelQtyLst holds
        ''' the quantity of each level at the same index. The method appends AssyNum with a "~" and
        ''' a quantity of "1" to the two lists, then copies the non-assembly structure rows of every
        ''' listed assembly into PlanParts. AssyQty is scaled by the level quantity times
        ''' PlanItemQty. Both ListBoxes are changed for the caller, so a second call with the same
        ''' lists processes AssyNum twice.
        ''' </summary>
        Public Sub CreateBomSnapShot2(ByVal PlanOrderNum As String, ByVal IncludeSublevel As Boolean, ByVal PlanItemQty As Integer, ByRef PB As System.Windows.Forms.ProgressBar, ByRef SubLevelLst As System.Windows.Forms.ListBox, ByVal SubLevelQtyLst As System.Windows.Forms.ListBox, ByVal AssyNum As String)
            Dim AssemblyNumber As String
            Dim AssyInfo As New AssemblyInfo
            Dim AssemblyChildPartNum As String
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim ChildQty As Integer
            Dim ChildRefDes As String
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim r As DataRow
            Dim AssemblyIsAssembly As Boolean
            Dim PurhcasePriceForItem As Single
            Dim Plan_ChildPartNum As String
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim DS As New System.Data.DataSet
            Dim rows As DataRowCollection
            Dim ItemNumber As Integer, RevLevel As String
            Dim ChildUnits As String
            Dim Purchase As New PurchaseInfo
            Purchase.GetALLPurchaseCostInfo()
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString2)
            Command = New System.Data.OleDb.OleDbCommand("PlanParts", Connection)
            Dim CheckBox As New System.Windows.Forms.CheckBox
            CheckBox.Checked = False
            Command.Connection = Connection
            Dim PlanNum As String = PlanOrderNum
            Command.CommandText = "SELECT * FROM PlanParts WHERE PlanOrderNum " & " LIKE ?" & _
             " ORDER BY PlanOrderNum ;"
            Command.Parameters.AddWithValue("?", PlanNum)
            DataAdapter.SelectCommand = Command
            DS.Clear()
            DataAdapter.Fill(DS, "PlanParts")
            rows = DS.Tables("PlanParts").Rows
            Dim DS1 As System.Data.DataSet
            ' The top assembly is appended as the last entry, so it is processed after any
            ' sublevels already in the list.
            SubLevelLst.Items.Add(AssyNum & "~")
            SubLevelQtyLst.Items.Add("1")
            ' The For upper bound is read once when the loop starts, after the two Adds, so it
            ' includes the appended top assembly.
            For AssemblyCount As Integer = 1 To SubLevelLst.Items.Count
                ' Mid keeps all but the last character, which drops the "~" marker: "ASM5~"
                ' becomes "ASM5". Every entry must therefore hold at least that one character.
                AssemblyNumber = Mid(SubLevelLst.Items(AssemblyCount - 1), 1, Len(SubLevelLst.Items(AssemblyCount - 1)) - 1)
                If Len(Trim(AssemblyNumber)) > 0 Then
                    DS1 = AssyInfo.GetAssyInfo(AssemblyNumber, CheckBox)
                    ' An assembly with no structure rows ends the whole call. Rows built for
                    ' earlier entries are never written, because the Update below is not reached.
                    If DS1.Tables("AssemblyMaster").Rows.Count < 1 Then
                        Purchase.ClearALLPurchaseCostInfo()
                        Exit Sub
                    End If
                End If
                ' The bar restarts for each listed assembly, so it shows progress within the
                ' current level only.
                PB.Maximum = DS1.Tables("AssemblyMaster").Rows.Count
                PB.Visible = True
                For i As Integer = 1 To DS1.Tables("AssemblyMaster").Rows.Count
                    PB.Value = i
                    AssemblyIsAssembly = DS1.Tables("AssemblyMaster").Rows(i - 1).Item("PartIsAnAssembly")
                    ' Rows that are themselves assemblies are skipped. Their contents reach the
                    ' snapshot only when that assembly appears as its own entry in SubLevelLst.
                    If AssemblyIsAssembly = True Then Continue For
                    ' Every row, whatever level it came from, is keyed by the plan number and the
                    ' assembly being processed. Sublevel rows therefore get their own sublevel's
                    ' Plan_AssemblyNumber, not the top assembly's.
                    Plan_ChildPartNum = PlanOrderNum & AssemblyNumber
                    If Not CheckNull(DS1.Tables("AssemblyMaster").Rows(i - 1).Item("ChildPartNum")) Then
                        AssemblyChildPartNum = DS1.Tables("AssemblyMaster").Rows(i - 1).Item("ChildPartNum")
                    Else
                        AssemblyChildPartNum = ""
                    End If
                    If Not CheckNull(DS1.Tables("AssemblyMaster").Rows(i - 1).Item("RefDes")) Then
                        ChildRefDes = DS1.Tables("AssemblyMaster").Rows(i - 1).Item("RefDes")
                    Else
                        ChildRefDes = ""
                    End If
                    If Not CheckNull(DS1.Tables("AssemblyMaster").Rows(i - 1).Item("Units")) Then
                        ChildUnits = DS1.Tables("AssemblyMaster").Rows(i - 1).Item("Units")
                    Else
                        ChildUnits = ""
                    End If
                    ItemNumber = DS1.Tables("AssemblyMaster").Rows(i - 1).Item("ItemNumber")
                    If Not CheckNull(DS1.Tables("AssemblyMaster").Rows(i - 1).Item("RevLevel")) Then
                        RevLevel = DS1.Tables("AssemblyMaster").Rows(i - 1).Item("RevLevel")
                    Else
                        RevLevel = ""
                    End If
                    ChildQty = DS1.Tables("AssemblyMaster").Rows(i - 1).Item("Quantity")
                    PurhcasePriceForItem = Purchase.GetItemCost1(AssemblyChildPartNum)

                    r = DS.Tables("PlanParts").NewRow
                    If Len(Trim(PlanOrderNum)) > 0 Then
                        r.Item("PlanOrderNum") = PlanOrderNum
                    End If
                    r.Item("PartIsAssembly") = AssemblyIsAssembly
                    r.Item("IncludeSublevel") = IncludeSublevel

                    If Len(Trim(AssemblyNumber)) > 0 Then
                        r.Item("AssemblyNumber") = AssemblyNumber
                    End If
                    If Len(Trim(Plan_ChildPartNum)) > 0 Then
                        r.Item("Plan_AssemblyNumber") = Plan_ChildPartNum
                    End If
                    If Len(Trim(AssemblyChildPartNum)) > 0 Then
                        r.Item("ChildPartNum") = AssemblyChildPartNum
                    End If
                    If Len(Trim(ChildRefDes)) > 0 Then
                        r.Item("RefDes") = ChildRefDes
                    End If
                    r.Item("QtyRequired") = ChildQty
                    r.Item("QtyInWIP") = 0
                    ' AssyQty is the level quantity times the plan item quantity; a level listed
                    ' with "3" under a plan item of 5 gives 15. CInt raises an error when a
                    ' SubLevelQtyLst entry is not numeric.
                    r.Item("AssyQty") = CInt(SubLevelQtyLst.Items(AssemblyCount - 1)) * PlanItemQty
                    r.Item("AssyQtyAfterWip") = CInt(SubLevelQtyLst.Items(AssemblyCount - 1)) * PlanItemQty
                    If Len(Trim(ChildUnits)) > 0 Then
                        r.Item("Units") = ChildUnits
                    End If
                    r.Item("ItemNumber") = ItemNumber
                    If Len(Trim(RevLevel)) > 0 Then
                        r.Item("RevNum") = RevLevel
                    End If

                    r.Item("PartUnitCost") = PurhcasePriceForItem
                    rows.Add(r)
                Next
            Next
            PB.Visible = False
            ' All rows from all levels go to the database in this single Update.
            Dim CommandBuilder As New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(DS, "PlanParts")
            Purchase.GetALLPurchaseCostInfo()
        End Sub
        ''' <summary>
        ''' Sets AssyQty and AssyQtyAfterWip of every snapshot row of one assembly in one plan to
        ''' Qty, so any WIP-adjusted value held in AssyQtyAfterWip is replaced. Qty is written as
        ''' given; unlike CreateBomSnapShot2, no level multiplier is applied.
        ''' </summary>
        Public Sub EditBomSnapShot(ByVal PlanNum As String, ByVal AssyNum As String, ByVal Qty As Integer, ByRef PB As System.Windows.Forms.ProgressBar)
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim PlanNum1 As String
            Dim AssyNum1 As String
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim ds As New System.Data.DataSet
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString2)
            Command = New System.Data.OleDb.OleDbCommand("PlanParts", Connection)
            Command.Connection = Connection
            PlanNum1 = PlanNum
            AssyNum1 = AssyNum
            Command.CommandText = "SELECT * FROM PlanParts" & " WHERE PlanOrderNum " & " LIKE ?" & " AND AssemblyNumber" & " LIKE ?" & _
            " ORDER BY AssemblyNumber ;"
            ' Plan number binds to the first "?" and assembly number to the second, following
            ' their order in the command text.
            Command.Parameters.AddWithValue("?", PlanNum1)
            Command.Parameters.AddWithValue("?", AssyNum1)
            DataAdapter.SelectCommand = Command
            ds.Clear()
            DataAdapter.Fill(ds, "PlanParts")
            ' When no rows match, the method returns before the progress bar is touched.
            If ds.Tables("PlanParts").Rows.Count = 0 Then Exit Sub
            PB.Maximum = ds.Tables("PlanParts").Rows.Count
            PB.Visible = True
            For i As Integer = 1 To ds.Tables("PlanParts").Rows.Count
                PB.Value = i
                ds.Tables("PlanParts").Rows(i - 1).BeginEdit()
                ds.Tables("PlanParts").Rows(i - 1).Item("AssyQty") = Qty
                ds.Tables("PlanParts").Rows(i - 1).Item("AssyQtyAfterWip") = Qty
                ds.Tables("PlanParts").Rows(i - 1).EndEdit()
            Next
            Dim CommandBuilder As New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(ds, "PlanParts")
            PB.Visible = False
        End Sub
        ''' <summary>
        ''' Removes rows from one assembly's snapshot, found by the combined key PlanNum &amp;
        ''' AssyNum. For each assembly in LvlList, it deletes one snapshot row per structure line of
        ''' that assembly. Rows are matched on ChildPartNum only and deleted in memory, and one
        ''' Update at the end sends all the deletions.
        ''' </summary>
        Public Sub RemoveFromBOMSnapShot(ByVal PlanNum As String, ByVal AssyNum As String, ByRef PB As System.Windows.Forms.ProgressBar, ByVal LvlList As System.Windows.Forms.ListBox)
            Dim AssyInfo As New AssemblyInfo
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim CommandBuilder As System.Data.OleDb.OleDbCommandBuilder
            Dim sql As String
            Dim rowfindstr() As Data.DataRow
            Dim findcriteria As String
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim DS As New System.Data.DataSet
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString2)
            Command = New System.Data.OleDb.OleDbCommand("PlanParts", Connection)
            Command.Connection = Connection
            Dim DS1 As System.Data.DataSet
            Dim AssemblyNum As String
            Dim CheckBox As New System.Windows.Forms.CheckBox
            CheckBox.Checked = False
            ' The key is built exactly as the snapshot builders build Plan_AssemblyNumber, plan
            ' number then assembly number with nothing between.
            sql = PlanNum & AssyNum
            Command.CommandText = "SELECT * FROM PlanParts WHERE Plan_AssemblyNumber " & " LIKE ?" & _
             " ORDER BY AssemblyNumber ;"
            Command.Parameters.AddWithValue("?", sql)
            DataAdapter.SelectCommand = Command
            DS.Clear()
            DataAdapter.Fill(DS, "PlanParts")
            If DS.Tables("PlanParts").Rows.Count = 0 Then Exit Sub
            PB.Maximum = DS.Tables("PlanParts").Rows.Count
            PB.Visible = True
            For i As Integer = 1 To LvlList.Items.Count
                PB.Value = i
                ' LvlList items are passed to GetAssyInfo as they stand; no marker character is
                ' stripped from them.
                DS1 = AssyInfo.GetAssyInfo(LvlList.Items(i - 1), CheckBox)
                For j As Integer = 1 To DS1.Tables("AssemblyMaster").Rows.Count
                    findcriteria = "ChildPartNum"
                    AssemblyNum = "ChildPartNum LIKE '" & DS1.Tables("AssemblyMaster").Rows(j - 1).Item("ChildPartNum") & "'"
                    ' DataTable.Select skips rows already marked Deleted, and only the first match
                    ' in ChildPartNum order is deleted each time. A part that appears twice in the
                    ' structures therefore removes two snapshot rows: the first pass deletes one
                    ' match, and the second finds the next.
                    rowfindstr = DS.Tables("PlanParts").Select(AssemblyNum, findcriteria)
                    ' GetUpperBound(0) is -1 for an empty result, so nothing is deleted when the
                    ' part has no remaining row in this snapshot.
                    If rowfindstr.GetUpperBound(0) > -1 Then
                        rowfindstr(0).Delete()
                    End If

                Next

            Next

            CommandBuilder = New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(DS, "PlanParts")
            PB.Visible = False
        End Sub
        ''' <summary>
        ''' Deletes every snapshot row whose Plan_AssemblyNumber matches PlanNum &amp; AssyNum,
        ''' which is the whole snapshot of one assembly in one plan.
        ''' </summary>
        Public Sub DeleteFromBOMSnapShot(ByVal PlanNum As String, ByVal AssyNum As String, ByRef PB As System.Windows.Forms.ProgressBar)
            Dim AssyInfo As New AssemblyInfo
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim CommandBuilder As System.Data.OleDb.OleDbCommandBuilder
            Dim sql As String
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim DS As New System.Data.DataSet
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString2)
            Command = New System.Data.OleDb.OleDbCommand("PlanParts", Connection)
            Command.Connection = Connection
            sql = PlanNum & AssyNum
            Command.CommandText = "SELECT * FROM PlanParts WHERE Plan_AssemblyNumber " & " LIKE ?" & _
             " ORDER BY AssemblyNumber ;"
            Command.Parameters.AddWithValue("?", sql)
            DataAdapter.SelectCommand = Command
            DS.Clear()
            DataAdapter.Fill(DS, "PlanParts")
            If DS.Tables("PlanParts").Rows.Count = 0 Then Exit Sub
            PB.Maximum = DS.Tables("PlanParts").Rows.Count
            PB.Visible = True
            ' Delete on a row loaded by Fill only marks it Deleted and leaves it in Rows, so
            ' indexing by i stays valid through the loop. The rows leave the database on Update.
            For i As Integer = 1 To DS.Tables("PlanParts").Rows.Count
                PB.Value = i
                DS.Tables("PlanParts").Rows(i - 1).Delete()
            Next
            CommandBuilder = New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(DS, "PlanParts")
            PB.Visible = False
        End Sub
        ''' <summary>
        ''' Deletes the whole snapshot of a plan, across all its assemblies, matched on PlanOrderNum
        ''' instead of the combined key.
        ''' </summary>
        Public Sub DeleteALLFromBOMSnapShot(ByVal PlanNum As String, ByRef PB As System.Windows.Forms.ProgressBar)
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim CommandBuilder As System.Data.OleDb.OleDbCommandBuilder
            Dim sql As String
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim DS As New System.Data.DataSet
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString2)
            Command = New System.Data.OleDb.OleDbCommand("PlanParts", Connection)
            Command.Connection = Connection
            sql = PlanNum
            Command.CommandText = "SELECT * FROM PlanParts WHERE PlanOrderNum " & " LIKE ?" & _
             " ORDER BY AssemblyNumber ;"
            Command.Parameters.AddWithValue("?", sql)
            DataAdapter.SelectCommand = Command
            DS.Clear()
            DataAdapter.Fill(DS, "PlanParts")
            If DS.Tables("PlanParts").Rows.Count = 0 Then Exit Sub
            PB.Maximum = DS.Tables("PlanParts").Rows.Count
            PB.Visible = True
            For i As Integer = 1 To DS.Tables("PlanParts").Rows.Count
                PB.Value = i
                DS.Tables("PlanParts").Rows(i - 1).Delete()
            Next
            CommandBuilder = New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(DS, "PlanParts")
            PB.Visible = False
        End Sub

        ''' <summary>
        ''' Appends one line item to a plan. The plan's existing items are filled only to supply the
        ''' table schema for NewRow. There is no check against an existing row with the same
        ''' assembly, so calling twice adds two items. Blank text arguments leave their columns
        ''' NULL, while ItemQty and IncludeLevels are always written.
        ''' </summary>
        Public Sub AddPlanItem(ByVal PlanNum As String, ByVal AssyNum As String, ByVal AssyName As String, ByVal RevNum As String, ByVal ItemQty As Integer, ByVal ItemComment As String, ByVal IncludeLevels As Boolean)
            Dim CommandBuilder As System.Data.OleDb.OleDbCommandBuilder
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim sql As String
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim r As DataRow
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim DS As New System.Data.DataSet
            Dim rows As DataRowCollection
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString3)
            Command = New System.Data.OleDb.OleDbCommand("PlanItems", Connection)
            Command.Connection = Connection
            sql = PlanNum
            Command.CommandText = "SELECT * FROM PlanItems" & " WHERE PlanOrderNum " & " LIKE ?" & _
            " ORDER BY PlanOrderNum ;"
            Command.Parameters.AddWithValue("?", sql)
            DataAdapter.SelectCommand = Command
            DS.Clear()
            DataAdapter.Fill(DS, "PlanItems")
            rows = DS.Tables("PlanItems").Rows
            r = DS.Tables("PlanItems").NewRow
            If Len(Trim(PlanNum)) > 0 Then r.Item("PlanOrderNum") = PlanNum
            If Len(Trim(AssyNum)) > 0 Then r.Item("AssemblyNum") = AssyNum
            If Len(Trim(AssyName)) > 0 Then r.Item("AssemblyName") = AssyName
            If Len(Trim(RevNum)) > 0 Then r.Item("RevNum") = RevNum
            r.Item("ItemQty") = ItemQty
            If Len(Trim(ItemComment)) > 0 Then r.Item("ItemComment") = ItemComment
            r.Item("IncludeLevels") = IncludeLevels
            rows.Add(r)
            CommandBuilder = New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(DS, "PlanItems")
        End Sub
        ''' <summary>
        ''' Overwrites ShortageDateCalc of the first matching plan header with the fixed date
        ''' 01/01/2000, whatever the field held before. CDate reads that literal using the current
        ''' culture's date order.
        ''' </summary>
        Public Sub EditPlanShortageDateCalc(ByVal PlanOrderNum As String)
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim CommandBuilder As System.Data.OleDb.OleDbCommandBuilder
            Dim sql As String
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim DS As New System.Data.DataSet
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString3)
            Command = New System.Data.OleDb.OleDbCommand("Plan", Connection)
            sql = PlanOrderNum
            Command.Connection = Connection
            Command.CommandText = "SELECT * FROM Plan" & " WHERE PlanOrderNum" & " LIKE ?" & _
          " ORDER BY PlanOrderNum ;"
            Command.Parameters.AddWithValue("?", sql)
            DataAdapter.SelectCommand = Command
            DS.Clear()
            DataAdapter.Fill(DS, "Plan")
            If DS.Tables("Plan").Rows.Count = 0 Then Exit Sub
            ' Only Rows(0) is edited; if the LIKE matches several headers, the others are left
            ' unchanged.
            DS.Tables("Plan").Rows(0).BeginEdit()
            DS.Tables("Plan").Rows(0).Item("ShortageDateCalc") = CDate("01/01/2000")
            DS.Tables("Plan").Rows(0).EndEdit()
            CommandBuilder = New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(DS, "Plan")
        End Sub
        ''' <summary>
        ''' Empties the WipUsed table completely. There is no filter, so every recorded WIP usage
        ''' row is removed.
        ''' </summary>
        Public Sub ClearWipUsed()
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim CommandBuilder As System.Data.OleDb.OleDbCommandBuilder
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim DS As New System.Data.DataSet
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString2)
            Command = New System.Data.OleDb.OleDbCommand("WipUsed", Connection)
            Command.Connection = Connection
            Command.CommandText = "SELECT * FROM WipUsed" & "  ORDER BY AutoNumber ;"
            DataAdapter.SelectCommand = Command

            DS.Clear()
            DataAdapter.Fill(DS, "WipUsed")

            If DS.Tables("WipUsed").Rows.Count = 0 Then Exit Sub

            For i As Integer = 1 To DS.Tables("WipUsed").Rows.Count
                ' Rows are only marked Deleted here; the DELETE statements are sent by the Update
                ' below.
                DS.Tables("WipUsed").Rows(i - 1).Delete()
            Next
            CommandBuilder = New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(DS, "WipUsed")
        End Sub
        ''' <summary>
        ''' Stores the calculation options chosen for one plan on its header row and stamps
        ''' ShortageDateCalc with the current time, formatted by ComputerDateFormat. Only the first
        ''' row returned is edited. PastPlansDate is written only when non-blank. It is parsed by
        ''' CDate, so it must be a date the current culture can read, or a conversion error is
        ''' raised before anything is saved.
        ''' </summary>
        Public Sub EditPlanInfo(ByVal PlanOrderNum As String, ByVal IncludePastPlans As Boolean, ByVal PastPlansDate As String, ByVal SubtractQtyOnOrder As Boolean, ByVal IncludeWIP As Boolean, _
        ByVal SubtractQtyIssued As Boolean, ByVal AddQtyShort As Boolean, ByVal SubtractWholeAssembly As Boolean)
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim CommandBuilder As System.Data.OleDb.OleDbCommandBuilder
            Dim sql As String
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim DS As New System.Data.DataSet
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString3)
            Command = New System.Data.OleDb.OleDbCommand("Plan", Connection)
            sql = PlanOrderNum
            Command.Connection = Connection
            Command.CommandText = "SELECT * FROM Plan" & " WHERE PlanOrderNum" & " LIKE ?" & _
          " ORDER BY PlanOrderNum ;"
            Command.Parameters.AddWithValue("?", sql)
            DataAdapter.SelectCommand = Command
            DS.Clear()
            DataAdapter.Fill(DS, "Plan")
            If DS.Tables("Plan").Rows.Count = 0 Then Exit Sub
            ' The flags are overwritten unconditionally, so every option must be passed with its
            ' intended value, not only the ones that changed.
            DS.Tables("Plan").Rows(0).BeginEdit()
            DS.Tables("Plan").Rows(0).Item("IncludePastPlans") = IncludePastPlans
            If Len(Trim(PastPlansDate)) > 0 Then DS.Tables("Plan").Rows(0).Item("PastPlansDate") = CDate(PastPlansDate)
            DS.Tables("Plan").Rows(0).Item("SubtractQtyOnOrder") = SubtractQtyOnOrder
            DS.Tables("Plan").Rows(0).Item("IncludeWIP") = IncludeWIP
            DS.Tables("Plan").Rows(0).Item("ShortageDateCalc") = Format(Now, ComputerDateFormat)
            DS.Tables("Plan").Rows(0).Item("SubtractQtyIssued") = SubtractQtyIssued
            DS.Tables("Plan").Rows(0).Item("AddQtyShort") = AddQtyShort
            DS.Tables("Plan").Rows(0).Item("SubtractWholeAssembly") = SubtractWholeAssembly
            DS.Tables("Plan").Rows(0).EndEdit()
            CommandBuilder = New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(DS, "Plan")
        End Sub
        ''' <summary>
        ''' Unlike EditPlanShortageDateCalc, this replaces ShortageDateCalc with 01/01/2000 only
        ''' when CheckNull reports a stored value. A header whose field is NULL keeps it NULL.
        ''' </summary>
        Public Sub SetPlanShortageDateCalc(ByVal PlanOrderNum As String)
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim CommandBuilder As System.Data.OleDb.OleDbCommandBuilder
            Dim sql As String
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim DS As New System.Data.DataSet
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString3)
            Command = New System.Data.OleDb.OleDbCommand("Plan", Connection)
            sql = PlanOrderNum
            Command.Connection = Connection
            Command.CommandText = "SELECT * FROM Plan" & " WHERE PlanOrderNum" & " LIKE ?" & _
          " ORDER BY PlanOrderNum ;"
            Command.Parameters.AddWithValue("?", sql)
            DataAdapter.SelectCommand = Command
            DS.Clear()
            DataAdapter.Fill(DS, "Plan")
            If DS.Tables("Plan").Rows.Count = 0 Then Exit Sub
            DS.Tables("Plan").Rows(0).BeginEdit()
            If Not CheckNull(DS.Tables("Plan").Rows(0).Item("ShortageDateCalc")) Then
                DS.Tables("Plan").Rows(0).Item("ShortageDateCalc") = CDate("01/01/2000")
            End If
            DS.Tables("Plan").Rows(0).EndEdit()
            CommandBuilder = New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(DS, "Plan")
        End Sub
        ''' <summary>
        ''' Deletes every shortage row of a plan while showing progress. DeleteAllPlanShortage
        ''' removes the same rows without the progress bar.
        ''' </summary>
        Public Sub ClearPlanShortageInfo(ByVal PlanNum As String, ByRef PB As System.Windows.Forms.ProgressBar)
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim CommandBuilder As System.Data.OleDb.OleDbCommandBuilder
            Dim sql As String
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim DS As New System.Data.DataSet
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString2)
            Command = New System.Data.OleDb.OleDbCommand("PlanShortage", Connection)
            Command.Connection = Connection
            sql = PlanNum
            Command.CommandText = "SELECT * FROM PlanShortage" & " WHERE PlanOrderNum " & " LIKE ?" & _
            " ORDER BY ChildPartNum ;"
            Command.Parameters.AddWithValue("?", sql)
            DataAdapter.SelectCommand = Command
            DS.Clear()
            DataAdapter.Fill(DS, "PlanShortage")
            If DS.Tables("PlanShortage").Rows.Count = 0 Then Exit Sub
            PB.Maximum = DS.Tables("PlanShortage").Rows.Count
            PB.Visible = True
            For i As Integer = 1 To DS.Tables("PlanShortage").Rows.Count
                PB.Value = i
                DS.Tables("PlanShortage").Rows(i - 1).Delete()
            Next
            CommandBuilder = New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(DS, "PlanShortage")
            PB.Visible = False
        End Sub
        ''' <summary>
        ''' Returns the snapshot rows of a plan sorted by AssemblyNumber in a "PlanParts" table.
        ''' </summary>
        Public Function GetPlanParts(ByVal PlanNum As String) As System.Data.DataSet
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim sql As String
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim ds As New System.Data.DataSet
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString2)
            Command = New System.Data.OleDb.OleDbCommand("PlanParts", Connection)
            Command.Connection = Connection
            sql = PlanNum
            Command.CommandText = "SELECT * FROM PlanParts" & " WHERE PlanOrderNum " & " LIKE ?" & _
           " ORDER BY AssemblyNumber ;"
            Command.Parameters.AddWithValue("?", sql)
            DataAdapter.SelectCommand = Command
            ds.Clear()
            DataAdapter.Fill(ds, "PlanParts")
            Return ds
        End Function
        ''' <summary>
        ''' Does the same as GetPlanParts restricted to one child part; the placeholders bind in
        ''' order, plan first, part second.
        ''' </summary>
        Public Function GetPlanParts1(ByVal PlanNum As String, ByVal ChildPartNum As String) As System.Data.DataSet
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim sql As String
            Dim sql1 As String
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim ds As New System.Data.DataSet
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString2)
            Command = New System.Data.OleDb.OleDbCommand("PlanParts", Connection)
            Command.Connection = Connection
            sql = PlanNum
            sql1 = ChildPartNum
            Command.CommandText = "SELECT * FROM PlanParts" & " WHERE PlanOrderNum " & " LIKE ?" & _
             " AND ChildPartNum" & " LIKE ?" & _
             " ORDER BY AssemblyNumber ;"
            Command.Parameters.AddWithValue("?", sql)
            Command.Parameters.AddWithValue("?", sql1)
            DataAdapter.SelectCommand = Command
            ds.Clear()
            DataAdapter.Fill(ds, "PlanParts")
            Return ds
        End Function
        ''' <summary>
        ''' Sets AssyQtyAfterWip to the given value on every snapshot row of the plan that holds
        ''' this child part, across all of the plan's assemblies. AssyQty itself is kept.
        ''' </summary>
        Public Sub UpdatePlanPartsQtyInWip(ByVal PlanNum As String, ByVal ChildPartNum As String, ByVal AssyQtyAfterWip As Integer)
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim CommandBuilder As System.Data.OleDb.OleDbCommandBuilder
            Dim sql As String
            Dim sql1 As String
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim ds As New System.Data.DataSet
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString2)
            Command = New System.Data.OleDb.OleDbCommand("PlanParts", Connection)
            Command.Connection = Connection
            sql = PlanNum
            sql1 = ChildPartNum
            Command.CommandText = "SELECT * FROM PlanParts" & " WHERE PlanOrderNum " & " LIKE ?" & _
            " AND ChildPartNum" & " LIKE ?" & _
            "  ORDER BY AssemblyNumber ;"
            Command.Parameters.AddWithValue("?", sql)
            Command.Parameters.AddWithValue("?", sql1)
            DataAdapter.SelectCommand = Command
            ds.Clear()
            DataAdapter.Fill(ds, "PlanParts")
            If ds.Tables("PlanParts").Rows.Count = 0 Then Exit Sub
            For i As Integer = 1 To ds.Tables("PlanParts").Rows.Count
                ds.Tables("PlanParts").Rows(i - 1).BeginEdit()
                ds.Tables("PlanParts").Rows(i - 1).Item("AssyQtyAfterWip") = AssyQtyAfterWip
                ds.Tables("PlanParts").Rows(i - 1).EndEdit()
            Next
            CommandBuilder = New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(ds, "PlanParts")
        End Sub
        ''' <summary>
        ''' Empties TempInventory and returns the DataSet used to do it. After a successful Update
        ''' the deleted rows are accepted and drop out of the table, so the returned "TempInventory"
        ''' table is empty but carries the column schema. When there is nothing to delete, the empty
        ''' filled DataSet is returned and the progress bar is left as it was.
        ''' </summary>
        Public Function ClearAndGetPlanTempInventory(ByRef PB As System.Windows.Forms.ProgressBar) As System.Data.DataSet
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim CommandBuilder As System.Data.OleDb.OleDbCommandBuilder
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim DS As New System.Data.DataSet
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString2)
            Command = New System.Data.OleDb.OleDbCommand("TempInventory", Connection)
            Command.Connection = Connection
            Command.CommandText = "SELECT * FROM TempInventory" & "  ORDER BY ChildPartNum ;"
            DataAdapter.SelectCommand = Command
            DS.Clear()
            DataAdapter.Fill(DS, "TempInventory")
            If DS.Tables("TempInventory").Rows.Count = 0 Then
                Return DS
            End If
            PB.Visible = True
            PB.Maximum = DS.Tables("TempInventory").Rows.Count
            For i As Integer = 1 To DS.Tables("TempInventory").Rows.Count
                PB.Value = i
                DS.Tables("TempInventory").Rows(i - 1).Delete()
            Next
            CommandBuilder = New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(DS, "TempInventory")
            Return DS
        End Function
        ''' <summary>
        ''' Seeds TempInventory with one row per distinct assembly in the plan's snapshot.
        ''' SelectDistinct reduces the plan's PlanParts rows on AssemblyNumber, and each resulting
        ''' row becomes a TempInventory row with QtyInStock 0 and QtyRequired taken from that row's
        ''' AssyQty. No ChildPartNum is written to these rows.
        ''' </summary>
        Public Sub AddPlanTempInventory(ByVal PlanOrderNum As String)
            Dim Command1 As System.Data.OleDb.OleDbCommand
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim sql As String
            Dim Connection1 As System.Data.OleDb.OleDbConnection
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim r As DataRow
            Dim DataAdapter1 As New System.Data.OleDb.OleDbDataAdapter
            Dim DS1 As New System.Data.DataSet
            Dim DataAdapter As System.Data.OleDb.OleDbDataAdapter
            Dim DS As System.Data.DataSet
            Dim rows As DataRowCollection
            Connection1 = New System.Data.OleDb.OleDbConnection(ConnectionString2)
            Command1 = New System.Data.OleDb.OleDbCommand("PlanParts", Connection1)
            Command1.Connection = Connection1

            sql = PlanOrderNum
            Command1.CommandText = "SELECT *  " & _
            " FROM PlanParts WHERE PlanOrderNum " & " LIKE ?" & _
            " ORDER BY AssemblyNumber ;"
            ' The plan's snapshot is read in full, ordered by AssemblyNumber, as the input to
            ' SelectDistinct.
            Command1.Parameters.AddWithValue("?", sql)
            DataAdapter1.SelectCommand = Command1
            DS1.Clear()
            DataAdapter1.Fill(DS1, "PlanParts")

            Dim DS2 As System.Data.DataSet = SelectDistinct(DS1.Tables("PlanParts"), "PlanParts", "AssemblyNumber")

            ' A plan without snapshot rows adds nothing, and TempInventory is not even read.
            If DS2.Tables("PlanParts").Rows.Count = 0 Then Exit Sub

            DataAdapter = New System.Data.OleDb.OleDbDataAdapter
            DS = New System.Data.DataSet
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString2)
            Command = New System.Data.OleDb.OleDbCommand("TempInventory", Connection)
            Command.Connection = Connection
            Command.CommandText = "SELECT * FROM TempInventory" & "  ORDER BY ChildPartNum ;"
            DataAdapter.SelectCommand = Command
            DS.Clear()
            ' Existing TempInventory rows are loaded for the schema and stay Unchanged, so each
            ' Update inserts only what was added.
            DataAdapter.Fill(DS, "TempInventory")
            rows = DS.Tables("TempInventory").Rows
            For i As Integer = 1 To DS2.Tables("PlanParts").Rows.Count
                r = DS.Tables("TempInventory").NewRow
                If Not CheckNull(DS2.Tables("PlanParts").Rows(i - 1).Item("AssemblyNumber")) Then
                    r.Item("AssemblyNumber") = DS2.Tables("PlanParts").Rows(i - 1).Item("AssemblyNumber")
                End If
                r.Item("QtyInStock") = 0
                r.Item("QtyRequired") = DS2.Tables("PlanParts").Rows(i - 1).Item("AssyQty")
                rows.Add(r)
                ' Update runs inside the loop, once per added row. After each successful Update
                ' the added row is accepted, so the next pass inserts only its own new row. A
                ' failure partway leaves the earlier rows already stored.
                Dim CommandBuilder As New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
                DataAdapter.Update(DS, "TempInventory")
            Next
        End Sub
        ''' <summary>
        ''' Returns every TempInventory row sorted by ChildPartNum.
        ''' </summary>
        Public Function GetAllPlanTempInventory() As System.Data.DataSet
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim DS As New System.Data.DataSet
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString2)
            Command = New System.Data.OleDb.OleDbCommand("TempInventory", Connection)
            Command.Connection = Connection
            Command.CommandText = "SELECT * FROM TempInventory" & "  ORDER BY ChildPartNum ;"
            DataAdapter.SelectCommand = Command
            DS.Clear()
            DataAdapter.Fill(DS, "TempInventory")
            Return DS
        End Function
        ''' <summary>
        ''' Returns the TempInventory rows whose ChildPartNum matches the argument through LIKE.
        ''' </summary>
        Public Function GetPlanTempInventory(ByVal ChildPartNum As String) As System.Data.DataSet
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim sql As String
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim DS As New System.Data.DataSet
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString2)
            Command = New System.Data.OleDb.OleDbCommand("TempInventory", Connection)
            sql = ChildPartNum
            Command.Connection = Connection
            Command.CommandText = "SELECT * FROM TempInventory" & "  WHERE ChildPartNum" & " LIKE ?" & _
            " ORDER BY ChildPartNum ;"
            Command.Parameters.AddWithValue("?", sql)
            DataAdapter.SelectCommand = Command
            DS.Clear()
            DataAdapter.Fill(DS, "TempInventory")
            Return DS
        End Function
        ''' <summary>
        ''' Keeps one required quantity in TempInventory: the row whose AutoNumber is in the first
        ''' row of Ds gets QtyRequired, and every other row is set to 0. For rows 5, 6 and 7, with
        ''' Ds holding row 6 and QtyRequired 12, row 6 ends at 12 and rows 5 and 7 at 0, which
        ''' DeleteZeroInventoryQtyRequired then removes. Ds must contain a "TempInventory" table
        ''' with at least one row, or reading its AutoNumber fails.
        ''' </summary>
        Public Sub UpdateTempInventoryQtyRequired(ByVal Ds As DataSet, ByVal QtyRequired As Integer, ByRef PB As System.Windows.Forms.ProgressBar)
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim Ds1 As New System.Data.DataSet
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim OldAutoNum As Integer
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString2)
            Command = New System.Data.OleDb.OleDbCommand("TempInventory", Connection)
            OldAutoNum = Ds.Tables("TempInventory").Rows(0).Item("AutoNumber")
            Command.Connection = Connection
            ' OldAutoNum is an Integer, so concatenating it into the SQL gives a plain numeric
            ' comparison without a parameter.
            Command.CommandText = "SELECT * FROM TempInventory" & "  WHERE AutoNumber = " & OldAutoNum & _
            " ORDER BY ChildPartNum ;"
            DataAdapter.SelectCommand = Command
            Ds1.Clear()
            DataAdapter.Fill(Ds1, "TempInventory")
            If Ds1.Tables("TempInventory").Rows.Count > 0 Then
                Ds1.Tables("TempInventory").Rows(0).BeginEdit()
                Ds1.Tables("TempInventory").Rows(0).Item("QtyRequired") = QtyRequired
                Ds1.Tables("TempInventory").Rows(0).EndEdit()
                Dim CommandBuilder = New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
                DataAdapter.Update(Ds1, "TempInventory")
            End If
            ' The same adapter and command are reused with the opposite filter. Ds1 is cleared
            ' first so the second Fill does not mix with the row just written.
            Command.CommandText = "SELECT * FROM TempInventory" & "  WHERE AutoNumber <> " & OldAutoNum & _
            " ORDER BY ChildPartNum ;"
            DataAdapter.SelectCommand = Command
            Ds1.Clear()
            DataAdapter.Fill(Ds1, "TempInventory")
            ' If the chosen row is the only one in the table, nothing else needs zeroing and the
            ' method ends here.
            If Ds1.Tables("TempInventory").Rows.Count = 0 Then Exit Sub
            PB.Maximum = Ds1.Tables("TempInventory").Rows.Count
            PB.Visible = True
            For i As Integer = 1 To Ds1.Tables("TempInventory").Rows.Count
                PB.Value = i
                Ds1.Tables("TempInventory").Rows(i - 1).BeginEdit()
                Ds1.Tables("TempInventory").Rows(i - 1).Item("QtyRequired") = 0
                Ds1.Tables("TempInventory").Rows(i - 1).EndEdit()
            Next
            PB.Visible = False
            Dim CommandBuilder1 = New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(Ds1, "TempInventory")
        End Sub
        ''' <summary>
        ''' Deletes every TempInventory row whose QtyRequired is 0, such as those
        ''' UpdateTempInventoryQtyRequired leaves. Rows with NULL QtyRequired do not satisfy "= 0"
        ''' and are kept.
        ''' </summary>
        Public Sub DeleteZeroInventoryQtyRequired(ByRef PB As System.Windows.Forms.ProgressBar)
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim CommandBuilder As System.Data.OleDb.OleDbCommandBuilder
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim DS As New System.Data.DataSet
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString2)
            Command = New System.Data.OleDb.OleDbCommand("TempInventory", Connection)
            Command.Connection = Connection
            Command.CommandText = "SELECT * FROM TempInventory" & "  WHERE QtyRequired = " & 0 & _
            " ORDER BY ChildPartNum ;"
            DataAdapter.SelectCommand = Command
            DS.Clear()
            DataAdapter.Fill(DS, "TempInventory")
            If DS.Tables("TempInventory").Rows.Count = 0 Then Exit Sub
            PB.Maximum = DS.Tables("TempInventory").Rows.Count
            PB.Visible = True
            For i As Integer = 1 To DS.Tables("TempInventory").Rows.Count
                PB.Value = i
                DS.Tables("TempInventory").Rows(i - 1).Delete()
            Next
            PB.Visible = False
            CommandBuilder = New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(DS, "TempInventory")
        End Sub
        ''' <summary>
        ''' Sets QtyRequired on the single TempInventory row with this AutoNumber and leaves all
        ''' other rows as they are. An unknown AutoNumber changes nothing.
        ''' </summary>
        Public Sub UpdateNewTempInventoryQtyRequired(ByVal AutoNum As Integer, ByVal QtyRequired As Integer)
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim DS As New System.Data.DataSet
            Dim Connection As System.Data.OleDb.OleDbConnection
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString2)
            Command = New System.Data.OleDb.OleDbCommand("TempInventory", Connection)
            Command.Connection = Connection
            Command.CommandText = "SELECT * FROM TempInventory" & "  WHERE AutoNumber = " & AutoNum & _
            " ORDER BY ChildPartNum ;"
            DataAdapter.SelectCommand = Command
            DS.Clear()
            DataAdapter.Fill(DS, "TempInventory")
            If DS.Tables("TempInventory").Rows.Count > 0 Then
                DS.Tables("TempInventory").Rows(0).BeginEdit()
                DS.Tables("TempInventory").Rows(0).Item("QtyRequired") = QtyRequired
                DS.Tables("TempInventory").Rows(0).EndEdit()
                Dim CommandBuilder = New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
                DataAdapter.Update(DS, "TempInventory")
            End If

        End Sub
        ''' <summary>
        ''' Returns the WipUsed rows recorded for a child part, sorted by ChildPartNum.
        ''' </summary>
        Public Function GetWipUsed(ByVal ChildPartNum As String) As System.Data.DataSet
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim sql As String
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim ds As New System.Data.DataSet
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString2)
            Command = New System.Data.OleDb.OleDbCommand("WipUsed", Connection)
            Command.Connection = Connection
            sql = ChildPartNum
            Command.CommandText = "SELECT * FROM WipUsed" & " WHERE ChildPartNum" & " LIKE ?" & "  ORDER BY ChildPartNum ;"
            Command.Parameters.AddWithValue("?", sql)
            DataAdapter.SelectCommand = Command
            ds.Clear()
            DataAdapter.Fill(ds, "WipUsed")
            Return ds
        End Function
        ''' <summary>
        ''' Records one WIP usage entry. The whole WipUsed table is filled first just to give NewRow
        ''' its schema, so the read grows with the table. An existing entry for the same part is not
        ''' merged, so repeated calls add separate rows.
        ''' </summary>
        Public Sub AddWipUsed(ByVal QtyUsedInWip As Integer, ByVal ChildPartNum As String)
            Dim CommandBuilder As System.Data.OleDb.OleDbCommandBuilder
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim r As DataRow
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim DS As New System.Data.DataSet
            Dim rows As DataRowCollection
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString2)
            Command = New System.Data.OleDb.OleDbCommand("WipUsed", Connection)
            Command.Connection = Connection
            Command.CommandText = "SELECT * FROM WipUsed" & "   ORDER BY ChildPartNum ;"
            DataAdapter.SelectCommand = Command
            DS.Clear()
            DataAdapter.Fill(DS, "WipUsed")
            rows = DS.Tables("WipUsed").Rows
            r = DS.Tables("WipUsed").NewRow
            r.Item("QtyUsedInWip") = QtyUsedInWip
            r.Item("ChildPartNum") = ChildPartNum
            rows.Add(r)
            CommandBuilder = New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(DS, "WipUsed")
        End Sub
        ''' <summary>
        ''' Overwrites QtyUsedInWip of one WipUsed row chosen by AutoNumber. The quantity replaces
        ''' the old value rather than being added to it.
        ''' </summary>
        Public Sub EditWipUsed(ByVal AutoNum As Integer, ByVal QtyUsedInWip As Integer)
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim CommandBuilder As System.Data.OleDb.OleDbCommandBuilder
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim DS As New System.Data.DataSet
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString2)
            Command = New System.Data.OleDb.OleDbCommand("WipUsed", Connection)
            Command.Connection = Connection
            Command.CommandText = "SELECT * FROM WipUsed" & " WHERE AutoNumber = " & AutoNum & "  ORDER BY ChildPartNum ;"
            DataAdapter.SelectCommand = Command
            DS.Clear()
            DataAdapter.Fill(DS, "WipUsed")
            If DS.Tables("WipUsed").Rows.Count = 0 Then Exit Sub
            DS.Tables("WipUsed").Rows(0).BeginEdit()
            DS.Tables("WipUsed").Rows(0).Item("QtyUsedInWip") = QtyUsedInWip
            DS.Tables("WipUsed").Rows(0).EndEdit()
            CommandBuilder = New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(DS, "WipUsed")
        End Sub
        ''' <summary>
        ''' Inserts a new shortage row for a plan and child part with the given memo texts and
        ''' requirement. QtyInStock, QtyShort, PriorPlanAllocation and QtyOnOrder all start at 0,
        ''' and EditPlanShortageInfo1 overwrites them later. Memo and text columns are set only for
        ''' non-blank arguments. Nothing prevents a second row for the same plan and part;
        ''' EditPlanShortageInfo edits only the first of such rows.
        ''' </summary>
        Public Sub AddPlanShortageInfo(ByVal PlanOrderNum As String, ByVal ChildPartNum As String, ByVal QtyInWIP As Integer, ByVal PartIsAssembly As Boolean, ByVal AssemblyNumberMemo As String, ByVal TotalQtyRequired As Integer, _
                                       ByVal RevNumMemo As String, ByVal ItemNumberMemo As String, ByVal RefDes As String, ByVal UnitsMemo As String, ByVal IncludeSublevel As Boolean, ByVal PlanItemAssyNumMemo As String, ByVal PlanItemAssyNameMemo As String, ByVal PlanItemQtyMemo As String, ByVal PlanItemIncludeSubLevels As String)
            Dim CommandBuilder As System.Data.OleDb.OleDbCommandBuilder
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim r As DataRow
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim DS As New System.Data.DataSet
            Dim rows As DataRowCollection
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString2)
            Command = New System.Data.OleDb.OleDbCommand("PlanShortage", Connection)
            Command.Connection = Connection
            ' The full PlanShortage table, every plan included, is loaded only to supply the
            ' schema for NewRow.
            Command.CommandText = "SELECT * FROM PlanShortage" & "  ORDER BY ChildPartNum ;"
            DataAdapter.SelectCommand = Command
            DS.Clear()
            DataAdapter.Fill(DS, "PlanShortage")
            rows = DS.Tables("PlanShortage").Rows
            r = DS.Tables("PlanShortage").NewRow
            If Len(Trim(PlanOrderNum)) > 0 Then r.Item("PlanOrderNum") = PlanOrderNum
            If Len(Trim(ChildPartNum)) > 0 Then r.Item("ChildPartNum") = ChildPartNum
            If Len(Trim(AssemblyNumberMemo)) > 0 Then r.Item("AssemblyNumberMemo") = AssemblyNumberMemo
            If Len(Trim(RevNumMemo)) > 0 Then r.Item("RevNumMemo") = RevNumMemo
            If Len(Trim(ItemNumberMemo)) > 0 Then r.Item("ItemNumberMemo") = ItemNumberMemo
            If Len(Trim(RefDes)) > 0 Then r.Item("RefDes") = RefDes
            If Len(Trim(UnitsMemo)) > 0 Then r.Item("UnitsMemo") = UnitsMemo
            If Len(Trim(PlanItemAssyNumMemo)) > 0 Then r.Item("PlanItemAssyNumMemo") = PlanItemAssyNumMemo
            If Len(Trim(PlanItemAssyNameMemo)) > 0 Then r.Item("PlanItemAssyNameMemo") = PlanItemAssyNameMemo
            If Len(Trim(PlanItemQtyMemo)) > 0 Then r.Item("PlanItemQtyMemo") = PlanItemQtyMemo
            If Len(Trim(PlanItemIncludeSubLevels)) > 0 Then r.Item("PlanItemIncludeSubLevels") = PlanItemIncludeSubLevels
            r.Item("IncludeSublevel") = IncludeSublevel
            r.Item("TotalQtyRequired") = TotalQtyRequired
            r.Item("PartIsAssembly") = PartIsAssembly
            r.Item("QtyInWIP") = QtyInWIP
            ' The zeroed quantities make the new row hold numbers rather than NULLs before any
            ' calculation fills them.
            r.Item("QtyInStock") = 0
            r.Item("QtyShort") = 0
            r.Item("PriorPlanAllocation") = 0
            r.Item("QtyOnOrder") = 0
            rows.Add(r)
            CommandBuilder = New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(DS, "PlanShortage")
        End Sub
        ''' <summary>
        ''' Merges another occurrence of a child part into the plan's existing shortage row. Each
        ''' memo field gets the new text appended after a carriage return, or takes the text
        ''' directly when the field was NULL. TotalQtyRequired is increased, not replaced. A row
        ''' with RevNumMemo "B" and TotalQtyRequired 10, given "C" and 4, ends with "B", a carriage
        ''' return, "C", and 14. Blank arguments leave their memo unchanged, while IncludeSublevel
        ''' is always overwritten.
        ''' </summary>
        Public Sub EditPlanShortageInfo(ByVal PlanOrderNum As String, ByVal ChildPartNum As String, ByVal AssemblyNumberMemo As String, _
                                        ByVal TotalQtyRequired As Integer, ByVal RevNumMemo As String, ByVal ItemNumberMemo As String, _
                                        ByVal RefDes As String, ByVal UnitsMemo As String, ByVal IncludeSublevel As Boolean)
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim CommandBuilder As System.Data.OleDb.OleDbCommandBuilder
            Dim PlanNum As String
            Dim ChildNum As String
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim DS As New System.Data.DataSet
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString2)
            Command = New System.Data.OleDb.OleDbCommand("PlanShortage", Connection)
            PlanNum = PlanOrderNum
            ChildNum = ChildPartNum
            Command.Connection = Connection
            Command.CommandText = "SELECT * FROM PlanShortage" & " WHERE PlanOrderNum" & " LIKE ?" & _
            " AND ChildPartNum" & " LIKE ?" & _
            " ORDER BY ChildPartNum ;"
            Command.Parameters.AddWithValue("?", PlanNum)
            Command.Parameters.AddWithValue("?", ChildNum)
            DataAdapter.SelectCommand = Command
            DS.Clear()
            DataAdapter.Fill(DS, "PlanShortage")
            ' Without an existing row there is nothing to merge into; AddPlanShortageInfo creates
            ' that row.
            If DS.Tables("PlanShortage").Rows.Count = 0 Then Exit Sub
            DS.Tables("PlanShortage").Rows(0).BeginEdit()
            If Not CheckNull(DS.Tables("PlanShortage").Rows(0).Item("AssemblyNumberMemo")) Then
                If Len(Trim(AssemblyNumberMemo)) > 0 Then
                    DS.Tables("PlanShortage").Rows(0).Item("AssemblyNumberMemo") = DS.Tables("PlanShortage").Rows(0).Item("AssemblyNumberMemo") + CChar(vbCr) + AssemblyNumberMemo
                End If
            Else
                If Len(Trim(AssemblyNumberMemo)) > 0 Then DS.Tables("PlanShortage").Rows(0).Item("AssemblyNumberMemo") = AssemblyNumberMemo
            End If
            If Not CheckNull(DS.Tables("PlanShortage").Rows(0).Item("RevNumMemo")) Then
                If Len(Trim(RevNumMemo)) > 0 Then DS.Tables("PlanShortage").Rows(0).Item("RevNumMemo") = DS.Tables("PlanShortage").Rows(0).Item("RevNumMemo") + CChar(vbCr) + RevNumMemo
            Else
                If Len(Trim(RevNumMemo)) > 0 Then DS.Tables("PlanShortage").Rows(0).Item("RevNumMemo") = RevNumMemo
            End If
            If Not CheckNull(DS.Tables("PlanShortage").Rows(0).Item("ItemNumberMemo")) Then
                If Len(Trim(ItemNumberMemo)) > 0 Then DS.Tables("PlanShortage").Rows(0).Item("ItemNumberMemo") = DS.Tables("PlanShortage").Rows(0).Item("ItemNumberMemo") + CChar(vbCr) + ItemNumberMemo
            Else
                If Len(Trim(ItemNumberMemo)) > 0 Then DS.Tables("PlanShortage").Rows(0).Item("ItemNumberMemo") = ItemNumberMemo
            End If
            If Not CheckNull(DS.Tables("PlanShortage").Rows(0).Item("RefDes")) Then
                If Len(Trim(RefDes)) > 0 Then DS.Tables("PlanShortage").Rows(0).Item("RefDes") = DS.Tables("PlanShortage").Rows(0).Item("RefDes") + CChar(vbCr) + RefDes
            Else
                If Len(Trim(RefDes)) > 0 Then DS.Tables("PlanShortage").Rows(0).Item("RefDes") = RefDes
            End If
            If Not CheckNull(DS.Tables("PlanShortage").Rows(0).Item("UnitsMemo")) Then
                If Len(Trim(UnitsMemo)) > 0 Then DS.Tables("PlanShortage").Rows(0).Item("UnitsMemo") = DS.Tables("PlanShortage").Rows(0).Item("UnitsMemo") + CChar(vbCr) + UnitsMemo
            Else
                If Len(Trim(UnitsMemo)) > 0 Then DS.Tables("PlanShortage").Rows(0).Item("UnitsMemo") = UnitsMemo
            End If
            ' The stored requirement is the running total of every call for this plan and part, so
            ' calling twice with the same quantity counts it twice.
            DS.Tables("PlanShortage").Rows(0).Item("TotalQtyRequired") = DS.Tables("PlanShortage").Rows(0).Item("TotalQtyRequired") + TotalQtyRequired
            DS.Tables("PlanShortage").Rows(0).Item("IncludeSublevel") = IncludeSublevel
            DS.Tables("PlanShortage").Rows(0).EndEdit()
            CommandBuilder = New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(DS, "PlanShortage")
        End Sub
        ''' <summary>
        ''' Fills the computed columns of one shortage row chosen by AutoNumber. QtyInWIP,
        ''' QtyInStock, QtyShort, PriorPlanAllocation and QtyOnOrder are always replaced. Each text
        ''' or memo argument replaces its column only when non-blank, so passing "" keeps the stored
        ''' text rather than clearing it. Unlike EditPlanShortageInfo, nothing is appended.
        ''' </summary>
        Public Sub EditPlanShortageInfo1(ByVal AutoNum As Integer, ByVal ChildPartName As String, ByVal WorkOrderQtyShortMemo As String, ByVal ManfPartNum As String, ByVal PlanOrderNumMemo As String, ByVal QtyInWIP As Integer, ByVal QtyInStock As Integer, _
                                        ByVal WorkOrderMemo As String, ByVal QtyShort As Integer, ByVal PriorPlanAllocation As Integer, ByVal QtyOnOrder As Integer, ByVal QtyOnOrderMemo As String, ByVal PoNumMemo As String, ByVal DateShipMemo As String, _
                                        ByVal LeadTimeMemo As String)
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim CommandBuilder As System.Data.OleDb.OleDbCommandBuilder
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim DS As New System.Data.DataSet
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString2)
            Command = New System.Data.OleDb.OleDbCommand("PlanShortage", Connection)
            Command.Connection = Connection
            Command.CommandText = "SELECT * FROM PlanShortage" & " WHERE AutoNumber = " & AutoNum & _
            " ORDER BY ChildPartNum ;"
            DataAdapter.SelectCommand = Command

            DS.Clear()
            DataAdapter.Fill(DS, "PlanShortage")
            If DS.Tables("PlanShortage").Rows.Count = 0 Then Exit Sub
            DS.Tables("PlanShortage").Rows(0).BeginEdit()
            If Len(Trim(ChildPartName)) > 0 Then DS.Tables("PlanShortage").Rows(0).Item("ChildPartName") = ChildPartName
            If Len(Trim(WorkOrderQtyShortMemo)) > 0 Then DS.Tables("PlanShortage").Rows(0).Item("WorkOrderQtyShortMemo") = WorkOrderQtyShortMemo
            If Len(Trim(ManfPartNum)) > 0 Then DS.Tables("PlanShortage").Rows(0).Item("ManfPartNum") = ManfPartNum
            If Len(Trim(PlanOrderNumMemo)) > 0 Then DS.Tables("PlanShortage").Rows(0).Item("PlanOrderNumMemo") = PlanOrderNumMemo
            ' The numeric columns are written without a blank test, so a 0 argument really sets 0.
            DS.Tables("PlanShortage").Rows(0).Item("QtyInWIP") = QtyInWIP
            DS.Tables("PlanShortage").Rows(0).Item("QtyInStock") = QtyInStock
            If Len(Trim(WorkOrderMemo)) > 0 Then DS.Tables("PlanShortage").Rows(0).Item("WorkOrderMemo") = WorkOrderMemo
            DS.Tables("PlanShortage").Rows(0).Item("QtyShort") = QtyShort
            DS.Tables("PlanShortage").Rows(0).Item("PriorPlanAllocation") = PriorPlanAllocation
            DS.Tables("PlanShortage").Rows(0).Item("QtyOnOrder") = QtyOnOrder
            If Len(Trim(QtyOnOrderMemo)) > 0 Then DS.Tables("PlanShortage").Rows(0).Item("QtyOnOrderMemo") = QtyOnOrderMemo
            If Len(Trim(PoNumMemo)) > 0 Then DS.Tables("PlanShortage").Rows(0).Item("PoNumMemo") = PoNumMemo
            If Len(Trim(DateShipMemo)) > 0 Then DS.Tables("PlanShortage").Rows(0).Item("DateShipMemo") = DateShipMemo
            If Len(Trim(LeadTimeMemo)) > 0 Then DS.Tables("PlanShortage").Rows(0).Item("LeadTimeMemo") = LeadTimeMemo
            DS.Tables("PlanShortage").Rows(0).EndEdit()
            CommandBuilder = New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(DS, "PlanShortage")
        End Sub

        ''' <summary>
        ''' Deletes one shortage row by AutoNumber; an unknown number deletes nothing.
        ''' </summary>
        Public Sub DeletePlanShortage(ByVal AutoNum As Integer)
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim CommandBuilder As System.Data.OleDb.OleDbCommandBuilder
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim DS As New System.Data.DataSet
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString2)
            Command = New System.Data.OleDb.OleDbCommand("PlanShortage", Connection)
            Command.Connection = Connection
            Command.CommandText = "SELECT * FROM PlanShortage" & " WHERE AutoNumber = " & AutoNum & _
            " ORDER BY ChildPartNum ;"
            DataAdapter.SelectCommand = Command
            DS.Clear()
            DataAdapter.Fill(DS, "PlanShortage")
            If DS.Tables("PlanShortage").Rows.Count = 0 Then Exit Sub
            DS.Tables("PlanShortage").Rows(0).Delete()
            CommandBuilder = New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(DS, "PlanShortage")
        End Sub
        ''' <summary>
        ''' Deletes every shortage row of a plan and does not touch the plan's snapshot or its
        ''' items.
        ''' </summary>
        Public Sub DeleteAllPlanShortage(ByVal PlanOrderNum As String)
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim CommandBuilder As System.Data.OleDb.OleDbCommandBuilder
            Dim sql As String
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim DS As New System.Data.DataSet
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString2)
            Command = New System.Data.OleDb.OleDbCommand("PlanShortage", Connection)
            sql = PlanOrderNum
            Command.Connection = Connection
            Command.CommandText = "SELECT * FROM PlanShortage" & " WHERE PlanOrderNum" & " LIKE ?" & _
           " ORDER BY PlanOrderNum ;"
            Command.Parameters.AddWithValue("?", sql)
            DataAdapter.SelectCommand = Command
            DS.Clear()
            DataAdapter.Fill(DS, "PlanShortage")
            If DS.Tables("PlanShortage").Rows.Count = 0 Then Exit Sub
            For i As Integer = 1 To DS.Tables("PlanShortage").Rows.Count
                DS.Tables("PlanShortage").Rows(i - 1).Delete()
            Next
            CommandBuilder = New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(DS, "PlanShortage")
        End Sub

        ''' <summary>
        ''' Creates a plan header. DateCreated is stamped with the current time formatted by
        ''' ComputerDateFormat, and every option flag that EditPlanInfo later sets starts as False.
        ''' The whole Plan table is loaded only for the schema. Uniqueness of PlanOrderNum is not
        ''' checked here; CheckForDupPlan answers that.
        ''' </summary>
        Public Sub AddPlan(ByVal PlanOrderNum As String, ByVal DueDate As String, ByVal PlanDescription As String, ByVal WareHouseNum As String)
            Dim CommandBuilder As System.Data.OleDb.OleDbCommandBuilder
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim r As DataRow
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim DS As New System.Data.DataSet
            Dim rows As DataRowCollection
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString3)
            Command = New System.Data.OleDb.OleDbCommand("Plan", Connection)
            Command.Connection = Connection
            Command.CommandText = "SELECT * FROM Plan" & "  ORDER BY PlanOrderNum ;"
            DataAdapter.SelectCommand = Command
            DS.Clear()
            DataAdapter.Fill(DS, "Plan")
            rows = DS.Tables("Plan").Rows
            r = DS.Tables("Plan").NewRow
            If Len(Trim(PlanOrderNum)) > 0 Then r.Item("PlanOrderNum") = PlanOrderNum
            r.Item("DateCreated") = Format(Now, ComputerDateFormat)
            If Len(Trim(DueDate)) > 0 Then r.Item("DueDate") = DueDate
            If Len(Trim(PlanDescription)) > 0 Then r.Item("PlanDescription") = PlanDescription
            r.Item("IncludePastPlans") = False
            r.Item("IncludeWIP") = False
            r.Item("SubtractQtyOnOrder") = False
            r.Item("SubtractQtyIssued") = False
            r.Item("AddQtyShort") = False
            r.Item("SubtractWholeAssembly") = False
            ' A blank warehouse leaves WareHouseNum unset, which is the case
            ' CheckPlanForBlankWareHouseNum looks for through CheckNull.
            If Len(Trim(WareHouseNum)) > 0 Then r.Item("WareHouseNum") = WareHouseNum
            rows.Add(r)
            CommandBuilder = New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(DS, "Plan")
        End Sub
        ''' <summary>
        ''' Deletes the first plan header that matches PlanOrderNum. Its line items, snapshot rows
        ''' and shortage rows sit in other tables. DeleteAllPlanItems, DeleteALLFromBOMSnapShot and
        ''' DeleteAllPlanShortage remove those; this method does not.
        ''' </summary>
        Public Sub DeletePlan(ByVal PlanOrderNum As String)
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim CommandBuilder As System.Data.OleDb.OleDbCommandBuilder
            Dim sql As String
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim DS As New System.Data.DataSet
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString3)
            Command = New System.Data.OleDb.OleDbCommand("Plan", Connection)
            sql = PlanOrderNum
            Command.Connection = Connection
            Command.CommandText = "SELECT * FROM Plan" & " WHERE  PlanOrderNum" & " LIKE ?" & _
           " ORDER BY PlanOrderNum ;"
            Command.Parameters.AddWithValue("?", sql)
            DataAdapter.SelectCommand = Command
            DS.Clear()
            DataAdapter.Fill(DS, "Plan")
            If DS.Tables("Plan").Rows.Count = 0 Then Exit Sub
            DS.Tables("Plan").Rows(0).Delete()
            CommandBuilder = New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(DS, "Plan")
        End Sub
        ''' <summary>
        ''' Deletes every line item of a plan in one Update.
        ''' </summary>
        Public Sub DeleteAllPlanItems(ByVal PlanOrderNum As String)
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim CommandBuilder As System.Data.OleDb.OleDbCommandBuilder
            Dim sql As String
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim DS As New System.Data.DataSet
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString3)
            Command = New System.Data.OleDb.OleDbCommand("PlanItems", Connection)
            Command.Connection = Connection
            sql = PlanOrderNum
            Command.CommandText = "SELECT * FROM PlanItems" & " WHERE PlanOrderNum " & " LIKE ?" & _
           " ORDER BY PlanOrderNum ;"
            Command.Parameters.AddWithValue("?", sql)
            DataAdapter.SelectCommand = Command
            DS.Clear()
            DataAdapter.Fill(DS, "PlanItems")
            If DS.Tables("PlanItems").Rows.Count = 0 Then Exit Sub
            For i As Integer = 1 To DS.Tables("PlanItems").Rows.Count
                DS.Tables("PlanItems").Rows(i - 1).Delete()
            Next
            CommandBuilder = New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(DS, "PlanItems")
        End Sub
        ''' <summary>
        ''' Deletes one line item chosen by AutoNumber; an unknown number deletes nothing.
        ''' </summary>
        Public Sub DeletePlanItem(ByVal AutoNum As Integer)
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim CommandBuilder As System.Data.OleDb.OleDbCommandBuilder
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim DS As New System.Data.DataSet
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString3)
            Command = New System.Data.OleDb.OleDbCommand("PlanItems", Connection)
            Command.Connection = Connection
            Command.CommandText = "SELECT * FROM PlanItems" & " WHERE AutoNumber  = " & AutoNum & _
            " ORDER BY PlanOrderNum ;"
            DataAdapter.SelectCommand = Command
            DS.Clear()
            DataAdapter.Fill(DS, "PlanItems")
            If DS.Tables("PlanItems").Rows.Count = 0 Then Exit Sub
            DS.Tables("PlanItems").Rows(0).Delete()
            CommandBuilder = New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(DS, "PlanItems")
        End Sub
        ''' <summary>
        ''' Updates the first line item of the plan with this assembly. The stored comment is first
        ''' overwritten with Nothing, then set to ItemComment when it is non-blank. IncludeLevels
        ''' and ItemQty are always overwritten. The snapshot quantities in PlanParts are not
        ''' recalculated here; EditBomSnapShot rewrites them separately.
        ''' </summary>
        Public Sub EditPlanItem(ByVal PlanOrderNum As String, ByVal AssemblyNum As String, ByVal ItemComment As String, ByVal IncludeLevels As Boolean, ByVal ItemQty As Integer)
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim CommandBuilder As System.Data.OleDb.OleDbCommandBuilder
            Dim PlanNum As String
            Dim AssyNum As String
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim DS As New System.Data.DataSet
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString3)
            Command = New System.Data.OleDb.OleDbCommand("PlanItems", Connection)
            Command.Connection = Connection
            PlanNum = PlanOrderNum
            AssyNum = AssemblyNum
            Command.CommandText = "SELECT * FROM PlanItems" & " WHERE PlanOrderNum " & " LIKE ?" & " AND AssemblyNum" & " LIKE ?" & _
            " ORDER BY PlanOrderNum ;"
            Command.Parameters.AddWithValue("?", PlanNum)
            Command.Parameters.AddWithValue("?", AssyNum)
            DataAdapter.SelectCommand = Command
            DS.Clear()
            DataAdapter.Fill(DS, "PlanItems")
            If DS.Tables("PlanItems").Rows.Count = 0 Then Exit Sub
            DS.Tables("PlanItems").Rows(0).BeginEdit()
            If Not CheckNull(DS.Tables("PlanItems").Rows(0).Item("ItemComment")) Then
                DS.Tables("PlanItems").Rows(0).Item("ItemComment") = Nothing
            End If
            If Len(Trim(ItemComment)) > 0 Then DS.Tables("PlanItems").Rows(0).Item("ItemComment") = ItemComment
            DS.Tables("PlanItems").Rows(0).Item("IncludeLevels") = IncludeLevels
            DS.Tables("PlanItems").Rows(0).Item("ItemQty") = ItemQty
            DS.Tables("PlanItems").Rows(0).EndEdit()
            CommandBuilder = New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(DS, "PlanItems")
        End Sub
        ''' <summary>
        ''' Returns a new, empty typed PlanShortage table from ReportDataset, with that table's
        ''' columns and no rows. It is not filled from the database.
        ''' </summary>
        Public Function CreateBlankShortlistDT() As System.Data.DataTable
            Dim tempDT As System.Data.DataTable
            tempDT = New ReportDataset.PlanShortageDataTable
            Return tempDT
        End Function

        ''' <summary>
        ''' Writes the same WarehouseNum into every plan header, whatever each held before. With no
        ''' plans, the loop does not run and Update has no changes to send.
        ''' </summary>
        Public Sub TransferSingle_Multi(ByRef PB As System.Windows.Forms.ProgressBar, ByVal WareHouseNum As String)
            Dim Command As System.Data.OleDb.OleDbCommand
            Dim CommandBuilder As System.Data.OleDb.OleDbCommandBuilder
            Dim Connection As System.Data.OleDb.OleDbConnection
            Dim DataAdapter As New System.Data.OleDb.OleDbDataAdapter
            Dim DS As New System.Data.DataSet
            Connection = New System.Data.OleDb.OleDbConnection(ConnectionString3)
            Command = New System.Data.OleDb.OleDbCommand("Plan", Connection)
            Command.Connection = Connection
            Command.CommandText = "SELECT * FROM Plan ORDER BY DueDate ;"
            DataAdapter.SelectCommand = Command
            DS.Clear()
            DataAdapter.Fill(DS, "Plan")
            PB.Maximum = DS.Tables("Plan").Rows.Count
            PB.Visible = True
            For i As Integer = 1 To DS.Tables("Plan").Rows.Count
                PB.Value = i
                DS.Tables("Plan").Rows(i - 1).BeginEdit()
                DS.Tables("Plan").Rows(i - 1).Item("WarehouseNum") = WareHouseNum
                DS.Tables("Plan").Rows(i - 1).EndEdit()
            Next
            CommandBuilder = New System.Data.OleDb.OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(DS, "Plan")
        End Sub
    End Class

End Namespace
