' Builds the shortage list for the plan named by GlobalS.GlobalPlanOrderNum when
' CaculateShortageCmd is clicked, writing every result through VIC.PlanInfo and then enabling
' printing and display. The handler first saves the form's option settings to the plan and clears
' the old shortage rows. It then lowers a temporary per-assembly table by the stock already on
' hand. A first pass over the plan's parts adds a shortage row for a child part the first time it
' is met, and edits that row on later matches, using a gross quantity. A second pass reads those
' rows back, adjusts each by work in process, earlier plans, open purchase orders and stock, and
' then either stores the net shortage or deletes the row. Lists shown on the report, such as order
' numbers and ship dates, are kept as single strings joined with Chr(13).
#Region "Imports"

Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine

#End Region

Partial Friend Class PlanningFrm
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Runs the whole calculation with no return value. It leaves before anything is cleared or
	''' written if the prior plan date is missing or cannot be converted, and it leaves after
	''' clearing when the plan has no parts.
	''' </summary>
	Private Sub CaculateShortageCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)  Handles CaculateShortageCmd.Click
		
		Dim X As Integer
		' Set to 0 for each plan part and never raised, so it subtracts nothing in the final
		' shortage formula.
		Dim NewCtr As Integer
		Dim SubAssemblyNum As String
		Dim PoNum As String
		Dim RefDes As String
		Dim RevNum As String
		Dim QtyReqd As Integer
		Dim DateShip As String
		Dim PriorPlanDueDate As Date
		' Holds the last sub assembly number found in the temporary inventory, so its quantity can
		' be reused for the part rows that follow it.
		Dim LastPlanSubAssemblyNum As String
		Dim PartDesc As String
		Dim ManfPartNum As String

        Dim PurchasedQty As Integer

        Dim Index As Integer
        Dim InStockQty As Integer

        ' Ends up holding a Chr(13)-joined list of open quantities (QtyRequired minus QtyInWIP),
        ' one per work order item, rather than a work order number.
        Dim WorkOrderNum As String

        Dim NewQtyInWipOfAssembly As Integer

        Dim QtyShortOfAssembly As Integer

        ' Stays 0 through the first pass. In the second pass it carries a part's total
        ' work-in-process quantity into EditPlanShortageInfo1.
        Dim Dummy As Integer

        ' Caches the plan order number whose due date was looked up last. It is never reset, so it
        ' and DueDate carry over from one shortage part to the next.
        Dim AssemblyNumOld As String
        Dim DueDate As Date

        Dim TotalQtyAlloctd As Integer

        Dim PriorPlanWoNumList As String
        Dim PriorPlanNumList As String

        ' Holds a Chr(13)-joined list of the unreceived quantity of each open purchase order that
        ' has a PO number, kept line for line with PoNum and PriorPoLeadTimeList.
        Dim ComponentPurchasedOverBuildFlag As String

        Dim PriorPoLeadTimeList As String

        Dim ItemNum2 As String

        Dim WorkOrderItemDs As DataSet

        Dim QtyToBuild As Integer

        Dim PlanPartsDs As DataSet

        Dim ShortPartsDs As DataSet

        Dim PlanItemsDs As DataSet

        Dim TmpLevels As String

        Dim TmpItemQty As String

        Dim TmpAssemblyNum As String

        Dim TmpAssemblyName As String

        Dim TmpIncludeLevels As String
		
		Dim SqlChar As String

        Dim SearchString As String

        Dim CurrentQtyToPull As Integer

        Dim FoundRows() As DataRow

        Dim DeletePlanShortageInfo As VIC.PlanInfo
        Dim InventoryInfo As VIC.InventoryInfo
        Dim InventoryDs As DataSet

        Dim MsgResult As MsgBoxResult

        Dim PurchaseInfo As VIC.PurchaseInfo

        Dim WorkOrderInfo As New VIC.WorkOrderInfo


        DeletePlanShortageInfo = New VIC.PlanInfo

        InventoryInfo = New VIC.InventoryInfo

        PurchaseInfo = New VIC.PurchaseInfo

        ' Loads the whole inventory table once; every later stock lookup filters this in-memory
        ' copy instead of querying per part.
        InventoryDs = InventoryInfo.GetAllInventoryInfo()

        ' With plan allocation on, a prior plan date is required, because the second pass compares
        ' each earlier plan's due date against it.
        If IncludePlanAllocationChk.CheckState = System.Windows.Forms.CheckState.Checked And Len(VB.Trim(PriorPlanDate.Value)) < 1 Then

            MsgResult = MsgBox("Please Enter Prior Plan Date", MsgBoxStyle.Critical, "Information Needed")
            PriorPlanDate.Focus()
            Exit Sub

        Else

            If IncludePlanAllocationChk.CheckState = System.Windows.Forms.CheckState.Checked Then
                ' The handler covers only the date conversion below. A value that cannot be
                ' converted jumps to DateErrLbl, which reports it and leaves before any plan data
                ' is touched.
                On Error GoTo DateErrLbl

                PriorPlanDueDate = VB.Trim(PriorPlanDate.Value)

                ' Turns the handler off again so later errors are not reported as a bad date.
                On Error GoTo 0

            End If

        End If

        PartShortFrame.Visible = False
        Picture2.Visible = False

        ' Lets the form repaint the hidden frames before the long database work starts.
        System.Windows.Forms.Application.DoEvents()
        System.Windows.Forms.Application.DoEvents()

        DeletePlanShortageInfo.ClearWipUsed()

        ' Stores the allocation, prior date, on-order, WIP and quantity-option settings with the
        ' plan. The plan table is then reloaded and the grid redrawn.
        Call DeletePlanShortageInfo.EditPlanInfo(GlobalS.GlobalPlanOrderNum, IncludePlanAllocationChk.Checked, PriorPlanDate.Value, SubtractQtyOnOrderChk.Checked, WipChk.Checked, SubtractQtyIssuedOpt.Checked, AddQtyShortOpt.Checked, False)

        PlanDs = DeletePlanShortageInfo.GetAllPlanInfo

        Call DisplayGrid()

        ' Selects the grid row of the current plan. Grid rows are zero-based, hence Index - 1, and
        ' the loop stops at the first match.
        For Index = 1 To PlanDs.Tables("Plan").Rows.Count

            If PlanDs.Tables("Plan").Rows(Index - 1).Item("PlanOrderNum") = GlobalS.GlobalPlanOrderNum Then

                DBGrid1.CurrentRowIndex = Index - 1
                Exit For

            End If

        Next Index


        ' The cursor, progress bar and frame changed here are restored both at the normal end and
        ' at the empty-plan exit below.
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        ProgressBar1.Visible = True
        ShortageGenFrame.Enabled = False

        ' Runs before the first pass, which chooses between adding and editing by whether a
        ' shortage row for the child part already exists.
        DeletePlanShortageInfo.ClearPlanShortageInfo(GlobalS.GlobalPlanOrderNum, ProgressBar1)

        CurrentShortPartsDs = DeletePlanShortageInfo.GetPlanShortageInfo(GlobalS.GlobalPlanOrderNum)

        PlanPartsDs = DeletePlanShortageInfo.GetPlanParts(GlobalS.GlobalPlanOrderNum)

        ' A plan with no parts ends here with the form restored and no shortage rows built.
        If PlanPartsDs.Tables("PlanParts").Rows.Count < 1 Then

            ProgressBar1.Visible = False
            Cursor = System.Windows.Forms.Cursors.Default
            ShortageGenFrame.Enabled = True

            Exit Sub

        End If

        ' The temporary inventory is cleared, filled for this plan and read back. The loop below
        ' then lowers each assembly's QtyRequired by the stock already held for it.
        TmpPlanInventoryDs = DeletePlanShortageInfo.ClearAndGetPlanTempInventory(ProgressBar1)

        DeletePlanShortageInfo.AddPlanTempInventory(GlobalS.GlobalPlanOrderNum)

        TmpPlanInventoryDs = DeletePlanShortageInfo.GetAllPlanTempInventory

        If TmpPlanInventoryDs.Tables("TempInventory").Rows.Count >= 1 Then

            For Index = 1 To TmpPlanInventoryDs.Tables("TempInventory").Rows.Count

                SqlChar = "StockNum"

                ' The assembly number is used as a LIKE pattern, so the match is exact unless it
                ' contains * or % wildcards. Sorting on StockNum makes FoundRows(0) the first
                ' match in stock-number order.
                SearchString = "StockNum LIKE '" & TmpPlanInventoryDs.Tables("TempInventory").Rows(Index - 1).Item("AssemblyNumber") & "'"

                FoundRows = InventoryDs.Tables("Inventory").Select(SearchString, SqlChar)

                If FoundRows.GetUpperBound(0) > -1 Then

                    ' With several warehouses, the stock column name is the work order warehouse
                    ' prefixed to QtyInStock; otherwise the single QtyInStock column is read.
                    If MultiWarehouseFlag = 1 Then

                        ' Example: 10 required with 4 in stock stores 6 still to build, while 12
                        ' in stock leaves the 10 unchanged. Assemblies with no inventory row are
                        ' not updated.
                        If FoundRows(0).Item(GlobalWorkOrderWarehouse & "QtyInStock") < TmpPlanInventoryDs.Tables("TempInventory").Rows(Index - 1).Item("QtyRequired") Then

                            CurrentQtyToPull = TmpPlanInventoryDs.Tables("TempInventory").Rows(Index - 1).Item("QtyRequired") - FoundRows(0).Item(GlobalWorkOrderWarehouse & "QtyInStock")

                        Else

                            CurrentQtyToPull = TmpPlanInventoryDs.Tables("TempInventory").Rows(Index - 1).Item("QtyRequired")

                        End If

                    Else

                        If FoundRows(0).Item("QtyInStock") < TmpPlanInventoryDs.Tables("TempInventory").Rows(Index - 1).Item("QtyRequired") Then

                            CurrentQtyToPull = TmpPlanInventoryDs.Tables("TempInventory").Rows(Index - 1).Item("QtyRequired") - FoundRows(0).Item("QtyInStock")

                        Else

                            CurrentQtyToPull = TmpPlanInventoryDs.Tables("TempInventory").Rows(Index - 1).Item("QtyRequired")

                        End If
                        
                    End If

                    ' Writes the new quantity by AutoNumber. The table is read again after the
                    ' loop so that the first pass sees these values.
                    DeletePlanShortageInfo.UpdateNewTempInventoryQtyRequired(TmpPlanInventoryDs.Tables("TempInventory").Rows(Index - 1).Item("AutoNumber"), CurrentQtyToPull)


                End If

            Next Index

            TmpPlanInventoryDs = DeletePlanShortageInfo.GetAllPlanTempInventory

        End If

        ' These four strings collect every plan item as Chr(13)-joined columns and are written
        ' unchanged onto each new shortage row.
        TmpAssemblyNum = ""
        TmpAssemblyName = ""
        TmpItemQty = ""
        TmpIncludeLevels = ""

        PlanItemsDs = DeletePlanShortageInfo.GetPlanItemsInfo(GlobalS.GlobalPlanOrderNum)

        If PlanItemsDs.Tables("PlanItems").Rows.Count > 0 Then

            For Index = 1 To PlanItemsDs.Tables("PlanItems").Rows.Count

                ' A blank string marks the start of a list, so the first value is taken as it is
                ' and each later one is appended after a Chr(13).
                If VB.Len(VB.Trim(TmpAssemblyNum)) = 0 Then

                    TmpAssemblyNum = PlanItemsDs.Tables("PlanItems").Rows(Index - 1).Item("AssemblyNum")

                Else

                    TmpAssemblyNum = TmpAssemblyNum & Chr(13) + PlanItemsDs.Tables("PlanItems").Rows(Index - 1).Item("AssemblyNum")

                End If

                If VB.Len(VB.Trim(TmpAssemblyName)) = 0 Then

                    TmpAssemblyName = PlanItemsDs.Tables("PlanItems").Rows(Index - 1).Item("AssemblyName")

                Else

                    TmpAssemblyName = TmpAssemblyName & Chr(13) & PlanItemsDs.Tables("PlanItems").Rows(Index - 1).Item("AssemblyName")

                End If

                If VB.Len(VB.Trim(TmpItemQty)) = 0 Then

                    TmpItemQty = PlanItemsDs.Tables("PlanItems").Rows(Index - 1).Item("ItemQty")

                Else

                    TmpItemQty = TmpItemQty & Chr(13) & CStr(PlanItemsDs.Tables("PlanItems").Rows(Index - 1).Item("ItemQty"))

                End If


                ' Turns the IncludeLevels flag into Yes or No text for the report column.
                If PlanItemsDs.Tables("PlanItems").Rows(Index - 1).Item("IncludeLevels") = True Then

                    TmpLevels = "Yes"

                Else

                    TmpLevels = "No"

                End If

                If VB.Len(VB.Trim(TmpIncludeLevels)) = 0 Then

                    TmpIncludeLevels = TmpLevels

                Else

                    TmpIncludeLevels = TmpIncludeLevels & Chr(13) & TmpLevels

                End If

            Next Index


        End If

        ProgressBar1.Maximum = PlanPartsDs.Tables("PlanParts").Rows.Count

        ProgressBar1.Visible = True

        For X = 1 To PlanPartsDs.Tables("PlanParts").Rows.Count

            ProgressBar1.Value = X

            ' Strips the plan order number from the front of Plan_AssemblyNumber to get the sub
            ' assembly number. For example, PlanOrderNum "P1" and Plan_AssemblyNumber "P1A20" give
            ' "A20".
            SubAssemblyNum = Mid(PlanPartsDs.Tables("PlanParts").Rows(X - 1).Item("Plan_AssemblyNumber"), VB.Len(VB.Trim(PlanPartsDs.Tables("PlanParts").Rows(X - 1).Item("PlanOrderNum"))) + 1, VB.Len(VB.Trim(PlanPartsDs.Tables("PlanParts").Rows(X - 1).Item("Plan_AssemblyNumber"))))

            'ISSUE TEMP INVENTORY AS NEEDED.  WE'RE NOT KEEPING TRACK OF WHICH INVENTORY WAS PULLED OUT.  WE'RE OVERWRITING THE QTY AND STOCK NUM.
            'NOTE: THIS WON'T WORK IF THE SAME SUB ASSEMBLY OCCURS IN TWO OR MORE DIFFERENT PLANS

            ' The sub assembly is looked up only when it differs from the last one matched; later
            ' rows of it keep the quantity found. LastPlanSubAssemblyNum changes only on a match, so
            ' the rows of one sub assembly need to arrive together.
            If LastPlanSubAssemblyNum <> SubAssemblyNum Then


                ' InStockQty here is the count of sub assemblies still to build. It comes from the
                ' adjusted temporary inventory QtyRequired, or from the part row's AssyQty when
                ' the sub assembly is not found there.
                SqlChar = "AssemblyNumber"

                SearchString = "AssemblyNumber LIKE '" & SubAssemblyNum & "'"

                FoundRows = TmpPlanInventoryDs.Tables("TempInventory").Select(SearchString, SqlChar)

                If FoundRows.GetUpperBound(0) > -1 Then

                    InStockQty = FoundRows(0).Item("QtyRequired")

                    LastPlanSubAssemblyNum = SubAssemblyNum

                Else

                    InStockQty = PlanPartsDs.Tables("PlanParts").Rows(X - 1).Item("AssyQty")

                End If


            End If


            ' Fetches any shortage row already saved for this child part; whether one exists
            ' decides below between adding a new row and editing the saved one.
            ShortPartsDs = DeletePlanShortageInfo.GetPlanShortageInfo1(GlobalS.GlobalPlanOrderNum, PlanPartsDs.Tables("PlanParts").Rows(X - 1).Item("ChildPartNum"))

            NewCtr = 0

            ' Quantity of the child part used per sub assembly, multiplied below by the number of
            ' assemblies.
            QtyReqd = PlanPartsDs.Tables("PlanParts").Rows(X - 1).Item("QtyRequired")

            ' A null RevNum or RefDes is stored as an empty string.
            If CheckNull(PlanPartsDs.Tables("PlanParts").Rows(X - 1).Item("RevNum")) = False Then

                RevNum = PlanPartsDs.Tables("PlanParts").Rows(X - 1).Item("RevNum")

            Else

                RevNum = ""

            End If

            If CheckNull(PlanPartsDs.Tables("PlanParts").Rows(X - 1).Item("RefDes")) = False Then

                RefDes = PlanPartsDs.Tables("PlanParts").Rows(X - 1).Item("RefDes")

            Else

                RefDes = ""

            End If

            ' On the first occurrence of the child part, the gross need is the quantity per
            ' assembly times the assemblies to build; for example, 3 per assembly times 8
            ' assemblies gives 24.
            If ShortPartsDs.Tables("PlanShortage").Rows.Count < 1 Then

                If PlanPartsDs.Tables("PlanParts").Rows(X - 1).Item("ChildPartNum") = "127" Then

                    Index = 1

                End If

                QtyShortOfAssembly = QtyReqd * InStockQty

                ' An assembly part with IncludeSublevel set is recorded with a quantity of 0 in
                ' both branches.
                If PlanPartsDs.Tables("PlanParts").Rows(X - 1).Item("PartIsAssembly") = True And PlanPartsDs.Tables("PlanParts").Rows(X - 1).Item("IncludeSublevel") = True Then

                    QtyShortOfAssembly = 0

                End If

                ' Dummy is still 0 in this pass, and the Chr(13) plan item lists are stored on the
                ' new row.
                Call DeletePlanShortageInfo.AddPlanShortageInfo(PlanPartsDs.Tables("PlanParts").Rows(X - 1).Item("PlanOrderNum"), PlanPartsDs.Tables("PlanParts").Rows(X - 1).Item("ChildPartNum"), Dummy, PlanPartsDs.Tables("PlanParts").Rows(X - 1).Item("PartIsAssembly"), PlanPartsDs.Tables("PlanParts").Rows(X - 1).Item("AssemblyNumber"), _
     QtyShortOfAssembly, RevNum, PlanPartsDs.Tables("PlanParts").Rows(X - 1).Item("ItemNumber"), RefDes, PlanPartsDs.Tables("PlanParts").Rows(X - 1).Item("Units"), PlanPartsDs.Tables("PlanParts").Rows(X - 1).Item("IncludeSublevel"), TmpAssemblyNum, TmpAssemblyName, TmpItemQty, TmpIncludeLevels)

                ShortPartsDs = DeletePlanShortageInfo.GetPlanShortageInfo1(GlobalS.GlobalPlanOrderNum, PlanPartsDs.Tables("PlanParts").Rows(X - 1).Item("ChildPartNum"))

            Else

                ' Later rows for the same child part use AssyQtyAfterWip instead of the temporary
                ' inventory count. For example, 5 assemblies after WIP times 2 per assembly gives
                ' 10, which is passed to EditPlanShortageInfo for the saved row.
                QtyShortOfAssembly = PlanPartsDs.Tables("PlanParts").Rows(X - 1).Item("AssyQtyAfterWip") * QtyReqd

                If PlanPartsDs.Tables("PlanParts").Rows(X - 1).Item("PartIsAssembly") = True And PlanPartsDs.Tables("PlanParts").Rows(X - 1).Item("IncludeSublevel") = True Then

                    QtyShortOfAssembly = 0

                End If


                Call DeletePlanShortageInfo.EditPlanShortageInfo(GlobalS.GlobalPlanOrderNum, PlanPartsDs.Tables("PlanParts").Rows(X - 1).Item("ChildPartNum"), PlanPartsDs.Tables("PlanParts").Rows(X - 1).Item("AssemblyNumber"), _
          QtyShortOfAssembly, RevNum, PlanPartsDs.Tables("PlanParts").Rows(X - 1).Item("ItemNumber"), RefDes, PlanPartsDs.Tables("PlanParts").Rows(X - 1).Item("Units"), PlanPartsDs.Tables("PlanParts").Rows(X - 1).Item("IncludeSublevel"))

                ShortPartsDs = DeletePlanShortageInfo.GetPlanShortageInfo1(GlobalS.GlobalPlanOrderNum, PlanPartsDs.Tables("PlanParts").Rows(X - 1).Item("ChildPartNum"))

            End If

            ' Called for every plan part row, whether its shortage row was added or edited, with
            ' that row's AssyQty.
            Call DeletePlanShortageInfo.UpdatePlanPartsQtyInWip(GlobalS.GlobalPlanOrderNum, PlanPartsDs.Tables("PlanParts").Rows(X - 1).Item("ChildPartNum"), PlanPartsDs.Tables("PlanParts").Rows(X - 1).Item("AssyQty"))


        Next X

        ' The second pass reads back the rows the first pass wrote; TotalQtyRequired on each row
        ' is the starting quantity to build.
        CurrentShortPartsDs = DeletePlanShortageInfo.GetPlanShortageInfo(GlobalS.GlobalPlanOrderNum)

        If CurrentShortPartsDs.Tables("PlanShortage").Rows.Count > 0 Then

            ProgressBar1.Maximum = CurrentShortPartsDs.Tables("PlanShortage").Rows.Count

        End If

        For X = 1 To CurrentShortPartsDs.Tables("PlanShortage").Rows.Count

            ProgressBar1.Value = X

            If CurrentShortPartsDs.Tables("PlanShortage").Rows.Count < 1 Then

                ProgressBar1.Visible = False
                Cursor = System.Windows.Forms.Cursors.Default
                ShortageGenFrame.Enabled = True

                Exit Sub

            End If

            WorkOrderNum = ""

            Dummy = 0

            QtyToBuild = CurrentShortPartsDs.Tables("PlanShortage").Rows(X - 1).Item("TotalQtyRequired")

            ' Rows whose TotalQtyRequired is below 1 are left as they are, neither recalculated
            ' nor deleted.
            If QtyToBuild >= 1 Then

                ' PLAN ORDERS
                If WipChk.CheckState = System.Windows.Forms.CheckState.Checked And SubtractQtyIssuedOpt.Checked = True And CurrentShortPartsDs.Tables("PlanShortage").Rows(X - 1).Item("PartIsAssembly") = False Then

                    ' Runs only for non-assembly parts when WIP and SubtractQtyIssuedOpt are both
                    ' on. The quantity already in WIP on work orders is taken off the build
                    ' quantity.
                    WorkOrderItemDs = WorkOrderInfo.GetSingleWorkOrderItemInfo1(CurrentShortPartsDs.Tables("PlanShortage").Rows(X - 1).Item("ChildPartNum"))

                    If WorkOrderItemDs.Tables("WorkOrderItems").Rows.Count > 0 Then

                        NewQtyInWipOfAssembly = 0

                        QtyShortOfAssembly = 0

                        PriorPlanWoNumList = ""

                        WorkOrderNum = ""

                        For Index = 1 To WorkOrderItemDs.Tables("WorkOrderItems").Rows.Count

                            ' The sums and lists built here are cleared right after this block.
                            ' Only Dummy and the reduced QtyToBuild carry on, and Dummy is
                            ' replaced if the shortage-order block also runs.
                            QtyShortOfAssembly = QtyShortOfAssembly + (WorkOrderItemDs.Tables("WorkOrderItems").Rows(Index - 1).Item("QtyRequired") * WorkOrderItemDs.Tables("WorkOrderItems").Rows(Index - 1).Item("AssyQty") - WorkOrderItemDs.Tables("WorkOrderItems").Rows(Index - 1).Item("QtyInWIP"))

                            NewQtyInWipOfAssembly = NewQtyInWipOfAssembly + WorkOrderItemDs.Tables("WorkOrderItems").Rows(Index - 1).Item("QtyInWIP")

                            If Len(Trim(PriorPlanWoNumList)) < 1 Then

                                PriorPlanWoNumList = PriorPlanWoNumList + WorkOrderItemDs.Tables("WorkOrderItems").Rows(Index - 1).Item("WorkOrderNum")

                                WorkOrderNum = WorkOrderItemDs.Tables("WorkOrderItems").Rows(Index - 1).Item("QtyRequired") - WorkOrderItemDs.Tables("WorkOrderItems").Rows(Index - 1).Item("QtyInWIP")

                            Else

                                PriorPlanWoNumList = PriorPlanWoNumList & Chr(13) + WorkOrderItemDs.Tables("WorkOrderItems").Rows(Index - 1).Item("WorkOrderNum")

                                WorkOrderNum = WorkOrderNum + Chr(13) + CStr(WorkOrderItemDs.Tables("WorkOrderItems").Rows(Index - 1).Item("QtyRequired") - WorkOrderItemDs.Tables("WorkOrderItems").Rows(Index - 1).Item("QtyInWIP"))

                            End If

                        Next Index

                        Dummy = NewQtyInWipOfAssembly

                        ' Example: 50 to build with 20 in WIP leaves 30, while 60 in WIP brings
                        ' the quantity to 0 rather than below it.
                        If NewQtyInWipOfAssembly >= QtyToBuild Then

                            QtyToBuild = 0

                        Else

                            QtyToBuild = QtyToBuild - NewQtyInWipOfAssembly

                        End If

                    End If

                End If

                ' Clears the work order totals and lists from the block above so the
                ' shortage-order block starts from zero.
                NewQtyInWipOfAssembly = 0

                QtyShortOfAssembly = 0

                PriorPlanWoNumList = ""

                WorkOrderNum = ""

                'SHORTAGE ORDERS
                If WipChk.CheckState = System.Windows.Forms.CheckState.Checked And AddQtyShortOpt.Checked = True And CurrentShortPartsDs.Tables("PlanShortage").Rows(X - 1).Item("PartIsAssembly") = False Then

                    ' With AddQtyShortOpt on, the open work order need is added to the build
                    ' quantity instead: each item contributes QtyRequired times AssyQty minus
                    ' QtyInWIP.
                    WorkOrderItemDs = WorkOrderInfo.GetSingleWorkOrderItemInfo1(CurrentShortPartsDs.Tables("PlanShortage").Rows(X - 1).Item("ChildPartNum"))

                    If WorkOrderItemDs.Tables("WorkOrderItems").Rows.Count > 0 Then


                        For Index = 1 To WorkOrderItemDs.Tables("WorkOrderItems").Rows.Count

                            ' Example: items of 2 x 10 - 5 and 1 x 4 - 0 contribute 15 and 4, so
                            ' QtyToBuild grows by 19.
                            QtyShortOfAssembly = QtyShortOfAssembly + (WorkOrderItemDs.Tables("WorkOrderItems").Rows(Index - 1).Item("QtyRequired") * WorkOrderItemDs.Tables("WorkOrderItems").Rows(Index - 1).Item("AssyQty") - WorkOrderItemDs.Tables("WorkOrderItems").Rows(Index - 1).Item("QtyInWIP"))

                            NewQtyInWipOfAssembly = NewQtyInWipOfAssembly + WorkOrderItemDs.Tables("WorkOrderItems").Rows(Index - 1).Item("QtyInWIP")

                            ' Work order numbers and per-item open quantities are joined with
                            ' Chr(13) in the same order, one line per work order item.
                            If Len(Trim(PriorPlanWoNumList)) < 1 Then

                                PriorPlanWoNumList = PriorPlanWoNumList + WorkOrderItemDs.Tables("WorkOrderItems").Rows(Index - 1).Item("WorkOrderNum")

                                WorkOrderNum = WorkOrderItemDs.Tables("WorkOrderItems").Rows(Index - 1).Item("QtyRequired") - WorkOrderItemDs.Tables("WorkOrderItems").Rows(Index - 1).Item("QtyInWIP")

                            Else

                                PriorPlanWoNumList = PriorPlanWoNumList & Chr(13) + WorkOrderItemDs.Tables("WorkOrderItems").Rows(Index - 1).Item("WorkOrderNum")

                                WorkOrderNum = WorkOrderNum + Chr(13) + CStr(WorkOrderItemDs.Tables("WorkOrderItems").Rows(Index - 1).Item("QtyRequired") - WorkOrderItemDs.Tables("WorkOrderItems").Rows(Index - 1).Item("QtyInWIP"))

                            End If

                        Next Index

                        Dummy = NewQtyInWipOfAssembly

                        QtyToBuild = QtyToBuild + QtyShortOfAssembly

                    End If

                End If

                ' Will hold the quantity allocated to other plans due before the prior plan date,
                ' and the list of those plans.
                TotalQtyAlloctd = 0
                PriorPlanNumList = ""

                ItemNum2 = CurrentShortPartsDs.Tables("PlanShortage").Rows(X - 1).Item("ChildPartNum")

                If IncludePlanAllocationChk.CheckState = System.Windows.Forms.CheckState.Checked Then


                    ' Plan part rows for this child part, each carrying a PlanOrderNum. The plan's
                    ' due date is looked up in PlanDs only when PlanOrderNum differs from the one
                    ' looked up last.
                    ShortPartsDs = DeletePlanShortageInfo.GetPlanParts1(GlobalS.GlobalPlanOrderNum, ItemNum2)

                    If ShortPartsDs.Tables("PlanParts").Rows.Count > 0 Then

                        For Index = 1 To ShortPartsDs.Tables("PlanParts").Rows.Count

                            If AssemblyNumOld <> ShortPartsDs.Tables("PlanParts").Rows(Index - 1).Item("PlanOrderNum") Then

                                SqlChar = "PlanOrderNum"

                                SearchString = "PlanOrderNum LIKE '" & ShortPartsDs.Tables("PlanParts").Rows(Index - 1).Item("PlanOrderNum") & "'"

                                FoundRows = PlanDs.Tables("Plan").Select(SearchString, SqlChar)

                                If FoundRows.GetUpperBound(0) > -1 Then

                                    ' If the plan is not found in PlanDs, DueDate keeps the value
                                    ' from the last plan that was found.
                                    DueDate = FoundRows(0).Item("DueDate")

                                End If

                                AssemblyNumOld = ShortPartsDs.Tables("PlanParts").Rows(Index - 1).Item("PlanOrderNum")

                            End If

                            ' DateDiff is negative when the due date falls before the prior plan
                            ' date. For example, a due date of the 8th against a prior date of the
                            ' 10th gives -2, so that row's AssyQty times QtyRequired is counted.
                            If DateDiff(DateInterval.Day, CDate(VB.Trim(PriorPlanDate.Value)), DueDate) < 0 Then

                                TotalQtyAlloctd = TotalQtyAlloctd + (ShortPartsDs.Tables("PlanParts").Rows(Index - 1).Item("AssyQty") * ShortPartsDs.Tables("PlanParts").Rows(Index - 1).Item("QtyRequired"))

                                If Len(Trim(PriorPlanNumList)) < 1 Then

                                    PriorPlanNumList = PriorPlanNumList + ShortPartsDs.Tables("PlanParts").Rows(Index - 1).Item("PlanOrderNum")

                                Else

                                    PriorPlanNumList = PriorPlanNumList & Chr(13) + ShortPartsDs.Tables("PlanParts").Rows(Index - 1).Item("PlanOrderNum")

                                End If


                            End If

                        Next Index

                    End If


                End If

                PoNum = ""

                DateShip = ""

                PurchasedQty = 0

                ComponentPurchasedOverBuildFlag = ""

                PriorPoLeadTimeList = ""

                ' Open purchase orders reduce the need only when SubtractQtyOnOrderChk is checked.
                If SubtractQtyOnOrderChk.CheckState = System.Windows.Forms.CheckState.Checked Then

                    Dim DummyDs As DataSet

                    DummyDs = PurchaseInfo.GetLastOpenPurchaseInfo(CurrentShortPartsDs.Tables("PlanShortage").Rows(X - 1).Item("ChildPartNum"))

                    If DummyDs.Tables("Purchase").Rows.Count > 0 Then

                        For Index = 1 To DummyDs.Tables("Purchase").Rows.Count

                            ' Each open order adds its unreceived quantity; for example, Qty 100
                            ' with 30, 20 and 0 received adds 50.
                            PurchasedQty = PurchasedQty + DummyDs.Tables("Purchase").Rows(Index - 1).Item("Qty") - (DummyDs.Tables("Purchase").Rows(Index - 1).Item("QtyRecv1") + DummyDs.Tables("Purchase").Rows(Index - 1).Item("QtyRecv2") + DummyDs.Tables("Purchase").Rows(Index - 1).Item("QtyRecv3"))

                            ' Ship dates are listed only for orders that have one, so this list
                            ' can be shorter than the PO list below.
                            If CheckNull(DummyDs.Tables("Purchase").Rows(Index - 1).Item("DateShip")) = False Then

                                If Len(VB.Trim(DateShip)) < 1 Then

                                    DateShip = Format(DummyDs.Tables("Purchase").Rows(Index - 1).Item("DateShip"), ComputerDateFormat)

                                Else

                                    DateShip = DateShip + Chr(13) + Format(DummyDs.Tables("Purchase").Rows(Index - 1).Item("DateShip"), ComputerDateFormat)

                                End If

                            End If

                            ' PO number, unreceived quantity and lead time are appended together,
                            ' and only for orders with a PO number, which keeps those three lists
                            ' line for line.
                            If CheckNull(DummyDs.Tables("Purchase").Rows(Index - 1).Item("PoNum")) = False Then

                                If Len(VB.Trim(PoNum)) < 1 Then

                                    PoNum = VB.Trim(DummyDs.Tables("Purchase").Rows(Index - 1).Item("PoNum"))

                                Else

                                    PoNum = PoNum + Chr(13) + VB.Trim(DummyDs.Tables("Purchase").Rows(Index - 1).Item("PoNum"))

                                End If

                                If Len(VB.Trim(ComponentPurchasedOverBuildFlag)) < 1 Then

                                    ComponentPurchasedOverBuildFlag = DummyDs.Tables("Purchase").Rows(Index - 1).Item("Qty") - (DummyDs.Tables("Purchase").Rows(Index - 1).Item("QtyRecv1") + DummyDs.Tables("Purchase").Rows(Index - 1).Item("QtyRecv2") + DummyDs.Tables("Purchase").Rows(Index - 1).Item("QtyRecv3"))

                                Else

                                    ComponentPurchasedOverBuildFlag = ComponentPurchasedOverBuildFlag + Chr(13) + CStr(DummyDs.Tables("Purchase").Rows(Index - 1).Item("Qty") - (DummyDs.Tables("Purchase").Rows(Index - 1).Item("QtyRecv1") + DummyDs.Tables("Purchase").Rows(Index - 1).Item("QtyRecv2") + DummyDs.Tables("Purchase").Rows(Index - 1).Item("QtyRecv3")))

                                End If

                                If Len(VB.Trim(PriorPoLeadTimeList)) < 1 Then

                                    PriorPoLeadTimeList = DummyDs.Tables("Purchase").Rows(Index - 1).Item("LeadTime")

                                Else

                                    PriorPoLeadTimeList = PriorPoLeadTimeList + Chr(13) + CStr(DummyDs.Tables("Purchase").Rows(Index - 1).Item("LeadTime"))

                                End If

                            End If


                        Next Index


                    End If


                End If

                ' Stock, description and manufacturer part number stay at 0 and blank when the
                ' part has no inventory row.
                InStockQty = 0

                PartDesc = ""
                ManfPartNum = ""

                SqlChar = "StockNum"

                SearchString = "StockNum LIKE '" & CurrentShortPartsDs.Tables("PlanShortage").Rows(X - 1).Item("ChildPartNum") & "'"

                FoundRows = InventoryDs.Tables("Inventory").Select(SearchString, SqlChar)

                If FoundRows.GetUpperBound(0) > -1 Then

                    If MultiWarehouseFlag = 1 Then

                        If CheckNull(FoundRows(0).Item("PartDescription")) = False Then

                            PartDesc = FoundRows(0).Item("PartDescription")

                        End If

                        ManfPartNum = FoundRows(0).Item("ManfPartNum")

                        InStockQty = FoundRows(0).Item(GlobalWorkOrderWarehouse & "QtyInStock")

                    Else

                        If CheckNull(FoundRows(0).Item("PartDescription")) = False Then

                            PartDesc = FoundRows(0).Item("PartDescription")

                        End If

                        ManfPartNum = FoundRows(0).Item("ManfPartNum")

                        InStockQty = FoundRows(0).Item("QtyInStock")

                    End If

                End If

                'Edit over build 
                If QtyToBuild + TotalQtyAlloctd - PurchasedQty > InStockQty Then

                    ' The net shortage is quantity to build plus allocated, minus purchased, minus
                    ' stock. For example, 30 + 10 - 15 = 25 against 20 in stock keeps the row with
                    ' a shortage of 5.
                    Call DeletePlanShortageInfo.EditPlanShortageInfo1(CurrentShortPartsDs.Tables("PlanShortage").Rows(X - 1).Item("AutoNumber"), PartDesc, Trim(WorkOrderNum), ManfPartNum, PriorPlanNumList, _
                    Dummy, InStockQty, PriorPlanWoNumList, QtyToBuild + TotalQtyAlloctd - (NewCtr + PurchasedQty) - InStockQty, TotalQtyAlloctd, PurchasedQty, ComponentPurchasedOverBuildFlag, Trim(PoNum), Trim(DateShip), Trim(PriorPoLeadTimeList))

                Else

                    ' When stock covers the net need, the shortage row is deleted; with 25 in
                    ' stock in the example above, nothing is short.
                    Call DeletePlanShortageInfo.DeletePlanShortage(CurrentShortPartsDs.Tables("PlanShortage").Rows(X - 1).Item("AutoNumber"))

                End If

            End If


        Next X


        'COMPLETED SHORTAGE PARTS LISTING.

        Cursor = System.Windows.Forms.Cursors.Default
        ProgressBar1.Visible = False
        ShortageGenFrame.Enabled = True
        ' Printing and display are enabled only after a run reaches this point.
        ShortagePrintFrame.Visible = True
        PrintShortageCmd.Enabled = True
        DisplayShortageCmd.Enabled = True


        ' Leaves before the error label, so the date message appears only when the conversion
        ' failed.
        Exit Sub

DateErrLbl:

        ' Reached only from the prior plan date conversion. It reports the error, clears the
        ' handler and returns focus to the date field, and then the sub ends.
        MsgResult = MsgBox("Please Enter a Valid Date", MsgBoxStyle.Critical, "DATE TYPE ERROR")

        On Error GoTo 0
        PriorPlanDate.Focus()

    End Sub

End Class
