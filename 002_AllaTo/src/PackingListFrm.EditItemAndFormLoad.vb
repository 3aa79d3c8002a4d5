' Runs the packing list form's item edit cycle, its sales order search box, its load and close,
' and its pounds/kilograms switch. The edit button is a two-state toggle, and its caption (English
' or Spanish, picked by LanguageFlag) is the only record of which state the form is in. In the
' Done state the code validates the data, checks the packed quantity against the sales order,
' saves through PackingListInfo, and then reloads PackingListDs and PackingListBoxDs. The form
' flags DoNotExecFlag and IsInitializing keep the selection and option handlers from reacting
' while lists are being filled.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class PackingListFrm
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' The caption decides the branch. "Edit Item"/"Editar Tema" opens editing and
	''' "Done"/"Completo" saves, so any other caption makes a click do nothing.
	''' </summary>
	Private Sub EditItemCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EditItemCmd.Click
		Dim PartNumFoundArray() As DataRow
		Dim Index As Integer
		Dim Criteria As String
		Dim Answer As MsgBoxResult
		Dim PackingListItemNum As Integer
		Dim SortOrder As String
		Dim Counter As Integer
		Dim I As Integer
		Dim CountryCode As String = ""
		Dim Units As String = ""
		Dim TempSalesOrderNum As Integer
		Dim QbSalesClass As New PRIDANIA.SalesInfo
		Dim QbPackingListClass As New PRIDANIA.PackingListInfo
		
		
		' With no item selected, a click does nothing in either state.
		If ItemNumList.SelectedIndex = -1 Then Exit Sub
		
		'this code is for editing an item
		If EditItemCmd.Text = "Edit Item" Or EditItemCmd.Text = "Editar Tema" Then
			
			' SalesDs is reloaded when editing starts, so the quantity check in the Done branch
			' compares against the current sales order lines.
			SalesDs = QbSalesClass.GetSalesInfo(SalesOrderNumLbl.Text, "SoNum1", "")
			
			DisplayAndSelectPartNumCmd.Visible = True
			
			If LanguageFlag = 0 Then
				EditItemCmd.Text = "Done"
			End If
			If LanguageFlag = 1 Then
				EditItemCmd.Text = "Completo"
			End If
			
			' Navigation and add/remove are locked so the selected item and box cannot change
			' mid-edit. The Done branch turns the same controls back on.
			AddItemCmd.Enabled = False
			RemoveItemCmd.Enabled = False
			BoxFrame.Enabled = False
			Frame1.Enabled = False
			ItemNumList.Enabled = False
			SearchLst.Enabled = False
			EnterTxt.Enabled = False
			BoxNumberLst.Enabled = False
			AddNewPackagingTypeCmd.Enabled = True
			AddNewItemTypeCmd.Enabled = True
			EnableItemFrame()
			ShipToRTxt.ReadOnly = False
			ShipToRTxt.BackColor = System.Drawing.Color.LightYellow
			
			Exit Sub
		End If
		
		'this code is for the done command
		
		
		If EditItemCmd.Text = "Done" Or EditItemCmd.Text = "Completo" Then
			
			'before editing check to see if data is good
			If CheckForAllGoodData = False Then
				Exit Sub
			End If
			' Counter sums the pieces on other packing list rows that carry the same stock number
			' and sales order item. The edited row's new total is added later.
			Counter = 0
			'get the Sales Order Item Num of the item getting edited
			Try
				' A label that cannot convert gives -1, so the quantity check below applies only
				' to sales rows whose ItemNum is -1.
				TempSalesOrderNum = CInt(SalesOrderItemNumLbl.Text)
			Catch ex As Exception
				'if there is no sales order number then trap that
				TempSalesOrderNum = -1
			End Try
			
			'check to see if changing the Part Number is the same item of that salesordernum
			
			'if packinglist number isn't zero it means there's
			'already something in the packing list
			If PackingListDs.Tables("PackingList").Rows.Count > 0 Then
				For I = 1 To PackingListDs.Tables("PackingList").Rows.Count
					
					' Rows whose ItemNum equals the selected item number are skipped, so the
					' edited row's old piece count is not added on top of its new one.
					If PackingListDs.Tables("PackingList").Rows(I - 1)("ItemNum") <> CInt(ItemNumList.SelectedItem) AndAlso (CStr(PackingListDs.Tables("PackingList").Rows(I - 1)("StockNum")) = InternalStockNumLbl.Text And PackingListDs.Tables("PackingList").Rows(I - 1)("SalesOrderItemNum") = TempSalesOrderNum) Then
						'check to see if the total is greater than the qty in the sales order
						Counter = Counter + PackingListDs.Tables("PackingList").Rows(I - 1)("TotalNumPiecesInBox")
					End If
					
				Next 
			End If
			
			
			
			
			SortOrder = "StockNum"
			' The stock number is compared as a whole, with any apostrophe doubled.
			Criteria = "StockNum = '" & Replace(InternalStockNumLbl.Text, "'", "''") & "'"
			PartNumFoundArray = SalesDs.Tables("Sales").Select(Criteria, SortOrder)
			' Select returns an empty array when no sales line matches, giving an upper bound of
			' -1. In that case the quantity check is skipped.
			If PartNumFoundArray.GetUpperBound(0) > -1 Then
				For Index = 0 To PartNumFoundArray.GetUpperBound(0)
					
					If PartNumFoundArray(Index)("ItemNum") = TempSalesOrderNum Then
						
						' For example, two other rows hold 10 and 5 pieces, this item now totals
						' 20, and the sales quantity is 30. Then 15 + 20 = 35 exceeds 30, so the
						' user is asked. The check runs once for each sales line whose ItemNum
						' equals TempSalesOrderNum.
						If (Counter + CInt(TotalPieceslbl.Text)) > PartNumFoundArray(Index)("Qty") Then
							If LanguageFlag = 0 Then
								Answer = MsgBox("Total Number Of Pieces Exceed Qty In the Sales Order " & vbCrLf & "                           Is this Ok", MsgBoxStyle.YesNo, "Sales Qty = " & CStr(PartNumFoundArray(Index)("Qty")))
							End If
							If LanguageFlag = 1 Then
								Answer = MsgBox("El número total de piezas superior a la cantidad en la orden de venta" & vbCrLf & "                           ¿Es esta Ok", MsgBoxStyle.YesNo, "Cantidad de venta = " & CStr(PartNumFoundArray(Index)("Qty")))
							End If
							
							' Only an explicit No aborts and puts focus back on the package
							' quantity. If LanguageFlag is neither 0 nor 1, no prompt is shown,
							' Answer stays at its default, and the save goes ahead.
							If Answer = MsgBoxResult.No Then
								QtyOfPkgTxt.Focus()
								Exit Sub
							End If
						End If
					End If
				Next 
			End If
			
			
			
			
			' If neither option is checked, Units is saved as an empty string.
			If LbsOpt.Checked = True Then
				Units = "Lbs"
			End If
			If KgOpt.Checked = True Then
				Units = "Kg"
			End If
			
			' The country code is looked up only when country codes are enabled and a real
			' country, not the prompt text, is chosen. Otherwise an empty code is saved.
			If PackingListCountryCodesFlag = 1 Then
				If Len(Trim(ContryOfOrignCmb.Text)) > 0 And ContryOfOrignCmb.Text <> "Select Country of Origin" Then
					CountryCode = QbPackingListClass.GetCountryCodesInfo(ContryOfOrignCmb.Text)
				End If
			End If
			
			
			
			' The record key is read from PackingListBoxDs at the list's selected index, so
			' ItemNumList must list the box items in the same order as that table's rows.
			PackingListItemNum = PackingListBoxDs.Tables("PackingList").Rows(ItemNumList.SelectedIndex)("AutoNumber")
			' These CInt and CSng conversions throw on blank or non-numeric text. They rely on
			' CheckForAllGoodData having passed above.
			QbPackingListClass.EditPackingListItemInfo(SalesOrderNumLbl.Text, CInt(SalesQtyLbl.Text), CInt(TotalNumOfBoxesLbl.Text), CInt(BoxNumLbl.Text), InternalStockNumLbl.Text, CInt(ItemNumList.SelectedItem), CSng(BoxWeightTxt.Text), Units, PackagingTypeCmb.Text, CInt(QtyOfPkgTxt.Text), CInt(QtyEachPkgTxt.Text), ItemTypeCmb.Text, CInt(TotalPieceslbl.Text), ManfPartNumLbl.Text, CustomerStockNumLbl.Text, DateCodeTxt.Text, CountryCode, BatchCodeLbl.Text, RevNumLbl.Text, SalesOrderItemNumLbl.Text, ShipToRTxt.Text, PackingListItemNum)
			
			'refresh dataset so view class can work with it properly
			PackingListDs = QbPackingListClass.GetSearchInfo(Me.SalesOrderNumLbl.Text)
			
			
			' The box items are reloaded for the same box number, so the index lookups above stay
			' in step with what is saved.
			PackingListBoxDs = QbPackingListClass.GetPackingListBoxItems(SalesOrderNumLbl.Text, CInt(BoxNumLbl.Text))
			
			AddNewPackagingTypeCmd.Enabled = False
			AddNewItemTypeCmd.Enabled = False
			
			
			If LanguageFlag = 0 Then
				EditItemCmd.Text = "Edit Item"
			End If
			If LanguageFlag = 1 Then
				EditItemCmd.Text = "Editar Tema"
			End If
			
			AddItemCmd.Enabled = True
			RemoveItemCmd.Enabled = True
			BoxFrame.Enabled = True
			Frame1.Enabled = True
			ItemNumList.Enabled = True
			SearchLst.Enabled = True
			EnterTxt.Enabled = True
			BoxNumberLst.Enabled = True
			
			DisableItemFrame()
			
			DisplayAndSelectPartNumCmd.Visible = False
			
			ShipToRTxt.ReadOnly = True
			ShipToRTxt.BackColor = System.Drawing.SystemColors.Window
			
			'update qty issued once packing list item has been saved
			QtyIssuedLbl.Text = Format(QbSalesClass.GetQtyIssued(SalesOrderNumLbl.Text, TempSalesOrderNum), "##########0")
		End If
		
	End Sub
	
	''' <summary>
	''' Uppercases letters, drops characters that would break the quoted search text, and runs a
	''' sales order search. The search runs on Enter only, or on each key when SmartCMBFlag is set.
	''' </summary>
	Private Sub EnterTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles EnterTxt.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim KeyCode As Short
		Dim SQLStr As String
		
		
		Dim QbPackingListClass As New PRIDANIA.PackingListInfo
		Dim QbSalesClass As New PRIDANIA.SalesInfo
		
		
		KeyCode = KeyAscii
		Select Case KeyCode
			' For example, 'a' (97) becomes 65, 'A'. Writing it back into KeyChar makes the text
			' box show the uppercase letter too.
			Case 97 To 122 '' a - z  change to A-Z
				KeyAscii = KeyCode - 32
				eventArgs.KeyChar = Chr(KeyAscii)
			' Marking the key handled keeps it out of the text box and out of the search.
			Case 39, 124, 91, 93 '' Single quote, pipe, [ or ]
				KeyAscii = 32 '' Change to blank
				eventArgs.Handled = True 'kill keystrokes
				Exit Sub
			Case 27 'if escape pressed then get out
				Cursor = System.Windows.Forms.Cursors.Default
				eventArgs.Handled = True
				Exit Sub
			' Control keys below 13, such as backspace (8), and 14 to 24 leave without searching.
			' Enter (13) falls through. 25 to 31 also fall through but fail the KeyCode > 31 test
			' below.
			Case Is < 13, 14 To 24
				Cursor = System.Windows.Forms.Cursors.Default
				Exit Sub
		End Select
		
		' Without SmartCMBFlag, only Enter searches, with a prefix pattern. KeyCode is set to 32
		' so the search test below passes.
		If Not SmartCMBFlag Then
			If KeyCode <> 13 Then Exit Sub
			SQLStr = "'" & Replace(EnterTxt.Text, "'", "''") & "%';"
			KeyCode = 32
		Else
			KeyCode = KeyAscii
			' KeyPress fires before the text box takes the key, so the typed character is put in
			' by hand at the caret, in place of any selected text. In that case it is the
			' uppercased form from above.
			SQLStr = "'" & Replace(GlobalS.TextWithKey(EnterTxt, Chr(KeyCode)), "'", "''") & "%';"
			' In smart mode, Enter searches for the text anywhere ('%text%'). Any other key
			' searches by prefix on the text including the new key.
			If KeyCode = 13 Then
				SQLStr = "'%" & Replace(EnterTxt.Text, "'", "''") & "%';"
				KeyCode = 32
			End If
		End If
		
		If NeedToClearFlag = True Then
			ClearForm()
		End If
		
		Dim SearchCriteriaCount As Integer
		
		Cursor = System.Windows.Forms.Cursors.WaitCursor
		' For example, with "AB" typed and then 'c', SQLStr is 'ABC%'; and after the trailing ';'
		' is cut it becomes 'ABC%' ORDER BY SalesOrderNum;.
		If KeyCode <> 13 And KeyCode > 31 Then
			
			SQLStr = Mid(SQLStr, 1, Len(SQLStr) - 1)
			SQLStr = SQLStr & " ORDER BY SalesOrderNum;"
			SearchDs = QbSalesClass.SearchSales(SQLStr, "SONum")
			SearchCriteriaCount = SearchDs.Tables("Sales").Rows.Count
			' An empty result is still bound, so the list shows no matches instead of the previous
			' search.
			If SearchCriteriaCount = 0 Then
				SearchLst.DataSource = SearchDs.Tables("Sales")
				SearchLst.DisplayMember = "SalesOrderNum"
				Cursor = System.Windows.Forms.Cursors.Default
				SearchLst.Visible = True
				Exit Sub
			End If
			
			' DoNotExecFlag is raised while the list is rebound, so handlers that check it ignore
			' the selection changes this causes.
			DoNotExecFlag = True
			SearchLst.DataSource = SearchDs.Tables("Sales")
			SearchLst.DisplayMember = "SalesOrderNum"
			SearchLst.Refresh()
			DoNotExecFlag = False
			
			' The customer name and the packing-list indicator reflect the first matching sales
			' order only.
			If CheckNull(SearchDs.Tables("Sales").Rows(0)("CustomerName")) = False Then
				NameLbl.Text = CStr(SearchDs.Tables("Sales").Rows(0)("CustomerName"))
			End If
			
			If QbPackingListClass.CheckForPackingList(CStr(SearchDs.Tables("Sales").Rows(0)("SalesOrderNum"))) = True Then
				NoPackingListFoundLbl.Visible = False
			Else
				NoPackingListFoundLbl.Visible = True
			End If
			NameLbl.Visible = True
			SearchLst.Visible = True
		End If
		Cursor = System.Windows.Forms.Cursors.Default
		SearchLst.Visible = True
		If KeyAscii = 0 Then eventArgs.Handled = True
		
	End Sub
	
	Private Sub PackingListFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim AllCountryCodeDs As DataSet
		Dim I As Integer
		Dim QbPacklingListItemClass As New PRIDANIA.PackingListInfo
		Dim QbPackingTypeClass As New PRIDANIA.PackagingTypeInfo
		Dim QbWarehouseClass As New PRIDANIA.WareHouseInfo
		Dim Answer As MsgBoxResult
		
		' The packaging and item type combos are filled before the optional country and warehouse
		' setup.
		LoadPackingType()
		LoadItemType()
		
		'add in country of origin codes if flag is set
		If PackingListCountryCodesFlag = 1 Then
			ContryofOriginLbl.Visible = True
			ContryOfOrignCmb.Visible = True
			AllCountryCodeDs = QbPacklingListItemClass.GetAllCountryCodesInfo
			' Countries with a null name are skipped. The others are added in table order.
			For I = 1 To AllCountryCodeDs.Tables("CountryCodes").Rows.Count
				If CheckNull(AllCountryCodeDs.Tables("CountryCodes").Rows(I - 1)("CountryName")) = False Then
					ContryOfOrignCmb.Items.Add(AllCountryCodeDs.Tables("CountryCodes").Rows(I - 1)("CountryName"))
				End If
			Next 
		End If
		
		'show multiwarehouse code if global flag is set
		If MultiWarehouseFlag = 1 Then
			WarehouseDs = QbWarehouseClass.LoadWarehouseDataset
			
			' With multi-warehouse on and no warehouse defined, the form shows a message and
			' closes itself during load.
			If WarehouseDs.Tables("WarehouseNames").Rows.Count = 0 Then
				
				If LanguageFlag = 0 Then
					Answer = MsgBox("Must Add a Warehouse First" & Chr(13) & "Select Inventory then Add Warehouse", MsgBoxStyle.Critical, "No Warehouse Found")
				End If
				If LanguageFlag = 1 Then
					Answer = MsgBox("Debes agregar un almacén primero" & Chr(13) & "Seleccionar el inventario y después agregar el almacén", MsgBoxStyle.Critical, "Ningún almacén encontrado")
				End If
				
				Me.Close()
				Exit Sub
				
			Else
				DoNotExecFlag = True
				WarehouseCmb.DataSource = WarehouseDs.Tables("WarehouseNames")
				WarehouseCmb.DisplayMember = "WareHouseNum"
				' Selects the warehouse whose number equals CurrentUserWarehouse. If several
				' match, the last one wins. If none match, the binding's default selection stays.
				For I = 1 To WarehouseDs.Tables("WarehouseNames").Rows.Count
					If WarehouseDs.Tables("WarehouseNames").Rows(I - 1)("WareHouseNum") = CurrentUserWarehouse Then
						WarehouseCmb.SelectedIndex = I - 1
					End If
				Next 
				DoNotExecFlag = False
			End If
		End If
		
		' IsInitializing is cleared only here. Until then, the item list and unit option handlers
		' return at once.
		PackingListFrm.DefInstance.IsInitializing = False
		DoNotExecFlag = False
	End Sub
	
	Private Sub LoadPackingType()
		Dim DS As DataSet
		Dim I As Integer
		Dim QbPackingTypeClass As New PRIDANIA.PackagingTypeInfo
		
		
		' Clearing first lets this be called again without duplicating entries.
		PackagingTypeCmb.Items.Clear()
		DS = QbPackingTypeClass.GetAllInfo
		For I = 1 To DS.Tables("PackingListPackagingType").Rows.Count
			PackagingTypeCmb.Items.Add(DS.Tables("PackingListPackagingType").Rows(I - 1)("PackagingType"))
		Next 
	End Sub
	
	Private Sub LoadItemType()
		Dim DS As DataSet
		Dim I As Integer
		Dim QbItemTypeClass As New PRIDANIA.ItemTypeInfo
		
		
		' Clearing first lets this be called again without duplicating entries.
		ItemTypeCmb.Items.Clear()
		DS = QbItemTypeClass.GetAllInfo
		For I = 1 To DS.Tables("PackingListItemType").Rows.Count
			ItemTypeCmb.Items.Add(DS.Tables("PackingListItemType").Rows(I - 1)("ItemType"))
		Next 
	End Sub
	
	Private Sub PackingListFrm_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
		Dim Cancel As Short = eventArgs.Cancel
		
		' Closing is cancelled while CreateNewCmd shows "Done" or "Completo". The Short 1 becomes True.
		If CreateNewCmd.Text = "Done" Or CreateNewCmd.Text = "Completo" Then Cancel = 1
		eventArgs.Cancel = Cancel
		
	End Sub
	
	Private Sub PackingListFrm_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
		' The form disposes itself once closed, so its controls and datasets cannot be used after
		' closing.
		Me.Dispose()
	End Sub
	
	Private Sub ItemNumList_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ItemNumList.SelectedIndexChanged
		' Selecting an item shows it only after load has finished, with something selected, and
		' when no list rebinding is in progress.
		If PackingListFrm.DefInstance.IsInitializing = True Then Exit Sub
		If ItemNumList.SelectedIndex = -1 Then Exit Sub
		If DoNotExecFlag = True Then Exit Sub
		DisplayPackingListItem(ItemNumList.SelectedIndex)
	End Sub
	
	Private Sub KgOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles KgOpt.CheckedChanged
		Dim TmpWeight As Single
		
		If PackingListFrm.DefInstance.IsInitializing = True Then Exit Sub
		' CheckedChanged fires on both options when the unit switches. Only the one becoming
		' checked converts, so the weight is converted once.
		If eventSender.Checked Then
			
			If Len(Trim(BoxWeightTxt.Text)) < 1 Then
				Exit Sub
			End If
			If Not IsNumeric(BoxWeightTxt.Text) Then
				Exit Sub
			End If
			TmpWeight = CSng(BoxWeightTxt.Text)
			' Pounds become kilograms. For example, 10 gives 4.536, shown as "4.536". A blank or
			' non-numeric weight is left unchanged.
			TmpWeight = TmpWeight * 0.4536
			BoxWeightTxt.Text = VB6.Format(TmpWeight, "########0.000")
		End If
		
	End Sub
	
	Private Sub LbsOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LbsOpt.CheckedChanged
		Dim TmpWeight As Single
		
		If PackingListFrm.DefInstance.IsInitializing = True Then Exit Sub
		If eventSender.Checked Then
			If Len(Trim(BoxWeightTxt.Text)) < 1 Then
				Exit Sub
			End If
			If Not IsNumeric(BoxWeightTxt.Text) Then
				Exit Sub
			End If
			TmpWeight = CSng(BoxWeightTxt.Text)
			' Kilograms become pounds. For example, 4.536 × 2.2046 = 9.99987, shown as "10.000".
			' Repeated switching can drift slightly, because both factors are rounded.
			TmpWeight = TmpWeight * 2.2046
			BoxWeightTxt.Text = VB6.Format(TmpWeight, "########0.000")
		End If
		
	End Sub
	
End Class
