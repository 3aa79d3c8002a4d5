Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
' Members of GetNewStockNumFrm that its pieces call and no piece of the first commit holds: the
' default instance, ClearForm, DisplayStockScreen, Load/Activated and the search handlers, written
' like the same search on ResizeAndUploadPictureFrm (this form searches the user's warehouse).
Partial Friend Class GetNewStockNumFrm
    Inherits System.Windows.Forms.Form

    Public Shared Property DefInstance() As GetNewStockNumFrm
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New GetNewStockNumFrm()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As GetNewStockNumFrm)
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

    ''' <summary>
    ''' Undoes DisplayStockScreen.
    ''' </summary>
    Public Sub ClearForm()
        Picture1.Visible = False
        NameLbl.Text = ""
        StockNumTxt.Text = ""
        ManfPartNumTxt.Text = ""
        PartDescriptionLbl.Text = ""
        PartDescriptionTxt.Text = ""
        SellPriceTxt.Text = ""
        NeedToClearFlag = False
    End Sub

    ''' <summary>
    ''' Puts the picked part (row 0 of "Inventory") into the fields that Submit hands on.
    ''' </summary>
    Public Sub DisplayStockScreen(ByVal Ds As DataSet)
        Dim Row As DataRow
        If Ds.Tables("Inventory").Rows.Count = 0 Then Exit Sub
        Row = Ds.Tables("Inventory").Rows(0)
        If Not CheckNull(Row("StockNum")) Then StockNumTxt.Text = Trim(Row("StockNum"))
        If Not CheckNull(Row("ManfPartNum")) Then ManfPartNumTxt.Text = Trim(Row("ManfPartNum"))
        If Not CheckNull(Row("PartDescription")) Then
            PartDescriptionLbl.Text = Row("PartDescription")
            PartDescriptionTxt.Text = Row("PartDescription")
        End If
        If Not CheckNull(Row("OemSellingPrice")) Then SellPriceTxt.Text = Row("OemSellingPrice")
        NeedToClearFlag = True
    End Sub

    Private Sub GetNewStockNumFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim NonStock As Boolean
        ' The callers open this form with New, so it becomes the instance that the handlers read.
        DefInstance = Me
        ' Closing any other way than Submit counts as cancel.
        CancelFlag = True
        ' Mode 2 (traveler) adds a part that need not be in stock: type, serial, qty and description
        ' are typed in.
        NonStock = (GlobalPurchaseReportDateRangeOpt = 2)
        ItemTypeLbl.Visible = NonStock
        ItemTypeTxt.Visible = NonStock
        SerialNumLbl.Visible = NonStock
        SerialNumTxt.Visible = NonStock
        QtyLbl.Visible = NonStock
        QtyTxt.Visible = NonStock
        PartDescriptionTxt.Visible = NonStock
        PartDescriptionLbl.Visible = Not NonStock
        DefInstance.IsInitializing = False
        If CheckStockSearchIndex = 0 Then ManfNumOpt.Checked = True
        If CheckStockSearchIndex = 1 Then StockNumOpt.Checked = True
        If CheckStockSearchIndex = 2 Then PartNameOpt.Checked = True
        If CheckStockSearchIndex = 3 Then ManfNameOpt.Checked = True
        If CheckStockSearchIndex = 4 Then CategoryOpt.Checked = True
        If CheckStockSearchIndex = 5 Then UsageLocationOpt.Checked = True
        If CheckStockSearchIndex = 6 Then SupplierNumOpt.Checked = True
        If CheckStockSearchIndex = 7 Then SupplierNameOpt.Checked = True
    End Sub

    Private Sub GetNewStockNumFrm_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        On Error Resume Next
        EnterTxt.Focus()
        On Error GoTo 0
    End Sub

    Private Sub ManfNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ManfNumOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            If NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            RefineCmd.Visible = False
            Picture1.Visible = False
            EnterTxt.Focus()
        End If
    End Sub

    Private Sub StockNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StockNumOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            If NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            RefineCmd.Visible = False
            Picture1.Visible = False
            EnterTxt.Focus()
        End If
    End Sub

    Private Sub PartNameOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PartNameOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            If NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            RefineCmd.Visible = True
            Picture1.Visible = False
            EnterTxt.Focus()
        End If
    End Sub

    Private Sub ManfNameOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ManfNameOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            If NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            RefineCmd.Visible = False
            Picture1.Visible = False
            EnterTxt.Focus()
        End If
    End Sub

    Private Sub CategoryOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CategoryOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            If NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            RefineCmd.Visible = False
            Picture1.Visible = False
            EnterTxt.Focus()
        End If
    End Sub

    Private Sub UsageLocationOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UsageLocationOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            If NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            RefineCmd.Visible = False
            Picture1.Visible = False
            EnterTxt.Focus()
        End If
    End Sub

    Private Sub SupplierNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SupplierNumOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            If NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            RefineCmd.Visible = False
            Picture1.Visible = False
            EnterTxt.Focus()
        End If
    End Sub

    Private Sub SupplierNameOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SupplierNameOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            If NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            RefineCmd.Visible = False
            Picture1.Visible = False
            EnterTxt.Focus()
        End If
    End Sub

    Private Sub RefineCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RefineCmd.Click
        Dim MyInv As New VIC.InventoryInfo
        If SearchLst.Text = "" Then Exit Sub
        DoNotExecFlag = True
        If PartNameOpt.Checked Then MyInv.RefineInfoListBox(EnterTxt.Text, SearchLst, PoNumLst)
        DoNotExecFlag = False
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Grouping searches list the group's parts in SearchLst1; the other searches pick the part.
    ''' </summary>
    Private Sub SearchLst_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst.DoubleClick
        Dim MyInv As New VIC.InventoryInfo
        Dim MyPurch As New VIC.PurchaseInfo
        Dim ViewImg As New VIC.ViewImage
        Dim SearchText As String

        If SearchLst.Items.Count < 1 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor

        If ManfNameOpt.Checked Then
            SearchText = "'" & Replace(SearchLst.Text, "'", "''") & "' ORDER BY ManfPartNum;"
            SearchDs_4 = MyInv.SearchInventoryNoDistinct(SearchText, "ManfName", CurrentUserWarehouse)
            If NeedToClearFlag Then ClearForm()
            If SearchDs_4.Tables("Inventory").Rows.Count = 0 Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            DoNotExecFlag = True
            SearchLst1.DataSource = SearchDs_4.Tables("Inventory")
            SearchLst1.DisplayMember = "ManfPartNum"
            DoNotExecFlag = False
            SearchLst1.SelectedIndex = 0
            ViewImg.FindImage(Picture1, SearchDs_4.Tables("Inventory").Rows(0)("StockNum"))
            SearchLst.Visible = False
            SearchLst1.Visible = True
            NameLbl.Visible = True
            If Not CheckNull(SearchDs_4.Tables("Inventory").Rows(0)("PartDescription")) Then NameLbl.Text = SearchDs_4.Tables("Inventory").Rows(0)("PartDescription")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        If CategoryOpt.Checked Then
            SearchText = "'" & Replace(SearchLst.Text, "'", "''") & "' ORDER BY ManfPartNum;"
            SearchDs_4 = MyInv.SearchInventoryNoDistinct(SearchText, "Category", CurrentUserWarehouse)
            If NeedToClearFlag Then ClearForm()
            If SearchDs_4.Tables("Inventory").Rows.Count = 0 Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            DoNotExecFlag = True
            SearchLst1.DataSource = SearchDs_4.Tables("Inventory")
            SearchLst1.DisplayMember = "ManfPartNum"
            DoNotExecFlag = False
            SearchLst1.SelectedIndex = 0
            ViewImg.FindImage(Picture1, SearchDs_4.Tables("Inventory").Rows(0)("StockNum"))
            SearchLst.Visible = False
            SearchLst1.Visible = True
            NameLbl.Visible = True
            If Not CheckNull(SearchDs_4.Tables("Inventory").Rows(0)("PartDescription")) Then NameLbl.Text = SearchDs_4.Tables("Inventory").Rows(0)("PartDescription")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        If UsageLocationOpt.Checked Then
            SearchText = "'" & Replace(SearchLst.Text, "'", "''") & "' ORDER BY ManfPartNum;"
            SearchDs_4 = MyInv.SearchInventoryNoDistinct(SearchText, "UsageLocation", CurrentUserWarehouse)
            If NeedToClearFlag Then ClearForm()
            If SearchDs_4.Tables("Inventory").Rows.Count = 0 Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            DoNotExecFlag = True
            SearchLst1.DataSource = SearchDs_4.Tables("Inventory")
            SearchLst1.DisplayMember = "ManfPartNum"
            DoNotExecFlag = False
            SearchLst1.SelectedIndex = 0
            ViewImg.FindImage(Picture1, SearchDs_4.Tables("Inventory").Rows(0)("StockNum"))
            SearchLst.Visible = False
            SearchLst1.Visible = True
            NameLbl.Visible = True
            If Not CheckNull(SearchDs_4.Tables("Inventory").Rows(0)("PartDescription")) Then NameLbl.Text = SearchDs_4.Tables("Inventory").Rows(0)("PartDescription")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        If SupplierNameOpt.Checked Then
            SearchText = "'" & Replace(SearchLst.Text, "'", "''") & "' ORDER BY ManfPartNum;"
            SearchDs_4 = MyPurch.SearchPurchaseInventory(SearchText, "SupplierNameND")
            If NeedToClearFlag Then ClearForm()
            If SearchDs_4.Tables("Purchase").Rows.Count = 0 Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            DoNotExecFlag = True
            SearchLst1.DataSource = SearchDs_4.Tables("Purchase")
            SearchLst1.DisplayMember = "ManfPartNum"
            DoNotExecFlag = False
            SearchLst1.SelectedIndex = 0
            ViewImg.FindImage(Picture1, SearchDs_4.Tables("Purchase").Rows(0)("StockNum"))
            SearchLst.Visible = False
            SearchLst1.Visible = True
            NameLbl.Visible = True
            If Not CheckNull(SearchDs_4.Tables("Purchase").Rows(0)("PartDescription")) Then NameLbl.Text = SearchDs_4.Tables("Purchase").Rows(0)("PartDescription")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        PoNumLst.DisplayMember = "PONum"
        If PartNameOpt.Checked And DataHasBeenRefined Then
            DisplayStockScreen(MyInv.GetInventoryStockNumInfo(SearchLst.Text))
        ElseIf SupplierNumOpt.Checked Or CustomSearch1Opt.Checked Or CustomSearch2Opt.Checked Or CustomSearch3Opt.Checked Or CustomSearch4Opt.Checked Or CustomSearch5Opt.Checked Then
            DisplayStockScreen(MyInv.GetSingleInfo(SearchLst.SelectedItem("StockNum"), "Stock #", PoNumLst))
        ElseIf ManfNumOpt.Checked Then
            DisplayStockScreen(MyInv.GetSingleInfo(SearchLst.Text, "Manf Part #", PoNumLst))
        ElseIf StockNumOpt.Checked Then
            DisplayStockScreen(MyInv.GetSingleInfo(SearchLst.Text, "Stock #", PoNumLst))
        ElseIf PartNameOpt.Checked Then
            DisplayStockScreen(MyInv.GetSingleInfo(SearchLst.Text, "Part Description", PoNumLst))
        End If
        Me.Cursor = Cursors.Default
    End Sub
End Class
