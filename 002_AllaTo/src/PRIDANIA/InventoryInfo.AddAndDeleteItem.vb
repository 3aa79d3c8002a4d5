' Adds or updates an inventory item by stock number, copies an extended description to every item
' sharing a product root, and deletes an item by stock number. Each method opens its own
' connection from GlobalS.ConnectionString1 and fills a DataSet table named "Inventory" with a
' parameterized SELECT. It then edits the rows in memory and writes them back with da.Update,
' using commands built by an OleDbCommandBuilder. When GlobalS.WebShoppingCartFlag is 1,
' AddNewInventoryItemInfo first calls AddShoppingCartDescription as a separate query and write,
' before its own lookup. For a new item, the warehouse list from WareHouseInfo decides which
' per-warehouse columns the row gets.
Option Strict Off
Option Explicit On

Imports System.Web
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility

Namespace PRIDANIA
Partial Public Class InventoryInfo
	
	''' <summary>
	''' Looks up rows whose StockNum matches; if there are none it inserts a new row, otherwise it
	''' edits the first match. Most text arguments are written only when they are not blank after
	''' trimming, so a blank argument leaves a new column unset or keeps an existing value. Received
	''' stock is counted in inventory units as QtyToRecv * Purchase_InventoryUnits; for example, 5
	''' purchase units of 12 gives 60.
	''' </summary>
	Public Sub AddNewInventoryItemInfo(ByVal StockNum As String, ByVal ManfPartNum As String, ByVal ManfName As String, ByVal PartDescription As String, ByVal RevNum As String, ByVal PartDateCode As String, ByVal UsageLocation As String, ByVal ReOrderQty As Integer, ByVal Category As String, ByVal LeadTime As String, ByVal MinUnitQuote As Single, ByVal OemSellingPrice As Single, ByVal ProductRootNum As String, ByVal ExtenedDescription As String, ByVal CartSize As String, ByVal CartColor As String, ByVal CartStyle As String, ByVal Serialized As String, ByVal OkToReceiveFlag As Boolean, ByVal NonInvItem As String, ByVal QtyToRecv As Integer, ByVal BinLocation As String, ByVal SubCategory As String, ByVal PurchaseUnits As String, ByVal InventoryUnits As String, ByVal Purchase_InventoryUnits As Integer, ByVal Price1 As String, ByVal Price2 As String, ByVal Price3 As String, ByVal Price4 As String, ByVal Price5 As String, ByVal Price6 As String, ByVal CustomTxt1 As String, ByVal CustomTxt2 As String, ByVal CustomTxt3 As String, ByVal CustomTxt4 As String, ByVal CustomTxt5 As String, ByVal CycleCountCode As String)
		
		Dim WareHouseInfo1 As New WareHouseInfo
		
		' The root-wide description update runs before the item is looked up, so it reaches only
		' rows already stored; a new row gets its description from the ExtenedDescription
		' assignment below.
		If GlobalS.WebShoppingCartFlag = 1 Then
			AddShoppingCartDescription(ProductRootNum, ExtenedDescription)
		End If
		
		Dim AreaInvInfo As New InventoryInfo
		Dim ds As DataSet
		
		' The warehouse list is loaded on both paths but is read only when building a new row.
		ds = WareHouseInfo1.LoadWarehouseDataset()
		
		Dim da As New OleDbDataAdapter
		Dim ds1 As New DataSet
		Dim cmd As OleDbCommand
		
		Dim strSQL As String
		
		Dim con As OleDbConnection = New OleDbConnection(GlobalS.ConnectionString1)
		cmd = New OleDbCommand("Inventory", con)
		' A null stock number is searched as an empty string.
		strSQL = If(StockNum, "")
		cmd.Connection = con
		' OleDb binds "?" markers by position, so the parameter's name does not matter, only the
		' order in which parameters are added.
		cmd.CommandText = "SELECT * FROM Inventory WHERE StockNum = ? ORDER BY StockNum ;"
		cmd.Parameters.AddWithValue("StockNum", strSQL)
		da.SelectCommand = cmd
		ds1.Clear()
		' Fill opens and closes the connection itself when it is closed, so the connection is
		' never opened explicitly.
		da.Fill(ds1, "Inventory")
		
		If ds1.Tables("Inventory").Rows.Count < 1 Then
			
			' NewRow gives a detached row with the table's schema; it joins the table only at
			' colRows.Add below, which marks it for INSERT.
			Dim colRows As DataRowCollection = ds1.Tables("Inventory").Rows
			Dim drowNew As DataRow
			drowNew = ds1.Tables("Inventory").NewRow()
			
			If GlobalS.WebShoppingCartFlag = 1 Then
				' Any exception in the cart columns is discarded, and the cart assignments after
				' the failing one are skipped; the rest of the row is still built and saved.
				Try
					If Len(Trim(CartSize)) > 0 Then
						drowNew.Item("ItemSize") = CartSize
					Else
						drowNew.Item("ItemSize") = "NA"
					End If
					
					If Len(Trim(CartColor)) > 0 Then
						drowNew.Item("ItemColor") = CartColor
					Else
						drowNew.Item("ItemColor") = "NA"
					End If
					
					If Len(Trim(CartStyle)) > 0 Then
						drowNew.Item("ItemStyle") = CartStyle
					Else
						drowNew.Item("ItemStyle") = "NA"
					End If
					
					If Len(Trim(ProductRootNum)) > 0 Then
						drowNew.Item("ProductRootNum") = ProductRootNum
					End If
					If Len(Trim(ExtenedDescription)) > 0 Then
						drowNew.Item("ExtenedDescription") = ExtenedDescription
					End If
				Catch Exp As Exception
					
				End Try
			End If

			' OemSellingPrice is written without a blank check because it is a Single, not text.
			drowNew.Item("OemSellingPrice") = OemSellingPrice
			If Len(Trim(StockNum)) > 0 Then
				drowNew.Item("StockNum") = StockNum
			End If
			If Len(Trim(ManfName)) > 0 Then
				drowNew.Item("ManfName") = ManfName
			End If
			If Len(Trim(PartDescription)) > 0 Then
				drowNew.Item("PartDescription") = PartDescription
			End If
			If Len(Trim(ManfPartNum)) > 0 Then
				drowNew.Item("ManfPartNum") = ManfPartNum
			End If
			If Len(Trim(PartDateCode)) > 0 Then
				drowNew.Item("PartDateCode") = PartDateCode
			End If
			If Len(Trim(UsageLocation)) > 0 Then
				drowNew.Item("UsageLocation") = UsageLocation
			End If
			drowNew.Item("ReOrderQty") = ReOrderQty
			If Len(Trim(Category)) > 0 Then
				drowNew.Item("Category") = Category
			End If
			If Len(Trim(SubCategory)) > 0 Then
				drowNew.Item("SubCategory") = SubCategory
			End If
			' Stock starts at zero and not reordering; the receiving block below overwrites both
			' when goods arrive with the item.
			drowNew.Item("QtyInStock") = 0
			drowNew.Item("NeedToReorder") = False
			If Serialized = "1" Then
				drowNew.Item("Serialized") = True
			Else
				drowNew.Item("Serialized") = False
			End If
			If NonInvItem = "1" Then
				drowNew.Item("NonInventory") = True
			Else
				drowNew.Item("NonInventory") = False
			End If
			
			' Stock is set only when receiving is allowed and NonInvItem is exactly "0". Any other
			' value, such as "", keeps zero stock even though NonInventory is stored False.
			If OkToReceiveFlag = True Then
				If NonInvItem = "0" Then
					
					drowNew.Item("QtyInStock") = QtyToRecv * Purchase_InventoryUnits
					' The reorder test compares ReOrderQty with QtyToRecv, not with the converted
					' stock. For example, ReOrderQty 10 with 5 received at 12 units each stores 60
					' in stock but sets NeedToReorder True, because 10 > 5.
					If ReOrderQty > QtyToRecv Then
						drowNew.Item("NeedToReorder") = True
					Else
						drowNew.Item("NeedToReorder") = False
					End If
					
				End If
				
				' BinLocation is stored only inside the receiving block.
				If Len(Trim(BinLocation)) > 0 Then
					drowNew.Item("BinLocation") = BinLocation
				End If
				
			End If
			
			drowNew.Item("MinUnitQuote") = 0
			
			' CInt throws on non-numeric text such as "abc". That happens outside any Try, so the
			' sub exits and nothing is saved.
			If Len(Trim(LeadTime)) > 0 Then
				drowNew.Item("LeadTime") = CInt(LeadTime)
			Else
				drowNew.Item("LeadTime") = 0
			End If
			
			drowNew.Item("NumberIssued") = 0
			
			Dim X As Integer
			
			' Per-warehouse column names are built by joining each warehouse's WareHouseNum with a
			' suffix. The loop runs from 1 to Count and indexes rows with X - 1.
			If GlobalS.MultiWarehouseFlag = 1 AndAlso ds.Tables("WarehouseNames").Rows.Count > 0 Then
				For X = 1 To ds.Tables("WarehouseNames").Rows.Count
					drowNew.Item(ds.Tables("WarehouseNames").Rows(X - 1).Item("WareHouseNum") + "QtyInStock") = 0
					drowNew.Item(ds.Tables("WarehouseNames").Rows(X - 1).Item("WareHouseNum") + "ReOrderQty") = 0
					drowNew.Item(ds.Tables("WarehouseNames").Rows(X - 1).Item("WareHouseNum") + "MaxQty") = 9999999 ' setup the maximum number of items allowed to be here.
					drowNew.Item(ds.Tables("WarehouseNames").Rows(X - 1).Item("WareHouseNum") + "NeedToReorder") = False
				Next
			End If
			
			If Len(Trim(PurchaseUnits)) > 0 Then
				drowNew.Item("PurchaseUnits") = PurchaseUnits
			End If
			
			If Len(Trim(InventoryUnits)) > 0 Then
				drowNew.Item("InventoryUnits") = InventoryUnits
			End If
			
			drowNew.Item("Purchase_InventoryUnits") = Purchase_InventoryUnits
			
			' Each price is converted with CSng only when it is non-blank and numeric; otherwise
			' it is stored as 0. If an exception is thrown, the prices after it are skipped, but
			' the row is still saved.
			Try
				If Len(Trim(Price1)) > 0 And IsNumeric(Price1) Then
					drowNew.Item("Price1") = CSng(Price1)
				Else
					drowNew.Item("Price1") = 0.0#
				End If
				
				If Len(Trim(Price2)) > 0 And IsNumeric(Price2) Then
					drowNew.Item("Price2") = CSng(Price2)
				Else
					drowNew.Item("Price2") = 0.0#
				End If
				
				If Len(Trim(Price3)) > 0 And IsNumeric(Price3) Then
					drowNew.Item("Price3") = CSng(Price3)
				Else
					drowNew.Item("Price3") = 0.0#
				End If
				
				If Len(Trim(Price4)) > 0 And IsNumeric(Price4) Then
					drowNew.Item("Price4") = CSng(Price4)
				Else
					drowNew.Item("Price4") = 0.0#
				End If
				
				If Len(Trim(Price5)) > 0 And IsNumeric(Price5) Then
					drowNew.Item("Price5") = CSng(Price5)
				Else
					drowNew.Item("Price5") = 0.0#
				End If
				
				If Len(Trim(Price6)) > 0 And IsNumeric(Price6) Then
					drowNew.Item("Price6") = CSng(Price6)
				Else
					drowNew.Item("Price6") = 0.0#
				End If
				
			Catch ex As Exception
				
			End Try
			
			
			If Len(Trim(CustomTxt1)) > 0 Then
				drowNew.Item("CustomTxt1") = CustomTxt1
			End If
			
			If Len(Trim(CustomTxt2)) > 0 Then
				drowNew.Item("CustomTxt2") = CustomTxt2
			End If
			
			If Len(Trim(CustomTxt3)) > 0 Then
				drowNew.Item("CustomTxt3") = CustomTxt3
			End If
			
			If Len(Trim(CustomTxt4)) > 0 Then
				drowNew.Item("CustomTxt4") = CustomTxt4
			End If
			
			If Len(Trim(CustomTxt5)) > 0 Then
				drowNew.Item("CustomTxt5") = CustomTxt5
			End If
			
			If Len(Trim(CycleCountCode)) > 0 Then
				drowNew.Item("CycleCountCode") = CycleCountCode
			End If
			
			colRows.Add(drowNew)
			
			' The builder generates INSERT, UPDATE and DELETE commands from SelectCommand, so it
			' must be created before da.Update.
			Dim cb As New OleDbCommandBuilder(da)
			
			da.Update(ds1, "Inventory")
			' DoEvents processes pending Windows messages after the database write.
			System.Windows.Forms.Application.DoEvents()
		Else
			' Only the first matching row is edited, so further rows with the same StockNum are
			' left unchanged.
			ds1.Tables("Inventory").Rows(0).BeginEdit()
			
			If GlobalS.WebShoppingCartFlag = 1 Then
				Try
					If Len(Trim(CartSize)) > 0 Then
						ds1.Tables("Inventory").Rows(0).Item("ItemSize") = CartSize
					Else
						ds1.Tables("Inventory").Rows(0).Item("ItemSize") = "NA"
					End If
					
					If Len(Trim(CartColor)) > 0 Then
						ds1.Tables("Inventory").Rows(0).Item("ItemColor") = CartColor
					Else
						ds1.Tables("Inventory").Rows(0).Item("ItemColor") = "NA"
					End If
					
					If Len(Trim(CartStyle)) > 0 Then
						ds1.Tables("Inventory").Rows(0).Item("ItemStyle") = CartStyle
					Else
						ds1.Tables("Inventory").Rows(0).Item("ItemStyle") = "NA"
					End If
					
					If Len(Trim(ProductRootNum)) > 0 Then
						ds1.Tables("Inventory").Rows(0).Item("ProductRootNum") = ProductRootNum
					End If
					If Len(Trim(ExtenedDescription)) > 0 Then
						ds1.Tables("Inventory").Rows(0).Item("ExtenedDescription") = ExtenedDescription
					End If
					ds1.Tables("Inventory").Rows(0).Item("OemSellingPrice") = OemSellingPrice
				Catch Exp As Exception
					
				End Try
			End If
			
			' This is written again outside the cart Try, so the price is saved even if a cart
			' assignment above threw.
			ds1.Tables("Inventory").Rows(0).Item("OemSellingPrice") = OemSellingPrice
			If Len(Trim(StockNum)) > 0 Then
				ds1.Tables("Inventory").Rows(0).Item("StockNum") = StockNum
			End If
			If Len(Trim(ManfName)) > 0 Then
				ds1.Tables("Inventory").Rows(0).Item("ManfName") = ManfName
			End If
			If Len(Trim(PartDescription)) > 0 Then
				ds1.Tables("Inventory").Rows(0).Item("PartDescription") = PartDescription
			End If
			If Len(Trim(ManfPartNum)) > 0 Then
				ds1.Tables("Inventory").Rows(0).Item("ManfPartNum") = ManfPartNum
			End If
			If Len(Trim(PartDateCode)) > 0 Then
				ds1.Tables("Inventory").Rows(0).Item("PartDateCode") = PartDateCode
			End If
			If Len(Trim(UsageLocation)) > 0 Then
				ds1.Tables("Inventory").Rows(0).Item("UsageLocation") = UsageLocation
			End If
			ds1.Tables("Inventory").Rows(0).Item("ReOrderQty") = ReOrderQty
			If Len(Trim(Category)) > 0 Then
				ds1.Tables("Inventory").Rows(0).Item("Category") = Category
			End If
			
			
			
			' On this path Serialized changes only when GlobalS.SerializedInvFlag is 1; the
			' new-row path sets it regardless of that flag.
			If GlobalS.SerializedInvFlag = 1 Then
				If Serialized = "1" Then
					ds1.Tables("Inventory").Rows(0).Item("Serialized") = True
				Else
					ds1.Tables("Inventory").Rows(0).Item("Serialized") = False
				End If
			End If
			
			If NonInvItem = "1" Then
				ds1.Tables("Inventory").Rows(0).Item("NonInventory") = True
			Else
				ds1.Tables("Inventory").Rows(0).Item("NonInventory") = False
			End If
			
			' The movement log records the old stock, the amount added and the new total before
			' the column is changed. For example, 40 in stock plus 5 received at 12 each logs 40,
			' 60 and 100.
			If OkToReceiveFlag = True And NonInvItem = "0" Then
				
				If GlobalS.TrackAllInventoryQtyMovementFlag = 1 Then
					GlobalS.LogInventoryMovement(StockNum, "AddNewInventoryItemInfo", ds1.Tables("Inventory").Rows(0).Item("QtyInStock"), QtyToRecv * Purchase_InventoryUnits, "Add", ds1.Tables("Inventory").Rows(0).Item("QtyInStock") + (QtyToRecv * Purchase_InventoryUnits))
				End If
				
				ds1.Tables("Inventory").Rows(0).Item("QtyInStock") = ds1.Tables("Inventory").Rows(0).Item("QtyInStock") + (QtyToRecv * Purchase_InventoryUnits)
				' ReOrderQty has just been overwritten above, so the reorder test uses the
				' caller's value against the new stock total.
				If ds1.Tables("Inventory").Rows(0).Item("ReOrderQty") > ds1.Tables("Inventory").Rows(0).Item("QtyInStock") Then
					ds1.Tables("Inventory").Rows(0).Item("NeedToReorder") = True
				Else
					ds1.Tables("Inventory").Rows(0).Item("NeedToReorder") = False
				End If
				
				If Len(Trim(BinLocation)) > 0 Then
					ds1.Tables("Inventory").Rows(0).Item("BinLocation") = BinLocation
				End If
				
			End If
			
			If Len(Trim(PurchaseUnits)) > 0 Then
				ds1.Tables("Inventory").Rows(0).Item("PurchaseUnits") = PurchaseUnits
			End If
			
			If Len(Trim(InventoryUnits)) > 0 Then
				ds1.Tables("Inventory").Rows(0).Item("InventoryUnits") = InventoryUnits
			End If
			
			ds1.Tables("Inventory").Rows(0).Item("Purchase_InventoryUnits") = Purchase_InventoryUnits
			
			' Unlike the new-row path, a blank or non-numeric price leaves the stored price
			' unchanged instead of setting it to 0.
			Try
				If Len(Trim(Price1)) > 0 And IsNumeric(Price1) Then
					ds1.Tables("Inventory").Rows(0).Item("Price1") = CSng(Price1)
				End If
				
				If Len(Trim(Price2)) > 0 And IsNumeric(Price2) Then
					ds1.Tables("Inventory").Rows(0).Item("Price2") = CSng(Price2)
				End If
				
				If Len(Trim(Price3)) > 0 And IsNumeric(Price3) Then
					ds1.Tables("Inventory").Rows(0).Item("Price3") = CSng(Price3)
				End If
				
				If Len(Trim(Price4)) > 0 And IsNumeric(Price4) Then
					ds1.Tables("Inventory").Rows(0).Item("Price4") = CSng(Price4)
				End If
				
				If Len(Trim(Price5)) > 0 And IsNumeric(Price5) Then
					ds1.Tables("Inventory").Rows(0).Item("Price5") = CSng(Price5)
				End If
				
				If Len(Trim(Price6)) > 0 And IsNumeric(Price6) Then
					ds1.Tables("Inventory").Rows(0).Item("Price6") = CSng(Price6)
				End If
				
			Catch ex As Exception
				
			End Try
			
			If Len(Trim(CustomTxt1)) > 0 Then
				ds1.Tables("Inventory").Rows(0).Item("CustomTxt1") = CustomTxt1
			End If
			
			If Len(Trim(CustomTxt2)) > 0 Then
				ds1.Tables("Inventory").Rows(0).Item("CustomTxt2") = CustomTxt2
			End If
			
			If Len(Trim(CustomTxt3)) > 0 Then
				ds1.Tables("Inventory").Rows(0).Item("CustomTxt3") = CustomTxt3
			End If
			
			If Len(Trim(CustomTxt4)) > 0 Then
				ds1.Tables("Inventory").Rows(0).Item("CustomTxt4") = CustomTxt4
			End If
			
			If Len(Trim(CustomTxt5)) > 0 Then
				ds1.Tables("Inventory").Rows(0).Item("CustomTxt5") = CustomTxt5
			End If
			
			If Len(Trim(CycleCountCode)) > 0 Then
				ds1.Tables("Inventory").Rows(0).Item("CycleCountCode") = CycleCountCode
			End If
			
			' EndEdit commits the pending edits, leaving the row Modified so da.Update sends an
			' UPDATE.
			ds1.Tables("Inventory").Rows(0).EndEdit()
			
			' The builder can generate an UPDATE only if SELECT * returns a primary key or unique
			' column.
			Dim cb As New OleDbCommandBuilder(da)
			da.Update(ds1, "Inventory")
			System.Windows.Forms.Application.DoEvents()
		End If
		
	End Sub
	
	''' <summary>
	''' Sets ExtenedDescription on every row whose ProductRootNum matches the argument under SQL
	''' LIKE. AutoNumber is selected alongside it because the command builder needs a key column to
	''' generate the UPDATE.
	''' </summary>
	Public Sub AddShoppingCartDescription(ByVal ProductRootNum As String, ByVal ExtDescription As String)
		
		Dim da As New OleDbDataAdapter
		Dim ds1 As New DataSet
		Dim cmd As OleDbCommand
		
		Dim strSQL As String
		
		Dim con As OleDbConnection = New OleDbConnection(GlobalS.ConnectionString1)
		cmd = New OleDbCommand("Inventory", con)
		' A null root is searched as an empty string; any wildcard characters in the argument are
		' honored by LIKE.
		strSQL = If(ProductRootNum, "")
		cmd.Connection = con
		cmd.CommandText = "SELECT ProductRootNum , ExtenedDescription , AutoNumber " & " FROM Inventory" & " WHERE ProductRootNum LIKE ? ORDER BY ProductRootNum ;"
		cmd.Parameters.AddWithValue("ProductRootNum", strSQL)
		da.SelectCommand = cmd
		ds1.Clear()
		da.Fill(ds1, "Inventory")
		
		If ds1.Tables("Inventory").Rows.Count > 0 Then
			Dim X As Integer
			For X = 1 To ds1.Tables("Inventory").Rows.Count
				ds1.Tables("Inventory").Rows(X - 1).BeginEdit()
				
				' A blank description leaves every row unchanged, so the Update below has nothing
				' to send.
				If Len(Trim(ExtDescription)) > 0 Then
					ds1.Tables("Inventory").Rows(X - 1).Item("ExtenedDescription") = ExtDescription
				End If
				
				ds1.Tables("Inventory").Rows(X - 1).EndEdit()
			Next 
		End If
		
		' Update runs even when no rows matched; with no changed rows it issues no commands.
		Dim cb As New OleDbCommandBuilder(da)
		da.Update(ds1, "Inventory")
		System.Windows.Forms.Application.DoEvents()
		
	End Sub
	
	''' <summary>
	''' Removes the first row whose StockNum matches, and does nothing when none matches.
	''' </summary>
	Public Sub DeleteInventoryItem(ByVal StockNum As String)
		
		Dim da As New OleDbDataAdapter
		Dim ds1 As New DataSet
		Dim cmd As OleDbCommand
		
		Dim strSQL As String
		
		Dim con As OleDbConnection = New OleDbConnection(GlobalS.ConnectionString1)
		cmd = New OleDbCommand("Inventory", con)
		cmd.Connection = con
		
		strSQL = If(StockNum, "")
		cmd.CommandText = "SELECT  * FROM Inventory WHERE StockNum = ? ORDER BY StockNum ;"
		cmd.Parameters.AddWithValue("StockNum", strSQL)
		da.SelectCommand = cmd
		ds1.Clear()
		da.Fill(ds1, "Inventory")
		
		If ds1.Tables("Inventory").Rows.Count > 0 Then
			' Delete only marks the row Deleted; the DELETE reaches the database when da.Update
			' runs with the builder's command.
			ds1.Tables("Inventory").Rows(0).Delete()
			Dim cb As New OleDbCommandBuilder(da)
			da.Update(ds1, "Inventory")
			System.Windows.Forms.Application.DoEvents()
		End If
	End Sub
End Class
End Namespace
