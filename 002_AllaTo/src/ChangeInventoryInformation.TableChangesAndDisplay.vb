' Pushes a changed stock number, manufacturer part number, description or other field value out to
' many data areas, and shows one inventory record on the form. Each Change method creates a new
' data object from the PRIDANIA namespace and passes it the old value, the new value and a
' selector string, WhatNum. It then writes a progress text to ChangingWhereLbl and repaints that
' label at once. Several methods act only when WhatNum equals one particular string.
' DisplayStockScreen fills the labels from the record and ClearForm empties them. The option
' handlers prepare the edit controls only while EditCmd is hidden.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports AllaTo.PRIDANIA

Partial Friend Class ChangeInventoryInformation
    Inherits System.Windows.Forms.Form
#Region "Upgrade Support "
	''' <summary>
	''' Returns the shared default form and creates a new one when none exists or the stored one was
	''' disposed, so callers always receive a live instance. m_InitializingDefInstance is raised
	''' only while that constructor runs. The setter replaces the stored instance directly.
	''' </summary>
	Public Shared Property DefInstance() As ChangeInventoryInformation
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New ChangeInventoryInformation
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	''' <summary>
	''' The option handlers read this flag through DefInstance, so CheckedChanged events raised
	''' while the form is being set up are ignored.
	''' </summary>
	Public Property IsInitializing() As Boolean
		Get
			Return m_IsInitializing
		End Get
		Set (ByVal Value As Boolean)
			m_IsInitializing = Value
		End Set
	End Property
	
#End Region

    ''' <summary>
    ''' WhatNum names which field OldNum and NewNum belong to, and it is forwarded unchanged. The
    ''' label is set after the data call returns, so it names the area just processed. Refresh
    ''' repaints it at once, because a caller running many of these calls in a row would otherwise
    ''' block painting until all of them finish.
    ''' </summary>
    Public Sub ChangeInventoryTableNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
        Dim DBInventoryInfo As New AllaTo.PRIDANIA.InventoryInfo

        DBInventoryInfo.ChangeInventoryStockNum_ManfPartNum(OldNum, NewNum, WhatNum)
        ChangingWhereLbl.Text = "Searching Inventory " + WhatNum
        ChangingWhereLbl.Refresh()

    End Sub

    ''' <summary>
    ''' Same pattern as ChangeInventoryTableNum, run against back order data.
    ''' </summary>
    Public Sub ChangeBackOrderTableNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
        Dim DBInventoryInfo As New AllaTo.PRIDANIA.BackOrderInfo

        DBInventoryInfo.ChangeBackOrderStockNum_ManfPartNum(OldNum, NewNum, WhatNum)
        ChangingWhereLbl.Text = "Searching Back Order " + WhatNum
        ChangingWhereLbl.Refresh()

    End Sub

    ''' <summary>
    ''' The data call takes StockNum first and then the old and new values, which is not this
    ''' method's own parameter order. ProductRootIdLbl.Text is sent too. DisplayStockScreen fills
    ''' that label only when WebShoppingCartFlag is 1; otherwise it holds whatever ClearForm or an
    ''' earlier record left there.
    ''' </summary>
    Public Sub ChangeInventoryTableExtDescription(ByVal OldNum As String, ByVal NewNum As String, ByVal StockNum As String, ByVal WhatNum As String)
        Dim DBInventoryInfo As New AllaTo.PRIDANIA.InventoryInfo

        DBInventoryInfo.ChangeInventoryTableExtDescription(StockNum, OldNum, NewNum, WhatNum, ProductRootIdLbl.Text)
        ChangingWhereLbl.Text = "Searching Inventory Ext Description " + WhatNum
        ChangingWhereLbl.Refresh()

    End Sub

    ''' <summary>
    ''' As with the extended description, StockNum leads the data call's arguments, and WareHouseNum
    ''' is added last.
    ''' </summary>
    Public Sub ChangeInventoryTableOther(ByVal OldNum As String, ByVal NewNum As String, ByVal StockNum As String, ByVal WhatNum As String, _
   ByVal WareHouseNum As String)
        Dim DBInventoryInfo As New AllaTo.PRIDANIA.InventoryInfo

        DBInventoryInfo.ChangeInventoryOtherInfo(StockNum, OldNum, NewNum, WhatNum, WareHouseNum)
        ChangingWhereLbl.Text = "Searching Inventory Other " + WhatNum
        ChangingWhereLbl.Refresh()

    End Sub

    ''' <summary>
    ''' No WhatNum filter: the update call runs for any selector value.
    ''' </summary>
    Public Sub ChangeInvUpdateTableNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
        Dim DBInventoryInfo As New AllaTo.PRIDANIA.InventoryInfo


        DBInventoryInfo.ChangeInventoryUpdateInfo(OldNum, NewNum, WhatNum)
        ChangingWhereLbl.Text = "Searching Update " + WhatNum
        ChangingWhereLbl.Refresh()
    End Sub
    ''' <summary>
    ''' Same unfiltered pattern, run against stockroom order data.
    ''' </summary>
    Public Sub ChangeOrdersFromStockRoomTableNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
        Dim DBInventoryInfo As New AllaTo.PRIDANIA.InventoryInfo


        DBInventoryInfo.ChangeStockRoomOrdersInfo(OldNum, NewNum, WhatNum)
        ChangingWhereLbl.Text = "Searching Stockroom Orders " + WhatNum
        ChangingWhereLbl.Refresh()
    End Sub

    ''' <summary>
    ''' Same unfiltered pattern, using the packing list data object.
    ''' </summary>
    Public Sub ChangePackingListTableNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
        Dim DBPackingListInfo As New AllaTo.PRIDANIA.PackingListInfo

        DBPackingListInfo.ChangeStockNum_ManfPartNum(OldNum, NewNum, WhatNum)
        ChangingWhereLbl.Text = "Searching Packing List " + WhatNum
        ChangingWhereLbl.Refresh()

    End Sub

    ''' <summary>
    ''' Acts only when WhatNum is exactly "StockNum". For any other selector, such as "ManfPartNum",
    ''' nothing is changed and the label keeps its previous text.
    ''' </summary>
    Public Sub ChangeDrawingTableNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
        Dim DBDrawingInfo As New AllaTo.PRIDANIA.DrawingInfo

        Select Case WhatNum
            Case "StockNum"
                DBDrawingInfo.ChangeStockNum(OldNum, NewNum, WhatNum)
                ChangingWhereLbl.Text = "Searching Drawing " + WhatNum
                ChangingWhereLbl.Refresh()
        End Select

    End Sub

    ''' <summary>
    ''' Filtered to "StockNum" like the drawing change, but it updates child part numbers in plan
    ''' data.
    ''' </summary>
    Public Sub ChangePlanPartsTableNum1(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
        Dim DBPlanInfo As New AllaTo.PRIDANIA.PlanInfo

        Select Case WhatNum
            Case "StockNum"
                DBPlanInfo.ChangeChildPartNum(OldNum, NewNum, WhatNum)
                ChangingWhereLbl.Text = "Searching Plan " + WhatNum
                ChangingWhereLbl.Refresh()
        End Select

    End Sub

    ''' <summary>
    ''' Unlike ChangePlanPartsTableNum1 this has no filter and runs for every WhatNum, yet it writes
    ''' the same "Searching Plan" label text.
    ''' </summary>
    Public Sub ChangePlanShortageTableNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
        Dim DBPlanInfo As New AllaTo.PRIDANIA.PlanInfo

        DBPlanInfo.ChangePlanShortagePartNum(OldNum, NewNum, WhatNum)
        ChangingWhereLbl.Text = "Searching Plan " + WhatNum
        ChangingWhereLbl.Refresh()


    End Sub
    ''' <summary>
    ''' Runs only for "StockNum" and updates child part numbers in assembly master data.
    ''' </summary>
    Public Sub ChangeAssemblyMasterTableNum1(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
        Dim DBAssemblyInfo As New AllaTo.PRIDANIA.AssemblyInfo

        Select Case WhatNum
            Case "StockNum"
                DBAssemblyInfo.ChangeAssemblyMasterChildPartNum(OldNum, NewNum, WhatNum)
                ChangingWhereLbl.Text = "Searching Assembly " + WhatNum
                ChangingWhereLbl.Refresh()
        End Select

    End Sub

    ''' <summary>
    ''' Same as the assembly master change, but it calls the released-assembly method and shows its
    ''' own label.
    ''' </summary>
    Public Sub ChangeReleasedAssemblyMasterTableNum1(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
        Dim DBAssemblyInfo As New AllaTo.PRIDANIA.AssemblyInfo

        Select Case WhatNum
            Case "StockNum"
                DBAssemblyInfo.ChangeReleasedAssemblyMasterChildPartNum(OldNum, NewNum, WhatNum)
                ChangingWhereLbl.Text = "Searching Released Assembly " + WhatNum
                ChangingWhereLbl.Refresh()
        End Select

    End Sub

    ''' <summary>
    ''' Runs only for "StockNum" and changes the stock number in E.C.O. change items.
    ''' </summary>
    Public Sub ChangeECOChangeItemsTableNum1(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
        Dim DBECOInfo As New AllaTo.PRIDANIA.ECOInfo

        Select Case WhatNum
            Case "StockNum"
                DBECOInfo.ChangeECOChangeItemsStockNum(OldNum, NewNum, WhatNum)
                ChangingWhereLbl.Text = "Searching E.C.O. " + WhatNum
                ChangingWhereLbl.Refresh()
        End Select

    End Sub
    ''' <summary>
    ''' Runs only for "StockNum" and updates child part numbers in work order short parts.
    ''' </summary>
    Public Sub ChangeWorkOrderShortPartsTableNum1(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
        Dim DBWorkOrderInfo As New AllaTo.PRIDANIA.WorkOrderInfo

        Select Case WhatNum
            Case "StockNum"
                DBWorkOrderInfo.ChangeWorkOrderShortPartsChildPartNum(OldNum, NewNum, WhatNum)
                ChangingWhereLbl.Text = "Searching Work Order ShortParts " + WhatNum
                ChangingWhereLbl.Refresh()
        End Select

    End Sub
    ''' <summary>
    ''' Runs only for "StockNum" and updates child part numbers in WIP used data.
    ''' </summary>
    Public Sub ChangeWipUsedInfoTableNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
        Dim DBWorkOrderInfo As New AllaTo.PRIDANIA.WorkOrderInfo

        Select Case WhatNum
            Case "StockNum"
                DBWorkOrderInfo.ChangeWipUsedChildPartNum(OldNum, NewNum, WhatNum)
                ChangingWhereLbl.Text = "Searching WipUsed " + WhatNum
                ChangingWhereLbl.Refresh()
        End Select

    End Sub
    ''' <summary>
    ''' Runs only for "StockNum". It shares its data call with ChangeBuildOrderItemsTableNum1, which
    ''' runs only for "PartDescription", so each one does nothing for the other's selector.
    ''' </summary>
    Public Sub ChangeBuildOrderItemsTableNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
        Dim DBBuildOrderInfo As New AllaTo.PRIDANIA.BuildOrderInfo

        Select Case WhatNum
            Case "StockNum"
                DBBuildOrderInfo.ChangeBuildItemsAssemblyNum(OldNum, NewNum, WhatNum)
                ChangingWhereLbl.Text = "Searching Build Order " + WhatNum
                ChangingWhereLbl.Refresh()
        End Select


    End Sub
    ''' <summary>
    ''' WhatNum only decides whether the call runs. It is not forwarded, so the data call receives
    ''' just the old and new values.
    ''' </summary>
    Public Sub ChangeBuildOrderAssyNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
        Dim DBBuildOrderInfo As New AllaTo.PRIDANIA.BuildOrderInfo

        Select Case WhatNum
            Case "StockNum"
                DBBuildOrderInfo.ChangeBuildOrderAssyNum(OldNum, NewNum)
                ChangingWhereLbl.Text = "Searching Build Order " + WhatNum
                ChangingWhereLbl.Refresh()
        End Select

    End Sub
    ''' <summary>
    ''' Same shape as ChangeBuildOrderAssyNum: the call runs only for "StockNum", and WhatNum is not
    ''' passed on.
    ''' </summary>
    Public Sub ChangeBuildChildPartNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
        Dim DBBuildOrderInfo As New AllaTo.PRIDANIA.BuildOrderInfo

        Select Case WhatNum
            Case "StockNum"
                DBBuildOrderInfo.ChangeBuildChildPartNum(OldNum, NewNum)
                ChangingWhereLbl.Text = "Searching Build Order " + WhatNum
                ChangingWhereLbl.Refresh()
        End Select

    End Sub
    ''' <summary>
    ''' This is the "PartDescription" counterpart of ChangeBuildOrderItemsTableNum and forwards
    ''' WhatNum to the same build items call. That call therefore receives "PartDescription" as its
    ''' selector here.
    ''' </summary>
    Public Sub ChangeBuildOrderItemsTableNum1(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
        Dim DBBuildOrderInfo As New AllaTo.PRIDANIA.BuildOrderInfo

        Select Case WhatNum
            Case "PartDescription"
                DBBuildOrderInfo.ChangeBuildItemsAssemblyNum(OldNum, NewNum, WhatNum)
                ChangingWhereLbl.Text = "Searching Build Order " + WhatNum
                ChangingWhereLbl.Refresh()
        End Select


    End Sub

    ''' <summary>
    ''' Runs only for "StockNum" and forwards WhatNum to ChangeWorkItemsInfo.
    ''' ChangeWorkOrderItemsTableNum1 covers the "PartDescription" case with the same call.
    ''' </summary>
    Public Sub ChangeWorkOrderItemsTableNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
        Dim DBWorkOrderInfo As New AllaTo.PRIDANIA.WorkOrderInfo

        Select Case WhatNum
            Case "StockNum"
                DBWorkOrderInfo.ChangeWorkItemsInfo(OldNum, NewNum, WhatNum)
                ChangingWhereLbl.Text = "Searching Work Order " + WhatNum
                ChangingWhereLbl.Refresh()
        End Select

    End Sub
    ''' <summary>
    ''' This is the "PartDescription" counterpart of ChangeWorkOrderItemsTableNum.
    ''' </summary>
    Public Sub ChangeWorkOrderItemsTableNum1(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
        Dim DBWorkOrderInfo As New AllaTo.PRIDANIA.WorkOrderInfo

        Select Case WhatNum
            Case "PartDescription"
                DBWorkOrderInfo.ChangeWorkItemsInfo(OldNum, NewNum, WhatNum)
                ChangingWhereLbl.Text = "Searching Work Order " + WhatNum
                ChangingWhereLbl.Refresh()
        End Select

    End Sub


    ''' <summary>
    ''' Runs only for "StockNum" and updates work order child part numbers through a different call
    ''' from the items methods above.
    ''' </summary>
    Public Sub ChangeWorkOrderTableNum1(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
        Dim DBWorkOrderInfo As New AllaTo.PRIDANIA.WorkOrderInfo

        Select Case WhatNum
            Case "StockNum"
                DBWorkOrderInfo.ChangeWorkChildPartNum(OldNum, NewNum, WhatNum)
                ChangingWhereLbl.Text = "Searching Work Order " + WhatNum
                ChangingWhereLbl.Refresh()
        End Select

    End Sub

    ''' <summary>
    ''' Unfiltered, so the purchase call runs for every WhatNum.
    ''' </summary>
    Public Sub ChangePurchaseTableNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
        Dim DBPurchaseInfo As New AllaTo.PRIDANIA.PurchaseInfo

        DBPurchaseInfo.ChangePurchaseStockNum_ManfPartNum(OldNum, NewNum, WhatNum)
        ChangingWhereLbl.Text = "Searching Purchase " + WhatNum
        ChangingWhereLbl.Refresh()

    End Sub

    ''' <summary>
    ''' Here StockNum is passed third, after the old and new values. The inventory counterpart
    ''' passes it first, so check the order when editing either method.
    ''' </summary>
    Public Sub ChangePurchaseTableOther(ByVal OldNum As String, ByVal NewNum As String, ByVal StockNum As String, ByVal WhatNum As String, _
  ByVal WareHouseNum As String)
        Dim DBPurchaseInfo As New AllaTo.PRIDANIA.PurchaseInfo

        DBPurchaseInfo.ChangePurchaseOtherInfo(OldNum, NewNum, StockNum, WhatNum, WareHouseNum)
        ChangingWhereLbl.Text = "Searching Purchase Other " + WhatNum
        ChangingWhereLbl.Refresh()

    End Sub

    ''' <summary>
    ''' Unfiltered requisition change for every WhatNum.
    ''' </summary>
    Public Sub ChangeRequisitionTableNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
        Dim DBRequisitionInfo As New AllaTo.PRIDANIA.RequisitionInfo

        DBRequisitionInfo.ChangeRequisitionStockNum_ManfPartNum(OldNum, NewNum, WhatNum)
        ChangingWhereLbl.Text = "Searching Requisition " + WhatNum
        ChangingWhereLbl.Refresh()

    End Sub

    ''' <summary>
    ''' Unfiltered sales change for every WhatNum.
    ''' </summary>
    Public Sub ChangeSalesTableNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
        Dim DBSalesInfo As New AllaTo.PRIDANIA.SalesInfo

        DBSalesInfo.ChangeSalesStockNum_ManfPartNum(OldNum, NewNum, WhatNum)
        ChangingWhereLbl.Text = "Searching Salse " + WhatNum
        ChangingWhereLbl.Refresh()

    End Sub

    ''' <summary>
    ''' Passes StockNum third, as the purchase version does, but sends no warehouse argument.
    ''' </summary>
    Public Sub ChangeSalesTableOther(ByVal OldNum As String, ByVal NewNum As String, ByVal StockNum As String, ByVal WhatNum As String)
        Dim DBSalesInfo As New AllaTo.PRIDANIA.SalesInfo

        DBSalesInfo.ChangeSalesOtherInfo(OldNum, NewNum, StockNum, WhatNum)
        ChangingWhereLbl.Text = "Searching Sales Other " + WhatNum
        ChangingWhereLbl.Refresh()

    End Sub

    ''' <summary>
    ''' Unfiltered second source change for every WhatNum.
    ''' </summary>
    Public Sub ChangeSecondSourceTableNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
        Dim DBSecondSourceInfo As New AllaTo.PRIDANIA.SecondSourceInfo

        DBSecondSourceInfo.ChangeSecondSourceStockNum_ManfPartNum(OldNum, NewNum, WhatNum)
        ChangingWhereLbl.Text = "Searching Second Source " + WhatNum
        ChangingWhereLbl.Refresh()

    End Sub

    ''' <summary>
    ''' Unfiltered serial number change for every WhatNum.
    ''' </summary>
    Public Sub ChangeSerialNumbersTableNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
        Dim DBSerialNumberInfo As New AllaTo.PRIDANIA.SerialNumberInfo

        DBSerialNumberInfo.ChangeSerialNumberStockNum_ManfPartNum(OldNum, NewNum, WhatNum)
        ChangingWhereLbl.Text = "Searching Serial Number " + WhatNum
        ChangingWhereLbl.Refresh()

    End Sub


    ''' <summary>
    ''' Unfiltered shopping cart change that uses the combined stock number and manufacturer part
    ''' number call.
    ''' </summary>
    Public Sub ChangeShoppingCartTableNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
        Dim DBShoppingCartInfo As New AllaTo.PRIDANIA.ShoppingCartInfo

        DBShoppingCartInfo.ChangeShoppingCartStockNum_ManfPartNum(OldNum, NewNum, WhatNum)
        ChangingWhereLbl.Text = "Searching Shopping Cart " + WhatNum
        ChangingWhereLbl.Refresh()

    End Sub

    ''' <summary>
    ''' Runs only for "ManfPartNum", the opposite of most filtered methods here, which accept only
    ''' "StockNum".
    ''' </summary>
    Public Sub ChangeShoppingCartOrdersTableNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
        Dim DBShoppingCart As New AllaTo.PRIDANIA.ShoppingCartInfo

        Select Case WhatNum
            Case "ManfPartNum"
                DBShoppingCart.ChangeShoppingCartManfPartNum(OldNum, NewNum, WhatNum)
                ChangingWhereLbl.Text = "Searching Shopping " + WhatNum
                ChangingWhereLbl.Refresh()
        End Select
    End Sub

    ''' <summary>
    ''' Blanks every record label and the extended description. It also hides the part frame, the
    ''' picture and the edit controls. ShoppingCartFrame and NeedToClearFlag are left as they are.
    ''' </summary>
    Public Sub ClearForm()

        StockNumLbl.Text = ""
        ManfPartNumLbl.Text = ""
        DateCodeLbl.Text = ""
        CycleCountCodeLbl.Text = ""
        ManfNameLbl.Text = ""
        PartDescriptionLbl.Text = ""
        BinLocationLbl.Text = ""
        CategoryLbl.Text = ""
        SubCategoryLbl.Text = ""
        ReOrderPointLbl.Text = ""
        MaxQtyLbl.Text = ""
        UsageLocationLbl.Text = ""
        PartInfoFrame.Visible = False
        Picture1.Visible = False
        NewNumLbl.Visible = False
        ChangeTxt.Visible = False
        CategoryCmb.Visible = False
        SubCategoryCmb.Visible = False
        ProductRootIdLbl.Text = ""
        SellPriceLbl.Text = ""
        ExtenedDescriptiontTxt.Text = ""
        SizeLbl.Text = ""
        ColorLbl.Text = ""
        StyleLbl.Text = ""
        ChangingWhereLbl.Text = ""

    End Sub


    ''' <summary>
    ''' Reads only row 0 of the table named "Inventory", and any further rows are ignored. That
    ''' table must exist in the DataSet, because it is looked up by name with no check.
    ''' </summary>
    Public Sub DisplayStockScreen(ByVal DS As DataSet)

        ' When the table has no rows, the form is cleared and PartInfoFrame stays hidden.
        If DS.Tables("Inventory").Rows.Count = 0 Then
            ClearForm()
            Exit Sub
        End If

        ' CheckNull guards each column before its value is assigned. With Option Strict Off, the
        ' value is converted implicitly from Object to String on assignment.
        If CheckNull(DS.Tables("Inventory").Rows(0).Item("StockNum")) = False Then
            StockNumLbl.Text = DS.Tables("Inventory").Rows(0).Item("StockNum")
        Else
            StockNumLbl.Text = ""
        End If

        If CheckNull(DS.Tables("Inventory").Rows(0).Item("ManfPartNum")) = False Then
            ManfPartNumLbl.Text = DS.Tables("Inventory").Rows(0).Item("ManfPartNum")
        Else
            ManfPartNumLbl.Text = ""
        End If


        If CheckNull(DS.Tables("Inventory").Rows(0).Item("PartDateCode")) = False Then
            DateCodeLbl.Text = DS.Tables("Inventory").Rows(0).Item("PartDateCode")
        Else
            DateCodeLbl.Text = ""
        End If

        If CheckNull(DS.Tables("Inventory").Rows(0).Item("CycleCountCode")) = False Then
            CycleCountCodeLbl.Text = DS.Tables("Inventory").Rows(0).Item("CycleCountCode")
        Else
            CycleCountCodeLbl.Text = ""
        End If


        If CheckNull(DS.Tables("Inventory").Rows(0).Item("ManfName")) = False Then
            ManfNameLbl.Text = DS.Tables("Inventory").Rows(0).Item("ManfName")
        Else
            ManfNameLbl.Text = ""
        End If

        If CheckNull(DS.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
            PartDescriptionLbl.Text = DS.Tables("Inventory").Rows(0).Item("PartDescription")
        Else
            PartDescriptionLbl.Text = ""
        End If

        ' In multi-warehouse mode, the column name is built from the warehouse combo text. For
        ' example, "W2" reads column "W2BinLocation". That column must exist in the table or the
        ' Item lookup fails.
        If MultiWarehouseFlag = 1 Then
            If CheckNull((DS.Tables("Inventory").Rows(0).Item(WarehouseCmb.Text + "BinLocation"))) = False Then
                BinLocationLbl.Text = DS.Tables("Inventory").Rows(0).Item(WarehouseCmb.Text + "BinLocation")
            Else
                BinLocationLbl.Text = ""
            End If
        Else
            If CheckNull(DS.Tables("Inventory").Rows(0).Item("BinLocation")) = False Then
                BinLocationLbl.Text = DS.Tables("Inventory").Rows(0).Item("BinLocation")
            Else
                BinLocationLbl.Text = ""
            End If
        End If

        If CheckNull(DS.Tables("Inventory").Rows(0).Item("Category")) = False Then
            CategoryLbl.Text = DS.Tables("Inventory").Rows(0).Item("Category")
        Else
            CategoryLbl.Text = ""
        End If

        If CheckNull(DS.Tables("Inventory").Rows(0).Item("SubCategory")) = False Then
            SubCategoryLbl.Text = DS.Tables("Inventory").Rows(0).Item("SubCategory")
        Else
            SubCategoryLbl.Text = ""
        End If

        If MultiWarehouseFlag = 1 Then
            If CheckNull(DS.Tables("Inventory").Rows(0).Item(WarehouseCmb.Text + "ReOrderQty")) = False Then
                ' The format has no decimals or grouping. The final 0 forces at least one digit,
                ' so 250 shows as "250" and 0 shows as "0", not as an empty string.
                ReOrderPointLbl.Text = VB6.Format(DS.Tables("Inventory").Rows(0).Item(WarehouseCmb.Text + "ReOrderQty"), "###########0")
            Else
                ReOrderPointLbl.Text = ""
            End If
        Else
            If CheckNull(DS.Tables("Inventory").Rows(0).Item("ReOrderQty")) = False Then
                ReOrderPointLbl.Text = VB6.Format(DS.Tables("Inventory").Rows(0).Item("ReOrderQty"), "###########0")
            Else
                ReOrderPointLbl.Text = ""
            End If
        End If

        ' MaxQty is filled only in multi-warehouse mode. Otherwise MaxQtyLbl keeps whatever text
        ' it already held.
        If MultiWarehouseFlag = 1 Then
            If CheckNull(DS.Tables("Inventory").Rows(0).Item(WarehouseCmb.Text + "MaxQty")) = False Then
                MaxQtyLbl.Text = VB6.Format(DS.Tables("Inventory").Rows(0).Item(WarehouseCmb.Text + "MaxQty"), "###########0")
            Else
                MaxQtyLbl.Text = ""
            End If
        End If

        If CheckNull(DS.Tables("Inventory").Rows(0).Item("UsageLocation")) = False Then
            UsageLocationLbl.Text = DS.Tables("Inventory").Rows(0).Item("UsageLocation")
        Else
            UsageLocationLbl.Text = ""
        End If

        ' Product root, extended description, size, color and style are read only when
        ' WebShoppingCartFlag is 1, and the shopping cart frame is shown only in that case.
        If WebShoppingCartFlag = 1 Then
            If CheckNull(DS.Tables("Inventory").Rows(0).Item("ProductRootNum")) = False Then
                ProductRootIdLbl.Text = DS.Tables("Inventory").Rows(0).Item("ProductRootNum")
            Else
                ProductRootIdLbl.Text = ""
            End If

            If CheckNull(DS.Tables("Inventory").Rows(0).Item("ExtenedDescription")) = False Then
                ExtenedDescriptiontTxt.Text = DS.Tables("Inventory").Rows(0).Item("ExtenedDescription")
            Else
                ExtenedDescriptiontTxt.Text = ""
            End If


            If CheckNull(DS.Tables("Inventory").Rows(0).Item("ItemSize")) = False Then
                SizeLbl.Text = DS.Tables("Inventory").Rows(0).Item("ItemSize")
            Else
                SizeLbl.Text = ""
            End If
            If CheckNull(DS.Tables("Inventory").Rows(0).Item("ItemColor")) = False Then
                ColorLbl.Text = DS.Tables("Inventory").Rows(0).Item("ItemColor")
            Else
                ColorLbl.Text = ""
            End If
            If CheckNull(DS.Tables("Inventory").Rows(0).Item("ItemStyle")) = False Then
                StyleLbl.Text = DS.Tables("Inventory").Rows(0).Item("ItemStyle")
            Else
                StyleLbl.Text = ""
            End If
            ShoppingCartFrame.Visible = True
        Else
            ShoppingCartFrame.Visible = False
        End If

        ' Marks that the form now holds a loaded record before the part frame is made visible.
        NeedToClearFlag = True
        PartInfoFrame.Visible = True


    End Sub

    ''' <summary>
    ''' Leaves edit mode by hiding the edit controls, enabling the search controls again and showing
    ''' EditCmd. The option handlers treat a visible EditCmd as meaning editing is not active.
    ''' </summary>
    Private Sub CancelCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelCmd.Click
        NewNumLbl.Visible = False
        ChangeTxt.Visible = False
        CategoryCmb.Visible = False
        SubCategoryCmb.Visible = False
        SearchLst1.Enabled = True
        SearchLst.Enabled = True
        EnterTxt.Enabled = True
        SearchByFrame.Enabled = True
        RefineCmd.Enabled = True
        EditCmd.Visible = True
        ChangingWhereLbl.Text = ""

    End Sub

    ''' <summary>
    ''' Does nothing while EditCmd is visible. Otherwise it fills ChangeTxt with the current bin
    ''' location, caps input at 20 characters and hides both category combos, so only the text box
    ''' is offered.
    ''' </summary>
    Private Sub CngBinLocationOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CngBinLocationOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        ' eventSender is typed as Object, so .Checked is resolved at run time through late
        ' binding, which Option Strict Off allows.
        If eventSender.Checked Then

            If EditCmd.Visible = True Then
                Exit Sub
            End If
            ChangeTxt.Text = BinLocationLbl.Text
            NewNumLbl.Text = "Enter New Bin Location"
            ChangeTxt.MaxLength = 20

            ChangeTxt.Visible = True
            CategoryCmb.Visible = False
            SubCategoryCmb.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Shows the category combo instead of the text box and preselects the current category. It
    ''' then loads the subcategories for that category.
    ''' </summary>
    Private Sub CngCategoryOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CngCategoryOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        Dim DBCategoryInfo As New AllaTo.PRIDANIA.CategoryInfo

        If eventSender.Checked Then

            If EditCmd.Visible = True Then
                Exit Sub
            End If

            NewNumLbl.Text = "Select New Category"

            CategoryCmb.Visible = True
            ChangeTxt.Visible = False
            ' Errors from setting the combo text or loading subcategories are skipped, so the
            ' combo still appears. On Error GoTo 0 then restores normal error handling.
            On Error Resume Next
            CategoryCmb.Text = CategoryLbl.Text
            LoadSubCategoryCmb(CategoryLbl.Text)
            On Error GoTo 0
        End If

    End Sub

    ''' <summary>
    ''' Prefills ChangeTxt with the current manufacturer name and allows up to 20 characters.
    ''' </summary>
    Private Sub CngManfNameOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CngManfNameOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then

            If EditCmd.Visible = True Then
                Exit Sub
            End If
            NewNumLbl.Text = "Enter New Manf Name"
            ChangeTxt.Text = ManfNameLbl.Text
            ChangeTxt.MaxLength = 20

            ChangeTxt.Visible = True
            CategoryCmb.Visible = False
            SubCategoryCmb.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' The manufacturer part number allows up to 40 characters, the widest limit among these
    ''' handlers.
    ''' </summary>
    Private Sub CngManfPartNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CngManfPartNumOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then

            If EditCmd.Visible = True Then
                Exit Sub
            End If
            NewNumLbl.Text = "Enter New Manf Part #"
            ChangeTxt.Text = ManfPartNumLbl.Text
            ChangeTxt.MaxLength = 40

            ChangeTxt.Visible = True
            CategoryCmb.Visible = False
            SubCategoryCmb.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' The part date code is limited to 10 characters, and the text box is prefilled from
    ''' DateCodeLbl.
    ''' </summary>
    Private Sub CngPartDateCodeOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CngPartDateCodeOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then

            If EditCmd.Visible = True Then
                Exit Sub
            End If
            NewNumLbl.Text = "Enter New Part Date Code"
            ChangeTxt.Text = DateCodeLbl.Text
            ChangeTxt.MaxLength = 10

            ChangeTxt.Visible = True
            CategoryCmb.Visible = False
            SubCategoryCmb.Visible = False

        End If

    End Sub

End Class
