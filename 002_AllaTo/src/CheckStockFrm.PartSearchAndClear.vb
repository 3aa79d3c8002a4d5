Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Partial Friend Class CheckStockFrm
	Inherits System.Windows.Forms.Form
	
	Private Sub EnterTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles EnterTxt.KeyPress
		Dim KeyPressed As Short = Asc(eventArgs.KeyChar)
		Dim Item As VIC.InventoryInfo = New VIC.InventoryInfo
		Dim KeyAscii As Short
		Dim SearchString As String
		Dim PurchaseItem As VIC.PurchaseInfo = New VIC.PurchaseInfo
		Dim RowCount As Integer
		
		KeyAscii = KeyPressed
		Select Case KeyAscii
			Case 39, 124, 91, 93
				KeyPressed = 32
				eventArgs.Handled = True
				Exit Sub
		End Select
		
		If KeyAscii = 27 Then
			Cursor = System.Windows.Forms.Cursors.Default
			eventArgs.Handled = True
			Exit Sub
		ElseIf KeyAscii <> 13 And KeyAscii < 25 Then 
			Cursor = System.Windows.Forms.Cursors.Default
			Exit Sub
		End If
		
		
		'Only do a wildcard search on the front of the string if the Enter Key has been pressed (13)
		If Not GlobalS.SmartCMBFlag And Not PartNameOpt.Checked Then
			'Only do a wildcard search on the front of the string and not on the end of the string
			If KeyAscii <> 13 Then
				Exit Sub
			Else
				SearchString = "'" & EnterTxt.Text.Replace("'", "''") & "%';"
				KeyAscii = 32
			End If
		Else
			'Only do a wildcard search on the front of the string if the user presses only enter
			If KeyAscii = 13 And Not PartNameOpt.Checked Then
				Cursor = System.Windows.Forms.Cursors.Default
				Exit Sub
			Else
				KeyAscii = KeyPressed
				SearchString = "'" & GlobalS.TextWithKey(EnterTxt, VB.Chr(KeyAscii)).Replace("'", "''") & "%';"
				If KeyAscii = 13 Then
					SearchString = "'" & "%" & EnterTxt.Text.Replace("'", "''") & "%';"
				End If
			End If
		End If
		
		SearchLst1.Visible = False
		'Do we need to clear the form?
		If GlobalS.NeedToClearFlag Then
			ClearForm()
		End If
		
		If ManfNumOpt.Checked Then
			Cursor = System.Windows.Forms.Cursors.WaitCursor
			If KeyAscii <> 13 And KeyAscii > 31 Then
				SearchString = VB.Left(SearchString, Len(SearchString) - 1)
				SearchString = SearchString & " ORDER BY ManfPartNum;"
				
				'Perform the search and return a dataset with all the data
				SearchDs = Item.SearchInventory(SearchString, "ManfPartNum", WarehouseCmb.Text)
				
				'Let's get the numbe of records found and fill the list box
				RowCount = SearchDs.Tables("Inventory").Rows.Count
				If RowCount = 0 Then
					SearchLst.DataSource = Nothing
					SearchLst.Items.Clear()
					Picture1.Visible = False
					Cursor = System.Windows.Forms.Cursors.Default
					Exit Sub
				End If
				GlobalS.DoNotExecFlag = True
				
				SearchLst.DataSource = SearchDs.Tables("Inventory")
				SearchLst.DisplayMember = "ManfPartNum"
				GlobalS.DoNotExecFlag = False
				'Name textbox
				If GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
					NameLbl.Visible = True
					NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")
				End If
			End If
			Cursor = System.Windows.Forms.Cursors.Default
			'get the picture
			If SearchDs.Tables("Inventory").Rows.Count > 0 Then
				GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
				Image.FindImage(Picture1, GlobalS.PictureFilename)
			End If
		End If
		
		If StockNumOpt.Checked Then
			Cursor = System.Windows.Forms.Cursors.WaitCursor
			If KeyAscii <> 13 And KeyAscii > 31 Then
				SearchString = VB.Left(SearchString, Len(SearchString) - 1)
				SearchString = SearchString & " ORDER BY StockNum;"
				SearchDs = Item.SearchInventory(SearchString, "StockNum", WarehouseCmb.Text)
				
				'Let's get the numbe of records found and fill the list box
				RowCount = SearchDs.Tables("Inventory").Rows.Count
				If RowCount = 0 Then
					SearchLst.DataSource = Nothing
					SearchLst.Items.Clear()
					Picture1.Visible = False
					Cursor = System.Windows.Forms.Cursors.Default
					Exit Sub
				End If
				GlobalS.DoNotExecFlag = True
				
				SearchLst.DataSource = SearchDs.Tables("Inventory")
				SearchLst.DisplayMember = "StockNum"
				GlobalS.DoNotExecFlag = False
				'Name textbox
				If GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")) = False Then
					NameLbl.Visible = True
					NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")
				End If
			End If
			Cursor = System.Windows.Forms.Cursors.Default
			'get the picture
			If SearchDs.Tables("Inventory").Rows.Count > 0 Then
				GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
				Image.FindImage(Picture1, GlobalS.PictureFilename)
			End If
		End If
		
		
		If PartNameOpt.Checked And KeyAscii = 13 Then
			Cursor = System.Windows.Forms.Cursors.WaitCursor
			GlobalS.DataHasBeenRefined = False
			SearchString = VB.Left(SearchString, Len(SearchString) - 1)
			SearchString = SearchString & " ORDER BY PartDescription;"
			
			'Perform the search and return a dataset with all the data
			SearchDs = Item.SearchInventory(SearchString, "PartDescription", WarehouseCmb.Text)
			
			'Let's get the numbe of records found and fill the list box
			RowCount = SearchDs.Tables("Inventory").Rows.Count
			If RowCount = 0 Then
				SearchLst.DataSource = Nothing
				SearchLst.Items.Clear()
				Picture1.Visible = False
				Cursor = System.Windows.Forms.Cursors.Default
				Exit Sub
			End If
			GlobalS.DoNotExecFlag = True
			SearchLst.DataSource = SearchDs.Tables("Inventory")
			SearchLst.DisplayMember = "PartDescription"
			GlobalS.DoNotExecFlag = False
			SearchLst.SelectedIndex = 0
			'Name textbox
			If GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")) = False Then
				NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")
				NameLbl.Visible = True
			End If
			Cursor = System.Windows.Forms.Cursors.Default
			'get the picture
			If SearchDs.Tables("Inventory").Rows.Count > 0 Then
				GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
				Image.FindImage(Picture1, GlobalS.PictureFilename)
			End If
			SearchLst.Visible = True
			
		End If
		
		If ManfNameOpt.Checked Then
			Cursor = System.Windows.Forms.Cursors.WaitCursor
			If KeyAscii <> 13 And KeyAscii > 31 Then
				SearchString = VB.Left(SearchString, Len(SearchString) - 1)
				SearchString = SearchString & " ORDER BY ManfName;"
				
				'Perform the search and return a dataset with all the data
				SearchDs = Item.SearchInventory(SearchString, "ManfName", WarehouseCmb.Text)
				
				'Let's get the numbe of records found and fill the list box
				RowCount = SearchDs.Tables("Inventory").Rows.Count
				If RowCount = 0 Then
					SearchLst.DataSource = Nothing
					SearchLst.Items.Clear()
					Picture1.Visible = False
					Cursor = System.Windows.Forms.Cursors.Default
					Exit Sub
				End If
				GlobalS.DoNotExecFlag = True
				SearchLst.DataSource = SearchDs.Tables("Inventory")
				SearchLst.DisplayMember = "ManfName"
				GlobalS.DoNotExecFlag = False
			End If
			Cursor = System.Windows.Forms.Cursors.Default
		End If
		
		If CategoryOpt.Checked Then
			Cursor = System.Windows.Forms.Cursors.WaitCursor
			If KeyAscii <> 13 And KeyAscii > 31 Then
				SearchString = VB.Left(SearchString, Len(SearchString) - 1)
				SearchString = SearchString & " ORDER BY Category;"
				
				'Perform the search and return a dataset with all the data
				SearchDs = Item.SearchInventory(SearchString, "Category", WarehouseCmb.Text)
				
				'Let's get the numbe of records found and fill the list box
				RowCount = SearchDs.Tables("Inventory").Rows.Count
				If RowCount = 0 Then
					SearchLst.DataSource = Nothing
					SearchLst.Items.Clear()
					Picture1.Visible = False
					Cursor = System.Windows.Forms.Cursors.Default
					Exit Sub
				End If
				GlobalS.DoNotExecFlag = True
				
				SearchLst.DataSource = SearchDs.Tables("Inventory")
				SearchLst.DisplayMember = "Category"
				GlobalS.DoNotExecFlag = False
				GlobalS.DoNotExecFlag = False
				SearchLst.SelectedIndex = 0
			End If
			Cursor = System.Windows.Forms.Cursors.Default
		End If
		
		If UsageLocationOpt.Checked Then
			Cursor = System.Windows.Forms.Cursors.WaitCursor
			SearchString = VB.Left(SearchString, Len(SearchString) - 1)
			SearchString = SearchString & " ORDER BY UsageLocation;"
			
			'Perform the search and return a dataset with all the data
			SearchDs = Item.SearchInventory(SearchString, "UsageLocation", WarehouseCmb.Text)
			
			'Let's get the numbe of records found and fill the list box
			RowCount = SearchDs.Tables("Inventory").Rows.Count
			If RowCount = 0 Then
				SearchLst.DataSource = Nothing
				SearchLst.Items.Clear()
				Picture1.Visible = False
				Cursor = System.Windows.Forms.Cursors.Default
				Exit Sub
			End If
			GlobalS.DoNotExecFlag = True
			
			SearchLst.DataSource = SearchDs.Tables("Inventory")
			SearchLst.DisplayMember = "UsageLocation"
			GlobalS.DoNotExecFlag = False
			GlobalS.DoNotExecFlag = False
			SearchLst.SelectedIndex = 0
			Cursor = System.Windows.Forms.Cursors.Default
			'get the picture
			If SearchDs.Tables("Inventory").Rows.Count > 0 Then
				GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
				Image.FindImage(Picture1, GlobalS.PictureFilename)
			End If
		End If
		
		If SupplierNumOpt.Checked Then
			Cursor = System.Windows.Forms.Cursors.WaitCursor
			SearchString = VB.Left(SearchString, Len(SearchString) - 1)
			SearchString = SearchString & " ORDER BY VendorInternalPartNum;"
			
			'Perform the search and return a dataset with all the data
			SearchDs = PurchaseItem.SearchPurchaseInventory(SearchString, "VendorInternalPartNum")
			
			'Let's get the numbe of records found and fill the list box
			RowCount = SearchDs.Tables("Purchase").Rows.Count
			If RowCount = 0 Then
				SearchLst.DataSource = Nothing
				SearchLst.Items.Clear()
				Picture1.Visible = False
				Cursor = System.Windows.Forms.Cursors.Default
				Exit Sub
			End If
			GlobalS.DoNotExecFlag = True
			
			SearchLst.DataSource = SearchDs.Tables("Purchase")
			SearchLst.DisplayMember = "VendorInternalPartNum"
			GlobalS.DoNotExecFlag = False
			GlobalS.DoNotExecFlag = False
			SearchLst.SelectedIndex = 0
			Cursor = System.Windows.Forms.Cursors.Default
			'get the picture
			If SearchDs.Tables("Purchase").Rows.Count > 0 Then
				GlobalS.PictureFilename = Trim(SearchDs.Tables("Purchase").Rows(0).Item("StockNum"))
				Image.FindImage(Picture1, GlobalS.PictureFilename)
			End If
		End If
		
		If SupplierNameOpt.Checked Then
			Cursor = System.Windows.Forms.Cursors.WaitCursor
			SearchString = VB.Left(SearchString, Len(SearchString) - 1)
			SearchString = SearchString & " ORDER BY SupplierName;"
			
			'Perform the search and return a dataset with all the data
			SearchDs = PurchaseItem.SearchPurchaseInventory(SearchString, "SupplierName")
			
			'Let's get the numbe of records found and fill the list box
			RowCount = SearchDs.Tables("Purchase").Rows.Count
			If RowCount = 0 Then
				SearchLst.DataSource = Nothing
				SearchLst.Items.Clear()
				Picture1.Visible = False
				Cursor = System.Windows.Forms.Cursors.Default
				Exit Sub
			End If
			GlobalS.DoNotExecFlag = True
			
			SearchLst.DataSource = SearchDs.Tables("Purchase")
			SearchLst.DisplayMember = "SupplierName"
			GlobalS.DoNotExecFlag = False
			GlobalS.DoNotExecFlag = False
			SearchLst.SelectedIndex = 0
			Cursor = System.Windows.Forms.Cursors.Default
		End If
		
		If BinLocationOpt.Checked Then
			Cursor = System.Windows.Forms.Cursors.WaitCursor
			If KeyAscii <> 13 And KeyAscii > 31 Then
				SearchString = VB.Left(SearchString, Len(SearchString) - 1)
				SearchString = SearchString & " ORDER BY BinLocation;"
				
				'Perform the search and return a dataset with all the data
				SearchDs = Item.SearchInventoryNoDistinct(SearchString, "BinLocation", WarehouseCmb.Text)
				
				'Let's get the numbe of records found and fill the list box
				RowCount = SearchDs.Tables("Inventory").Rows.Count
				If RowCount = 0 Then
					SearchLst.DataSource = Nothing
					SearchLst.Items.Clear()
					Picture1.Visible = False
					Cursor = System.Windows.Forms.Cursors.Default
					Exit Sub
				End If
				GlobalS.DoNotExecFlag = True
				SearchLst.DataSource = SearchDs.Tables("Inventory")
				SearchLst.DisplayMember = WarehouseCmb.Text & "BinLocation"
				GlobalS.DoNotExecFlag = False
				SearchLst.SelectedIndex = 0
				'Name textbox
				If GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")) = False Then
					NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")
				End If
			End If
			Cursor = System.Windows.Forms.Cursors.Default
			'get the picture
			If SearchDs.Tables("Inventory").Rows.Count > 0 Then
				GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
				Image.FindImage(Picture1, GlobalS.PictureFilename)
			End If
		End If
		
		If CustomSearch1Opt.Checked Then
			Cursor = System.Windows.Forms.Cursors.WaitCursor
			If KeyAscii <> 13 And KeyAscii > 31 Then
				SearchString = VB.Left(SearchString, Len(SearchString) - 1)
				SearchString = SearchString & " ORDER BY CustomTxt1;"
				
				'Perform the search and return a dataset with all the data
				SearchDs = Item.SearchInventory(SearchString, "CustomTxt1", WarehouseCmb.Text)
				
				'Let's get the numbe of records found and fill the list box
				RowCount = SearchDs.Tables("Inventory").Rows.Count
				If RowCount = 0 Then
					SearchLst.DataSource = Nothing
					SearchLst.Items.Clear()
					Picture1.Visible = False
					Cursor = System.Windows.Forms.Cursors.Default
					Exit Sub
				End If
				GlobalS.DoNotExecFlag = True
				SearchLst.DataSource = SearchDs.Tables("Inventory")
				SearchLst.DisplayMember = "CustomTxt1"
				GlobalS.DoNotExecFlag = False
				'Name textbox
				If GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
					NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")
				End If
			End If
			Cursor = System.Windows.Forms.Cursors.Default
			'get the picture
			If SearchDs.Tables("Inventory").Rows.Count > 0 Then
				GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
				Image.FindImage(Picture1, GlobalS.PictureFilename)
			End If
		End If
		
		If CustomSearch2Opt.Checked Then
			Cursor = System.Windows.Forms.Cursors.WaitCursor
			If KeyAscii <> 13 And KeyAscii > 31 Then
				SearchString = VB.Left(SearchString, Len(SearchString) - 1)
				SearchString = SearchString & " ORDER BY CustomTxt2;"
				
				'Perform the search and return a dataset with all the data
				SearchDs = Item.SearchInventory(SearchString, "CustomTxt2", WarehouseCmb.Text)
				
				'Let's get the numbe of records found and fill the list box
				RowCount = SearchDs.Tables("Inventory").Rows.Count
				If RowCount = 0 Then
					SearchLst.DataSource = Nothing
					SearchLst.Items.Clear()
					Picture1.Visible = False
					Cursor = System.Windows.Forms.Cursors.Default
					Exit Sub
				End If
				GlobalS.DoNotExecFlag = True
				SearchLst.DataSource = SearchDs.Tables("Inventory")
				SearchLst.DisplayMember = "CustomTxt2"
				GlobalS.DoNotExecFlag = False
				'Name textbox
				If GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
					NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")
				End If
			End If
			Cursor = System.Windows.Forms.Cursors.Default
			'get the picture
			If SearchDs.Tables("Inventory").Rows.Count > 0 Then
				GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
				Image.FindImage(Picture1, GlobalS.PictureFilename)
			End If
		End If
		
		If CustomSearch3Opt.Checked Then
			Cursor = System.Windows.Forms.Cursors.WaitCursor
			If KeyAscii <> 13 And KeyAscii > 31 Then
				SearchString = VB.Left(SearchString, Len(SearchString) - 1)
				SearchString = SearchString & " ORDER BY CustomTxt3;"
				
				'Perform the search and return a dataset with all the data
				SearchDs = Item.SearchInventory(SearchString, "CustomTxt3", WarehouseCmb.Text)
				
				'Let's get the numbe of records found and fill the list box
				RowCount = SearchDs.Tables("Inventory").Rows.Count
				If RowCount = 0 Then
					SearchLst.DataSource = Nothing
					SearchLst.Items.Clear()
					Picture1.Visible = False
					Cursor = System.Windows.Forms.Cursors.Default
					Exit Sub
				End If
				GlobalS.DoNotExecFlag = True
				SearchLst.DataSource = SearchDs.Tables("Inventory")
				SearchLst.DisplayMember = "CustomTxt3"
				GlobalS.DoNotExecFlag = False
				'Name textbox
				If GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
					NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")
				End If
			End If
			Cursor = System.Windows.Forms.Cursors.Default
			'get the picture
			If SearchDs.Tables("Inventory").Rows.Count > 0 Then
				GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
				Image.FindImage(Picture1, GlobalS.PictureFilename)
			End If
		End If
		
		If CustomSearch4Opt.Checked Then
			Cursor = System.Windows.Forms.Cursors.WaitCursor
			If KeyAscii <> 13 And KeyAscii > 31 Then
				SearchString = VB.Left(SearchString, Len(SearchString) - 1)
				SearchString = SearchString & " ORDER BY CustomTxt4;"
				
				'Perform the search and return a dataset with all the data
				SearchDs = Item.SearchInventory(SearchString, "CustomTxt4", WarehouseCmb.Text)
				
				'Let's get the numbe of records found and fill the list box
				RowCount = SearchDs.Tables("Inventory").Rows.Count
				If RowCount = 0 Then
					SearchLst.DataSource = Nothing
					SearchLst.Items.Clear()
					Picture1.Visible = False
					Cursor = System.Windows.Forms.Cursors.Default
					Exit Sub
				End If
				GlobalS.DoNotExecFlag = True
				SearchLst.DataSource = SearchDs.Tables("Inventory")
				SearchLst.DisplayMember = "CustomTxt4"
				GlobalS.DoNotExecFlag = False
				'Name textbox
				If GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
					NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")
				End If
			End If
			Cursor = System.Windows.Forms.Cursors.Default
			'get the picture
			If SearchDs.Tables("Inventory").Rows.Count > 0 Then
				GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
				Image.FindImage(Picture1, GlobalS.PictureFilename)
			End If
		End If
		
		If CustomSearch5Opt.Checked Then
			Cursor = System.Windows.Forms.Cursors.WaitCursor
			If KeyAscii <> 13 And KeyAscii > 31 Then
				SearchString = VB.Left(SearchString, Len(SearchString) - 1)
				SearchString = SearchString & " ORDER BY CustomTxt5;"
				
				'Perform the search and return a dataset with all the data
				SearchDs = Item.SearchInventory(SearchString, "CustomTxt5", WarehouseCmb.Text)
				
				'Let's get the numbe of records found and fill the list box
				RowCount = SearchDs.Tables("Inventory").Rows.Count
				If RowCount = 0 Then
					SearchLst.DataSource = Nothing
					SearchLst.Items.Clear()
					Picture1.Visible = False
					Cursor = System.Windows.Forms.Cursors.Default
					Exit Sub
				End If
				GlobalS.DoNotExecFlag = True
				SearchLst.DataSource = SearchDs.Tables("Inventory")
				SearchLst.DisplayMember = "CustomTxt5"
				GlobalS.DoNotExecFlag = False
				'Name textbox
				If GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
					NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")
				End If
			End If
			Cursor = System.Windows.Forms.Cursors.Default
			'get the picture
			If SearchDs.Tables("Inventory").Rows.Count > 0 Then
				GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
				Image.FindImage(Picture1, GlobalS.PictureFilename)
			End If
		End If
		If PartNameOpt.Checked = False Then
			SearchLst.Visible = True
		End If
		
		'Zero Length string from a ,.. etc.
		If KeyPressed = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	Private Sub EnterTxt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnterTxt.TextChanged
		
		If PartNameOpt.Checked = False Then
			If VB.Len(Trim(EnterTxt.Text)) = 0 Then
				'Do we need to clear the form?
				If GlobalS.NeedToClearFlag Then
					ClearForm()
				End If
				NameLbl.Visible = False
				SearchLst.Visible = False
				SearchLst1.Visible = False
				Picture1.Visible = False
			End If
		End If
	End Sub
	
	'This sub is going to clear the form so that when a new stock number is sellected the form is refreshed
	Public Sub ClearForm()
		'Hide the Purchase info
		UnitsFrame.Visible = False
		If GlobalS.MultiWarehouseFlag = 1 Then
			MaxTxt.Visible = False
			'---Multi Warehouse Frame---
			ViewAllWarehousesCmd.Visible = False
		End If
		QtyRecv1Lbl.Visible = False
		QtyRecv2Lbl.Visible = False
		QtyRecv3Lbl.Visible = False
		PurchaseQtyLbl.Visible = False
		PurchaseQtyLbl.Text = ""
		QtyRecv1Lbl.Text = ""
		QtyRecv2Lbl.Text = ""
		QtyRecv3Lbl.Text = ""
		DateRecv1Lbl.Visible = False
		DateRecv2Lbl.Visible = False
		DateRecv3Lbl.Visible = False
		DateRecv1Lbl.Text = ""
		DateRecv2Lbl.Text = ""
		DateRecv3Lbl.Text = ""
		LineItemClosedChk.CheckState = System.Windows.Forms.CheckState.Unchecked
		ReOrderQtyTxt.Visible = False
		ReOrderQtyTxt.Text = ""
		'Hide the pic
		Picture1.Visible = False
		'hide the name
		NameLbl.Text = ""
		SupplierNameTxt.Visible = False
		SupplierNameTxt.Text = ""
		SupplierPartNumTxt.Visible = False
		SupplierPartNumTxt.Text = ""
		CommentsRTxt.Visible = False
		ManfNameCmb.Visible = False
		ManfNameCmb.Text = ""
		ManfPartNumTxt.Visible = False
		ManfPartNumTxt.Text = ""
		UsageLocationTxt.Visible = False
		UsageLocationTxt.Text = ""
		CycleCountCodeTxt.Visible = False
		CycleCountCodeTxt.Text = ""
		PartDateCodeTxt.Visible = False
		PartDateCodeTxt.Text = ""
		PartNameTxt.Visible = False
		PartNameTxt.Text = ""
		InternalInHouseStockNumTxt.Visible = False
		InternalInHouseStockNumTxt.Text = ""
		TotalWarehouseQtyTxt.Visible = False
		TotalWarehouseQtyTxt.Text = ""
		'Disabled command buttons until an item is seleted
		AddDrawingCmd.Enabled = False
		ViewDocCmd.Enabled = False
		EditQtyCmd.Enabled = False
		ViewPurchaseCmd.Enabled = False
		
		BinLocationTxt.Visible = False
		BinLocationTxt.Text = ""
		InHouseQtyInStockTxt.Visible = False
		InHouseQtyInStockTxt.Text = ""
		InHouseUnitCostTxt.Visible = False
		InHouseUnitCostTxt.Text = ""
		InHouseCategoryTxt.Visible = False
		InHouseCategoryTxt.Text = ""
		SubCategoryTxt.Visible = False
		SubCategoryTxt.Text = ""
		InternalInventoryTotalValueTxt.Visible = False
		InternalInventoryTotalValueTxt.Text = ""
		PoNumLst.Visible = False
		PoDateTxt.Visible = False
		PoDateTxt.Text = ""
		GlobalS.NeedToClearFlag = False
		'--Disable Serial Number Menu command
		If GlobalS.SerializedInvFlag = 1 Then
			SerialNumbersCmd.Enabled = False
			SerialNumbersCmd.Visible = False
			SerializedChk.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If
		
		If GlobalS.WebShoppingCartFlag = 1 Then
			CartSizeTxt.Visible = False
			CartSizeTxt.Text = ""
			CartColorTxt.Visible = False
			CartColorTxt.Text = ""
			CartStyleTxt.Visible = False
			CartStyleTxt.Text = ""
			ProductRootNum.Visible = False
			ProductRootNum.Text = ""
			ExtenedDescriptiontTxt.Visible = False
			ExtenedDescriptiontTxt.Text = ""
		End If
		'---Pricing---
		If GlobalS.IncludeRetailSellPrice = 1 Then
			SellPriceTxt.Visible = False
			SellPriceTxt.Text = ""
			MarkedUpSellPriceTxt.Visible = False
			MarkedUpSellPriceTxt.Text = ""
		Else
			SellPriceTxt.Visible = False
			SellPriceTxt.Text = ""
			MarkedUpSellPriceTxt.Visible = False
			MarkedUpSellPriceTxt.Text = ""
			MarkedUpSellPricelbl.Visible = False
			SellPriceLbl.Visible = False
		End If
		Price1Txt.Visible = False
		Price2Txt.Visible = False
		Price3Txt.Visible = False
		Price4Txt.Visible = False
		Price5Txt.Visible = False
		Price6Txt.Visible = False
		CustomTxt1.Visible = False
		CustomTxt2.Visible = False
		CustomTxt3.Visible = False
		CustomTxt4.Visible = False
		CustomTxt5.Visible = False
		CustomPurchaseTxt1.Visible = False
		CustomPurchaseTxt2.Visible = False
		CustomPurchaseTxt3.Visible = False
		CustomPurchaseTxt4.Visible = False
		CustomPurchaseLineTxt1.Visible = False
		CustomPurchaseLineTxt2.Visible = False
		CustomPurchaseLineTxt3.Visible = False
		CustomPurchaseLineTxt4.Visible = False
	End Sub
End Class
