Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports AllaTo.PRIDANIA
Partial Class WorkOrderFrm
	Inherits System.Windows.Forms.Form

	'---------------------------------------------------------
	'   Work order menu: search, create, edit, issue parts to WIP,
	'   print kit lists, labels and shortages, transfer to stock
	'---------------------------------------------------------
	Private SearchWODS As DataSet
	Private SearchWODS_1 As DataSet
	Private SearchBOMDs As DataSet
	Private CurrentWOItemsDS As DataSet
	Private CurrentShortPartsDs As DataSet
	Private CurrentWarehouseNum As String = ""
	Private Image As New VIC.ViewImage

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing AndAlso Not components Is Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(Disposing)
	End Sub

	Private Sub WorkOrderFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		If WorkorderIncludeSubLevels = 1 Then WorkorderIncludeSubLevelsLbl.Visible = True
		If WorkOrderPromptForCostCodeFlag = 1 Then
			CostCodeLbl.Visible = True
			CostCodeCmb.Visible = True
			FillCostCodeCmb()
		End If
		SetRights()
		ClearScreen()
	End Sub

	Private Sub WorkOrderFrm_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
		' MainForm builds a new form when Show fails on a disposed one.
		Me.Dispose()
	End Sub

	Private Sub SetRights()
		If UCase(GlobalPassword) <> SP And Not RightsDs Is Nothing Then
			CreateNewCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("WONew")
			EditCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("WOEdit")
			ChangeWoName.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("WOEdit")
			DeleteCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("WODelete")
			TransferItemCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("WOTransfer")
			PrintKitLabelsCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("WOPrintLabels")
			PrintShortageCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("WOPrintShort")
			PrintWOShortageCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("WOPrintShort")
		Else
			CreateNewCmd.Enabled = True
			EditCmd.Enabled = True
			ChangeWoName.Enabled = True
			DeleteCmd.Enabled = True
			TransferItemCmd.Enabled = True
			PrintKitLabelsCmd.Enabled = True
			PrintShortageCmd.Enabled = True
			PrintWOShortageCmd.Enabled = True
		End If
	End Sub

	Public Sub FillCostCodeCmb()
		Dim CostCodeData As DataSet
		Dim HoldCostCodeInfo As New CostCodesInfo
		Dim I As Integer

		CostCodeCmb.Items.Clear()
		CostCodeData = HoldCostCodeInfo.GetAllInfo
		CostCodeCmb.Items.Add("")
		For I = 1 To CostCodeData.Tables("CostCodes").Rows.Count
			CostCodeCmb.Items.Add(CostCodeData.Tables("CostCodes").Rows(I - 1).Item("CostCode"))
		Next I
	End Sub

	''' <summary>
	''' Returns the form to an empty search state, with only EnterWOTxt shown for input.
	''' </summary>
	Public Sub ClearScreen()
		WOFrame.Visible = False
		Frame3.Visible = False
		ItemControlFrame.Visible = False
		ItemModifyFrame.Visible = False
		PartShortFrame.Visible = False
		IssueShortageCmd.Visible = False
		WOCommentTxt.Text = ""
		WOCommentTxt.Visible = False
		Label14.Visible = False
		WOSearchLst.Visible = False
		WOSearchLst1.Visible = False
		WOSearchAssyLst.Visible = False
		WOSearchPartsLst.Visible = False
		SearchAsyLst.Visible = False
		EnterAsyTxt.Visible = False
		AssySearchByFrame.Visible = False
		EnterWOTxt.Visible = True
		EnterWOTxt.Text = ""
		NameLbl.Text = ""
		Picture1.Visible = False
		ClearWOItemList()
		ClearPartShortageList()
		GlobalWorkOrderNum = ""
		Text = "Work Order Menu"
	End Sub

	Sub ClearWOItemList()
		WOItemList.Items.Clear()
		WOItemQtyTxt.Text = ""
		WOItemRevTxt.Text = ""
		WOItemDateIssuedTxt.Text = ""
		WOItemDateClosedTxt.Text = ""
		WOItemBacktoStockTxt.Text = ""
		WOItemLaborHrsEaTxt.Text = ""
		WorkStationTxt.Text = ""
		WOItemComment.Text = ""
		WOItemClosedChk.Checked = False
		Picture2.Visible = False
		Picture3.Visible = False
	End Sub

	Sub ClearPartShortageList()
		PartShortageLst.Items.Clear()
		QtyInStockLbl.Text = ""
		QtyShortLbl.Text = ""
		PoNumLbl.Text = ""
		ShipDateLbl.Text = ""
		ManfPartNumLbl.Text = ""
		QtyOnOrderLbl.Text = ""
		Picture2.Visible = False
	End Sub

#Region "Work order search"

	Private Sub WONumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WONumOpt.CheckedChanged, WONameOpt.CheckedChanged, WOAssyNumOpt.CheckedChanged, PartNumOpt.CheckedChanged, WorkStationOpt.CheckedChanged
		' CheckedChanged fires for the button being unchecked too; only the checked one clears.
		If CType(eventSender, RadioButton).Checked Then
			ClearScreen()
			EnterWOTxt.Focus()
		End If
	End Sub

	Private Sub OnlyOpenWOChk_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OnlyOpenWOChk.CheckStateChanged
		ClearScreen()
		EnterWOTxt.Focus()
	End Sub

	Private Sub EnterWOTxt_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EnterWOTxt.TextChanged
		If Len(Trim(EnterWOTxt.Text)) = 0 Then
			WOSearchLst.Visible = False
			WOSearchLst1.Visible = False
			WOSearchAssyLst.Visible = False
			WOSearchPartsLst.Visible = False
			NameLbl.Text = ""
		End If
	End Sub

	Private Sub EnterWOTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles EnterWOTxt.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim WorkOrder As New WorkOrderInfo
		Dim SearchText As String
		Dim WoKeySearch As String

		If KeyAscii = 39 Or KeyAscii = 124 Or KeyAscii = 91 Or KeyAscii = 93 Then
			eventArgs.Handled = True
			Exit Sub
		End If
		If KeyAscii <> 13 And KeyAscii < 25 Then Exit Sub

		If KeyAscii = 13 Then
			SearchText = EnterWOTxt.Text
			eventArgs.Handled = True
		Else
			SearchText = GlobalS.TextWithKey(EnterWOTxt, Chr(KeyAscii))
		End If

		Cursor = System.Windows.Forms.Cursors.WaitCursor
		If WONumOpt.Checked Then
			WoKeySearch = "'" & Replace(SearchText, "'", "''") & "%'"
			SearchWODS = WorkOrder.FillSearchInfo(WoKeySearch, "WorkOrder #", OnlyOpenWOChk)
			DisplayWOSearchLst("WorkOrderNum")
		ElseIf WONameOpt.Checked Then
			' The name search is a contains match, run on Enter only.
			If KeyAscii = 13 Then
				WoKeySearch = "'%" & Replace(SearchText, "'", "''") & "%'"
				SearchWODS = WorkOrder.FillSearchInfo(WoKeySearch, "W.O. Name", OnlyOpenWOChk)
				DisplayWOSearchLst("WorkOrderName")
			End If
		ElseIf WOAssyNumOpt.Checked Then
			WoKeySearch = "'" & Replace(SearchText, "'", "''") & "%'"
			SearchWODS_1 = WorkOrder.FillSearchInfo(WoKeySearch, "Assembly #", OnlyOpenWOChk)
			DisplayFirstLevelLst(WOSearchAssyLst, "WorkOrderItems", "AssemblyNum")
		ElseIf WorkStationOpt.Checked Then
			WoKeySearch = "'" & Replace(SearchText, "'", "''") & "%'"
			SearchWODS_1 = WorkOrder.FillSearchInfo(WoKeySearch, "Work Station", OnlyOpenWOChk)
			DisplayFirstLevelLst(WOSearchAssyLst, "WorkOrderItems", "ItemWorkStation")
		ElseIf PartNumOpt.Checked Then
			WoKeySearch = "'" & Replace(SearchText, "'", "''") & "%'"
			SearchWODS_1 = WorkOrder.FillSearchInfo(WoKeySearch, "Part Number", OnlyOpenWOChk)
			DisplayFirstLevelLst(WOSearchPartsLst, "WorkOrderParts", "ChildPartNum")
		End If
		Cursor = System.Windows.Forms.Cursors.Default
	End Sub

	Private Sub DisplayWOSearchLst(ByVal DisplayMember As String)
		WOSearchLst1.Visible = False
		WOSearchAssyLst.Visible = False
		WOSearchPartsLst.Visible = False
		If SearchWODS.Tables("WorkOrder").Rows.Count = 0 Then
			WOSearchLst.DataSource = Nothing
			WOSearchLst.Items.Clear()
			WOSearchLst.Visible = True
			NameLbl.Text = ""
			Exit Sub
		End If
		' Setting DataSource raises SelectedIndexChanged; the flag keeps it from running halfway.
		DoNotExecFlag = True
		WOSearchLst.DataSource = Nothing
		WOSearchLst.DisplayMember = DisplayMember
		WOSearchLst.DataSource = SearchWODS.Tables("WorkOrder")
		DoNotExecFlag = False
		WOSearchLst.Visible = True
		WOSearchLst.SelectedIndex = 0
		ShowWOSearchName(0)
	End Sub

	Private Sub DisplayFirstLevelLst(ByVal Lst As ListBox, ByVal TableName As String, ByVal DisplayMember As String)
		WOSearchLst.Visible = False
		WOSearchLst1.Visible = False
		If SearchWODS_1.Tables(TableName).Rows.Count = 0 Then
			Lst.DataSource = Nothing
			Lst.Items.Clear()
			Lst.Visible = True
			Picture1.Visible = False
			Exit Sub
		End If
		DoNotExecFlag = True
		Lst.DataSource = Nothing
		Lst.DisplayMember = DisplayMember
		Lst.DataSource = SearchWODS_1.Tables(TableName)
		DoNotExecFlag = False
		Lst.Visible = True
	End Sub

	Private Sub ShowWOSearchName(ByVal Index As Integer)
		If WONameOpt.Checked Then
			NameLbl.Text = SearchWODS.Tables("WorkOrder").Rows(Index).Item("WorkOrderNum")
		ElseIf CheckNull(SearchWODS.Tables("WorkOrder").Rows(Index).Item("WorkOrderName")) = False Then
			NameLbl.Text = SearchWODS.Tables("WorkOrder").Rows(Index).Item("WorkOrderName")
		Else
			NameLbl.Text = ""
		End If
	End Sub

	Private Sub WOSearchLst_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WOSearchLst.SelectedIndexChanged
		If DoNotExecFlag Then Exit Sub
		If WOSearchLst.SelectedIndex = -1 Then Exit Sub
		ShowWOSearchName(WOSearchLst.SelectedIndex)
	End Sub

	Private Sub WOSearchLst_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles WOSearchLst.DoubleClick
		If WOSearchLst.SelectedIndex = -1 Then Exit Sub
		DisplayWorkOrder(SearchWODS.Tables("WorkOrder").Rows(WOSearchLst.SelectedIndex).Item("WorkOrderNum"))
	End Sub

	Private Sub WOSearchAssyLst_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WOSearchAssyLst.SelectedIndexChanged
		If DoNotExecFlag Then Exit Sub
		If WOSearchAssyLst.SelectedIndex = -1 Then Exit Sub
		If WOAssyNumOpt.Checked Then
			If CheckNull(SearchWODS_1.Tables("WorkOrderItems").Rows(WOSearchAssyLst.SelectedIndex).Item("AssemblyName")) = False Then
				NameLbl.Text = SearchWODS_1.Tables("WorkOrderItems").Rows(WOSearchAssyLst.SelectedIndex).Item("AssemblyName")
			Else
				NameLbl.Text = ""
			End If
			PictureFilename = SearchWODS_1.Tables("WorkOrderItems").Rows(WOSearchAssyLst.SelectedIndex).Item("AssemblyNum")
			Image.FindImage(Picture1, PictureFilename)
		End If
	End Sub

	''' <summary>
	''' Lists every work order holding the chosen assembly or work station.
	''' </summary>
	Private Sub WOSearchAssyLst_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles WOSearchAssyLst.DoubleClick
		Dim WorkOrder As New WorkOrderInfo
		Dim WoKeySearch As String
		If WOSearchAssyLst.SelectedIndex = -1 Then Exit Sub
		Cursor = System.Windows.Forms.Cursors.WaitCursor
		If WOAssyNumOpt.Checked Then
			WoKeySearch = "'" & Replace(SearchWODS_1.Tables("WorkOrderItems").Rows(WOSearchAssyLst.SelectedIndex).Item("AssemblyNum"), "'", "''") & "'"
			SearchWODS_1 = WorkOrder.FillSearchInfo(WoKeySearch, "Assembly #/WoNum", OnlyOpenWOChk)
		Else
			WoKeySearch = "'" & Replace(SearchWODS_1.Tables("WorkOrderItems").Rows(WOSearchAssyLst.SelectedIndex).Item("ItemWorkStation"), "'", "''") & "'"
			SearchWODS_1 = WorkOrder.FillSearchInfo(WoKeySearch, "Work Station/WoNum", OnlyOpenWOChk)
		End If
		WOSearchAssyLst.Visible = False
		DisplaySecondLevelLst("WorkOrderItems")
		Cursor = System.Windows.Forms.Cursors.Default
	End Sub

	Private Sub WOSearchPartsLst_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WOSearchPartsLst.SelectedIndexChanged
		Dim Inventory As New InventoryInfo
		If DoNotExecFlag Then Exit Sub
		If WOSearchPartsLst.SelectedIndex = -1 Then Exit Sub
		PictureFilename = SearchWODS_1.Tables("WorkOrderParts").Rows(WOSearchPartsLst.SelectedIndex).Item("ChildPartNum")
		NameLbl.Text = Inventory.GetPartDescription(PictureFilename)
		Image.FindImage(Picture1, PictureFilename)
	End Sub

	''' <summary>
	''' Lists every work order that uses the chosen part.
	''' </summary>
	Private Sub WOSearchPartsLst_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles WOSearchPartsLst.DoubleClick
		Dim WorkOrder As New WorkOrderInfo
		Dim WoKeySearch As String
		If WOSearchPartsLst.SelectedIndex = -1 Then Exit Sub
		Cursor = System.Windows.Forms.Cursors.WaitCursor
		WoKeySearch = "'" & Replace(SearchWODS_1.Tables("WorkOrderParts").Rows(WOSearchPartsLst.SelectedIndex).Item("ChildPartNum"), "'", "''") & "'"
		SearchWODS_1 = GlobalS.SelectDistinct(WorkOrder.FillSearchInfo(WoKeySearch, "Part Number/WoNum", OnlyOpenWOChk).Tables("WorkOrderParts"), "WorkOrderParts", New String() {"WorkOrderNum"})
		WOSearchPartsLst.Visible = False
		DisplaySecondLevelLst("WorkOrderParts")
		Cursor = System.Windows.Forms.Cursors.Default
	End Sub

	Private Sub DisplaySecondLevelLst(ByVal TableName As String)
		If SearchWODS_1.Tables(TableName).Rows.Count = 0 Then
			WOSearchLst1.DataSource = Nothing
			WOSearchLst1.Items.Clear()
			WOSearchLst1.Visible = True
			Exit Sub
		End If
		DoNotExecFlag = True
		WOSearchLst1.DataSource = Nothing
		WOSearchLst1.DisplayMember = "WorkOrderNum"
		WOSearchLst1.DataSource = SearchWODS_1.Tables(TableName)
		DoNotExecFlag = False
		WOSearchLst1.Visible = True
	End Sub

	Private Sub WOSearchLst1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles WOSearchLst1.DoubleClick
		If WOSearchLst1.SelectedIndex = -1 Then Exit Sub
		DisplayWorkOrder(Trim(WOSearchLst1.Text))
	End Sub

#End Region

#Region "Work order display"

	''' <summary>
	''' Loads the work order header and its items into the form.
	''' </summary>
	Public Sub DisplayWorkOrder(ByVal WorkOrderNum As String)
		Dim WorkOrder As New WorkOrderInfo
		Dim WODs As DataSet

		WODs = WorkOrder.GetWorkOrderInfo(WorkOrderNum)
		If WODs.Tables("WorkOrder").Rows.Count = 0 Then Exit Sub

		GlobalWorkOrderNum = WODs.Tables("WorkOrder").Rows(0).Item("WorkOrderNum")
		If CheckNull(WODs.Tables("WorkOrder").Rows(0).Item("WorkOrderName")) = False Then
			GlobalWorkOrderName = WODs.Tables("WorkOrder").Rows(0).Item("WorkOrderName")
		Else
			GlobalWorkOrderName = ""
		End If
		If CheckNull(WODs.Tables("WorkOrder").Rows(0).Item("WOComment")) = False Then
			GlobalWorkOrderComments = WODs.Tables("WorkOrder").Rows(0).Item("WOComment")
		Else
			GlobalWorkOrderComments = ""
		End If
		WOCommentTxt.Text = GlobalWorkOrderComments
		If CheckNull(WODs.Tables("WorkOrder").Rows(0).Item("WODateCreated")) = False Then
			WODateCreatedTxt.Text = VB.Format(WODs.Tables("WorkOrder").Rows(0).Item("WODateCreated"), ComputerDateFormat)
		Else
			WODateCreatedTxt.Text = ""
		End If
		If WODs.Tables("WorkOrder").Rows(0).Item("WOClosed") = True Then
			WOCurrentStatusLbl.Text = "Closed"
			If CheckNull(WODs.Tables("WorkOrder").Rows(0).Item("WODateClosed")) = False Then
				WODateClosedTxt.Text = VB.Format(WODs.Tables("WorkOrder").Rows(0).Item("WODateClosed"), ComputerDateFormat)
			Else
				WODateClosedTxt.Text = ""
			End If
		Else
			WOCurrentStatusLbl.Text = "Open"
			WODateClosedTxt.Text = ""
		End If
		If CheckNull(WODs.Tables("WorkOrder").Rows(0).Item("CostCode")) = False Then
			GlobalWorkOrderCostCode = WODs.Tables("WorkOrder").Rows(0).Item("CostCode")
		Else
			GlobalWorkOrderCostCode = ""
		End If
		CostCodeCmb.Text = GlobalWorkOrderCostCode
		' The warehouse number prefixes the stock columns; a single warehouse uses no prefix.
		If MultiWarehouseFlag = 1 Then
			CurrentWarehouseNum = WorkOrder.GetWorkOrderWarehouseNumber(GlobalWorkOrderNum)
			Text = "Work Order # " & GlobalWorkOrderNum & " : " & GlobalWorkOrderName & " : Warehouse # " & CurrentWarehouseNum
		Else
			CurrentWarehouseNum = ""
			Text = "Work Order # " & GlobalWorkOrderNum & " : " & GlobalWorkOrderName
		End If

		Frame3.Visible = True
		Label14.Visible = True
		WOCommentTxt.Visible = True
		WOFrame.Visible = True
		ItemControlFrame.Visible = True
		PartShortFrame.Visible = False
		IssueShortageCmd.Visible = False
		DispWOItemList()
	End Sub

	Sub DispWOItemList()
		Dim WorkOrder As New WorkOrderInfo
		Dim CntMax As Integer
		Dim Length As Integer
		Dim AsyNum As String
		Dim Assembly As String

		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		ClearWOItemList()
		ClearPartShortageList()
		CurrentWOItemsDS = WorkOrder.GetWorkOrderItemsInfo(GlobalWorkOrderNum)
		If CurrentWOItemsDS.Tables("WorkOrderItems").Rows.Count < 1 Then
			Me.Cursor = System.Windows.Forms.Cursors.Default
			Exit Sub
		End If
		DoNotExecFlag = True
		For CntMax = 1 To CurrentWOItemsDS.Tables("WorkOrderItems").Rows.Count
			If Not CheckNull(CurrentWOItemsDS.Tables("WorkOrderItems").Rows(CntMax - 1).Item("AssemblyName")) Then
				Assembly = CurrentWOItemsDS.Tables("WorkOrderItems").Rows(CntMax - 1).Item("AssemblyName")
			Else
				Assembly = ""
			End If
			If Not CheckNull(CurrentWOItemsDS.Tables("WorkOrderItems").Rows(CntMax - 1).Item("AssemblyNum")) Then
				AsyNum = CurrentWOItemsDS.Tables("WorkOrderItems").Rows(CntMax - 1).Item("AssemblyNum")
			Else
				AsyNum = ""
			End If
			' One list entry per item row, in row order, so SelectedIndex is the row index.
			Length = 25 - Len(Trim(AsyNum))
			If Length < 1 Then Length = 0
			WOItemList.Items.Add("  " & AsyNum & Space(Length) & Assembly)
		Next CntMax
		DoNotExecFlag = False
		WOItemList.SelectedIndex = 0
		Me.Cursor = System.Windows.Forms.Cursors.Default
	End Sub

	Private Sub WOItemList_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WOItemList.SelectedIndexChanged
		Dim Row As DataRow
		If DoNotExecFlag = True Then Exit Sub
		If WOItemList.SelectedIndex = -1 Then
			Picture3.Visible = False
			Exit Sub
		End If
		' A shortage list shown for the previous item is hidden when the selection changes.
		ClearPartShortageList()
		PartShortFrame.Visible = False
		IssueShortageCmd.Visible = False

		Row = CurrentWOItemsDS.Tables("WorkOrderItems").Rows(WOItemList.SelectedIndex)
		WOItemQtyTxt.Text = Row.Item("ItemQty")
		WOItemRevTxt.Text = ItemText(Row, "RevNum")
		WorkStationTxt.Text = ItemText(Row, "ItemWorkStation")
		WOItemComment.Text = ItemText(Row, "ItemComment")
		If CheckNull(Row.Item("DateItemIssuedToWIP")) = False Then
			WOItemDateIssuedTxt.Text = VB.Format(Row.Item("DateItemIssuedToWIP"), ComputerDateFormat)
		Else
			WOItemDateIssuedTxt.Text = ""
		End If
		If CheckNull(Row.Item("ItemDateClosed")) = False Then
			WOItemDateClosedTxt.Text = VB.Format(Row.Item("ItemDateClosed"), ComputerDateFormat)
		Else
			WOItemDateClosedTxt.Text = ""
		End If
		WOItemClosedChk.Checked = Row.Item("ItemClosed")
		WOItemBacktoStockTxt.Text = Row.Item("NumAssyReturnedToStock")
		WOItemLaborHrsEaTxt.Text = VB.Format(Row.Item("ItemLaborHrs"), "########0.00")
		PictureFilename = Trim(Row.Item("AssemblyNum"))
		Image.FindImage(Picture3, PictureFilename)
	End Sub

	Private Function ItemText(ByVal Row As DataRow, ByVal Column As String) As String
		If CheckNull(Row.Item(Column)) = False Then
			Return Trim(Row.Item(Column))
		End If
		Return ""
	End Function

	Private Sub WOItemList_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WOItemList.DoubleClick
		DisplayWOItemShortage()
	End Sub

	''' <summary>
	''' Shows the shortage of the selected item, one part a line with its description.
	''' </summary>
	Sub DisplayWOItemShortage()
		Dim WorkOrder As New WorkOrderInfo
		Dim PartNum As String
		Dim PartDes As String
		Dim SpaceLen As Integer
		Dim Cnt As Integer

		If WOItemList.SelectedIndex = -1 Then Exit Sub
		ClearPartShortageList()
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		CurrentShortPartsDs = WorkOrder.GetWorkOrderShortageInfo(GlobalWorkOrderNum, SelectedAssyNum)
		DoNotExecFlag = True
		For Cnt = 1 To CurrentShortPartsDs.Tables("WorkOrderShortParts").Rows.Count
			PartNum = Trim(CurrentShortPartsDs.Tables("WorkOrderShortParts").Rows(Cnt - 1).Item("ChildPartNum"))
			If CheckNull(CurrentShortPartsDs.Tables("WorkOrderShortParts").Rows(Cnt - 1).Item("PartDescription")) = False Then
				PartDes = Trim(CurrentShortPartsDs.Tables("WorkOrderShortParts").Rows(Cnt - 1).Item("PartDescription"))
			Else
				PartDes = ""
			End If
			SpaceLen = 25 - Len(PartNum)
			If SpaceLen < 1 Then SpaceLen = 1
			PartShortageLst.Items.Add(PartNum & Space(SpaceLen) & PartDes)
		Next Cnt
		DoNotExecFlag = False
		PartShortFrame.Text = "Part Shortage : " & SelectedAssyNum()
		PartShortFrame.Visible = True
		If PartShortageLst.Items.Count > 0 Then
			IssueShortageCmd.Visible = True
			PartShortageLst.SelectedIndex = 0
		End If
		Me.Cursor = System.Windows.Forms.Cursors.Default
	End Sub

	Private Function SelectedAssyNum() As String
		Return Trim(CurrentWOItemsDS.Tables("WorkOrderItems").Rows(WOItemList.SelectedIndex).Item("AssemblyNum"))
	End Function

	Private Sub PartShortageLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PartShortageLst.SelectedIndexChanged
		Dim Inventory As New InventoryInfo
		Dim PartNum As String
		If DoNotExecFlag = True Then Exit Sub
		If PartShortageLst.SelectedIndex = -1 Then Exit Sub
		PartNum = Trim(CurrentShortPartsDs.Tables("WorkOrderShortParts").Rows(PartShortageLst.SelectedIndex).Item("ChildPartNum"))
		QtyShortLbl.Text = CurrentShortPartsDs.Tables("WorkOrderShortParts").Rows(PartShortageLst.SelectedIndex).Item("QtyShort")
		QtyInStockLbl.Text = CStr(Inventory.GetQtyInStock(PartNum, CurrentWarehouseNum))
		ManfPartNumLbl.Text = Inventory.GetInventoryManfPartNum(PartNum)
		CheckAndDispOpenPo(PartNum)
		PictureFilename = PartNum
		Image.FindImage(Picture2, PictureFilename)
	End Sub

	Sub CheckAndDispOpenPo(ByVal PartNum As String)
		Dim PurchaseDs As DataSet
		Dim Purchase As New PurchaseInfo

		PoNumLbl.Text = ""
		ShipDateLbl.Text = ""
		QtyOnOrderLbl.Text = ""
		PurchaseDs = Purchase.GetLastOpenPurchaseInfo(PartNum)
		If PurchaseDs.Tables("Purchase").Rows.Count > 0 Then
			QtyOnOrderLbl.Text = CStr(PurchaseDs.Tables("Purchase").Rows(0).Item("Qty") - (PurchaseDs.Tables("Purchase").Rows(0).Item("QtyRecv1") + PurchaseDs.Tables("Purchase").Rows(0).Item("QtyRecv2") + PurchaseDs.Tables("Purchase").Rows(0).Item("QtyRecv3")))
			If Not CheckNull(PurchaseDs.Tables("Purchase").Rows(0).Item("DateShip")) Then
				ShipDateLbl.Text = VB.Format(PurchaseDs.Tables("Purchase").Rows(0).Item("DateShip"), ComputerDateFormat)
			End If
			If Not CheckNull(PurchaseDs.Tables("Purchase").Rows(0).Item("PoNum")) Then
				PoNumLbl.Text = Trim(PurchaseDs.Tables("Purchase").Rows(0).Item("PoNum"))
			End If
		Else
			QtyOnOrderLbl.Text = "0"
		End If
	End Sub

#End Region

#Region "Create, edit, rename, delete"

	Private Sub CreateNewCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CreateNewCmd.Click
		Dim WorkOrder As New WorkOrderInfo
		Dim NewWorkOrderNum As String

		CancelFlag = False
		NewWorkOrderFrm.DefInstance.ShowDialog()
		If CancelFlag = True Then Exit Sub

		WorkOrder.CreateWorkOrder(GlobalWorkOrderNum, GlobalWorkOrderName, GlobalWorkOrderComments, GlobalWorkOrderWarehouse, GlobalWorkOrderCostCode, MMAAccountNum, GlobalBOStartDate)
		NewWorkOrderNum = GlobalWorkOrderNum
		' ClearScreen empties GlobalWorkOrderNum.
		ClearScreen()
		DisplayWorkOrder(NewWorkOrderNum)
		' A new work order goes straight into edit mode so its assemblies can be added.
		EditCmd_Click(EditCmd, New System.EventArgs())
	End Sub

	''' <summary>
	''' One button toggles between edit mode and saving, as on the build order screen.
	''' </summary>
	Private Sub EditCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EditCmd.Click
		Dim WorkOrder As New WorkOrderInfo
		Dim Msg As MsgBoxResult

		If Not WOFrame.Visible Then Exit Sub
		If EditCmd.Text = "Edit W.O." Then
			If WOCurrentStatusLbl.Text = "Closed" Then
				Msg = MsgBox("Work Order is Closed", MsgBoxStyle.Critical, "Cannot Edit this Work Order")
				Exit Sub
			End If
			If WorkOrder.GetWorkOrderOpenForEdit(GlobalWorkOrderNum) = True Then
				Msg = MsgBox("Work Order is Open For Edit by Another User", MsgBoxStyle.Critical, "Cannot Edit this Work Order")
				Exit Sub
			End If
			WorkOrder.MarkWorkOrderOpenForEdit(GlobalWorkOrderNum, True)
			EditCmd.Text = "Done"
			DoWhatLbl.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF&)
			DoWhatLbl.Text = "<<  Enter Assembly Search"
			CreateNewCmd.Enabled = False
			DeleteCmd.Enabled = False
			ChangeWoName.Enabled = False
			PrintCmd.Enabled = False
			ItemControlFrame.Enabled = False
			WOCommentTxt.ReadOnly = False
			WOCommentTxt.BackColor = System.Drawing.Color.LightYellow
			CostCodeCmb.Enabled = True
			WOSearchLst.Visible = False
			WOSearchLst1.Visible = False
			WOSearchAssyLst.Visible = False
			WOSearchPartsLst.Visible = False
			EnterWOTxt.Visible = False
			WOSearchByFrame.Visible = False
			EnterAsyTxt.Text = ""
			EnterAsyTxt.Visible = True
			AssySearchByFrame.Visible = True
			ItemModifyFrame.Visible = True
			NameLbl.Text = ""
			Picture1.Visible = False
			EnterAsyTxt.Focus()
		ElseIf EditCmd.Text = "Done" Then
			WorkOrder.EditWorkOrderComments(GlobalWorkOrderNum, WOCommentTxt.Text)
			If WorkOrderPromptForCostCodeFlag = 1 Then WorkOrder.EditWorkOrderCostCode(GlobalWorkOrderNum, CostCodeCmb.Text)
			WorkOrder.MarkWorkOrderOpenForEdit(GlobalWorkOrderNum, False)
			EditCmd.Text = "Edit W.O."
			DoWhatLbl.ForeColor = System.Drawing.SystemColors.ControlText
			DoWhatLbl.Text = "Select Work Order"
			ItemControlFrame.Enabled = True
			WOCommentTxt.ReadOnly = True
			WOCommentTxt.BackColor = System.Drawing.Color.White
			CostCodeCmb.Enabled = False
			SearchAsyLst.Visible = False
			EnterAsyTxt.Visible = False
			AssySearchByFrame.Visible = False
			ItemModifyFrame.Visible = False
			EnterWOTxt.Visible = True
			WOSearchByFrame.Visible = True
			NameLbl.Text = ""
			Picture1.Visible = False
			PrintCmd.Enabled = True
			SetRights()
			DisplayWorkOrder(GlobalWorkOrderNum)
		End If
	End Sub

	Private Sub ChangeWoName_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChangeWoName.Click
		Dim WorkOrder As New WorkOrderInfo
		If Not WOFrame.Visible Then Exit Sub
		' The dialog reads and writes GlobalWorkOrderNum, GlobalWorkOrderName and the comments.
		CancelFlag = False
		ChangeWorkOrderNameFrm.DefInstance.ShowDialog()
		If CancelFlag = True Then Exit Sub
		WorkOrder.ChangeWorkOrderName(GlobalWorkOrderNum, GlobalWorkOrderName, GlobalWorkOrderComments)
		DisplayWorkOrder(GlobalWorkOrderNum)
	End Sub

	''' <summary>
	''' Puts every part still in WIP back into stock, then removes the shortages, items and the
	''' work order itself.
	''' </summary>
	Private Sub DeleteCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DeleteCmd.Click
		Dim WorkOrder As New WorkOrderInfo
		Dim Msg As MsgBoxResult
		Dim I As Integer

		If Not WOFrame.Visible Then Exit Sub
		Msg = MsgBox("Are you Sure you Want to Delete Work Order # " & GlobalWorkOrderNum, MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Delete")
		If Msg = MsgBoxResult.No Then Exit Sub

		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		ProgressBar1.Visible = True
		For I = 1 To CurrentWOItemsDS.Tables("WorkOrderItems").Rows.Count
			WorkOrder.AddALLAssyPartsBackToInv_DeleteShortage_DeleteWorkOrderParts(GlobalWorkOrderNum, Trim(CurrentWOItemsDS.Tables("WorkOrderItems").Rows(I - 1).Item("AssemblyNum")), CurrentWarehouseNum)
		Next I
		WorkOrder.DeleteCompleteWorkOrderShortParts(GlobalWorkOrderNum, ProgressBar1)
		WorkOrder.DeleteCompleteWorkOrderItem(GlobalWorkOrderNum)
		WorkOrder.DeleteWorkOrder(GlobalWorkOrderNum)
		ProgressBar1.Visible = False
		Me.Cursor = System.Windows.Forms.Cursors.Default
		ClearScreen()
	End Sub

	Private Sub CreateTravelerCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CreateTravelerCmd.Click
		Dim Traveler As New WorkOrderTravelerInfo
		Dim ItemsDS As DataSet
		If Not WOFrame.Visible Then Exit Sub

		' The traveler takes the work order number; it is made from the items the first time.
		If Traveler.GetWorkOrderTravelerInfo(GlobalWorkOrderNum).Tables("WorkOrderTraveler").Rows.Count = 0 Then
			Traveler.AddWorkOrderTraveler(GlobalWorkOrderNum, GlobalWorkOrderName, GlobalWorkOrderComments, VB.Format(Now, ComputerDateFormat), "", "", "", "", "", "", "", "", "")
			ItemsDS = New DataSet
			ItemsDS.Tables.Add(CurrentWOItemsDS.Tables("WorkOrderItems").Copy())
			ItemsDS.Tables(0).TableName = "RMA"
			Traveler.AddWorkOrderTravelerItemsDS(GlobalWorkOrderNum, ItemsDS)
		End If

		' WorkOrderTravelerFrm opens the traveler named in GlobalBuildOrderNum when it loads, as
		' from the traveler menu (the traveler list view leaves MinMaxHasBeenSetFlag set).
		GlobalBuildOrderNum = GlobalWorkOrderNum
		MinMaxHasBeenSetFlag = False
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		WorkOrderTravelerForm = New WorkOrderTravelerFrm
		WorkOrderTravelerForm.Show()
		Me.Cursor = System.Windows.Forms.Cursors.Default
	End Sub

	''' <summary>
	''' Renumbers ItemsIndex on every work order item.
	''' </summary>
	Private Sub DoWhatLbl_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DoWhatLbl.DoubleClick
		Dim WorkOrder As New WorkOrderInfo
		Dim Msg As MsgBoxResult
		Msg = MsgBox("Update the Items Index of All Work Order Items ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Update Items Index")
		If Msg = MsgBoxResult.No Then Exit Sub
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		WorkOrder.UpdateItemsIndex(ProgressBar1)
		ProgressBar1.Visible = False
		Me.Cursor = System.Windows.Forms.Cursors.Default
	End Sub

#End Region

#Region "Assembly search and items"

	Private Sub AssyNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AssyNumOpt.CheckedChanged, AssyNameOpt.CheckedChanged
		If CType(eventSender, RadioButton).Checked Then
			EnterAsyTxt.Text = ""
			SearchAsyLst.DataSource = Nothing
			SearchAsyLst.Items.Clear()
			SearchAsyLst.Visible = False
			NameLbl.Text = ""
			Picture1.Visible = False
			If EnterAsyTxt.Visible Then EnterAsyTxt.Focus()
		End If
	End Sub

	Private Sub EnterAsyTxt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnterAsyTxt.TextChanged
		If AssyNameOpt.Checked = False Then
			If Len(Trim(EnterAsyTxt.Text)) = 0 Then
				NameLbl.Text = ""
				SearchAsyLst.Visible = False
				Picture1.Visible = False
			End If
		End If
	End Sub

	Private Sub EnterAsyTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles EnterAsyTxt.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim AsyInfo As New VIC.AssemblyInfo
		Dim SearchStr As String

		If KeyAscii > 96 And KeyAscii < 123 Then KeyAscii = KeyAscii - 32 : eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 39 Or KeyAscii = 124 Or KeyAscii = 91 Or KeyAscii = 93 Then
			eventArgs.Handled = True
			Exit Sub
		End If
		If KeyAscii <> 13 And KeyAscii < 25 Then Exit Sub

		If AssyNumOpt.Checked = True And KeyAscii <> 13 Then
			SearchStr = "'" & Replace(GlobalS.TextWithKey(EnterAsyTxt, Chr(KeyAscii)), "'", "''") & "%' ORDER BY AssemblyNumber;"
			SearchBOMDs = AsyInfo.SearchAssembly(SearchStr, "AssyNum")
			DisplayAssySearchLst("AssemblyNumber")
		ElseIf AssyNameOpt.Checked = True And KeyAscii = 13 Then
			SearchStr = "'%" & Replace(EnterAsyTxt.Text, "'", "''") & "%' ORDER BY AssemblyName;"
			SearchBOMDs = AsyInfo.SearchAssembly(SearchStr, "AssyName")
			DisplayAssySearchLst("AssemblyName")
			eventArgs.Handled = True
		End If
	End Sub

	Private Sub DisplayAssySearchLst(ByVal DisplayMember As String)
		Cursor = Cursors.WaitCursor
		If SearchBOMDs.Tables("AssemblyName").Rows.Count = 0 Then
			SearchAsyLst.DataSource = Nothing
			SearchAsyLst.Items.Clear()
			Picture1.Visible = False
			NameLbl.Text = ""
			Cursor = Cursors.Default
			Exit Sub
		End If
		DoNotExecFlag = True
		SearchAsyLst.DataSource = Nothing
		SearchAsyLst.DisplayMember = DisplayMember
		SearchAsyLst.DataSource = SearchBOMDs.Tables("AssemblyName")
		DoNotExecFlag = False
		SearchAsyLst.Visible = True
		SearchAsyLst.SelectedIndex = 0
		ShowAssyInfo(0)
		Cursor = Cursors.Default
	End Sub

	Private Sub SearchAsyLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchAsyLst.SelectedIndexChanged
		If DoNotExecFlag = True Then Exit Sub
		If SearchAsyLst.SelectedIndex = -1 Then Exit Sub
		ShowAssyInfo(SearchAsyLst.SelectedIndex)
	End Sub

	''' <summary>
	''' Keeps the picked assembly in the global assembly values that AddItemCmd uses.
	''' </summary>
	Private Sub ShowAssyInfo(ByVal Index As Integer)
		Dim Row As DataRow = SearchBOMDs.Tables("AssemblyName").Rows(Index)
		GlobalAssemblyStockNum = Trim(Row.Item("AssemblyNumber"))
		GlobalAssemblyName = ItemText(Row, "AssemblyName")
		GlobalRevLevel = ItemText(Row, "RevNum")
		If AssyNameOpt.Checked Then
			NameLbl.Text = GlobalAssemblyStockNum
		Else
			NameLbl.Text = GlobalAssemblyName
		End If
		PictureFilename = GlobalAssemblyStockNum
		Image.FindImage(Picture1, PictureFilename)
	End Sub

	Private Sub WOItemQtyTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WOItemQtyTxt.Leave
		If WOItemQtyTxt.ReadOnly = True Then Exit Sub
		If Not IsNumeric(WOItemQtyTxt.Text) Then
			MsgBox("Please enter a valid quantity.", MsgBoxStyle.Exclamation)
			WOItemQtyTxt.Text = "1"
			WOItemQtyTxt.Focus()
		End If
	End Sub

	''' <summary>
	''' Opens the quantity box; while it is open the button reads "Done" and the other item
	''' buttons are off.
	''' </summary>
	Private Sub StartQtyEntry(ByVal Cmd As Button)
		Cmd.Text = "Done"
		AddItemCmd.Enabled = (Cmd Is AddItemCmd)
		AddTemplateCmd.Enabled = (Cmd Is AddTemplateCmd)
		EditItemCmd.Enabled = False
		RemoveItemCmd.Enabled = False
		Frame1.Enabled = False
		AssySearchByFrame.Enabled = False
		SearchAsyLst.Enabled = False
		EnterAsyTxt.Enabled = False
		WOItemQtyTxt.Text = "1"
		WOItemQtyTxt.ReadOnly = False
		WOItemQtyTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
		WOItemQtyTxt.Focus()
	End Sub

	Private Sub EndQtyEntry()
		AddItemCmd.Text = "Add Item"
		AddTemplateCmd.Text = "Get and Add Template"
		AddItemCmd.Enabled = True
		AddTemplateCmd.Enabled = True
		EditItemCmd.Enabled = True
		RemoveItemCmd.Enabled = True
		Frame1.Enabled = True
		AssySearchByFrame.Enabled = True
		SearchAsyLst.Enabled = True
		EnterAsyTxt.Enabled = True
		WOItemQtyTxt.ReadOnly = True
		WOItemQtyTxt.BackColor = System.Drawing.SystemColors.Window
		ProgressBar1.Visible = False
		Me.Cursor = Cursors.Default
	End Sub

	''' <summary>
	''' Adds one assembly to the work order with a snapshot of its BOM; with sub levels turned on,
	''' each sub assembly's BOM is added to the same item.
	''' </summary>
	Private Sub AddWorkOrderAssembly(ByVal AssyNum As String, ByVal AssyName As String, ByVal RevNum As String, ByVal Qty As Integer, ByVal IsPiecePart As Boolean, ByVal PieceQty As Integer, ByVal QtyToBuild As Integer)
		Dim WorkOrder As New WorkOrderInfo
		Dim Assy As New AssemblyInfo
		Dim ItemsIndex As Long
		Dim IncludeSub As Boolean = (WorkorderIncludeSubLevels = 1) And Not IsPiecePart
		Dim I As Integer

		ItemsIndex = WorkOrder.AddWorkorderItem(GlobalWorkOrderNum, AssyNum, AssyName, RevNum, "", Qty, "", IncludeSub, IsPiecePart, GlobalWorkOrderCostCode, MMAAccountNum)
		If IsPiecePart Then
			WorkOrder.CreateWorkOrderPieceSnapShot(GlobalWorkOrderNum, AssyNum, PieceQty, QtyToBuild, RevNum, ItemsIndex)
		Else
			WorkOrder.CreateBOMSnapShot(GlobalWorkOrderNum, AssyNum, Qty, ProgressBar1, ItemsIndex)
			If IncludeSub Then
				SubLevelLst.Items.Clear()
				SubLevelQtyLst.Items.Clear()
				Assy.FillSubLevelList(AssyNum, SubLevelLst, SubLevelQtyLst, ProgressBar1)
				For I = 1 To SubLevelLst.Items.Count
					WorkOrder.CreateBOMSnapShot(GlobalWorkOrderNum, CStr(SubLevelLst.Items(I - 1)), Qty * CInt(SubLevelQtyLst.Items(I - 1)), ProgressBar1, ItemsIndex)
				Next I
			End If
		End If
	End Sub

	Private Sub AddItemCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddItemCmd.Click
		Dim WorkOrder As New WorkOrderInfo
		Dim Msg As MsgBoxResult

		If AddItemCmd.Text = "Add Item" Then
			If SearchAsyLst.SelectedIndex = -1 Or Len(Trim(GlobalAssemblyStockNum)) = 0 Then
				EnterAsyTxt.Focus()
				Beep()
				Exit Sub
			End If
			If WorkOrder.CheckForDupWorkOrderItem(GlobalWorkOrderNum, GlobalAssemblyStockNum) = True Then
				Msg = MsgBox("Please Select a Different Assembly", MsgBoxStyle.Critical, "Duplicate Assembly #")
				Exit Sub
			End If
			StartQtyEntry(AddItemCmd)
		Else
			If Not IsNumeric(WOItemQtyTxt.Text) OrElse CInt(WOItemQtyTxt.Text) < 1 Then
				Msg = MsgBox("Please Enter a Numeric Number", MsgBoxStyle.Critical, "Invalid Information")
				WOItemQtyTxt.Focus()
				Exit Sub
			End If
			Me.Cursor = Cursors.WaitCursor
			AddWorkOrderAssembly(GlobalAssemblyStockNum, GlobalAssemblyName, GlobalRevLevel, CInt(WOItemQtyTxt.Text), False, 0, 0)
			EndQtyEntry()
			DispWOItemList()
		End If
	End Sub

	''' <summary>
	''' The first click picks a template and asks for the quantity to build; "Done" adds every
	''' template assembly times that quantity.
	''' </summary>
	Private Sub AddTemplateCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddTemplateCmd.Click
		Dim WorkOrderTemplate1 As New VIC.WorkOrderTemplate
		Dim WorkOrderTemplateDS As DataSet
		Dim TemplateForm As WorkOrderTemplateDisplayFrm
		Dim TmpMsg As MsgBoxResult
		Dim Qty As Integer
		Dim v As Integer
		Dim Row As DataRow

		If AddTemplateCmd.Text = "Get and Add Template" Then
			Me.Cursor = Cursors.WaitCursor
			TemplateForm = New WorkOrderTemplateDisplayFrm
			TemplateForm.ShowDialog()
			TemplateForm = Nothing
			Me.Cursor = Cursors.Default
			If DoneFlag = False Then Exit Sub
			StartQtyEntry(AddTemplateCmd)
		Else
			If IsNumeric(WOItemQtyTxt.Text) = False Then
				TmpMsg = MsgBox("Please Enter a Numeric Number", MsgBoxStyle.Critical, "Invalid Information")
				WOItemQtyTxt.Focus()
				Exit Sub
			End If
			Qty = WOItemQtyTxt.Text
			WorkOrderTemplateDS = WorkOrderTemplate1.GetWorkOrderTemplateInfo(GlobalMessage)
			Me.Cursor = Cursors.WaitCursor
			For v = 1 To WorkOrderTemplateDS.Tables("WorkOrderTemplate").Rows.Count
				Row = WorkOrderTemplateDS.Tables("WorkOrderTemplate").Rows(v - 1)
				AddWorkOrderAssembly(Trim(Row("AssemblyNumber")), ItemText(Row, "AssemblyName"), "", Row("Qty") * Qty, Row("IsPiecePart"), Row("Qty"), Qty)
			Next
			EndQtyEntry()
			DispWOItemList()
		End If
	End Sub

#End Region

#Region "Issue, transfer and print"

	Private Function ItemSelected() As Boolean
		If Not WOFrame.Visible Then Return False
		If WOItemList.SelectedIndex = -1 Then Return False
		Return True
	End Function

	''' <summary>
	''' Moves the parts of the selected item from stock into WIP and records what is short.
	''' </summary>
	Private Sub IssueItemCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IssueItemCmd.Click
		Dim WorkOrder As New WorkOrderInfo
		Dim Row As DataRow
		Dim Msg As MsgBoxResult
		Dim Index As Integer

		If Not ItemSelected() Then Exit Sub
		Index = WOItemList.SelectedIndex
		Row = CurrentWOItemsDS.Tables("WorkOrderItems").Rows(Index)
		If Row.Item("ItemClosed") = True Then
			Msg = MsgBox("This Item is Closed", MsgBoxStyle.Critical, "Cannot Issue Parts")
			Exit Sub
		End If
		If CheckNull(Row.Item("DateItemIssuedToWIP")) = False Then
			Msg = MsgBox("Parts for this Item were Issued on " & WOItemDateIssuedTxt.Text & Chr(13) & "Issue the Remaining Parts ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Item Already Issued")
			If Msg = MsgBoxResult.No Then Exit Sub
		Else
			Msg = MsgBox("Issue the Parts of " & Trim(Row.Item("AssemblyNum")) & " From Stock to WIP ?", MsgBoxStyle.YesNo, "Confirm Issue")
			If Msg = MsgBoxResult.No Then Exit Sub
		End If

		Me.Cursor = Cursors.WaitCursor
		IssueItemCmd.Enabled = False
		SerialNumLst.Items.Clear()
		SerialNumQtylst.Items.Clear()
		If Row.Item("IsPiecePart") = True Then
			WorkOrder.RemovePiecePartFromInvAndUpdateShortage(GlobalWorkOrderNum, Trim(Row.Item("AssemblyNum")), Row.Item("ItemQty"), CurrentWarehouseNum, ProgressBar1, SerialNumLst, SerialNumQtylst)
		Else
			WorkOrder.RemoveAssyPartsFromInvAndUpdateShortage(GlobalWorkOrderNum, Trim(Row.Item("AssemblyNum")), Row.Item("ItemQty"), CurrentWarehouseNum, ProgressBar1, SerialNumLst, SerialNumQtylst)
		End If
		WorkOrder.MarkWorkOrderItemIssued(Row.Item("AutoNumber"))
		IssueItemCmd.Enabled = True
		ProgressBar1.Visible = False
		Me.Cursor = Cursors.Default

		DispWOItemList()
		WOItemList.SelectedIndex = Index
		DisplayWOItemShortage()
	End Sub

	''' <summary>
	''' Issues the selected shortage part from what stock now holds.
	''' </summary>
	Private Sub IssueShortageCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IssueShortageCmd.Click
		Dim WorkOrder As New WorkOrderInfo
		Dim ShortRow As DataRow
		Dim TmpNumRemoved As Integer
		Dim Msg As MsgBoxResult

		If Not ItemSelected() Then Exit Sub
		If PartShortageLst.SelectedIndex = -1 Then Exit Sub
		ShortRow = CurrentShortPartsDs.Tables("WorkOrderShortParts").Rows(PartShortageLst.SelectedIndex)
		Me.Cursor = Cursors.WaitCursor
		WorkOrder.RemoveSinglePartFromInvAndUpdateShortage(GlobalWorkOrderNum, SelectedAssyNum, Trim(ShortRow.Item("ChildPartNum")), ShortRow.Item("ItemNumber"), ShortRow.Item("QtyShort"), CurrentWarehouseNum, TmpNumRemoved)
		Me.Cursor = Cursors.Default
		Msg = MsgBox(CStr(TmpNumRemoved) & " of " & Trim(ShortRow.Item("ChildPartNum")) & " Issued to WIP", MsgBoxStyle.Information, "Shortage Issued")
		DisplayWOItemShortage()
	End Sub

	''' <summary>
	''' Moves assembled units of the selected item into stock. Serialized assemblies get their
	''' serial numbers first; when every item is closed the work order can be closed.
	''' </summary>
	Private Sub TransferItemCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TransferItemCmd.Click
		Dim WorkOrder As New WorkOrderInfo
		Dim Inventory As New InventoryInfo
		Dim Row As DataRow
		Dim Msg As MsgBoxResult
		Dim Answer As String
		Dim QtyLeft As Integer
		Dim Qty As Integer
		Dim ItemClosed As Boolean
		Dim DateClosed As String = ""
		Dim I As Integer
		Dim AllClosed As Boolean

		If Not ItemSelected() Then Exit Sub
		Row = CurrentWOItemsDS.Tables("WorkOrderItems").Rows(WOItemList.SelectedIndex)
		If Row.Item("ItemClosed") = True Then
			Msg = MsgBox("This Item is Closed", MsgBoxStyle.Critical, "Cannot Transfer")
			Exit Sub
		End If
		If CheckNull(Row.Item("DateItemIssuedToWIP")) = True Then
			Msg = MsgBox("Please Issue the Item Parts to WIP First", MsgBoxStyle.Critical, "Cannot Transfer")
			Exit Sub
		End If
		QtyLeft = Row.Item("ItemQty") - Row.Item("NumAssyReturnedToStock")
		Answer = InputBox("Qty of " & Trim(Row.Item("AssemblyNum")) & " to Transfer to Stock", "Transfer From WIP to Stock", CStr(QtyLeft))
		If Len(Trim(Answer)) = 0 Then Exit Sub
		If Not IsNumeric(Answer) OrElse CInt(Answer) < 1 OrElse CInt(Answer) > QtyLeft Then
			Msg = MsgBox("Please Enter a Number from 1 to " & CStr(QtyLeft), MsgBoxStyle.Critical, "Invalid Information")
			Exit Sub
		End If
		Qty = CInt(Answer)

		SerialNumbersTransferedRtxt.Text = ""
		If SerializedAssemblyFlag = 1 AndAlso Inventory.GetSerializedStatus(Trim(Row.Item("AssemblyNum"))) = True Then
			GlobalStockNumber = Trim(Row.Item("AssemblyNum"))
			GlobalTotalQtyToRecieve = Qty
			CancelFlag = False
			SerialAssyNumbersFrm.DefInstance.ShowDialog()
			If CancelFlag = True Then Exit Sub
			' Each transfer's list ends with ":" so the lists stored one after another stay apart.
			If Len(Trim(SerialNumbersTransferedRtxt.Text)) > 0 Then
				WorkOrder.AddWorkOrderTransferedSerialNumbers(CStr(Row.Item("AutoNumber")), SerialNumbersTransferedRtxt.Text & ":")
			End If
		End If

		Me.Cursor = Cursors.WaitCursor
		Inventory.AddAssyQtyToStock(Trim(Row.Item("AssemblyNum")), Qty, CurrentWarehouseNum)
		ItemClosed = (Qty = QtyLeft)
		If ItemClosed Then DateClosed = VB.Format(Now, ComputerDateFormat)
		WorkOrder.EditWorkOrderItemsStatus(GlobalWorkOrderNum, Row.Item("AutoNumber"), ItemClosed, DateClosed, "", Row.Item("NumAssyReturnedToStock") + Qty, 0)
		Me.Cursor = Cursors.Default

		DispWOItemList()
		AllClosed = True
		For I = 1 To CurrentWOItemsDS.Tables("WorkOrderItems").Rows.Count
			If CurrentWOItemsDS.Tables("WorkOrderItems").Rows(I - 1).Item("ItemClosed") = False Then AllClosed = False
		Next I
		If AllClosed Then
			Msg = MsgBox("All Items Have Been Transferred" & Chr(13) & "Close Work Order # " & GlobalWorkOrderNum & " ?", MsgBoxStyle.YesNo, "Close Work Order")
			If Msg = MsgBoxResult.Yes Then
				Me.Cursor = Cursors.WaitCursor
				WorkOrder.CloseWorkOrderWithOutTransfer(GlobalWorkOrderNum, ProgressBar1)
				ProgressBar1.Visible = False
				Me.Cursor = Cursors.Default
				DisplayWorkOrder(GlobalWorkOrderNum)
			End If
		End If
	End Sub

	Private Sub ShowReport(ByVal ReportName As String, ByVal Dt As DataTable)
		Dim PrintForm As Form
		Dim Msg As MsgBoxResult
		If Dt Is Nothing OrElse Dt.Rows.Count = 0 Then
			Msg = MsgBox("Nothing Found to Print", MsgBoxStyle.Information, "Print")
			Exit Sub
		End If
		PrintReportName = ReportName
		PrintDt = Dt
		PrintForm = New PrintPortrait
		PrintForm.Show()
	End Sub

	Private Sub PrintKitListCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintKitListCmd.Click
		Dim WorkOrder As New WorkOrderInfo
		If Not ItemSelected() Then Exit Sub
		Me.Cursor = Cursors.WaitCursor
		ShowReport("kitlist.rpt", WorkOrder.PrintKitlist(GlobalWorkOrderNum, SelectedAssyNum, IncludePicturesChk, CurrentWarehouseNum).Tables("WorkOrderParts"))
		Me.Cursor = Cursors.Default
	End Sub

	Private Sub PrintKitLabelsCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintKitLabelsCmd.Click
		Dim WorkOrder As New WorkOrderInfo
		If Not ItemSelected() Then Exit Sub
		Me.Cursor = Cursors.WaitCursor
		ShowReport("kitlabels.rpt", WorkOrder.PrintKitLabels(GlobalWorkOrderNum, SelectedAssyNum, CurrentWarehouseNum).Tables("WorkOrderParts"))
		Me.Cursor = Cursors.Default
	End Sub

	Private Sub PrintShortageCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintShortageCmd.Click
		Dim WorkOrder As New WorkOrderInfo
		If Not ItemSelected() Then Exit Sub
		Me.Cursor = Cursors.WaitCursor
		ShowReport("shortlist.rpt", WorkOrder.PrintShortageList(GlobalWorkOrderNum, SelectedAssyNum, IncludePicturesChk, CurrentWarehouseNum).Tables("WorkOrderShortParts"))
		Me.Cursor = Cursors.Default
	End Sub

	Private Sub PrintWOShortageCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintWOShortageCmd.Click
		Dim WorkOrder As New WorkOrderInfo
		If Not WOFrame.Visible Then Exit Sub
		Me.Cursor = Cursors.WaitCursor
		' "%" takes the shortages of every assembly on the work order.
		ShowReport("shortlist.rpt", WorkOrder.PrintShortageList(GlobalWorkOrderNum, "%", IncludePicturesChk, CurrentWarehouseNum).Tables("WorkOrderShortParts"))
		Me.Cursor = Cursors.Default
	End Sub

	Private Sub PrintCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintCmd.Click
		Dim WorkOrder As New WorkOrderInfo
		If Not WOFrame.Visible Then Exit Sub
		Me.Cursor = Cursors.WaitCursor
		ShowReport("workorderrpt.rpt", WorkOrder.PrintWorkOrderInfo(GlobalWorkOrderNum).Tables("WorkOrderItems"))
		Me.Cursor = Cursors.Default
	End Sub

#End Region

End Class
