' Drives the edit step of the inventory-change form: each change option retargets one shared
' editor to the chosen field, seeding it with that field's current value and a length cap. The
' editor is ChangeTxt, or CategoryCmb and SubCategoryCmb for the two category fields.
' EditCmd_Click starts editing for the displayed part, refuses stock numbers that are assemblies,
' prepares the editor for whichever option is checked, and then locks the search controls and
' hides EditCmd. Hiding EditCmd is the shared state that lets the option handlers act, because
' each one returns early while EditCmd is visible. Load fills the warehouse and category lists,
' applies edit rights and the shopping-cart options, and only then clears IsInitializing, which
' every option handler tests first.
#Region "Imported Namespaces"
Imports VB = Microsoft.VisualBasic
#End Region

Partial Friend Class ChangeInventoryInformation
	Inherits System.Windows.Forms.Form

    Private Sub CngPartDescriptionOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CngPartDescriptionOpt.CheckedChanged
        ' CheckedChanged also fires while the designer sets initial states, so nothing is
        ' rearranged until Load has finished and cleared IsInitializing.
        If DefInstance.IsInitializing Then Exit Sub
        ' The handler runs for both the option being cleared and the one being set, so only the
        ' newly checked option acts.
        If eventSender.Checked Then
            ' Before Edit is pressed, picking an option only records the choice, and EditCmd_Click
            ' reads it later. Once editing has begun, EditCmd is hidden and switching options
            ' retargets the editor straight away.
            If EditCmd.Visible Then Exit Sub
            NewNumLbl.Text = "Enter New Part Description"
            ' The editor starts from the part's current value, so an unchanged submit keeps the
            ' old text.
            ChangeTxt.Text = PartDescriptionLbl.Text
            ' Same cap as the description branch in EditCmd_Click, so the limit does not depend on
            ' which path prepared the editor.
            ChangeTxt.MaxLength = 100
            ChangeTxt.Visible = True
            ' Both combos are hidden so that only the text editor is offered for a free-text
            ' field.
            CategoryCmb.Visible = False
            SubCategoryCmb.Visible = False
        End If
    End Sub

    Private Sub CngReOrderPointOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CngReOrderPointOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            If EditCmd.Visible Then Exit Sub
            NewNumLbl.Text = "Enter New Re-Order Point Number"
            ChangeTxt.Text = ReOrderPointLbl.Text
            ' A numeric quantity gets 0 here rather than a text-width cap like the 25 used for
            ' stock numbers.
            ChangeTxt.MaxLength = 0
            ChangeTxt.Visible = True
            CategoryCmb.Visible = False
            SubCategoryCmb.Visible = False
        End If
    End Sub

    Private Sub CngStockNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CngStockNumOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            If EditCmd.Visible Then Exit Sub
            NewNumLbl.Text = "Enter New Stock Number"
            ChangeTxt.Text = StockNumLbl.Text
            ' Stock numbers are capped at 25 characters, the same value EditCmd_Click uses.
            ChangeTxt.MaxLength = 25
            ChangeTxt.Visible = True
            CategoryCmb.Visible = False
            SubCategoryCmb.Visible = False
        End If
    End Sub

    Private Sub CngUsageLocationOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CngUsageLocationOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            If EditCmd.Visible Then Exit Sub
            NewNumLbl.Text = "Enter New Usage Location"
            ChangeTxt.Text = UsageLocationLbl.Text
            ' Usage locations are capped at 30 characters, matching the EditCmd_Click branch.
            ChangeTxt.MaxLength = 30
            ChangeTxt.Visible = True
            CategoryCmb.Visible = False
            SubCategoryCmb.Visible = False
        End If
    End Sub

    Private Sub CngMaxQtyOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CngMaxQtyOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            If EditCmd.Visible Then Exit Sub
            NewNumLbl.Text = "Enter New Max Number"
            ChangeTxt.Text = MaxQtyLbl.Text
            ' Treated like the re-order point: 0 instead of a character cap.
            ChangeTxt.MaxLength = 0
            ChangeTxt.Visible = True
            CategoryCmb.Visible = False
            SubCategoryCmb.Visible = False
        End If
    End Sub

    Private Sub CngProductRootIdOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CngProductRootIdOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If sender.Checked Then
            If EditCmd.Visible Then Exit Sub
            NewNumLbl.Text = "Enter New Product Root ID"
            ChangeTxt.Text = ProductRootIdLbl.Text
            ' Shares the 25-character cap with size, color and style.
            ChangeTxt.MaxLength = 25
            ChangeTxt.Visible = True
            CategoryCmb.Visible = False
            SubCategoryCmb.Visible = False
        End If
    End Sub

    Private Sub CngSubCategorgOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CngSubCategorgOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        ' Declared here but not used by the rest of this handler.
        Dim MyCategory As New VIC.CategoryInfo
        If sender.Checked Then
            If EditCmd.Visible Then Exit Sub
            NewNumLbl.Text = "Select New Sub Category"
            ' The combo replaces the text editor because a subcategory is chosen from a list.
            SubCategoryCmb.Visible = True
            ChangeTxt.Visible = False
            ' From here on, an error in the list reload or in assigning the text is skipped, so
            ' CategoryCmb is still hidden at the end.
            On Error Resume Next
            ' The list is reloaded for the part's current category before its text is set.
            LoadSubCategoryCmb(CategoryLbl.Text)
            ' This assignment runs only after the list has been refilled, because the reload
            ' rebuilds the items for CategoryLbl's category.
            SubCategoryCmb.Text = SubCategoryLbl.Text
            CategoryCmb.Visible = False
        End If
    End Sub

    Private Sub CngSellPriceOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CngSellPriceOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If sender.Checked Then
            If EditCmd.Visible Then Exit Sub
            NewNumLbl.Text = "Enter New Sell Price"
            ChangeTxt.Text = SellPriceLbl.Text
            ' Prices are treated like the quantity fields, with 0 rather than a character cap.
            ChangeTxt.MaxLength = 0
            ChangeTxt.Visible = True
            CategoryCmb.Visible = False
            SubCategoryCmb.Visible = False
        End If
    End Sub

    Private Sub CngExtDescriptionOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CngExtDescriptionOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If sender.Checked Then
            If EditCmd.Visible Then Exit Sub
            NewNumLbl.Text = "Enter New Extended Description"
            ' Seeded from a text box rather than a label, unlike the other fields.
            ChangeTxt.Text = ExtenedDescriptiontTxt.Text
            ' This handler caps the text at 255, while the EditCmd_Click branch for the same
            ' option sets 0.
            ChangeTxt.MaxLength = 255
            ChangeTxt.Visible = True
            CategoryCmb.Visible = False
            SubCategoryCmb.Visible = False
        End If
    End Sub

    Private Sub CngSizeOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CngSizeOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If sender.Checked Then
            If EditCmd.Visible Then Exit Sub
            NewNumLbl.Text = "Enter New Size"
            ChangeTxt.Text = SizeLbl.Text
            ChangeTxt.MaxLength = 25
            ChangeTxt.Visible = True
            CategoryCmb.Visible = False
            SubCategoryCmb.Visible = False
        End If
    End Sub

    Private Sub CngColorOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CngColorOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If sender.Checked Then
            If EditCmd.Visible Then Exit Sub
            NewNumLbl.Text = "Enter New Color"
            ChangeTxt.Text = ColorLbl.Text
            ChangeTxt.MaxLength = 25
            ChangeTxt.Visible = True
            CategoryCmb.Visible = False
            SubCategoryCmb.Visible = False
        End If
    End Sub

    Private Sub CngStyleOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CngStyleOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If sender.Checked Then
            If EditCmd.Visible Then Exit Sub
            NewNumLbl.Text = "Enter New Style"
            ChangeTxt.Text = StyleLbl.Text
            ChangeTxt.MaxLength = 25
            ChangeTxt.Visible = True
            CategoryCmb.Visible = False
            SubCategoryCmb.Visible = False
        End If
    End Sub

    Private Sub EditCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EditCmd.Click
        Dim MyAssembly As New VIC.AssemblyInfo

        ' The frame is shown only once a part has been loaded, so Edit with no part shown does
        ' nothing.
        If PartInfoFrame.Visible = False Then Exit Sub
        ' A stock number that is also an assembly number cannot be edited here, and the messages
        ' point to the Utilities menu instead. The message depends on LanguageFlag: 0 gives
        ' English and 1 gives Spanish. Any other value shows no message, but the edit is still
        ' refused.
        If MyAssembly.CheckForDupAssemblyNum(StockNumLbl.Text) Then
            If GlobalS.LanguageFlag = 0 Then MsgBox("This Number is an Assembly" & Chr(13) & "Please use Change Assembly # /Name" & Chr(13) & "From the Utilities Menu", MsgBoxStyle.Critical, "Number is an Assembly , Cannot Process")
            If GlobalS.LanguageFlag = 1 Then MsgBox("Este número es una Asamblea" & Chr(13) & "Por favor, el cambio de uso de la Asamblea # / Nombre" & Chr(13) & "Desde el menú Utilidades", MsgBoxStyle.Critical, "Número es una Asamblea , No puede Proceso")
            Exit Sub
        Else
            ' Each option is tested by a separate If, not ElseIf. If more than one were checked,
            ' the last matching block would decide the label, text and cap.
            If CngStockNumOpt.Checked Then
                If GlobalS.LanguageFlag = 0 Then NewNumLbl.Text = "Enter New Stock Number"
                If GlobalS.LanguageFlag = 1 Then NewNumLbl.Text = "Ingrese Nuevo Número del Inventario"
                ChangeTxt.Text = StockNumLbl.Text
                ChangeTxt.MaxLength = 25
                ChangeTxt.Visible = True
                CategoryCmb.Visible = False
            End If

            If CngManfPartNumOpt.Checked Then
                If GlobalS.LanguageFlag = 0 Then NewNumLbl.Text = "Enter New Manf Part #"
                If GlobalS.LanguageFlag = 1 Then NewNumLbl.Text = "Ingrese Nuevo Número de Parte de Fabricante"
                ChangeTxt.Text = ManfPartNumLbl.Text
                ChangeTxt.MaxLength = 40
                ChangeTxt.Visible = True
                CategoryCmb.Visible = False
            End If

            If CngPartDateCodeOpt.Checked Then
                If GlobalS.LanguageFlag = 0 Then NewNumLbl.Text = "Enter New Part Date Code"
                If GlobalS.LanguageFlag = 1 Then NewNumLbl.Text = "Ingrese Nuevo Parte código de fecha"
                ChangeTxt.Text = DateCodeLbl.Text
                ' Date codes are capped at 10 characters and cycle-count codes, below, at 3.
                ChangeTxt.MaxLength = 10
                ChangeTxt.Visible = True
                CategoryCmb.Visible = False
            End If

            If CycleCountCodeOpt.Checked Then
                If GlobalS.LanguageFlag = 0 Then NewNumLbl.Text = "Enter New Cycle Count Code"
                If GlobalS.LanguageFlag = 1 Then NewNumLbl.Text = "Ingrese Nuevo Ciclo Count Código"
                ChangeTxt.Text = CycleCountCodeLbl.Text
                ChangeTxt.MaxLength = 3
                ChangeTxt.Visible = True
                CategoryCmb.Visible = False
            End If

            If CngManfNameOpt.Checked Then
                If GlobalS.LanguageFlag = 0 Then NewNumLbl.Text = "Enter New Manf Name"
                If GlobalS.LanguageFlag = 1 Then NewNumLbl.Text = "Ingrese Nuevo Fabricante Nombre"
                ChangeTxt.Text = ManfNameLbl.Text
                ChangeTxt.MaxLength = 20
                ChangeTxt.Visible = True
                CategoryCmb.Visible = False
            End If

            If CngPartDescriptionOpt.Checked Then
                If GlobalS.LanguageFlag = 0 Then NewNumLbl.Text = "Enter New Part Description"
                If GlobalS.LanguageFlag = 1 Then NewNumLbl.Text = "Ingrese Nuevo Descripción de Parte"
                ChangeTxt.Text = PartDescriptionLbl.Text
                ChangeTxt.MaxLength = 100
                ChangeTxt.Visible = True
                CategoryCmb.Visible = False
            End If

            If CngBinLocationOpt.Checked Then
                ' The seed text is set before the label here; the order has no effect because the
                ' two do not depend on each other.
                ChangeTxt.Text = BinLocationLbl.Text
                If GlobalS.LanguageFlag = 0 Then NewNumLbl.Text = "Enter New Bin Location"
                If GlobalS.LanguageFlag = 1 Then NewNumLbl.Text = "Ingrese Nuevo Localización"
                ChangeTxt.MaxLength = 20
                ChangeTxt.Visible = True
                CategoryCmb.Visible = False
            End If

            ' The category option shows the combo instead of the text box and selects the current
            ' category by its text.
            If CngCategoryOpt.Checked Then
                If GlobalS.LanguageFlag = 0 Then NewNumLbl.Text = "Select New Category"
                If GlobalS.LanguageFlag = 1 Then NewNumLbl.Text = "Ingrese Nuevo Categoría "
                CategoryCmb.Visible = True
                ChangeTxt.Visible = False
                CategoryCmb.Text = CategoryLbl.Text
            End If

            If CngSubCategorgOpt.Checked Then
                If GlobalS.LanguageFlag = 0 Then NewNumLbl.Text = "Select New Sub Category"
                If GlobalS.LanguageFlag = 1 Then NewNumLbl.Text = "Ingrese Nuevo Sub-Categoría"
                ' The subcategory list is rebuilt for the part's category before the combo text is
                ' set, as in the option handler, but here no error trap is active.
                LoadSubCategoryCmb(CategoryLbl.Text)
                SubCategoryCmb.Visible = True
                ChangeTxt.Visible = False
                SubCategoryCmb.Text = SubCategoryLbl.Text
            End If

            If CngReOrderPointOpt.Checked Then
                If GlobalS.LanguageFlag = 0 Then NewNumLbl.Text = "Enter New Re-Order Point Number"
                If GlobalS.LanguageFlag = 1 Then NewNumLbl.Text = "Ingrese Nuevo Mínimo Inventario"
                ChangeTxt.Text = ReOrderPointLbl.Text
                ChangeTxt.MaxLength = 0
                ChangeTxt.Visible = True
                CategoryCmb.Visible = False
            End If

            If CngUsageLocationOpt.Checked Then
                If GlobalS.LanguageFlag = 0 Then NewNumLbl.Text = "Enter New Usage Location"
                If GlobalS.LanguageFlag = 1 Then NewNumLbl.Text = "Ingrese Nuevo Lugar de uso"
                ChangeTxt.Text = UsageLocationLbl.Text
                ChangeTxt.MaxLength = 30
                ChangeTxt.Visible = True
                CategoryCmb.Visible = False
            End If

            If CngMaxQtyOpt.Checked Then
                If GlobalS.LanguageFlag = 0 Then NewNumLbl.Text = "Enter New Max Number"
                If GlobalS.LanguageFlag = 1 Then NewNumLbl.Text = "Ingrese Nuevo máx cant"
                ChangeTxt.Text = MaxQtyLbl.Text
                ChangeTxt.MaxLength = 0
                ChangeTxt.Visible = True
                CategoryCmb.Visible = False
            End If

            If CngProductRootIdOpt.Checked Then
                If GlobalS.LanguageFlag = 0 Then NewNumLbl.Text = "Enter New Product Root ID"
                If GlobalS.LanguageFlag = 1 Then NewNumLbl.Text = "Ingrese Nuevo Producto Root ID"
                ChangeTxt.Text = ProductRootIdLbl.Text
                ChangeTxt.MaxLength = 25
                ChangeTxt.Visible = True
                CategoryCmb.Visible = False
            End If

            If CngSellPriceOpt.Checked Then
                If GlobalS.LanguageFlag = 0 Then NewNumLbl.Text = "Enter New Sell Price"
                If GlobalS.LanguageFlag = 1 Then NewNumLbl.Text = "Ingrese Nuevo Precio Venta"
                ChangeTxt.Text = SellPriceLbl.Text
                ChangeTxt.MaxLength = 0
                ChangeTxt.Visible = True
                CategoryCmb.Visible = False
            End If

            If CngExtDescriptionOpt.Checked Then
                If GlobalS.LanguageFlag = 0 Then NewNumLbl.Text = "Enter New Extended Description"
                If GlobalS.LanguageFlag = 1 Then NewNumLbl.Text = "Ingrese Nuevo Extended Descripción"
                ChangeTxt.Text = ExtenedDescriptiontTxt.Text
                ChangeTxt.MaxLength = 0
                ChangeTxt.Visible = True
                CategoryCmb.Visible = False
            End If

            If CngSizeOpt.Checked Then
                If GlobalS.LanguageFlag = 0 Then NewNumLbl.Text = "Enter New Size"
                If GlobalS.LanguageFlag = 1 Then NewNumLbl.Text = "Ingrese Nuevo Tamaño"
                ChangeTxt.Text = SizeLbl.Text
                ChangeTxt.MaxLength = 25
                ChangeTxt.Visible = True
                CategoryCmb.Visible = False
            End If

            If CngColorOpt.Checked Then
                If GlobalS.LanguageFlag = 0 Then NewNumLbl.Text = "Enter New Color"
                If GlobalS.LanguageFlag = 1 Then NewNumLbl.Text = "Ingrese Nuevo Color"
                ChangeTxt.Text = ColorLbl.Text
                ChangeTxt.MaxLength = 25
                ChangeTxt.Visible = True
                CategoryCmb.Visible = False
            End If

            If CngStyleOpt.Checked Then
                If GlobalS.LanguageFlag = 0 Then NewNumLbl.Text = "Enter New Style"
                If GlobalS.LanguageFlag = 1 Then NewNumLbl.Text = "Ingrese Nuevo Estilo"
                ChangeTxt.Text = StyleLbl.Text
                ChangeTxt.MaxLength = 25
                ChangeTxt.Visible = True
                CategoryCmb.Visible = False
            End If
            ' Runs for every checked option. It locks searching so the selected part cannot change
            ' during the edit, and hiding EditCmd switches the option handlers into live mode.
            NewNumLbl.Visible = True
            SearchLst1.Enabled = False
            SearchLst.Enabled = False
            EnterTxt.Enabled = False
            SearchByFrame.Enabled = False
            RefineCmd.Enabled = False
            EditCmd.Visible = False
        End If
    End Sub

    Private Sub ChangeInventoryInformation_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        ' Focus can fail if the control is not yet focusable, and that error is ignored.
        On Error Resume Next
        EnterTxt.Focus()
        ' Restores normal error handling for anything that runs after this handler.
        On Error GoTo 0
    End Sub

    Private Sub ChangeInventoryInformation_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim ItemToChangeSize As System.Drawing.Size
        Dim MyCategory As VIC.CategoryInfo
        Dim CategoryDs As DataSet
        Dim MyInventory As New VIC.InventoryInfo
        MyCategory = New VIC.CategoryInfo
        Dim WareHouseDS As DataSet
        Dim Response As MsgBoxResult
        Dim it As Integer
        Dim MyWareHouseInfo As New VIC.WareHouseInfo

        ' Multi-warehouse mode requires at least one warehouse. With none on file, the form closes
        ' before any other setup runs.
        If GlobalS.MultiWarehouseFlag = 1 Then
            WareHouseDS = MyWareHouseInfo.LoadWarehouseDataset
            If WareHouseDS.Tables("WarehouseNames").Rows.Count = 0 Then
                If GlobalS.LanguageFlag = 0 Then Response = MsgBox("Must Add a Warehouse First" & Chr(13) & "Select Inventory then Add Warehouse", MsgBoxStyle.Critical, "No Warehouse Found")
                If GlobalS.LanguageFlag = 1 Then Response = MsgBox("Debes agregar un Almacén primero" & Chr(13) & "Seleccionar el inventario y después agregar el almacén", MsgBoxStyle.Critical, "Ningún almacén encontrado")
                Me.Close()
                Exit Sub
            Else
                ' The flag is held True while the combo's DataSource and SelectedIndex are set,
                ' and cleared once binding is complete.
                GlobalS.DoNotExecFlag = True
                ' ======================= Set screen values =================================
                WarehouseCmb.DataSource = WareHouseDS.Tables("WarehouseNames")
                WarehouseCmb.DisplayMember = "WareHouseNum"
                ' The loop index is 1-based and rows are 0-based, hence it - 1. For example, with
                ' rows "01" and "02" and a current warehouse of "02", the match comes at it = 2,
                ' giving SelectedIndex 1. If no row matches, the selection made by binding stays;
                ' if several match, the last one wins.
                For it = 1 To WareHouseDS.Tables("WarehouseNames").Rows.Count
                    If WareHouseDS.Tables("WarehouseNames").Rows(it - 1).Item("WareHouseNum") = GlobalS.CurrentUserWarehouse Then
                        WarehouseCmb.SelectedIndex = it - 1
                    End If
                Next it
                WarehouseLbl.Visible = True
                WarehouseCmb.Visible = True
                ' The max-quantity display and option are shown only in multi-warehouse mode and
                ' hidden otherwise.
                MaxQtyLbl.Visible = True
                Label20.Visible = True
                CngMaxQtyOpt.Visible = True
                GlobalS.DoNotExecFlag = False
            End If
        Else
            MaxQtyLbl.Visible = False
            Label20.Visible = False
            CngMaxQtyOpt.Visible = False
        End If
        CategoryDs = MyCategory.GetAllInfo
        ' Category names are added as plain items, unlike the bound warehouse combo.
        For it = 1 To CategoryDs.Tables("Category").Rows.Count
            CategoryCmb.Items.Add(CategoryDs.Tables("Category").Rows(it - 1).Item("CategoryName"))
        Next it

        ' With at least one category, the first is selected and its subcategories are loaded. An
        ' empty table leaves both combos empty.
        If CategoryDs.Tables("Category").Rows.Count > 0 Then
            CategoryCmb.SelectedIndex = 0
            LoadSubCategoryCmb(CategoryCmb.Text)
        End If
        ' The entered password is upper-cased before being compared with GlobalS.SP, so case does
        ' not matter on the entered side. A match enables editing. Otherwise the InvEdit right
        ' from the first row of the Passwords table decides.
        If UCase(GlobalS.GlobalPassword) = GlobalS.SP Then
            EditCmd.Enabled = True
        Else
            EditCmd.Enabled = GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("InvEdit")
        End If
        ' Shopping-cart mode shows six extra change options and heightens the options frame from
        ' 230 to 350 so they fit; the width stays 137 either way.
        If GlobalS.WebShoppingCartFlag = 1 Then
            ItemToChangeSize.Height = 350
            ItemToChangeSize.Width = 137
            ItemToChangeFrame.Size = ItemToChangeSize
            CngProductRootIdOpt.Visible = True
            CngSellPriceOpt.Visible = True
            CngExtDescriptionOpt.Visible = True
            CngSizeOpt.Visible = True
            CngColorOpt.Visible = True
            CngStyleOpt.Visible = True
        Else
            CngProductRootIdOpt.Visible = False
            CngSellPriceOpt.Visible = False
            CngExtDescriptionOpt.Visible = False
            CngSizeOpt.Visible = False
            CngColorOpt.Visible = False
            CngStyleOpt.Visible = False
            ItemToChangeSize.Height = 230
            ItemToChangeSize.Width = 137
            ItemToChangeFrame.Size = ItemToChangeSize
        End If
        GlobalS.DoNotExecFlag = False
        ' Cleared only after all setup, so any CheckedChanged raised earlier was ignored by the
        ' change-option handlers.
        DefInstance.IsInitializing = False
        ' Restores the last search-by choice, with indexes 0 to 8 each mapped to one option. A
        ' value outside that range leaves every search option as the designer set it.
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

    Private Sub ChangeInventoryInformation_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
        ' Releases the form's resources as soon as it closes.
        Dispose()
    End Sub
End Class
