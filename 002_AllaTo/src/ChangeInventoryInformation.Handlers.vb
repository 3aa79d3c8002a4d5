Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
' MakeChangeCmd's handler, which no piece of the first commit holds: it applies the edit that
' EditCmd opened through the Change...Table methods of ChangeInventoryInformation.TableChangesAndDisplay.vb.
Partial Friend Class ChangeInventoryInformation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stock # and Manf Part # changes go through every table that holds the number; the other
    ''' fields change on the part's inventory record (and on purchases and sales where they are
    ''' copied). The part is then shown again and the search state put back.
    ''' </summary>
    Private Sub MakeChangeCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MakeChangeCmd.Click
        Dim MyInv As New VIC.InventoryInfo
        Dim Response As MsgBoxResult
        Dim OldNum As String = ""
        Dim NewNum As String = ""
        Dim WhatNum As String = ""
        Dim StockNum As String
        Dim NumericOnly As Boolean

        ' EditCmd is hidden only while an edit is open.
        If EditCmd.Visible Then Exit Sub
        StockNum = StockNumLbl.Text
        NewNum = Trim(ChangeTxt.Text)
        If CngStockNumOpt.Checked Then WhatNum = "StockNum" : OldNum = StockNumLbl.Text
        If CngManfPartNumOpt.Checked Then WhatNum = "ManfPartNum" : OldNum = ManfPartNumLbl.Text
        If CngPartDateCodeOpt.Checked Then WhatNum = "PartDateCode" : OldNum = DateCodeLbl.Text
        If CycleCountCodeOpt.Checked Then WhatNum = "CycleCountCode" : OldNum = CycleCountCodeLbl.Text
        If CngManfNameOpt.Checked Then WhatNum = "ManfName" : OldNum = ManfNameLbl.Text
        If CngPartDescriptionOpt.Checked Then WhatNum = "PartDescription" : OldNum = PartDescriptionLbl.Text
        If CngBinLocationOpt.Checked Then WhatNum = "BinLocation" : OldNum = BinLocationLbl.Text
        If CngCategoryOpt.Checked Then WhatNum = "Category" : OldNum = CategoryLbl.Text : NewNum = Trim(CategoryCmb.Text)
        If CngSubCategorgOpt.Checked Then WhatNum = "SubCategory" : OldNum = SubCategoryLbl.Text : NewNum = Trim(SubCategoryCmb.Text)
        If CngReOrderPointOpt.Checked Then WhatNum = "ReOrderQty" : OldNum = ReOrderPointLbl.Text : NumericOnly = True
        If CngUsageLocationOpt.Checked Then WhatNum = "UsageLocation" : OldNum = UsageLocationLbl.Text
        If CngMaxQtyOpt.Checked Then WhatNum = "MaxQty" : OldNum = MaxQtyLbl.Text : NumericOnly = True
        If CngProductRootIdOpt.Checked Then WhatNum = "ProductRootNum" : OldNum = ProductRootIdLbl.Text
        If CngSellPriceOpt.Checked Then WhatNum = "SellPrice" : OldNum = SellPriceLbl.Text : NumericOnly = True
        If CngExtDescriptionOpt.Checked Then WhatNum = "ExtenedDescription" : OldNum = ExtenedDescriptiontTxt.Text
        If CngSizeOpt.Checked Then WhatNum = "ItemSize" : OldNum = SizeLbl.Text
        If CngColorOpt.Checked Then WhatNum = "ItemColor" : OldNum = ColorLbl.Text
        If CngStyleOpt.Checked Then WhatNum = "ItemStyle" : OldNum = StyleLbl.Text
        If WhatNum = "" Or NewNum = Trim(OldNum) Then Exit Sub

        If NumericOnly And Not IsNumeric(NewNum) And Len(NewNum) > 0 Then
            If GlobalS.LanguageFlag = 0 Then Response = MsgBox("Please Enter a Number", MsgBoxStyle.Critical, "Information Required")
            If GlobalS.LanguageFlag = 1 Then Response = MsgBox("Por favor, introduzca un número", MsgBoxStyle.Critical, "Información requirió")
            ChangeTxt.Focus()
            Exit Sub
        End If
        If WhatNum = "StockNum" Or WhatNum = "ManfPartNum" Then
            If Len(NewNum) = 0 Then
                If GlobalS.LanguageFlag = 0 Then Response = MsgBox("Please Enter the New Number", MsgBoxStyle.Critical, "Information Required")
                If GlobalS.LanguageFlag = 1 Then Response = MsgBox("Por favor, introduzca el nuevo número", MsgBoxStyle.Critical, "Información requirió")
                ChangeTxt.Focus()
                Exit Sub
            End If
            ' A number already in inventory would merge two parts.
            If (WhatNum = "StockNum" AndAlso MyInv.GetInfo(NewNum).Tables("Inventory").Rows.Count > 0) Or _
               (WhatNum = "ManfPartNum" AndAlso MyInv.GetInventoryManfPartNumInfo(NewNum).Tables("Inventory").Rows.Count > 0) Then
                If GlobalS.LanguageFlag = 0 Then Response = MsgBox("The Number Already Exists in Inventory", MsgBoxStyle.Critical, "Please Select a Different Number")
                If GlobalS.LanguageFlag = 1 Then Response = MsgBox("El Número Ya existe En Inventario", MsgBoxStyle.Critical, "Por favor, seleccione un número diferente")
                ChangeTxt.Focus()
                Exit Sub
            End If
        End If
        If GlobalS.LanguageFlag = 1 Then
            Response = MsgBox("¿Cambiar " & OldNum & " a " & NewNum & " ?", MsgBoxStyle.YesNo, "Cambiar Información")
        Else
            Response = MsgBox("Change " & OldNum & " To " & NewNum & " ?", MsgBoxStyle.YesNo, "Change Information")
        End If
        If Response <> MsgBoxResult.Yes Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        If WhatNum = "StockNum" Or WhatNum = "ManfPartNum" Then
            ChangeInventoryTableNum(OldNum, NewNum, WhatNum)
            ChangeBackOrderTableNum(OldNum, NewNum, WhatNum)
            ChangeInvUpdateTableNum(OldNum, NewNum, WhatNum)
            ChangeOrdersFromStockRoomTableNum(OldNum, NewNum, WhatNum)
            ChangePackingListTableNum(OldNum, NewNum, WhatNum)
            ChangeDrawingTableNum(OldNum, NewNum, WhatNum)
            ChangePlanPartsTableNum1(OldNum, NewNum, WhatNum)
            ChangePlanShortageTableNum(OldNum, NewNum, WhatNum)
            ChangeAssemblyMasterTableNum1(OldNum, NewNum, WhatNum)
            ChangeReleasedAssemblyMasterTableNum1(OldNum, NewNum, WhatNum)
            ChangeECOChangeItemsTableNum1(OldNum, NewNum, WhatNum)
            ChangeWorkOrderShortPartsTableNum1(OldNum, NewNum, WhatNum)
            ChangeWipUsedInfoTableNum(OldNum, NewNum, WhatNum)
            ChangeBuildOrderItemsTableNum(OldNum, NewNum, WhatNum)
            ChangeBuildOrderAssyNum(OldNum, NewNum, WhatNum)
            ChangeBuildChildPartNum(OldNum, NewNum, WhatNum)
            ChangeWorkOrderItemsTableNum(OldNum, NewNum, WhatNum)
            ChangeWorkOrderTableNum1(OldNum, NewNum, WhatNum)
            ChangePurchaseTableNum(OldNum, NewNum, WhatNum)
            ChangeRequisitionTableNum(OldNum, NewNum, WhatNum)
            ChangeSalesTableNum(OldNum, NewNum, WhatNum)
            ChangeSecondSourceTableNum(OldNum, NewNum, WhatNum)
            ChangeSerialNumbersTableNum(OldNum, NewNum, WhatNum)
            ChangeShoppingCartTableNum(OldNum, NewNum, WhatNum)
            ChangeShoppingCartOrdersTableNum(OldNum, NewNum, WhatNum)
            If WhatNum = "StockNum" Then StockNum = NewNum
        ElseIf WhatNum = "ExtenedDescription" And Len(Trim(ProductRootIdLbl.Text)) > 0 Then
            ' Parts that share a product root share the extended description.
            ChangeInventoryTableExtDescription(OldNum, NewNum, StockNum, WhatNum)
        Else
            ChangeInventoryTableOther(OldNum, NewNum, StockNum, WhatNum, WarehouseCmb.Text)
            If WhatNum = "PartDescription" Or WhatNum = "PartDateCode" Or WhatNum = "ManfName" Then
                ChangePurchaseTableOther(OldNum, NewNum, StockNum, WhatNum, WarehouseCmb.Text)
            End If
            If WhatNum = "PartDescription" Or WhatNum = "PartDateCode" Then
                ChangeSalesTableOther(OldNum, NewNum, StockNum, WhatNum)
            End If
            If WhatNum = "PartDescription" Then
                ChangeBuildOrderItemsTableNum1(OldNum, NewNum, WhatNum)
                ChangeWorkOrderItemsTableNum1(OldNum, NewNum, WhatNum)
            End If
        End If
        Me.Cursor = Cursors.Default

        CancelCmd_Click(CancelCmd, New System.EventArgs())
        PoNumLst.DisplayMember = "PONum"
        DisplayStockScreen(MyInv.GetSingleInfo(StockNum, "Stock #", PoNumLst))
        ChangingWhereLbl.Text = IIf(GlobalS.LanguageFlag = 1, "Cambio Completo", "Change Complete")
    End Sub
End Class
