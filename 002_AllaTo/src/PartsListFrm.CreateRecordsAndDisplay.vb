' Creates the database records for a new assembly and fills and toggles the parts-list form that
' shows it. Each Create method builds a fresh helper object (AssemblyInfo, InventoryInfo,
' PurchaseInfo, SecondSourceInfo) and passes it the shared Global assembly values, so those
' globals must be set before any of them is called. DispPartsList loads the assembly's rows into
' CurrentPLDS, writes one padded text line per shown row into PartListLst, and fills the parallel
' RevNumAry, StockNumAry, ManfNumAry and CurrentPLNumAry arrays. NeedToClearFlag and
' LastAssyNumber are shared between the display and hide routines, and Infoary is a shared buffer
' that both CreatePurchaseOrderRecord and SetupCategoryAndCompanyName overwrite.
#Region "Imports"
Imports System.Globalization.CultureInfo
Imports RTT = RTBExVB.RichTextBoxExtensions
Imports VB = Microsoft.VisualBasic
Imports System.Data
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports AllaTo.DBTableAdapters
Imports AllaTo.PRIDANIA
Imports System.Globalization.DateTimeFormatInfo
#End Region
Partial Friend Class PartsListFrm

    Inherits System.Windows.Forms.Form
#Region "Declarations"

#End Region
#Region "Default Instance"
    ''' <summary>
    ''' Returns one shared form instance, building a new one when none exists yet or the last one
    ''' was disposed; m_InitializingDefInstance is True only while that constructor runs. The setter
    ''' replaces the cached instance outright.
    ''' </summary>
    Public Shared Property DefInstance() As PartsListFrm
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New PartsListFrm()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As PartsListFrm)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Public Property IsInitializing() As Boolean
        Get
            IsInitializing = m_IsInitializing
        End Get
        Set(ByVal Value As Boolean)
            m_IsInitializing = Value
        End Set
    End Property
#End Region
#Region "Create New Assembly and get ready for CreateNew() from AssemblyInfo Class"
    ''' <summary>
    ''' The assembly master record is written from the same Global values that the inventory,
    ''' purchase and second-source records use, so all of them describe one assembly.
    ''' </summary>
    Public Sub CreateAssemblyRecord()
        Dim AInfo As New AssemblyInfo
        'Create a AssemblyMaster table for this new assembly before creating a assembly partslist
        AInfo.AddAssemblyName(GlobalAssemblyStockNum, GlobalAssemblyName, _
                                   GlobalLaborHrs, GlobalRevLevel, GlobalAssyType, _
                                   CurrentUser, GlobalOffsetDays, GlobalDropShip)
    End Sub

    Public Sub CreateInventoryRecord()
        Dim IInfo As New InventoryInfo
        Dim PInfo As New PurchaseInfo
        Dim SerialFlag As Integer
        ' Turns the Boolean serialized setting into the 1 or 0 that AddNewInventoryItemInfo takes.
        If GlobalAssySerialized = True Then
            SerialFlag = 1
        Else
            SerialFlag = 0
        End If

        ' The assembly stock number is passed twice and the category is fixed to "AssemblyBOM",
        ' the same category SetupCategoryAndCompanyName makes sure exists; the remaining arguments
        ' are fixed defaults such as unit "Each" and zero prices.
        IInfo.AddNewInventoryItemInfo(GlobalAssemblyStockNum, GlobalAssemblyStockNum, GlobalAssyType, GlobalAssemblyName, GlobalRevLevel, _
                                      Format(Today, ComputerDateFormat), "", 0, "AssemblyBOM", 0, 0.0, 0.0, "", "", "", "", "", SerialFlag, _
                                      False, False, 0, "", "", "Each", "Each", 1, "0.00", "0.00", "0.00", "0.00", "0.00", "0.00", _
                                      "", "", "", "", "", "")
        'Add Rev Num to PurchaseMaster field RevNum
        PInfo.SavePurchaseRevNum(GlobalAssemblyStockNum, GlobalRevLevel)
    End Sub
    ''' <summary>
    ''' Writes an "Assembly" purchase total with every amount set to zero.
    ''' </summary>
    Public Sub CreateLastPoItemRecord()
        Dim Pinfo As New PurchaseInfo
        Pinfo.UpdatePOTotal("Assembly", 0.0, 0, 0.0)
    End Sub
    Public Sub CreatePurchaseOrderRecord()
        Dim PInfo As New PurchaseInfo
        Dim SerialFlag As Integer
        If GlobalAssySerialized = True Then
            SerialFlag = 1
        Else
            SerialFlag = 0
        End If

        ' Every slot from 0 to 48 of the shared Infoary is set here, so values left over from
        ' SetupCategoryAndCompanyName in slots 1 to 9 are replaced before the call. The fixed
        ' "01/01/1900" text fills two date slots, while slot 7 takes the current time in
        ' ComputerDateFormat.
        Infoary(0) = "Assembly"
        Infoary(1) = CompanyName1
        Infoary(2) = "01/01/1900"
        Infoary(3) = GlobalAssemblyStockNum
        Infoary(4) = GlobalAssyType
        Infoary(5) = GlobalAssemblyName
        Infoary(6) = GlobalAssemblyStockNum
        Infoary(7) = Format(Now, ComputerDateFormat)
        Infoary(8) = GlobalRevLevel
        Infoary(9) = "0"
        Infoary(10) = CurrentUser
        Infoary(11) = "0"
        Infoary(12) = "0"
        Infoary(13) = "0.0"
        Infoary(14) = ""
        Infoary(15) = "0"
        Infoary(16) = ""
        Infoary(17) = "0"
        Infoary(18) = "0"
        Infoary(19) = "0"
        Infoary(20) = ""
        Infoary(21) = ""
        Infoary(22) = ""
        Infoary(23) = ""
        Infoary(24) = ""
        Infoary(25) = ""
        Infoary(26) = ""
        Infoary(27) = ""
        Infoary(28) = ""
        Infoary(29) = ""
        Infoary(30) = "0"
        Infoary(31) = "0"
        Infoary(32) = ""
        Infoary(33) = "01/01/1900"
        Infoary(34) = "0"
        Infoary(35) = ""
        Infoary(36) = ""
        Infoary(37) = ""
        Infoary(38) = ""
        Infoary(39) = ""
        Infoary(40) = "0"
        Infoary(41) = SerialFlag
        Infoary(42) = ""
        Infoary(43) = ""
        Infoary(44) = "0"
        Infoary(45) = "AssemblyBOM"
        Infoary(46) = ""
        Infoary(47) = "0"
        Infoary(48) = ""

        ' PONum starts at 1 and is handed to AddNewAssyPoInfo along with the filled Infoary.
        Dim PONum As Integer = 1
        PInfo.AddNewAssyPoInfo(Infoary, True, True, PONum)

    End Sub
    Public Sub CreateSecondSourceRecord()
        Dim SInfo As New SecondSourceInfo
        ' Lists the company itself (CompanyName1) as a source for the assembly, with the assembly
        ' stock number used for both part-number arguments and zero for the numeric argument.
        SInfo.AddNewSource(GlobalAssemblyStockNum, GlobalAssemblyStockNum, CompanyName1, "", 0.0, "")
    End Sub
    Public Sub ReCalcAllLevel(ByRef SearchNum As String)
        Dim AInfo As New AssemblyInfo
        AInfo.ReCalcAllLevel(SearchNum)
    End Sub
#End Region
#Region "Fill Assembly Tree"
    ''' <summary>
    ''' AssemblyInfo fills AssyTree for the given number, and ExpandAll then opens every level so
    ''' the whole structure shows at once.
    ''' </summary>
    Public Sub FillAssemblyTree(ByRef AssemblyNumber As String)
        Dim AInfo As New AssemblyInfo
        AInfo.FillAssemblyTree(AssemblyNumber, AssyTree)
        AssyTree.ExpandAll()
    End Sub
#End Region
#Region "Check for Valid Data"
    ''' <summary>
    ''' Checks run in a fixed order (quantity filled in, item number filled in, item number
    ''' numeric), and the first one that fails shows its message, moves focus to that box and
    ''' returns False. Text of only spaces counts as empty because it is trimmed first; the quantity
    ''' is only checked for being non-blank.
    ''' </summary>
    Function CheckForValidData() As Boolean
        Dim Msg As MsgBoxResult
        If Len(Trim(QtyTxt.Text)) < 1 Then
            Msg = MsgBox("Please Enter Qty", MsgBoxStyle.Critical, "Information Needed")
            QtyTxt.Focus()
            Return False
        End If
        If Len(Trim(ItemNumTxt.Text)) < 1 Then
            Msg = MsgBox("Please Enter Item Number", MsgBoxStyle.Critical, "Information Needed")
            ItemNumTxt.Focus()
            Return False
        End If
        If Not IsNumeric(ItemNumTxt.Text) Then
            Msg = MsgBox("Item Number Must be Numeric", MsgBoxStyle.Critical, "Information Needed")
            ItemNumTxt.Focus()
            Return False
        End If
        Return True
    End Function
#End Region
#Region "Clear and Disable Form"
    ''' <summary>
    ''' Resets the assembly header fields and empties the list, leaving the search and tree controls
    ''' as they are.
    ''' </summary>
    Public Sub ClearForm()
        PartListLst.Items.Clear()
        AssyHrsTxt.Text = ""
        AssyRevLevelTxt.Text = ""
        OffsetDaysTxt.Text = ""
        DropShipChk.Checked = False
        ViewDocCmd.Enabled = False
    End Sub
    Public Sub ClearPLForm()
        PartListLst.Items.Clear()
        QtyTxt.Text = ""
        RefDesRTxt.Text = ""
        UnitsLbl.Text = ""
        RevNumTxt.Text = ""
        ManfPartNumLbl.Text = ""
        DateInLbl.Text = ""
        DateOutLbl.Text = ""
        ' Assigning the Integer 0 to Visible converts to False; the routines below use 0 and 1 the
        ' same way.
        Picture2.Visible = 0
    End Sub
    ''' <summary>
    ''' Acts only while NeedToClearFlag is True, which PLFormVisibleTrue sets, so repeated calls
    ''' hide the controls once. It also clears LastAssyNumber, so the next DispPartsList call is not
    ''' matched to the previous assembly.
    ''' </summary>
    Public Sub PLFormVisibleFalse()
        If NeedToClearFlag = True Then
            PartListLst.Visible = 0
            Label1.Visible = 0
            QtyTxt.Visible = 0
            Label3.Visible = 0
            RefDesRTxt.Visible = 0
            Label5.Visible = 0
            ItemNumTxt.Visible = 0
            Label9.Visible = 0
            UnitsLbl.Visible = 0
            Label2.Visible = 0
            RevNumTxt.Visible = 0
            ManfPartNumLbl.Visible = 0
            Picture2.Visible = 0
            HistoryFrame.Visible = 0
            ViewHistoryChk.Visible = 0
            Label10.Visible = 0
            Label11.Visible = 0
            Label12.Visible = 0
            AssyTree.Visible = 0
            NeedToClearFlag = False
            LastAssyNumber = ""
            ViewDocCmd.Enabled = False
        End If
    End Sub
    Public Sub PLFormVisibleTrue()
        PartListLst.Visible = 1
        Label1.Visible = 1
        QtyTxt.Visible = 1
        Label3.Visible = 1
        RefDesRTxt.Visible = 1
        Label5.Visible = 1
        ItemNumTxt.Visible = 1
        Label9.Visible = 1
        UnitsLbl.Visible = 1
        Label2.Visible = 1
        RevNumTxt.Visible = 1
        ManfPartNumLbl.Visible = 1
        HistoryFrame.Visible = 1
        ViewHistoryChk.Visible = 1
        Label10.Visible = 1
        Label11.Visible = 1
        Label12.Visible = 1
        ' The tree stays hidden while either the create or the edit button shows the caption
        ' "Done"; otherwise it is shown with the other controls.
        If CreateNewCmd.Text = "Done" Or EditCmd.Text = "Done" Then
            AssyTree.Visible = 0
        Else
            AssyTree.Visible = 1
        End If
        NeedToClearFlag = True
        ViewDocCmd.Enabled = True
    End Sub
#End Region
    Public Sub DispPartsList(ByRef AssemblyNum As String)
        '*******************************************************
        'This routine will fill the partslist listbox with the
        'Assembly panels partslist.
        '*******************************************************
        Dim PartListVariable As String
        Dim QtyNum As Integer
        Dim ItemNum As String
        Dim ChildPartNumber As String
        Dim AssyInfo As New AssemblyInfo
        Dim RevNum As String
        Dim PurchInfo As New PurchaseInfo
        Dim SpaceNeeded As Integer
        Dim LenSpaceItem As Integer
        Dim LenSpaceChild As Integer
        Dim ManfPartNum As String
        Dim PartDesc As String
        Dim TreeNodeName As String
        Dim LocX As Integer
        ' The wait cursor is restored to Default on both exit paths below.
        Cursor = Cursors.WaitCursor
        '*************************************************************
        'Make sure old PL is all cleaned out.
        '*************************************************************
        PartListLst.Items.Clear()
        QtyTxt.Text = ""
        RefDesRTxt.Text = ""
        ItemNumTxt.Text = ""
        ManfPartNumLbl.Text = ""
        RevNumTxt.Text = ""
        DateInLbl.Text = ""
        DateOutLbl.Text = ""
        '*************************************************************
        'BECAUSE THE ASSEMBLY PARTS IS A SELF JOIN RECORD, SOME LOCAL
        'RECORDSETS CAN NOT BE EMPTY (ASSEMHBLYSMASTER2). SO, IF THIS IS TRUE, THEN
        'WE HAVE REACHED THE END OF THATS ASSEMBLIES PARTSLIST. SO EXIT SUPROUTINE.
        '*************************************************************
        CurrentPLDS = AssyInfo.GetAssyInfo(AssemblyNum, ViewHistoryChk)

        ' With no rows the editing controls are still shown (NeedToClearFlag is set first), but
        ' the progress bar, arrays and LastAssyNumber are left untouched.
        If CurrentPLDS.Tables("AssemblyMaster").Rows.Count = 0 Then
            NeedToClearFlag = True
            PLFormVisibleTrue()
            Picture2.Visible = 0
            Cursor = Cursors.Default
            Exit Sub
        End If
        If CurrentPLDS.Tables("AssemblyMaster").Rows.Count > 0 Then
            ProgressBar1.Maximum = CurrentPLDS.Tables("AssemblyMaster").Rows.Count
        Else
            ProgressBar1.Maximum = 1
        End If
        ProgressBar1.Visible = True
        ' Each array gets upper bound Rows.Count and is filled at index I - 1, the row's position
        ' in the dataset, so an entry can be looked up by dataset row number.
        ReDim RevNumAry(CurrentPLDS.Tables("AssemblyMaster").Rows.Count)
        ReDim StockNumAry(CurrentPLDS.Tables("AssemblyMaster").Rows.Count)
        ReDim ManfNumAry(CurrentPLDS.Tables("AssemblyMaster").Rows.Count)
        ReDim CurrentPLNumAry(CurrentPLDS.Tables("AssemblyMaster").Rows.Count)

        ' The loop counts from 1 so ProgressBar1.Value runs up to its Maximum of Rows.Count; rows
        ' are read at I - 1.
        For I As Integer = 1 To CurrentPLDS.Tables("AssemblyMaster").Rows.Count
            ProgressBar1.Value = I
            ' Whenever CheckNull returns False the column value is used; otherwise a single space
            ' (or an empty string for RevLevel) stands in.
            If CheckNull(CurrentPLDS.Tables("AssemblyMaster").Rows(I - 1)("PartDescription")) = False Then
                PartDesc = CurrentPLDS.Tables("AssemblyMaster").Rows(I - 1)("PartDescription")
            Else
                PartDesc = " "
            End If
            If CheckNull(CurrentPLDS.Tables("AssemblyMaster").Rows(I - 1)("ManfPartNum")) = False Then
                ManfPartNum = CurrentPLDS.Tables("AssemblyMaster").Rows(I - 1)("ManfPartNum")
            Else
                ManfPartNum = " "
            End If
            If CheckNull(CurrentPLDS.Tables("AssemblyMaster").Rows(I - 1)("RevLevel")) = False Then
                RevNum = CurrentPLDS.Tables("AssemblyMaster").Rows(I - 1)("RevLevel")
            Else
                RevNum = ""
            End If
            ' With history hidden, a row whose OutDate is filled is skipped before anything is
            ' stored for it, so it gets neither a list line nor array entries.
            If ViewHistoryChk.CheckState = CheckState.Unchecked Then
                If Not CheckNull(CurrentPLDS.Tables("AssemblyMaster").Rows(I - 1)("OutDate")) Then
                    GoTo NextPart
                End If
            End If
            ManfNumAry(I - 1) = ManfPartNum
            RevNumAry(I - 1) = RevNum
            CurrentPLNumAry(I - 1) = CStr(I)
            If CheckNull(CurrentPLDS.Tables("AssemblyMaster").Rows(I - 1)("ItemNumber")) = False Then
                ItemNum = CurrentPLDS.Tables("AssemblyMaster").Rows(I - 1)("ItemNumber")
            Else
                ItemNum = " "
            End If

            ChildPartNumber = CurrentPLDS.Tables("AssemblyMaster").Rows(I - 1)("ChildPartNum")
            StockNumAry(I - 1) = ChildPartNumber

            ' The item number is right-aligned by leading spaces: 1 to 9 gets 5, 10 to 99 gets 4,
            ' and so on down to none from 100000 up. A value of 0, a negative value or a
            ' non-numeric value (Val gives 0) keeps the default 5.
            LenSpaceItem = 5
            If (CInt(Val(ItemNum)) >= 1 And CInt(Val(ItemNum)) < 10) Then
                LenSpaceItem = 5
            End If
            If (CInt(Val(ItemNum)) >= 10 And CInt(Val(ItemNum)) < 100) Then
                LenSpaceItem = 4
            End If
            If (CInt(Val(ItemNum)) >= 100 And CInt(Val(ItemNum)) < 1000) Then
                LenSpaceItem = 3
            End If
            If (CInt(Val(ItemNum)) >= 1000 And CInt(Val(ItemNum)) < 10000) Then
                LenSpaceItem = 2
            End If
            If (CInt(Val(ItemNum)) >= 10000 And CInt(Val(ItemNum)) < 100000) Then
                LenSpaceItem = 1
            End If
            If CInt(Val(ItemNum)) >= 100000 Then
                LenSpaceItem = 0
            End If
            SpaceNeeded = LenSpaceItem - Len(Trim(ItemNum))
            If SpaceNeeded < 1 Then SpaceNeeded = 0
            ' The child part number is padded to 25 characters so descriptions start in one
            ' column; for "ABC-100" (7 characters) 18 spaces follow, and a number of 25 or more
            ' characters gets none.
            LenSpaceChild = 25 - Len(Trim(ChildPartNumber))
            If LenSpaceChild < 1 Then LenSpaceChild = 0
            ' For item "12", child "ABC-100" and description "Resistor" the line is four spaces,
            ' "12", two spaces, "ABC-100", 18 spaces, then "Resistor".
            PartListVariable = Space(LenSpaceItem) + ItemNum + "  " + ChildPartNumber + Space(LenSpaceChild) + PartDesc
            ' DoNotExecFlag stays True through the whole fill and is set back to False only once
            ' the loop has ended.
            DoNotExecFlag = True
            PartListLst.Items.Add(PartListVariable)
NextPart:
        Next

        DoNotExecFlag = False
        ProgressBar1.Visible = False
        ' Selecting the first line only when the list has items avoids setting an index on an
        ' empty list.
        If PartListLst.Items.Count > 0 Then PartListLst.SelectedIndex = 0
        NeedToClearFlag = True
        PLFormVisibleTrue()

        Cursor = Cursors.Default
        ' Recording the assembly number happens only on the path that filled the list.
        LastAssyNumber = AssemblyNum

    End Sub
#Region "Enable Form"
    ''' <summary>
    ''' Re-enables the same set of controls that DisableForm turns off.
    ''' </summary>
    Public Sub EnableForm()
        PartListLst.Enabled = 1
        CreateNewCmd.Enabled = 1
        EditCmd.Enabled = 1
        DeleteCmd.Enabled = 1
        SearchByFrame.Enabled = 1
        PrintCmd.Enabled = 1
        SearchAsyLst.Enabled = 1
        AssyTree.Enabled = 1
        EnterAsyTxt.Enabled = 1
        RefineCmd.Enabled = 1
        PrintMultiLvlCmd.Enabled = 1
    End Sub
#End Region
#Region "Disable Form"
    Public Sub DisableForm()
        PartListLst.Enabled = 0
        CreateNewCmd.Enabled = 0
        EditCmd.Enabled = 0
        DeleteCmd.Enabled = 0
        PrintCmd.Enabled = 0
        SearchByFrame.Enabled = 0
        SearchAsyLst.Enabled = 0
        AssyTree.Enabled = 0
        EnterAsyTxt.Enabled = 0
        RefineCmd.Enabled = 0
        PrintMultiLvlCmd.Enabled = 0

    End Sub
#End Region

#Region "Create Assembly Category and Supplier Record"
    Public Sub SetupCategoryAndCompanyName()
        Dim CTInfo As New CategoryInfo
        Dim DS As DataSet
        Dim VenInfo As New VendorInfo
        ' Slots 1 to 9 of the shared Infoary are filled here for AddVendor, which is called only
        ' when no supplier named CompanyName1 exists yet.
        Infoary(1) = CompanyName1
        ' The address is one string split by carriage returns, for example name, then street, then
        ' "City, ST 12345".
        Infoary(2) = CompanyName1 + vbCr + CompanyStreet + vbCr + CompanyCity + ", " + CompanyState + " " + CompanyZip
        Infoary(3) = CompanyPhone
        Infoary(4) = CompanyFax
        Infoary(5) = CurrentUser
        Infoary(6) = ""
        Infoary(7) = ""
        Infoary(8) = "0"
        Infoary(9) = "0"
        ' The "AssemblyBOM" category is added only when looking it up returns no row, so running
        ' this repeatedly does not create it again.
        DS = CTInfo.GetSingleCategoryInfo("AssemblyBOM")
        If DS.Tables("Category").Rows.Count = 0 Then
            CTInfo.AddNewCategory("AssemblyBOM")
        End If
        DS = VenInfo.GetSingleInfo(CompanyName1)
        If DS.Tables("Supplier").Rows.Count = 0 Then
            VenInfo.AddVendor(Infoary)
        End If

    End Sub
#End Region

End Class
