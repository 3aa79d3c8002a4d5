Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
' The code of PrintInventory (the inventory report), which no piece of the first commit holds: the
' report choices, the part search for single-part reports, the report table built from the
' inventory, and its print, export and re-print in another sort.
Partial Friend Class PrintInventory
    Inherits System.Windows.Forms.Form

    Public Shared Property DefInstance() As PrintInventory
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New PrintInventory()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As PrintInventory)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Public Property IsInitializing() As Boolean
        Get
            Return m_IsInitializing
        End Get
        Set(ByVal Value As Boolean)
            m_IsInitializing = Value
        End Set
    End Property

    Private Sub PrintInventory_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim W As New VIC.WareHouseInfo
        Dim Cat As New VIC.CategoryInfo
        Dim Ds As DataSet
        Dim I As Integer
        Dim Response As MsgBoxResult

        DefInstance = Me
        If GlobalS.MultiWarehouseFlag = 1 Then
            WarehouseNumDS = W.LoadWarehouseDataset()
            If WarehouseNumDS.Tables("WarehouseNames").Rows.Count = 0 Then
                Response = MsgBox("Must Add a Warehouse First" & Chr(13) & "Select Inventory then Add Warehouse", MsgBoxStyle.Critical, "No Warehouse Found")
                Me.Close()
                Exit Sub
            End If
            GlobalS.DoNotExecFlag = True
            WarehouseCmb.DataSource = WarehouseNumDS.Tables("WarehouseNames")
            WarehouseCmb.DisplayMember = "WareHouseNum"
            For I = 1 To WarehouseNumDS.Tables("WarehouseNames").Rows.Count
                If WarehouseNumDS.Tables("WarehouseNames").Rows(I - 1).Item("WareHouseNum") = GlobalS.CurrentUserWarehouse Then WarehouseCmb.SelectedIndex = I - 1
            Next I
            GlobalS.DoNotExecFlag = False
        End If
        WarehouseLbl.Visible = (GlobalS.MultiWarehouseFlag = 1)
        WarehouseCmb.Visible = (GlobalS.MultiWarehouseFlag = 1)
        TotalAllWarehousesChk.Visible = (GlobalS.MultiWarehouseFlag = 1)
        IncludeWIPChk.Visible = (GlobalS.ProgramType = "Inventory/Sales/MRP")

        Ds = Cat.GetAllInfo
        CategoryLst.Items.Clear()
        For I = 1 To Ds.Tables("Category").Rows.Count
            If Not GlobalS.CheckNull(Ds.Tables("Category").Rows(I - 1).Item("CategoryName")) Then CategoryLst.Items.Add(Ds.Tables("Category").Rows(I - 1).Item("CategoryName"))
        Next I
        EndDateTxt.Value = Today
        CancelCmd.Visible = False
        Sort_RePrint.Enabled = False
        ToDisplayOpt.Checked = True
        ReportTypeComplete.Checked = True
        m_IsInitializing = False
        AllInventoryOpt.Checked = True
        ShowChoiceControls()
    End Sub

    Private Sub PrintInventory_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        Dispose()
    End Sub

    Private Sub PrintInventory_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        gotoweb("http://help.example/HtmlHelpFiles/Inventory-Report.htm")
    End Sub

    Private Sub CancelCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelCmd.Click
        ' The report loop reads CancelFlag after each DoEvents and stops.
        CancelFlag = True
    End Sub

    ''' <summary>
    ''' Shows the lists and the search box that the chosen report needs.
    ''' </summary>
    Private Sub ShowChoiceControls()
        Dim Lists As Boolean = CategoryOpt.Checked Or SubCategoryOpt.Checked
        Dim Search As Boolean = SingleStockNumOpt.Checked Or SingleManfNumOpt.Checked Or SingleManfNameOpt.Checked Or CycleCountCodeOpt.Checked
        CategoryLst.Visible = Lists
        SubCategoryLst.Visible = SubCategoryOpt.Checked
        SubCategoryLbl.Visible = SubCategoryOpt.Checked
        EnterTxt.Visible = Search
        SearchLbl.Visible = Search
        SearchLst.Visible = Search And Not CycleCountCodeOpt.Checked
        HoldCntrolKeyLbl1.Visible = Lists
        HoldCntrolKeyLbl2.Visible = SubCategoryOpt.Checked
        HoldCntrolKeyLbl3.Visible = SearchLst.Visible
        ListContainsLbl.Visible = Lists Or SearchLst.Visible
        EndDateTxt.Visible = DateCodeOpt.Checked
        DateCodeLbl.Visible = DateCodeOpt.Checked
        If SingleStockNumOpt.Checked Then SearchLbl.Text = "Stock #"
        If SingleManfNumOpt.Checked Then SearchLbl.Text = "Manf Part #"
        If SingleManfNameOpt.Checked Then SearchLbl.Text = "Manf Name"
        If CycleCountCodeOpt.Checked Then SearchLbl.Text = "Cycle Count Code"
    End Sub

    ''' <summary>
    ''' A new choice of report or of its contents makes the last report stale, so it can no longer
    ''' be re-printed in another sort.
    ''' </summary>
    Private Sub ReportChoice_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AllInventoryOpt.CheckedChanged, AllNonInventoryOpt.CheckedChanged, BinLocationOpt.CheckedChanged, CategoryOpt.CheckedChanged, CompleteOpt.CheckedChanged, CycleCountCodeOpt.CheckedChanged, DateCodeOpt.CheckedChanged, SingleManfNameOpt.CheckedChanged, SingleManfNumOpt.CheckedChanged, SingleStockNumOpt.CheckedChanged, SubCategoryOpt.CheckedChanged, TotalOpt.CheckedChanged, UnitCostOpt.CheckedChanged, UsageLocBelowOpt.CheckedChanged, UsageLocOpt.CheckedChanged, ReportTypeSimpleOpt.CheckedChanged, ExcludePriceChk.CheckedChanged, ExcludeZeroChk.CheckedChanged, IncludePicturesChk.CheckedChanged, IncludePurchaseInfo.CheckedChanged
        If m_IsInitializing Then Exit Sub
        Sort_RePrint.Enabled = False
        If TypeOf eventSender Is RadioButton AndAlso Not eventSender.Checked Then Exit Sub
        If TypeOf eventSender Is RadioButton Then
            SearchLst.DataSource = Nothing
            SearchLst.Items.Clear()
            EnterTxt.Text = ""
            ListContainsLbl.Text = ""
        End If
        ShowChoiceControls()
    End Sub

    Private Sub CategoryLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CategoryLst.SelectedIndexChanged
        Dim Cat As New VIC.CategoryInfo
        Dim Ds As DataSet
        Dim I As Integer
        If m_IsInitializing Or GlobalS.DoNotExecFlag Then Exit Sub
        ListContainsLbl.Text = CategoryLst.SelectedItems.Count & " Selected"
        If Not SubCategoryOpt.Checked Or CategoryLst.SelectedIndex = -1 Then Exit Sub
        ' Sub categories belong to the category clicked last.
        Ds = Cat.GetSubCategoryInfo(CategoryLst.Text)
        SubCategoryLst.Items.Clear()
        For I = 1 To Ds.Tables("SubCategory").Rows.Count
            If Not GlobalS.CheckNull(Ds.Tables("SubCategory").Rows(I - 1).Item("SubCategoryName")) Then SubCategoryLst.Items.Add(Trim(Ds.Tables("SubCategory").Rows(I - 1).Item("SubCategoryName")))
        Next I
    End Sub

    Private Sub SubCategoryLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SubCategoryLst.SelectedIndexChanged
        If m_IsInitializing Then Exit Sub
        ListContainsLbl.Text = SubCategoryLst.SelectedItems.Count & " Selected"
    End Sub

    Private Sub SearchLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst.SelectedIndexChanged
        If m_IsInitializing Or GlobalS.DoNotExecFlag Then Exit Sub
        ListContainsLbl.Text = SearchLst.SelectedItems.Count & " Selected"
    End Sub

    ''' <summary>
    ''' Enter lists the parts whose stock #, manf part # or manf name starts with the text.
    ''' </summary>
    Private Sub EnterTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles EnterTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim InvInfo As New VIC.InventoryInfo
        Dim Field As String = ""
        Dim WildCard As String
        If KeyAscii = 39 Or KeyAscii = 124 Or KeyAscii = 91 Or KeyAscii = 93 Then
            eventArgs.Handled = True
            Exit Sub
        End If
        If KeyAscii <> 13 Then Exit Sub
        eventArgs.Handled = True
        If SingleStockNumOpt.Checked Then Field = "StockNum"
        If SingleManfNumOpt.Checked Then Field = "ManfPartNum"
        If SingleManfNameOpt.Checked Then Field = "ManfName"
        If Field = "" Then Exit Sub
        WildCard = "'" & Replace(EnterTxt.Text, "'", "''") & "%' ORDER BY " & Field & ";"
        Me.Cursor = Cursors.WaitCursor
        SearchDs = InvInfo.SearchInventory(WildCard, Field, WarehouseCmb.Text)
        GlobalS.DoNotExecFlag = True
        SearchLst.DataSource = SearchDs.Tables("Inventory")
        SearchLst.DisplayMember = Field
        SearchLst.ClearSelected()
        GlobalS.DoNotExecFlag = False
        ListContainsLbl.Text = SearchDs.Tables("Inventory").Rows.Count & " Found"
        SearchLst.Visible = True
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub EnterTxt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnterTxt.TextChanged
        If m_IsInitializing Then Exit Sub
        If Len(Trim(EnterTxt.Text)) = 0 And Not CycleCountCodeOpt.Checked Then
            SearchLst.DataSource = Nothing
            SearchLst.Items.Clear()
            ListContainsLbl.Text = ""
        End If
    End Sub

    Private Function RowText(ByVal Row As DataRow, ByVal Col As String) As String
        If Not Row.Table.Columns.Contains(Col) Then Return ""
        If GlobalS.CheckNull(Row(Col)) Then Return ""
        Return CStr(Row(Col))
    End Function

    Private Function RowNum(ByVal Row As DataRow, ByVal Col As String) As Double
        If Not Row.Table.Columns.Contains(Col) Then Return 0
        If GlobalS.CheckNull(Row(Col)) OrElse Not IsNumeric(Row(Col)) Then Return 0
        Return CDbl(Row(Col))
    End Function

    Private Function ListHas(ByVal Lst As ListBox, ByVal Value As String) As Boolean
        Dim Item As Object
        For Each Item In Lst.SelectedItems
            If Trim(UCase(Lst.GetItemText(Item))) = Trim(UCase(Value)) Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Whether the chosen report takes this inventory row.
    ''' </summary>
    Private Function RowWanted(ByVal Row As DataRow, ByVal WH As String) As Boolean
        Dim NonInventory As Boolean = (RowText(Row, "NonInventory") = "True")
        If AllNonInventoryOpt.Checked Then Return NonInventory
        If NonInventory Then Return False
        If CategoryOpt.Checked Then Return ListHas(CategoryLst, RowText(Row, "Category"))
        If SubCategoryOpt.Checked Then Return Trim(RowText(Row, "Category")) = Trim(CategoryLst.Text) And ListHas(SubCategoryLst, RowText(Row, "SubCategory"))
        If SingleStockNumOpt.Checked Then Return ListHas(SearchLst, RowText(Row, "StockNum"))
        If SingleManfNumOpt.Checked Then Return ListHas(SearchLst, RowText(Row, "ManfPartNum"))
        If SingleManfNameOpt.Checked Then Return ListHas(SearchLst, RowText(Row, "ManfName"))
        If CycleCountCodeOpt.Checked Then Return Trim(UCase(RowText(Row, "CycleCountCode"))) = Trim(UCase(EnterTxt.Text))
        If UsageLocBelowOpt.Checked Then Return RowNum(Row, WH & "QtyInStock") <= RowNum(Row, WH & "ReOrderQty")
        If DateCodeOpt.Checked Then Return IsDate(RowText(Row, "PartDateCode")) AndAlso CDate(RowText(Row, "PartDateCode")) <= EndDateTxt.Value
        Return True
    End Function

    ''' <summary>
    ''' The sort that the chosen report prints in.
    ''' </summary>
    Private Function ReportSort() As String
        If BinLocationOpt.Checked Then Return "BinLocation"
        If UsageLocOpt.Checked Or UsageLocBelowOpt.Checked Then Return "UsageLocation"
        If CategoryOpt.Checked Or SubCategoryOpt.Checked Then Return "Category, SubCategory, ManfPartNum"
        If DateCodeOpt.Checked Then Return "PartDateCode"
        If TotalOpt.Checked Then Return "TotalCost DESC"
        If UnitCostOpt.Checked Then Return "UnitCost DESC"
        If SingleManfNameOpt.Checked Then Return "ManfName, ManfPartNum"
        If SingleManfNumOpt.Checked Then Return "ManfPartNum"
        Return "StockNum"
    End Function

    ''' <summary>
    ''' Builds the report table from the inventory for the choices made, then prints it.
    ''' </summary>
    Private Sub PrintItCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintItCmd.Click
        Dim InvInfo As New VIC.InventoryInfo
        Dim PurchObj As New VIC.PurchaseInfo
        Dim InvDs As DataSet
        Dim PoDs As DataSet
        Dim Row As DataRow
        Dim NewRow As DataRow
        Dim WH As String = ""
        Dim Qty As Double
        Dim Cost As Single
        Dim I As Integer
        Dim ImageFile As String

        If GlobalS.MultiWarehouseFlag = 1 And Not TotalAllWarehousesChk.Checked Then WH = WarehouseCmb.Text
        Me.Cursor = Cursors.WaitCursor
        PrintItCmd.Enabled = False
        CancelFlag = False
        CancelCmd.Visible = True
        InvDs = InvInfo.GetAllInventoryInfo()
        DT = InvInfo.CreateBlankDT()
        ProgressBar1.Maximum = Math.Max(1, InvDs.Tables("Inventory").Rows.Count)
        ProgressBar1.Value = 0
        ProgressBar1.Visible = True
        For I = 1 To InvDs.Tables("Inventory").Rows.Count
            ProgressBar1.Value = I
            Row = InvDs.Tables("Inventory").Rows(I - 1)
            System.Windows.Forms.Application.DoEvents()
            If CancelFlag Then Exit For
            If Not RowWanted(Row, WH) Then Continue For
            Qty = RowNum(Row, WH & "QtyInStock")
            If ExcludeZeroChk.Checked And Qty = 0 Then Continue For
            If ExcludeAssemblies.Checked And RowText(Row, "Category") = "AssemblyBOM" Then Continue For
            NewRow = DT.NewRow()
            NewRow("StockNum") = RowText(Row, "StockNum")
            NewRow("ManfPartNum") = RowText(Row, "ManfPartNum")
            NewRow("ManfName") = RowText(Row, "ManfName")
            NewRow("PartDescription") = RowText(Row, "PartDescription")
            NewRow("PartDateCode") = RowText(Row, "PartDateCode")
            NewRow("QtyInStock") = Qty
            NewRow("BinLocation") = RowText(Row, WH & "BinLocation")
            NewRow("Category") = RowText(Row, "Category")
            NewRow("SubCategory") = RowText(Row, "SubCategory")
            NewRow("UsageLocation") = RowText(Row, "UsageLocation")
            NewRow("ReOrderQty") = RowNum(Row, WH & "ReOrderQty")
            NewRow("OEMSellingPrice") = RowNum(Row, "OemSellingPrice")
            If RowText(Row, "NonInventory") = "True" Then NewRow("TypeOfInv") = "Non Inventory" Else NewRow("TypeOfInv") = "Inventory"
            If GlobalS.MultiWarehouseFlag = 1 And Not TotalAllWarehousesChk.Checked Then
                NewRow("WarehouseNum") = WH
            ElseIf GlobalS.MultiWarehouseFlag = 1 Then
                NewRow("WarehouseNum") = "All Warehouses"
            Else
                NewRow("WarehouseNum") = "Single Warehouse Mode"
            End If
            If Not ExcludePriceChk.Checked Then
                Cost = PurchObj.GetItemCost(RowText(Row, "StockNum"))
                NewRow("UnitCost") = Cost
                NewRow("TotalCost") = Cost * Qty
            Else
                NewRow("UnitCost") = 0
                NewRow("TotalCost") = 0
            End If
            If IncludePurchaseInfo.Checked Then
                PoDs = PurchObj.GetLastPurchaseInfo(RowText(Row, "StockNum"))
                If PoDs.Tables("Purchase").Rows.Count > 0 Then
                    NewRow("SupplierName") = RowText(PoDs.Tables("Purchase").Rows(0), "SupplierName")
                    NewRow("VendorInternalPartNum") = RowText(PoDs.Tables("Purchase").Rows(0), "VendorInternalPartNum")
                    NewRow("LastPoNum") = RowText(PoDs.Tables("Purchase").Rows(0), "PoNum")
                    If IsDate(RowText(PoDs.Tables("Purchase").Rows(0), "PoDate")) Then NewRow("LastPoDate") = PoDs.Tables("Purchase").Rows(0).Item("PoDate")
                    If Not ExcludePriceChk.Checked Then NewRow("LastUnitCost") = RowNum(PoDs.Tables("Purchase").Rows(0), "UnitCost")
                    NewRow("LastComment") = RowText(PoDs.Tables("Purchase").Rows(0), "Comment")
                End If
            End If
            If IncludePicturesChk.Checked Then
                ' Parts without their own picture get the SCRATCH1 image, as on the usage report.
                ImageFile = GlobalS.SystemImageDir & Trim(RowText(Row, "StockNum")) & GlobalS.PictureType
                If Not IO.File.Exists(ImageFile) Then ImageFile = GlobalS.SystemImageDir & "SCRATCH1" & GlobalS.PictureType
                If IO.File.Exists(ImageFile) Then NewRow("Picture") = IO.File.ReadAllBytes(ImageFile)
                NewRow("PictureFileName") = ImageFile
            End If
            DT.Rows.Add(NewRow)
        Next I
        DT.AcceptChanges()
        ProgressBar1.Visible = False
        CancelCmd.Visible = False
        PrintItCmd.Enabled = True
        Me.Cursor = Cursors.Default
        If CancelFlag Then
            CancelFlag = False
            Exit Sub
        End If
        Sort_RePrint.Enabled = DT.Rows.Count > 0
        PrintSorted(ReportSort())
    End Sub

    ''' <summary>
    ''' Prints the last report again in the sort picked under Sort By.
    ''' </summary>
    Private Sub Sort_RePrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Sort_RePrint.Click
        Dim SortStr As String = "StockNum"
        If DT Is Nothing Then Exit Sub
        If SortDateCodeOpt.Checked Then SortStr = "PartDateCode"
        If SortUsageLocationOpt.Checked Then SortStr = "UsageLocation"
        If SortBinLocationOpt.Checked Then SortStr = "BinLocation"
        If SortCategoryOpt.Checked Then SortStr = "Category, SubCategory"
        If SortManfNameOpt.Checked Then SortStr = "ManfName"
        If SortManfPartNumOpt.Checked Then SortStr = "ManfPartNum"
        If SortUnitCostAsc.Checked Then SortStr = "UnitCost ASC"
        If SortUnitCostDesc.Checked Then SortStr = "UnitCost DESC"
        If SortTotalCostASC.Checked Then SortStr = "TotalCost ASC"
        If SortTotalCostDESC.Checked Then SortStr = "TotalCost DESC"
        If SortStockNumOpt.Checked Then SortStr = "StockNum"
        If SortNonInventoryOpt.Checked Then SortStr = "TypeOfInv DESC, StockNum"
        PrintSorted(SortStr)
    End Sub

    ''' <summary>
    ''' Sends the report table, in the given sort, to the display or to a file.
    ''' </summary>
    Private Sub PrintSorted(ByVal SortStr As String)
        Dim Sorted As DataTable
        Dim R As DataRow
        Dim Gen_Rpt As System.Windows.Forms.Form
        If DT Is Nothing OrElse DT.Rows.Count = 0 Then Exit Sub
        Sorted = DT.Clone()
        For Each R In DT.Select("", SortStr)
            Sorted.ImportRow(R)
        Next
        Sorted.AcceptChanges()
        If ToFileOpt.Checked Then
            RptToFile(Sorted)
            Exit Sub
        End If
        If ReportTypeSimpleOpt.Checked Then
            GlobalS.PrintReportName = "Inventory2.rpt"
        ElseIf SimpleWithBarcodeOpt.Checked Then
            GlobalS.PrintReportName = "Inventory3.rpt"
        ElseIf IncludePicturesChk.Checked Then
            GlobalS.PrintReportName = "Inventory15.rpt"
        ElseIf IncludePurchaseInfo.Checked Then
            GlobalS.PrintReportName = "Inventory16.rpt"
        Else
            GlobalS.PrintReportName = "Inventory4.rpt"
        End If
        GlobalS.PrintDt = Sorted
        Gen_Rpt = New PrintPortrait
        Gen_Rpt.Show()
    End Sub

    ''' <summary>
    ''' Writes the report as tab-separated text under an .xls name at a fixed path.
    ''' </summary>
    Private Sub RptToFile(ByVal Tbl As DataTable)
        Dim MySW As IO.StreamWriter
        Dim Response As MsgBoxResult
        Dim FileName As String = "C:\Wholesale\InventoryReport.xls"
        Dim Cols() As String = {"StockNum", "ManfPartNum", "ManfName", "PartDescription", "PartDateCode", "QtyInStock", "BinLocation", "Category", "SubCategory", "UsageLocation", "ReOrderQty", "UnitCost", "TotalCost", "WarehouseNum", "SupplierName", "LastPoNum", "LastPoDate", "LastUnitCost"}
        Dim Line As String
        Dim C As Integer
        Dim R As DataRow
        If IO.File.Exists(FileName) Then
            Try
                IO.File.Delete(FileName)
            Catch ex As Exception
                Response = MsgBox("The Excel file Might be Open " & Chr(13) & "Please Close the File and Try Again", MsgBoxStyle.Exclamation, "Cannot Delete")
                Exit Sub
            End Try
        End If
        Response = MsgBox("The Excel file will be located in " & FileName, MsgBoxStyle.Exclamation, "Location of file")
        MySW = New IO.StreamWriter(New IO.FileStream(FileName, IO.FileMode.Create, IO.FileAccess.Write))
        MySW.WriteLine(Join(Cols, vbTab))
        For Each R In Tbl.Rows
            Line = ""
            For C = 0 To Cols.Length - 1
                If C > 0 Then Line = Line & vbTab
                If Not GlobalS.CheckNull(R(Cols(C))) Then Line = Line & CStr(R(Cols(C)))
            Next C
            MySW.WriteLine(Line)
        Next
        MySW.Close()
    End Sub
End Class
