' Reads and writes build orders kept in three OLE DB tables. BuildOrder headers and
' BuildOrderItems go through ConnectionString3, and BuildOrderParts goes through
' ConnectionString2. Every method follows the same disconnected pattern: a parameterized SELECT
' fills a fresh DataSet, rows are added, edited or deleted in memory, and an OleDbCommandBuilder
' attached to the same adapter generates the INSERT, UPDATE or DELETE statements that Update sends
' back. The parts snapshot methods never assign SupplierName; one of the two
' UpdateSupplierBuildOrderParts methods fills it, and the supplier grouping queries depend on that
' column.
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic

Namespace PRIDANIA
    ''' <summary>
    ''' Holds no fields, so every call works only on the database and instances carry no state
    ''' between calls.
    ''' </summary>
    Public Class BuildOrderInfo

        ''' <summary>
        ''' Returns True when at least one BuildOrder row has a BuildOrderNum LIKE the given value.
        ''' A value with no wildcard characters matches only an equal number, so callers can use
        ''' this as an existence test before CreateBuildOrder.
        ''' </summary>
        Public Function CheckForDupBuildOrder(ByVal BuildOrderNum As String) As Boolean
            Dim da As New OleDb.OleDbDataAdapter
            Dim ds As New DataSet
            Dim BuildCmd As OleDbCommand

            Dim BuildOrderConnString As New OleDb.OleDbConnection(ConnectionString3)

            ' The text given to the constructor is replaced by the CommandText assignment below,
            ' so the constructor call serves only to bind the connection.
            BuildCmd = New OleDb.OleDbCommand("BuildOrder", BuildOrderConnString)
            BuildCmd.Connection = BuildOrderConnString

            BuildCmd.CommandText = "SELECT * FROM BuildOrder WHERE BuildOrderNum  LIKE ? ORDER BY BuildOrderNum ;"
            ' OleDb parameters are positional, so this one value fills the single ? placeholder;
            ' If(...) turns Nothing into an empty string so the parameter never carries a null.
            BuildCmd.Parameters.AddWithValue("BuildOrderNum", If(BuildOrderNum, ""))
            da.SelectCommand = BuildCmd
            ds.Clear()
            ' Fill opens and closes the connection itself when it is closed, so no explicit Open
            ' or Close is needed; the rows land in a table named BuildOrder, which the check below
            ' looks up by that name.
            da.Fill(ds, "BuildOrder")

            ' Zero matching rows means the number is not yet in use.
            If ds.Tables("BuildOrder").Rows.Count = 0 Then
                'Dup BuildOrder NOT found
                Return False
            End If
            'Dup BuildOrder FOUND
            Return True
        End Function

        ''' <summary>
        ''' Sets BOClosed to True on the matching BuildOrder header and writes it back; a number
        ''' with no match returns silently and changes nothing.
        ''' </summary>
        Public Sub MarkBuildOrderClosed(ByVal BuildOrderNum As String)
            Dim da As New OleDb.OleDbDataAdapter
            Dim ds As New DataSet
            Dim BuildCmd As OleDbCommand
            Dim cb As OleDbCommandBuilder


            Dim BuildOrderConnString As New OleDb.OleDbConnection(ConnectionString3)

            BuildCmd = New OleDb.OleDbCommand("BuildOrder", BuildOrderConnString)
            BuildCmd.Connection = BuildOrderConnString

            BuildCmd.CommandText = "SELECT * FROM BuildOrder WHERE BuildOrderNum  LIKE ? ORDER BY BuildOrderNum ;"
            BuildCmd.Parameters.AddWithValue("BuildOrderNum", If(BuildOrderNum, ""))
            da.SelectCommand = BuildCmd
            ds.Clear()
            da.Fill(ds, "BuildOrder")

            If ds.Tables("BuildOrder").Rows.Count = 0 Then
                'NOT found
                Exit Sub
            End If

            ' Only Rows(0) is changed, so if the LIKE matched several headers, only the one
            ' sorting first by BuildOrderNum is closed.
            ds.Tables("BuildOrder").Rows(0).BeginEdit()
            ds.Tables("BuildOrder").Rows(0).Item("BOClosed") = True
            ds.Tables("BuildOrder").Rows(0).EndEdit()

            ' The builder must exist before Update runs: it attaches to the adapter and derives
            ' the UPDATE statement from the SELECT, and Update then sends it for the one modified
            ' row.
            cb = New OleDbCommandBuilder(da)
            da.Update(ds, "BuildOrder")
        End Sub

        ''' <summary>
        ''' Inserts one BuildOrder header. Each text argument that is empty or only spaces is left
        ''' unassigned, so that column keeps its default or null. The three option flags and
        ''' IncludeSub are stored as given, POsCreated and BOClosed start False, and TotalPOCost
        ''' starts at 0. No duplicate check is made here; CheckForDupBuildOrder is the separate
        ''' test.
        ''' </summary>
        Public Sub CreateBuildOrder(ByVal BuildOrderNum As String, ByVal BuildOrderName As String, ByVal BOComment As String, ByVal Startdate As String, ByVal UseOffset As Boolean, ByVal UseLeadTime As Boolean, ByVal SubtractQtyInStock As Boolean, ByVal IncludeSub As Boolean, ByVal WarehouseNum As String, ByVal DropShipAddress As String)
            Dim da As New OleDb.OleDbDataAdapter
            Dim ds As New DataSet
            Dim BuildCmd As OleDbCommand
            Dim cb As OleDbCommandBuilder
            Dim rsRows As DataRowCollection
            Dim rsRow As DataRow


            Dim BuildOrderConnString As New OleDb.OleDbConnection(ConnectionString3)

            BuildCmd = New OleDb.OleDbCommand("BuildOrder", BuildOrderConnString)
            BuildCmd.Connection = BuildOrderConnString
            ' The whole table is read only so that NewRow gets the column schema and the builder
            ' can derive the INSERT. The existing rows stay Unchanged, so Update sends just the
            ' new row.
            BuildCmd.CommandText = "SELECT * FROM BuildOrder  ORDER BY BuildOrderNum ;"
            da.SelectCommand = BuildCmd
            ds.Clear()
            da.Fill(ds, "BuildOrder")


            rsRows = ds.Tables("BuildOrder").Rows
            rsRow = ds.Tables("BuildOrder").NewRow

            If Len(Trim$(BuildOrderNum)) > 0 Then
                rsRow("BuildOrderNum") = BuildOrderNum
            End If
            If Len(Trim$(BuildOrderName)) > 0 Then
                rsRow("BuildOrderName") = BuildOrderName
            End If
            ' The creation date is stored as text formatted with ComputerDateFormat at the moment
            ' of the call, not as a raw date value.
            rsRow("BuildDateCreated") = Format(Now, ComputerDateFormat)
            If Len(Trim$(Startdate)) > 0 Then
                rsRow("BuildStart_DueDate") = Startdate
            End If
            rsRow("POsCreated") = False
            If Len(Trim$(BOComment)) > 0 Then
                rsRow("BuildComment") = BOComment
            End If
            ' These booleans are always written, even when False, unlike the text columns above.
            rsRow("UseOffsetDays") = UseOffset
            rsRow("UseLeadTime") = UseLeadTime
            rsRow("SubtractQtyInStock") = SubtractQtyInStock
            rsRow("TotalPOCost") = 0
            rsRow("IncludeSubAssemblies") = IncludeSub

            If Len(Trim$(WarehouseNum)) > 0 Then
                rsRow("BuildOrderWarehouseNum") = WarehouseNum
            End If
            If Len(Trim$(DropShipAddress)) > 0 Then
                rsRow("DropShipAddress") = DropShipAddress
            End If
            rsRow("BOClosed") = False

            ' Adding the row marks it Added, and Update below turns that state into a single
            ' INSERT.
            rsRows.Add(rsRow)
            cb = New OleDbCommandBuilder(da)
            da.Update(ds, "BuildOrder")
        End Sub

        ''' <summary>
        ''' Returns all BuildOrderItems rows for the order in a table named BuildOrderItems, sorted
        ''' by OffsetDays ascending within the order number. An unknown number gives an empty table
        ''' rather than Nothing.
        ''' </summary>
        Public Function GetBuildOrderItemsInfo(ByVal BuildOrderNum As String) As DataSet
            Dim da As New OleDb.OleDbDataAdapter
            Dim ds As New DataSet
            Dim BuildCmd As OleDbCommand

            Dim BuildOrderConnString As New OleDb.OleDbConnection(ConnectionString3)

            BuildCmd = New OleDb.OleDbCommand("BuildOrderItems", BuildOrderConnString)
            BuildCmd.Connection = BuildOrderConnString

            BuildCmd.CommandText = "SELECT * FROM BuildOrderItems WHERE BuildOrderNum  LIKE ? ORDER BY BuildOrderNum  , OffsetDays ASC ;"
            BuildCmd.Parameters.AddWithValue("BuildOrderNum", If(BuildOrderNum, ""))
            da.SelectCommand = BuildCmd
            ds.Clear()
            da.Fill(ds, "BuildOrderItems")

            Return ds
        End Function

        ''' <summary>
        ''' Returns True when the order already lists this assembly, so callers can test before
        ''' AddBuildOrderItem, which does no such check itself.
        ''' </summary>
        Public Function CheckForDupBuildOrderItem(ByVal BuildOrderNum As String, ByVal AssyNum As String) As Boolean
            Dim da As New OleDb.OleDbDataAdapter
            Dim ds As New DataSet
            Dim BuildCmd As OleDbCommand

            Dim BuildOrderConnString As New OleDb.OleDbConnection(ConnectionString3)

            BuildCmd = New OleDb.OleDbCommand("BuildOrderItems", BuildOrderConnString)
            BuildCmd.Connection = BuildOrderConnString

            BuildCmd.CommandText = "SELECT * FROM BuildOrderItems WHERE BuildOrderNum  LIKE ? AND AssemblyNum LIKE ?  ORDER BY BuildOrderNum ;"
            ' The placeholders are positional, so the BuildOrderNum value must be added before the
            ' AssemblyNum value to match their order in the SQL.
            BuildCmd.Parameters.AddWithValue("BuildOrderNum", If(BuildOrderNum, ""))
            BuildCmd.Parameters.AddWithValue("AssemblyNum", If(AssyNum, ""))
            da.SelectCommand = BuildCmd
            ds.Clear()
            da.Fill(ds, "BuildOrderItems")


            If ds.Tables("BuildOrderItems").Rows.Count > 0 Then
                'Item found
                Return True
            End If
            'Item not found
            Return False
        End Function

        ''' <summary>
        ''' Appends one item line to an order. Blank order number, assembly number or assembly name
        ''' leave those columns unset, while ItemQty, the SubL flag and OffsetDays are always
        ''' written. Nothing here prevents the same assembly being added twice.
        ''' </summary>
        Public Sub AddBuildOrderItem(ByVal BuildOrderNum As String, ByVal AssyNum As String, ByVal AssyName As String, ByVal ItemQty As Integer, ByVal SubL As Boolean, ByVal OffsetDays As Integer)
            Dim da As New OleDb.OleDbDataAdapter
            Dim ds As New DataSet
            Dim BuildCmd As OleDbCommand
            Dim cb As OleDbCommandBuilder
            Dim rsRows As DataRowCollection
            Dim rsRow As DataRow


            Dim BuildOrderConnString As New OleDb.OleDbConnection(ConnectionString3)

            BuildCmd = New OleDb.OleDbCommand("BuildOrderItems", BuildOrderConnString)
            BuildCmd.Connection = BuildOrderConnString
            ' Only this order's rows are loaded; they supply the schema and stay unchanged, so
            ' Update inserts just the new row.
            BuildCmd.CommandText = "SELECT * FROM BuildOrderItems WHERE BuildOrderNum  LIKE ? ORDER BY BuildOrderNum ;"
            BuildCmd.Parameters.AddWithValue("BuildOrderNum", If(BuildOrderNum, ""))
            da.SelectCommand = BuildCmd
            ds.Clear()
            da.Fill(ds, "BuildOrderItems")

            rsRows = ds.Tables("BuildOrderItems").Rows
            rsRow = ds.Tables("BuildOrderItems").NewRow


            If Len(Trim$(BuildOrderNum)) > 0 Then
                rsRow("BuildOrderNum") = BuildOrderNum
            End If
            If Len(Trim$(AssyNum)) > 0 Then
                rsRow("AssemblyNum") = AssyNum
            End If
            If Len(Trim$(AssyName)) > 0 Then
                rsRow("AssemblyName") = AssyName
            End If
            rsRow("ItemQty") = ItemQty
            rsRow("SubLevel") = SubL
            rsRow("OffsetDays") = OffsetDays

            rsRows.Add(rsRow)
            cb = New OleDbCommandBuilder(da)
            da.Update(ds, "BuildOrderItems")
        End Sub

        ''' <summary>
        ''' Copies an assembly's bill of materials into BuildOrderParts for one build order item.
        ''' GetAssyInfo returns the BOM rows in an AssemblyMaster table. For each row the child part
        ''' number, per-assembly quantity, unit cost and, when GetLeadTime is True, last purchase
        ''' lead time are gathered, and a parts row is added unless the child is skipped. Children
        ''' are skipped when they are sub-assemblies and BuildOrderIncludeSubLevels is True, and
        ''' whenever the part is inventory tracked. All new rows are inserted by one Update at the
        ''' end, and the purchase cost data loaded at the start is cleared on every exit path.
        ''' </summary>
        Public Sub CreateBOMSnapShot(ByVal BuildOrderNum As String, ByVal AssyNum As String, ByVal Qty As Integer, ByVal BuildOrderIncludeSubLevels As Boolean, ByVal GetLeadTime As Boolean, ByRef PB As ProgressBar)
            Dim ThisAssy As New AssemblyInfo
            Dim da As OleDb.OleDbDataAdapter
            Dim ds As DataSet
            Dim SPCmd1 As OleDbCommand
            Dim SearchConnString1 As OleDbConnection
            Dim arow4 As DataRow
            Dim dsHold2 As DataSet
            Dim InvTracked As Boolean
            Dim Inv As New InventoryInfo
            Dim arows2 As DataRowCollection
            Dim P_num As String
            Dim PartIsAnAssembly As Boolean
            Dim DropShip As Boolean = False
            Dim ThisPurchaseInfo As New PurchaseInfo
            Dim PDays As Single
            Dim PUnitCost As Single
            Dim BPQty As Integer
            Dim x As Integer
            ' An unchecked CheckBox created only to fill GetAssyInfo's parameter; it is never
            ' placed on a form.
            Dim TmpCheck As New CheckBox

            TmpCheck.Checked = False

            'Load all purchase unit costs in memory
            ThisPurchaseInfo.GetALLPurchaseCostInfo()

            'Open  the BuildOrderparts  table
            da = New OleDb.OleDbDataAdapter
            ds = New DataSet

            ' The parts table is reached through ConnectionString2, unlike the header and item
            ' tables.
            SearchConnString1 = New OleDb.OleDbConnection(ConnectionString2)
            SPCmd1 = New OleDb.OleDbCommand("BuildOrderParts", SearchConnString1)
            SPCmd1.Connection = SearchConnString1
            SPCmd1.CommandText = "SELECT * FROM BuildOrderParts WHERE BuildOrderNum  LIKE ? ORDER BY BuildOrderNum ;"
            SPCmd1.Parameters.AddWithValue("BuildOrderNum", If(BuildOrderNum, ""))
            da.SelectCommand = SPCmd1
            ds.Clear()
            ' Existing parts rows of this order are loaded only to give NewRow its schema; they
            ' are not edited, so Update sends only the rows added below.
            da.Fill(ds, "BuildOrderParts")

            ' Computed once before the loop, so every part written for this assembly shares the
            ' same OffsetDays, and the DropShip variable passed here is the value stored on each
            ' row.
            Dim tmpoffset As Integer = ThisAssy.GetOffsetDays(AssyNum, DropShip)

            arows2 = ds.Tables("BuildOrderParts").Rows
            'Go get the snapshot
            dsHold2 = ThisAssy.GetAssyInfo(AssyNum, TmpCheck)

            ' An assembly with no BOM rows adds nothing.
            If dsHold2.Tables("AssemblyMaster").Rows.Count = 0 Then
                ' The jump skips the loop and Update but still lands before the call that clears
                ' the purchase cost data loaded above.
                GoTo Exit_Walker2
            End If

            PB.Visible = True
            ' Maximum equals the row count and Value runs from 1 to that count, so the bar ends
            ' full; four BOM rows set Value to 1, 2, 3 and 4 in turn.
            PB.Maximum = dsHold2.Tables("AssemblyMaster").Rows.Count
            For x = 1 To dsHold2.Tables("AssemblyMaster").Rows.Count
                PB.Value = x

                ' Per-row values are reset at the top of each pass so nothing carries over from
                ' the previous BOM row.
                P_num = ""
                BPQty = 0
                PDays = 0
                PUnitCost = 0

                ' A null ChildPartNum keeps P_num empty, and the row written later then leaves
                ' ChildPartNum unset.
                If Not CheckNull(dsHold2.Tables("AssemblyMaster").Rows(x - 1).Item("ChildPartNum")) Then
                    P_num = dsHold2.Tables("AssemblyMaster").Rows(x - 1).Item("ChildPartNum")
                End If
                ' Lead time is looked up only on request; otherwise LeadTime is stored as 0.
                If GetLeadTime = True Then
                    PDays = ThisPurchaseInfo.GetLastPurchaseLeadTime(P_num)
                End If

                ' The per-assembly quantity goes to QtyRequired unchanged; the build quantity Qty
                ' is stored separately in AssyQty rather than multiplied in here.
                BPQty = dsHold2.Tables("AssemblyMaster").Rows(x - 1).Item("Quantity")

                'GET COST
                PUnitCost = ThisPurchaseInfo.GetItemCost1(P_num)

                'Is it a assembly???
                PartIsAnAssembly = dsHold2.Tables("AssemblyMaster").Rows(x - 1).Item("PartIsAnAssembly")

                ' Looked up for every BOM row, including rows the sub-assembly check then skips.
                InvTracked = Inv.GetInventoryType(P_num)
                ' Example: with BuildOrderIncludeSubLevels True and three BOM rows where the
                ' second is a sub-assembly, the second row jumps to Miss_it2 and only the first
                ' and third go on to the inventory check.
                If BuildOrderIncludeSubLevels = True Then
                    If PartIsAnAssembly = True Then
                        GoTo Miss_it2
                    End If
                End If
                ' Inventory-tracked parts never enter this snapshot; CreateBuildOrderBOMSnapShot
                ' can include them through IncludeNonInventoryInBuildOrderFlag.
                If InvTracked = True Then
                    GoTo Miss_it2
                End If


                arow4 = ds.Tables("BuildOrderParts").NewRow
                ' Blank order, assembly or part numbers leave the matching columns unset instead
                ' of storing empty text.
                If Len(Trim$(BuildOrderNum)) > 0 Then
                    arow4("BuildOrderNum") = BuildOrderNum
                End If
                If Len(Trim$(AssyNum)) > 0 Then
                    arow4("AssemblyNumber") = AssyNum
                End If
                If Len(Trim$(P_num)) > 0 Then
                    arow4("ChildPartNum") = P_num
                End If

                arow4("QtyRequired") = BPQty
                ' AssyQty is the build quantity of the whole assembly, the same on every row this
                ' call writes.
                arow4("AssyQty") = Qty
                arow4("OffsetDays") = tmpoffset
                arow4("LeadTime") = PDays
                arow4("PartUnitCost") = PUnitCost
                arow4("DropShip") = DropShip

                arows2.Add(arow4)
' Skipped rows jump here, so DoEvents runs after every BOM row, keeping the form responsive and
' the progress bar repainting during long BOMs.
Miss_it2:
                System.Windows.Forms.Application.DoEvents()

            Next
            Dim cb As OleDbCommandBuilder
            cb = New OleDbCommandBuilder(da)
            ' One Update sends all added rows as INSERTs; if the loop added none, there is nothing
            ' to send.
            da.Update(ds, "BuildOrderParts")
' Reached both after Update and directly from the empty-BOM check, so the in-memory cost data is
' released in both cases.
Exit_Walker2:
            'Clear all purchase unit costs in memory
            ThisPurchaseInfo.ClearALLPurchaseCostInfo()
        End Sub

        ''' <summary>
        ''' Builds the same BOM snapshot as CreateBOMSnapShot, with three differences. OffsetDays
        ''' comes from TmpOffsetDays instead of GetOffsetDays. Inventory-tracked parts are also
        ''' written when IncludeNonInventoryInBuildOrderFlag equals 1. CostCode and SalesOrderNum
        ''' are stored on every row when they are not blank, and their "" defaults leave those
        ''' columns unset.
        ''' </summary>
        Public Sub CreateBuildOrderBOMSnapShot(ByVal BuildOrderNum As String, ByVal AssyNum As String, ByVal Qty As Integer, ByVal BuildOrderIncludeSubLevels As Boolean, ByVal GetLeadTime As Boolean, ByRef PB As ProgressBar, ByVal TmpOffsetDays As Integer, Optional ByVal CostCode As String = "", Optional ByVal SalesOrderNum As String = "")
            Dim ThisAssy As New AssemblyInfo
            Dim da As OleDb.OleDbDataAdapter
            Dim ds As DataSet
            Dim SPCmd1 As OleDbCommand
            Dim SearchConnString1 As OleDbConnection
            Dim arow4 As DataRow
            Dim dsHold2 As DataSet
            Dim InvTracked As Boolean
            Dim Inv As New InventoryInfo
            Dim arows2 As DataRowCollection
            Dim P_num As String
            Dim PartIsAnAssembly As Boolean
            Dim DropShip As Boolean = False
            Dim ThisPurchaseInfo As New PurchaseInfo
            Dim PDays As Single
            Dim PUnitCost As Single
            Dim BPQty As Integer
            Dim x As Integer
            Dim TmpCheck As New CheckBox

            TmpCheck.Checked = False

            'Load all purchase unit costs in memory
            ThisPurchaseInfo.GetALLPurchaseCostInfo()

            'Open  the BuildOrderparts  table
            da = New OleDb.OleDbDataAdapter
            ds = New DataSet

            SearchConnString1 = New OleDb.OleDbConnection(ConnectionString2)
            SPCmd1 = New OleDb.OleDbCommand("BuildOrderParts", SearchConnString1)
            SPCmd1.Connection = SearchConnString1
            SPCmd1.CommandText = "SELECT * FROM BuildOrderParts WHERE BuildOrderNum  LIKE ? ORDER BY BuildOrderNum ;"
            SPCmd1.Parameters.AddWithValue("BuildOrderNum", If(BuildOrderNum, ""))
            da.SelectCommand = SPCmd1
            ds.Clear()
            da.Fill(ds, "BuildOrderParts")

            Dim tmpoffset As Integer = ThisAssy.GetOffsetDays(AssyNum, DropShip)

            arows2 = ds.Tables("BuildOrderParts").Rows
            'Go get the snapshot
            dsHold2 = ThisAssy.GetAssyInfo(AssyNum, TmpCheck)

            If dsHold2.Tables("AssemblyMaster").Rows.Count = 0 Then
                ' Jumps to the end label, skipping the loop and the Update.
                GoTo Exit_Walker2
            End If

            PB.Visible = True
            PB.Maximum = dsHold2.Tables("AssemblyMaster").Rows.Count
            ' Same progress handling as in CreateBOMSnapShot: the bar's Value climbs from 1 to the
            ' BOM row count.
            For x = 1 To dsHold2.Tables("AssemblyMaster").Rows.Count
                PB.Value = x

                P_num = ""
                BPQty = 0
                PDays = 0
                PUnitCost = 0

                If Not CheckNull(dsHold2.Tables("AssemblyMaster").Rows(x - 1).Item("ChildPartNum")) Then
                    P_num = dsHold2.Tables("AssemblyMaster").Rows(x - 1).Item("ChildPartNum")
                End If
                If GetLeadTime = True Then
                    PDays = ThisPurchaseInfo.GetLastPurchaseLeadTime(P_num)
                End If

                BPQty = dsHold2.Tables("AssemblyMaster").Rows(x - 1).Item("Quantity")

                'GET COST
                PUnitCost = ThisPurchaseInfo.GetItemCost1(P_num)

                'Is it a assembly???
                PartIsAnAssembly = dsHold2.Tables("AssemblyMaster").Rows(x - 1).Item("PartIsAnAssembly")

                InvTracked = Inv.GetInventoryType(P_num)
                ' Sub-assemblies are left out when sub-levels are included, exactly as in
                ' CreateBOMSnapShot.
                If BuildOrderIncludeSubLevels = True Then
                    If PartIsAnAssembly = True Then
                        GoTo Miss_it2
                    End If
                End If
                ' A part is written when it is not inventory tracked, or for any part when the
                ' global flag is 1. A tracked part is left out with the flag at 0 and included
                ' with the flag at 1.
                If InvTracked = False Or IncludeNonInventoryInBuildOrderFlag = 1 Then
                    arow4 = ds.Tables("BuildOrderParts").NewRow
                    If Len(Trim$(BuildOrderNum)) > 0 Then
                        arow4("BuildOrderNum") = BuildOrderNum
                    End If
                    If Len(Trim$(AssyNum)) > 0 Then
                        arow4("AssemblyNumber") = AssyNum
                    End If
                    If Len(Trim$(P_num)) > 0 Then
                        arow4("ChildPartNum") = P_num
                    End If

                    arow4("QtyRequired") = BPQty
                    arow4("AssyQty") = Qty
                    ' The caller's offset is applied to every row of this assembly.
                    arow4("OffsetDays") = TmpOffsetDays
                    arow4("LeadTime") = PDays
                    arow4("PartUnitCost") = PUnitCost
                    arow4("DropShip") = DropShip
                    ' Only non-blank codes are stored, so calls without the optional arguments
                    ' leave both columns unset.
                    If Len(Trim$(CostCode)) > 0 Then
                        arow4("CostCode") = CostCode
                    End If
                    If Len(Trim$(SalesOrderNum)) > 0 Then
                        arow4("SalesOrderNum") = SalesOrderNum
                    End If

                    arows2.Add(arow4)
                End If
Miss_it2:
                System.Windows.Forms.Application.DoEvents()

            Next
            Dim cb As OleDbCommandBuilder
            cb = New OleDbCommandBuilder(da)
            ' Inserts every row added in the loop with one Update.
            da.Update(ds, "BuildOrderParts")

            'Clear all purchase unit costs in memory
            ThisPurchaseInfo.ClearALLPurchaseCostInfo()
Exit_Walker2:
        End Sub

        ''' <summary>
        ''' Writes a single BuildOrderParts row for a stock item taken as one piece rather than
        ''' expanded from a BOM. The stock number goes into both AssemblyNumber and ChildPartNum,
        ''' PieceQty into QtyRequired and QtyToBuild into AssyQty. The cost comes from GetItemCost,
        ''' and the offset and drop-ship flag come from the arguments. Unlike the BOM snapshot
        ''' methods, it does not load or clear the purchase cost data.
        ''' </summary>
        Public Sub CreateBuildOrderPieceSnapShot(ByVal BuildOrderNum As String, ByVal StockNum As String, ByVal PieceQty As Integer, ByVal QtyToBuild As Integer, ByVal BuildOrderIncludeSubLevels As Boolean, ByVal GetLeadTime As Boolean, ByRef PB As ProgressBar, ByVal TmpOffsetDays As Integer, ByVal TmpDropShip As Boolean, Optional ByVal CostCode As String = "", Optional ByVal SalesOrderNum As String = "")
            Dim ThisAssy As New AssemblyInfo
            Dim da As OleDb.OleDbDataAdapter
            Dim ds As DataSet
            Dim SPCmd1 As OleDbCommand
            Dim SearchConnString1 As OleDbConnection
            Dim arow4 As DataRow
            Dim InvTracked As Boolean
            Dim arows2 As DataRowCollection
            Dim P_num As String
            Dim ThisPurchaseInfo As New PurchaseInfo
            Dim PDays As Single
            Dim PUnitCost As Single
            Dim BPQty As Integer
            Dim TmpCheck As New CheckBox

            TmpCheck.Checked = False

            da = New OleDb.OleDbDataAdapter
            ds = New DataSet

            SearchConnString1 = New OleDb.OleDbConnection(ConnectionString2)
            SPCmd1 = New OleDb.OleDbCommand("BuildOrderParts", SearchConnString1)
            SPCmd1.Connection = SearchConnString1
            SPCmd1.CommandText = "SELECT * FROM BuildOrderParts WHERE BuildOrderNum  LIKE ? ORDER BY BuildOrderNum ;"
            SPCmd1.Parameters.AddWithValue("BuildOrderNum", If(BuildOrderNum, ""))
            da.SelectCommand = SPCmd1
            ds.Clear()
            ' Existing rows of this order are loaded for the schema and stay unchanged, so Update
            ' inserts only the new row.
            da.Fill(ds, "BuildOrderParts")

            arows2 = ds.Tables("BuildOrderParts").Rows

            P_num = ""
            BPQty = 0
            PDays = 0
            PUnitCost = 0

            ' When CheckNull reports the stock number as null, P_num stays empty and both key
            ' columns are left unset.
            If Not CheckNull(StockNum) Then
                P_num = StockNum
            End If
            If GetLeadTime = True Then
                PDays = ThisPurchaseInfo.GetLastPurchaseLeadTime(P_num)
            End If

            'GET COST
            PUnitCost = ThisPurchaseInfo.GetItemCost(P_num)

            If InvTracked = False Or IncludeNonInventoryInBuildOrderFlag = 1 Then
                arow4 = ds.Tables("BuildOrderParts").NewRow
                If Len(Trim$(BuildOrderNum)) > 0 Then
                    arow4("BuildOrderNum") = BuildOrderNum
                End If
                If Len(Trim$(P_num)) > 0 Then
                    ' Storing the same number in both columns lets queries that filter on
                    ' AssemblyNumber, such as EditBuildOrderPartsAssyQty and
                    ' ChangeBuildOrderAssyNum, also reach this row.
                    arow4("AssemblyNumber") = P_num
                End If
                If Len(Trim$(P_num)) > 0 Then
                    arow4("ChildPartNum") = P_num
                End If

                arow4("QtyRequired") = PieceQty
                arow4("AssyQty") = QtyToBuild
                arow4("OffsetDays") = TmpOffsetDays
                arow4("LeadTime") = PDays
                arow4("PartUnitCost") = PUnitCost
                ' The drop-ship flag is taken from the caller here, while the BOM snapshot methods
                ' take it from their own DropShip variable.
                arow4("DropShip") = TmpDropShip
                If Len(Trim$(CostCode)) > 0 Then
                    arow4("CostCode") = CostCode
                End If
                If Len(Trim$(SalesOrderNum)) > 0 Then
                    arow4("SalesOrderNum") = SalesOrderNum
                End If

                arows2.Add(arow4)
            End If

Miss_it2:
            Dim cb As OleDbCommandBuilder
            cb = New OleDbCommandBuilder(da)
            ' Sends the one added row, if any, as an INSERT.
            da.Update(ds, "BuildOrderParts")
        End Sub

        ''' <summary>
        ''' Runs the search behind a lookup, where Item chooses the table and column. "BuildOrder #"
        ''' and "B.O. Name" search BuildOrder headers, optionally only open ones, and fall through
        ''' to the fill at the end. "Assembly #" returns the item rows passed through SelectDistinct
        ''' on AssemblyNum, and "Assembly #/BoNum" returns matching item rows sorted by order
        ''' number. KeySearch is unquoted by SearchLiteralValue and used as the LIKE pattern as is,
        ''' so any wildcards must come from the caller.
        ''' </summary>
        Public Function FillSearchInfo(ByVal KeySearch As String, ByVal Item As String, ByVal OnlyOpen As CheckBox) As DataSet
            Dim da As New OleDb.OleDbDataAdapter
            Dim da2 As OleDb.OleDbDataAdapter
            Dim da3 As OleDb.OleDbDataAdapter
            Dim ds As New DataSet
            Dim ds2 As DataSet
            Dim ds3 As DataSet
            Dim BuildCmd As OleDbCommand
            Dim BuildCmd2 As OleDbCommand
            Dim BuildCmd3 As OleDbCommand
            Dim DSTable As DataSet

            Dim BuildOrderConnString As New OleDb.OleDbConnection(ConnectionString3)

            BuildCmd = New OleDb.OleDbCommand("BuildOrder", BuildOrderConnString)
            BuildCmd.Connection = BuildOrderConnString

            da2 = New OleDb.OleDbDataAdapter
            ds2 = New DataSet
            Dim BuildOrderConnString2 As New OleDb.OleDbConnection(ConnectionString3)
            BuildCmd2 = New OleDb.OleDbCommand("BuildOrderItems", BuildOrderConnString2)
            BuildCmd2.Connection = BuildOrderConnString2

            da3 = New OleDb.OleDbDataAdapter
            ds3 = New DataSet
            Dim BuildOrderConnString3 As New OleDb.OleDbConnection(ConnectionString2)
            BuildCmd3 = New OleDb.OleDbCommand("BuildOrderParts", BuildOrderConnString3)
            BuildCmd3.Connection = BuildOrderConnString3

            ' The same value is bound to both commands before the Select Case, because each branch
            ' uses only one of them, and each query has exactly one placeholder.
            Dim KeyValue As String = SearchLiteralValue(KeySearch)
            BuildCmd.Parameters.AddWithValue("KeySearch", KeyValue)
            BuildCmd2.Parameters.AddWithValue("KeySearch", KeyValue)

            Select Case Item

                Case "BuildOrder #"
                    ' With OnlyOpen checked, the added BOClosed = False condition keeps closed
                    ' orders out of the result.
                    If OnlyOpen.Checked = True Then
                        'Build Order
                        BuildCmd.CommandText = "SELECT * FROM BuildOrder WHERE BuildOrderNum  LIKE ? AND BOClosed  = False  ORDER BY BuildOrderNum ;"
                    Else
                        BuildCmd.CommandText = "SELECT * FROM BuildOrder WHERE BuildOrderNum  LIKE ? ORDER BY BuildOrderNum ;"
                    End If
                Case "B.O. Name"
                    If OnlyOpen.Checked = True Then
                        BuildCmd.CommandText = "SELECT  * FROM BuildOrder WHERE BuildOrderName LIKE ? AND BOClosed = False ORDER BY BuildOrderNum ;"
                    Else
                        BuildCmd.CommandText = "SELECT  * FROM BuildOrder WHERE BuildOrderName LIKE ? ORDER BY BuildOrderNum ;"
                    End If
                Case "Assembly #"
                    If OnlyOpen.Checked = True Then
                        BuildCmd2.CommandText = "SELECT  *  FROM BuildOrderItems WHERE AssemblyNum LIKE ?  ORDER BY AssemblyNum ;"
                    Else
                        BuildCmd2.CommandText = "SELECT  *  FROM BuildOrderItems WHERE AssemblyNum LIKE ? ORDER BY AssemblyNum ;"
                    End If

                    da2.SelectCommand = BuildCmd2
                    ds2.Clear()
                    da2.Fill(ds2, "BuildOrderItems")

                    ' The item rows are handed to SelectDistinct keyed on AssemblyNum, and its
                    ' DataSet is returned in place of ds2.
                    DSTable = SelectDistinct(ds2.Tables("BuildOrderItems"), "BuildOrderItems", "AssemblyNum")
                    Return DSTable
                Case "Assembly #/BoNum"
                    If OnlyOpen.Checked = True Then
                        BuildCmd2.CommandText = "SELECT *  FROM BuildOrderItems WHERE AssemblyNum LIKE ? ORDER BY BuildOrderNum ;"
                    Else
                        BuildCmd2.CommandText = "SELECT *  FROM BuildOrderItems WHERE AssemblyNum LIKE ? ORDER BY BuildOrderNum ;"
                    End If
                    da2.SelectCommand = BuildCmd2
                    ds2.Clear()
                    da2.Fill(ds2, "BuildOrderItems")
                    ' Returned as filled, one row per item line, so an assembly used on several
                    ' orders appears once for each.
                    Return ds2
            End Select

            ' Reached only by the two header cases, which set BuildCmd's text above.
            da.SelectCommand = BuildCmd
            ds.Clear()
            da.Fill(ds, "BuildOrder")

            Return ds
        End Function

        ''' <summary>
        ''' Trims the key and, when it is wrapped in a matching pair of single or double quotes,
        ''' removes them and turns each doubled quote of that kind into one. For example, 'AB''C'
        ''' with spaces around it becomes AB'C, and "X" becomes X. A key with mismatched ends such
        ''' as 'ABC" is returned only trimmed, and Nothing becomes an empty string.
        ''' </summary>
        Private Function SearchLiteralValue(ByVal KeySearch As String) As String
            Dim Key As String = If(KeySearch, "").Trim()
            ' At least two characters are needed so that the first and last characters are
            ' distinct positions; a lone quote is returned unchanged.
            If Key.Length >= 2 Then
                Dim Quote As Char = Key(0)
                If (Quote = "'"c OrElse Quote = """"c) AndAlso Key(Key.Length - 1) = Quote Then
                    Return Key.Substring(1, Key.Length - 2).Replace(New String(Quote, 2), Quote.ToString())
                End If
            End If
            Return Key
        End Function

        ''' <summary>
        ''' Returns the BuildOrder header rows matching the number, in a table named BuildOrder; an
        ''' unknown number gives an empty table.
        ''' </summary>
        Public Function GetBuildOrderInfo(ByVal BuildOrderNum As String) As DataSet
            Dim da As New OleDb.OleDbDataAdapter
            Dim ds As New DataSet
            Dim BuildCmd As OleDbCommand

            Dim BuildOrderConnString As New OleDb.OleDbConnection(ConnectionString3)

            BuildCmd = New OleDb.OleDbCommand("BuildOrder", BuildOrderConnString)
            BuildCmd.Connection = BuildOrderConnString
            BuildCmd.CommandText = "SELECT * FROM BuildOrder WHERE BuildOrderNum  LIKE ? ORDER BY BuildOrderNum ;"
            BuildCmd.Parameters.AddWithValue("BuildOrderNum", If(BuildOrderNum, ""))
            da.SelectCommand = BuildCmd
            ds.Clear()
            da.Fill(ds, "BuildOrder")

            Return ds
        End Function

        ''' <summary>
        ''' Sets ItemQty on the item line with this AutoNumber, then pushes the same quantity into
        ''' AssyQty on the parts rows for that order and assembly, so items and parts snapshots stay
        ''' in step.
        ''' </summary>
        Public Sub EditBuildOrderItemsQty(ByVal AutoNumber As Integer, ByVal NewQty As Integer)
            Dim da As New OleDb.OleDbDataAdapter
            Dim ds As New DataSet
            Dim BuildCmd As OleDbCommand
            Dim cb As OleDbCommandBuilder

            Dim BuildOrderConnString As New OleDb.OleDbConnection(ConnectionString3)

            BuildCmd = New OleDb.OleDbCommand("BuildOrderItems", BuildOrderConnString)
            BuildCmd.Connection = BuildOrderConnString
            ' AutoNumber is an Integer, so concatenating it can only add digits and a sign to the
            ' SQL text.
            BuildCmd.CommandText = "SELECT * FROM BuildOrderItems WHERE AutoNumber  = " & AutoNumber & " ORDER BY BuildOrderNum ;"
            da.SelectCommand = BuildCmd
            ds.Clear()
            da.Fill(ds, "BuildOrderItems")

            ' An unknown AutoNumber returns before any write, so the parts table is left untouched
            ' as well.
            If ds.Tables("BuildOrderItems").Rows.Count = 0 Then
                'NOT found
                Exit Sub
            End If

            ds.Tables("BuildOrderItems").Rows(0).BeginEdit()
            ds.Tables("BuildOrderItems").Rows(0).Item("ItemQty") = NewQty
            ds.Tables("BuildOrderItems").Rows(0).EndEdit()

            cb = New OleDbCommandBuilder(da)

            ' Update runs first and the row stays in the table afterwards, so its order and
            ' assembly numbers can still be read for the parts update that follows.
            da.Update(ds, "BuildOrderItems")

            'Now edit the assembly qty in the BuildORDERPARTS for this changed Assembly (ones with it only)
            EditBuildOrderPartsAssyQty(ds.Tables("BuildOrderItems").Rows(0).Item("BuildOrderNum"), ds.Tables("BuildOrderItems").Rows(0).Item("AssemblyNum"), NewQty)
        End Sub

        ''' <summary>
        ''' Deletes one item line by AutoNumber. Parts rows copied for that item are not touched
        ''' here; DeleteAllBuildOrderParts removes a whole order's parts.
        ''' </summary>
        Public Sub DeleteBuildOrderItem(ByVal AutoNumber As Integer)
            Dim da As New OleDb.OleDbDataAdapter
            Dim ds As New DataSet
            Dim BuildCmd As OleDbCommand
            Dim cb As OleDbCommandBuilder

            Dim BuildOrderConnString As New OleDb.OleDbConnection(ConnectionString3)

            BuildCmd = New OleDb.OleDbCommand("BuildOrderItems", BuildOrderConnString)
            BuildCmd.Connection = BuildOrderConnString
            BuildCmd.CommandText = "SELECT * FROM BuildOrderItems WHERE AutoNumber  = " & AutoNumber & " ORDER BY BuildOrderNum ;"
            da.SelectCommand = BuildCmd
            ds.Clear()
            da.Fill(ds, "BuildOrderItems")

            If ds.Tables("BuildOrderItems").Rows.Count = 0 Then
                'NOT found
                Exit Sub
            End If

            ' Delete marks the loaded row Deleted, and the builder turns that state into a DELETE
            ' during Update.
            ds.Tables("BuildOrderItems").Rows(0).Delete()
            cb = New OleDbCommandBuilder(da)
            da.Update(ds, "BuildOrderItems")
        End Sub

        ''' <summary>
        ''' Updates a header in place. A blank text argument leaves its column unchanged, so this
        ''' method cannot clear a stored value. SubtractQtyInStock is always overwritten, and
        ''' POsCreated is only ever set to True here; ResetBuildOrderPurchaseCreated is what sets it
        ''' back to False.
        ''' </summary>
        Public Sub EditBuildOrder(ByVal BuildOrderNum As String, ByVal BuildStart_DueDate As String, ByVal CheckQtyInStock As Boolean, ByVal BuildComment As String, ByVal DropShipAddress As String, ByVal WarehouseNum As String, ByVal BuildOrderName As String, Optional ByVal PoPrefix As String = "", Optional ByVal POsCreated As Boolean = False)
            Dim da As New OleDb.OleDbDataAdapter
            Dim ds As New DataSet
            Dim BuildCmd As OleDbCommand
            Dim cb As OleDbCommandBuilder

            Dim BuildOrderConnString As New OleDb.OleDbConnection(ConnectionString3)

            BuildCmd = New OleDb.OleDbCommand("BuildOrder", BuildOrderConnString)
            BuildCmd.Connection = BuildOrderConnString
            BuildCmd.CommandText = "SELECT * FROM BuildOrder WHERE BuildOrderNum  LIKE ? ORDER BY BuildOrderNum ;"
            BuildCmd.Parameters.AddWithValue("BuildOrderNum", If(BuildOrderNum, ""))
            da.SelectCommand = BuildCmd
            ds.Clear()
            da.Fill(ds, "BuildOrder")

            If ds.Tables("BuildOrder").Rows.Count = 0 Then
                'NOT found
                Exit Sub
            End If

            ' BeginEdit and EndEdit group all the column changes into one edit of the row, which
            ' Update sends as a single UPDATE.
            ds.Tables("BuildOrder").Rows(0).BeginEdit()
            If Len(Trim$(BuildStart_DueDate)) > 0 Then
                ds.Tables("BuildOrder").Rows(0).Item("BuildStart_DueDate") = BuildStart_DueDate
            End If
            ds.Tables("BuildOrder").Rows(0).Item("SubtractQtyInStock") = CheckQtyInStock
            If Len(Trim$(BuildComment)) > 0 Then
                ds.Tables("BuildOrder").Rows(0).Item("BuildComment") = BuildComment
            End If
            If Len(Trim$(DropShipAddress)) > 0 Then
                ds.Tables("BuildOrder").Rows(0).Item("DropShipAddress") = DropShipAddress
            End If
            If Len(Trim$(WarehouseNum)) > 0 Then
                ds.Tables("BuildOrder").Rows(0).Item("BuildOrderWarehouseNum") = WarehouseNum
            End If
            If Len(Trim$(BuildOrderName)) > 0 Then
                ds.Tables("BuildOrder").Rows(0).Item("BuildOrderName") = BuildOrderName
            End If
            If Len(Trim$(PoPrefix)) > 0 Then
                ds.Tables("BuildOrder").Rows(0).Item("POPreFix") = PoPrefix
            End If
            If POsCreated = True Then
                ds.Tables("BuildOrder").Rows(0).Item("POsCreated") = True
            End If
            ds.Tables("BuildOrder").Rows(0).EndEdit()

            cb = New OleDbCommandBuilder(da)

            da.Update(ds, "BuildOrder")
        End Sub

        ''' <summary>
        ''' Clears POPreFix and sets POsCreated to False on the first matching header, undoing the
        ''' PoPrefix and POsCreated values that EditBuildOrder can set.
        ''' </summary>
        Public Sub ResetBuildOrderPurchaseCreated(ByVal BuildOrderNum As String)
            Dim da As New OleDb.OleDbDataAdapter
            Dim ds As New DataSet
            Dim BuildCmd As OleDbCommand
            Dim cb As OleDbCommandBuilder

            Dim BuildOrderConnString As New OleDb.OleDbConnection(ConnectionString3)

            BuildCmd = New OleDb.OleDbCommand("BuildOrder", BuildOrderConnString)
            BuildCmd.Connection = BuildOrderConnString
            BuildCmd.CommandText = "SELECT * FROM BuildOrder WHERE BuildOrderNum  LIKE ? ORDER BY BuildOrderNum ;"
            BuildCmd.Parameters.AddWithValue("BuildOrderNum", If(BuildOrderNum, ""))
            da.SelectCommand = BuildCmd
            ds.Clear()
            da.Fill(ds, "BuildOrder")

            If ds.Tables("BuildOrder").Rows.Count = 0 Then
                'NOT found
                Exit Sub
            End If

            ds.Tables("BuildOrder").Rows(0).BeginEdit()

            ds.Tables("BuildOrder").Rows(0).Item("POPreFix") = Nothing

            ds.Tables("BuildOrder").Rows(0).Item("POsCreated") = False

            ds.Tables("BuildOrder").Rows(0).EndEdit()

            cb = New OleDbCommandBuilder(da)

            da.Update(ds, "BuildOrder")
        End Sub

        ''' <summary>
        ''' Returns every parts row of the order, sorted by ChildPartNum, from the table reached
        ''' through ConnectionString2.
        ''' </summary>
        Public Function GetAllBuildOrderPartsInfo(ByVal BuildOrderNum As String) As DataSet
            Dim da As New OleDb.OleDbDataAdapter
            Dim ds As New DataSet
            Dim BuildCmd As OleDbCommand

            Dim BuildOrderConnString As New OleDb.OleDbConnection(ConnectionString2)

            BuildCmd = New OleDb.OleDbCommand("BuildOrderParts", BuildOrderConnString)
            BuildCmd.Connection = BuildOrderConnString

            BuildCmd.CommandText = "SELECT * FROM BuildOrderParts WHERE BuildOrderNum  LIKE ? ORDER BY ChildPartNum ;"
            BuildCmd.Parameters.AddWithValue("BuildOrderNum", If(BuildOrderNum, ""))
            da.SelectCommand = BuildCmd
            ds.Clear()
            da.Fill(ds, "BuildOrderParts")

            Return ds
        End Function

        ''' <summary>
        ''' Returns the order's parts reduced by SelectDistinct on SupplierName. That column is
        ''' written only by the two UpdateSupplierBuildOrderParts methods in this class, so one of
        ''' them has to run first for the groups to be useful.
        ''' </summary>
        Public Function GetDistinctBuildOrderPartSupplierInfo(ByVal BuildOrderNum As String) As DataSet
            Dim da As New OleDb.OleDbDataAdapter
            Dim ds As New DataSet
            Dim BuildCmd As OleDbCommand
            Dim Dt As DataSet

            Dim BuildOrderConnString As New OleDb.OleDbConnection(ConnectionString2)

            BuildCmd = New OleDb.OleDbCommand("BuildOrderParts", BuildOrderConnString)
            BuildCmd.Connection = BuildOrderConnString

            BuildCmd.CommandText = "SELECT * FROM BuildOrderParts WHERE BuildOrderNum  LIKE ? ORDER BY ChildPartNum ;"
            BuildCmd.Parameters.AddWithValue("BuildOrderNum", If(BuildOrderNum, ""))
            da.SelectCommand = BuildCmd
            ds.Clear()
            da.Fill(ds, "BuildOrderParts")

            Dt = SelectDistinct(ds.Tables("BuildOrderParts"), "BuildOrderParts", "SupplierName")
            ' The distinct DataSet replaces the filled one and is what the caller receives.
            ds = Dt
            Return ds
        End Function

        ''' <summary>
        ''' Selects one order's parts for a given supplier and drop-ship flag, sorted by OffsetDays,
        ''' then reduces them with SelectDistinct on ChildPartNum.
        ''' </summary>
        Public Function GetAllBuildOrderPartsDistinctChildPartNum(ByVal BuildOrderNum As String, ByVal SupplierName As String, ByVal DropShip As Boolean) As DataSet
            Dim da As New OleDb.OleDbDataAdapter
            Dim ds As New DataSet
            Dim BuildCmd As OleDbCommand

            Dim BuildOrderConnString As New OleDb.OleDbConnection(ConnectionString2)

            BuildCmd = New OleDb.OleDbCommand("BuildOrderParts", BuildOrderConnString)
            BuildCmd.Connection = BuildOrderConnString

            ' VB turns the Boolean into the text True or False, so the SQL reads DropShip = True
            ' or DropShip = False; the two placeholders are filled in the order BuildOrderNum,
            ' then SupplierName.
            BuildCmd.CommandText = "SELECT * FROM BuildOrderParts WHERE BuildOrderNum  LIKE ?" & _
            " AND SupplierName LIKE ? AND DropShip = " & DropShip & "  ORDER BY OffsetDays ;"
            BuildCmd.Parameters.AddWithValue("BuildOrderNum", If(BuildOrderNum, ""))
            BuildCmd.Parameters.AddWithValue("SupplierName", If(SupplierName, ""))
            da.SelectCommand = BuildCmd
            ds.Clear()
            da.Fill(ds, "BuildOrderParts")

            Dim DSTable As DataSet

            DSTable = SelectDistinct(ds.Tables("BuildOrderParts"), "BuildOrderParts", "ChildPartNum")
            Return DSTable

        End Function

        ''' <summary>
        ''' Same query as GetAllBuildOrderPartsDistinctChildPartNum but returned without the
        ''' distinct step, so a part listed under several assemblies appears once per row.
        ''' </summary>
        Public Function GetAllBuildOrderPartsSupplier(ByVal BuildOrderNum As String, ByVal SupplierName As String, ByVal DropShip As Boolean) As DataSet
            Dim da As New OleDb.OleDbDataAdapter
            Dim ds As New DataSet
            Dim BuildCmd As OleDbCommand

            Dim BuildOrderConnString As New OleDb.OleDbConnection(ConnectionString2)

            BuildCmd = New OleDb.OleDbCommand("BuildOrderParts", BuildOrderConnString)
            BuildCmd.Connection = BuildOrderConnString

            BuildCmd.CommandText = "SELECT * FROM BuildOrderParts WHERE BuildOrderNum  LIKE ?" & _
            " AND SupplierName LIKE ? AND DropShip = " & DropShip & "  ORDER BY OffsetDays ;"
            BuildCmd.Parameters.AddWithValue("BuildOrderNum", If(BuildOrderNum, ""))
            BuildCmd.Parameters.AddWithValue("SupplierName", If(SupplierName, ""))
            da.SelectCommand = BuildCmd
            ds.Clear()
            da.Fill(ds, "BuildOrderParts")

            Return ds

        End Function

        ''' <summary>
        ''' For every parts row of the order, stores the supplier of the part's last purchase in
        ''' SupplierName, or "Unknown" when none is found, then writes all rows back with one
        ''' Update.
        ''' </summary>
        Public Sub UpdateSupplierBuildOrderParts(ByVal BuildOrderNum As String, ByRef PB As ProgressBar)
            Dim da As OleDb.OleDbDataAdapter
            Dim ds As DataSet
            Dim BuildCmd3 As OleDbCommand
            Dim cb As OleDbCommandBuilder
            Dim x As Integer
            Dim supplierName As String
            Dim LastPurchaseInfo As New PurchaseInfo
            Dim BuildOrderConnString As OleDbConnection

            'Open  the BuildOrderparts  table
            da = New OleDb.OleDbDataAdapter
            ds = New DataSet

            BuildOrderConnString = New OleDb.OleDbConnection(ConnectionString2)
            BuildCmd3 = New OleDb.OleDbCommand("BuildOrderParts", BuildOrderConnString)
            BuildCmd3.Connection = BuildOrderConnString
            BuildCmd3.CommandText = "SELECT * FROM BuildOrderParts WHERE BuildOrderNum  LIKE ? ORDER BY ChildPartNum ;"
            BuildCmd3.Parameters.AddWithValue("BuildOrderNum", If(BuildOrderNum, ""))
            da.SelectCommand = BuildCmd3
            ds.Clear()
            da.Fill(ds, "BuildOrderParts")

            'For each part in the BuildorderParts table 
            'find the last supplier... (A good time to buy at same price) and write it to the BuildOrderPartsTable
            PB.Visible = True
            PB.Maximum = ds.Tables("BuildOrderParts").Rows.Count
            For x = 1 To ds.Tables("BuildOrderParts").Rows.Count
                PB.Value = x
                ' ChildPartNum is passed as read from the row, one lookup per parts row, so a part
                ' listed under two assemblies is looked up twice.
                supplierName = LastPurchaseInfo.GetLastPurchaseSupplier(ds.Tables("BuildOrderParts").Rows(x - 1).Item("ChildPartNum"))
                ' The fallback gives every row a non-blank SupplierName, so each part falls into a
                ' named group in GetDistinctBuildOrderPartSupplierInfo.
                If Len(Trim(supplierName)) = 0 Then
                    supplierName = "Unknown"
                End If

                'Enter the supplier in the BuildorderParts table
                ds.Tables("BuildOrderParts").Rows(x - 1).BeginEdit()
                If Len(Trim(supplierName)) > 0 Then
                    ds.Tables("BuildOrderParts").Rows(x - 1).Item("SupplierName") = supplierName
                End If

                ds.Tables("BuildOrderParts").Rows(x - 1).EndEdit()
Miss_it2:
            Next
            cb = New OleDb.OleDbCommandBuilder(da)
            ' All edited rows go back in one Update; an order with no parts sends nothing.
            da.Update(ds, "BuildOrderParts")
        End Sub

        ''' <summary>
        ''' Fills SupplierName on an order's parts like UpdateSupplierBuildOrderParts, but the
        ''' supplier of the last quote takes priority, then the last purchase, then "Unknown". A
        ''' part quoted by supplier A and last bought from supplier B gets A; a part only bought
        ''' from B gets B; a part with neither gets "Unknown".
        ''' </summary>
        Public Sub UpdateSupplierBuildOrderParts_QuoteThenPurchase(ByVal BuildOrderNum As String, ByRef PB As ProgressBar)
            Dim da As OleDb.OleDbDataAdapter
            Dim ds As DataSet
            Dim BuildCmd3 As OleDbCommand
            Dim cb As OleDbCommandBuilder
            Dim x As Integer
            Dim supplierName As String
            Dim LastPurchaseInfo As New PurchaseInfo
            Dim LastQuoteSupplierinfo As New QuotationInfo
            Dim BuildOrderConnString As OleDbConnection

            'Open  the BuildOrderparts  table
            da = New OleDb.OleDbDataAdapter
            ds = New DataSet

            BuildOrderConnString = New OleDb.OleDbConnection(ConnectionString2)
            BuildCmd3 = New OleDb.OleDbCommand("BuildOrderParts", BuildOrderConnString)
            BuildCmd3.Connection = BuildOrderConnString
            BuildCmd3.CommandText = "SELECT * FROM BuildOrderParts WHERE BuildOrderNum  LIKE ? ORDER BY ChildPartNum ;"
            BuildCmd3.Parameters.AddWithValue("BuildOrderNum", If(BuildOrderNum, ""))
            da.SelectCommand = BuildCmd3
            ds.Clear()
            da.Fill(ds, "BuildOrderParts")

            'For each part in the BuildorderParts table 
            'find the last supplier... (A good time to buy at same price) and write it to the BuildOrderPartsTable
            PB.Visible = True
            PB.Maximum = ds.Tables("BuildOrderParts").Rows.Count
            For x = 1 To ds.Tables("BuildOrderParts").Rows.Count
                PB.Value = x
                'Get from partsmaster.partlistprice1 only on last quote to Supplier...
                supplierName = LastQuoteSupplierinfo.GetLastQuoteSupplier(ds.Tables("BuildOrderParts").Rows(x - 1).Item("ChildPartNum"))

                ' The purchase lookup runs only when the quote lookup returned nothing but spaces.
                If Len(Trim(supplierName)) = 0 Then
                    'Get from partsmaster.partlistprice1 only on last purchase... to Supplier
                    supplierName = LastPurchaseInfo.GetLastPurchaseSupplier(ds.Tables("BuildOrderParts").Rows(x - 1).Item("ChildPartNum"))
                End If
                If Len(Trim(supplierName)) = 0 Then
                    supplierName = "Unknown"
                End If

                'Enter the supplier in the BuildorderParts table
                ds.Tables("BuildOrderParts").Rows(x - 1).BeginEdit()
                If Len(Trim(supplierName)) > 0 Then
                    ds.Tables("BuildOrderParts").Rows(x - 1).Item("SupplierName") = supplierName
                End If

                ds.Tables("BuildOrderParts").Rows(x - 1).EndEdit()
Miss_it2:
            Next
            cb = New OleDb.OleDbCommandBuilder(da)
            da.Update(ds, "BuildOrderParts")
        End Sub

        ''' <summary>
        ''' Deletes every item line of the order; an order with no items returns without writing.
        ''' </summary>
        Public Sub DeleteAllBuildOrderItems(ByVal BuildOrderNum As String)
            Dim da As New OleDb.OleDbDataAdapter
            Dim ds As New DataSet
            Dim BuildCmd As OleDbCommand
            Dim cb As OleDbCommandBuilder


            Dim BuildOrderConnString As New OleDb.OleDbConnection(ConnectionString3)

            BuildCmd = New OleDb.OleDbCommand("BuildOrderItems", BuildOrderConnString)
            BuildCmd.Connection = BuildOrderConnString
            BuildCmd.CommandText = "SELECT * FROM BuildOrderItems WHERE BuildOrderNum  Like ? ORDER BY BuildOrderNum ;"
            BuildCmd.Parameters.AddWithValue("BuildOrderNum", If(BuildOrderNum, ""))
            da.SelectCommand = BuildCmd
            ds.Clear()
            da.Fill(ds, "BuildOrderItems")

            If ds.Tables("BuildOrderItems").Rows.Count = 0 Then
                'NOT found
                Exit Sub
            End If
            Dim x As Integer
            ' Delete on a row loaded by Fill only marks it Deleted and keeps it in Rows, so the
            ' count and indexes stay stable while the loop runs and each row is visited once.
            For x = 1 To ds.Tables("BuildOrderItems").Rows.Count
                ds.Tables("BuildOrderItems").Rows(x - 1).Delete()
            Next
            cb = New OleDbCommandBuilder(da)

            da.Update(ds, "BuildOrderItems")
        End Sub

        ''' <summary>
        ''' Deletes every parts row of the order through ConnectionString2, using the same
        ''' mark-then-Update approach as DeleteAllBuildOrderItems.
        ''' </summary>
        Public Sub DeleteAllBuildOrderParts(ByVal BuildOrderNum As String)
            Dim da As New OleDb.OleDbDataAdapter
            Dim ds As New DataSet
            Dim BuildCmd As OleDbCommand
            Dim cb As OleDbCommandBuilder

            Dim BuildOrderConnString As New OleDb.OleDbConnection(ConnectionString2)

            BuildCmd = New OleDb.OleDbCommand("BuildOrderParts", BuildOrderConnString)
            BuildCmd.Connection = BuildOrderConnString

            BuildCmd.CommandText = "SELECT * FROM BuildOrderParts WHERE BuildOrderNum  LIKE ? ORDER BY ChildPartNum ;"
            BuildCmd.Parameters.AddWithValue("BuildOrderNum", If(BuildOrderNum, ""))
            da.SelectCommand = BuildCmd
            ds.Clear()
            da.Fill(ds, "BuildOrderParts")

            If ds.Tables("BuildOrderParts").Rows.Count = 0 Then
                'NOT found
                Exit Sub
            End If
            Dim x As Integer
            For x = 1 To ds.Tables("BuildOrderParts").Rows.Count
                ds.Tables("BuildOrderParts").Rows(x - 1).Delete()
            Next
            cb = New OleDbCommandBuilder(da)

            da.Update(ds, "BuildOrderParts")
        End Sub

        ''' <summary>
        ''' Sets AssyQty on every parts row of the order whose AssemblyNumber matches;
        ''' EditBuildOrderItemsQty calls it after changing an item's quantity. Piece rows carry the
        ''' stock number in AssemblyNumber, so they are matched by that number.
        ''' </summary>
        Public Sub EditBuildOrderPartsAssyQty(ByVal BuildOrderNum As String, ByVal AssemblyNumber As String, ByVal AssyQty As Integer)
            Dim da As New OleDb.OleDbDataAdapter
            Dim ds As New DataSet
            Dim BuildCmd As OleDbCommand
            Dim cb As OleDbCommandBuilder
            Dim BuildConnString As OleDbConnection
            Dim x As Integer

            BuildConnString = New OleDb.OleDbConnection(ConnectionString2)

            BuildCmd = New OleDb.OleDbCommand("BuildOrderParts", BuildConnString)
            BuildCmd.Connection = BuildConnString
            ' Both placeholders are positional: the BuildOrderNum value is added first, then
            ' AssemblyNumber, matching the SQL.
            BuildCmd.CommandText = "SELECT * FROM BuildOrderParts WHERE BuildOrderNum  LIKE ? AND AssemblyNumber LIKE ? ORDER BY ChildPartNum ;"
            BuildCmd.Parameters.AddWithValue("BuildOrderNum", If(BuildOrderNum, ""))
            BuildCmd.Parameters.AddWithValue("AssemblyNumber", If(AssemblyNumber, ""))
            da.SelectCommand = BuildCmd
            ds.Clear()
            da.Fill(ds, "BuildOrderParts")

            If ds.Tables("BuildOrderParts").Rows.Count = 0 Then
                'NOT found
                Exit Sub
            End If

            For x = 1 To ds.Tables("BuildOrderParts").Rows.Count
                ds.Tables("BuildOrderParts").Rows(x - 1).BeginEdit()
                ds.Tables("BuildOrderParts").Rows(x - 1).Item("AssyQty") = AssyQty
                ds.Tables("BuildOrderParts").Rows(x - 1).EndEdit()
            Next
            cb = New OleDbCommandBuilder(da)

            da.Update(ds, "BuildOrderParts")
        End Sub

        ''' <summary>
        ''' Deletes only the first matching header; its items and parts are not touched and are
        ''' removed separately by DeleteAllBuildOrderItems and DeleteAllBuildOrderParts.
        ''' </summary>
        Public Sub DeleteBuildOrder(ByVal BuildOrderNum As String)
            Dim da As New OleDb.OleDbDataAdapter
            Dim ds As New DataSet
            Dim BuildCmd As OleDbCommand
            Dim cb As OleDbCommandBuilder

            Dim BuildConnString3 As OleDbConnection

            BuildConnString3 = New OleDb.OleDbConnection(ConnectionString3)
            BuildCmd = New OleDb.OleDbCommand("BuildOrder", BuildConnString3)
            BuildCmd.Connection = BuildConnString3

            BuildCmd.CommandText = "SELECT * FROM BuildOrder WHERE BuildOrderNum  LIKE ? ORDER BY BuildOrderNum ;"
            BuildCmd.Parameters.AddWithValue("BuildOrderNum", If(BuildOrderNum, ""))
            da.SelectCommand = BuildCmd
            ds.Clear()
            da.Fill(ds, "BuildOrder")

            If ds.Tables("BuildOrder").Rows.Count = 0 Then
                'NOT found
                Exit Sub
            End If
            ds.Tables("BuildOrder").Rows(0).Delete()
            cb = New OleDbCommandBuilder(da)
            da.Update(ds, "BuildOrder")
        End Sub

        ''' <summary>
        ''' Returns a new, empty typed table for building a printout, exposed through the base
        ''' DataTable type.
        ''' </summary>
        Public Function CreateBlankBuildOrderPrintDT() As DataTable
            Dim BuildOrderPrintDT As New ReportDataset.BuildOrderPrintDataTable

            Return BuildOrderPrintDT
        End Function

        ''' <summary>
        ''' Renames item lines across all orders. With WhatNum "StockNum", AssemblyNum is set to
        ''' NewNum; with "PartDescription", AssemblyName is set to NewNum when it is not blank. Any
        ''' other WhatNum value edits nothing, though rows are still loaded and Update still runs.
        ''' </summary>
        Public Sub ChangeBuildItemsAssemblyNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
            Dim da As New OleDb.OleDbDataAdapter
            Dim ds As New DataSet
            Dim BuildCmd As OleDbCommand
            Dim cb As OleDbCommandBuilder
            Dim BuildOrderConnString As OleDbConnection
            Dim x As Integer

            BuildOrderConnString = New OleDb.OleDbConnection(ConnectionString3)
            BuildCmd = New OleDb.OleDbCommand("BuildOrderItems", BuildOrderConnString)
            BuildCmd.Connection = BuildOrderConnString
            If WhatNum = "StockNum" Then
                ' Only four columns are selected, so the UPDATE statements the builder derives
                ' touch only these columns.
                BuildCmd.CommandText = "SELECT AutoNumber, AssemblyNum , AssemblyName , RevNum  FROM BuildOrderItems WHERE AssemblyNum  LIKE ?"
            End If
            If WhatNum = "PartDescription" Then
                BuildCmd.CommandText = "SELECT AutoNumber, AssemblyNum , AssemblyName , RevNum  FROM BuildOrderItems WHERE AssemblyName  LIKE ?"
            End If
            BuildCmd.CommandText = "SELECT AutoNumber, AssemblyNum , AssemblyName , RevNum  FROM BuildOrderItems WHERE AssemblyNum  LIKE ?"
            BuildCmd.Parameters.AddWithValue("OldNum", If(OldNum, ""))
            da.SelectCommand = BuildCmd
            ds.Clear()
            da.Fill(ds, "BuildOrderItems")

            If ds.Tables("BuildOrderItems").Rows.Count = 0 Then
                'NOT found
                Exit Sub
            End If

            For x = 1 To ds.Tables("BuildOrderItems").Rows.Count
                ds.Tables("BuildOrderItems").Rows(x - 1).BeginEdit()
                If WhatNum = "StockNum" Then
                    ds.Tables("BuildOrderItems").Rows(x - 1).Item("AssemblyNum") = NewNum
                End If
                If WhatNum = "PartDescription" Then
                    If Len(Trim(NewNum)) > 0 Then
                        ds.Tables("BuildOrderItems").Rows(x - 1).Item("AssemblyName") = NewNum
                    End If
                End If
                ds.Tables("BuildOrderItems").Rows(x - 1).EndEdit()
            Next

            ' All edited rows are written back in one Update.
            cb = New OleDbCommandBuilder(da)
            da.Update(ds, "BuildOrderItems")
        End Sub

        ''' <summary>
        ''' Sets AssemblyNumber to NewNum on every parts row, across all orders, whose
        ''' AssemblyNumber matches OldNum.
        ''' </summary>
        Public Sub ChangeBuildOrderAssyNum(ByVal OldNum As String, ByVal NewNum As String)
            Dim da As New OleDb.OleDbDataAdapter
            Dim ds As New DataSet
            Dim BuildCmd As OleDbCommand
            Dim cb As OleDbCommandBuilder
            Dim BuildOrderConnString As OleDbConnection
            Dim x As Integer

            BuildOrderConnString = New OleDb.OleDbConnection(ConnectionString2)
            BuildCmd = New OleDb.OleDbCommand("BuildOrderParts", BuildOrderConnString)
            BuildCmd.Connection = BuildOrderConnString
            ' Selecting just AutoNumber and AssemblyNumber keeps the derived UPDATE limited to
            ' those columns.
            BuildCmd.CommandText = "SELECT AutoNumber, AssemblyNumber    FROM BuildOrderParts WHERE AssemblyNumber  LIKE ?"
            BuildCmd.Parameters.AddWithValue("OldNum", If(OldNum, ""))
            da.SelectCommand = BuildCmd
            ds.Clear()
            da.Fill(ds, "BuildOrderParts")

            If ds.Tables("BuildOrderParts").Rows.Count = 0 Then
                'NOT found
                Exit Sub
            End If

            For x = 1 To ds.Tables("BuildOrderParts").Rows.Count
                ds.Tables("BuildOrderParts").Rows(x - 1).BeginEdit()
                ds.Tables("BuildOrderParts").Rows(x - 1).Item("AssemblyNumber") = NewNum
                ds.Tables("BuildOrderParts").Rows(x - 1).EndEdit()
            Next

            cb = New OleDbCommandBuilder(da)
            da.Update(ds, "BuildOrderParts")
        End Sub

        ''' <summary>
        ''' Sets ChildPartNum to NewNum on every parts row, across all orders, whose ChildPartNum
        ''' matches OldNum.
        ''' </summary>
        Public Sub ChangeBuildChildPartNum(ByVal OldNum As String, ByVal NewNum As String)
            Dim da As New OleDb.OleDbDataAdapter
            Dim ds As New DataSet
            Dim BuildCmd As OleDbCommand
            Dim cb As OleDbCommandBuilder
            Dim BuildOrderConnString As OleDbConnection
            Dim x As Integer

            BuildOrderConnString = New OleDb.OleDbConnection(ConnectionString2)
            BuildCmd = New OleDb.OleDbCommand("BuildOrderParts", BuildOrderConnString)
            BuildCmd.Connection = BuildOrderConnString
            BuildCmd.CommandText = "SELECT AutoNumber, ChildPartNum    FROM BuildOrderParts WHERE ChildPartNum  LIKE ?"
            BuildCmd.Parameters.AddWithValue("OldNum", If(OldNum, ""))
            da.SelectCommand = BuildCmd
            ds.Clear()
            da.Fill(ds, "BuildOrderParts")

            If ds.Tables("BuildOrderParts").Rows.Count = 0 Then
                'NOT found
                Exit Sub
            End If

            For x = 1 To ds.Tables("BuildOrderParts").Rows.Count
                ds.Tables("BuildOrderParts").Rows(x - 1).BeginEdit()
                ds.Tables("BuildOrderParts").Rows(x - 1).Item("ChildPartNum") = NewNum
                ds.Tables("BuildOrderParts").Rows(x - 1).EndEdit()
            Next

            cb = New OleDbCommandBuilder(da)
            da.Update(ds, "BuildOrderParts")
        End Sub

        ''' <summary>
        ''' Finds the header whose POPreFix starts with the given prefix and returns the
        ''' DropShipAddress of the one sorting first by BuildOrderNum. It returns an empty string
        ''' when no header matches or that address is null.
        ''' </summary>
        Public Function GetBuildOrderDropShipAddress(ByVal PoPrefix As String) As String
            Dim da As New OleDb.OleDbDataAdapter
            Dim ds As New DataSet
            Dim BuildCmd As OleDbCommand

            Dim BuildOrderConnString As New OleDb.OleDbConnection(ConnectionString3)

            BuildCmd = New OleDb.OleDbCommand("BuildOrder", BuildOrderConnString)
            BuildCmd.Connection = BuildOrderConnString

            BuildCmd.CommandText = "SELECT * FROM BuildOrder WHERE POPreFix  LIKE ? ORDER BY BuildOrderNum ;"
            ' The appended % makes this a prefix match, so "AB" matches both AB and ABC. A Nothing
            ' prefix concatenates to just %, which matches any non-null POPreFix.
            BuildCmd.Parameters.AddWithValue("POPreFix", PoPrefix & "%")
            da.SelectCommand = BuildCmd
            ds.Clear()
            da.Fill(ds, "BuildOrder")

            If ds.Tables("BuildOrder").Rows.Count = 0 Then
                'NOT found
                Return ""
            End If
            ' CheckNull keeps a null address from being returned; that case falls through to the
            ' empty-string result.
            If Not CheckNull(ds.Tables("BuildOrder").Rows(0).Item("DropShipAddress")) Then
                'Found
                Return ds.Tables("BuildOrder").Rows(0).Item("DropShipAddress")
            End If
            'NOT found
            Return ""

        End Function

    End Class
End Namespace
