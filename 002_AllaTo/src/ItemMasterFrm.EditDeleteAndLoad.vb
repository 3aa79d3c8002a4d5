' Drives the item master screen's add-supplier, edit, delete, search and startup actions, working
' on one stock number at a time through the StockNumTxt box. The form-level InventoryDs dataset is
' filled on load and refreshed after edits and deletes, and SetupGrid and DisplayInventoryInfo
' redraw the grid and detail fields from it. EditCmd's caption holds the edit state:
' "Edit"/"Editar" unlocks the fields, and "Done"/"Completo" validates, saves and locks them again.
' Many branches depend on GlobalS settings, such as language, program type, multi-warehouse mode
' and percentage pricing. LoadInfoAry must run before the purchase-order line updates, because
' those updates read InfoAry.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class ItemMasterFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the supplier form as a modal dialog, then rebuilds SupplierNameCmb from all vendors so
    ''' a newly added supplier can be chosen at once. It does nothing while a supplier or donor scan
    ''' window is open, which keeps the user in that scan screen.
    ''' </summary>
    Private Sub AddNewVendorCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddNewVendorCmd.Click
        Dim VendorDs As DataSet
        Dim LocalVendorInfo As New VIC.VendorInfo

        'This will make sure they stay in the supplier scan if using scanning
        If GlobalS.ProgramType = "Inventory" Or GlobalS.ProgramType = "Inventory/Sales" Or GlobalS.ProgramType = "Inventory/Sales/MRP" Then
            If GlobalS.FindIfWindowOpen("Supplier Scan Screen") = True Then
                Exit Sub
            End If
        End If

        'Add a donor
        If GlobalS.DonationModeFlag = 1 Then
            If GlobalS.FindIfWindowOpen("Donor Scan Screen") = True Then
                Exit Sub
            End If
        End If

        Dim Looper As Int32

        Me.Cursor = Cursors.WaitCursor
        ' SupplierFrmInst is a new local that is still Nothing, so the ShowDialog in the Try
        ' throws, and the Catch creates the form and shows it.
        Dim SupplierFrmInst As SupplierFrm
        'Ok, lets not keep continuing to create and destroy and entire Supplier Form.  Instead we will try to save it and prevent errors later
        Try
            SupplierFrmInst.ShowDialog()
        Catch ex As Exception
            SupplierFrmInst = New SupplierFrm
            SupplierFrmInst.ShowDialog()
        End Try

        'lets just not classify here
        Try
            SupplierFrmInst = Nothing
        Catch ex As Exception
        End Try

        Me.Cursor = Cursors.Default

        'Load the new suppliers
        VendorDs = LocalVendorInfo.GetAllVendorInfo
        ' The list is cleared before the refill so existing suppliers are not listed twice. Index
        ' 0 holds an empty entry, so no supplier can be chosen.
        SupplierNameCmb.Items.Clear()

        SupplierNameCmb.Items.Add("")
        'Setup the Load screen
        For Looper = 1 To VendorDs.Tables("Supplier").Rows.Count

            ' Rows are zero-based, so the 1-based Looper is shifted down by one.
            SupplierNameCmb.Items.Add(VendorDs.Tables("Supplier").Rows(Looper - 1).Item("SupplierName"))

        Next Looper

    End Sub

    ''' <summary>
    ''' Filters keystrokes in the bin location box. Any key other than a space is passed to
    ''' CheckAndFixSQLChar2, and when that returns 32 the key is marked handled, so the character
    ''' never reaches the box.
    ''' </summary>
    Private Sub BinLocationTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles BinLocationTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        If KeyAscii <> 32 Then
            If GlobalS.CheckAndFixSQLChar2(KeyAscii) = 32 Then
                eventArgs.Handled = True
                Exit Sub
            End If
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Deletes the shown stock number and its related records, after the user confirms.
    ''' Bill-of-materials items are refused here. In the MRP program type, a part used in an
    ''' assembly is refused when exactly one Purchase row is found for it.
    ''' </summary>
    Private Sub DeleteCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DeleteCmd.Click
        Dim LocalAssemblyInfo As New VIC.AssemblyInfo
        Dim Msg As MsgBoxResult
        Dim PurcahseDs As DataSet
        Dim LocalDrawingInfo As VIC.DrawingInfo
        Dim LocalInventAdjInfo As VIC.InventoryAdjustmentInfo
        Dim LocalInventoryInfo As VIC.InventoryInfo
        Dim LocalPurchaseInfo As New VIC.PurchaseInfo
        Dim AssyNumList As String
        Dim InUseFlag As Boolean
        LocalInventoryInfo = New VIC.InventoryInfo
        Dim LocalReqInfo As VIC.RequisitionInfo
        Dim LocalSecondSourceInfo As New VIC.SecondSourceInfo
        LocalInventAdjInfo = New VIC.InventoryAdjustmentInfo
        LocalReqInfo = New VIC.RequisitionInfo
        LocalDrawingInfo = New VIC.DrawingInfo


        ' A blank or all-space stock number means no item is shown, so there is nothing to delete.
        If Len(Trim(StockNumTxt.Text)) = 0 Then
            Exit Sub
        End If

        If CategoryCmb.Text = "AssemblyBOM" Then
            ' In English this branch has no Exit Sub, but the Else below is skipped, so the method
            ' still ends without deleting.
            If GlobalS.LanguageFlag = 0 Then Msg = MsgBox("This is a Bill of Materials" & Chr(13) & "Please use the Assembly Screen to Delete this Part", MsgBoxStyle.Critical, "Cannot delete this Item")
            If GlobalS.LanguageFlag = 1 Then Msg = MsgBox("Se trata de un proyecto de ley de los Materiales" & Chr(13) & "Por favor, utilice la pantalla de la Asamblea para Eliminar la presente parte", MsgBoxStyle.Critical, "No se puede eliminar este Tema") : Exit Sub
        Else
            'See if this is in an assembly, if it is not then delete it and all other info
            If GlobalS.ProgramType = "Inventory/Sales/MRP" Then
                ' AssyNumList is passed in to be filled with the assembly numbers, which then
                ' appear in the message caption.
                InUseFlag = LocalAssemblyInfo.CheckIfUsedInAnyAssembly(StockNumTxt.Text, AssyNumList)
                PurcahseDs = LocalPurchaseInfo.GetPurchaseInfo(StockNumTxt.Text, "Stock #", "")
                If InUseFlag = True And PurcahseDs.Tables("Purchase").Rows.Count = 1 Then
                    If GlobalS.LanguageFlag = 0 Then Msg = MsgBox("Part is Listed in a B.O.M. {Cannot Delete}", MsgBoxStyle.Critical, "Found In Assembly #(s) " + AssyNumList)
                    If GlobalS.LanguageFlag = 1 Then Msg = MsgBox("Esto es parte de una lista de la Dirección de Gestión  No se puede Eliminar", MsgBoxStyle.Critical, "En la Asamblea Found # (s) " + AssyNumList) : Exit Sub
                    Exit Sub
                End If
            End If

            ' vbDefaultButton2 makes No the default button, so pressing Enter cancels the delete.
            ' Only an explicit No answer exits below.
            If GlobalS.LanguageFlag = 0 Then Msg = MsgBox("Are you Sure you want to delete Stock # " & StockNumTxt.Text, vbYesNo + vbDefaultButton2, "Confirm Delete")
            If GlobalS.LanguageFlag = 1 Then Msg = MsgBox("¿Estás seguro de que quieres eliminar este número " & StockNumTxt.Text, vbYesNo + vbDefaultButton2, "Confirmar Eliminar")
            If Msg = MsgBoxResult.No Then Exit Sub
            ' Related purchase, second-source, inventory, requisition, adjustment and drawing rows
            ' are removed one table at a time, all keyed by the same stock number text. The
            ' last-PO-item record is keyed by ItemMasterTmpPoNum instead.
            LocalPurchaseInfo.DeleteALLPoStockNum(StockNumTxt.Text)
            LocalPurchaseInfo.DeleteLastPoItemNumInfo(ItemMasterTmpPoNum)
            LocalSecondSourceInfo.DeleteSourceStockNum(StockNumTxt.Text)
            LocalInventoryInfo.DeleteInventoryItem(StockNumTxt.Text)
            LocalReqInfo.DeleteRequisitionInfo(StockNumTxt.Text)
            LocalInventAdjInfo.DeleteAdjustmentInfo(StockNumTxt.Text)
            LocalDrawingInfo.DeleteALLDrawingStockNum(StockNumTxt.Text)
            ' The cached dataset is reloaded after the deletes so that the grid and detail fields
            ' no longer show the removed item.
            InventoryDs = LocalInventoryInfo.GetAllInventoryInfo
            SetupGrid()
            DisplayInventoryInfo()
        End If
    End Sub

    ''' <summary>
    ''' Toggles between editing and saving, choosing the branch by the current button caption in
    ''' either language. Entering edit mode disables navigation, add and delete, so the shown item
    ''' cannot change while it is being edited.
    ''' </summary>
    Private Sub EditCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EditCmd.Click
        Dim LocalPurchaseInfo As New VIC.PurchaseInfo
        Dim LocalInventoryInfo As New VIC.InventoryInfo
        Dim NonInvFlag As String
        Dim Price As Single

        'Make sure we have a part number
        If Len(Trim(StockNumTxt.Text)) = 0 Then Exit Sub

        'Start Editing information
        If EditCmd.Text = "Edit" Or EditCmd.Text = "Editar" Then
            SetUnitsCmd.Enabled = True
            If GlobalS.LanguageFlag = 0 Then EditCmd.Text = "Done"
            If GlobalS.LanguageFlag = 1 Then EditCmd.Text = "Completo"
            AddCmd.Enabled = False
            DeleteCmd.Enabled = False
            DBGrid1.Enabled = False
            SearckByFrame.Enabled = False
            SortByFrame.Enabled = False
            EnterTxt.Enabled = False
            NonInvItemChk.Enabled = True
            SupplierNameCmb.Enabled = True
            ' Editable fields are recoloured (pale goldenrod or light yellow) to show that they
            ' are unlocked. DisableTxt is what locks them again when editing ends.
            SupplierNameCmb.BackColor = Color.PaleGoldenrod
            VendorInternalPartNumTxt.ReadOnly = False
            VendorInternalPartNumTxt.BackColor = Color.LightYellow
            RevNumTxt.ReadOnly = False
            RevNumTxt.BackColor = Color.LightYellow
            UnitCostTxt.ReadOnly = False
            UnitCostTxt.BackColor = Color.PaleGoldenrod
            SellPriceTxt.ReadOnly = False
            SellPriceTxt.BackColor = Color.PaleGoldenrod
            MarkedUpSellPriceTxt.ReadOnly = False
            MarkedUpSellPriceTxt.BackColor = Color.PaleGoldenrod
            Price1Txt.ReadOnly = False
            Price1Txt.BackColor = Color.PaleGoldenrod
            Price2Txt.ReadOnly = False
            Price2Txt.BackColor = Color.PaleGoldenrod
            Price3Txt.ReadOnly = False
            Price3Txt.BackColor = Color.PaleGoldenrod
            Price4Txt.ReadOnly = False
            Price4Txt.BackColor = Color.PaleGoldenrod
            Price5Txt.ReadOnly = False
            Price5Txt.BackColor = Color.PaleGoldenrod
            Price6Txt.ReadOnly = False
            Price6Txt.BackColor = Color.PaleGoldenrod
            CommentsRTxt.ReadOnly = False
            CommentsRTxt.BackColor = Color.LightYellow
            ReOrderQtyTxt.ReadOnly = False
            ReOrderQtyTxt.BackColor = Color.PaleGoldenrod

            ' The max quantity can only be edited in multi-warehouse mode, because it is only
            ' saved through SetMultiMinMax1 in that mode.
            If GlobalS.MultiWarehouseFlag = 1 Then
                MaxTxt.ReadOnly = False
                MaxTxt.BackColor = Color.PaleGoldenrod
            End If
            BinLocationTxt.ReadOnly = False
            BinLocationTxt.BackColor = Color.LightYellow
            AddNewVendorCmd.Visible = True

            CustomTxt1.ReadOnly = False : CustomTxt1.BackColor = Color.LightYellow
            CustomTxt2.ReadOnly = False : CustomTxt2.BackColor = Color.LightYellow
            CustomTxt3.ReadOnly = False : CustomTxt3.BackColor = Color.LightYellow
            CustomTxt4.ReadOnly = False : CustomTxt4.BackColor = Color.LightYellow

            SupplierNameCmb.Focus()

            'Finished Editing set the information
        ElseIf EditCmd.Text = "Done" Or EditCmd.Text = "Completo" Then
            ' Nothing is saved and edit mode stays on while CheckForAllGoodData reports a problem.
            If CheckForAllGoodData() = False Then Exit Sub
            TmpPoNum = ItemMasterTmpPoNum
            LoadInfoAry()

            'Non inventory item
            If NonInvItemChk.Checked = True Then
                NonInvFlag = "1"
            Else
                NonInvFlag = "0"
            End If

            ' If the unit cost text does not convert, the error is swallowed and Price stays 0, so
            ' every percentage-driven price below becomes 0.
            Try
                Price = UnitCostTxt.Text
            Catch ex As Exception
            End Try

            Try
                ' Each enabled tier is the unit cost times its percentage factor. For example, a
                ' cost of 10 with a factor of 1.25 writes 12.5 into Price1Txt.
                If GlobalS.UsePercentagePrice1 = 1 Then
                    Price1Txt.Text = Price * GlobalS.PrecentagePrice1
                End If
            Catch ex As Exception
            End Try
            Try
                If GlobalS.UsePercentagePrice2 = 1 Then
                    Price2Txt.Text = Price * GlobalS.PrecentagePrice2
                End If
            Catch ex As Exception
            End Try
            Try
                If GlobalS.UsePercentagePrice3 = 1 Then
                    Price3Txt.Text = Price * GlobalS.PrecentagePrice3
                End If
            Catch ex As Exception
            End Try
            Try
                If GlobalS.UsePercentagePrice4 = 1 Then
                    Price4Txt.Text = Price * GlobalS.PrecentagePrice4
                End If
            Catch ex As Exception
            End Try
            Try
                If GlobalS.UsePercentagePrice5 = 1 Then
                    Price5Txt.Text = Price * GlobalS.PrecentagePrice5
                End If
            Catch ex As Exception
            End Try
            Try
                If GlobalS.UsePercentagePrice6 = 1 Then
                    Price6Txt.Text = Price * GlobalS.PrecentagePrice6
                End If
            Catch ex As Exception
            End Try
            ' When the company phone setting equals this value, the tiers are recomputed
            ' cumulatively instead. For example, with cost 10 and factors 0.5, 0.2, 2 and 0.1,
            ' Price1 is 5, Price2 is (10+5)*0.2=3, Price3 is 3*2=6, Price4 is (10+5+3+6)*0.1=2.4,
            ' and Price5 is the sum of all, 26.4.
            If GlobalS.CompanyPhone = "(555) 010-0199" Then
                Try
                    If GlobalS.UsePercentagePrice1 = 1 Then
                        Price1Txt.Text = Price * GlobalS.PrecentagePrice1
                    End If
                Catch ex As Exception
                End Try
                Try
                    If GlobalS.UsePercentagePrice2 = 1 Then
                        ' With Option Strict Off, adding a Single and a text value converts the
                        ' text to a number, so these lines do numeric addition, not string
                        ' joining.
                        Price2Txt.Text = (Price + Price1Txt.Text) * GlobalS.PrecentagePrice2
                    End If
                Catch ex As Exception
                End Try
                Try
                    If GlobalS.UsePercentagePrice3 = 1 Then
                        Price3Txt.Text = Price2Txt.Text * GlobalS.PrecentagePrice3
                    End If
                Catch ex As Exception
                End Try
                Try
                    If GlobalS.UsePercentagePrice4 = 1 Then
                        Price4Txt.Text = (Price + Price1Txt.Text + Price2Txt.Text + Price3Txt.Text) * GlobalS.PrecentagePrice4
                    End If
                Catch ex As Exception
                End Try
                Try
                    ' Price5 is set to the running total without checking UsePercentagePrice5, so
                    ' it is overwritten in this mode whenever the additions succeed.
                    Price5Txt.Text = Price + Price1Txt.Text + Price2Txt.Text + Price3Txt.Text + Price4Txt.Text
                Catch ex As Exception
                End Try
            End If

            'Save the inventory info
            LocalInventoryInfo.ChangeInventoryItemSingleWareHouse(StockNumTxt.Text, ManfNameCmb.Text, PartDescriptionTxt.Text, PartDateCodeTxt.Text, BinLocationTxt.Text, 0, CategoryCmb.Text, UsageLocationTxt.Text, CInt(ReOrderQtyTxt.Text), RevNumTxt.Text, 0, CSng(SellPriceTxt.Text), "0", "NA", "NA", "NA", "", "", SubCategoryCmb.Text, CSng(Price1Txt.Text), CSng(Price2Txt.Text), CSng(Price3Txt.Text), CSng(Price4Txt.Text), CSng(Price5Txt.Text), CSng(Price6Txt.Text), NonInvFlag, CustomTxt1.Text, CustomTxt2.Text, CustomTxt3.Text, CustomTxt4.Text, "", CycleCountCodeTxt.Text)
            'With the multi wharehouse lets see if it worked

            If GlobalS.MultiWarehouseFlag = 1 Then
                ' In multi-warehouse mode the reorder, max and bin values are also stored for the
                ' warehouse selected in WarehouseCmb.
                LocalInventoryInfo.SetMultiMinMax1(StockNumTxt.Text, WarehouseCmb.Text, CInt(ReOrderQtyTxt.Text), CInt(MaxTxt.Text), BinLocationTxt.Text)
            End If
            'Update Picking Slip Info and Purchase Order Info
            LocalPurchaseInfo.ChangePoLineItemInfo(TmpPoNum, InfoAry, ItemMasterTmpPoAutoNum)
            LocalPurchaseInfo.ChangeALLPoLineItemInfo(TmpPoNum, InfoAry, ItemMasterTmpPoAutoNum)
            Dim TmpStockNumber As String = StockNumTxt.Text
            SetUnitsCmd.Enabled = False
            Call DisableTxt()
            If GlobalS.LanguageFlag = 0 Then EditCmd.Text = "Edit"
            If GlobalS.LanguageFlag = 1 Then EditCmd.Text = "Editar"
            AddCmd.Enabled = True
            DeleteCmd.Enabled = True
            DBGrid1.Enabled = True
            SearckByFrame.Enabled = True
            SortByFrame.Enabled = True
            EnterTxt.Enabled = True
            Dim Selection As String
            Me.Cursor = Cursors.WaitCursor
            Dim LocalArray() As DataRow
            Dim SortOrder As String

            ' The LIKE pattern has no wildcard, so it matches the saved stock number exactly.
            ' Single quotes are doubled so that a number such as O'B does not break the filter
            ' string.
            Selection = "StockNum LIKE '" & Replace(TmpStockNumber, "'", "''") & "'"
            SortOrder = "StockNum"
            LocalArray = InventoryDs.Tables("Inventory").Select(Selection, SortOrder)

            If LocalArray.GetUpperBound(0) > -1 Then
                If GlobalS.MultiWarehouseFlag = 1 Then
                    ' Per-warehouse columns are named by prefixing the warehouse text. For
                    ' example, warehouse W1 uses W1ReOrderQty, W1MaxQty and W1BinLocation.
                    LocalArray(0).Item(WarehouseCmb.Text & "ReOrderQty") = CInt(ReOrderQtyTxt.Text)
                    LocalArray(0).Item(WarehouseCmb.Text & "MaxQty") = CInt(MaxTxt.Text)
                    LocalArray(0).Item(WarehouseCmb.Text & "BinLocation") = BinLocationTxt.Text
                Else
                    LocalArray(0).Item("ReOrderQty") = CInt(ReOrderQtyTxt.Text)
                    LocalArray(0).Item("BinLocation") = BinLocationTxt.Text

                End If
            End If
            'replace dataset with the new values
            InventoryDs = LocalInventoryInfo.GetAllInventoryInfo()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' On Enter, finds the first inventory row whose manufacturer part number or stock number
    ''' starts with the typed text, moves the grid to it and shows its details. The search field
    ''' comes from the option button that is checked.
    ''' </summary>
    Private Sub EnterTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles EnterTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim LocalArray() As DataRow
        Dim SortOrder As String
        Dim Selection As String
        Dim FoundIndex As Int32

        If KeyAscii = 13 Then
            Me.Cursor = Cursors.WaitCursor
            If ManfPartNumOpt.Checked = True Then
                ' The trailing % makes this a prefix match. For example, typing AB can find AB100
                ' and AB2, and the sort decides which one comes first.
                Selection = "ManfPartNum LIKE '" & Replace(EnterTxt.Text, "'", "''") & "%'"
                SortOrder = "ManfPartNum"
            End If

            If StockNumOpt.Checked = True Then
                Selection = "StockNum LIKE '" & Replace(EnterTxt.Text, "'", "''") & "%'"
                SortOrder = "StockNum"
            End If

            LocalArray = InventoryDs.Tables("Inventory").Select(Selection, SortOrder)

            If LocalArray.GetUpperBound(0) > -1 Then
                'Find the index of the datarow
                InventoryDs.Tables("Inventory").DefaultView.Sort = "AutoNumber"
                FoundIndex = InventoryDs.Tables("Inventory").DefaultView.Find(LocalArray(0).Item("AutoNumber"))
                'set the grid to point to this location
                If FoundIndex > -1 Then DBGrid1.CurrentRowIndex = FoundIndex
            End If
            Me.Cursor = Cursors.Default

            Call DisplayInventoryInfo()

        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Prepares the screen: it loads warehouses when several are used, fills the supplier and
    ''' category lists, loads and displays inventory, makes sure an "Each" unit exists, and applies
    ''' the configured price titles, custom fields and edit permission. If multi-warehouse mode is
    ''' on but no warehouse exists, the form closes before anything else loads.
    ''' </summary>
    Private Sub ItemMasterFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        'Do not call any other load module carfully, this entire screen should be broken up into 2 or three screens
        Dim VendorDs As DataSet
        Dim LocalVendorInfo As New VIC.VendorInfo
        Dim LocalUnitsInfo As New VIC.UnitsInfo
        Dim LocalInventoryInfo As VIC.InventoryInfo
        LocalInventoryInfo = New VIC.InventoryInfo
        Dim LocalWarehouseInfo As VIC.WareHouseInfo = New VIC.WareHouseInfo
        Dim Msg As MsgBoxResult

        Dim count As Int32

        'Load the warehouse if it matters
        If GlobalS.MultiWarehouseFlag = 1 Then
            WarehouseDs = LocalWarehouseInfo.LoadWarehouseDataset()
            'Load the Item Warehouse here
            If WarehouseDs.Tables("WarehouseNames").Rows.Count = 0 Then
                If GlobalS.LanguageFlag = 0 Then Msg = MsgBox("Must Add a Warehouse First" & Chr(13) & "Select Inventory then Add Warehouse", vbCritical, "No Warehouse Found")
                If GlobalS.LanguageFlag = 1 Then Msg = MsgBox("Debes agregar un almacén primero" & Chr(13) & "Seleccionar el inventario y después agregar el almacén", vbCritical, "Ningún almacén encontrado")
                Me.Close() : Exit Sub
            End If
            ' DoNotExecFlag is held True while the warehouse combo is bound and its selection set,
            ' which raise selection events. It is reset once the default warehouse is chosen.
            GlobalS.DoNotExecFlag = True
            WarehouseCmb.DataSource = WarehouseDs.Tables("WarehouseNames")
            WarehouseCmb.DisplayMember = "WareHouseNum"
            'Set them to the default
            For count = 1 To WarehouseDs.Tables("WarehouseNames").Rows.Count
                ' The combo starts on the current user's warehouse. If none matches, the selection
                ' set by data binding stays.
                If WarehouseDs.Tables("WarehouseNames").Rows(count - 1).Item("WareHouseNum") = GlobalS.CurrentUserWarehouse Then
                    WarehouseCmb.SelectedIndex = count - 1

                End If
            Next count
            WarehouseLbl.Visible = True
            WarehouseCmb.Visible = True
            GlobalS.DoNotExecFlag = False
        End If

        VendorDs = LocalVendorInfo.GetAllVendorNames

        ' This first entry is a single space, while AddNewVendorCmd_Click uses an empty string.
        ' Both act as a no-supplier choice.
        SupplierNameCmb.Items.Add(" ")
        'Setup the Load screen
        For count = 1 To VendorDs.Tables("Supplier").Rows.Count

            SupplierNameCmb.Items.Add(VendorDs.Tables("Supplier").Rows(count - 1).Item("SupplierName"))

        Next count
        Call FillCategoryCmb()
        ' Load the inventory info
        Me.Cursor = Cursors.WaitCursor
        InventoryDs = LocalInventoryInfo.GetAllInventoryInfo
        'setup the column updates and displays
        SetupGrid()

        DisplayInventoryInfo()
        ' VendorDs is reused here only to check whether a unit named "Each" exists. If it does
        ' not, the unit is created so that a default unit is always available.
        VendorDs = LocalUnitsInfo.GetSingleUnitsInfo("Each")
        If VendorDs.Tables("Units").Rows.Count = 0 Then
            LocalUnitsInfo.AddNewUnits("Each")
        End If

        'Load Text Fields
        Price1Lbl.Text = GlobalS.GlobalPriceField1Title
        Price2Lbl.Text = GlobalS.GlobalPriceField2Title
        Price3Lbl.Text = GlobalS.GlobalPriceField3Title
        Price4Lbl.Text = GlobalS.GlobalPriceField4Title
        Price5Lbl.Text = GlobalS.GlobalPriceField5Title
        Price6Lbl.Text = GlobalS.GlobalPriceField6Title

        ' Each custom text field and its label are shown only when its GlobalUseTextField flag is
        ' 1, and the label takes the configured title.
        If GlobalS.GlobalUseTextField1 = 1 Then
            CustomLbl1.Visible = True
            CustomLbl1.Text = GlobalS.GlobalTextField1Title
            CustomTxt1.Visible = True
        End If

        If GlobalS.GlobalUseTextField2 = 1 Then
            CustomLbl2.Visible = True
            CustomLbl2.Text = GlobalS.GlobalTextField2Title
            CustomTxt2.Visible = True
        End If

        If GlobalS.GlobalUseTextField3 = 1 Then
            CustomLbl3.Visible = True
            CustomLbl3.Text = GlobalS.GlobalTextField3Title
            CustomTxt3.Visible = True
        End If

        If GlobalS.GlobalUseTextField4 = 1 Then
            CustomLbl4.Visible = True
            CustomLbl4.Text = GlobalS.GlobalTextField4Title
            CustomTxt4.Visible = True
        End If


        ' Add, Edit and Delete are visible only when ItemMasterEditFlag is 1. Otherwise the screen
        ' can only be used for viewing.
        If GlobalS.ItemMasterEditFlag = 1 Then
            AddCmd.Visible = True
            EditCmd.Visible = True
            DeleteCmd.Visible = True
        Else
            AddCmd.Visible = False
            EditCmd.Visible = False
            DeleteCmd.Visible = False
        End If
        Me.Cursor = Cursors.Default

        'Search the one with the information
        StockNumOpt.Checked = True
        'Sort by stock #
        SortByStockNumOpt.Checked = True

        ' This is cleared as the last step, after all controls have been filled.
        DefInstance.IsInitializing = False
    End Sub

    ''' <summary>
    ''' Rebuilds the category list from the category table, with a leading blank entry. AssemblyBOM
    ''' is left out, so assemblies cannot be given that category from this screen; DeleteCmd_Click
    ''' likewise refuses to delete them.
    ''' </summary>
    Public Sub FillCategoryCmb()
        Dim LocalCategoryInfo As New VIC.CategoryInfo
        Dim Count As Integer
        Dim TmpDs As DataSet = LocalCategoryInfo.GetAllInfo

        CategoryCmb.Items.Clear()
        CategoryCmb.Items.Add(" ")
        'Setup the Load screen
        For Count = 1 To TmpDs.Tables("Category").Rows.Count
            If Len(Trim(TmpDs.Tables("Category").Rows.Count)) > 0 Then
                If TmpDs.Tables("Category").Rows(Count - 1).Item("CategoryName") <> "AssemblyBOM" Then
                    CategoryCmb.Items.Add(TmpDs.Tables("Category").Rows(Count - 1).Item("CategoryName"))
                End If
            End If
        Next Count
    End Sub

    ''' <summary>
    ''' Fills the subcategory list for the given category. Null names are skipped and the rest are
    ''' trimmed. DoNotExecFlag stays True while the list is cleared and refilled, and it is reset
    ''' afterwards.
    ''' </summary>
    Public Sub LoadSubCategoryCmb(ByVal CategoryName As String)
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
    ''' Assigns the next stock number, but only when the stock number box is blank, so an existing
    ''' number is never replaced.
    ''' </summary>
    Private Sub GetNewNumberCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles GetNewNumberCmd.Click
        'Use existing number at top of application, if empty then add it
        If Len(Trim(StockNumTxt.Text)) > 0 Then Exit Sub
        Dim LocalInvInfo1 As New VIC.LastNumInfo
        Dim Number As Int32
        ' The stored last stock number is read and incremented, so each click that gets this far
        ' uses up one number.
        Number = LocalInvInfo1.GetAndIncrementLastStockNum
        ' The format pattern gives a plain integer with at least one digit and no separators. For
        ' example, 42 becomes "42" and 0 becomes "0".
        StockNumTxt.Text = VB6.Format(Number, "##########0")
    End Sub

End Class
