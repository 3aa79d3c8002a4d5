Imports System.Data.OleDb

Namespace PRIDANIA

Public Class AssemblyCostInfo

    ''' <summary>
    ''' Costs the assembly itself through all its sublevels and stores the burdened cost. It then
    ''' walks up the where-used chain one level at a time and re-costs each parent from its current
    ''' direct children plus its own labour hours. Each level is stored before its parents are
    ''' looked up, so the roll-up runs bottom-up.
    ''' </summary>
    Public Sub GetAssemblyCompleteCost(ByVal AssyNum As String, ByRef PB As ProgressBar)
        'Gets Sub/Assemblies for an Assembly. Calculates cost for these scrubbing only sub assemblies and purchased items. 
        'This allows exact cost for each purchase, advantage is only the labor used on prev. built sub assys needs to be added as need.
        'NOW scrubs thru purchased parts used in a sub/assy to pick up all other sub/assys they are in and subsequently, 
        'up levels in these assys and scrubs that purchased part in all "upper level" assys and adds to costs. Failure would occur if a purchase is 
        'used in a sub/assy and not in the upper level assy.
        Dim LaborHrs As Single
        Dim RunningCost As Single
        Dim BurdeningCost As New BurdenCostInfo
        Dim AssyCostNum As Single
        Dim BurdenCostNum As Single
        Dim AssyLaborHrs As Single
        Dim FirstFlag As Boolean
        Dim LoopCounter As Integer
        Dim WhereUsedCount As Integer
        Dim AssyArray() As String
        Dim AssyParentArray() As String
        Dim NextParentArray() As String
        Dim NextCount As Integer
        Dim SubAssyQtyArray() As Integer
        Dim PurchaseInfo As New PurchaseInfo
        Dim AssyInfo As New AssemblyInfo
        ReDim AssyArray(1)
        ReDim SubAssyQtyArray(1)
        ReDim AssyParentArray(1)
        ReDim NextParentArray(0)

        'This load purchase cost and inventory issued dataset from sql to use encached data to improve performance
        'Note the purchase cost data is loaded again after each level's costs are stored, so the levels above price it at its new cost
        PurchaseInfo.GetALLPurchaseCostInfo()
        PurchaseInfo.GetAllInventoryNumIssuedInfo()


        ' HrsOnlyFlag False, so purchased-part costs from every sublevel are summed into
        ' AssyCostNum.
        Call GetAssemblyLvlCost(AssyNum, AssyCostNum, LaborHrs, False, PB)
        ' The burden rate is read once and reused for every assembly updated in this run.
        BurdenCostNum = BurdeningCost.GetBurdenCostNumber()
        ' Stored cost = parts cost + labour hours * burden rate, and the third argument is the
        ' parts cost without labour. For example, with parts 120.00, 3.5 hours and a rate of 40,
        ' the stored value is 120 + 3.5 * 40 = 260.
        Call BurdeningCost.UpdateAssyPOBurden(AssyNum, AssyCostNum + (LaborHrs * BurdenCostNum), AssyCostNum)
        PurchaseInfo.GetALLPurchaseCostInfo()

        'below to find all items that have used this cost.  First find what assembies purchased part is used in
        'then what assemblies these assys are used in and change cost in all assys.

        FirstFlag = True        'flag to use lowest assy number first, to find all assys it is used in
        ' LoopCounter is the number of assemblies in the level currently being walked up. It
        ' starts at 1 for the starting assembly alone.
        LoopCounter = 1
        ' The loop exits only when a pass over every assembly in the current level finds no
        ' where-used rows. It relies on the where-used chain ending at a top assembly.
        Do While True
            For K As Integer = 1 To LoopCounter
                If FirstFlag = True Then
                    'get assy for lowest assy 
                    WhereUsedCount = AssyInfo.GetAssemblyWhereUsed(AssyNum, AssyArray, SubAssyQtyArray)
                Else
                    'get assys for next assy, use assy parent array
                    WhereUsedCount = AssyInfo.GetAssemblyWhereUsed(AssyParentArray(K), AssyArray, SubAssyQtyArray)
                End If

                For N As Integer = 1 To WhereUsedCount
                    ' GetAssemblyCost prices every current direct child, sub-assemblies included,
                    ' at the cost GetItemCost1 returns. GetAssemblyPartOnlyCost differs by leaving
                    ' out in-house sub-assemblies.
                    RunningCost = GetAssemblyCost(AssyArray(N))   'gets  purchase part costs
                    ' Only the labour hours from this call are used; the AssyCostNum it writes is
                    ' not read afterwards.
                    Call GetAssemblyLvlCost(AssyArray(N), AssyCostNum, LaborHrs, True, PB)  'gets only labor hrs because costs Aren't added yet
                    AssyLaborHrs = LaborHrs
                    ' Same formula as for the starting assembly, using the burden rate read once
                    ' above.
                    Call BurdeningCost.UpdateAssyPOBurden(AssyArray(N), RunningCost + AssyLaborHrs * BurdenCostNum, RunningCost)
                Next N
                PurchaseInfo.GetALLPurchaseCostInfo()
                If WhereUsedCount > 0 Then
                    ' Users of every assembly in this level are collected for the next level;
                    ' index 0 stays unused.
                    ReDim Preserve NextParentArray(NextCount + WhereUsedCount)
                    'make the parent array = current assembly array
                    For p As Integer = 1 To WhereUsedCount
                        NextParentArray(NextCount + p) = AssyArray(p)
                    Next p
                    NextCount += WhereUsedCount
                End If
                'allow screen updates
                Application.DoEvents()
            Next K
            If NextCount > 0 Then
                AssyParentArray = NextParentArray
                'update loop
                LoopCounter = NextCount
                FirstFlag = False
                NextCount = 0
                ReDim NextParentArray(0)
                Continue Do
            End If
            ' This point is reached only when no K in this pass produced any where-used rows.
            Exit Do
        Loop
        PurchaseInfo.ClearALLPurchaseCostInfo()
        PurchaseInfo.ClearAllInventoryNumIssuedInfo()
    End Sub

    'Below Gets Sub/Assemblies for an Assembly and calcs the total and labor cost/and Labor HRS for the assembly
    Public Sub GetAssemblyLvlCost(ByVal AssyNum As String, ByRef RunningTotalAssyCost As Single, ByRef RunningLaborHrs As Single, ByVal HrsOnlyFlag As Boolean, ByRef PB As ProgressBar)
        Dim AssyInfo As New AssemblyInfo
        Dim PartsUsedCost As Single
        Dim First As String
        Dim L10Qty As Integer
        Dim L11Qty As Integer
        Dim L12Qty As Integer
        Dim L13Qty As Integer
        Dim L14Qty As Integer
        Dim L1Qty As Integer
        Dim L2Qty As Integer
        Dim L3Qty As Integer
        Dim L4Qty As Integer
        Dim L5Qty As Integer
        Dim L6Qty As Integer
        Dim L7Qty As Integer
        Dim L8Qty As Integer
        Dim L9Qty As Integer
        Dim L15Qty As Integer

        Dim LaborHours As Single
        Dim TotalAssyPOCost As Single

        Dim LoopCounter As Integer

        '//Added 7/29/2005 to create listbox to stop looping in levelmaster when duplicate assemblies are used
        '//Control on form, when Mastertransfer is called
        Dim SubLevelLst As New System.Web.UI.WebControls.ListBox()

        '...........................................
        'below gets the assembly level info for all assys
        '............................................
        'use to run faster so dont need to call sql in every loop
        Dim LevelDS As New DataSet
        Dim LvlDA As New OleDbDataAdapter
        Dim ConnectionOpen As New OleDbConnection(GlobalS.ConnectionString3)
        Dim LevelMasterCommand As New OleDbCommand("LevelMaster", ConnectionOpen)
        LevelMasterCommand.Connection = ConnectionOpen
        LevelMasterCommand.CommandText = "SELECT  * FROM LevelMaster WHERE L0  LIKE ?"
        ' A null AssyNum is sent as an empty string. Because the match uses LIKE, a wildcard
        ' character in AssyNum matches as a pattern.
        LevelMasterCommand.Parameters.AddWithValue("@L0", If(AssyNum, ""))
        LvlDA.SelectCommand = LevelMasterCommand
        LevelDS.Clear()
        ' Fill opens the connection itself and closes it again when it was closed beforehand.
        LvlDA.Fill(LevelDS, "LevelMaster")

        ' With no LevelMaster rows, both ByRef outputs are left untouched, so the caller keeps
        ' whatever values it passed in, and the progress bar is not shown.
        If LevelDS.Tables("LevelMaster").Rows.Count = 0 Then Exit Sub

        'Below makes the progress bar visible
        PB.Visible = True
        ' Maximum equals the row count and Value runs from 1 to that count, so Value never exceeds
        ' Maximum.
        PB.Maximum = LevelDS.Tables("LevelMaster").Rows.Count

        'counters used to increase costs when
        'qty of a subassy requires more than 1
        LaborHours = AssyInfo.GetAssemblyLaborHrs(AssyNum)                 '//Added To Include Top Level Assy Hours
        TotalAssyPOCost = GetAssemblyPartOnlyCost(AssyNum)                 '//Added To Include Top Level Parts Cost
        For LoopCounter = 1 To LevelDS.Tables("LevelMaster").Rows.Count
            PB.Value = LoopCounter
            L1Qty = 1
            L2Qty = 1
            L3Qty = 1
            L4Qty = 1
            L5Qty = 1
            L6Qty = 1
            L7Qty = 1
            L8Qty = 1
            L9Qty = 1
            L10Qty = 1
            L12Qty = 1
            L13Qty = 1
            L4Qty = 1
            L15Qty = 1
            'below gets the L1 Qty level, used if the part is used more than once in a L0 assy
            If IsDBNull(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L1")) = False Then
                ' The quantity is read before the duplicate check and stays set even when this
                ' pair is skipped, so it still multiplies every deeper level on this row.
                L1Qty = AssyInfo.GetLevelQty(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L0"), LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L1"))

                '//Added 7/29/2005 to create listbox to stop looping in levelmaster when duplicate assemblies are used
                '//Control in on form, when Mastertransfer is called
                If CheckSublevelDup(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L1"), LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L0"), SubLevelLst) = False Then

                    ' HrsOnlyFlag True skips only the sublevel part costs. The top-level part cost
                    ' from above is still returned, and hours are always accumulated.
                    If HrsOnlyFlag = False Then
                        TotalAssyPOCost += GetAssemblyPartOnlyCost(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L1")) * L1Qty
                    End If
                    LaborHours += AssyInfo.GetAssemblyLaborHrs(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L1")) * L1Qty

                    '//Added 7/29/2005 to create listbox to stop looping in levelmaster when duplicate assemblies are used
                    '//Control in on form, when Mastertransfer is called
                    SubLevelLst.Items.Add(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L1") & "~" & LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L0"))

                End If
            End If
            If IsDBNull(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L2")) = False Then
                L2Qty = AssyInfo.GetLevelQty(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L1"), LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L2"))

                '//Added 7/29/2005 to create listbox to stop looping in levelmaster when duplicate assemblies are used
                '//Control in on form, when Mastertransfer is called
                If CheckSublevelDup(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L2"), LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L1"), SubLevelLst) = False Then

                    If HrsOnlyFlag = False Then
                        ' The cost is scaled by the product of the quantities down the path. For
                        ' example, with L1 used 2 per L0 and L2 used 3 per L1, a 10.00 L2 part
                        ' cost adds 10.00 * 2 * 3 = 60.00. The product starts from the Single
                        ' cost, so the Integer quantities are multiplied as Single, not as
                        ' Integer.
                        TotalAssyPOCost += GetAssemblyPartOnlyCost(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L2")) * L1Qty * L2Qty
                    End If
                    LaborHours += AssyInfo.GetAssemblyLaborHrs(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L2")) * L1Qty * L2Qty

                    '//Added 7/29/2005 to create listbox to stop looping in levelmaster when duplicate assemblies are used
                    '//Control in on form, when Mastertransfer is called
                    SubLevelLst.Items.Add(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L2") & "~" & LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L1"))

                End If
            End If
            If IsDBNull(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L3")) = False Then
                L3Qty = AssyInfo.GetLevelQty(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L2"), LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L3"))

                '//Added 7/29/2005 to create listbox to stop looping in levelmaster when duplicate assemblies are used
                '//Control in on form, when Mastertransfer is called
                If CheckSublevelDup(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L3"), LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L2"), SubLevelLst) = False Then

                    If HrsOnlyFlag = False Then
                        TotalAssyPOCost += GetAssemblyPartOnlyCost(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L3")) * L1Qty * L2Qty * L3Qty
                    End If
                    LaborHours += AssyInfo.GetAssemblyLaborHrs(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L3")) * L1Qty * L2Qty * L3Qty

                    '//Added 7/29/2005 to create listbox to stop looping in levelmaster when duplicate assemblies are used
                    '//Control in on form, when Mastertransfer is called
                    SubLevelLst.Items.Add(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L3") & "~" & LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L2"))

                End If
            End If
            If IsDBNull(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L4")) = False Then
                L4Qty = AssyInfo.GetLevelQty(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L3"), LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L4"))

                '//Added 7/29/2005 to create listbox to stop looping in levelmaster when duplicate assemblies are used
                '//Control in on form, when Mastertransfer is called
                If CheckSublevelDup(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L4"), LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L3"), SubLevelLst) = False Then

                    If HrsOnlyFlag = False Then
                        TotalAssyPOCost += GetAssemblyPartOnlyCost(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L4")) * L1Qty * L2Qty * L3Qty * L4Qty
                    End If
                    LaborHours += AssyInfo.GetAssemblyLaborHrs(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L4")) * L1Qty * L2Qty * L3Qty * L4Qty

                    '//Added 7/29/2005 to create listbox to stop looping in levelmaster when duplicate assemblies are used
                    '//Control in on form, when Mastertransfer is called
                    SubLevelLst.Items.Add(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L4") & "~" & LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L3"))

                End If
            End If
            If IsDBNull(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L5")) = False Then
                L5Qty = AssyInfo.GetLevelQty(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L4"), LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L5"))

                '//Added 7/29/2005 to create listbox to stop looping in levelmaster when duplicate assemblies are used
                '//Control in on form, when Mastertransfer is called
                If CheckSublevelDup(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L5"), LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L4"), SubLevelLst) = False Then

                    If HrsOnlyFlag = False Then
                        TotalAssyPOCost += GetAssemblyPartOnlyCost(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L5")) * L1Qty * L2Qty * L3Qty * L4Qty * L5Qty
                    End If
                    LaborHours += AssyInfo.GetAssemblyLaborHrs(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L5")) * L1Qty * L2Qty * L3Qty * L4Qty * L5Qty

                    '//Added 7/29/2005 to create listbox to stop looping in levelmaster when duplicate assemblies are used
                    '//Control in on form, when Mastertransfer is called
                    SubLevelLst.Items.Add(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L5") & "~" & LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L4"))

                End If
            End If
            If IsDBNull(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L6")) = False Then
                L6Qty = AssyInfo.GetLevelQty(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L5"), LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L6"))

                '//Added 7/29/2005 to create listbox to stop looping in levelmaster when duplicate assemblies are used
                '//Control in on form, when Mastertransfer is called
                If CheckSublevelDup(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L6"), LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L5"), SubLevelLst) = False Then

                    If HrsOnlyFlag = False Then
                        TotalAssyPOCost += GetAssemblyPartOnlyCost(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L6")) * L1Qty * L2Qty * L3Qty * L4Qty * L5Qty * L6Qty
                    End If
                    LaborHours += AssyInfo.GetAssemblyLaborHrs(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L6")) * L1Qty * L2Qty * L3Qty * L4Qty * L5Qty * L6Qty

                    '//Added 7/29/2005 to create listbox to stop looping in levelmaster when duplicate assemblies are used
                    '//Control in on form, when Mastertransfer is called
                    SubLevelLst.Items.Add(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L6") & "~" & LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L5"))

                End If
            End If
            If IsDBNull(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L7")) = False Then
                L7Qty = AssyInfo.GetLevelQty(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L6"), LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L7"))

                '//Added 7/29/2005 to create listbox to stop looping in levelmaster when duplicate assemblies are used
                '//Control in on form, when Mastertransfer is called
                If CheckSublevelDup(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L7"), LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L6"), SubLevelLst) = False Then

                    If HrsOnlyFlag = False Then
                        TotalAssyPOCost += GetAssemblyPartOnlyCost(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L7")) * L1Qty * L2Qty * L3Qty * L4Qty * L5Qty * L6Qty * L7Qty
                    End If
                    LaborHours += AssyInfo.GetAssemblyLaborHrs(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L7")) * L1Qty * L2Qty * L3Qty * L4Qty * L5Qty * L6Qty * L7Qty

                    '//Added 7/29/2005 to create listbox to stop looping in levelmaster when duplicate assemblies are used
                    '//Control in on form, when Mastertransfer is called
                    SubLevelLst.Items.Add(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L7") & "~" & LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L6"))

                End If
            End If
            If IsDBNull(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L8")) = False Then
                L8Qty = AssyInfo.GetLevelQty(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L7"), LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L8"))

                '//Added 7/29/2005 to create listbox to stop looping in levelmaster when duplicate assemblies are used
                '//Control in on form, when Mastertransfer is called
                If CheckSublevelDup(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L8"), LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L7"), SubLevelLst) = False Then

                    If HrsOnlyFlag = False Then
                        TotalAssyPOCost += GetAssemblyPartOnlyCost(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L8")) * L1Qty * L2Qty * L3Qty * L4Qty * L5Qty * L6Qty * L7Qty * L8Qty
                    End If
                    LaborHours += AssyInfo.GetAssemblyLaborHrs(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L8")) * L1Qty * L2Qty * L3Qty * L4Qty * L5Qty * L6Qty * L7Qty * L8Qty

                    '//Added 7/29/2005 to create listbox to stop looping in levelmaster when duplicate assemblies are used
                    '//Control in on form, when Mastertransfer is called
                    SubLevelLst.Items.Add(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L8") & "~" & LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L7"))

                End If
            End If
            If IsDBNull(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L9")) = False Then
                L9Qty = AssyInfo.GetLevelQty(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L8"), LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L9"))

                '//Added 7/29/2005 to create listbox to stop looping in levelmaster when duplicate assemblies are used
                '//Control in on form, when Mastertransfer is called
                If CheckSublevelDup(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L9"), LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L8"), SubLevelLst) = False Then

                    If HrsOnlyFlag = False Then
                        TotalAssyPOCost += GetAssemblyPartOnlyCost(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L9")) * L1Qty * L2Qty * L3Qty * L4Qty * L5Qty * L6Qty * L7Qty * L8Qty * L9Qty
                    End If
                    LaborHours += AssyInfo.GetAssemblyLaborHrs(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L9")) * L1Qty * L2Qty * L3Qty * L4Qty * L5Qty * L6Qty * L7Qty * L8Qty * L9Qty


                    '//Added 7/29/2005 to create listbox to stop looping in levelmaster when duplicate assemblies are used
                    '//Control in on form, when Mastertransfer is called
                    SubLevelLst.Items.Add(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L9") & "~" & LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L8"))

                End If
            End If
            If IsDBNull(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L10")) = False Then
                L10Qty = AssyInfo.GetLevelQty(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L9"), LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L10"))

                '//Added 7/29/2005 to create listbox to stop looping in levelmaster when duplicate assemblies are used
                '//Control in on form, when Mastertransfer is called
                If CheckSublevelDup(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L10"), LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L9"), SubLevelLst) = False Then

                    If HrsOnlyFlag = False Then
                        TotalAssyPOCost += GetAssemblyPartOnlyCost(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L10")) * L1Qty * L2Qty * L3Qty * L4Qty * L5Qty * L6Qty * L7Qty * L8Qty * L9Qty * L10Qty
                    End If
                    LaborHours += AssyInfo.GetAssemblyLaborHrs(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L10")) * L1Qty * L2Qty * L3Qty * L4Qty * L5Qty * L6Qty * L7Qty * L8Qty * L9Qty * L10Qty

                    '//Added 7/29/2005 to create listbox to stop looping in levelmaster when duplicate assemblies are used
                    '//Control in on form, when Mastertransfer is called
                    SubLevelLst.Items.Add(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L10") & "~" & LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L9"))

                End If
            End If
            If IsDBNull(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L11")) = False Then
                L11Qty = AssyInfo.GetLevelQty(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L10"), LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L11"))

                '//Added 7/29/2005 to create listbox to stop looping in levelmaster when duplicate assemblies are used
                '//Control in on form, when Mastertransfer is called
                If CheckSublevelDup(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L11"), LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L10"), SubLevelLst) = False Then

                    If HrsOnlyFlag = False Then
                        TotalAssyPOCost += GetAssemblyPartOnlyCost(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L11")) * L1Qty * L2Qty * L3Qty * L4Qty * L5Qty * L6Qty * L7Qty * L8Qty * L9Qty * L10Qty * L11Qty
                    End If
                    LaborHours += AssyInfo.GetAssemblyLaborHrs(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L11")) * L1Qty * L2Qty * L3Qty * L4Qty * L5Qty * L6Qty * L7Qty * L8Qty * L9Qty * L10Qty * L11Qty

                    '//Added 7/29/2005 to create listbox to stop looping in levelmaster when duplicate assemblies are used
                    '//Control in on form, when Mastertransfer is called
                    SubLevelLst.Items.Add(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L11") & "~" & LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L10"))

                End If
            End If
            If IsDBNull(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L12")) = False Then
                L12Qty = AssyInfo.GetLevelQty(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L11"), LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L12"))

                '//Added 7/29/2005 to create listbox to stop looping in levelmaster when duplicate assemblies are used
                '//Control in on form, when Mastertransfer is called
                If CheckSublevelDup(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L12"), LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L11"), SubLevelLst) = False Then

                    If HrsOnlyFlag = False Then
                        TotalAssyPOCost += GetAssemblyPartOnlyCost(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L12")) * L1Qty * L2Qty * L3Qty * L4Qty * L5Qty * L6Qty * L7Qty * L8Qty * L9Qty * L10Qty * L11Qty * L12Qty
                    End If
                    LaborHours += AssyInfo.GetAssemblyLaborHrs(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L12")) * L1Qty * L2Qty * L3Qty * L4Qty * L5Qty * L6Qty * L7Qty * L8Qty * L9Qty * L10Qty * L11Qty * L12Qty

                    '//Added 7/29/2005 to create listbox to stop looping in levelmaster when duplicate assemblies are used
                    '//Control in on form, when Mastertransfer is called
                    SubLevelLst.Items.Add(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L12") & "~" & LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L11"))

                End If
            End If
            If IsDBNull(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L13")) = False Then
                L13Qty = AssyInfo.GetLevelQty(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L12"), LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L13"))

                '//Added 7/29/2005 to create listbox to stop looping in levelmaster when duplicate assemblies are used
                '//Control in on form, when Mastertransfer is called
                If CheckSublevelDup(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L13"), LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L12"), SubLevelLst) = False Then

                    If HrsOnlyFlag = False Then
                        TotalAssyPOCost += GetAssemblyPartOnlyCost(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L13")) * L1Qty * L2Qty * L3Qty * L4Qty * L5Qty * L6Qty * L7Qty * L8Qty * L9Qty * L10Qty * L11Qty * L12Qty * L13Qty
                    End If
                    LaborHours += AssyInfo.GetAssemblyLaborHrs(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L13")) * L1Qty * L2Qty * L3Qty * L4Qty * L5Qty * L6Qty * L7Qty * L8Qty * L9Qty * L10Qty * L11Qty * L12Qty * L13Qty

                    '//Added 7/29/2005 to create listbox to stop looping in levelmaster when duplicate assemblies are used
                    '//Control in on form, when Mastertransfer is called
                    SubLevelLst.Items.Add(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L13") & "~" & LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L12"))

                End If
            End If
            If IsDBNull(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L14")) = False Then
                L14Qty = AssyInfo.GetLevelQty(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L13"), LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L14"))

                '//Added 7/29/2005 to create listbox to stop looping in levelmaster when duplicate assemblies are used
                '//Control in on form, when Mastertransfer is called
                If CheckSublevelDup(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L14"), LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L13"), SubLevelLst) = False Then

                    If HrsOnlyFlag = False Then
                        TotalAssyPOCost += GetAssemblyPartOnlyCost(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L14")) * L1Qty * L2Qty * L3Qty * L4Qty * L5Qty * L6Qty * L7Qty * L8Qty * L9Qty * L10Qty * L11Qty * L12Qty * L13Qty * L14Qty
                    End If
                    LaborHours += AssyInfo.GetAssemblyLaborHrs(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L14")) * L1Qty * L2Qty * L3Qty * L4Qty * L5Qty * L6Qty * L7Qty * L8Qty * L9Qty * L10Qty * L11Qty * L12Qty * L13Qty * L14Qty

                    '//Added 7/29/2005 to create listbox to stop looping in levelmaster when duplicate assemblies are used
                    '//Control in on form, when Mastertransfer is called
                    SubLevelLst.Items.Add(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L14") & "~" & LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L13"))

                End If
            End If
            If IsDBNull(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L15")) = False Then
                L15Qty = AssyInfo.GetLevelQty(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L14"), LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L15"))

                '//Added 7/29/2005 to create listbox to stop looping in levelmaster when duplicate assemblies are used
                '//Control in on form, when Mastertransfer is called
                If CheckSublevelDup(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L15"), LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L14"), SubLevelLst) = False Then

                    If HrsOnlyFlag = False Then
                        TotalAssyPOCost += GetAssemblyPartOnlyCost(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L15")) * L1Qty * L2Qty * L3Qty * L4Qty * L5Qty * L6Qty * L7Qty * L8Qty * L9Qty * L10Qty * L11Qty * L12Qty * L13Qty * L14Qty * L15Qty
                    End If
                    LaborHours += AssyInfo.GetAssemblyLaborHrs(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L15")) * L1Qty * L2Qty * L3Qty * L4Qty * L5Qty * L6Qty * L7Qty * L8Qty * L9Qty * L10Qty * L11Qty * L12Qty * L13Qty * L14Qty * L15Qty

                    '//Added 7/29/2005 to create listbox to stop looping in levelmaster when duplicate assemblies are used
                    '//Control in on form, when Mastertransfer is called
                    SubLevelLst.Items.Add(LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L15") & "~" & LevelDS.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L14"))

                End If
            End If
            'allow screen updates
            Application.DoEvents()
        Next

        'simply added total parts consumed and total labor consumed in assy
        'from different levels in the assy
        RunningTotalAssyCost = TotalAssyPOCost
        RunningLaborHrs = LaborHours

    End Sub

    '//Added 7/29/2005 to create listbox to stop looping in levelmaster when duplicate assemblies are used
    '//Control in on form, when Mastertransfer is called
    Public Function CheckSublevelDup(ByVal AssyNum As String, ByVal Level As String, ByRef SubLevelLst As System.Web.UI.WebControls.ListBox) As Boolean
        ' This is a linear, exact and case-sensitive string match over every key added so far, so
        ' the work grows with the square of the number of levels visited.
        For X As Integer = 1 To SubLevelLst.Items.Count
            If SubLevelLst.Items(X - 1).Text = AssyNum & "~" & Level Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' This builds a list of distinct part numbers for each level column first, then costs each
    ''' level from those lists using GetAssemblyLevelQty.
    ''' </summary>
    Public Sub GetAssemblyLvlCostOld(ByVal AssyNum As String, ByRef RunningTotalAssyCost As Single, ByRef RunningLaborHrs As Single, ByVal HrsOnlyFlag As Boolean)
        Dim AssyInfo As New AssemblyInfo
        Dim L1Cost As Single
        Dim L2Cost As Single
        Dim L3Cost As Single
        Dim L4Cost As Single
        Dim L5Cost As Single
        Dim L6Cost As Single
        Dim L7Cost As Single
        Dim L8Cost As Single
        Dim L9Cost As Single
        Dim L10Cost As Single
        Dim L11Cost As Single
        Dim L12Cost As Single
        Dim L13Cost As Single
        Dim L14Cost As Single
        Dim L15Cost As Single
        Dim First As String
        Dim L10Qty As Integer
        Dim L11Qty As Integer
        Dim L12Qty As Integer
        Dim L13Qty As Integer
        Dim L14Qty As Integer
        Dim L1Qty As Integer
        Dim L2Qty As Integer
        Dim L3Qty As Integer
        Dim L4Qty As Integer
        Dim L5Qty As Integer
        Dim L6Qty As Integer
        Dim L7Qty As Integer
        Dim L8Qty As Integer
        Dim L9Qty As Integer
        Dim L15Qty As Integer
        Dim L1Hrs As Single
        Dim L2Hrs As Single
        Dim L3Hrs As Single
        Dim L4Hrs As Single
        Dim L5Hrs As Single
        Dim L6Hrs As Single
        Dim L7Hrs As Single
        Dim L8Hrs As Single
        Dim L9Hrs As Single
        Dim L10Hrs As Single
        Dim L11Hrs As Single
        Dim L12Hrs As Single
        Dim L13Hrs As Single
        Dim L14Hrs As Single
        Dim L15Hrs As Single
        Dim L0Hrs As Single
        Dim sqlStr As String

        ' LnArray holds the distinct values of column L(n+1), so L0Array holds L1 values. Slots
        ' are used from index 1 and index 0 stays empty.
        Dim L3Array() As String = New String() {}
        Dim L4Array() As String = New String() {}
        Dim L5Array() As String = New String() {}
        Dim L6Array() As String = New String() {}
        Dim L7Array() As String = New String() {}
        Dim L8Array() As String = New String() {}
        Dim L9Array() As String = New String() {}
        Dim L10Array() As String = New String() {}
        Dim L2Array() As String = New String() {}
        Dim L1Array() As String = New String() {}
        Dim L11Array() As String = New String() {}
        Dim L12Array() As String = New String() {}
        Dim L13Array() As String = New String() {}
        Dim L14Array() As String = New String() {}
        Dim L0Array() As String = New String() {}

        '...........................................
        'below gets the assembly level info for all assys
        '............................................
        sqlStr = "'" & Replace(AssyNum, "'", "''") & "'ORDER BY L0,L1,L2,L3,L4,L5,L6,L7,L8,L9,L10,L11,L12,L13,L14,L15 ;"
        Dim CountL0Lvls As Integer
        Dim CountL1Lvls As Integer
        Dim CountL2Lvls As Integer
        Dim CountL3Lvls As Integer
        Dim CountL4Lvls As Integer
        Dim CountL5Lvls As Integer
        Dim CountL6Lvls As Integer
        Dim CountL7Lvls As Integer
        Dim CountL8Lvls As Integer
        Dim CountL9Lvls As Integer
        Dim CountL10Lvls As Integer
        Dim CountL11Lvls As Integer
        Dim CountL12Lvls As Integer
        Dim CountL13Lvls As Integer
        Dim CountL14Lvls As Integer
        Dim CountL15Lvls As Integer

        'counters used to increase costs when
        'qty of a subassy requires more than 1
        Dim DsLevels As DataSet
        Dim LoopCounter As Integer
        Dim PartLvlCost As Single
        Dim LevelTotalCost As Single
        Dim PartCostAry() As String
        DsLevels = AssyInfo.GetLevelInfo(sqlStr)
        ' With no rows, both ByRef outputs are left untouched.
        If DsLevels.Tables("LevelMaster").Rows.Count < 1 Then Exit Sub
        'lots of repetition below probably room for improvment in speed
        'future update could add the array and costs together rather than
        'checking if they are duplicates. need to look into performance error
        'associated (? arraylist)
        'This below just gets the level arrays
        For LoopCounter = 1 To DsLevels.Tables("LevelMaster").Rows.Count
            If GlobalS.CheckNull(DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L1")) = False Then

                ' Values are de-duplicated within each level, so a part number repeated across
                ' rows is costed once per level.
                If CheckForDupLevel(DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L1"), CountL0Lvls, L0Array) = False Then
                    CountL0Lvls += 1
                    'increase the size of the array
                    ReDim Preserve L0Array(CountL0Lvls)
                    L0Array(CountL0Lvls) = DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L1")
                End If
            End If
            If GlobalS.CheckNull(DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L2")) = False Then

                If CheckForDupLevel(DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L2"), CountL1Lvls, L1Array) = False Then
                    CountL1Lvls += 1
                    'increase the size of the array
                    ReDim Preserve L1Array(CountL1Lvls)
                    L1Array(CountL1Lvls) = DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L2")
                End If
            End If

            If GlobalS.CheckNull(DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L3")) = False Then

                If CheckForDupLevel(DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L3"), CountL2Lvls, L2Array) = False Then
                    CountL2Lvls += 1
                    'increase the size of the array
                    ReDim Preserve L2Array(CountL2Lvls)
                    L2Array(CountL2Lvls) = DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L3")
                End If
            End If
            If GlobalS.CheckNull(DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L4")) = False Then

                If CheckForDupLevel(DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L4"), CountL3Lvls, L3Array) = False Then
                    CountL3Lvls += 1
                    'increase the size of the array
                    ReDim Preserve L3Array(CountL3Lvls)
                    L3Array(CountL3Lvls) = DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L4")
                End If
            End If
            If GlobalS.CheckNull(DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L5")) = False Then

                If CheckForDupLevel(DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L5"), CountL4Lvls, L4Array) = False Then
                    CountL4Lvls += 1
                    'increase the size of the array
                    ReDim Preserve L4Array(CountL4Lvls)
                    L4Array(CountL4Lvls) = DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L5")
                End If
            End If
            If GlobalS.CheckNull(DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L6")) = False Then

                If CheckForDupLevel(DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L6"), CountL5Lvls, L5Array) = False Then
                    CountL5Lvls += 1
                    'increase the size of the array
                    ReDim Preserve L5Array(CountL5Lvls)
                    L5Array(CountL5Lvls) = DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L6")
                End If
            End If
            If GlobalS.CheckNull(DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L7")) = False Then

                If CheckForDupLevel(DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L7"), CountL6Lvls, L6Array) = False Then
                    CountL6Lvls += 1
                    'increase the size of the array
                    ReDim Preserve L6Array(CountL6Lvls)
                    L6Array(CountL6Lvls) = DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L7")
                End If
            End If
            If GlobalS.CheckNull(DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L8")) = False Then

                If CheckForDupLevel(DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L8"), CountL7Lvls, L7Array) = False Then
                    CountL7Lvls += 1
                    'increase the size of the array
                    ReDim Preserve L7Array(CountL7Lvls)
                    L7Array(CountL7Lvls) = DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L8")
                End If
            End If
            If GlobalS.CheckNull(DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L9")) = False Then

                If CheckForDupLevel(DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L9"), CountL8Lvls, L8Array) = False Then
                    CountL8Lvls += 1
                    'increase the size of the array
                    ReDim Preserve L8Array(CountL8Lvls)
                    L8Array(CountL8Lvls) = DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L9")
                End If
            End If
            If GlobalS.CheckNull(DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L10")) = False Then

                If CheckForDupLevel(DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L10"), CountL9Lvls, L9Array) = False Then
                    CountL9Lvls += 1
                    'increase the size of the array
                    ReDim Preserve L9Array(CountL9Lvls)
                    L9Array(CountL9Lvls) = DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L10")
                End If
            End If
            If GlobalS.CheckNull(DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L11")) = False Then

                If CheckForDupLevel(DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L11"), CountL10Lvls, L10Array) = False Then
                    CountL10Lvls += 1
                    'increase the size of the array
                    ReDim Preserve L10Array(CountL10Lvls)
                    L10Array(CountL10Lvls) = DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L11")
                End If
            End If
            If GlobalS.CheckNull(DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L12")) = False Then

                If CheckForDupLevel(DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L12"), CountL11Lvls, L11Array) = False Then
                    CountL11Lvls += 1
                    'increase the size of the array
                    ReDim Preserve L11Array(CountL11Lvls)
                    L11Array(CountL11Lvls) = DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L12")
                End If
            End If
            If GlobalS.CheckNull(DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L13")) = False Then

                If CheckForDupLevel(DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L13"), CountL12Lvls, L12Array) = False Then
                    CountL12Lvls += 1
                    'increase the size of the array
                    ReDim Preserve L12Array(CountL12Lvls)
                    L12Array(CountL12Lvls) = DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L13")
                End If
            End If
            If GlobalS.CheckNull(DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L14")) = False Then

                If CheckForDupLevel(DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L14"), CountL13Lvls, L13Array) = False Then
                    CountL13Lvls += 1
                    'increase the size of the array
                    ReDim Preserve L13Array(CountL13Lvls)
                    L13Array(CountL13Lvls) = DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L14")
                End If
            End If
            If GlobalS.CheckNull(DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L15")) = False Then

                If CheckForDupLevel(DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L15"), CountL14Lvls, L14Array) = False Then
                    CountL14Lvls += 1
                    'increase the size of the array
                    ReDim Preserve L14Array(CountL14Lvls)
                    L14Array(CountL14Lvls) = DsLevels.Tables("LevelMaster").Rows(LoopCounter - 1).Item("L15")
                End If
            End If
            '................................................end get all sub levels in an assembly

            'ALLOW SCREEN UPDATES
            Application.DoEvents()
        Next
        ' The outputs are reset only after the empty check above, so an empty result never reaches
        ' this point.
        RunningTotalAssyCost = 0 : RunningLaborHrs = 0
        'this next set gets the cost of each level based on qty of lvl in main level lvl and qty of lvl in sublevel
        'call function that returns cost of all purchased parts + cost of all inhouse assemblies
        'note GetAssemblyPartOnlyCost list the cost for part plus burden not just the part cost
        Dim PartOnlyCost As Single                              '//Added To include Top Level Part Cost
        Dim LaborHours As Single                                '//Added To include Top Level Labor Hours
        Dim PartOnlyCostForLoop As Single                       '//Added To create variable in for loop for part cost
        PartOnlyCost = GetAssemblyPartOnlyCost(AssyNum)
        LaborHours = AssyInfo.GetAssemblyLaborHrs(AssyNum)
        'level 15
        If CountL14Lvls > 0 Then
            For LoopCounter = 1 To CountL14Lvls
                ' The quantity comes from GetAssemblyLevelQty for this part within AssyNum, using
                ' the named child and parent columns.
                L15Qty = AssyInfo.GetAssemblyLevelQty(AssyNum, L14Array(LoopCounter), "L15", "L14")
                If HrsOnlyFlag = False Then
                    L15Cost += GetAssemblyPartOnlyCost(L14Array(LoopCounter)) * L15Qty
                End If
                L15Hrs += AssyInfo.GetAssemblyLaborHrs(L14Array(LoopCounter)) * L15Qty
                'allow screen updates
                Application.DoEvents()
            Next
        End If
        'level 14
        If CountL13Lvls > 0 Then
            For LoopCounter = 1 To CountL13Lvls
                L14Qty = AssyInfo.GetAssemblyLevelQty(AssyNum, L13Array(LoopCounter), "L14", "L13")
                If HrsOnlyFlag = False Then
                    L14Cost += GetAssemblyPartOnlyCost(L13Array(LoopCounter)) * L14Qty
                End If
                L14Hrs += AssyInfo.GetAssemblyLaborHrs(L13Array(LoopCounter)) * L14Qty
                'allow screen updates
                Application.DoEvents()
            Next
        End If
        'level 13
        If CountL12Lvls > 0 Then
            For LoopCounter = 1 To CountL12Lvls
                L13Qty = AssyInfo.GetAssemblyLevelQty(AssyNum, L12Array(LoopCounter), "L13", "L12")
                If HrsOnlyFlag = False Then
                    L13Cost += GetAssemblyPartOnlyCost(L12Array(LoopCounter)) * L13Qty
                End If
                L13Hrs += AssyInfo.GetAssemblyLaborHrs(L12Array(LoopCounter)) * L13Qty
                'allow screen updates
                Application.DoEvents()
            Next
        End If
        'level 12
        If CountL11Lvls > 0 Then
            For LoopCounter = 1 To CountL11Lvls
                L12Qty = AssyInfo.GetAssemblyLevelQty(AssyNum, L11Array(LoopCounter), "L12", "L11")
                If HrsOnlyFlag = False Then
                    L12Cost += GetAssemblyPartOnlyCost(L11Array(LoopCounter)) * L12Qty
                End If
                L12Hrs += AssyInfo.GetAssemblyLaborHrs(L11Array(LoopCounter)) * L12Qty
                'allow screen updates
                Application.DoEvents()
            Next
        End If
        'level 11
        If CountL10Lvls > 0 Then
            For LoopCounter = 1 To CountL10Lvls
                L11Qty = AssyInfo.GetAssemblyLevelQty(AssyNum, L10Array(LoopCounter), "L11", "L10")
                If HrsOnlyFlag = False Then
                    L11Cost += GetAssemblyPartOnlyCost(L10Array(LoopCounter)) * L11Qty
                End If
                L11Hrs += AssyInfo.GetAssemblyLaborHrs(L10Array(LoopCounter)) * L11Qty
                'allow screen updates
                Application.DoEvents()
            Next
        End If
        'level 10
        If CountL9Lvls > 0 Then
            For LoopCounter = 1 To CountL9Lvls
                L10Qty = AssyInfo.GetAssemblyLevelQty(AssyNum, L9Array(LoopCounter), "L10", "L9")
                If HrsOnlyFlag = False Then
                    L10Cost += GetAssemblyPartOnlyCost(L9Array(LoopCounter)) * L10Qty
                End If
                L10Hrs += AssyInfo.GetAssemblyLaborHrs(L9Array(LoopCounter)) * L10Qty
                'allow screen updates
                Application.DoEvents()
            Next
        End If
        'level 9
        If CountL8Lvls > 0 Then
            For LoopCounter = 1 To CountL8Lvls
                L9Qty = AssyInfo.GetAssemblyLevelQty(AssyNum, L8Array(LoopCounter), "L9", "L8")
                If HrsOnlyFlag = False Then
                    L9Cost += GetAssemblyPartOnlyCost(L8Array(LoopCounter)) * L9Qty
                End If
                L9Hrs += AssyInfo.GetAssemblyLaborHrs(L8Array(LoopCounter)) * L9Qty
            Next
        End If
        'level 8
        If CountL7Lvls > 0 Then
            For LoopCounter = 1 To CountL7Lvls
                L8Qty = AssyInfo.GetAssemblyLevelQty(AssyNum, L7Array(LoopCounter), "L8", "L7")
                If HrsOnlyFlag = False Then
                    L8Cost += GetAssemblyPartOnlyCost(L7Array(LoopCounter)) * L8Qty
                End If
                L8Hrs += AssyInfo.GetAssemblyLaborHrs(L7Array(LoopCounter)) * L8Qty
                'allow screen updates
                Application.DoEvents()
            Next
        End If
        'level 7
        If CountL6Lvls > 0 Then
            For LoopCounter = 1 To CountL6Lvls
                L7Qty = AssyInfo.GetAssemblyLevelQty(AssyNum, L6Array(LoopCounter), "L7", "L6")
                If HrsOnlyFlag = False Then
                    L7Cost += GetAssemblyPartOnlyCost(L6Array(LoopCounter)) * L7Qty
                End If
                L7Hrs += AssyInfo.GetAssemblyLaborHrs(L6Array(LoopCounter)) * L7Qty
                'allow screen updates
                Application.DoEvents()
            Next
        End If
        'level 6
        If CountL5Lvls > 0 Then
            For LoopCounter = 1 To CountL5Lvls
                L6Qty = AssyInfo.GetAssemblyLevelQty(AssyNum, L5Array(LoopCounter), "L6", "L5")
                If HrsOnlyFlag = False Then
                    L6Cost += GetAssemblyPartOnlyCost(L5Array(LoopCounter)) * L6Qty
                End If
                L6Hrs += AssyInfo.GetAssemblyLaborHrs(L5Array(LoopCounter)) * L6Qty
                'allow screen updates
                Application.DoEvents()
            Next
        End If
        'level 5
        If CountL4Lvls > 0 Then
            For LoopCounter = 1 To CountL4Lvls
                L5Qty = AssyInfo.GetAssemblyLevelQty(AssyNum, L4Array(LoopCounter), "L5", "L4")
                If HrsOnlyFlag = False Then
                    L5Cost += GetAssemblyPartOnlyCost(L4Array(LoopCounter)) * L5Qty
                End If
                L5Hrs += AssyInfo.GetAssemblyLaborHrs(L4Array(LoopCounter)) * L5Qty
                'allow screen updates
                Application.DoEvents()
            Next
        End If
        'level 4
        If CountL3Lvls > 0 Then
            For LoopCounter = 1 To CountL3Lvls
                L4Qty = AssyInfo.GetAssemblyLevelQty(AssyNum, L3Array(LoopCounter), "L4", "L3")
                If HrsOnlyFlag = False Then
                    L4Cost += GetAssemblyPartOnlyCost(L3Array(LoopCounter)) * L4Qty
                End If
                L4Hrs += AssyInfo.GetAssemblyLaborHrs(L3Array(LoopCounter)) * L4Qty
                'allow screen updates
                Application.DoEvents()
            Next
        End If
        'level 3
        If CountL2Lvls > 0 Then
            For LoopCounter = 1 To CountL2Lvls
                L3Qty = AssyInfo.GetAssemblyLevelQty(AssyNum, L2Array(LoopCounter), "L3", "L2")
                If HrsOnlyFlag = False Then
                    L3Cost += GetAssemblyPartOnlyCost(L2Array(LoopCounter)) * L3Qty
                End If
                L3Hrs += AssyInfo.GetAssemblyLaborHrs(L2Array(LoopCounter)) * L3Qty
                'allow screen updates
                Application.DoEvents()
            Next
        End If
        'level 2
        If CountL1Lvls > 0 Then
            For LoopCounter = 1 To CountL1Lvls
                L2Qty = AssyInfo.GetAssemblyLevelQty(AssyNum, L1Array(LoopCounter), "L2", "L1")
                If HrsOnlyFlag = False Then
                    L2Cost += GetAssemblyPartOnlyCost(L1Array(LoopCounter)) * L2Qty
                End If
                L2Hrs += AssyInfo.GetAssemblyLaborHrs(L1Array(LoopCounter)) * L2Qty
                'allow screen updates
                Application.DoEvents()
            Next
        End If
        'level 1
        If CountL0Lvls > 0 Then
            For LoopCounter = 1 To CountL0Lvls
                L1Qty = AssyInfo.GetAssemblyLevelQty(AssyNum, L0Array(LoopCounter), "L1", "L0")
                If HrsOnlyFlag = False Then
                    L1Cost += GetAssemblyPartOnlyCost(L0Array(LoopCounter)) * L1Qty
                End If
                L1Hrs += AssyInfo.GetAssemblyLaborHrs(L0Array(LoopCounter)) * L1Qty
                'allow screen updates
                Application.DoEvents()
            Next
        End If
        ' With HrsOnlyFlag True the cost output stays at the 0 set above, while hours are still
        ' returned.
        If HrsOnlyFlag = False Then
            RunningTotalAssyCost = PartOnlyCost + (L15Cost * L14Qty) + (L14Cost * L13Qty) + (L13Cost * L12Qty) + (L12Cost * L11Qty) + (L11Cost * L10Qty) + _
            (L10Cost * L9Qty) + (L9Cost * L8Qty) + (L8Cost * L7Qty) + (L7Cost * L6Qty) + (L6Cost * L5Qty) + (L5Cost * L4Qty) + (L4Cost * L3Qty) + (L3Cost * L2Qty) + (L2Cost * L1Qty) + L1Cost
        End If
        RunningLaborHrs = LaborHours + (L15Hrs * L14Qty) + (L14Hrs * L13Qty) + (L13Hrs * L12Qty) + (L12Hrs * L11Qty) + (L11Hrs * L10Qty) + _
        (L10Hrs * L9Qty) + (L9Hrs * L8Qty) + (L8Hrs * L7Qty) + (L7Hrs * L6Qty) + (L6Hrs * L5Qty) + (L5Hrs * L4Qty) + (L4Hrs * L3Qty) + (L3Hrs * L2Qty) + (L2Hrs * L1Qty) + L1Hrs

    End Sub

    ''' <summary>
    ''' LvlCntr is the count of used slots, starting at index 1. Zero returns False before the array
    ''' is touched, since it is still empty then.
    ''' </summary>
    Public Function CheckForDupLevel(ByVal Num As String, ByVal LvlCntr As Integer, ByVal LvlAry As Array) As Boolean
        If LvlCntr = 0 Then Return False
        For i As Integer = 1 To LvlCntr
            If LvlAry(i) = Num Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Sums item cost * Quantity for the current direct children of AssyNum. It leaves out in-house
    ''' sub-assemblies, so only purchased items and other assembly types are priced here.
    ''' </summary>
    Public Function GetAssemblyPartOnlyCost(ByVal AssyNum As String) As Single
        'Purpose is to verify cost entered on Items matches actual cost paid for all parts on a Sub/Assy from inventory issued dates
        'The program pulls all parts from assy and finds all issued dates for assy. Then it goes through purchase table looking for date equal for matches.
        'after finding the date it adds that cost to the total
        'multiplies the part cost times the qty used in assy.

        Dim PurchaseInfo As New PurchaseInfo
        Dim AssyInfo As New AssemblyInfo
        Dim LoopCount As Integer
        Dim ItemCost2 As Single

        Dim ConnectionOpen As New OleDb.OleDbConnection(GlobalS.ConnectionString3)
        Dim DaAssembChild As New OleDb.OleDbDataAdapter
        Dim DsAssembChildInfo As New DataSet
        Dim CmdAssembChildInfo As New OleDbCommand("AssemblyMaster", ConnectionOpen)

        CmdAssembChildInfo.CommandText = "SELECT PartIsAnAssembly , ParentAssemblyNumber , OutDate , ChildPartNum , Quantity FROM AssemblyMaster WHERE ParentAssemblyNumber  LIKE ?"
        ' A null AssyNum is sent as an empty string, and LIKE treats wildcard characters in it as
        ' a pattern.
        CmdAssembChildInfo.Parameters.AddWithValue("@ParentAssemblyNumber", If(AssyNum, ""))
        DaAssembChild.SelectCommand = CmdAssembChildInfo
        DsAssembChildInfo.Clear()
        DaAssembChild.Fill(DsAssembChildInfo, "AssemblyMaster")


        ' An assembly with no child rows costs 0.
        If DsAssembChildInfo.Tables("AssemblyMaster").Rows.Count = 0 Then Return 0

        ItemCost2 = 0
        'loops thru each part/subassy in assembly and 
        'adds the costs of each part together
        For LoopCount = 1 To DsAssembChildInfo.Tables("AssemblyMaster").Rows.Count   'the loop counter gets the item info for that array element
            ' Rows for which CheckNull reports an OutDate are skipped, as items transferred out of
            ' this assembly.
            If GlobalS.CheckNull(DsAssembChildInfo.Tables("AssemblyMaster").Rows(LoopCount - 1).Item("OutDate")) = False Then Continue For
            If DsAssembChildInfo.Tables("AssemblyMaster").Rows(LoopCount - 1).Item("PartIsAnAssembly") = True Then
                ' Only children flagged as assemblies are looked up for their type, and those
                ' typed "In House" add nothing here.
                If AssyInfo.GetAssemblyType(CStr(DsAssembChildInfo.Tables("AssemblyMaster").Rows(LoopCount - 1).Item("ChildPartNum"))) = "In House" Then
                    Continue For
                End If
            End If
            ' Item cost is multiplied by the quantity used in this assembly.
            ItemCost2 += PurchaseInfo.GetItemCost1(CStr(DsAssembChildInfo.Tables("AssemblyMaster").Rows(LoopCount - 1).Item("ChildPartNum"))) * DsAssembChildInfo.Tables("AssemblyMaster").Rows(LoopCount - 1).Item("Quantity")
            'allow screen updates
            Application.DoEvents()
        Next
        Return ItemCost2
    End Function

    ''' <summary>
    ''' Same query as GetAssemblyPartOnlyCost, but without the in-house filter, so every current
    ''' child, including in-house sub-assemblies, is priced at its item cost.
    ''' </summary>
    Public Function GetAssemblyCost(ByVal AssyNum As String) As Single
        'Purpose is to verify cost entered on Items matches actual cost paid for all parts on a Sub/Assy from inventory issued dates
        'The program pulls all parts from assy and finds all issued dates for assy. Then it goes through purchase table looking for date equal for matches.
        'after finding the date it adds that cost to the total
        'multiplies the part cost times the qty used in assy.
        Dim PurchaseInfo As New PurchaseInfo
        Dim LoopCount As Integer

        'This used to use a datset that was bound to controls then filled that caused datarow change and slowed it down
        Dim ConnectionOpen As New OleDb.OleDbConnection(GlobalS.ConnectionString3)
        Dim CmdAssyChildInfo As New OleDb.OleDbCommand("AssemblyMaster", ConnectionOpen)
        Dim DaAssyChildInfo As New OleDb.OleDbDataAdapter
        Dim DsAssyChildInfo2 As New DataSet

        CmdAssyChildInfo.CommandText = "SELECT PartIsAnAssembly , ParentAssemblyNumber , OutDate , ChildPartNum , Quantity FROM AssemblyMaster WHERE ParentAssemblyNumber  LIKE ?"
        CmdAssyChildInfo.Parameters.AddWithValue("@ParentAssemblyNumber", If(AssyNum, ""))
        DaAssyChildInfo.SelectCommand = CmdAssyChildInfo
        DsAssyChildInfo2.Clear()
        DaAssyChildInfo.Fill(DsAssyChildInfo2, "AssemblyMaster")

        ' An assembly with no child rows costs 0.
        If DsAssyChildInfo2.Tables("AssemblyMaster").Rows.Count = 0 Then Return 0

        Dim ItemCost2 As Single
        ItemCost2 = 0
        'loops thru each part/subassy in assembly and 
        'adds the costs of each part together
        For LoopCount = 1 To DsAssyChildInfo2.Tables("AssemblyMaster").Rows.Count 'the loop counter gets the item info for that array element
            'items that have been transferred to other assemblies have an outdate and therefore are not part of this assembly
            If GlobalS.CheckNull(DsAssyChildInfo2.Tables("AssemblyMaster").Rows(LoopCount - 1).Item("OutDate")) = False Then
            Else
                ItemCost2 += PurchaseInfo.GetItemCost1(CStr(DsAssyChildInfo2.Tables("AssemblyMaster").Rows(LoopCount - 1).Item("ChildPartNum"))) * DsAssyChildInfo2.Tables("AssemblyMaster").Rows(LoopCount - 1).Item("Quantity")
            End If
            'allow screen updates
            Application.DoEvents()
        Next
        Return ItemCost2
    End Function

    ''' <summary>
    ''' Reads the most recent Purchase row for StockNum whose PONum matches 'Assembly', through
    ''' ConnectionString1 rather than the ConnectionString3 used by the other queries here.
    ''' </summary>
    Public Function GetAssyBurdenCost(ByVal StockNum As String) As Single
        Dim ConnectionOpen As New OleDb.OleDbConnection(GlobalS.ConnectionString1)
        Dim CmdPur As New OleDb.OleDbCommand("Purchase", ConnectionOpen)
        Dim DaPur As New OleDb.OleDbDataAdapter
        Dim DsPur As New DataSet
        Dim SqlStr2 As String
        CmdPur.Connection = ConnectionOpen
        SqlStr2 = "'Assembly'"
        ' StockNum is passed as a parameter, while the PONum match is a fixed literal in the
        ' statement. Newest PoDate comes first, so row 0 is the latest.
        CmdPur.CommandText = "SELECT PoDate , StockNum ,TotalCost  , PONum FROM Purchase WHERE StockNum LIKE ? AND PONum LIKE " & SqlStr2 & " ORDER BY PoDate DESC;"
        CmdPur.Parameters.AddWithValue("@StockNum", If(StockNum, ""))
        DaPur.SelectCommand = CmdPur
        DsPur.Clear()
        DaPur.Fill(DsPur, "Purchase")
        If DsPur.Tables("Purchase").Rows.Count > 0 Then
            Return CSng(DsPur.Tables("Purchase").Rows(0).Item("TotalCost"))
        Else
            ' No matching row returns 0.
            Return 0 ' no labor cost for investment motors
        End If
    End Function

    ''' <summary>
    ''' This works on GlobalS.PurchaseCostDs in memory, so the Purchase table there must already be
    ''' loaded with StockNum, PoDate, PONum and TotalCost.
    ''' </summary>
    Public Function GetAssyBurdenCost1(ByVal StockNum As String) As Single
        Dim FilterString As String
        ' Single quotes in StockNum are doubled so they stay inside the filter literal. LIKE in a
        ' DataTable filter treats * and % as wildcards.
        FilterString = "StockNum LIKE '" & Replace(StockNum, "'", "''") & "'"
        Dim SortString As String
        SortString = "PoDate DESC"
        Dim dataRows() As DataRow
        dataRows = GlobalS.PurchaseCostDs.Tables("Purchase").Select(FilterString, SortString)
        ' An upper bound of -1 means no rows matched.
        If dataRows.GetUpperBound(0) > -1 Then
            ' With more than one row, the newest row whose PONum is "Assembly" wins. If none of
            ' them is, the newest row of any PONum is returned. A single row is returned whatever
            ' its PONum.
            If dataRows.GetUpperBound(0) > 0 Then
                For i As Integer = 0 To dataRows.GetUpperBound(0)
                    If dataRows(i).Item("PONum") = "Assembly" Then
                        Return CSng(dataRows(i).Item("TotalCost"))
                    End If
                Next
            End If
            'only one item use
            Return CSng(dataRows(0).Item("TotalCost"))
        Else
            Return 0 ' no labor cost for investment motors
        End If
    End Function

    ''' <summary>
    ''' Same selection rules as GetAssyBurdenCost1, but it returns UnitCost instead of TotalCost.
    ''' </summary>
    Public Function GetAssyBurdenCostNoLabor(ByVal StockNum As String) As Single
        Dim FilterString As String
        FilterString = "StockNum LIKE '" & Replace(StockNum, "'", "''") & "'"
        Dim SortString As String
        SortString = "PoDate DESC"
        Dim dataRows() As DataRow
        dataRows = GlobalS.PurchaseCostDs.Tables("Purchase").Select(FilterString, SortString)
        ' An upper bound of -1 means no rows matched, and 0 is returned.
        If dataRows.GetUpperBound(0) > -1 Then
            If dataRows.GetUpperBound(0) > 0 Then
                For i As Integer = 0 To dataRows.GetUpperBound(0)
                    If dataRows(i).Item("PONum") = "Assembly" Then
                        Return CSng(dataRows(i).Item("UnitCost"))
                    End If
                Next
            End If
            'only one item use
            Return CSng(dataRows(0).Item("UnitCost"))
        Else
            Return 0 ' no labor cost for investment motors
        End If
    End Function

End Class

End Namespace
