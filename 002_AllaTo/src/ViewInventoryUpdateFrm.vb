' Lets a user query inventory adjustment records by stock number, manufacturer part number, user
' name, date range, discrepancies or warehouse, then shows them in a grid with pictures and prints
' or exports them. Each option button's CheckedChanged handler only rearranges which inputs are
' visible and disables PrintCmd. ViewCmd_Click then fills the shared InventoryUpdateDS through
' GetDatasetInfo, binds it in SetupGrid and re-enables printing, so printing always follows a
' query. PrintCmd_Click turns that dataset into a report table enriched with inventory and latest
' purchase data, then passes it to RptToFile or to the report form. Every handler reads
' IsInitializing through DefInstance and ignores events until Load has cleared it.
Option Strict Off
Option Explicit On
Imports AllaTo.PRIDANIA

Partial Friend Class ViewInventoryUpdateFrm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Shared default instance, set by the constructor when DefInstance is building a form or when
    ''' this type is the start-up form.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As ViewInventoryUpdateFrm
    ''' <summary>
    ''' True only while the DefInstance getter is constructing, so the constructor knows to register
    ''' itself as the default instance.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Starts True and is cleared at the end of Load, so events raised while controls are created
    ''' and bound do not run the option handlers.
    ''' </summary>
    Private m_IsInitializing As Boolean = True
    ''' <summary>
    ''' Filled by GetDatasetInfo and read by SetupGrid, DisplayGrid, ViewCmd_Click and
    ''' PrintCmd_Click; PrintCmd stays disabled until ViewCmd_Click has filled it.
    ''' </summary>
    Dim InventoryUpdateDS As DataSet
    ''' <summary>
    ''' Loaded once in Load and rebound to NameLst each time the person option is chosen.
    ''' </summary>
    Dim EmployeeDs As DataSet

    Public Sub New()
        MyBase.New()
        ' Only the first instance can become the default one; later instances leave the shared
        ' field alone.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' EntryPoint is Nothing when there is no managed entry assembly, and reading
                ' DeclaringType then throws; the empty Catch lets construction go on.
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

    Public Shared Property DefInstance() As ViewInventoryUpdateFrm
        Get
            ' A disposed default instance is replaced, and the Closed handler disposes the form,
            ' so reopening after a close yields a fresh form.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                ' The flag brackets the constructor call so the new instance stores itself as the
                ' default.
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New ViewInventoryUpdateFrm()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As ViewInventoryUpdateFrm)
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

    Public Sub PrintUpdateToFile()

    End Sub

    ''' <summary>
    ''' Discrepancies uses the same layout as the date range option: date pickers shown, search box,
    ''' warehouse list, grid and pictures hidden.
    ''' </summary>
    Private Sub DiscrepanciesOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DiscrepanciesOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        ' eventSender is read late-bound under Option Strict Off; the event also fires for the
        ' button being unchecked, and only the newly checked one acts.
        If eventSender.Checked Then
            InfoLbl.Text = ""
            SearchTxt.Visible = False
            FromLbl.Visible = True
            ToLbl.Visible = True
            StartDateTxt.Visible = True
            EndDateTxt.Visible = True
            WarehouseCmb.Visible = False
            Picture1.Visible = False
            Picture2.Visible = False
            DBGrid1.Visible = False
            NameLst.Visible = False
            DBGrid1.Visible = False
            PrintCmd.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Sets the initial stock-number search layout, prepares warehouse choices, defaults the dates
    ''' and loads employees before enabling the handlers.
    ''' </summary>
    Private Sub ViewInventoryUpdateFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim WareHouseInfo As New WareHouseInfo
        Dim HwDs As DataSet
        Dim Buttons As MsgBoxStyle
        Dim Msg As MsgBoxResult    ' Declare variable for storing user's choice.
        Dim Employee As New EmployeeInfo
        InfoLbl.Text = "Enter Stock #"
        SearchTxt.Visible = True
        ' Warehouse options are offered only when MultiWarehouseFlag is exactly 1; any other value
        ' hides all four.
        If MultiWarehouseFlag = 1 Then
            WarehouseNumOpt.Visible = True
            WarehouseDateOpt.Visible = True
            SortWarehouseOpt.Visible = True
            WHDiscrepanciesOpt.Visible = True
        Else
            WarehouseNumOpt.Visible = False
            WarehouseDateOpt.Visible = False
            SortWarehouseOpt.Visible = False
            WHDiscrepanciesOpt.Visible = False
        End If
        If MultiWarehouseFlag = 1 Then
            HwDs = WareHouseInfo.LoadWarehouseDataset
            ' With no warehouses defined the form closes at once, and the early exit leaves
            ' IsInitializing True.
            If HwDs.Tables("WarehouseNames").Rows.Count = 0 Then
                Buttons = MsgBoxStyle.Critical   ' Define buttons.
                Msg = MsgBox("Must Add a Warehouse First" & Chr(13) & "Select Inventory then Add Warehouse", Buttons, "No Warehouse Found")
                DefInstance.Close()
                Exit Sub
            End If
            ' DoNotExecFlag is True only while the combo is bound and preselected, then reset.
            DoNotExecFlag = True
            WarehouseCmb.DataSource = HwDs.Tables("WarehouseNames")
            WarehouseCmb.DisplayMember = "WareHouseNum"
            ' Rows are walked with a 1-based counter and an index of i - 1; if several rows match
            ' CurrentUserWarehouse the last one stays selected, and if none match the binding
            ' default remains.
            For i As Integer = 1 To HwDs.Tables("WarehouseNames").Rows.Count
                If HwDs.Tables("WarehouseNames").Rows(i - 1).Item("WareHouseNum") = CurrentUserWarehouse Then
                    WarehouseCmb.SelectedIndex = i - 1
                End If
            Next
            DoNotExecFlag = False
        End If
        ' Both pickers default to today, so a date query with no change covers a single day.
        StartDateTxt.Value = Today
        EndDateTxt.Value = Today
        EmployeeDs = Employee.GetInfo
        ' Cleared last so that none of the setup above triggers the option handlers.
        DefInstance.IsInitializing = False
    End Sub

    ''' <summary>
    ''' Disposing on close lets DefInstance detect IsDisposed and build a new form next time.
    ''' </summary>
    Private Sub ViewInventoryUpdateFrm_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        Me.Dispose()
    End Sub

    Private Sub ManfPartNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ManfPartNumOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            FromLbl.Visible = False
            ToLbl.Visible = False
            StartDateTxt.Visible = False
            EndDateTxt.Visible = False
            DBGrid1.Visible = False
            Picture1.Visible = False
            Picture2.Visible = False
            InfoLbl.Text = "Enter Manf Part #"
            SearchTxt.Visible = True
            WarehouseCmb.Visible = False
            SearchTxt.Text = ""
            NameLst.Visible = False
            SearchTxt.Focus()
            PrintCmd.Enabled = False
        End If
    End Sub

    Private Sub FromToDateOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FromToDateOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            InfoLbl.Text = ""
            SearchTxt.Visible = False
            FromLbl.Visible = True
            ToLbl.Visible = True
            StartDateTxt.Visible = True
            EndDateTxt.Visible = True
            WarehouseCmb.Visible = False
            Picture1.Visible = False
            Picture2.Visible = False
            DBGrid1.Visible = False
            NameLst.Visible = False
            DBGrid1.Visible = False
            PrintCmd.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Copies the clicked employee into the search box only in person mode; SelectedItem is a row
    ''' view of the bound Employee table, indexed by "Name" through late binding.
    ''' </summary>
    Private Sub NameLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NameLst.SelectedIndexChanged
        If DefInstance.IsInitializing Then Exit Sub
        If PersonReqOpt.Checked Then
            SearchTxt.Text = NameLst.SelectedItem("Name")
        End If
    End Sub

    ''' <summary>
    ''' Rebinds NameLst to the employee table on every selection, then preselects the first row and
    ''' copies its name so a search can run without typing.
    ''' </summary>
    Private Sub PersonReqOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PersonReqOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            FromLbl.Visible = False
            ToLbl.Visible = False
            StartDateTxt.Visible = False
            EndDateTxt.Visible = False
            DBGrid1.Visible = False
            DBGrid1.Visible = False
            Picture1.Visible = False
            Picture2.Visible = False
            InfoLbl.Text = "Enter Name"
            SearchTxt.Visible = True
            SearchTxt.Text = ""
            NameLst.Visible = True
            WarehouseCmb.Visible = False
            NameLst.DataSource = EmployeeDs.Tables("Employee")
            NameLst.DisplayMember = "Name"
            ' An empty employee table leaves the search box blank and nothing selected.
            If NameLst.Items.Count > 0 Then
                NameLst.SelectedIndex = 0
                SearchTxt.Text = EmployeeDs.Tables("Employee").Rows(0).Item("Name")
            End If
            SearchTxt.Focus()
            PrintCmd.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Builds one report row per grid row, copying the adjustment fields, adding part data and the
    ''' newest purchase data, and optionally the picture bytes.
    ''' </summary>
    Private Sub PrintCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintCmd.Click
        Dim InventryAdjustmentInfo As New InventoryAdjustmentInfo
        Dim Inventory As New InventoryInfo
        Dim Purchase As New PurchaseInfo
        Dim Account As New AccountInfo
        Dim ReportFrm As New PrintLandscape
        Dim Values() As DataRow
        Dim Criteria, SortBy As String
        Dim RptDt As DataTable
        Dim PictureName As String
        Dim FileNum As Integer

        Dim InventoryDs, PurchaseDs As DataSet
        Dim Row As DataRow

        ' An empty result returns before the cursor, button or progress bar are touched.
        If InventoryUpdateDS.Tables("InvUpdate").Rows.Count = 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        ' Disabled while the table is built and re-enabled at both exits, the file export and the
        ' report form.
        PrintCmd.Enabled = False
        RptDt = InventryAdjustmentInfo.CreateBlankDT
        Dim rp As DataRowCollection = RptDt.Rows
        ProgressBar1.Maximum = InventoryUpdateDS.Tables("InvUpdate").Rows.Count
        ProgressBar1.Visible = True
        ' Inventory and purchase data are loaded once before the loop and searched in memory for
        ' each row instead of queried per row.
        InventoryDs = Inventory.GetReqReportInventoryStockNumInfo
        PurchaseDs = Purchase.GetReqReportLastPurchaseInfo
        ' The loop runs 1 to Count so the progress bar value equals the row number; rows are read
        ' at MainLoop - 1.
        For MainLoop As Integer = 1 To InventoryUpdateDS.Tables("InvUpdate").Rows.Count
            ProgressBar1.Value = MainLoop
            ProgressBar1.Refresh()
            Row = RptDt.NewRow
            If IncludePicturesChk.Checked Then
                Dim fs As System.IO.FileStream
                Dim data As Byte()
                ' Dir$ returns the file name when the picture file exists; comparing both names
                ' upper-cased tells whether the stock number's picture was found. For example,
                ' stock number AB12 finds a file named ab12 with a differently cased extension.
                PictureName = Dir$(SystemImageDir & Trim(InventoryUpdateDS.Tables("InvUpdate").Rows(MainLoop - 1).Item("StockNum") & PictureType))
                If UCase(PictureName) = UCase(Trim(InventoryUpdateDS.Tables("InvUpdate").Rows(MainLoop - 1).Item("StockNum") & PictureType)) Then
                    PictureName = SystemImageDir + (InventoryUpdateDS.Tables("InvUpdate").Rows(MainLoop - 1).Item("StockNum")) + PictureType
                Else
                    ' When the part has no picture file, the SCRATCH1 image of the same type is
                    ' used instead.
                    PictureName = SystemImageDir & "SCRATCH1" & PictureType
                End If
                FileNum = FreeFile()
                ' The whole file is read into a byte array sized to its length and stored in the
                ' Picture column of the row.
                fs = New System.IO.FileStream(PictureName, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
                ReDim data(CInt(fs.Length) - 1)
                fs.Read(data, 0, CInt(fs.Length))
                fs.Close()

                Row.Item("Picture") = data
            End If

            ' Adjustment columns are renamed for the report table: LastInvQty becomes QtyInStock,
            ' NewInvQty becomes QtyReq, DateOfInvUpdate becomes DateReq and UpdateSource becomes
            ' AccountNumber; RptToFile reads these renamed columns.
            Row.Item("StockNum") = InventoryUpdateDS.Tables("InvUpdate").Rows(MainLoop - 1).Item("StockNum")
            Row.Item("ManfPartNum") = InventoryUpdateDS.Tables("InvUpdate").Rows(MainLoop - 1).Item("ManfPartNum")
            Row.Item("UserName") = InventoryUpdateDS.Tables("InvUpdate").Rows(MainLoop - 1).Item("UserName")
            Row.Item("QtyInStock") = InventoryUpdateDS.Tables("InvUpdate").Rows(MainLoop - 1).Item("LastInvQty")
            Row.Item("QtyReq") = InventoryUpdateDS.Tables("InvUpdate").Rows(MainLoop - 1).Item("NewInvQty")
            Row.Item("DateReq") = InventoryUpdateDS.Tables("InvUpdate").Rows(MainLoop - 1).Item("DateOfInvUpdate")
            Row.Item("WarehouseNum") = InventoryUpdateDS.Tables("InvUpdate").Rows(MainLoop - 1).Item("WarehouseNum")
            Row.Item("AccountNumber") = InventoryUpdateDS.Tables("InvUpdate").Rows(MainLoop - 1).Item("UpdateSource")

            SortBy = "StockNum"
            ' The criteria quotes the stock number with no wildcard, so it selects inventory rows
            ' whose StockNum matches it; only the first row returned is used.
            Criteria = "StockNum LIKE " & "'" & InventoryUpdateDS.Tables("InvUpdate").Rows(MainLoop - 1).Item("StockNum") & "'"
            Values = InventoryDs.Tables("Inventory").Select(Criteria, SortBy)
            ' An upper bound above -1 means at least one match; with none, the part description
            ' columns stay unset in the report row.
            If Values.GetUpperBound(0) > -1 Then
                Row.Item("PartDescription") = Values(0).Item("PartDescription")
                Row.Item("ManfName") = Values(0).Item("ManfName")
                Row.Item("PartDateCode") = Values(0).Item("PartDateCode")
                Row.Item("Category") = Values(0).Item("Category")
                Row.Item("SubCategory") = Values(0).Item("SubCategory")
                Row.Item("UsageLocation") = Values(0).Item("UsageLocation")
            End If
            ' Sorting by PODate descending puts the most recent purchase first, so Values(0) is
            ' the last purchase. With POs dated in March and May, the May order supplies supplier,
            ' PO number, date, unit cost and comment.
            SortBy = "PODate" & " DESC"
            Criteria = "StockNum LIKE " & "'" & InventoryUpdateDS.Tables("InvUpdate").Rows(MainLoop - 1).Item("StockNum") & "'"
            Values = PurchaseDs.Tables("Purchase").Select(Criteria, SortBy)
            If Values.GetUpperBound(0) > -1 Then
                ' The purchase's BuyForWhich value is stored in the report's RevNum column.
                Row.Item("RevNum") = Values(0).Item("BuyForWhich")
                Row.Item("SupplierName") = Values(0).Item("SupplierName")
                Row.Item("LastPoNum") = Values(0).Item("PONum")
                Row.Item("LastPoDate") = Values(0).Item("PoDate")
                Row.Item("LastUnitCost") = Values(0).Item("UnitCost")
                Row.Item("LastComment") = Values(0).Item("Comment")
            End If
            rp.Add(Row)
        Next
        ' Marks every added row unchanged before the table is handed on.
        RptDt.AcceptChanges()
        ' The file option writes the table and returns without opening the report form.
        If ToFileOpt.Checked Then
            RptToFile(RptDt)
            Me.Cursor = Cursors.Default
            PrintCmd.Enabled = True
            ProgressBar1.Visible = False
            Exit Sub
        End If
        ' The picture variant of the report is chosen only when picture bytes were loaded into the
        ' rows.
        If IncludePicturesChk.Checked Then
            PrintReportName = "INVENTORYUPDATEPICTURE.rpt"
        Else
            PrintReportName = "INVENTORYUPDATE.rpt"
        End If
        ' The table is passed through PrintDt, and PrintReportName is set, before the landscape
        ' report form is shown.
        PrintDt = RptDt
        ReportFrm.Show()
        Me.Cursor = Cursors.Default
        PrintCmd.Enabled = True
        ProgressBar1.Visible = False
    End Sub

    ''' <summary>
    ''' Space is always accepted; any other key is swallowed when CheckAndFixSQLChar2 returns 32,
    ''' and a key whose code is 0 is swallowed too.
    ''' </summary>
    Private Sub SearchTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles SearchTxt.KeyPress
        Dim Keyascii As Short = Asc(eventArgs.KeyChar)
        If Keyascii <> 32 Then
            If CheckAndFixSQLChar2(Keyascii) = 32 Then eventArgs.Handled = True
        End If
        If Keyascii = 0 Then eventArgs.Handled = True
    End Sub

    Private Sub StockNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StockNumOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            FromLbl.Visible = False
            ToLbl.Visible = False
            StartDateTxt.Visible = False
            EndDateTxt.Visible = False
            DBGrid1.Visible = False
            Picture1.Visible = False
            Picture2.Visible = False
            InfoLbl.Text = "Enter Stock #"
            WarehouseCmb.Visible = False
            SearchTxt.Visible = True
            SearchTxt.Text = ""
            NameLst.Visible = False
            SearchTxt.Focus()
            PrintCmd.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Runs the query for the current options, rebuilds the grid, and shows the user and part
    ''' pictures for the first row before enabling printing.
    ''' </summary>
    Private Sub ViewCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ViewCmd.Click
        Dim Name As String
        Dim CompleteNames As DataSet
        Dim Employee As New EmployeeInfo
        Dim PicLoader As New ViewImage
        NameLst.Visible = False
        GetDatasetInfo()
        SetupGrid()
        ' With no rows the method returns here, so PrintCmd stays disabled after an empty search.
        If InventoryUpdateDS.Tables("InvUpdate").Rows.Count = 0 Then Exit Sub
        ' Columns are read by index in the order SetupGrid adds them: 0 is StockNum and 2 is
        ' UserName; after NavigateTo the current row is the first one.
        If Not CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 2)) Then
            Name = DBGrid1.Item(DBGrid1.CurrentRowIndex, 2)
            ' The user name is looked up to get its BarcodeName for the picture; if no employee
            ' matches, the raw user name is used.
            CompleteNames = Employee.GetSingleFullNameInfo(Name)
            If CompleteNames.Tables("Employee").Rows.Count > 0 Then
                Name = CompleteNames.Tables("Employee").Rows(0).Item("BarcodeName")
            End If
            PicLoader.FindImage(Picture2, Name)
            Name = DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)
            PicLoader.FindImage(Picture1, Name)
        End If
        PrintCmd.Enabled = True
    End Sub

    ''' <summary>
    ''' Shows the date range and the warehouse list together; the second WarehouseCmb assignment is
    ''' the one that holds.
    ''' </summary>
    Private Sub WarehouseDateOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WarehouseDateOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            InfoLbl.Text = ""
            SearchTxt.Visible = False
            FromLbl.Visible = True
            ToLbl.Visible = True
            StartDateTxt.Visible = True
            EndDateTxt.Visible = True
            WarehouseCmb.Visible = False
            DBGrid1.Visible = False
            WarehouseCmb.Visible = True
            NameLst.Visible = False
            DBGrid1.Visible = False
            Picture1.Visible = False
            Picture2.Visible = False
            PrintCmd.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Warehouse-only search: the combo replaces the search box and the date pickers are hidden.
    ''' </summary>
    Private Sub WarehouseNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WarehouseNumOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            FromLbl.Visible = False
            ToLbl.Visible = False
            StartDateTxt.Visible = False
            EndDateTxt.Visible = False
            DBGrid1.Visible = False
            Picture1.Visible = False
            Picture2.Visible = False
            InfoLbl.Text = "Select Warehouse"
            WarehouseCmb.Visible = True
            SearchTxt.Visible = False
            SearchTxt.Text = ""
            NameLst.Visible = False
            PrintCmd.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same layout as the warehouse-and-date option: date range plus warehouse list.
    ''' </summary>
    Private Sub WHDiscrepanciesOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WHDiscrepanciesOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            InfoLbl.Text = ""
            SearchTxt.Visible = False
            FromLbl.Visible = True
            ToLbl.Visible = True
            StartDateTxt.Visible = True
            EndDateTxt.Visible = True
            WarehouseCmb.Visible = False
            DBGrid1.Visible = False
            WarehouseCmb.Visible = True
            NameLst.Visible = False
            DBGrid1.Visible = False
            Picture1.Visible = False
            Picture2.Visible = False
            PrintCmd.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Builds a read-only style for the InvUpdate table with eight text columns, then binds the
    ''' result; the column order fixes the indexes read in ViewCmd_Click and
    ''' DBGrid1_CurrentCellChanged.
    ''' </summary>
    Private Sub SetupGrid()
        Dim DataColumn1, DataColumn2, DataColumn3, DataColumn4 As DataGridTextBoxColumn
        Dim DataColumn5, DataColumn6, DataColumn7, DataColumn8 As DataGridTextBoxColumn
        Dim ts As New DataGridTableStyle
        ' The style applies only to a bound table whose name matches this MappingName.
        ts.MappingName = "InvUpdate"
        ' The alternating row colour is looked up by name from CurrentAlternatingBackColor.
        ts.AlternatingBackColor = System.Drawing.Color.FromName(CurrentAlternatingBackColor)
        DataColumn1 = New DataGridTextBoxColumn()
        DataColumn2 = New DataGridTextBoxColumn()
        DataColumn3 = New DataGridTextBoxColumn()
        DataColumn4 = New DataGridTextBoxColumn()
        DataColumn5 = New DataGridTextBoxColumn()
        DataColumn6 = New DataGridTextBoxColumn()
        DataColumn7 = New DataGridTextBoxColumn()
        DataColumn8 = New DataGridTextBoxColumn()

        With DataColumn1
            .MappingName = "StockNum"
            .HeaderText = "Stock #"
            .Width = 125
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            ' Disabling the cell text box keeps the grid read-only.
            .TextBox.Enabled = False
        End With
        With DataColumn2
            .MappingName = "ManfPartNum"
            .HeaderText = "Manf Part #"
            .Width = 225
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
        End With
        With DataColumn3
            .MappingName = "UserName"
            .HeaderText = "User Name"
            .Width = 95
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With DataColumn4
            .MappingName = "LastInvQty"
            .HeaderText = "Last Inv Qty"
            .Width = 65
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With DataColumn5
            .MappingName = "NewInvQty"
            .HeaderText = "New Inv Qty"
            .Width = 65
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False

        End With
        With DataColumn6
            .MappingName = "DateOfInvUpdate"
            .HeaderText = "Inv Update Date"
            .Width = 65
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
            ' Dates display with ComputerDateFormat, the same format RptToFile uses.
            .Format = ComputerDateFormat
        End With
        With DataColumn7
            .MappingName = "WarehouseNum"
            .HeaderText = "Warehouse #"
            .Width = 100
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With DataColumn8
            .MappingName = "UpdateSource"
            .HeaderText = "Source"
            .Width = 90
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With ts.GridColumnStyles
            .Add(DataColumn1)
            .Add(DataColumn2)
            .Add(DataColumn3)
            .Add(DataColumn4)
            .Add(DataColumn5)
            .Add(DataColumn6)
            .Add(DataColumn7)
            .Add(DataColumn8)
        End With
        ' Adding a second style with the same mapping name throws on later views, so the style
        ' built on the first view stays in use.
        Try
            DBGrid1.TableStyles.Add(ts)
        Catch ex As Exception
            'possible table style already applied
        End Try

        ' With no rows the grid is not bound and stays hidden, as the option handlers left it.
        If InventoryUpdateDS.Tables("InvUpdate").Rows.Count > 0 Then
            With DBGrid1
                .DataSource = InventoryUpdateDS.Tables("InvUpdate")
                ExpandAllRows(DBGrid1)
                .NavigateTo(0, "InvUpdate")
                .Visible = True
            End With
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the query and rebinds the grid without rebuilding the column style.
    ''' </summary>
    Private Sub DisplayGrid()
        GetDatasetInfo()
        If InventoryUpdateDS.Tables("InvUpdate").Rows.Count > 0 Then
            With DBGrid1
                .DataSource = InventoryUpdateDS.Tables("InvUpdate")
                ExpandAllRows(DBGrid1)
                .NavigateTo(0, "InvUpdate")
                .Visible = True
            End With
        End If
    End Sub

    ''' <summary>
    ''' Picks a sort and a search mode from the checked options and stores the query result in
    ''' InventoryUpdateDS.
    ''' </summary>
    Public Sub GetDatasetInfo()
        Dim InventoryAdjustmentInfo As New InventoryAdjustmentInfo
        Dim SortBy As String

        ' Each sort check runs in turn, so if more than one were checked the last one would win;
        ' with none checked SortBy stays Nothing.
        If SortStockNumOpt.Checked = True Then SortBy = "Stock #"
        If SortManfPartNumOpt.Checked = True Then SortBy = "Manf Part #"
        If SortDateReqOpt.Checked = True Then SortBy = "DateOfInvUpdate"
        If QtyReqOpt.Checked = True Then SortBy = "NewInvQty DESC"
        If SortWarehouseOpt.Checked = True Then SortBy = "Warehouse #"
        If SortPersonReqOpt.Checked = True Then SortBy = "User Name"
        ' The search mode name is passed first; stock, part, date and person modes send the search
        ' box text, and the warehouse modes send the combo text instead.
        If StockNumOpt.Checked = True Then _
            InventoryUpdateDS = InventoryAdjustmentInfo.GetInventoryAdjustmentInfo _
            ("Stock #", SortBy, SearchTxt.Text, StartDateTxt.Text, EndDateTxt.Text)
        If ManfPartNumOpt.Checked = True Then _
            InventoryUpdateDS = InventoryAdjustmentInfo.GetInventoryAdjustmentInfo _
            ("Manf Part #", SortBy, SearchTxt.Text, StartDateTxt.Text, EndDateTxt.Text)
        If FromToDateOpt.Checked = True Then _
            InventoryUpdateDS = InventoryAdjustmentInfo.GetInventoryAdjustmentInfo _
            ("Between Dates", SortBy, SearchTxt.Text, StartDateTxt.Text, EndDateTxt.Text)
        If DiscrepanciesOpt.Checked = True Then _
            InventoryUpdateDS = InventoryAdjustmentInfo.GetInventoryAdjustmentInfo _
            ("Discrepancies Between Dates", SortBy, SearchTxt.Text, StartDateTxt.Text, EndDateTxt.Text)
        If PersonReqOpt.Checked = True Then _
            InventoryUpdateDS = InventoryAdjustmentInfo.GetInventoryAdjustmentInfo _
            ("User Name", SortBy, SearchTxt.Text, StartDateTxt.Text, EndDateTxt.Text)
        ' Dates are always passed as the pickers' display text, even for modes that do not show
        ' them.
        If WarehouseNumOpt.Checked = True Then _
            InventoryUpdateDS = InventoryAdjustmentInfo.GetInventoryAdjustmentInfo _
            ("WarehouseNum", SortBy, WarehouseCmb.Text, StartDateTxt.Text, EndDateTxt.Text)
        If WarehouseDateOpt.Checked = True Then _
            InventoryUpdateDS = InventoryAdjustmentInfo.GetInventoryAdjustmentInfo _
            ("WarehouseNum/Date", SortBy, WarehouseCmb.Text, StartDateTxt.Text, EndDateTxt.Text)
        If WHDiscrepanciesOpt.Checked = True Then _
            InventoryUpdateDS = InventoryAdjustmentInfo.GetInventoryAdjustmentInfo _
            ("WarehouseNum/Date/Discrepancies", SortBy, WarehouseCmb.Text, StartDateTxt.Text, EndDateTxt.Text)
    End Sub

    ''' <summary>
    ''' Moving to another grid cell reloads the user and part pictures for that row, using the same
    ''' column indexes and name lookup as ViewCmd_Click.
    ''' </summary>
    Private Sub DBGrid1_CurrentCellChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DBGrid1.CurrentCellChanged
        Dim Name As String
        Dim CompleteNames As DataSet
        Dim Employee As New EmployeeInfo
        Dim PicLoader As New ViewImage

        ' A null user name leaves both pictures as they were.
        If Not CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 2)) Then
            Name = DBGrid1.Item(DBGrid1.CurrentRowIndex, 2)
            CompleteNames = Employee.GetSingleFullNameInfo(Name)
            If CompleteNames.Tables("Employee").Rows.Count > 0 Then
                Name = CompleteNames.Tables("Employee").Rows(0).Item("BarcodeName")
            End If
            PicLoader.FindImage(Picture2, Name)
            Name = DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)
            PicLoader.FindImage(Picture1, Name)
        End If
    End Sub

    ''' <summary>
    ''' Writes the report table as tab-separated text with a header line to a fixed .xls path that
    ''' Excel can open.
    ''' </summary>
    Sub RptToFile(ByVal DT As DataTable)
        Dim FS As IO.FileStream
        Dim FileOK As Boolean

        Dim StockNum, ManfPartNum, PartDesc, Source, User As String
        Dim QtyInStock, QtyReq, DateReq, WHNum As String
        Dim LastUnitCost As String
        Dim Buttons As MsgBoxStyle
        Dim Response As MsgBoxResult
        Dim MySW As IO.StreamWriter
        Dim ReportRowCounter As Integer

        FileOK = IO.File.Exists("C:\Wholesale\InventoryAdjustmentInfo.xls")
        If FileOK = True Then
            ' Deletion fails when another program holds the file open; the user is told and
            ' nothing is written.
            Try
                IO.File.Delete("C:\Wholesale\InventoryAdjustmentInfo.xls")
            Catch ex As Exception
                Buttons = MsgBoxStyle.Exclamation   ' Define buttons.
                Response = MsgBox("The Excel file Might be Open " & Chr(13) & _
                                  "Please Close the File and Try Again", Buttons, "Cannot Delete")
                Exit Sub
            End Try
        End If

        Buttons = MsgBoxStyle.Exclamation   ' Define buttons.
        Response = MsgBox("The Excel file will be located in C:\Wholesale\InventoryAdjustmentInfo.xls", _
                          Buttons, "Location of file")

        ' FileMode.Create truncates the file, so the following seek to the end leaves the writer
        ' at position zero.
        FS = New System.IO.FileStream("C:\Wholesale\InventoryAdjustmentInfo.xls", _
                                      IO.FileMode.Create, IO.FileAccess.Write)
        MySW = New IO.StreamWriter(FS)
        MySW.BaseStream.Seek(0, IO.SeekOrigin.End)

        ' The header order must match the order of the values written for each row below.
        MySW.WriteLine("StockNum" & vbTab & "ManfPartNum" & vbTab & "PartDescription" & vbTab & _
                       "UpdateSource" & vbTab & "UserName" & vbTab & "LastInvQty" & vbTab & _
                       "NewInvQty" & vbTab & "Date" & vbTab & "WarehouseNum" & vbTab & "UnitCost")
        For ReportRowCounter = 1 To DT.Rows.Count

            ' Every field is reset per row so a null value gives an empty cell rather than the
            ' previous row's value.
            StockNum = ""
            ManfPartNum = ""
            PartDesc = ""
            Source = ""
            User = ""
            QtyInStock = ""
            QtyReq = ""
            DateReq = ""
            WHNum = ""
            LastUnitCost = ""

            If Not CheckNull(DT.Rows(ReportRowCounter - 1).Item("StockNum")) Then StockNum = DT.Rows(ReportRowCounter - 1).Item("StockNum")
            If Not CheckNull(DT.Rows(ReportRowCounter - 1).Item("ManfPartNum")) Then ManfPartNum = DT.Rows(ReportRowCounter - 1).Item("ManfPartNum")
            If Not CheckNull(DT.Rows(ReportRowCounter - 1).Item("PartDescription")) Then PartDesc = DT.Rows(ReportRowCounter - 1).Item("PartDescription")
            If Not CheckNull(DT.Rows(ReportRowCounter - 1).Item("AccountNumber")) Then Source = DT.Rows(ReportRowCounter - 1).Item("AccountNumber")
            If Not CheckNull(DT.Rows(ReportRowCounter - 1).Item("QtyInStock")) Then QtyInStock = DT.Rows(ReportRowCounter - 1).Item("QtyInStock")
            If Not CheckNull(DT.Rows(ReportRowCounter - 1).Item("QtyReq")) Then QtyReq = DT.Rows(ReportRowCounter - 1).Item("QtyReq")
            If Not CheckNull(DT.Rows(ReportRowCounter - 1).Item("UserName")) Then User = DT.Rows(ReportRowCounter - 1).Item("UserName")
            ' The date is formatted with ComputerDateFormat, matching the grid's date column.
            If Not CheckNull(DT.Rows(ReportRowCounter - 1).Item("DateReq")) Then DateReq = Format(DT.Rows(ReportRowCounter - 1).Item("DateReq"), ComputerDateFormat)
            If Not CheckNull(DT.Rows(ReportRowCounter - 1).Item("LastUnitCost")) Then LastUnitCost = DT.Rows(ReportRowCounter - 1).Item("LastUnitCost")
            If Not CheckNull(DT.Rows(ReportRowCounter - 1).Item("WarehouseNum")) Then WHNum = DT.Rows(ReportRowCounter - 1).Item("WarehouseNum")
            MySW.WriteLine(StockNum & vbTab & ManfPartNum & vbTab & PartDesc & vbTab & _
                           Source & vbTab & User & vbTab & QtyInStock & vbTab & _
                           QtyReq & vbTab & DateReq & vbTab & WHNum & vbTab & LastUnitCost)
        Next
        ' Closing the writer flushes buffered lines and closes the underlying file stream.
        MySW.Close()
    End Sub

    ''' <summary>
    ''' A help request opens the fixed inventory adjustment help page through gotoweb.
    ''' </summary>
    Private Sub ViewInventoryUpdateFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        gotoweb("http://help.example/HtmlHelpFiles/Inventory-Adjustment-Report.htm")
    End Sub
End Class
