Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports AllaTo.PRIDANIA

Partial Public Class BuildOrderFrm
    Inherits System.Windows.Forms.Form

    Private Sub BuildOrderFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Warehouse As New WareHouseInfo
        Dim WarehouseDs As DataSet
        Dim I As Integer

        If UCase(GlobalPassword) <> SP Then
            CreateNewCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("BONew")
            EditCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("BOEdit")
            ChangeBoName.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("BOEdit")
            DeleteCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("BODelete")
            CreatePurchaseOrdersCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("BOCreatePurchase")
            DeletePurchaseOrdersCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("BODeletePurchase")
            EmailPurchaseOrderCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("BOEmailPurchase")
        End If
        If MultiWarehouseFlag = 1 Then
            WarehouseDs = Warehouse.LoadWarehouseDataset()
            WarehouseCmb.Items.Clear()
            For I = 1 To WarehouseDs.Tables("WarehouseNames").Rows.Count
                WarehouseCmb.Items.Add(WarehouseDs.Tables("WarehouseNames").Rows(I - 1).Item("WareHouseNum"))
            Next I
        End If
        WarehouseCmb.Enabled = False
        ItemModifyFrame.Visible = False
        AssySearchByFrame.Visible = False
        AssyNumOpt.Checked = True
        ClearScreen()
        BONumOpt.Checked = True
    End Sub

    Private Sub BuildOrderFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' MainForm builds a new form when Show fails on a disposed one.
        Me.Dispose()
    End Sub

#Region "Build order search"

    Private Sub EnterBOTxt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnterBOTxt.TextChanged
        If Len(Trim(EnterBOTxt.Text)) = 0 Then
            BOSearchLst.Visible = False
            BOSearchLst1.Visible = False
            BOSearchAssyLst.Visible = False
            NameLbl.Text = ""
            Picture1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' By number or assembly every printable key searches for what starts with the text; by name
    ''' Enter searches for names that contain it.
    ''' </summary>
    Private Sub EnterBOTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles EnterBOTxt.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        Dim BuildOrder As New BuildOrderInfo
        Dim SearchText As String
        Dim BoMAKeySearch As String

        If KeyAscii = 39 Or KeyAscii = 124 Or KeyAscii = 91 Or KeyAscii = 93 Then
            e.Handled = True
            Exit Sub
        End If
        If KeyAscii <> 13 And KeyAscii < 25 Then Exit Sub
        If KeyAscii = 13 Then
            SearchText = EnterBOTxt.Text
            e.Handled = True
        Else
            SearchText = GlobalS.TextWithKey(EnterBOTxt, Chr(KeyAscii))
        End If

        Cursor = System.Windows.Forms.Cursors.WaitCursor
        BOSearchLst1.Visible = False
        If BONumOpt.Checked Then
            BoMAKeySearch = "'" & Replace(SearchText, "'", "''") & "%'"
            SearchBODS = BuildOrder.FillSearchInfo(BoMAKeySearch, "BuildOrder #", OnlyOpenBOChk)
            DisplayBuildOrderInfo()
        ElseIf BONameOpt.Checked Then
            If KeyAscii = 13 Then
                BoMAKeySearch = "'%" & Replace(SearchText, "'", "''") & "%'"
                SearchBODS = BuildOrder.FillSearchInfo(BoMAKeySearch, "B.O. Name", OnlyOpenBOChk)
                DisplayBuildOrderInfo()
            End If
        ElseIf BOAssyNumOpt.Checked Then
            BoMAKeySearch = "'" & Replace(SearchText, "'", "''") & "%'"
            SearchBODS = BuildOrder.FillSearchInfo(BoMAKeySearch, "Assembly #", OnlyOpenBOChk)
            BOSearchLst.Visible = False
            DoNotExecFlag = True
            BOSearchAssyLst.DataSource = Nothing
            BOSearchAssyLst.Items.Clear()
            If SearchBODS.Tables("BuildOrderItems").Rows.Count > 0 Then
                BOSearchAssyLst.DisplayMember = "AssemblyNum"
                BOSearchAssyLst.DataSource = SearchBODS.Tables("BuildOrderItems")
            Else
                NameLbl.Text = ""
                Picture1.Visible = False
            End If
            DoNotExecFlag = False
            BOSearchAssyLst.Visible = True
        End If
        Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Loads the header of the build order picked in the search list; the list keeps the rows it
    ''' was bound to, so the pick is read from the bound row.
    ''' </summary>
    Private Sub BOSearchLst_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BOSearchLst.SelectedIndexChanged
        Dim BuildOrder As New BuildOrderInfo
        Dim BoMAKeySearch As String
        If DoNotExecFlag Then Exit Sub
        If BOSearchLst.SelectedIndex = -1 Then Exit Sub
        BoMAKeySearch = "'" & Replace(Convert.ToString(CType(BOSearchLst.SelectedItem, DataRowView).Item("BuildOrderNum")), "'", "''") & "'"
        BOAssyKeySearch = BoMAKeySearch
        SearchBODS = BuildOrder.FillSearchInfo(BoMAKeySearch, "BuildOrder #", OnlyOpenBOChk)
        DisplayBuildOrderInfo_1()
        If NeedToClearFlag = True Then
            PurchaseOrderFrame.Visible = False
            PurchaseDetailsFrame.Visible = False
            BOItemDataGrid.Visible = False
            PictureBox2.Visible = False
            NeedToClearFlag = False
        End If
    End Sub

    Private Sub BOSearchLst_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles BOSearchLst.DoubleClick
        Dim BuildOrder As New BuildOrderInfo
        Dim BoMAKeySearch As String
        If BOSearchLst.SelectedIndex = -1 Then Exit Sub
        BoMAKeySearch = "'" & Replace(Convert.ToString(CType(BOSearchLst.SelectedItem, DataRowView).Item("BuildOrderNum")), "'", "''") & "'"
        BOAssyKeySearch = BoMAKeySearch
        SearchBODS = BuildOrder.FillSearchInfo(BoMAKeySearch, "BuildOrder #", OnlyOpenBOChk)
        If SearchBODS.Tables("BuildOrder").Rows.Count = 0 Then Exit Sub
        DisplayBuildOrderInfo_1()
        OpenBuildOrder()
    End Sub

#End Region

#Region "Build order and its items"

    ''' <summary>
    ''' Creates the build order entered in NewBuildOrderFrm and opens it for adding assemblies,
    ''' as Edit Build Order does.
    ''' </summary>
    Private Sub CreateNewCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateNewCmd.Click
        Dim BuildOrder As New BuildOrderInfo
        Dim NewBOForm As New NewBuildOrderFrm

        CancelFlag = False
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        NewBOForm.ShowDialog()
        Cursor = System.Windows.Forms.Cursors.Default
        If CancelFlag = True Or Len(Trim(GlobalBuildOrderNum)) = 0 Then Exit Sub
        If BuildOrder.CheckForDupBuildOrder(GlobalBuildOrderNum) = True Then Exit Sub

        BuildOrder.CreateBuildOrder(GlobalBuildOrderNum, GlobalBOName, GlobalBOComment, GlobalBOStartDate, GlobalBOUseOffsetDays, GlobalBOUseLeadTime, GlobalBOSubtractQtyInStock, GlobalBOIncludeSubAssemblies, GlobalBOWarehouseNum, GlobalDropShipAddress)
        ClearScreen()
        BONumOpt.Checked = True
        BOAssyKeySearch = "'" & Replace(GlobalBuildOrderNum, "'", "''") & "'"
        SearchBODS = BuildOrder.FillSearchInfo(BOAssyKeySearch, "BuildOrder #", OnlyOpenBOChk)
        If SearchBODS.Tables("BuildOrder").Rows.Count = 0 Then Exit Sub
        EnterBOTxt.Text = GlobalBuildOrderNum
        DisplayBuildOrderInfo_1()
        BOCommentTxt.Visible = True
        OpenBuildOrder()
        BOItemDataGrid.Visible = True
        ' The new order is empty: the edit mode lets its assemblies be added right away.
        EditCmd_Click(EditCmd, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Deletes the opened build order with its items and parts. Orders whose purchase orders
    ''' exist are refused until those are deleted.
    ''' </summary>
    Private Sub DeleteCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteCmd.Click
        Dim BuildOrder As New BuildOrderInfo
        Dim Response As MsgBoxResult

        If Not BOItemDataGrid.Visible Or Len(Trim(GlobalBuildOrderNum)) = 0 Then Exit Sub
        If PurchaseOrderCreatedLbl.Text = "Yes" Or PurchaseOrderCreatedLbl.Text = "YES" Or PurchaseOrderCreatedLbl.Text = "Sí" Then
            If LanguageFlag = 0 Then Response = MsgBox("Purchase Orders have already been Created" & vbCr & "Try Deleting Purchase Orders and Then Try Again", MsgBoxStyle.Critical, "Cannot Delete this Build Order")
            If LanguageFlag = 1 Then Response = MsgBox("Las órdenes de compra ya se han Creado" & vbCr & "Intentar eliminar las órdenes de compra y, a continuación, vuelva a intentarlo", MsgBoxStyle.Critical, "Usted No puede Eliminar esta Construir Orden")
            Exit Sub
        End If
        If LanguageFlag = 1 Then
            Response = MsgBox("¿Eliminar Construir Orden " & GlobalBuildOrderNum & "?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirmar")
        Else
            Response = MsgBox("OK to Delete Build Order " & GlobalBuildOrderNum, MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Delete")
        End If
        If Response <> MsgBoxResult.Yes Then Exit Sub
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        BuildOrder.DeleteAllBuildOrderParts(GlobalBuildOrderNum)
        BuildOrder.DeleteAllBuildOrderItems(GlobalBuildOrderNum)
        BuildOrder.DeleteBuildOrder(GlobalBuildOrderNum)
        GlobalBuildOrderNum = ""
        Text = "Build Order"
        ClearScreen()
        Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub EnterAsyTxt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnterAsyTxt.TextChanged
        If Len(Trim(EnterAsyTxt.Text)) = 0 Then
            SearchAsyLst.Visible = False
            NameLbl.Text = ""
            Picture1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Assembly search for the items: by number on every printable key, by name on Enter.
    ''' </summary>
    Private Sub EnterAsyTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles EnterAsyTxt.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        Dim AsyInfo As New AssemblyInfo
        Dim SearchStr As String

        If KeyAscii > 96 And KeyAscii < 123 Then KeyAscii = KeyAscii - 32 : e.KeyChar = Chr(KeyAscii)
        If KeyAscii = 39 Or KeyAscii = 124 Or KeyAscii = 91 Or KeyAscii = 93 Then
            e.Handled = True
            Exit Sub
        End If
        If KeyAscii <> 13 And KeyAscii < 25 Then Exit Sub

        If AssyNumOpt.Checked = True And KeyAscii <> 13 Then
            SearchStr = "'" & Replace(GlobalS.TextWithKey(EnterAsyTxt, Chr(KeyAscii)), "'", "''") & "%'"
            SearchBOMDs = AsyInfo.SearchAssembly(SearchStr, "AssyNum")
        ElseIf AssyNameOpt.Checked = True And KeyAscii = 13 Then
            SearchStr = "'%" & Replace(EnterAsyTxt.Text, "'", "''") & "%'"
            SearchBOMDs = AsyInfo.SearchAssembly(SearchStr, "AssyName")
            e.Handled = True
        Else
            Exit Sub
        End If
        DoNotExecFlag = True
        SearchAsyLst.DataSource = Nothing
        SearchAsyLst.Items.Clear()
        If SearchBOMDs.Tables("AssemblyName").Rows.Count = 0 Then
            DoNotExecFlag = False
            NameLbl.Text = ""
            Picture1.Visible = False
            Exit Sub
        End If
        If AssyNumOpt.Checked Then
            SearchAsyLst.DisplayMember = "AssemblyNumber"
        Else
            SearchAsyLst.DisplayMember = "AssemblyName"
        End If
        SearchAsyLst.DataSource = SearchBOMDs.Tables("AssemblyName")
        DoNotExecFlag = False
        SearchAsyLst.Visible = True
        SearchAsyLst.SelectedIndex = 0
        SearchAsyLst_SelectedIndexChanged(SearchAsyLst, New System.EventArgs())
    End Sub

    Private Sub SearchAsyLst_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchAsyLst.SelectedIndexChanged
        If DoNotExecFlag Then Exit Sub
        If SearchAsyLst.SelectedIndex = -1 Or SearchBOMDs Is Nothing Then Exit Sub
        With SearchBOMDs.Tables("AssemblyName").Rows(SearchAsyLst.SelectedIndex)
            If AssyNameOpt.Checked Then
                NameLbl.Text = Convert.ToString(.Item("AssemblyNumber"))
            Else
                NameLbl.Text = Convert.ToString(.Item("AssemblyName"))
            End If
            PictureFilename = Trim(Convert.ToString(.Item("AssemblyNumber")))
        End With
        Image.FindImage(Picture1, PictureFilename)
    End Sub

    ''' <summary>
    ''' Two clicks: the first asks for the quantity of the assembly picked in SearchAsyLst, the
    ''' second ("Done") adds it to the order with its parts (and its sub levels when the order
    ''' includes them).
    ''' </summary>
    Private Sub AddItemCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddItemCmd.Click
        Dim BuildOrder As New BuildOrderInfo
        Dim Assy As New AssemblyInfo
        Dim AssyNum As String
        Dim AssyName As String
        Dim Qty As Integer
        Dim OffsetDays As Integer
        Dim DropShip As Boolean
        Dim I As Integer

        If AddItemCmd.Text = "Done" Or AddItemCmd.Text = "Completo" Then
            If Not IsNumeric(QtyToBuildTxt.Text) Then
                If LanguageFlag = 0 Then MsgBox("Please Enter a Numeric Number", MsgBoxStyle.Critical, "Invalid Information")
                If LanguageFlag = 1 Then MsgBox("Debe ser un valor numérico", MsgBoxStyle.Critical, "Información Incorrecta")
                QtyToBuildTxt.Focus()
                Exit Sub
            End If
            Qty = CInt(QtyToBuildTxt.Text)
            With SearchBOMDs.Tables("AssemblyName").Rows(SearchAsyLst.SelectedIndex)
                AssyNum = Convert.ToString(.Item("AssemblyNumber"))
                AssyName = Convert.ToString(.Item("AssemblyName"))
            End With
            If Qty > 0 Then
                Cursor = System.Windows.Forms.Cursors.WaitCursor
                OffsetDays = Assy.GetOffsetDays(AssyNum, DropShip)
                BuildOrder.AddBuildOrderItem(GlobalBuildOrderNum, AssyNum, AssyName, Qty, GlobalBOIncludeSubAssemblies, OffsetDays)
                BuildOrder.CreateBuildOrderBOMSnapShot(GlobalBuildOrderNum, AssyNum, Qty, GlobalBOIncludeSubAssemblies, GlobalBOUseLeadTime, ProgressBar1, OffsetDays)
                If GlobalBOIncludeSubAssemblies = True Then
                    SubLevelLst.Items.Clear()
                    SubLevelQtyLst.Items.Clear()
                    SubLevelOffsetDaysLst.Items.Clear()
                    Assy.BuildOrderFillSubLevelList(AssyNum, SubLevelLst, SubLevelQtyLst, ProgressBar1, SubLevelOffsetDaysLst)
                    For I = 1 To SubLevelLst.Items.Count
                        OffsetDays = 0
                        If SubLevelOffsetDaysLst.Items.Count >= I Then OffsetDays = CInt(SubLevelOffsetDaysLst.Items(I - 1))
                        BuildOrder.CreateBuildOrderBOMSnapShot(GlobalBuildOrderNum, CStr(SubLevelLst.Items(I - 1)), Qty * CInt(SubLevelQtyLst.Items(I - 1)), True, GlobalBOUseLeadTime, ProgressBar1, OffsetDays)
                    Next I
                End If
                ProgressBar1.Visible = False
                CurrentBuildOrderItemsDS = BuildOrder.GetBuildOrderItemsInfo(GlobalBuildOrderNum)
                DisplayBOItemDataGrid()
                Cursor = System.Windows.Forms.Cursors.Default
            End If
            If LanguageFlag = 1 Then AddItemCmd.Text = "Añadir" Else AddItemCmd.Text = "Add Item"
            QtyToBuildLbl.Visible = False
            QtyToBuildTxt.Visible = False
            QtyToBuildTxt.ReadOnly = True
            EditItemCmd.Enabled = True
            RemoveItemCmd.Enabled = True
            AddTemplateCmd.Enabled = True
            AssySearchByFrame.Enabled = True
            EnterAsyTxt.Enabled = True
            SearchAsyLst.Enabled = True
            Frame1.Enabled = True
            Exit Sub
        End If

        If SearchAsyLst.Visible = False Or SearchAsyLst.SelectedIndex = -1 Or SearchBOMDs Is Nothing Then
            EnterAsyTxt.Focus()
            Exit Sub
        End If
        AssyNum = Convert.ToString(SearchBOMDs.Tables("AssemblyName").Rows(SearchAsyLst.SelectedIndex).Item("AssemblyNumber"))
        If BuildOrder.CheckForDupBuildOrderItem(GlobalBuildOrderNum, AssyNum) = True Then
            If LanguageFlag = 0 Then MsgBox("Assembly # " & AssyNum & " is already in this Build Order", MsgBoxStyle.Critical, "Use Edit Item to Change the Quantity")
            If LanguageFlag = 1 Then MsgBox("Asamblea " & AssyNum & " ya está en esta Construir Orden", MsgBoxStyle.Critical, "Utilice Editar para cambiar la cantidad")
            Exit Sub
        End If
        AddItemCmd.Text = IIf(LanguageFlag = 1, "Completo", "Done")
        EditItemCmd.Enabled = False
        RemoveItemCmd.Enabled = False
        AddTemplateCmd.Enabled = False
        AssySearchByFrame.Enabled = False
        EnterAsyTxt.Enabled = False
        SearchAsyLst.Enabled = False
        Frame1.Enabled = False
        QtyToBuildLbl.Visible = True
        QtyToBuildTxt.Visible = True
        QtyToBuildTxt.Text = "1"
        QtyToBuildTxt.ReadOnly = False
        QtyToBuildTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
        QtyToBuildTxt.Focus()
    End Sub

    ''' <summary>
    ''' Two clicks: the first opens the quantity of the item selected in the grid, the second
    ''' ("Done") saves it on the item and its parts.
    ''' </summary>
    Private Sub EditItemCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditItemCmd.Click
        Dim BuildOrder As New BuildOrderInfo

        If CurrentBuildOrderItemsDS Is Nothing Then Exit Sub
        If BOItemDataGrid.Visible = False Or BOItemDataGrid.CurrentRowIndex = -1 Then Exit Sub
        If EditItemCmd.Text = "Done" Or EditItemCmd.Text = "Completo" Then
            If Not IsNumeric(QtyToBuildTxt.Text) Then
                If LanguageFlag = 0 Then MsgBox("Please Enter a Numeric Number", MsgBoxStyle.Critical, "Invalid Information")
                If LanguageFlag = 1 Then MsgBox("Debe ser un valor numérico", MsgBoxStyle.Critical, "Información Incorrecta")
                QtyToBuildTxt.Focus()
                Exit Sub
            End If
            BuildOrder.EditBuildOrderItemsQty(CurrentBuildOrderItemsDS.Tables("BuildOrderItems").Rows(BOItemDataGrid.CurrentRowIndex).Item("AutoNumber"), CInt(QtyToBuildTxt.Text))
            CurrentBuildOrderItemsDS = BuildOrder.GetBuildOrderItemsInfo(GlobalBuildOrderNum)
            DisplayBOItemDataGrid()
            If LanguageFlag = 1 Then EditItemCmd.Text = "Editar" Else EditItemCmd.Text = "Edit Item"
            QtyToBuildLbl.Visible = False
            QtyToBuildTxt.Visible = False
            QtyToBuildTxt.ReadOnly = True
            AddItemCmd.Enabled = True
            RemoveItemCmd.Enabled = True
            AddTemplateCmd.Enabled = True
            BOItemDataGrid.Enabled = True
            Frame1.Enabled = True
            Exit Sub
        End If
        EditItemCmd.Text = IIf(LanguageFlag = 1, "Completo", "Done")
        AddItemCmd.Enabled = False
        RemoveItemCmd.Enabled = False
        AddTemplateCmd.Enabled = False
        BOItemDataGrid.Enabled = False
        Frame1.Enabled = False
        QtyToBuildLbl.Visible = True
        QtyToBuildTxt.Visible = True
        QtyToBuildTxt.Text = Convert.ToString(CurrentBuildOrderItemsDS.Tables("BuildOrderItems").Rows(BOItemDataGrid.CurrentRowIndex).Item("ItemQty"))
        QtyToBuildTxt.ReadOnly = False
        QtyToBuildTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
        QtyToBuildTxt.Focus()
    End Sub

    ''' <summary>
    ''' Removes the item selected in the grid. The order's parts are taken again from the items
    ''' that stay, since the parts list keeps no link to a single item.
    ''' </summary>
    Private Sub RemoveItemCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveItemCmd.Click
        Dim BuildOrder As New BuildOrderInfo
        Dim Assy As New AssemblyInfo
        Dim Response As MsgBoxResult
        Dim I, J, Qty, OffsetDays As Integer
        Dim AssyNum As String

        If CurrentBuildOrderItemsDS Is Nothing Then Exit Sub
        If BOItemDataGrid.Visible = False Or BOItemDataGrid.CurrentRowIndex = -1 Then Exit Sub
        If CurrentBuildOrderItemsDS.Tables("BuildOrderItems").Rows.Count = 0 Then Exit Sub
        AssyNum = Convert.ToString(CurrentBuildOrderItemsDS.Tables("BuildOrderItems").Rows(BOItemDataGrid.CurrentRowIndex).Item("AssemblyNum"))
        If LanguageFlag = 1 Then
            Response = MsgBox("¿Quitar " & AssyNum & "?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirmar")
        Else
            Response = MsgBox("OK to Remove " & AssyNum & " from the Build Order", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Remove")
        End If
        If Response <> MsgBoxResult.Yes Then Exit Sub
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        BuildOrder.DeleteBuildOrderItem(CurrentBuildOrderItemsDS.Tables("BuildOrderItems").Rows(BOItemDataGrid.CurrentRowIndex).Item("AutoNumber"))
        BuildOrder.DeleteAllBuildOrderParts(GlobalBuildOrderNum)
        CurrentBuildOrderItemsDS = BuildOrder.GetBuildOrderItemsInfo(GlobalBuildOrderNum)
        For I = 1 To CurrentBuildOrderItemsDS.Tables("BuildOrderItems").Rows.Count
            With CurrentBuildOrderItemsDS.Tables("BuildOrderItems").Rows(I - 1)
                AssyNum = Convert.ToString(.Item("AssemblyNum"))
                Qty = .Item("ItemQty")
                OffsetDays = .Item("OffsetDays")
                If Assy.CheckForDupAssemblyNum(AssyNum) = False Then
                    BuildOrder.CreateBuildOrderPieceSnapShot(GlobalBuildOrderNum, AssyNum, 1, Qty, True, GlobalBOUseLeadTime, ProgressBar1, OffsetDays, False)
                Else
                    BuildOrder.CreateBuildOrderBOMSnapShot(GlobalBuildOrderNum, AssyNum, Qty, .Item("SubLevel"), GlobalBOUseLeadTime, ProgressBar1, OffsetDays)
                    If GlobalBOIncludeSubAssemblies = True And .Item("SubLevel") = True Then
                        SubLevelLst.Items.Clear()
                        SubLevelQtyLst.Items.Clear()
                        SubLevelOffsetDaysLst.Items.Clear()
                        Assy.BuildOrderFillSubLevelList(AssyNum, SubLevelLst, SubLevelQtyLst, ProgressBar1, SubLevelOffsetDaysLst)
                        For J = 1 To SubLevelLst.Items.Count
                            OffsetDays = 0
                            If SubLevelOffsetDaysLst.Items.Count >= J Then OffsetDays = CInt(SubLevelOffsetDaysLst.Items(J - 1))
                            BuildOrder.CreateBuildOrderBOMSnapShot(GlobalBuildOrderNum, CStr(SubLevelLst.Items(J - 1)), Qty * CInt(SubLevelQtyLst.Items(J - 1)), True, GlobalBOUseLeadTime, ProgressBar1, OffsetDays)
                        Next J
                    End If
                End If
            End With
        Next I
        ProgressBar1.Visible = False
        DisplayBOItemDataGrid()
        Cursor = System.Windows.Forms.Cursors.Default
    End Sub

#End Region

#Region "Purchase orders"

    ''' <summary>
    ''' One purchase order per supplier (and one more for its drop ship parts), numbered
    ''' prefix-1, prefix-2 ...: every part of the order is bought from its last supplier, the
    ''' quantity being what all its assemblies need, less the stock when the order subtracts it.
    ''' </summary>
    Private Sub CreatePurchaseOrdersCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreatePurchaseOrdersCmd.Click
        Dim BuildOrder As New BuildOrderInfo
        Dim Purchase As New PurchaseInfo
        Dim Inventory As New InventoryInfo
        Dim Response As MsgBoxResult
        Dim SupplierDs, PartDs, LinesDs, InvDs As DataSet
        Dim PoPrefix, PoNum, Supplier, StockNum As String
        Dim DropShip As Boolean
        Dim I, J, K, Pass, Qty, InStock, OffsetDays, LineItems As Integer
        Dim LeadTime As Single
        Dim UnitCost, PoTotal As Single
        Dim ShipDate As Date

        If Not BOItemDataGrid.Visible Or Len(Trim(GlobalBuildOrderNum)) = 0 Then Exit Sub
        If StatusLbl.Text = "Closed" Or StatusLbl.Text = "Cerrado" Then Exit Sub
        If PurchaseOrderCreatedLbl.Text = "Yes" Or PurchaseOrderCreatedLbl.Text = "YES" Or PurchaseOrderCreatedLbl.Text = "Sí" Then
            If LanguageFlag = 0 Then MsgBox("Purchase Orders have already been Created", MsgBoxStyle.Critical, "Cannot Create Purchase Orders")
            If LanguageFlag = 1 Then MsgBox("Las órdenes de compra ya se han Creado", MsgBoxStyle.Critical, "No se puede crear órdenes de compra")
            Exit Sub
        End If
        PoPrefix = UCase(Trim(PoPrefixTxt.Text))
        If Len(PoPrefix) = 0 Then PoPrefix = UCase(Trim(GlobalBuildOrderNum))
        If Purchase.CheckForDupPONum(PoPrefix & "-1") = True Then
            If LanguageFlag = 0 Then MsgBox("P.O. # " & PoPrefix & "-1 already exists" & vbCr & "Please Enter another P.O. Prefix", MsgBoxStyle.Critical, "Duplicate Number Found")
            If LanguageFlag = 1 Then MsgBox("P.O. # " & PoPrefix & "-1 ya existe", MsgBoxStyle.Critical, "Duplicado número encontrados")
            PoPrefixTxt.Focus()
            Exit Sub
        End If
        If LanguageFlag = 1 Then
            Response = MsgBox("¿Crear las órdenes de compra de la Construir Orden " & GlobalBuildOrderNum & "?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirmar")
        Else
            Response = MsgBox("Create the Purchase Orders for Build Order " & GlobalBuildOrderNum & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Create Purchase Orders")
        End If
        If Response <> MsgBoxResult.Yes Then Exit Sub

        Cursor = System.Windows.Forms.Cursors.WaitCursor
        BuildOrder.UpdateSupplierBuildOrderParts(GlobalBuildOrderNum, ProgressBar1)
        SupplierDs = BuildOrder.GetDistinctBuildOrderPartSupplierInfo(GlobalBuildOrderNum)
        PoCntr = 0
        For I = 1 To SupplierDs.Tables("BuildOrderParts").Rows.Count
            Supplier = Convert.ToString(SupplierDs.Tables("BuildOrderParts").Rows(I - 1).Item("SupplierName"))
            For Pass = 0 To 1
                DropShip = (Pass = 1)
                PartDs = BuildOrder.GetAllBuildOrderPartsDistinctChildPartNum(GlobalBuildOrderNum, Supplier, DropShip)
                LinesDs = BuildOrder.GetAllBuildOrderPartsSupplier(GlobalBuildOrderNum, Supplier, DropShip)
                PoNum = ""
                PoTotal = 0
                LineItems = 0
                For J = 1 To PartDs.Tables("BuildOrderParts").Rows.Count
                    StockNum = Convert.ToString(PartDs.Tables("BuildOrderParts").Rows(J - 1).Item("ChildPartNum"))
                    Qty = 0
                    OffsetDays = -1
                    LeadTime = 0
                    UnitCost = 0
                    For K = 1 To LinesDs.Tables("BuildOrderParts").Rows.Count
                        With LinesDs.Tables("BuildOrderParts").Rows(K - 1)
                            If Convert.ToString(.Item("ChildPartNum")) = StockNum Then
                                Qty = Qty + .Item("QtyRequired") * .Item("AssyQty")
                                If OffsetDays = -1 Or .Item("OffsetDays") < OffsetDays Then OffsetDays = .Item("OffsetDays")
                                If .Item("LeadTime") > LeadTime Then LeadTime = .Item("LeadTime")
                                UnitCost = .Item("PartUnitCost")
                            End If
                        End With
                    Next K
                    If GlobalBOSubtractQtyInStock = True Then
                        InvDs = Inventory.GetInventoryStockNumInfo(StockNum)
                        If InvDs.Tables("Inventory").Rows.Count > 0 Then
                            If MultiWarehouseFlag = 1 And Len(Trim(GlobalBOWarehouseNum)) > 0 Then
                                InStock = InvDs.Tables("Inventory").Rows(0).Item(GlobalBOWarehouseNum & "QtyInStock")
                            Else
                                InStock = InvDs.Tables("Inventory").Rows(0).Item("QtyInStock")
                            End If
                            If InStock > 0 Then Qty = Qty - InStock
                        End If
                    End If
                    If Qty <= 0 Then Continue For
                    If Len(PoNum) = 0 Then
                        PoCntr = PoCntr + 1
                        PoNum = PoPrefix & "-" & PoCntr
                    End If
                    ' Offset days count from the build start date; a lead time counts back from
                    ' the build due date.
                    If IsDate(GlobalBOStartDate) Then ShipDate = CDate(GlobalBOStartDate) Else ShipDate = Today
                    If GlobalBOUseOffsetDays = True Then
                        ShipDate = ShipDate.AddDays(Math.Max(OffsetDays, 0))
                    Else
                        ShipDate = ShipDate.AddDays(-LeadTime)
                    End If
                    LoadBuildOrderInfoAry(PoNum, Supplier, StockNum, Qty, UnitCost, ShipDate, DropShip)
                    PoTotal = Purchase.AddNewAssyPoInfo(InfoAry, False, False, LineItems)
                Next J
                If Len(PoNum) > 0 Then Purchase.UpdatePOTotal(PoNum, PoTotal, LineItems, 0)
            Next Pass
        Next I
        ProgressBar1.Visible = False
        If PoCntr > 0 Then
            BuildOrder.EditBuildOrder(GlobalBuildOrderNum, "", CheckQtyInStockChk.Checked, "", "", "", "", PoPrefix, True)
        End If
        Cursor = System.Windows.Forms.Cursors.Default
        If LanguageFlag = 0 Then MsgBox(PoCntr & " Purchase Order(s) Created", MsgBoxStyle.Information, "Create Purchase Orders")
        If LanguageFlag = 1 Then MsgBox(PoCntr & " Orden(es) de compra creadas", MsgBoxStyle.Information, "Crear órdenes de compra")
        RefreshBuildOrder()
    End Sub

    ''' <summary>
    ''' Fills InfoAry with one purchase line in the slots AddNewAssyPoInfo reads.
    ''' </summary>
    Private Sub LoadBuildOrderInfoAry(ByVal PoNum As String, ByVal Supplier As String, ByVal StockNum As String, ByVal Qty As Integer, ByVal UnitCost As Single, ByVal ShipDate As Date, ByVal DropShip As Boolean)
        Dim Inventory As New InventoryInfo
        Dim Purchase As New PurchaseInfo
        Dim InvDs As DataSet
        Dim I As Integer

        For I = 0 To InfoAry.GetUpperBound(0)
            InfoAry(I) = ""
        Next I
        InfoAry(0) = PoNum
        InfoAry(1) = Supplier
        InfoAry(2) = VB.Format(Now, ComputerDateFormat)
        InfoAry(3) = StockNum
        InvDs = Inventory.GetInventoryStockNumInfo(StockNum)
        If InvDs.Tables("Inventory").Rows.Count > 0 Then
            With InvDs.Tables("Inventory").Rows(0)
                If CheckNull(.Item("ManfName")) = False Then InfoAry(4) = .Item("ManfName")
                If CheckNull(.Item("PartDescription")) = False Then InfoAry(5) = .Item("PartDescription")
                If CheckNull(.Item("ManfPartNum")) = False Then InfoAry(6) = .Item("ManfPartNum")
            End With
        End If
        InfoAry(8) = Purchase.GetLastPurchaseRevNum(StockNum)
        InfoAry(9) = "0"
        InfoAry(10) = CurrentUser
        InfoAry(11) = CStr(Qty)
        InfoAry(12) = CStr(UnitCost)
        InfoAry(13) = "0"
        InfoAry(14) = "Build Order # " & GlobalBuildOrderNum
        InfoAry(15) = CStr(UnitCost * Qty)
        InfoAry(16) = Purchase.GetLastVendorInternalPartNum(StockNum)
        InfoAry(17) = "0"
        InfoAry(18) = "0"
        If DropShip = True Then
            InfoAry(31) = "1"
            InfoAry(32) = GlobalDropShipAddress
        Else
            InfoAry(31) = "0"
        End If
        InfoAry(33) = VB.Format(ShipDate, ComputerDateFormat)
    End Sub

    ''' <summary>
    ''' Deletes every line of the purchase orders made from the opened build order and clears its
    ''' purchase marks, so they can be made again.
    ''' </summary>
    Private Sub DeletePurchaseOrdersCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeletePurchaseOrdersCmd.Click
        Dim BuildOrder As New BuildOrderInfo
        Dim Purchase As New PurchaseInfo
        Dim Response As MsgBoxResult
        Dim PoDs As DataSet
        Dim PoNum As String
        Dim I, J As Integer

        If PurchaseDs Is Nothing Or PurchaseOrderFrame.Visible = False Then Exit Sub
        If PurchaseDs.Tables(0).Rows.Count = 0 Then Exit Sub
        If LanguageFlag = 1 Then
            Response = MsgBox("¿Eliminar todas las órdenes de compra de la Construir Orden " & GlobalBuildOrderNum & "?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirmar")
        Else
            Response = MsgBox("OK to Delete ALL the Purchase Orders of Build Order " & GlobalBuildOrderNum & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Delete Purchase Orders")
        End If
        If Response <> MsgBoxResult.Yes Then Exit Sub
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        For I = 1 To PurchaseDs.Tables(0).Rows.Count
            PoNum = Convert.ToString(PurchaseDs.Tables(0).Rows(I - 1).Item("PONum"))
            PoDs = Purchase.GetPurchaseInfo(PoNum, "PONumShipDate", "")
            For J = 1 To PoDs.Tables("Purchase").Rows.Count
                Purchase.DeletePoLineItem(PoDs.Tables("Purchase").Rows(J - 1).Item("AutoNumber"))
            Next J
            Purchase.DeleteLastPoItemNumInfo(PoNum)
        Next I
        BuildOrder.ResetBuildOrderPurchaseCreated(GlobalBuildOrderNum)
        Cursor = System.Windows.Forms.Cursors.Default
        RefreshBuildOrder()
    End Sub

    ''' <summary>
    ''' Closes every open build order whose purchase orders have all their lines closed.
    ''' </summary>
    Private Sub CheckAllPurchaseOrdersCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckAllPurchaseOrdersCmd.Click
        Dim BuildOrder As New BuildOrderInfo
        Dim Purchase As New PurchaseInfo
        Dim OpenOnly As New CheckBox
        Dim BoDs, PoDs As DataSet
        Dim AllClosed As Boolean
        Dim Closed, I, J As Integer

        Cursor = System.Windows.Forms.Cursors.WaitCursor
        OpenOnly.Checked = True
        BoDs = BuildOrder.FillSearchInfo("'%'", "BuildOrder #", OpenOnly)
        ProgressBar1.Maximum = Math.Max(BoDs.Tables("BuildOrder").Rows.Count, 1)
        ProgressBar1.Visible = True
        For I = 1 To BoDs.Tables("BuildOrder").Rows.Count
            ProgressBar1.Value = I
            With BoDs.Tables("BuildOrder").Rows(I - 1)
                If .Item("POsCreated") = True And CheckNull(.Item("POPreFix")) = False Then
                    PoDs = Purchase.GetPurchaseReportInfo(4, 0, Today, Today, "", "", "", .Item("POPreFix") & "-", 0, "")
                    AllClosed = PoDs.Tables(0).Rows.Count > 0
                    For J = 1 To PoDs.Tables(0).Rows.Count
                        If Purchase.CheckForAllLineItemsClosed(PoDs.Tables(0).Rows(J - 1).Item("PONum")) = False Then AllClosed = False
                    Next J
                    If AllClosed Then
                        BuildOrder.MarkBuildOrderClosed(.Item("BuildOrderNum"))
                        Closed = Closed + 1
                    End If
                End If
            End With
        Next I
        ProgressBar1.Visible = False
        Cursor = System.Windows.Forms.Cursors.Default
        If LanguageFlag = 0 Then MsgBox(Closed & " Build Order(s) Closed", MsgBoxStyle.Information, "Check All Purchase Orders")
        If LanguageFlag = 1 Then MsgBox(Closed & " Construir Orden(es) Cerrado", MsgBoxStyle.Information, "Comprobar órdenes de compra")
        If BOItemDataGrid.Visible Then RefreshBuildOrder()
    End Sub

    ''' <summary>
    ''' Prints the purchase order selected in the P.O. grid.
    ''' </summary>
    Private Sub PrintPoCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPoCmd.Click
        Dim Purchase As New PurchaseInfo
        Dim PrintForm As System.Windows.Forms.Form

        If Not LoadSelectedPo() Then Exit Sub
        LoadPrintPo()
        Cursor = System.Windows.Forms.Cursors.Default
        ProgressBar1.Visible = False
        If DonationModeFlag = 1 Then
            PrintReportName = "purchrptdonation.rpt"
        Else
            PrintReportName = "purchrptsalestax.rpt"
        End If
        PrintDt = PrintPoDt
        PrintForm = New PrintPortrait
        PrintForm.Show()
    End Sub

    ''' <summary>
    ''' E-mails the purchase order selected in the P.O. grid to its supplier as a PDF.
    ''' </summary>
    Private Sub EmailPurchaseOrderCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmailPurchaseOrderCmd.Click
        Dim Msg As MsgBoxResult
        Dim Vendor As New VendorInfo
        Dim Employee As New EmployeeInfo
        Dim Purchase As New PurchaseInfo
        Dim SupplierDs As DataSet
        Dim PoNum As String
        Dim ToAddress As String = ""
        Dim FromAddress As String
        Dim FileName As String

        If Not LoadSelectedPo() Then Exit Sub
        PoNum = Convert.ToString(PoDDS.Tables("Purchase").Rows(0).Item("PONum"))
        SupplierDs = Vendor.GetSingleInfo(PoDDS.Tables("Purchase").Rows(0).Item("SupplierName"))
        If SupplierDs.Tables("Supplier").Rows.Count > 0 Then
            If CheckNull(SupplierDs.Tables("Supplier").Rows(0).Item("EmailAddress")) = False Then ToAddress = SupplierDs.Tables("Supplier").Rows(0).Item("EmailAddress")
        End If
        ToAddress = InputBox("E-mail Address", "E-mail P.O. # " & PoNum, ToAddress)
        If Len(Trim(ToAddress)) = 0 Then Exit Sub
        FromAddress = Employee.GetEmailAddress(PoDDS.Tables("Purchase").Rows(0).Item("Buyer"))
        If Len(Trim(FromAddress)) = 0 Then FromAddress = ToAddress

        Cursor = System.Windows.Forms.Cursors.WaitCursor
        EmailPurchaseOrderCmd.Enabled = False
        LoadPrintPo()
        ProgressBar1.Visible = False
        If DonationModeFlag = 1 Then
            PrintReportName = "purchrptdonation.rpt"
        Else
            PrintReportName = "purchrptsalestax.rpt"
        End If
        FileName = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "PO_" & PoNum & ".pdf")
        Try
            EmailReportPdf(PrintPoDt, FileName, FromAddress, ToAddress, EmailPurchaseSubject & " " & PoNum)
            Purchase.MarkPoEmailed(PoNum)
            EmailedTxt.Text = "Yes"
            If LanguageFlag = 0 Then Msg = MsgBox("Purchase Order Sent to " & ToAddress, MsgBoxStyle.Information, "E-mail P.O. # " & PoNum)
            If LanguageFlag = 1 Then Msg = MsgBox("Orden de compra enviada a " & ToAddress, MsgBoxStyle.Information, "E-mail P.O. # " & PoNum)
        Catch ex As Exception
            Msg = MsgBox(ex.Message, MsgBoxStyle.Critical, "E-mail P.O. # " & PoNum)
        End Try
        EmailPurchaseOrderCmd.Enabled = True
        Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Loads the lines of the P.O. selected in DBGrid1 into PoDDS, which LoadPrintPo reads.
    ''' </summary>
    Private Function LoadSelectedPo() As Boolean
        Dim Purchase As New PurchaseInfo
        If DBGrid1.Visible = False Or DBGrid1.DataSource Is Nothing Then Return False
        If DBGrid1.CurrentRowIndex = -1 Then Return False
        PoDDS = Purchase.GetPurchaseInfo(Convert.ToString(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)), "PONumShipDate", "")
        Return PoDDS.Tables("Purchase").Rows.Count > 0
    End Function

    ''' <summary>
    ''' Shows the lines of the P.O. picked in DBGrid1 in DBGrid2.
    ''' </summary>
    Private Sub DBGrid1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DBGrid1.CurrentCellChanged
        Dim Purchase As New PurchaseInfo
        If DBGrid1.CurrentRowIndex = -1 Then Exit Sub
        PurchaseDetailDs = Purchase.GetPurchaseInfo(Convert.ToString(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)), "PONumShipDate", "")
        DBGrid2.DataSource = PurchaseDetailDs.Tables("Purchase")
        PurchaseDetailsFrame.Visible = PurchaseDetailDs.Tables("Purchase").Rows.Count > 0
        If PurchaseDetailDs.Tables("Purchase").Rows.Count > 0 Then ShowPoLine(0)
    End Sub

    Private Sub DBGrid2_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DBGrid2.CurrentCellChanged
        If PurchaseDetailDs Is Nothing Then Exit Sub
        If DBGrid2.CurrentRowIndex = -1 Or DBGrid2.CurrentRowIndex >= PurchaseDetailDs.Tables("Purchase").Rows.Count Then Exit Sub
        ShowPoLine(DBGrid2.CurrentRowIndex)
    End Sub

    Private Function LineText(ByVal Row As DataRow, ByVal Col As String) As String
        If Not Row.Table.Columns.Contains(Col) Then Return ""
        If CheckNull(Row.Item(Col)) Then Return ""
        Return Convert.ToString(Row.Item(Col))
    End Function

    ''' <summary>
    ''' Shows one P.O. line of PurchaseDetailDs in the details frame.
    ''' </summary>
    Private Sub ShowPoLine(ByVal Index As Integer)
        Dim Purchase As New PurchaseInfo
        Dim Row As DataRow = PurchaseDetailDs.Tables("Purchase").Rows(Index)
        Dim TotalRecv As Integer

        StockNumLbl.Text = LineText(Row, "StockNum")
        QtyOrderedLbl.Text = LineText(Row, "Qty")
        UnitCostLbl.Text = VB.Format(Val(LineText(Row, "UnitCost")), "###,###,##0.00")
        TotalCostLbl.Text = VB.Format(Val(LineText(Row, "TotalCost")), "###,###,##0.00")
        CostCodeLbl.Text = LineText(Row, "CostCode")
        TaxabelChk.Checked = (LineText(Row, "Taxable") = "True")
        If IsDate(LineText(Row, "DateShip")) Then ShipDateTxt.Text = VB.Format(CDate(LineText(Row, "DateShip")), ComputerDateFormat) Else ShipDateTxt.Text = ""
        QtyRecv1Lbl.Text = LineText(Row, "QtyRecv1")
        QtyRecv2Lbl.Text = LineText(Row, "QtyRecv2")
        QtyRecv3Lbl.Text = LineText(Row, "QtyRecv3")
        If IsDate(LineText(Row, "DateRecv1")) Then DateRecv1lbl.Text = VB.Format(CDate(LineText(Row, "DateRecv1")), ComputerDateFormat) Else DateRecv1lbl.Text = ""
        If IsDate(LineText(Row, "DateRecv2")) Then DateRecv2Lbl.Text = VB.Format(CDate(LineText(Row, "DateRecv2")), ComputerDateFormat) Else DateRecv2Lbl.Text = ""
        If IsDate(LineText(Row, "DateRecv3")) Then DateRecv3Lbl.Text = VB.Format(CDate(LineText(Row, "DateRecv3")), ComputerDateFormat) Else DateRecv3Lbl.Text = ""
        TotalRecv = Val(QtyRecv1Lbl.Text) + Val(QtyRecv2Lbl.Text) + Val(QtyRecv3Lbl.Text)
        TotalRecvLbl.Text = CStr(TotalRecv)
        If LineText(Row, "LineItemClosed") = "True" Then LineItemClosedLbl.Text = "Yes" Else LineItemClosedLbl.Text = "No"
        InvoiceNumTxt.Text = LineText(Row, "InvoiceNum")
        TotalLineItemsCostTxt.Text = VB.Format(Purchase.GetPoTotalCost(LineText(Row, "PONum")), "###,###,##0.00")
        PictureFilename = Trim(StockNumLbl.Text)
        Image.FindImage(PictureBox1, PictureFilename)
    End Sub

    ''' <summary>
    ''' Shows the receiving history of the P.O. line shown in the details frame.
    ''' </summary>
    Private Sub DetailsCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailsCmd.Click
        Dim Purchase As New PurchaseInfo
        Dim Index As Integer
        If PurchaseDetailDs Is Nothing Then Exit Sub
        If PurchaseDetailDs.Tables("Purchase").Rows.Count = 0 Then Exit Sub
        Index = Math.Max(DBGrid2.CurrentRowIndex, 0)
        MsgBox(Purchase.GetPurchaseReceiveDetails(PurchaseDetailDs.Tables("Purchase").Rows(Index).Item("AutoNumber")), MsgBoxStyle.Information, "P.O. # " & LineText(PurchaseDetailDs.Tables("Purchase").Rows(Index), "PONum"))
    End Sub

    ''' <summary>
    ''' Loads the opened build order again after its purchase orders changed.
    ''' </summary>
    Private Sub RefreshBuildOrder()
        Dim BuildOrder As New BuildOrderInfo
        BOAssyKeySearch = "'" & Replace(GlobalBuildOrderNum, "'", "''") & "'"
        SearchBODS = BuildOrder.FillSearchInfo(BOAssyKeySearch, "BuildOrder #", OnlyOpenBOChk)
        If SearchBODS.Tables("BuildOrder").Rows.Count = 0 Then Exit Sub
        DisplayBuildOrderInfo_1()
        OpenBuildOrder()
    End Sub

#End Region

End Class
