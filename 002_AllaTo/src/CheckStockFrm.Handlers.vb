Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
' Handlers and members of CheckStockFrm that no piece of the first commit holds. The list
' handlers and Refine are the ones AddToStockroomOrdersFrm holds (this form runs the same search
' in CheckStockFrm.PartSearchAndClear.vb); DisplayStockScreen shows every field that EditQtyCmd_Click edits and
' saves, and the purchase lines of the part.
Partial Friend Class CheckStockFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Parts gathered with Create List of Parts, kept until printed.
    ''' </summary>
    Private Shared ListOfPartsDT As DataTable

    Private Sub CheckStockFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim Ds As DataSet
        Dim W As New VIC.WareHouseInfo
        Dim I As Integer
        Dim Response As MsgBoxResult

        ' MainForm opens this form with New; the other screens reach it through DefInstance.
        DefInstance = Me
        If GlobalS.MultiWarehouseFlag = 1 Then
            Ds = W.LoadWarehouseDataset()
            If Ds.Tables("WarehouseNames").Rows.Count = 0 Then
                If GlobalS.LanguageFlag = 0 Then Response = MsgBox("You Need to Add a Warehouse First" & ChrW(13) & "Select Inventory then Add Warehouse", MsgBoxStyle.Critical, "No Warehouse Found")
                If GlobalS.LanguageFlag = 1 Then Response = MsgBox("Necesitas agregar un almacén primero" & ChrW(13) & "Select Inventory then Add Warehouse", MsgBoxStyle.Critical, "Ningún almacén encontrado")
                Me.Close()
                Exit Sub
            End If
            GlobalS.DoNotExecFlag = True
            WarehouseCmb.DataSource = Ds.Tables("WarehouseNames")
            WarehouseCmb.DisplayMember = "WareHouseNum"
            For I = 1 To Ds.Tables("WarehouseNames").Rows.Count
                If Ds.Tables("WarehouseNames").Rows(I - 1).Item("WareHouseNum") = GlobalS.CurrentUserWarehouse Then
                    WarehouseCmb.SelectedIndex = I - 1
                End If
            Next I
            WarehouseLbl.Visible = True
            WarehouseCmb.Visible = True
            GlobalS.DoNotExecFlag = False
        Else
            WarehouseLbl.Visible = False
            WarehouseCmb.Visible = False
        End If

        FillCategoryCmb()
        Price1Lbl.Text = GlobalS.GlobalPriceField1Title
        Price2Lbl.Text = GlobalS.GlobalPriceField2Title
        Price3Lbl.Text = GlobalS.GlobalPriceField3Title
        Price4Lbl.Text = GlobalS.GlobalPriceField4Title
        Price5Lbl.Text = GlobalS.GlobalPriceField5Title
        Price6Lbl.Text = GlobalS.GlobalPriceField6Title
        CustomLbl1.Text = GlobalS.GlobalTextField1Title : CustomLbl1.Visible = (GlobalS.GlobalUseTextField1 = 1)
        CustomLbl2.Text = GlobalS.GlobalTextField2Title : CustomLbl2.Visible = (GlobalS.GlobalUseTextField2 = 1)
        CustomLbl3.Text = GlobalS.GlobalTextField3Title : CustomLbl3.Visible = (GlobalS.GlobalUseTextField3 = 1)
        CustomLbl4.Text = GlobalS.GlobalTextField4Title : CustomLbl4.Visible = (GlobalS.GlobalUseTextField4 = 1)
        CustomLbl5.Text = GlobalS.GlobalTextField5Title : CustomLbl5.Visible = (GlobalS.GlobalUseTextField5 = 1)
        CustomSearch1Opt.Text = GlobalS.GlobalTextField1Title : CustomSearch1Opt.Visible = (GlobalS.GlobalUseTextField1 = 1)
        CustomSearch2Opt.Text = GlobalS.GlobalTextField2Title : CustomSearch2Opt.Visible = (GlobalS.GlobalUseTextField2 = 1)
        CustomSearch3Opt.Text = GlobalS.GlobalTextField3Title : CustomSearch3Opt.Visible = (GlobalS.GlobalUseTextField3 = 1)
        CustomSearch4Opt.Text = GlobalS.GlobalTextField4Title : CustomSearch4Opt.Visible = (GlobalS.GlobalUseTextField4 = 1)
        CustomSearch5Opt.Text = GlobalS.GlobalTextField5Title : CustomSearch5Opt.Visible = (GlobalS.GlobalUseTextField5 = 1)
        CustomPurchaseLbl1.Text = GlobalS.GlobalPurchaseTextField1Title
        CustomPurchaseLbl2.Text = GlobalS.GlobalPurchaseTextField2Title
        CustomPurchaseLbl3.Text = GlobalS.GlobalPurchaseTextField3Title
        CustomPurchaseLbl4.Text = GlobalS.GlobalPurchaseTextField4Title
        CustomPurchaseLineLbl1.Text = GlobalS.GlobalPurchaseLineItemTextField1Title
        CustomPurchaseLineLbl2.Text = GlobalS.GlobalPurchaseLineItemTextField2Title
        CustomPurchaseLineLbl3.Text = GlobalS.GlobalPurchaseLineItemTextField3Title
        CustomPurchaseLineLbl4.Text = GlobalS.GlobalPurchaseLineItemTextField4Title
        SerializedChk.Visible = (GlobalS.SerializedInvFlag = 1)
        SerializedChk.Enabled = False
        CartFrame.Visible = (GlobalS.WebShoppingCartFlag = 1)
        SellPriceLbl.Visible = (GlobalS.IncludeRetailSellPrice = 1)
        MarkedUpSellPricelbl.Visible = (GlobalS.IncludeRetailSellPrice = 1)
        If GlobalS.LanguageFlag = 1 Then EditQtyCmd.Text = "Editar" Else EditQtyCmd.Text = "Edit"
        ClearForm()

        OldCheckStockSearchIndex = GlobalS.CheckStockSearchIndex
        IsInitializing = False
        If GlobalS.CheckStockSearchIndex = 0 Then ManfNumOpt.Checked = True
        If GlobalS.CheckStockSearchIndex = 1 Then StockNumOpt.Checked = True
        If GlobalS.CheckStockSearchIndex = 2 Then PartNameOpt.Checked = True
        If GlobalS.CheckStockSearchIndex = 3 Then ManfNameOpt.Checked = True
        If GlobalS.CheckStockSearchIndex = 4 Then CategoryOpt.Checked = True
        If GlobalS.CheckStockSearchIndex = 5 Then UsageLocationOpt.Checked = True
        If GlobalS.CheckStockSearchIndex = 6 Then SupplierNumOpt.Checked = True
        If GlobalS.CheckStockSearchIndex = 7 Then SupplierNameOpt.Checked = True
        If GlobalS.CheckStockSearchIndex = 8 Then BinLocationOpt.Checked = True
    End Sub

    ''' <summary>
    ''' An open edit must be finished with Done, which saves it.
    ''' </summary>
    Private Sub CheckStockFrm_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Dim Response As MsgBoxResult
        If EditQtyCmd.Text = "Done" Or EditQtyCmd.Text = "Completo" Then
            If GlobalS.LanguageFlag = 0 Then Response = MsgBox("Please Click Done to Save the Changes First", MsgBoxStyle.Exclamation, "Item Being Edited")
            If GlobalS.LanguageFlag = 1 Then Response = MsgBox("Por favor, haga clic en Completo para guardar los cambios", MsgBoxStyle.Exclamation, "Artículo en edición")
            eventArgs.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' The search option last used is kept in the setup for the next start.
    ''' </summary>
    Private Sub CheckStockFrm_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        Dim CS As New VIC.ConnectionStrings
        If OldCheckStockSearchIndex <> GlobalS.CheckStockSearchIndex Then CS.SaveSetup()
        Dispose()
    End Sub

    Private Sub CheckStockFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        gotoweb("http://help.example/HtmlHelpFiles/Check-Stock.htm")
    End Sub

    ''' <summary>
    ''' Each search option clears the last part and readies the entry box; its number is the
    ''' CheckStockSearchIndex the next Load starts with.
    ''' </summary>
    Private Sub SearchOption_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ManfNumOpt.CheckedChanged, StockNumOpt.CheckedChanged, PartNameOpt.CheckedChanged, ManfNameOpt.CheckedChanged, CategoryOpt.CheckedChanged, UsageLocationOpt.CheckedChanged, SupplierNumOpt.CheckedChanged, SupplierNameOpt.CheckedChanged, BinLocationOpt.CheckedChanged, CustomSearch1Opt.CheckedChanged, CustomSearch2Opt.CheckedChanged, CustomSearch3Opt.CheckedChanged, CustomSearch4Opt.CheckedChanged, CustomSearch5Opt.CheckedChanged
        If IsInitializing Then Exit Sub
        If Not eventSender.Checked Then Exit Sub
        If GlobalS.NeedToClearFlag = True Then
            ClearForm()
            EnterTxt.Text = ""
        End If
        NameLbl.Text = ""
        EnterTxt.Visible = True
        EnterTxt.Text = ""
        SearchLst.Visible = False
        SearchLst1.Visible = False
        RefineCmd.Visible = PartNameOpt.Checked
        Picture1.Visible = False
        If ManfNumOpt.Checked Then GlobalS.CheckStockSearchIndex = 0
        If StockNumOpt.Checked Then GlobalS.CheckStockSearchIndex = 1
        If PartNameOpt.Checked Then GlobalS.CheckStockSearchIndex = 2
        If ManfNameOpt.Checked Then GlobalS.CheckStockSearchIndex = 3
        If CategoryOpt.Checked Then GlobalS.CheckStockSearchIndex = 4
        If UsageLocationOpt.Checked Then GlobalS.CheckStockSearchIndex = 5
        If SupplierNumOpt.Checked Then GlobalS.CheckStockSearchIndex = 6
        If SupplierNameOpt.Checked Then GlobalS.CheckStockSearchIndex = 7
        If BinLocationOpt.Checked Then GlobalS.CheckStockSearchIndex = 8
        EnterTxt.Focus()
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

    ''' <summary>
    ''' Shows the part in row 0 of "Inventory" and its purchase lines (the "Purchase" table that
    ''' GetSingleInfo bound to PoNumLst). Quantities, bins and reorder points are the selected
    ''' warehouse's in multi-warehouse mode.
    ''' </summary>
    Public Sub DisplayStockScreen(ByRef Ds As DataSet)
        Dim PurchObj As New VIC.PurchaseInfo
        Dim Row As DataRow
        Dim WH As String = ""
        Dim Cost As Single

        If Ds.Tables("Inventory").Rows.Count = 0 Then Exit Sub
        Ds_2 = Ds
        Row = Ds.Tables("Inventory").Rows(0)
        If GlobalS.MultiWarehouseFlag = 1 Then WH = WarehouseCmb.Text

        InternalInHouseStockNumTxt.Text = RowText(Row, "StockNum") : InternalInHouseStockNumTxt.Visible = True
        ManfPartNumTxt.Text = RowText(Row, "ManfPartNum") : ManfPartNumTxt.Visible = True
        PartNameTxt.Text = RowText(Row, "PartDescription") : PartNameTxt.Visible = True
        ManfNameCmb.Text = RowText(Row, "ManfName") : ManfNameCmb.Visible = True
        UsageLocationTxt.Text = RowText(Row, "UsageLocation") : UsageLocationTxt.Visible = True
        PartDateCodeTxt.Text = RowText(Row, "PartDateCode") : PartDateCodeTxt.Visible = True
        CycleCountCodeTxt.Text = RowText(Row, "CycleCountCode") : CycleCountCodeTxt.Visible = True
        InHouseCategoryTxt.Text = RowText(Row, "Category") : InHouseCategoryTxt.Visible = True
        SubCategoryTxt.Text = RowText(Row, "SubCategory") : SubCategoryTxt.Visible = True
        BinLocationTxt.Text = RowText(Row, WH & "BinLocation") : BinLocationTxt.Visible = True
        InHouseQtyInStockTxt.Text = VB6.Format(RowNum(Row, WH & "QtyInStock"), "########0") : InHouseQtyInStockTxt.Visible = True
        ReOrderQtyTxt.Text = VB6.Format(RowNum(Row, WH & "ReOrderQty"), "########0") : ReOrderQtyTxt.Visible = True
        If GlobalS.MultiWarehouseFlag = 1 Then
            MaxTxt.Text = VB6.Format(RowNum(Row, WH & "MaxQty"), "########0") : MaxTxt.Visible = True
            ' The un-prefixed count is the total of every warehouse.
            TotalWarehouseQtyTxt.Text = VB6.Format(RowNum(Row, "QtyInStock"), "########0") : TotalWarehouseQtyTxt.Visible = True
            ViewAllWarehousesCmd.Visible = True
        Else
            MaxTxt.Text = VB6.Format(RowNum(Row, "MaxQty"), "########0")
        End If

        ' Unit cost is the purchase cost the program uses for the part.
        Cost = PurchObj.GetItemCost(InternalInHouseStockNumTxt.Text)
        If GlobalS.UnitCostDecimalPlaces = 3 Then
            InHouseUnitCostTxt.Text = VB6.Format(Cost, "###,###,##0.000")
        ElseIf GlobalS.UnitCostDecimalPlaces = 4 Then
            InHouseUnitCostTxt.Text = VB6.Format(Cost, "###,###,##0.0000")
        Else
            InHouseUnitCostTxt.Text = VB6.Format(Cost, "###,###,##0.00")
        End If
        TmpUnitCost = InHouseUnitCostTxt.Text
        InHouseUnitCostTxt.Visible = True
        InternalInventoryTotalValueTxt.Text = VB6.Format(Cost * RowNum(Row, WH & "QtyInStock"), "###,###,##0.00")
        InternalInventoryTotalValueTxt.Visible = True

        InventoryUnitsLbl.Text = RowText(Row, "InventoryUnits")
        PurchaseUnitsLbl.Text = RowText(Row, "PurchaseUnits")
        PurchaseUnit_InventoryUnitLbl.Text = RowText(Row, "Purchase_InventoryUnits")
        UnitsFrame.Visible = True

        SellPriceTxt.Text = VB6.Format(RowNum(Row, "OemSellingPrice"), "###,###,##0.00")
        SellPriceTxt.Visible = (GlobalS.IncludeRetailSellPrice = 1)
        Price1Txt.Text = VB6.Format(RowNum(Row, "Price1"), "###,###,##0.00") : Price1Txt.Visible = True
        Price2Txt.Text = VB6.Format(RowNum(Row, "Price2"), "###,###,##0.00") : Price2Txt.Visible = True
        Price3Txt.Text = VB6.Format(RowNum(Row, "Price3"), "###,###,##0.00") : Price3Txt.Visible = True
        Price4Txt.Text = VB6.Format(RowNum(Row, "Price4"), "###,###,##0.00") : Price4Txt.Visible = True
        Price5Txt.Text = VB6.Format(RowNum(Row, "Price5"), "###,###,##0.00") : Price5Txt.Visible = True
        Price6Txt.Text = VB6.Format(RowNum(Row, "Price6"), "###,###,##0.00") : Price6Txt.Visible = True
        CustomTxt1.Text = RowText(Row, "CustomTxt1") : CustomTxt1.Visible = (GlobalS.GlobalUseTextField1 = 1)
        CustomTxt2.Text = RowText(Row, "CustomTxt2") : CustomTxt2.Visible = (GlobalS.GlobalUseTextField2 = 1)
        CustomTxt3.Text = RowText(Row, "CustomTxt3") : CustomTxt3.Visible = (GlobalS.GlobalUseTextField3 = 1)
        CustomTxt4.Text = RowText(Row, "CustomTxt4") : CustomTxt4.Visible = (GlobalS.GlobalUseTextField4 = 1)
        CustomTxt5.Text = RowText(Row, "CustomTxt5") : CustomTxt5.Visible = (GlobalS.GlobalUseTextField5 = 1)
        If GlobalS.WebShoppingCartFlag = 1 Then
            CartSizeTxt.Text = RowText(Row, "ItemSize") : CartSizeTxt.Visible = True
            CartColorTxt.Text = RowText(Row, "ItemColor") : CartColorTxt.Visible = True
            CartStyleTxt.Text = RowText(Row, "ItemStyle") : CartStyleTxt.Visible = True
            ProductRootNum.Text = RowText(Row, "ProductRootNum") : ProductRootNum.Visible = True
            ExtenedDescriptiontTxt.Text = RowText(Row, "ExtenedDescription") : ExtenedDescriptiontTxt.Visible = True
        End If

        GlobalS.DoNotExecFlag = True
        If RowText(Row, "Serialized") = "True" Then
            SerializedChk.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            SerializedChk.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        GlobalS.DoNotExecFlag = False
        If GlobalS.SerializedInvFlag = 1 Then
            SerialNumbersCmd.Visible = (SerializedChk.CheckState = System.Windows.Forms.CheckState.Checked)
            SerialNumbersCmd.Enabled = SerialNumbersCmd.Visible
        End If

        Image.FindImage(Picture1, InternalInHouseStockNumTxt.Text)
        NameLbl.Text = PartNameTxt.Text
        AddDrawingCmd.Enabled = True
        ViewDocCmd.Enabled = True
        EditQtyCmd.Enabled = True
        PoNumLst.Visible = True
        If Ds.Tables.Contains("Purchase") AndAlso Ds.Tables("Purchase").Rows.Count > 0 Then
            ViewPurchaseCmd.Enabled = True
            DisplayPurchaseLine(PoNumLst.SelectedIndex)
        End If
        GlobalS.NeedToClearFlag = True
    End Sub

    ''' <summary>
    ''' Shows one purchase line of the part: supplier, PO date, quantities and dates received,
    ''' comments and the custom purchase fields.
    ''' </summary>
    Private Sub DisplayPurchaseLine(ByVal Index As Integer)
        Dim Row As DataRow
        If Ds_2 Is Nothing OrElse Not Ds_2.Tables.Contains("Purchase") Then Exit Sub
        If Index < 0 Or Index >= Ds_2.Tables("Purchase").Rows.Count Then Exit Sub
        Row = Ds_2.Tables("Purchase").Rows(Index)
        SupplierNameTxt.Text = RowText(Row, "SupplierName") : SupplierNameTxt.Visible = True
        SupplierPartNumTxt.Text = RowText(Row, "VendorInternalPartNum") : SupplierPartNumTxt.Visible = True
        If RowText(Row, "PoDate") <> "" Then PoDateTxt.Text = VB6.Format(Row("PoDate"), GlobalS.ComputerDateFormat) Else PoDateTxt.Text = ""
        PoDateTxt.Visible = True
        PurchaseQtyLbl.Text = RowText(Row, "Qty") : PurchaseQtyLbl.Visible = True
        QtyRecv1Lbl.Text = RowText(Row, "QtyRecv1") : QtyRecv1Lbl.Visible = True
        QtyRecv2Lbl.Text = RowText(Row, "QtyRecv2") : QtyRecv2Lbl.Visible = True
        QtyRecv3Lbl.Text = RowText(Row, "QtyRecv3") : QtyRecv3Lbl.Visible = True
        DateRecv1Lbl.Text = RowText(Row, "DateRecv1") : DateRecv1Lbl.Visible = True
        DateRecv2Lbl.Text = RowText(Row, "DateRecv2") : DateRecv2Lbl.Visible = True
        DateRecv3Lbl.Text = RowText(Row, "DateRecv3") : DateRecv3Lbl.Visible = True
        If RowText(Row, "LineItemClosed") = "True" Then
            LineItemClosedChk.CheckState = System.Windows.Forms.CheckState.Checked
        Else
            LineItemClosedChk.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        CommentsRTxt.Text = RowText(Row, "Comment") : CommentsRTxt.Visible = True
        PurchaseUnitCostTxt.Text = RowText(Row, "UnitCost")
        MarkedUpSellPriceTxt.Text = RowText(Row, "MarkedUpSellingPrice")
        MarkedUpSellPriceTxt.Visible = (GlobalS.IncludeRetailSellPrice = 1)
        CustomPurchaseTxt1.Text = RowText(Row, "PurchaseTextField1") : CustomPurchaseTxt1.Visible = True
        CustomPurchaseTxt2.Text = RowText(Row, "PurchaseTextField2") : CustomPurchaseTxt2.Visible = True
        CustomPurchaseTxt3.Text = RowText(Row, "PurchaseTextField3") : CustomPurchaseTxt3.Visible = True
        CustomPurchaseTxt4.Text = RowText(Row, "PurchaseTextField4") : CustomPurchaseTxt4.Visible = True
        CustomPurchaseLineTxt1.Text = RowText(Row, "PurchaseLineTextField1") : CustomPurchaseLineTxt1.Visible = True
        CustomPurchaseLineTxt2.Text = RowText(Row, "PurchaseLineTextField2") : CustomPurchaseLineTxt2.Visible = True
        CustomPurchaseLineTxt3.Text = RowText(Row, "PurchaseLineTextField3") : CustomPurchaseLineTxt3.Visible = True
        CustomPurchaseLineTxt4.Text = RowText(Row, "PurchaseLineTextField4") : CustomPurchaseLineTxt4.Visible = True
    End Sub

    Private Sub PoNumLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PoNumLst.SelectedIndexChanged
        If GlobalS.DoNotExecFlag Then Exit Sub
        DisplayPurchaseLine(PoNumLst.SelectedIndex)
    End Sub

    ''' <summary>
    ''' The shown part is shown again with the newly picked warehouse's quantities.
    ''' </summary>
    Private Sub WarehouseCmb_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WarehouseCmb.SelectedIndexChanged
        Dim MyInv As New VIC.InventoryInfo
        If IsInitializing Or GlobalS.DoNotExecFlag Then Exit Sub
        If Len(Trim(InternalInHouseStockNumTxt.Text)) = 0 Then Exit Sub
        PoNumLst.DisplayMember = "PONum"
        DisplayStockScreen(MyInv.GetSingleInfo(InternalInHouseStockNumTxt.Text, "Stock #", PoNumLst))
    End Sub

    Private Sub FillCategoryCmb()
        Dim LocalCategoryInfo As New VIC.CategoryInfo
        Dim Count As Integer
        Dim TmpDs As DataSet = LocalCategoryInfo.GetAllInfo
        CategoryCmb.Items.Clear()
        CategoryCmb.Items.Add(" ")
        For Count = 1 To TmpDs.Tables("Category").Rows.Count
            If TmpDs.Tables("Category").Rows(Count - 1).Item("CategoryName") <> "AssemblyBOM" Then
                CategoryCmb.Items.Add(TmpDs.Tables("Category").Rows(Count - 1).Item("CategoryName"))
            End If
        Next Count
    End Sub

    Private Sub LoadSubCategoryCmb(ByVal CategoryName As String)
        Dim Count As Int32
        Dim LocalCategoryInfo As New VIC.CategoryInfo
        Dim LocalInfo As DataSet
        LocalInfo = LocalCategoryInfo.GetSubCategoryInfo(CategoryName)
        GlobalS.DoNotExecFlag = True
        SubCategoryCmb.Items.Clear()
        For Count = 1 To LocalInfo.Tables("SubCategory").Rows.Count
            If GlobalS.CheckNull(LocalInfo.Tables("SubCategory").Rows(Count - 1).Item("SubCategoryName")) = False Then
                SubCategoryCmb.Items.Add(Trim(LocalInfo.Tables("SubCategory").Rows(Count - 1).Item("SubCategoryName")))
            End If
        Next Count
        GlobalS.DoNotExecFlag = False
    End Sub

    ''' <summary>
    ''' While editing, the sub category list follows the category picked.
    ''' </summary>
    Private Sub CategoryCmb_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CategoryCmb.SelectedIndexChanged
        If IsInitializing Or GlobalS.DoNotExecFlag Then Exit Sub
        LoadSubCategoryCmb(CategoryCmb.Text)
    End Sub

    Private Sub AddCategoryCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddCategoryCmd.Click
        CategoryFrm.DefInstance.ShowDialog()
        FillCategoryCmb()
    End Sub

    Private Sub BinLocationTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles BinLocationTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii <> 32 Then
            If GlobalS.CheckAndFixSQLChar2(KeyAscii) = 32 Then
                eventArgs.Handled = True
                Exit Sub
            End If
        End If
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    ''' <summary>
    ''' The quantity is not edited here: it changes through receiving, requisitions and inventory
    ''' updates, which log each change.
    ''' </summary>
    Private Sub InHouseQtyInStockTxt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles InHouseQtyInStockTxt.Enter
        If EditQtyCmd.Text = "Done" Or EditQtyCmd.Text = "Completo" Then
            If GlobalS.LanguageFlag = 0 Then MsgBox("Use Update Inventory to Change the Quantity In Stock", MsgBoxStyle.Information, "Quantity In Stock")
            If GlobalS.LanguageFlag = 1 Then MsgBox("Use Actualizar Inventario para cambiar la cantidad en inventario", MsgBoxStyle.Information, "Cantidad en inventario")
            BinLocationTxt.Focus()
        End If
    End Sub

    Private Sub SerializedChk_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SerializedChk.CheckStateChanged
        If IsInitializing Or GlobalS.DoNotExecFlag Then Exit Sub
        ' While editing, the serial numbers button waits for Done, which sets up the numbers.
        If EditQtyCmd.Text = "Done" Or EditQtyCmd.Text = "Completo" Then SerialNumbersCmd.Enabled = False
    End Sub

    Private Sub SerialNumbersCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SerialNumbersCmd.Click
        If Len(Trim(InternalInHouseStockNumTxt.Text)) = 0 Then Exit Sub
        GlobalS.GlobalStockNum = InternalInHouseStockNumTxt.Text
        GlobalS.GlobalManfPartNum = ManfPartNumTxt.Text
        GlobalS.GlobalPurchaseOrderNum = PoNumLst.Text
        GlobalS.SerialNumberEditFlag = 0
        SerialNumbersFrm.DefInstance.SaveAndClose.Visible = False
        SerialNumbersFrm.DefInstance.ShowDialog()
    End Sub

    ''' <summary>
    ''' Shows the supplier's contact details for the supplier shown.
    ''' </summary>
    Private Sub Label3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label3.Click
        Dim VInfo As New VIC.VendorInfo
        Dim SupplierData As DataSet
        Dim Row As DataRow
        Dim SupplierInfoStr As String
        If Len(Trim(SupplierNameTxt.Text)) = 0 Then Exit Sub
        SupplierData = VInfo.GetSingleInfo(SupplierNameTxt.Text)
        If SupplierData.Tables("Supplier").Rows.Count = 0 Then Exit Sub
        Row = SupplierData.Tables("Supplier").Rows(0)
        If GlobalS.LanguageFlag = 1 Then
            SupplierInfoStr = RowText(Row, "AddressMemo") & VB.vbCrLf & VB.vbCrLf & "Teléfono # :   " & RowText(Row, "Phone") & VB.vbCrLf & "Fax # :       " & RowText(Row, "Fax") & VB.vbCrLf & "Contacto :    " & RowText(Row, "ContactName") & VB.vbCrLf & "E-mail :     " & RowText(Row, "EmailAddress") & VB.vbCrLf & "Comentarios :   " & RowText(Row, "Comment")
        Else
            SupplierInfoStr = RowText(Row, "AddressMemo") & VB.vbCrLf & VB.vbCrLf & "Phone # :   " & RowText(Row, "Phone") & VB.vbCrLf & "Fax # :       " & RowText(Row, "Fax") & VB.vbCrLf & "Contact :    " & RowText(Row, "ContactName") & VB.vbCrLf & "E-mail :     " & RowText(Row, "EmailAddress") & VB.vbCrLf & "Comments :   " & RowText(Row, "Comment")
        End If
        MsgBox(SupplierInfoStr, MsgBoxStyle.OkOnly, RowText(Row, "SupplierName"))
    End Sub

    Private Sub ShowDrawings()
        Dim AddDrawingForm As New AddDrawingFrm
        If Len(Trim(InternalInHouseStockNumTxt.Text)) = 0 Then Exit Sub
        ' Drawings of a part are keyed by its stock number.
        GlobalStockNumber = InternalInHouseStockNumTxt.Text
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            AddDrawingForm.ShowDialog()
        Catch ex As Exception
            AddDrawingForm = New AddDrawingFrm
            AddDrawingForm.ShowDialog()
        End Try
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub AddDrawingCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddDrawingCmd.Click
        ShowDrawings()
    End Sub

    Private Sub ViewDocCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ViewDocCmd.Click
        ShowDrawings()
    End Sub

    ''' <summary>
    ''' Opens the purchase screen on the purchase line picked in PoNumLst.
    ''' </summary>
    Private Sub ViewPurchaseCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ViewPurchaseCmd.Click
        If Ds_2 Is Nothing OrElse Not Ds_2.Tables.Contains("Purchase") Then Exit Sub
        If PoNumLst.SelectedIndex < 0 Or PoNumLst.SelectedIndex >= Ds_2.Tables("Purchase").Rows.Count Then Exit Sub
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            PurchaseForm.Show()
        Catch ex As Exception
            PurchaseForm = New InvPurchaseFrm()
            PurchaseForm.Show()
        End Try
        PurchaseForm.DisplayPo_AutoNumber(Ds_2.Tables("Purchase").Rows(PoNumLst.SelectedIndex).Item("AutoNumber"))
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub RecvDetails_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RecvDetails.Click
        Dim PurchObj As New VIC.PurchaseInfo
        If Ds_2 Is Nothing OrElse Not Ds_2.Tables.Contains("Purchase") Then Exit Sub
        If PoNumLst.SelectedIndex < 0 Or PoNumLst.SelectedIndex >= Ds_2.Tables("Purchase").Rows.Count Then Exit Sub
        MsgBox(PurchObj.GetPurchaseReceiveDetails(Ds_2.Tables("Purchase").Rows(PoNumLst.SelectedIndex).Item("AutoNumber")), MsgBoxStyle.OkOnly, "PO # " & PoNumLst.Text)
    End Sub

    Private Sub ViewAllWarehousesCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ViewAllWarehousesCmd.Click
        Dim AllWarehousesForm As New DisplayAllWarehousesFrm
        If Len(Trim(InternalInHouseStockNumTxt.Text)) = 0 Then Exit Sub
        GlobalS.GlobalStockNum = InternalInHouseStockNumTxt.Text
        AllWarehousesForm.ShowDialog()
    End Sub

    Private Sub ViewItemMasterCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ViewItemMasterCmd.Click
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            ItemMasterForm.ShowDialog()
        Catch ex As Exception
            ItemMasterForm = New ItemMasterFrm
            ItemMasterForm.ShowDialog()
        End Try
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Adds the shown part, with the quantity asked for, to a list of parts to pull, and prints
    ''' the list on request.
    ''' </summary>
    Private Sub CreateListOfPartsCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CreateListOfPartsCmd.Click
        Dim LP As New VIC.ListOfParts
        Dim QtyStr As String
        Dim Response As MsgBoxResult
        Dim Gen_Rpt As System.Windows.Forms.Form
        If ListOfPartsDT Is Nothing Then ListOfPartsDT = LP.CreateBlankListofParts()
        If Len(Trim(InternalInHouseStockNumTxt.Text)) > 0 Then
            If LP.CheckForItemInListOfParts(ListOfPartsDT, InternalInHouseStockNumTxt.Text) Then
                MsgBox("Stock # " & InternalInHouseStockNumTxt.Text & " Is Already In the List", MsgBoxStyle.Information, "List Of Parts")
            Else
                QtyStr = InputBox("Quantity Needed", "List Of Parts", "1")
                If IsNumeric(QtyStr) Then
                    LP.AddPart(ListOfPartsDT, InternalInHouseStockNumTxt.Text, ManfPartNumTxt.Text, PartNameTxt.Text, BinLocationTxt.Text, CInt(QtyStr), UsageLocationTxt.Text, Nothing, SerializedChk.CheckState = System.Windows.Forms.CheckState.Checked)
                End If
            End If
        End If
        If ListOfPartsDT.Rows.Count = 0 Then Exit Sub
        Response = MsgBox("Print the List Of Parts (" & ListOfPartsDT.Rows.Count & " Parts) Now ?", MsgBoxStyle.YesNo, "List Of Parts")
        If Response <> MsgBoxResult.Yes Then Exit Sub
        PrintReportName = "requisitionpackinglist.rpt"
        PrintDt = ListOfPartsDT
        Gen_Rpt = New PrintPortrait
        Gen_Rpt.Show()
        ListOfPartsDT = Nothing
    End Sub

    Private Sub RefineCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RefineCmd.Click
        Dim X As AllaTo.PRIDANIA.InventoryInfo = New AllaTo.PRIDANIA.InventoryInfo

        If SearchLst.Text = "" Then Exit Sub
        ' Guards SearchLst's selection handler while RefineInfoListBox changes the list.
        GlobalS.DoNotExecFlag = True
        If PartNameOpt.Checked = True Then
            X.RefineInfoListBox(EnterTxt.Text, SearchLst, PoNumLst)
        End If
        GlobalS.DoNotExecFlag = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub SearchLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst.SelectedIndexChanged
        If DefInstance.IsInitializing Then Exit Sub
        If GlobalS.DoNotExecFlag = True Then Exit Sub
        If GlobalS.NeedToClearFlag = True Then ClearForm()
        NameLbl.Visible = False
        ' Leaves before any row is indexed when the result is empty or nothing is selected.
        If SearchDs.Tables(0).Rows.Count = 0 Then Exit Sub
        If SearchLst.SelectedIndex = -1 Then Exit Sub

        If ManfNumOpt.Checked = True Then
            If GlobalS.CheckNull((SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("PartDescription"))) = False Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("PartDescription")
            Else
                NameLbl.Text = ""
            End If
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                    GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                    Image.FindImage(Picture1, GlobalS.PictureFilename)
                End If
            End If
        End If
        If SupplierNumOpt.Checked = True Then
            If GlobalS.CheckNull((SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex).Item("PartDescription"))) = False Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex).Item("PartDescription")
            Else
                NameLbl.Text = ""
            End If
            If SearchDs.Tables("Purchase").Rows.Count > 0 Then
                If SearchDs.Tables("Purchase").Rows.Count > 0 Then
                    GlobalS.PictureFilename = Trim(SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                    Image.FindImage(Picture1, GlobalS.PictureFilename)
                End If
            End If
        End If

        ' For a part-description search that has not been refined, both this block and the next
        ' one run. The next one runs last, so NameLbl ends up showing the stock number.
        If StockNumOpt.Checked = True Or (PartNameOpt.Checked = True And GlobalS.DataHasBeenRefined = False) Then
            If GlobalS.CheckNull((SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("ManfPartNum"))) = False Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("ManfPartNum")
            Else
                NameLbl.Text = ""
            End If
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))
            Image.FindImage(Picture1, GlobalS.PictureFilename)
        End If

        If PartNameOpt.Checked = True Then
            If GlobalS.CheckNull((SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))) = False Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum")
            Else
                NameLbl.Text = ""
            End If
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                    GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                    Image.FindImage(Picture1, GlobalS.PictureFilename)
                End If
            End If
        End If

        If BinLocationOpt.Checked = True Then
            If GlobalS.CheckNull((SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("ManfPartNum"))) = False Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("ManfPartNum")
            Else
                NameLbl.Text = ""
            End If
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                Image.FindImage(Picture1, GlobalS.PictureFilename)
            End If
        End If
        On Error GoTo 0
        Exit Sub
        On Error Resume Next
    End Sub

    Private Sub SearchLst_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst.DoubleClick
        Dim WildCard As String
        Dim Pic As String
        Dim I As AllaTo.PRIDANIA.InventoryInfo = New AllaTo.PRIDANIA.InventoryInfo
        Dim Y As AllaTo.PRIDANIA.PurchaseInfo = New AllaTo.PRIDANIA.PurchaseInfo
        If SearchLst.Items.Count < 1 Then Exit Sub
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        If ManfNameOpt.Checked = True Then
            ' Drill-down uses an exact match with no %. A chosen value ACME becomes 'ACME' ORDER
            ' BY ManfPartNum;. The parts found go into SearchDs_4 and SearchLst1, so SearchDs and
            ' the first list stay as they were.
            WildCard = "'" & Replace(SearchLst.Text, "'", "''") & "';"
            WildCard = Mid(WildCard, 1, Len(WildCard) - 1)
            WildCard = WildCard & " ORDER BY ManfPartNum;"
            SearchDs_4 = I.SearchInventoryNoDistinct(WildCard, "ManfName", WarehouseCmb.Text)
            SearchLst1.Visible = True
            ' ClearForm can hide SearchLst1 and show SearchLst. The lines after binding restore
            ' the drill-down view.
            If GlobalS.NeedToClearFlag = True Then ClearForm()
            Dim iCount As Integer = SearchDs_4.Tables("Inventory").Rows.Count
            If iCount = 0 Then
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
            GlobalS.DoNotExecFlag = True
            SearchLst1.DataSource = SearchDs_4.Tables("Inventory")
            SearchLst1.DisplayMember = "ManfPartNum"
            GlobalS.DoNotExecFlag = False
            SearchLst1.SelectedIndex = 0
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                Pic = SearchDs_4.Tables("Inventory").Rows(0).Item("StockNum")
                Image.FindImage(Picture1, Pic)
            End If
            SearchLst.Visible = False
            SearchLst1.Visible = True
            NameLbl.Visible = True
            GlobalS.DoNotExecFlag = False
            If GlobalS.CheckNull(SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
                NameLbl.Text = SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")
            End If

            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        If CategoryOpt.Checked = True Then
            WildCard = "'" & Replace(SearchLst.Text, "'", "''") & "';"
            WildCard = Mid(WildCard, 1, Len(WildCard) - 1)
            WildCard = WildCard & " ORDER BY ManfPartNum;"
            SearchDs_4 = I.SearchInventoryNoDistinct(WildCard, "Category", WarehouseCmb.Text)
            SearchLst1.Visible = True
            If GlobalS.NeedToClearFlag = True Then ClearForm()
            Dim iCount As Integer = SearchDs_4.Tables("Inventory").Rows.Count
            If iCount = 0 Then
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
            GlobalS.DoNotExecFlag = True
            SearchLst1.DataSource = SearchDs_4.Tables("Inventory")
            SearchLst1.DisplayMember = "ManfPartNum"
            GlobalS.DoNotExecFlag = False
            SearchLst1.SelectedIndex = 0
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                Pic = SearchDs_4.Tables("Inventory").Rows(0).Item("StockNum")
                Image.FindImage(Picture1, Pic)
            End If
            SearchLst.Visible = False
            SearchLst1.Visible = True
            NameLbl.Visible = True
            GlobalS.DoNotExecFlag = False
            If GlobalS.CheckNull(SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
                NameLbl.Text = SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")
            End If

            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        If UsageLocationOpt.Checked = True Then
            WildCard = "'" & Replace(SearchLst.Text, "'", "''") & "';"
            WildCard = Mid(WildCard, 1, Len(WildCard) - 1)
            WildCard = WildCard & " ORDER BY ManfPartNum;"
            SearchDs_4 = I.SearchInventoryNoDistinct(WildCard, "UsageLocation", WarehouseCmb.Text)
            SearchLst1.Visible = True
            If GlobalS.NeedToClearFlag = True Then ClearForm()
            Dim iCount As Integer = SearchDs_4.Tables("Inventory").Rows.Count
            If iCount = 0 Then
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
            GlobalS.DoNotExecFlag = True
            SearchLst1.DataSource = SearchDs_4.Tables("Inventory")
            SearchLst1.DisplayMember = "ManfPartNum"
            GlobalS.DoNotExecFlag = False
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                Pic = SearchDs_4.Tables("Inventory").Rows(0).Item("StockNum")
                Image.FindImage(Picture1, Pic)
            End If
            SearchLst.Visible = False
            SearchLst1.Visible = True
            NameLbl.Visible = True
            GlobalS.DoNotExecFlag = False
            If GlobalS.CheckNull(SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
                NameLbl.Text = SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")
            End If

            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        If SupplierNameOpt.Checked = True Then
            WildCard = "'" & Replace(SearchLst.Text, "'", "''") & "';"
            WildCard = Mid(WildCard, 1, Len(WildCard) - 1)
            WildCard = WildCard & " ORDER BY ManfPartNum;"
            SearchDs_4 = Y.SearchPurchaseInventory(WildCard, "SupplierNameND")
            SearchLst1.Visible = True
            If GlobalS.NeedToClearFlag = True Then ClearForm()
            Dim iCount As Integer = SearchDs_4.Tables("Purchase").Rows.Count
            If iCount = 0 Then
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
            GlobalS.DoNotExecFlag = True
            SearchLst1.DataSource = SearchDs_4.Tables("Purchase")
            SearchLst1.DisplayMember = "ManfPartNum"
            GlobalS.DoNotExecFlag = False
            If SearchDs.Tables("Purchase").Rows.Count > 0 Then
                Pic = SearchDs_4.Tables("Purchase").Rows(0).Item("StockNum")
                Image.FindImage(Picture1, Pic)
            End If
            SearchLst1.SelectedIndex = 0
            SearchLst.Visible = False
            SearchLst1.Visible = True
            NameLbl.Visible = True
            GlobalS.DoNotExecFlag = False
            If GlobalS.CheckNull(SearchDs_4.Tables("Purchase").Rows(0).Item("PartDescription")) = False Then
                NameLbl.Text = SearchDs_4.Tables("Purchase").Rows(0).Item("PartDescription")
            End If

            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        ' After Refine, the list text is looked up as a stock number rather than as a description.
        If PartNameOpt.Checked = True And GlobalS.DataHasBeenRefined = True Then
            SearchDs = I.GetInventoryStockNumInfo(SearchLst.Text)
            DisplayStockScreen(SearchDs)
        Else

            If SupplierNumOpt.Checked = True Then
                PoNumLst.DisplayMember = "PONum"
                ' The list is bound to the Purchase table, so SelectedItem is a DataRowView and
                ' the part is taken from its StockNum column rather than from the displayed
                ' supplier part number.
                SearchDs_4 = I.GetSingleInfo(SearchLst.SelectedItem("StockNum"), "Stock #", PoNumLst)
                DisplayStockScreen(SearchDs_4)
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            Else

                If ManfNumOpt.Checked = True Then
                    PoNumLst.DisplayMember = "PONum"
                    DisplayStockScreen(I.GetSingleInfo(SearchLst.Text, "Manf Part #", PoNumLst))

                End If

                If StockNumOpt.Checked = True Then
                    PoNumLst.DisplayMember = "PONum"
                    DisplayStockScreen(I.GetSingleInfo(SearchLst.Text, "Stock #", PoNumLst))

                End If

                If PartNameOpt.Checked = True Then
                    PoNumLst.DisplayMember = "PONum"
                    DisplayStockScreen(I.GetSingleInfo(SearchLst.Text, "Part Description", PoNumLst))

                End If

                If BinLocationOpt.Checked = True Then
                    PoNumLst.DisplayMember = "PONum"
                    ' Many parts can share one bin, so the part is taken from the selected row's
                    ' ManfPartNum rather than from the bin text shown in the list.
                    DisplayStockScreen(I.GetSingleInfo(SearchLst.SelectedItem("ManfPartNum"), "Manf Part #", PoNumLst))
                End If

                If CustomSearch1Opt.Checked Or CustomSearch2Opt.Checked Or CustomSearch3Opt.Checked Or CustomSearch4Opt.Checked Or CustomSearch5Opt.Checked Then
                    PoNumLst.DisplayMember = "PONum"
                    DisplayStockScreen(I.GetSingleInfo(SearchLst.SelectedItem("StockNum"), "Stock #", PoNumLst))
                End If

                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub

            End If
        End If
    End Sub

    Private Sub SearchLst1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst1.SelectedIndexChanged
        If DefInstance.IsInitializing Then Exit Sub
        If GlobalS.DoNotExecFlag = True Then Exit Sub

        ' ClearForm shows SearchLst again, so the drill-down list is brought back to the front and
        ' keeps focus.
        If GlobalS.NeedToClearFlag = True Then
            ClearForm()
            SearchLst.Visible = False
            SearchLst1.Visible = True
            SearchLst1.Focus()
        End If

        NameLbl.Visible = True

        If SupplierNameOpt.Checked = True Then

            If GlobalS.CheckNull(SearchDs_4.Tables("Purchase").Rows(SearchLst1.SelectedIndex).Item("PartDescription")) = False Then
                NameLbl.Text = SearchDs_4.Tables("Purchase").Rows(SearchLst1.SelectedIndex).Item("PartDescription")
            Else
                NameLbl.Text = ""
            End If

            If SearchDs_4.Tables("Purchase").Rows.Count > 0 Then
                GlobalS.PictureFilename = SearchDs_4.Tables("Purchase").Rows(SearchLst1.SelectedIndex).Item("StockNum")
                Image.FindImage(Picture1, GlobalS.PictureFilename)
            End If

        Else

            If GlobalS.CheckNull(SearchDs_4.Tables("Inventory").Rows(SearchLst1.SelectedIndex).Item("PartDescription")) = False Then
                NameLbl.Text = SearchDs_4.Tables("Inventory").Rows(SearchLst1.SelectedIndex).Item("PartDescription")
            Else
                NameLbl.Text = ""
            End If

            If SearchDs_4.Tables("Inventory").Rows.Count > 0 Then
                GlobalS.PictureFilename = SearchDs_4.Tables("Inventory").Rows(SearchLst1.SelectedIndex).Item("StockNum")
                Image.FindImage(Picture1, GlobalS.PictureFilename)
            End If

        End If

    End Sub

    Private Sub SearchLst1_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst1.DoubleClick
        Dim I As AllaTo.PRIDANIA.InventoryInfo = New AllaTo.PRIDANIA.InventoryInfo
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' The drill-down list shows manufacturer part numbers, so its text is always looked up as
        ' "Manf Part #".
        If ManfNameOpt.Checked = True Or CategoryOpt.Checked = True Or UsageLocationOpt.Checked = True Or SupplierNameOpt.Checked = True Then
            PoNumLst.DisplayMember = "PONum"
            DisplayStockScreen(I.GetSingleInfo(SearchLst1.Text, "Manf Part #", PoNumLst))

        End If

        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

End Class
