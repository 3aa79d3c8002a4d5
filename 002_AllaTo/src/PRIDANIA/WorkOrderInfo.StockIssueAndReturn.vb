' Moves part quantities of a work order between warehouse stock and work-in-process, and keeps the
' shortage list in step with what stock could not cover. Each method loads the rows it needs with
' a parameterized SELECT into a DataSet, edits them in memory, then writes them back with commands
' generated by an OleDbCommandBuilder. Shortages, work order parts and inventory are read through
' separate connection strings in GlobalS. The two issue methods first delete the old shortage rows
' for their assembly or piece, then move stock into QtyInWIP and add a shortage row where stock
' falls short. AddALLAssyPartsBackToInv_DeleteShortage_DeleteWorkOrderParts reverses this by
' returning QtyInWIP to stock and deleting the part rows.
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Data.OleDb
Imports AMS.Profile

Namespace PRIDANIA
Partial Public Class WorkOrderInfo

    ''' <summary>
    ''' Adds one WorkOrderParts row for a single stock number, with the part entered as both its own
    ''' assembly and its own child, and carrying its inventory units and current unit cost. The row
    ''' is built only when InventoryInfo.GetInventoryType returns False. Otherwise the existing rows
    ''' are loaded and Update is still called, but nothing has changed, so nothing is written.
    ''' </summary>
    Public Sub CreateWorkOrderPieceSnapShot(ByVal WorkOrderNum As String, ByVal StockNum As String, ByVal PieceQty As Integer, ByVal QtyToBuild As Integer, ByVal RevNum As String, ByVal ItemsIndex As Long)
        Dim Inv As New AllaTo.PRIDANIA.InventoryInfo
        Dim ME_Separator_Dots As String = ""
        Dim ConString As OleDbConnection
        Dim dRow As DataRow
        Dim chk As New CheckBox
        Dim bInventoryType As Boolean
        Dim ppi As New PurchaseInfo
        Dim CurrentCost As Single
        Dim strInvUnits As String
        Dim WODAD As New OleDbDataAdapter
        Dim WODDS As New DataSet
        Dim AsyInfo As New AssemblyInfo

        chk.Checked = False
        Dim WODCommand As OleDbCommand
        Dim WODBuilder As OleDbCommandBuilder

        ' The SELECT gives the table its schema for NewRow and gives the command builder its
        ' source text; the matching rows it loads are not edited.
        ConString = New OleDbConnection(GlobalS.ConnectionString2)
        WODCommand = New OleDbCommand("WorkOrderParts", ConString)
        WODCommand.Connection = ConString
        WODCommand.CommandText = "SELECT * FROM WorkOrderParts WHERE WorkOrderNum  LIKE ? ORDER BY WorkOrderNum ;"
        ' If() replaces a Nothing work order number with an empty string, so the positional ?
        ' placeholder always gets a value.
        WODCommand.Parameters.AddWithValue("WorkOrderNum", If(WorkOrderNum, ""))
        WODAD.SelectCommand = WODCommand
        WODDS.Clear()
        WODAD.Fill(WODDS, "WorkOrderParts")

        With WODDS.Tables("WorkOrderParts").Rows
            'get units to put into DB
            strInvUnits = Inv.GetInventoryUnits(StockNum)
            'Get cost to put into DB
            CurrentCost = ppi.GetItemCost(StockNum)

            bInventoryType = Inv.GetInventoryType(StockNum)
            If bInventoryType = False Then '0 = false = regular inventory piece
                dRow = WODDS.Tables("WorkOrderParts").NewRow

                '<DO NOT DELETE==the next 2 codes take care of the empty strings ("") for the db>...
                'if assembly has no child parts to go into the db it would error out at "TheDataIsValid"
                'because the string would be null.
                If Len(Trim(WorkOrderNum)) > 0 Then dRow.Item("WorkOrderNum") = WorkOrderNum 'put in parent assy number
                '</DO NOT DELETE>

                If Len(Trim(StockNum)) > 0 Then dRow.Item("AssemblyNumber") = StockNum 'put in parent assy number
                ' Each Len(Trim()) guard leaves its column unset when the string is blank, rather
                ' than storing whitespace.
                If Len(Trim(StockNum)) > 0 Then dRow.Item("ChildPartNum") = StockNum 'put in child number at first row for any assembly (at this pointthe pieceparts become the child
                dRow.Item("QtyRequired") = PieceQty 'QtyReq now = 1
                dRow.Item("QtyInWIP") = 0 'we will addin peices after removal ffrom inventory
                dRow.Item("AssyQty") = QtyToBuild
                If Len(Trim(strInvUnits)) > 0 Then dRow.Item("Units") = strInvUnits 'put units in
                dRow.Item("ItemNumber") = 0 'this is for receiving.
                If Len(Trim(RevNum)) > 0 Then dRow.Item("RevNum") = RevNum
                dRow.Item("PartUnitCost") = CurrentCost
                dRow.Item("ItemsIndex") = ItemsIndex
                .Add(dRow)
            End If


            ' The builder has to be attached to the adapter before Update, so that it can generate
            ' the INSERT for the new row from the SELECT text.
            WODBuilder = New OleDbCommandBuilder(WODAD)
            WODAD.Update(WODDS, "WorkOrderParts")

            End With
    End Sub

    ''' <summary>
    ''' Sets AssyQty to Qty on every WorkOrderParts row of the work order whose AssemblyNumber
    ''' equals AssyNum and whose QtyRequired is above zero. PB advances one step for each loaded
    ''' row. Unlike the issue methods, this comparison is not trimmed, so an AssemblyNumber stored
    ''' with padding does not match. The method returns before showing PB when no rows qualify.
    ''' </summary>
    Public Sub EditBOMSnapShot(ByVal WorkOrderNum As String, ByVal AssyNum As String, ByVal Qty As Integer, ByRef PB As ProgressBar)
        Dim ConString As OleDbConnection
        Dim i As Integer
        Dim WODAD As New OleDbDataAdapter
        Dim WODDS As New DataSet

        Dim WODCommand As OleDbCommand
        Dim WODBuilder As OleDbCommandBuilder

        ConString = New OleDbConnection(GlobalS.ConnectionString2)
        WODCommand = New OleDbCommand("WorkOrderParts", ConString)
        WODCommand.Connection = ConString
        WODCommand.CommandText = "SELECT * FROM WorkOrderParts WHERE WorkOrderNum  LIKE ? AND QtyRequired > 0 ORDER BY AssemblyNumber ;"
        WODCommand.Parameters.AddWithValue("WorkOrderNum", If(WorkOrderNum, ""))
        WODAD.SelectCommand = WODCommand
        WODDS.Clear()
        WODAD.Fill(WODDS, "WorkOrderParts")
        If WODDS.Tables("WorkOrderParts").Rows.Count = 0 Then Exit Sub 'nothing to bring into inventory
        PB.Visible = True
        PB.Maximum = WODDS.Tables("WorkOrderParts").Rows.Count

        ' The loop is 1-based so that PB.Value reaches PB.Maximum on the last row; Rows(i - 1)
        ' converts back to the zero-based index.
        For i = 1 To WODDS.Tables("WorkOrderParts").Rows.Count
            PB.Value = i
            'get the assy qty (and QtyShort) and put it in the new qty and break
            'Get the whole assembly rows child parts
            If WODDS.Tables("WorkOrderParts").Rows(i - 1)("AssemblyNumber") <> AssyNum Then GoTo SkipEditingThisPart

            WODDS.Tables("WorkOrderParts").Rows(i - 1).BeginEdit() ' 7-13-05
            WODDS.Tables("WorkOrderParts").Rows(i - 1)("AssyQty") = Qty
            WODDS.Tables("WorkOrderParts").Rows(i - 1).EndEdit() ' 7-13-05
SkipEditingThisPart:
        Next

        ' A single Update at the end sends all the AssyQty edits as UPDATE commands built from the
        ' SELECT.
        WODBuilder = New OleDbCommandBuilder(WODAD)
        WODAD.Update(WODDS, "WorkOrderParts")

        PB.Visible = False

    End Sub

    ''' <summary>
    ''' Issues stock for every child part of AssyNum on the work order. For each part, the needed
    ''' quantity moves from the warehouse's stock into QtyInWIP, and whatever stock cannot cover
    ''' becomes a new WorkOrderShortParts row. WarehouseNum is put in front of the column names, so
    ''' it selects which QtyInStock, ReorderQty and NeedToReorder columns are read and written.
    ''' Serialized parts are appended to SerialNumLst, with their issued quantity at the same
    ''' position in SerialNumQtylst.
    ''' </summary>
    Public Sub RemoveAssyPartsFromInvAndUpdateShortage(ByVal WorkOrderNum As String, ByVal AssyNum As String, ByVal Qty As Integer, ByVal WarehouseNum As String, ByRef PB As ProgressBar, ByRef SerialNumLst As ListBox, ByRef SerialNumQtylst As ListBox)
        Dim ShortDA As New OleDbDataAdapter

        Dim WODDA As New OleDbDataAdapter
        Dim WODDS As New DataSet
        Dim InvDA As New OleDbDataAdapter

        Dim ShortDS As New DataSet
        Dim InvDS As New DataSet

        Dim ConStringShort As OleDbConnection
        Dim ConString As OleDbConnection
        Dim ConString1 As OleDbConnection
        Dim ShortCommand As OleDbCommand
        Dim WODCommand As OleDbCommand
        Dim InvCommand As OleDbCommand
        Dim ShortBuilder As OleDbCommandBuilder
        Dim WODBuilder As OleDbCommandBuilder
        Dim InvBuilder As OleDbCommandBuilder
        Dim dRow As DataRow
        Dim i As Integer
        Dim numIssued As Integer
        Dim ShortRows As DataRowCollection
        Dim QtytoReceive As Integer
        Dim QtyFromWip As Integer

        ' Shortages, parts and inventory each use their own connection string. The adapters open
        ' and close these connections themselves during Fill and Update.
        ConStringShort = New OleDbConnection(GlobalS.ConnectionString3)
        ShortCommand = New OleDbCommand("WorkOrderShortParts", ConStringShort)

        ConString = New OleDbConnection(GlobalS.ConnectionString2)
        WODCommand = New OleDbCommand("WorkOrderParts", ConString)

        ConString1 = New OleDbConnection(GlobalS.ConnectionString1)
        InvCommand = New OleDbCommand("Inventory", ConString1)
        InvCommand.Connection = ConString1

        PB.Visible = True

        ' we need to remove the qty in QtyRequired for all qty of the child parts
        ' in the WorkorderParts and put them in Inventory

        ShortCommand.Connection = ConStringShort
        ShortCommand.CommandText = "SELECT * FROM WorkOrderShortParts WHERE WorkOrderNum  LIKE ? AND AssemblyNumber LIKE ? ORDER BY AssemblyNumber ;"
        ShortCommand.Parameters.AddWithValue("WorkOrderNum", If(WorkOrderNum, ""))
        ShortCommand.Parameters.AddWithValue("AssemblyNumber", If(AssyNum, ""))
        ShortDA.SelectCommand = ShortCommand
        ShortDS.Clear()
        ShortDA.Fill(ShortDS, "WorkOrderShortParts")
        PB.Maximum = ShortDS.Tables("WorkOrderShortParts").Rows.Count

        'First Delete all previous short info
        For i = 1 To ShortDS.Tables("WorkOrderShortParts").Rows.Count
            PB.Value = i
            ' Delete only marks each row as Deleted and keeps it in the collection, so the index
            ' stays valid for the whole loop. The rows leave the collection once Update commits
            ' them.
            ShortDS.Tables("WorkOrderShortParts").Rows(i - 1).Delete() '7-13-05
        Next
        ShortBuilder = New OleDbCommandBuilder(ShortDA)
        ' The deletes are committed here, so the old shortages are gone before new ones are added,
        ' even when the method later exits because the work order has no part rows.
        ShortDA.Update(ShortDS, "WorkOrderShortParts")

        ' ShortRows points at the same table, which is empty once the deletes are committed, and
        ' it receives the new shortage rows added below.
        ShortRows = ShortDS.Tables("WorkOrderShortParts").Rows

        WODCommand.Connection = ConString
        WODCommand.CommandText = "SELECT * FROM WorkOrderParts WHERE WorkOrderNum  LIKE ? ORDER BY AssemblyNumber ;"
        WODCommand.Parameters.AddWithValue("WorkOrderNum", If(WorkOrderNum, ""))
        WODDA.SelectCommand = WODCommand
        WODDS.Clear()
        WODDA.Fill(WODDS, "WorkOrderParts")
        If WODDS.Tables("WorkOrderParts").Rows.Count = 0 Then
            PB.Visible = False
            Exit Sub
        End If

        PB.Maximum = WODDS.Tables("WorkOrderParts").Rows.Count

        Dim Z As Integer
        For Z = 1 To WODDS.Tables("WorkOrderParts").Rows.Count
            PB.Value = Z
            ' Both sides are trimmed so that padded AssemblyNumber values still match. Rows of
            ' other assemblies only advance PB.
            If Trim(WODDS.Tables("WorkOrderParts").Rows(Z - 1)("AssemblyNumber")) <> Trim(AssyNum) Then Continue For
            '' if the item is not assy number get out of this trip into the loop
            QtyFromWip = 0
            InvCommand.CommandText = "SELECT * FROM Inventory WHERE StockNum LIKE ? ORDER BY StockNum ;"
            ' The inventory command is reused for every part, so its parameters are cleared first.
            ' Otherwise the list would grow, and the first stock number would stay bound to the
            ' single placeholder.
            InvCommand.Parameters.Clear()
            InvCommand.Parameters.AddWithValue("StockNum", WODDS.Tables("WorkOrderParts").Rows(Z - 1)("ChildPartNum").ToString())
            InvDA.SelectCommand = InvCommand
            ' Clearing InvDS drops the previous part's record, so Rows(0) below always refers to
            ' the current child part.
            InvDS.Clear()
            InvDA.Fill(InvDS, "Inventory")
            ' A child part with no inventory record is skipped completely: it gets no shortage
            ' row, no WIP change and no stock change.
            If InvDS.Tables("Inventory").Rows.Count > 0 Then
                'put here
                numIssued = InvDS.Tables("Inventory").Rows(0)("NumberIssued")
                'see if the required qty is > the qty in stock+wip
                'Get Qty Required*AssyQty > QtyinStock+QtyInWIP
                'because we take the amount in WIP out of q=the short count
                If (WODDS.Tables("WorkOrderParts").Rows(Z - 1)("QtyRequired") * WODDS.Tables("WorkOrderParts").Rows(Z - 1)("AssyQty") > InvDS.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock") + WODDS.Tables("WorkOrderParts").Rows(Z - 1)("QtyInWIP")) And Not GetLastNonInventoryStatus(WODDS.Tables("WorkOrderParts").Rows(Z - 1)("ChildPartNum")) Then
                    ' This branch is reached when QtyRequired times AssyQty exceeds this
                    ' warehouse's stock plus QtyInWIP, and GetLastNonInventoryStatus returns False
                    ' for the child.
                    dRow = ShortDS.Tables("WorkOrderShortParts").NewRow()
                    dRow.Item("WorkOrderNum") = WorkOrderNum 'get out of number befor loop
                    dRow.Item("AssemblyNumber") = Trim(AssyNum)
                    dRow.Item("ChildPartNum") = WODDS.Tables("WorkOrderParts").Rows(Z - 1)("ChildPartNum")
                    dRow.Item("ItemNumber") = WODDS.Tables("WorkOrderParts").Rows(Z - 1)("ItemNumber")
                    ' Worked example: QtyRequired 2, AssyQty 5, QtyInWIP 3 and stock 4. The need
                    ' of 10 exceeds 3 + 4 = 7, so QtyShort is 10 - 3 - 4 = 3, and all 4 units in
                    ' stock are issued below.
                    dRow.Item("QtyShort") = ((WODDS.Tables("WorkOrderParts").Rows(Z - 1)("QtyRequired") * WODDS.Tables("WorkOrderParts").Rows(Z - 1)("AssyQty")) - WODDS.Tables("WorkOrderParts").Rows(Z - 1)("QtyInWIP")) - InvDS.Tables("Inventory").Rows(0)(WarehouseNum & "QtyInStock")
                    ShortRows.Add(dRow)
                    'get rid of the rest of the inv when the short is taken out of inv
                    QtytoReceive = InvDS.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock")

                Else
                    ' Here the need is covered, or the part's inventory type is True. The issue is
                    ' QtyRequired times the Qty argument, not times the row's AssyQty used in the
                    ' test above. Example: QtyRequired 2 and Qty 5 issue 10.
                    QtytoReceive = WODDS.Tables("WorkOrderParts").Rows(Z - 1)("QtyRequired") * Qty 'we know we got enough so zero out the inv
                End If
                ' Serial entries are collected only when serialized inventory is switched on
                ' globally and the row is a real child, not a row whose ChildPartNum equals the
                ' trimmed AssyNum.
                If (GlobalS.SerializedInvFlag = 1) And WODDS.Tables("WorkOrderParts").Rows(Z - 1)("ChildPartNum") <> Trim(AssyNum) Then
                    If InvDS.Tables("Inventory").Rows(0).Item("Serialized") = True Then
                        SerialNumLst.Items.Add(WODDS.Tables("WorkOrderParts").Rows(Z - 1)("ChildPartNum"))
                        SerialNumQtylst.Items.Add(CStr(QtytoReceive))
                    End If
                End If

                WODDS.Tables("WorkOrderParts").Rows(Z - 1).BeginEdit() ' 7-13-05
                ' QtyInWIP grows by the issued amount. Later calls subtract it in the shortage
                ' test, and AddALLAssyPartsBackToInv_DeleteShortage_DeleteWorkOrderParts returns
                ' it to stock.
                WODDS.Tables("WorkOrderParts").Rows(Z - 1)("QtyInWIP") = WODDS.Tables("WorkOrderParts").Rows(Z - 1)("QtyInWIP") + QtytoReceive
                WODDS.Tables("WorkOrderParts").Rows(Z - 1).EndEdit() ' 7-13-05

                WODBuilder = New OleDbCommandBuilder(WODDA)
                ' Part and shortage changes are written for each part inside the loop, so parts
                ' issued earlier stay saved if a later part throws.
                WODDA.Update(WODDS, "WorkOrderParts")

                ShortBuilder = New OleDbCommandBuilder(ShortDA)
                ShortDA.Update(ShortDS, "WorkOrderShortParts")

                'now taketq outof the prts inv here
                InvDS.Tables("Inventory").Rows(0).BeginEdit() ' 7-13-05
                ' The movement is logged before the stock column is changed, so the old quantity
                ' passed here and the computed new quantity (old minus QtytoReceive) match the
                ' value written two lines below.
                If GlobalS.TrackAllInventoryQtyMovementFlag = 1 Then LogInventoryMovement(WODDS.Tables("WorkOrderParts").Rows(Z - 1)("ChildPartNum"), "RemoveAssyPartsFromInvAndUpdateShortage", InvDS.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock"), QtytoReceive, "Subtract", (InvDS.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock") - QtytoReceive))
                ' NumberIssued is rebuilt from the value read before editing, plus the amount
                ' moved to WIP.
                InvDS.Tables("Inventory").Rows(0)("NumberIssued") = numIssued + QtytoReceive
                InvDS.Tables("Inventory").Rows(0)(WarehouseNum & "QtyInStock") = InvDS.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock") - QtytoReceive
                ' NeedToReorder is recomputed on every issue. For example, stock 4 - 4 = 0 with
                ' ReorderQty 5 sets it, and stock 20 - 10 = 10 with ReorderQty 5 clears it.
                If InvDS.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock") < InvDS.Tables("Inventory").Rows(0).Item(WarehouseNum & "ReorderQty") Then
                    InvDS.Tables("Inventory").Rows(0).Item(WarehouseNum & "NeedToReorder") = True
                Else
                    InvDS.Tables("Inventory").Rows(0).Item(WarehouseNum & "NeedToReorder") = False
                End If
                InvDS.Tables("Inventory").Rows(0).EndEdit() ' 7-13-05
                InvBuilder = New OleDbCommandBuilder(InvDA)
                InvDA.Update(InvDS, "Inventory")

                ' DoEvents lets the form repaint PB between parts while this runs on the UI
                ' thread.
                Application.DoEvents()
            End If 'if record exists in inv
        Next

        PB.Visible = False
    End Sub

    ''' <summary>
    ''' Issues Qty of a single piece part whose WorkOrderParts row has StockNum as both
    ''' AssemblyNumber and ChildPartNum, the shape that CreateWorkOrderPieceSnapShot writes. It
    ''' follows the same steps as the assembly version, but compares Qty directly with stock without
    ''' counting QtyInWIP, and edits only the first matching part row.
    ''' </summary>
    Public Sub RemovePiecePartFromInvAndUpdateShortage(ByVal WorkOrderNum As String, ByVal StockNum As String, ByVal Qty As Integer, ByVal WarehouseNum As String, ByRef PB As ProgressBar, ByRef SerialNumLst As ListBox, ByRef SerialNumQtylst As ListBox)
        Dim ShortDA As New OleDbDataAdapter

        Dim WODDA As OleDbDataAdapter
        Dim WODDS As New DataSet
        Dim InvDA As New OleDbDataAdapter

        Dim ShortDS As New DataSet
        Dim InvDS As New DataSet

        Dim ConStringShort As OleDbConnection
        Dim ConString As OleDbConnection
        Dim ConString1 As OleDbConnection
        Dim ShortCommand As OleDbCommand
        Dim WODCommand As OleDbCommand
        Dim InvCommand As OleDbCommand
        Dim ShortBuilder As OleDbCommandBuilder
        Dim WODBuilder As OleDbCommandBuilder
        Dim InvBuilder As OleDbCommandBuilder
        Dim dRow As DataRow
        Dim i As Integer
        Dim numIssued As Integer
        Dim ShortRows As DataRowCollection
        Dim QtyFromWip As Integer

        ConStringShort = New OleDbConnection(GlobalS.ConnectionString3)
        ShortCommand = New OleDbCommand("WorkOrderShortParts", ConStringShort)

        WODDA = New OleDbDataAdapter

        ConString = New OleDbConnection(GlobalS.ConnectionString2)
        WODCommand = New OleDbCommand("WorkOrderParts", ConString)

        ConString1 = New OleDbConnection(GlobalS.ConnectionString1)
        InvCommand = New OleDbCommand("Inventory", ConString1)
        InvCommand.Connection = ConString1

        PB.Visible = True

        ' we need to remove the qty in QtyRequired for all qty of the child parts
        ' in the WorkorderParts and put them in Inventory

        ShortCommand.Connection = ConStringShort
        'since this is a piecepart whgich is not an assembly we have to get all info on this from the pieceparts
        'file itself not just the assembly file (which has only assemblies)
        ShortCommand.CommandText = "SELECT * FROM WorkOrderShortParts WHERE WorkOrderNum  LIKE ? AND AssemblyNumber LIKE ? AND ChildPartNum LIKE ? ORDER BY AssemblyNumber ;"
        ' Both AssemblyNumber and ChildPartNum are bound to StockNum, so only the piece's own
        ' shortage rows are deleted, not those of an assembly that uses it as a child.
        ShortCommand.Parameters.AddWithValue("WorkOrderNum", If(WorkOrderNum, ""))
        ShortCommand.Parameters.AddWithValue("AssemblyNumber", If(StockNum, ""))
        ShortCommand.Parameters.AddWithValue("ChildPartNum", If(StockNum, ""))
        ShortDA.SelectCommand = ShortCommand
        ShortDS.Clear()
        ShortDA.Fill(ShortDS, "WorkOrderShortParts")
        PB.Maximum = ShortDS.Tables("WorkOrderShortParts").Rows.Count

        'First Delete all previous short info
        For i = 1 To ShortDS.Tables("WorkOrderShortParts").Rows.Count
            PB.Value = i
            ShortDS.Tables("WorkOrderShortParts").Rows(i - 1).Delete()
        Next
        ShortBuilder = New OleDbCommandBuilder(ShortDA)
        ShortDA.Update(ShortDS, "WorkOrderShortParts")

        ShortRows = ShortDS.Tables("WorkOrderShortParts").Rows

        WODCommand.Connection = ConString
        'since this is a piecepart whgich is not an assembly we have to get all info on this from the pieceparts
        'file itself not just the assembly file (which has only assemblies)
        WODCommand.CommandText = "SELECT * FROM WorkOrderParts WHERE WorkOrderNum  LIKE ? AND AssemblyNumber LIKE ? AND ChildPartNum LIKE ? ORDER BY AssemblyNumber ;"
        WODCommand.Parameters.AddWithValue("WorkOrderNum", If(WorkOrderNum, ""))
        WODCommand.Parameters.AddWithValue("AssemblyNumber", If(StockNum, ""))
        WODCommand.Parameters.AddWithValue("ChildPartNum", If(StockNum, ""))
        WODDA.SelectCommand = WODCommand
        WODDS.Clear()
        WODDA.Fill(WODDS, "WorkOrderParts")
        ' When no part row exists, the method exits after the old shortage rows for the piece have
        ' already been deleted and committed.
        If WODDS.Tables("WorkOrderParts").Rows.Count = 0 Then
            PB.Visible = False
            Exit Sub
        End If

        QtyFromWip = 0
        InvCommand.CommandText = "SELECT * FROM Inventory WHERE StockNum LIKE ? ORDER BY StockNum ;"
        InvCommand.Parameters.AddWithValue("StockNum", If(StockNum, ""))
        InvDA.SelectCommand = InvCommand
        InvDS.Clear()
        InvDA.Fill(InvDS, "Inventory")
        ' Without an inventory record, nothing is issued and no shortage is recorded.
        If InvDS.Tables("Inventory").Rows.Count > 0 Then
            'put here
            numIssued = InvDS.Tables("Inventory").Rows(0).Item("NumberIssued")
            'see if the required qty is > the qty in stock+wip
            'Get Qty Required*AssyQty > QtyinStock+QtyInWIP
            'because we take the amount in WIP out of q=the short count
            If Qty > InvDS.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock") And Not GetLastNonInventoryStatus(StockNum) Then
                ' Example: Qty 10 with 4 in stock records QtyShort 10 - 4 = 6, and the 4 on hand
                ' are issued, leaving stock at 0.
                dRow = ShortDS.Tables("WorkOrderShortParts").NewRow()
                dRow.Item("WorkOrderNum") = WorkOrderNum 'get out of number befor loop
                dRow.Item("AssemblyNumber") = Trim(StockNum)
                dRow.Item("ChildPartNum") = StockNum
                dRow.Item("ItemNumber") = 0 'this is for receiving.
                dRow.Item("QtyShort") = Qty - (InvDS.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock"))
                ShortRows.Add(dRow)
                'get rid of the rest of the inv when the short is taken out of inv
                QtyFromWip = InvDS.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock")

            Else
                ' This branch is also taken when GetLastNonInventoryStatus returns True, and then
                ' the full Qty is issued whatever the stock level.
                QtyFromWip = Qty 'we know we got enough so zero out the inv
            End If
            ' There is no ChildPartNum check here, because the piece is its own child.
            If GlobalS.SerializedInvFlag = 1 Then
                If InvDS.Tables("Inventory").Rows(0).Item("Serialized") = True Then
                    SerialNumLst.Items.Add(StockNum)
                    SerialNumQtylst.Items.Add(CStr(QtyFromWip))
                End If
            End If

            ' Only Rows(0) is updated; any further rows matched by the LIKE filters keep their
            ' QtyInWIP.
            WODDS.Tables("WorkOrderParts").Rows(0).BeginEdit() ' 7-13-05
            WODDS.Tables("WorkOrderParts").Rows(0)("QtyInWIP") = WODDS.Tables("WorkOrderParts").Rows(0)("QtyInWIP") + QtyFromWip
            WODDS.Tables("WorkOrderParts").Rows(0).EndEdit() ' 7-13-05

            WODBuilder = New OleDbCommandBuilder(WODDA)
            WODDA.Update(WODDS, "WorkOrderParts")

            ShortBuilder = New OleDbCommandBuilder(ShortDA)
            ShortDA.Update(ShortDS, "WorkOrderShortParts")

            'now taketq outof the prts inv here
            InvDS.Tables("Inventory").Rows(0).BeginEdit() ' 7-13-05
            If GlobalS.TrackAllInventoryQtyMovementFlag = 1 Then
                LogInventoryMovement(StockNum, "RemovePiecePartFromInvAndUpdateShortage", InvDS.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock"), QtyFromWip, "Subtract", (InvDS.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock") - QtyFromWip))
            End If
            InvDS.Tables("Inventory").Rows(0)("NumberIssued") = numIssued + QtyFromWip
            InvDS.Tables("Inventory").Rows(0)(WarehouseNum & "QtyInStock") = InvDS.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock") - QtyFromWip
            If InvDS.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock") < InvDS.Tables("Inventory").Rows(0).Item(WarehouseNum & "ReorderQty") Then
                InvDS.Tables("Inventory").Rows(0).Item(WarehouseNum & "NeedToReorder") = True
            Else
                InvDS.Tables("Inventory").Rows(0).Item(WarehouseNum & "NeedToReorder") = False
            End If
            InvDS.Tables("Inventory").Rows(0).EndEdit() ' 7-13-05
            InvBuilder = New OleDbCommandBuilder(InvDA)
            InvDA.Update(InvDS, "Inventory")

            Application.DoEvents()
        End If 'if record exists in inv

        PB.Visible = False
    End Sub

    ''' <summary>
    ''' Returns InventoryInfo.GetInventoryType for the stock number unchanged. Both issue methods
    ''' record a shortage only when it is False, the same value that CreateWorkOrderPieceSnapShot
    ''' requires before it adds a row.
    ''' </summary>
    Public Function GetLastNonInventoryStatus(ByVal StkNum As String) As Boolean
        Dim II As New InventoryInfo
        Return II.GetInventoryType(StkNum)
    End Function

    ''' <summary>
    ''' Takes up to Qty of AssyNum from the warehouse stock and returns how many could not be taken;
    ''' QtyRemoved receives the amount actually subtracted. Example: with 3 in stock and Qty 5, it
    ''' subtracts 3, sets QtyRemoved to 3 and returns 2. With 8 in stock, it subtracts 5, sets
    ''' QtyRemoved to 5 and returns 0.
    ''' </summary>
    Public Function CheckAndRemoveSubLevelQty(ByVal AssyNum As String, ByVal Qty As Integer, ByVal WarehouseNum As String, ByRef QtyRemoved As Integer) As Integer
        Dim II As New InventoryInfo
        Dim QtySupply As Integer
        QtySupply = II.GetQtyInStock(AssyNum, WarehouseNum)
        If QtySupply >= Qty Then
            II.SubtractQtyFromStock(AssyNum, Qty, WarehouseNum)
            QtyRemoved = Qty
            Return 0
        Else
            II.SubtractQtyFromStock(AssyNum, QtySupply, WarehouseNum)
            QtyRemoved = QtySupply
            Return Qty - QtySupply
        End If
    End Function

    ''' <summary>
    ''' Undoes an issue for one assembly. It deletes the assembly's shortage rows, hands each
    ''' matching part row's QtyInWIP back to stock through InventoryInfo.AddQtyBackToStock, and
    ''' deletes those part rows. Unlike the issue methods, it takes no ProgressBar and does not
    ''' touch the Inventory table directly.
    ''' </summary>
    Public Sub AddALLAssyPartsBackToInv_DeleteShortage_DeleteWorkOrderParts(ByVal WorkOrderNum As String, ByVal AssyNum As String, ByVal WarehouseNum As String)
        Dim II As New InventoryInfo
        Dim ShortDA As New OleDbDataAdapter

        Dim WODDA As OleDbDataAdapter
        Dim WODDS As New DataSet

        Dim ShortDS As New DataSet

        Dim ConStringShort As OleDbConnection
        Dim ConString As OleDbConnection
        Dim ShortCommand As OleDbCommand
        Dim WODCommand As OleDbCommand
        Dim ShortBuilder As OleDbCommandBuilder
        Dim WODBuilder As OleDbCommandBuilder
        Dim i As Integer
        Dim QtytoReceive As Integer
        Dim QtyFromWip As Integer

        ConStringShort = New OleDbConnection(GlobalS.ConnectionString3)
        ShortCommand = New OleDbCommand("WorkOrderShortParts", ConStringShort)

        WODDA = New OleDbDataAdapter

        ConString = New OleDbConnection(GlobalS.ConnectionString2)
        WODCommand = New OleDbCommand("WorkOrderParts", ConString)


        ShortCommand.Connection = ConStringShort
        ShortCommand.CommandText = "SELECT * FROM WorkOrderShortParts WHERE WorkOrderNum  LIKE ? AND AssemblyNumber LIKE ? ORDER BY AssemblyNumber ;"
        ShortCommand.Parameters.AddWithValue("WorkOrderNum", If(WorkOrderNum, ""))
        ShortCommand.Parameters.AddWithValue("AssemblyNumber", If(AssyNum, ""))
        ShortDA.SelectCommand = ShortCommand
        ShortDS.Clear()
        ShortDA.Fill(ShortDS, "WorkOrderShortParts")

        'First Delete all previous short info
        For i = 1 To ShortDS.Tables("WorkOrderShortParts").Rows.Count
            ShortDS.Tables("WorkOrderShortParts").Rows(i - 1).Delete()
        Next

        ShortBuilder = New OleDbCommandBuilder(ShortDA)
        ' The shortage deletes are committed before the part rows are read, so they stand even
        ' when the work order has no part rows.
        ShortDA.Update(ShortDS, "WorkOrderShortParts")

        WODCommand.Connection = ConString
        WODCommand.CommandText = "SELECT * FROM WorkOrderParts WHERE WorkOrderNum  LIKE ? ORDER BY AssemblyNumber ;"
        WODCommand.Parameters.AddWithValue("WorkOrderNum", If(WorkOrderNum, ""))
        WODDA.SelectCommand = WODCommand
        WODDS.Clear()
        WODDA.Fill(WODDS, "WorkOrderParts")
        If WODDS.Tables("WorkOrderParts").Rows.Count = 0 Then
            Exit Sub
        End If

        Dim Z As Integer
        For Z = 1 To WODDS.Tables("WorkOrderParts").Rows.Count
            '' if the item is not in this assy number get out of this trip into the loop
            If Trim(WODDS.Tables("WorkOrderParts").Rows(Z - 1)("AssemblyNumber")) <> Trim(AssyNum) Then Continue For
            'this time add it all to stock
            QtytoReceive = WODDS.Tables("WorkOrderParts").Rows(Z - 1)("QtyInWIP")

            ' The whole WIP quantity goes back to the given warehouse, including a quantity of
            ' zero, and it is read before the row is deleted below.
            QtyFromWip = II.AddQtyBackToStock(WODDS.Tables("WorkOrderParts").Rows(Z - 1)("ChildPartNum"), QtytoReceive, WarehouseNum)

            Application.DoEvents()

            ' Delete marks the row and keeps it in the collection, so later indexes stay valid.
            ' Its fields must be read before this point, because a deleted row's current values
            ' can no longer be accessed.
            WODDS.Tables("WorkOrderParts").Rows(Z - 1).Delete()

            Application.DoEvents()
        Next

        ' A single Update sends all the part-row deletes together, after every stock return has
        ' already been made through InventoryInfo.
        WODBuilder = New OleDbCommandBuilder(WODDA)
        WODDA.Update(WODDS, "WorkOrderParts")

    End Sub

    ''' <summary>
    ''' Deletes the WorkOrder header row for WorkOrderNum, read through ConnectionString3. Only the
    ''' first row returned is deleted, so if the LIKE value matches several work orders, the rest
    ''' are kept. Part and shortage rows are not touched here.
    ''' </summary>
    Public Sub DeleteWorkOrder(ByVal WorkOrderNum As String)
        Dim WODDA As New OleDbDataAdapter
        Dim WODDS As New DataSet
        Dim ConStringShort As OleDbConnection
        Dim WODCommand As OleDbCommand
        Dim WODBuilder As OleDbCommandBuilder

        ConStringShort = New OleDbConnection(GlobalS.ConnectionString3)
        WODCommand = New OleDbCommand("WorkOrder", ConStringShort)
        WODCommand.Connection = ConStringShort
        WODCommand.CommandText = "SELECT * FROM WorkOrder WHERE WorkOrderNum LIKE ? " & "ORDER BY WorkOrderNum ;"
        WODCommand.Parameters.AddWithValue("WorkOrderNum", If(WorkOrderNum, ""))
        WODDA.SelectCommand = WODCommand
        WODDS.Clear()
        WODDA.Fill(WODDS, "WorkOrder")

        If WODDS.Tables("WorkOrder").Rows.Count = 0 Then Exit Sub
        ' The row is only marked here. The DELETE runs when Update uses the command the builder
        ' generates from the SELECT.
        WODDS.Tables("WorkOrder").Rows(0).Delete()

        WODBuilder = New OleDbCommandBuilder(WODDA)
        WODDA.Update(WODDS, "WorkOrder")

    End Sub

End Class
End Namespace
