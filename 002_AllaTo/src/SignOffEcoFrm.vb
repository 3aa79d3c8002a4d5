' Shows the change items of the ECO in GlobalEcoNumber for assembly GlobalAssemblyStockNum and
' applies them to the released B.O.M. Load reads the ECO control row and its change items, binds
' the items to DBGrid1, and shows details for the current grid row. When
' EcoControlRevUpperLevelsFlag is 1, Load also builds the list of higher assemblies through
' FindWhereUsed. ProcessCmd_Click checks the password and asks for confirmation, then snapshots
' the released records, writes the header changes, applies each part change, recalculates levels
' and cost, raises numeric revisions of the listed upper assemblies and closes the ECO.
' DoNotExecFlag and IsInitializing keep the selection handlers idle while code fills or selects
' list and grid items.
Option Strict Off
Option Explicit On

Imports AllaTo.PRIDANIA
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb

Friend Class SignOffEcoFrm
    Inherits System.Windows.Forms.Form

#Region "Upgrade Support "
    ''' <summary>
    ''' Shared default instance of the form. DefInstance creates it on demand, and the constructor
    ''' registers it.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As SignOffEcoFrm
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Returns the default instance and creates a new form when none exists or the last one was
    ''' disposed. The setter replaces the stored instance directly, so a disposed form can be
    ''' assigned.
    ''' </summary>
    Public Shared Property DefInstance() As SignOffEcoFrm
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                ' The flag is raised around New so that the constructor stores the instance it is
                ' building as the default one.
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New SignOffEcoFrm()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As SignOffEcoFrm)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region
    'Active Image.
    Private Image As VIC.ViewImage = New VIC.ViewImage
    ''' <summary>
    ''' Stays True from construction until the end of Load. UpperLevelLst_SelectedIndexChanged reads
    ''' this value through DefInstance to ignore selections made while the form is loading.
    ''' </summary>
    Private m_IsInitializing As Boolean = True
    ''' <summary>
    ''' One row per change item, from table "ECOChangeItems". The grid, ProcessCmd_Click and the
    ''' row-detail lookups all read this one set.
    ''' </summary>
    Private ECOChangeItemsDS As DataSet
    Private EcoControlDs As DataSet
    ''' <summary>
    ''' Kept parallel to UpperLevelLst. Index i holds the part description and revision of list item
    ''' i, so a SelectedIndex can be used directly as the array index.
    ''' </summary>
    Dim WareUsedNameAry() As String
    Dim RevLevelAry() As String

    ''' <summary>
    ''' Registers this form as the default instance when DefInstance is creating it, or when it is
    ''' the first form of the type the program starts from. Otherwise an existing default instance
    ''' is left in place.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' Any exception from the entry-point check is swallowed, and the form is then
                ' simply not registered as the default.
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Read by the selection handler through DefInstance, not through Me. The two coincide only
    ''' when this form is the default instance.
    ''' </summary>
    Public Property IsInitializing() As Boolean
        Get
            IsInitializing = m_IsInitializing
        End Get
        Set(ByVal Value As Boolean)
            m_IsInitializing = Value
        End Set
    End Property

    ''' <summary>
    ''' The order of work is: employees into the manager combo, then both ECO data sets, then the
    ''' grid, then the header labels. After that come the where-used list and the details of the
    ''' current grid row. Each label is set only when its source field is non-null, so a null field
    ''' keeps the label's designer text.
    ''' </summary>
    Private Sub SignOffEcoFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim tempEmployeeInfo As VIC.EmployeeInfo = New VIC.EmployeeInfo
        Dim tempAssemblyInfo As VIC.AssemblyInfo = New VIC.AssemblyInfo
        Dim tempInventoryInfo As VIC.InventoryInfo = New VIC.InventoryInfo
        Dim tempECOInfo As VIC.ECOInfo = New VIC.ECOInfo
        Dim tempDataSet As DataSet 'Creates a Dummy Dataset


        tempDataSet = tempEmployeeInfo.GetInfo() 'Gets Employee List

        'This tells me to add a white Space for empty Project Mgrs.
        ProjectMgrCmb.Items.Add("")
        Dim counter As Integer
        ' Names are added in data-set row order after the blank first entry. Index 0 of the combo
        ' is therefore always the empty choice.
        For counter = 1 To (tempDataSet.Tables("Employee").Rows.Count)
            ProjectMgrCmb.Items.Add(tempDataSet.Tables("Employee").Rows(counter - 1).Item("Name"))
        Next
        '************************************************************************************************
        ECOChangeItemsDS = tempECOInfo.ECOChangeItemsInfo(GlobalEcoNumber)
        EcoControlDs = tempECOInfo.GetInfo(GlobalEcoNumber)


        ' SetupGrid binds to ECOChangeItemsDS, so it must run after that set is loaded above.
        Call SetupGrid()


        EcoNumLbl.Text = GlobalEcoNumber
        AssemblyNumLbl.Text = GlobalAssemblyStockNum
        AssemblyNameLbl.Text = tempAssemblyInfo.GetAssemblyName1(GlobalAssemblyStockNum)

        ' Only row 0 of ECOControl is used. With no row, every ECO header label keeps its designer
        ' text.
        If EcoControlDs.Tables("ECOControl").Rows.Count > 0 Then
            If Not CheckNull(EcoControlDs.Tables("ECOControl").Rows(0).Item("PreparedBy")) Then
                OriginatorLbl.Text = EcoControlDs.Tables("ECOControl").Rows(0).Item("PreparedBy")
            End If
            If Not CheckNull(EcoControlDs.Tables("ECOControl").Rows(0).Item("DateCreated")) Then
                EcoDateCreatedLbl.Text = Format(EcoControlDs.Tables("ECOControl").Rows(0).Item("DateCreated"), ComputerDateFormat)
            End If
            If Not CheckNull(EcoControlDs.Tables("ECOControl").Rows(0).Item("PrevRevLevel")) Then
                PreviousRevLbl.Text = Trim(EcoControlDs.Tables("ECOControl").Rows(0).Item("PrevRevLevel"))
            End If
            If Not CheckNull(EcoControlDs.Tables("ECOControl").Rows(0).Item("NewRevLevel")) Then
                NewRevLbl.Text = Trim(EcoControlDs.Tables("ECOControl").Rows(0).Item("NewRevLevel"))
            End If
            If Not CheckNull(EcoControlDs.Tables("ECOControl").Rows(0).Item("EffectitvityDate")) Then
                EffectitivityDateLbl.Text = Format(EcoControlDs.Tables("ECOControl").Rows(0).Item("EffectitvityDate"), ComputerDateFormat)
            End If
        End If


        Image.FindImage(Image1, GlobalAssemblyStockNum)
        ' When FindWhereUsed sets UpperLevelLst.SelectedIndex to 0 during Load, IsInitializing is
        ' still True if this form is the default instance. The upper-level name and revision
        ' labels are then left unfilled until the user picks an entry.
        If EcoControlRevUpperLevelsFlag = 1 Then
            Call FindWhereUsed(GlobalAssemblyStockNum, UpperLevelLst)
            CautionFrame.Visible = True
        End If

        ' Column 1 of DBGrid1 is StockNum, following the column order added in SetupGrid. That
        ' stock number drives the inventory lookup, the child revision and the part image.
        If DBGrid1.CurrentRowIndex > -1 Then
            tempDataSet = tempInventoryInfo.GetInfo(DBGrid1(DBGrid1.CurrentRowIndex, 1))
            If tempDataSet.Tables("Inventory").Rows.Count > 0 Then
                If Not CheckNull(tempDataSet.Tables("Inventory").Rows(0).Item("ManfPartNum")) Then
                    ManfPartNumLbl.Text = Trim(tempDataSet.Tables("Inventory").Rows(0).Item("ManfPartNum"))
                End If
                If Not CheckNull(tempDataSet.Tables("Inventory").Rows(0).Item("ManfName")) Then
                    ManfNameLbl.Text = Trim(tempDataSet.Tables("Inventory").Rows(0).Item("ManfName"))
                End If
                If Not CheckNull(tempDataSet.Tables("Inventory").Rows(0).Item("PartDescription")) Then
                    PartNameLbl.Text = Trim(tempDataSet.Tables("Inventory").Rows(0).Item("PartDescription"))
                End If
                If Not CheckNull(tempDataSet.Tables("Inventory").Rows(0).Item("Category")) Then
                    CategoryLbl.Text = Trim(tempDataSet.Tables("Inventory").Rows(0).Item("Category"))
                End If
                If Not CheckNull(tempDataSet.Tables("Inventory").Rows(0).Item("PartDateCode")) Then
                    PartDateCodeLbl.Text = Trim(tempDataSet.Tables("Inventory").Rows(0).Item("PartDateCode"))
                End If
            End If
            RevLvlLbl.Text = tempAssemblyInfo.GetChildPartNumberRevision(GlobalAssemblyStockNum, DBGrid1(DBGrid1.CurrentRowIndex, 1)) 'sets the Revision
            Image.FindImage(Image2, DBGrid1(DBGrid1.CurrentRowIndex, 1))
        End If
        ' This is cleared last so that every selection change raised during Load is ignored by the
        ' handler that checks it.
        DefInstance.IsInitializing = False
    End Sub

    ''' <summary>
    ''' Walks up to 15 where-used levels in LevelList(0) to LevelList(14), starting from the
    ''' assemblies that use Number. It then fills DestList either with the direct users only (flag
    ''' 0) or with all levels interleaved (flag 1). Afterwards it looks up a description and
    ''' revision for each DestList entry and stores them in WareUsedNameAry and RevLevelAry under
    ''' the same index.
    ''' </summary>
    Public Sub FindWhereUsed(ByVal Number As String, ByRef DestList As System.Windows.Forms.ListBox)
        Dim tempAssemblyInfo As VIC.AssemblyInfo = New VIC.AssemblyInfo
        Dim tempDataSet As DataSet
        Dim tempInventoryInfo As VIC.InventoryInfo = New VIC.InventoryInfo
        Dim tempPurchaseInfo As VIC.PurchaseInfo = New VIC.PurchaseInfo

        Dim StockNumber As String
        Dim Revlevel As String
        Dim LvlCount As Integer
        Dim ListCount As Integer

        Cursor = System.Windows.Forms.Cursors.WaitCursor

        'A temp holding list is filled first
        Call tempAssemblyInfo.FindWhereUsedFillListBox(Number, LevelList(0))
        ' Each pass feeds every entry of level n back into FindWhereUsedFillListBox, with level
        ' n+1 as the target. LvlCount stops at 13 because the last pass writes into LevelList(14),
        ' the highest list drained below.
        LvlCount = 0
        Do While LvlCount <= 13
            For ListCount = 1 To LevelList(LvlCount).Items.Count
                Call tempAssemblyInfo.FindWhereUsedFillListBox(LevelList(LvlCount).Items(ListCount - 1), LevelList(LvlCount + 1))
            Next
            LvlCount = LvlCount + 1
        Loop

        DestList.Items.Clear()
        ' Flag 0 copies only LevelList(0), the assemblies that use Number directly. The higher
        ' levels stay in their lists.
        If EcoControlRevUpperLevelsFlag = 0 Then
            For ListCount = 1 To LevelList(0).Items.Count
                DestList.Items.Add(LevelList(0).Items(ListCount - 1))
                WhatTypeOfLevelsLbl.Text = "Sub Assemblies Used In"
            Next
        End If

        ' Worked example: LevelList(0) = {A, B} and LevelList(1) = {C}. Pass one adds C, A and a
        ' separator, and pass two adds B and a separator. All lists are then empty, so the result
        ' is C, A, ----, B, ----. The level lists end up drained.
        If EcoControlRevUpperLevelsFlag = 1 Then
            DestList.Items.Clear()
            ' Each pass takes the first entry of every non-empty level, highest level first, and
            ' then writes a separator line. Passes stop once every level is empty.
            Do While 1 = 1
                ' moves the Entry from LevelList to DestList.
                For LvlCount = 14 To 0 Step -1
                    If LevelList(LvlCount).Items.Count > 0 Then
                        DestList.Items.Add(LevelList(LvlCount).Items(0))
                        LevelList(LvlCount).Items.RemoveAt(0)
                    End If
                Next LvlCount
                ' The separator is a real list item. It is looked up as a stock number below and
                ' appears in UpperLevelLst, which ProcessCmd_Click later walks.
                DestList.Items.Add("------------")
                For LvlCount = 0 To 14
                    If LevelList(LvlCount).Items.Count > 0 Then Continue Do
                Next LvlCount
                Exit Do
            Loop
            WhatTypeOfLevelsLbl.Text = "Upper Level Assemblies"
        End If
        '**********************************************************************************************

        If DestList.Items.Count > 0 Then
            ' The upper bound equals Items.Count, so each array has one slot more than the list.
            ' Slots with no inventory row or a null description stay Nothing, which the selection
            ' handler treats as empty after Trim.
            ReDim WareUsedNameAry(DestList.Items.Count)
            ReDim RevLevelAry(DestList.Items.Count)

            For ListCount = 1 To DestList.Items.Count
                ' DoNotExecFlag is shared state. While it is True, DBGrid1_CurrentCellChanged and
                ' the upper-level selection handler return at once.
                DoNotExecFlag = True
                StockNumber = DestList.Items.Item(ListCount - 1)
                tempDataSet = tempInventoryInfo.GetInfo(StockNumber)
                If tempDataSet.Tables("Inventory").Rows.Count > 0 Then
                    If Not CheckNull(tempDataSet.Tables("Inventory").Rows(0).Item("PartDescription")) Then
                        WareUsedNameAry(ListCount - 1) = tempDataSet.Tables("Inventory").Rows(0).Item("PartDescription")
                    End If
                    Revlevel = tempAssemblyInfo.GetAssemblyRevision(StockNumber)
                    If Len(Trim(Revlevel)) > 0 Then
                        RevLevelAry(ListCount - 1) = Trim(Revlevel)
                    End If
                End If
            Next
            DestList.Visible = True
            UpperLevelsFrame.Visible = True
            DoNotExecFlag = False
            ' The flag is already False here, so this selection reaches the handler. The handler
            ' still exits if IsInitializing is True.
            DestList.SelectedIndex = 0
        Else
            ' With no where-used entries, the upper-level image, labels and frame are cleared and
            ' hidden.
            Image3.Visible = False
            CurrentUpperLevelRevLbl.Text = ""
            UpperLevelNameLbl.Text = ""
            UpperLevelsFrame.Visible = False
        End If

        Cursor = System.Windows.Forms.Cursors.Default

    End Sub

    ''' <summary>
    ''' Applies the ECO in a fixed order. Released snapshot, header changes, part changes, level and
    ''' cost recalculation, upper-level revision bumps, then closing the ECO. Any failed check or
    ''' declined confirmation exits before the first write, and after that point there is no further
    ''' exit or rollback in this method.
    ''' </summary>
    Private Sub ProcessCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ProcessCmd.Click
        Dim tempECOInfo As VIC.ECOInfo = New VIC.ECOInfo
        Dim tempAssemblyInfo As VIC.AssemblyInfo = New VIC.AssemblyInfo
        Dim tempAssemblyCostInfo As VIC.AssemblyCostInfo = New VIC.AssemblyCostInfo
        Dim UpperLevelStockNum As String
        Dim counter As Integer
        Dim NewLastItemNumber As Integer
        Dim tempDataSet As DataSet
        Dim SignOff As String
        Dim Qty As String
        Dim RefDes As String
        Dim Units As String
        Dim ItemRev As String
        Dim Response As MsgBoxResult
        Dim AssemblyType As String
        Dim Preparedby As String
        Dim DropShip As Boolean
        Dim NewRevNum As String
        Dim Laborhrs As Single
        Dim OffsetDays As Integer
        Dim UpperRevNum As String
        Dim NonNumericFound As Boolean = False
        Dim MessageToUser As String
        Dim NonNumericRevNumCounter As Integer = 0
        Dim NonNumericList() As String

        ' With no change items there is nothing to apply, and the ECO is not closed.
        If ECOChangeItemsDS.Tables("ECOChangeItems").Rows.Count = 0 Then
            Exit Sub
        End If

        'First we will see if there is a password on Entry.
        If UCase(GlobalPassword) <> SP Then
            ' A null ECOSignOffPasswordW means nobody except the user matching SP may sign off. A
            ' non-null one must match PasswordTxt, compared without regard to case.
            If Not CheckNull(RightsDs.Tables("Passwords").Rows(0).Item("ECOSignOffPasswordW")) Then
                'First we will see if there is a password on Entry.
                If UCase(PasswordTxt.Text) <> UCase(RightsDs.Tables("Passwords").Rows(0).Item("ECOSignOffPasswordW")) Then
                    Response = MsgBox("Incorrect Password", MsgBoxStyle.Critical, "Password Required")
                    Exit Sub
                End If
            Else
                Response = MsgBox("You do not have Permissions for this function", MsgBoxStyle.Critical, "Password Required")
                Exit Sub
            End If
        End If

        ' The project manager is required because CloseECO records ProjectMgrCmb.Text. The blank
        ' first combo entry fails this check.
        If Len(Trim(ProjectMgrCmb.Text)) = 0 Then
            Response = MsgBox("Select a Project Manager", MsgBoxStyle.Critical, "Information Required")
            ProjectMgrCmb.Focus()
            Exit Sub
        End If

        ' Both prompts default to the negative button, so pressing Enter twice does not apply the
        ' changes.
        Response = MsgBox("Ok to Apply Changes to the Released B.O.M", MsgBoxStyle.OkCancel Or MsgBoxStyle.DefaultButton2, "Confirmation Required")
        If Response <> MsgBoxResult.Ok Then Exit Sub

        Response = MsgBox("Are you Sure", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Last Chance")
        If Response <> MsgBoxResult.Yes Then Exit Sub

        ' These controls stay disabled for the rest of this form's life, so the ECO can only be
        ' processed once per form instance.
        ProcessCmd.Text = "Wait"
        ProcessCmd.Enabled = False
        ProjectMgrCmb.Enabled = False
        UpperLevelLst.Enabled = False
        DBGrid1.Enabled = False


        ' The starting header values come from row 0 of ECOControl. The Chng rows in the change
        ' items can then override them.
        If Not CheckNull(EcoControlDs.Tables("ECOControl").Rows(0).Item("PreparedBy")) Then
            Preparedby = EcoControlDs.Tables("ECOControl").Rows(0).Item("PreparedBy")
        Else
            Preparedby = ""
        End If
        Laborhrs = EcoControlDs.Tables("ECOControl").Rows(0).Item("LaborHrs")

        If Not CheckNull(EcoControlDs.Tables("ECOControl").Rows(0).Item("AssemblyType")) Then
            AssemblyType = EcoControlDs.Tables("ECOControl").Rows(0).Item("AssemblyType")
        Else
            AssemblyType = ""
        End If

        OffsetDays = EcoControlDs.Tables("ECOControl").Rows(0).Item("OffsetDays")
        DropShip = EcoControlDs.Tables("ECOControl").Rows(0).Item("DropShip")
        ' NewLastItemNum is written to the assembly unchanged by UpdateLastItemNum below.
        NewLastItemNumber = EcoControlDs.Tables("ECOControl").Rows(0).Item("NewLastItemNum")

        tempDataSet = tempAssemblyInfo.GetAssemblyName(GlobalAssemblyStockNum)

        '*********************************************************************************************
        '  This First thing that has to happen is it Creates the Released Tables 
        '  This Creates the Released BillOfMaterials and AssemblyName Records
        '*********************************************************************************************
        tempECOInfo.CreateReleasedAssemblyNameInfo(GlobalAssemblyStockNum, PreviousRevLbl.Text)

        ' Both released snapshots are taken under PreviousRevLbl.Text before any assembly data is
        ' changed. This way they capture the bill as it was before this ECO.
        tempECOInfo.CreateReleasedAssemblyMasterInfo(GlobalAssemblyStockNum, PreviousRevLbl.Text, ProgressBar1)

        '*********************************************************************************************
        'Now it goes through the ChangeItems Array and gets the New Assembly Name Changes
        '*********************************************************************************************
        For counter = 1 To ECOChangeItemsDS.Tables("ECOChangeItems").Rows.Count
            ' For each Chng function the last matching row wins. Example: two "Chng Labor Hrs"
            ' rows with 2.5 and then 3 leave Laborhrs at 3. Rows for other functions leave these
            ' values alone.
            If ECOChangeItemsDS.Tables("ECOChangeItems").Rows(counter - 1).Item("Function") = "Chng Labor Hrs" Then Laborhrs = ECOChangeItemsDS.Tables("ECOChangeItems").Rows(counter - 1).Item("LaborHrs")
            If ECOChangeItemsDS.Tables("ECOChangeItems").Rows(counter - 1).Item("Function") = "Chng Offset Day" Then OffsetDays = ECOChangeItemsDS.Tables("ECOChangeItems").Rows(counter - 1).Item("OffsetDays")
            If ECOChangeItemsDS.Tables("ECOChangeItems").Rows(counter - 1).Item("Function") = "Chng Drop Ship" Then DropShip = ECOChangeItemsDS.Tables("ECOChangeItems").Rows(counter - 1).Item("DropShip")
            If ECOChangeItemsDS.Tables("ECOChangeItems").Rows(counter - 1).Item("Function") = "Chng Assy Type" Then
                If Not CheckNull(ECOChangeItemsDS.Tables("ECOChangeItems").Rows(counter - 1).Item("AssemblyType")) Then
                    AssemblyType = ECOChangeItemsDS.Tables("ECOChangeItems").Rows(counter - 1).Item("AssemblyType")
                End If
            End If
        Next
        '*********************************************************************************************

        '*********************************************************************************************
        'This actually Writes the changes to the AssemblyNameTable (One Stop)
        '*********************************************************************************************
        tempAssemblyInfo.UpdateRevNumAndLaborHrs(GlobalAssemblyStockNum, NewRevLbl.Text, Laborhrs, Preparedby, OffsetDays, DropShip)
        ' AssemblyType goes through ChangeAssemblyNameData, apart from the revision, hours, offset
        ' and drop-ship values written just above.
        tempAssemblyInfo.ChangeAssemblyNameData(GlobalAssemblyStockNum, AssemblyType, "AssemblyType")
        tempAssemblyInfo.UpdateLastItemNum(GlobalAssemblyStockNum, NewLastItemNumber)

        '*********************************************************************************************
        'Now it goes through the ChangeItems Array and applies the part changes
        '*********************************************************************************************
        ProgressBar1.Visible = True
        ' Maximum equals the row count and Value runs from 1 to that count, so the bar reaches
        ' full on the last row.
        ProgressBar1.Maximum = ECOChangeItemsDS.Tables("ECOChangeItems").Rows.Count
        For counter = 1 To ECOChangeItemsDS.Tables("ECOChangeItems").Rows.Count
            ProgressBar1.Value = counter

            If Not CheckNull(ECOChangeItemsDS.Tables("ECOChangeItems").Rows(counter - 1).Item("Units")) Then
                Units = ECOChangeItemsDS.Tables("ECOChangeItems").Rows(counter - 1).Item("Units")
            Else
                Units = ""
            End If
            If Not CheckNull(ECOChangeItemsDS.Tables("ECOChangeItems").Rows(counter - 1).Item("Qty")) Then
                Qty = ECOChangeItemsDS.Tables("ECOChangeItems").Rows(counter - 1).Item("Qty")
            Else
                Qty = ""
            End If
            If Not CheckNull(ECOChangeItemsDS.Tables("ECOChangeItems").Rows(counter - 1).Item("RefDes")) Then
                RefDes = ECOChangeItemsDS.Tables("ECOChangeItems").Rows(counter - 1).Item("RefDes")
            Else
                RefDes = ""
            End If
            If Not CheckNull(ECOChangeItemsDS.Tables("ECOChangeItems").Rows(counter - 1).Item("ItemNum")) Then
                ' The change item's ItemNum is held in SignOff and passed on as the item number
                ' for Add and Edit. A null value becomes an empty string.
                SignOff = ECOChangeItemsDS.Tables("ECOChangeItems").Rows(counter - 1).Item("ItemNum")
            Else
                SignOff = ""
            End If
            If Not CheckNull(ECOChangeItemsDS.Tables("ECOChangeItems").Rows(counter - 1).Item("ItemRev")) Then
                ItemRev = ECOChangeItemsDS.Tables("ECOChangeItems").Rows(counter - 1).Item("ItemRev")
            Else
                ItemRev = ""
            End If

            ' Only Add, Edit, Delete and Rev Change rows touch parts. Rows with the Chng functions
            ' were handled above and do nothing in this loop.
            If ECOChangeItemsDS.Tables("ECOChangeItems").Rows(counter - 1).Item("Function") = "Add" Then
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                tempAssemblyInfo.AddAssemblyPart(GlobalAssemblyStockNum, ECOChangeItemsDS.Tables("ECOChangeItems").Rows(counter - 1).Item("StockNum"), Units, Qty, RefDes, SignOff, ItemRev)
            End If

            If ECOChangeItemsDS.Tables("ECOChangeItems").Rows(counter - 1).Item("Function") = "Edit" Then
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                tempAssemblyInfo.EditAssemblyPart(GlobalAssemblyStockNum, ECOChangeItemsDS.Tables("ECOChangeItems").Rows(counter - 1).Item("StockNum"), Units, Qty, RefDes, SignOff, Preparedby, ItemRev)
            End If

            If ECOChangeItemsDS.Tables("ECOChangeItems").Rows(counter - 1).Item("Function") = "Delete" Then
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                tempAssemblyInfo.RemoveAssemblyPart(GlobalAssemblyStockNum, ECOChangeItemsDS.Tables("ECOChangeItems").Rows(counter - 1).Item("StockNum"), Preparedby)
            End If

            If ECOChangeItemsDS.Tables("ECOChangeItems").Rows(counter - 1).Item("Function") = "Rev Change" Then
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                tempAssemblyInfo.EditAssemblyPartRev(GlobalAssemblyStockNum, ECOChangeItemsDS.Tables("ECOChangeItems").Rows(counter - 1).Item("StockNum"), Preparedby, ItemRev)
            End If
        Next
        '*********************************************************************************************
        tempAssemblyInfo.CalcLevels(GlobalAssemblyStockNum)
        ' Levels are recalculated for the assembly first, then across all levels, and the complete
        ' cost is rebuilt last from the changed bill.
        Call ReCalcAllLevel(GlobalAssemblyStockNum)
        'Resets all Release Costs of the Changed Assembly
        tempAssemblyCostInfo.GetAssemblyCompleteCost(GlobalAssemblyStockNum, ProgressBar1)
        ProgressBar1.Visible = False

        'This sets the top Level Assys to Current Rev

        If EcoControlRevUpperLevelsFlag = 1 Then
            ' The upper-level entries are the ones FindWhereUsed placed in UpperLevelLst during
            ' Load, separators included. An entry with no AssemblyName row is skipped.
            If UpperLevelLst.Items.Count > 0 Then
                ' This keeps the selection handler idle while the list is read, until the final
                ' SelectedIndex reset below.
                DoNotExecFlag = True
                For counter = 1 To UpperLevelLst.Items.Count
                    UpperLevelStockNum = UpperLevelLst.Items(counter - 1)
                    tempDataSet = tempAssemblyInfo.GetAssemblyName(UpperLevelStockNum)
                    If tempDataSet.Tables("AssemblyName").Rows.Count > 0 Then
                        If Not CheckNull(tempDataSet.Tables("AssemblyName").Rows(0).Item("RevNum")) Then
                            UpperRevNum = tempDataSet.Tables("AssemblyName").Rows(0).Item("RevNum")
                        Else
                            UpperRevNum = ""
                        End If
                        Laborhrs = tempDataSet.Tables("AssemblyName").Rows(0).Item("LaborHrs")
                        OffsetDays = tempDataSet.Tables("AssemblyName").Rows(0).Item("OffsetDays")
                        DropShip = tempDataSet.Tables("AssemblyName").Rows(0).Item("DropShip")
                        ' A numeric revision is raised by one, for example "7" becomes "8". The
                        ' assembly's current labor hours, offset days and drop-ship value are
                        ' written back with it. A non-numeric revision is left unchanged and
                        ' reported instead.
                        If IsNumeric((UpperRevNum)) Then
                            NewRevNum = CStr(CInt(UpperRevNum) + 1)
                            tempAssemblyInfo.UpdateRevNumAndLaborHrs(UpperLevelStockNum, NewRevNum, Laborhrs, Preparedby, OffsetDays, DropShip)
                        Else
                            'Writes the Upper Level Assy Stock Number to the Array
                            NonNumericRevNumCounter = NonNumericRevNumCounter + 1
                            NonNumericFound = True
                            ' Entries are stored from index 1 upward and index 0 stays unused.
                            ' That is why the message loop below runs from 1 to UBound.
                            ReDim Preserve NonNumericList(NonNumericRevNumCounter)
                            NonNumericList(NonNumericRevNumCounter) = UpperLevelStockNum
                        End If
                    End If
                Next
                DoNotExecFlag = False
                UpperLevelLst.SelectedIndex = 0
            End If

            If NonNumericFound = True Then
                MessageToUser = "The Following Assembly Revision Were NOT Changed" + Chr(13) + Chr(13)
                ' Each assembly with a non-numeric revision goes on its own line after the
                ' heading, and the reason follows at the end.
                For counter = 1 To UBound(NonNumericList)
                    MessageToUser = MessageToUser & NonNumericList(counter) & Chr(13)
                Next
                MessageToUser = MessageToUser & Chr(13) & "Non Numeric Revision Found"
                Response = MsgBox(MessageToUser, MsgBoxStyle.Critical, "Write These Numbers Down")
            End If
        End If


        'Close's the ECO Number
        tempECOInfo.CloseECO(EcoNumLbl.Text, Format(Now, ComputerDateFormat), ProjectMgrCmb.Text)

        ' EcoForm's labels are updated to match what CloseECO stored, using the same date format
        ' and the same Now.
        EcoForm.EcoDateClosedLbl.Text = Format(Now, ComputerDateFormat)
        EcoForm.EcoStatusLbl.Text = "Closed"

        ' The button stays disabled with its final text, and the wait cursor set earlier is
        ' restored.
        ProcessCmd.Enabled = False
        ProcessCmd.Text = "All Done"
        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

    ''' <summary>
    ''' Shows the description, revision and image of the selected upper-level assembly, taken from
    ''' the arrays FindWhereUsed filled. It does nothing during load, with no selection, or while
    ''' DoNotExecFlag is set.
    ''' </summary>
    Private Sub UpperLevelLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UpperLevelLst.SelectedIndexChanged
        If DefInstance.IsInitializing Then Exit Sub
        If UpperLevelLst.SelectedIndex = -1 Then Exit Sub
        If DoNotExecFlag = True Then Exit Sub


        If UpperLevelLst.Items.Count > 0 Then
            ' SelectedIndex indexes WareUsedNameAry and RevLevelAry directly, because both were
            ' filled in list order.
            If Len(Trim(WareUsedNameAry(UpperLevelLst.SelectedIndex))) > 0 Then
                UpperLevelNameLbl.Text = WareUsedNameAry(UpperLevelLst.SelectedIndex)
            Else
                UpperLevelNameLbl.Text = ""
            End If

            If Len(Trim(RevLevelAry(UpperLevelLst.SelectedIndex))) > 0 Then
                CurrentUpperLevelRevLbl.Text = RevLevelAry(UpperLevelLst.SelectedIndex)
            Else
                CurrentUpperLevelRevLbl.Text = ""
            End If
            'finds jpg
            Image.FindImage(Image3, UpperLevelLst.Text)
        Else
            Image3.Visible = False
            CurrentUpperLevelRevLbl.Text = ""
            UpperLevelNameLbl.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' The form is disposed on close. DefInstance will then build a fresh form the next time it is
    ''' read.
    ''' </summary>
    Private Sub SignOffEcoFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Dispose()
    End Sub

    ''' <summary>
    ''' Builds a table style for the "ECOChangeItems" table with read-only text columns, then binds
    ''' DBGrid1 to that table.
    ''' </summary>
    Private Sub SetupGrid()
        ' Create grid table style.
        Dim gridTableStyle As New DataGridTableStyle

        'Sets the table to appear
        gridTableStyle.MappingName = "ECOChangeItems"
        ' CurrentAlternatingBackColor is taken as a color name for Color.FromName.
        gridTableStyle.AlternatingBackColor = Color.FromName(CurrentAlternatingBackColor)

        Dim ItemNumber As New DataGridTextBoxColumn
        Dim StockNumberCol As New DataGridTextBoxColumn
        Dim FunctionCol As New DataGridTextBoxColumn
        Dim RefDesCol As New DataGridTextBoxColumn
        Dim StockQtyCol As New DataGridTextBoxColumn
        Dim PartNameCol As New DataGridTextBoxColumn
        Dim UnitsCol As New DataGridTextBoxColumn
        Dim ItemRevCol As New DataGridTextBoxColumn

        With ItemNumber
            .MappingName = "ItemNum"
            .HeaderText = "Item #"
            .Width = 40
            .Alignment = HorizontalAlignment.Right
            .NullText = ""
            .TextBox.Enabled = False '<- so dumb you have to do this to .TextBox property 
        End With

        With StockNumberCol
            .MappingName = "StockNum"
            .HeaderText = "Stock #"
            .Width = 125
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False '<- so dumb you have to do this to .TextBox property 
        End With

        With FunctionCol
            .MappingName = "Function"
            .HeaderText = "Function"
            .Width = 65
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False '<- so dumb you have to do this to .TextBox property 
        End With

        With RefDesCol
            .MappingName = "RefDes"
            .HeaderText = "Ref Des"
            .Width = 260
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False '<- so dumb you have to do this to .TextBox property 
        End With

        With StockQtyCol
            .MappingName = "Qty"
            .HeaderText = "Qty"
            .Width = 50
            .Alignment = HorizontalAlignment.Right
            .NullText = ""
            .TextBox.Enabled = False '<- so dumb you have to do this to .TextBox property 
        End With

        With PartNameCol
            .MappingName = "PartName"
            .HeaderText = ""
            ' Width 0 keeps PartName and Units in the style but hides them on screen.
            .Width = 0
            .Alignment = HorizontalAlignment.Right
            .NullText = ""
            .TextBox.Enabled = False '<- so dumb you have to do this to .TextBox property 
        End With

        With UnitsCol
            .MappingName = "Units"
            .HeaderText = ""
            .Width = 0
            .Alignment = HorizontalAlignment.Right
            .NullText = ""
            .TextBox.Enabled = False '<- so dumb you have to do this to .TextBox property 
        End With

        With ItemRevCol
            .MappingName = "ItemRev"
            .HeaderText = "Item Rev"
            .Width = 55
            .Alignment = HorizontalAlignment.Right
            .NullText = ""
            .TextBox.Enabled = False '<- so dumb you have to do this to .TextBox property 
        End With

        ' The order of these adds sets the column indexes: ItemNum is 0 and StockNum is 1, which
        ' the row-detail lookups read as DBGrid1(row, 1).
        With gridTableStyle.GridColumnStyles
            .Add(ItemNumber)
            .Add(StockNumberCol)
            .Add(FunctionCol)
            .Add(RefDesCol)
            .Add(StockQtyCol)
            .Add(PartNameCol)
            .Add(UnitsCol)
            .Add(ItemRevCol)
        End With

        'Don't allow users to sort the columns
        gridTableStyle.AllowSorting = False

        ' Add grid table style (Make Sure you trap for duplicate to eliminate error).
        Try
            DBGrid1.TableStyles.Add(gridTableStyle)
        Catch ex As Exception
        End Try

        ' Set data source and toggle visibility.
        With DBGrid1
            ' The style only applies because its MappingName matches the name of the bound
            ' DataTable.
            .DataSource = ECOChangeItemsDS.Tables("ECOChangeItems")
            ExpandAllRows(DBGrid1)
            ' NavigateTo is called only when there is at least one row, so an empty ECO shows an
            ' empty grid.
            If ECOChangeItemsDS.Tables("ECOChangeItems").Rows.Count > 0 Then .NavigateTo(0, "ECOChangeItems")
            .Visible = True
        End With

    End Sub


    ''' <summary>
    ''' Refreshes the part details, child revision and part image for the stock number in the new
    ''' current row. It does nothing while DoNotExecFlag is set or when no row is current.
    ''' </summary>
    Private Sub DBGrid1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DBGrid1.CurrentCellChanged

        ' This keeps the handler quiet while ProcessCmd_Click or FindWhereUsed has the shared flag
        ' raised.
        If DoNotExecFlag = True Then Exit Sub

        If DBGrid1.CurrentRowIndex = -1 Then Exit Sub

        Dim tempDataSet As DataSet
        Dim tempInventoryInfo As VIC.InventoryInfo = New VIC.InventoryInfo
        Dim tempAssemblyInfo As VIC.AssemblyInfo = New VIC.AssemblyInfo

        ' Labels are overwritten only for non-null fields. If the new row has no Inventory row, or
        ' a field is null, the value from the previously shown row stays on screen.
        tempDataSet = tempInventoryInfo.GetInfo(DBGrid1(DBGrid1.CurrentRowIndex, 1))
        If tempDataSet.Tables("Inventory").Rows.Count > 0 Then
            If Not CheckNull(tempDataSet.Tables("Inventory").Rows(0).Item("ManfPartNum")) Then
                ManfPartNumLbl.Text = Trim(tempDataSet.Tables("Inventory").Rows(0).Item("ManfPartNum"))
            End If
            If Not CheckNull(tempDataSet.Tables("Inventory").Rows(0).Item("ManfName")) Then
                ManfNameLbl.Text = Trim(tempDataSet.Tables("Inventory").Rows(0).Item("ManfName"))
            End If
            If Not CheckNull(tempDataSet.Tables("Inventory").Rows(0).Item("PartDescription")) Then
                PartNameLbl.Text = Trim(tempDataSet.Tables("Inventory").Rows(0).Item("PartDescription"))
            End If
            If Not CheckNull(tempDataSet.Tables("Inventory").Rows(0).Item("Category")) Then
                CategoryLbl.Text = Trim(tempDataSet.Tables("Inventory").Rows(0).Item("Category"))
            End If
            If Not CheckNull(tempDataSet.Tables("Inventory").Rows(0).Item("PartDateCode")) Then
                PartDateCodeLbl.Text = Trim(tempDataSet.Tables("Inventory").Rows(0).Item("PartDateCode"))
            End If

        End If
        RevLvlLbl.Text = tempAssemblyInfo.GetChildPartNumberRevision(GlobalAssemblyStockNum, DBGrid1(DBGrid1.CurrentRowIndex, 1)) 'sets the Revision
        Image.FindImage(Image2, DBGrid1(DBGrid1.CurrentRowIndex, 1))
    End Sub
    ''' <summary>
    ''' Passes the search number on to a new AssemblyInfo's ReCalcAllLevel. ProcessCmd_Click calls
    ''' this after CalcLevels.
    ''' </summary>
    Public Sub ReCalcAllLevel(ByRef SearchNum As String)
        Dim tempAssemblyInfo As VIC.AssemblyInfo = New VIC.AssemblyInfo
        tempAssemblyInfo.ReCalcAllLevel(SearchNum)
    End Sub

End Class
