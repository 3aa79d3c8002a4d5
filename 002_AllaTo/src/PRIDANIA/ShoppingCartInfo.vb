Option Strict Off
Option Explicit On
Imports System.Data.OleDb



Namespace PRIDANIA
''' <summary>
''' Data access for the online cart settings (CartConfig), cart lines (ShoppingCart) and customer
''' orders (ShoppingCartOrders), all through ConnectionString2. Each method builds its own
''' connection, and Fill and Update open and close it themselves.
''' </summary>
Public Class ShoppingCartInfo

	'Just Gets The Shopping Cart Setup Information.  Always has just one record
	Function GetCartSetupInfo() As DataSet

		' Declared outside the Try so that the Fill below can still run and the DataSet can still
		' be returned after a setup error.
		Dim objDataAdapter As New OleDbDataAdapter
		Dim DS1 As New DataSet
		Try
			Dim objCommand As OleDbCommand
			Dim MyConnection As OleDbConnection
			MyConnection = New OleDbConnection(GlobalS.ConnectionString2)
			objCommand = New OleDbCommand("CartConfig", MyConnection)
			objCommand.Connection = MyConnection
			objCommand.CommandText = "SELECT * FROM CartConfig ORDER BY  AutoNumber ;"
			objDataAdapter.SelectCommand = objCommand
			DS1.Clear()
		Catch ex As Exception

		End Try
		' Any Fill error is discarded. The DataSet then has no CartConfig table, so callers must
		' check that the table exists before reading Rows(0).
		Try
			objDataAdapter.Fill(DS1, "CartConfig")
		Catch ex As Exception

		End Try

		Return DS1

	End Function

	''' <summary>
	''' Saves the single settings record. If CartConfig is empty it inserts one row; otherwise it
	''' overwrites only the first row in AutoNumber order, and any further rows stay untouched.
	''' </summary>
	Sub ChangeCartSetupInfo(ByVal CartDisplays As Integer, _
	 ByVal IncludeQtyInStock As Boolean, _
	 ByVal UsePassword As Boolean, _
	 ByVal EmailPending As Boolean, _
	 ByVal EmailAddr As String, _
	 ByVal HasSize As Boolean, _
	 ByVal HasColor As Boolean, _
	 ByVal HasStyle As Boolean, _
	 ByVal SearchByManfPartNum As Boolean, _
	 ByVal SearchByStockNum As Boolean, _
	 ByVal SearchByDescription As Boolean, _
	 ByVal SearchByCategory As Boolean, _
	 ByVal SearchBySupplierNum As Boolean, _
	 ByVal SearchBySupplierName As Boolean, _
	 ByVal IncludeCost As Boolean, _
	 ByVal IncludePrice As Boolean, _
	 ByVal IncludeExtDescription As Boolean, _
	 ByVal SearchByProductID As Boolean, _
	 ByVal StartAtLogin As Boolean, _
	 ByVal SalesTaxPercent As Single, _
	 ByVal UseSalesTax As Boolean, _
	 ByVal EmailAddr2 As String, _
	 ByVal CheckBackOrderQty As Boolean)

		Dim objCommand As OleDbCommand
		Dim MyConnection As OleDbConnection
		Dim DataAdapter As New OleDbDataAdapter
		Dim DS1 As New DataSet
		Dim r As DataRow
		Dim objCommBuilder As OleDbCommandBuilder

		MyConnection = New OleDbConnection(GlobalS.ConnectionString2)
		objCommand = New OleDbCommand("CartConfig", MyConnection)
		objCommand.Connection = MyConnection
		objCommand.CommandText = "SELECT * FROM CartConfig ORDER BY  AutoNumber ;"
		DataAdapter.SelectCommand = objCommand
		DS1.Clear()
		DataAdapter.Fill(DS1, "CartConfig")
		Dim r1 As DataRowCollection
		If DS1.Tables("CartConfig").Rows.Count = 0 Then
			r1 = DS1.Tables("CartConfig").Rows
			r = DS1.Tables("CartConfig").NewRow
			r("UsePassword") = UsePassword
			r("EmailPending") = EmailPending
			' On insert a blank address is simply not assigned, so the column keeps its default.
			' On update a blank address clears the stored value to DBNull.
			If Len(Trim(EmailAddr)) > 0 Then
				r("EmailAddr") = EmailAddr
			End If
			' Guarded so that a missing EmailAddr2 column, which makes the row indexer throw, does
			' not stop the other settings from being saved.
			Try
				If Len(Trim(EmailAddr2)) > 0 Then
					r("EmailAddr2") = EmailAddr2
				End If
			Catch ex As Exception

			End Try
			r("StartAtLogin") = StartAtLogin
			r("HasSize") = HasSize
			r("HasColor") = HasColor
			r("HasStyle") = HasStyle
			r("IncludeCost") = IncludeCost
			r("IncludePrice") = IncludePrice
			r("IncludeExtDescription") = IncludeExtDescription
			r("SearchByManfPartNum") = SearchByManfPartNum
			r("SearchByStockNum") = SearchByStockNum
			r("SearchByDescription") = SearchByDescription
			r("SearchByCategory") = SearchByCategory
			r("SearchBySupplierNum") = SearchBySupplierNum
			r("SearchBySupplierName") = SearchBySupplierName
			r("SearchByProductID") = SearchByProductID
			r("UseSalesTax") = UseSalesTax
			r("SalesTaxPercent") = SalesTaxPercent
			r("CartDisplays") = CartDisplays
			r("IncludeQtyInStock") = IncludeQtyInStock
			r("CheckBackOrderQty") = CheckBackOrderQty

			r1.Add(r)
			' The builder has to exist before Update. It derives the INSERT from the SELECT above,
			' so that SELECT must keep returning the table's key column.
			objCommBuilder = New OleDbCommandBuilder(DataAdapter)
			DataAdapter.Update(DS1, "CartConfig")
		Else

			' Only Rows(0) is edited, which keeps a single settings record in effect.
			DS1.Tables("CartConfig").Rows(0).BeginEdit()

			DS1.Tables("CartConfig").Rows(0)("UsePassword") = UsePassword
			DS1.Tables("CartConfig").Rows(0)("EmailPending") = EmailPending
			If Len(Trim(EmailAddr)) > 0 Then
				DS1.Tables("CartConfig").Rows(0)("EmailAddr") = EmailAddr
			Else
				DS1.Tables("CartConfig").Rows(0)("EmailAddr") = System.DBNull.Value
			End If
			Try
				If Len(Trim(EmailAddr2)) > 0 Then
					DS1.Tables("CartConfig").Rows(0)("EmailAddr2") = EmailAddr2
				Else
					DS1.Tables("CartConfig").Rows(0)("EmailAddr2") = System.DBNull.Value
				End If
			Catch ex As Exception

			End Try

			DS1.Tables("CartConfig").Rows(0)("StartAtLogin") = StartAtLogin
			DS1.Tables("CartConfig").Rows(0)("HasSize") = HasSize
			DS1.Tables("CartConfig").Rows(0)("HasColor") = HasColor
			DS1.Tables("CartConfig").Rows(0)("HasStyle") = HasStyle
			DS1.Tables("CartConfig").Rows(0)("IncludeCost") = IncludeCost
			DS1.Tables("CartConfig").Rows(0)("IncludePrice") = IncludePrice
			DS1.Tables("CartConfig").Rows(0)("IncludeExtDescription") = IncludeExtDescription
			DS1.Tables("CartConfig").Rows(0)("SearchByManfPartNum") = SearchByManfPartNum
			DS1.Tables("CartConfig").Rows(0)("SearchByStockNum") = SearchByStockNum
			DS1.Tables("CartConfig").Rows(0)("SearchByDescription") = SearchByDescription
			DS1.Tables("CartConfig").Rows(0)("SearchByCategory") = SearchByCategory
			DS1.Tables("CartConfig").Rows(0)("SearchBySupplierNum") = SearchBySupplierNum
			DS1.Tables("CartConfig").Rows(0)("SearchBySupplierName") = SearchBySupplierName
			DS1.Tables("CartConfig").Rows(0)("SearchByProductID") = SearchByProductID
			DS1.Tables("CartConfig").Rows(0)("UseSalesTax") = UseSalesTax
			DS1.Tables("CartConfig").Rows(0)("SalesTaxPercent") = SalesTaxPercent
			DS1.Tables("CartConfig").Rows(0)("CartDisplays") = CartDisplays
			DS1.Tables("CartConfig").Rows(0)("IncludeQtyInStock") = IncludeQtyInStock
			DS1.Tables("CartConfig").Rows(0)("CheckBackOrderQty") = CheckBackOrderQty

			DS1.Tables("CartConfig").Rows(0).EndEdit()
			' The UPDATE it generates matches the row on its key and its originally loaded values.
			objCommBuilder = New OleDbCommandBuilder(DataAdapter)
			DataAdapter.Update(DS1, "CartConfig")
		End If

	End Sub

	''' <summary>
	''' Renames a stock number or manufacturer part number in every ShoppingCart row whose value
	''' matches OldNum. OldNum goes through LIKE, so wildcard characters in it widen the match. A
	''' Nothing OldNum becomes "" and matches only empty values.
	''' </summary>
	Sub ChangeShoppingCartStockNum_ManfPartNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)

		'WhatNum = "StockNum" or "ManfPartNum"

		Dim objCommand As OleDbCommand
		Dim MyConnection As OleDbConnection
		Dim DataAdapter As New OleDbDataAdapter
		Dim DS1 As New DataSet

		MyConnection = New OleDbConnection(GlobalS.ConnectionString2)
		objCommand = New OleDbCommand("ShoppingCart", MyConnection)
		objCommand.Connection = MyConnection
		Dim lookup As String
		lookup = If(OldNum, "")
		If WhatNum = "StockNum" Then
			' AutoNumber is selected so the command builder has a key to build the UPDATE from.
			' Only the renamed columns and the key are loaded.
			objCommand.CommandText = "SELECT  StockNum , ManfPartNum , AutoNumber  FROM ShoppingCart WHERE StockNum  LIKE ?"
		End If
		If WhatNum = "ManfPartNum" Then
			objCommand.CommandText = "SELECT  StockNum , ManfPartNum , AutoNumber  FROM ShoppingCart WHERE ManfPartNum  LIKE ?"
		End If
		objCommand.Parameters.AddWithValue("?", lookup)

		DataAdapter.SelectCommand = objCommand
		DS1.Clear()
		DataAdapter.Fill(DS1, "ShoppingCart")

		If DS1.Tables("ShoppingCart").Rows.Count = 0 Then
			Exit Sub
		End If
		Dim i As Integer
		' Counts from 1 and indexes with i - 1, so the loop covers indexes 0 to Count - 1.
		For i = 1 To DS1.Tables("ShoppingCart").Rows.Count
			DS1.Tables("ShoppingCart").Rows(i - 1).BeginEdit()
			If WhatNum = "StockNum" Then
				DS1.Tables("ShoppingCart").Rows(i - 1)("StockNum") = NewNum
			End If
			If WhatNum = "ManfPartNum" Then
				DS1.Tables("ShoppingCart").Rows(i - 1)("ManfPartNum") = NewNum
			End If

			DS1.Tables("ShoppingCart").Rows(i - 1).EndEdit()
		Next
		Dim objCommBuilder As OleDbCommandBuilder
		objCommBuilder = New OleDbCommandBuilder(DataAdapter)
		DataAdapter.Update(DS1, "ShoppingCart")

	End Sub

#Region " Shopping Cart Stuff "

	''' <summary>
	''' Same rename applied to ShoppingCartOrders. Only WhatNum = "ManfPartNum" selects and changes
	''' rows here.
	''' </summary>
	Sub ChangeShoppingCartManfPartNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)

		'WhatNum = "StockNum" or "ManfPartNum"

		Dim objCommand As OleDbCommand
		Dim MyConnection As OleDbConnection
		Dim DataAdapter As New OleDbDataAdapter
		Dim DS1 As New DataSet

		MyConnection = New OleDbConnection(GlobalS.ConnectionString2)
		objCommand = New OleDbCommand("ShoppingCartOrders", MyConnection)
		objCommand.Connection = MyConnection
		Dim lookup As String
		lookup = If(OldNum, "")
		If WhatNum = "ManfPartNum" Then
			objCommand.CommandText = "SELECT AutoNumber, ManfPartNum   FROM ShoppingCartOrders WHERE ManfPartNum  LIKE ?"
		End If
		objCommand.Parameters.AddWithValue("?", lookup)

		DataAdapter.SelectCommand = objCommand
		DS1.Clear()
		DataAdapter.Fill(DS1, "ShoppingCartOrders")

		If DS1.Tables("ShoppingCartOrders").Rows.Count = 0 Then
			Exit Sub
		End If
		Dim i As Integer
		For i = 1 To DS1.Tables("ShoppingCartOrders").Rows.Count
			DS1.Tables("ShoppingCartOrders").Rows(i - 1).BeginEdit()
			If WhatNum = "ManfPartNum" Then
				DS1.Tables("ShoppingCartOrders").Rows(i - 1)("ManfPartNum") = NewNum
			End If

			DS1.Tables("ShoppingCartOrders").Rows(i - 1).EndEdit()
		Next
		Dim objCommBuilder As OleDbCommandBuilder
		objCommBuilder = New OleDbCommandBuilder(DataAdapter)
		DataAdapter.Update(DS1, "ShoppingCartOrders")

	End Sub

	''' <summary>
	''' Returns every line item of an order. OrderNum is matched with LIKE, so wildcards can return
	''' several orders. A Nothing OrderNum becomes "".
	''' </summary>
	Function GetInfo(ByVal OrderNum As String) As DataSet

		Dim objCommand As OleDbCommand
		Dim MyConnection As OleDbConnection

		Dim DataAdapter As New OleDbDataAdapter
		Dim DS1 As New DataSet

		MyConnection = New OleDbConnection(GlobalS.ConnectionString2)
		objCommand = New OleDbCommand("ShoppingCartOrders", MyConnection)
		objCommand.Connection = MyConnection
		objCommand.CommandText = "SELECT * FROM ShoppingCartOrders WHERE CustomerOrderNum LIKE ?  ORDER BY  CustomerOrderNum ;"
		objCommand.Parameters.AddWithValue("?", If(OrderNum, ""))
		DataAdapter.SelectCommand = objCommand
		DS1.Clear()
		DataAdapter.Fill(DS1, "ShoppingCartOrders")

		Return DS1

	End Function

	''' <summary>
	''' SearchMode "Pending_NotPending" filters on the Pending flag only. "Pending_NotPending_Dates"
	''' also requires DateOrdered between the two dates, with both ends included. The Boolean is put
	''' into the SQL as the text True or False.
	''' </summary>
	Function GetPendingOrders(ByVal SearchMode As String, ByVal Pending As Boolean, ByVal FromdatePick As DateTime, ByVal ToDatePick As DateTime) As DataSet

		Dim DS1 As New DataSet

		Dim objCommand As OleDbCommand
		Dim MyConnection As OleDbConnection
		Dim DataAdapter As New OleDbDataAdapter
		MyConnection = New OleDbConnection(GlobalS.ConnectionString2)
		objCommand = New OleDbCommand("ShoppingCartOrders", MyConnection)
		objCommand.Connection = MyConnection
		If SearchMode = "Pending_NotPending" Then
			objCommand.CommandText = "SELECT  *  FROM ShoppingCartOrders WHERE Pending = " & Pending & " ORDER BY AutoNumber DESC"
		End If

		If SearchMode = "Pending_NotPending_Dates" Then
			objCommand.CommandText = "SELECT  *  FROM ShoppingCartOrders WHERE DateOrdered  Between ? And  ? AND Pending = " & Pending & " Order By  AutoNumber DESC ;"
			objCommand.Parameters.Add("?", OleDbType.Date).Value = FromdatePick
			objCommand.Parameters.Add("?", OleDbType.Date).Value = ToDatePick
		End If

		DataAdapter.SelectCommand = objCommand
		DS1.Clear()
		DataAdapter.Fill(DS1, "ShoppingCartOrders")

		'NOTE we only want a single order
		'so pick out the distinct customer order numbers and return a dataset that contains that information
		Dim dtDistincts As DataTable = DS1.Tables("ShoppingCartOrders")
		' The filled DataSet is replaced by the result of SelectDistinct, so callers receive that
		' result, not the raw line items.
		DS1 = GlobalS.SelectDistinct(dtDistincts, "ShoppingCartOrders", "CustomerOrderNum")

		Return DS1

	End Function

	''' <summary>
	''' Closes one order line by AutoNumber and records the sales order number it was turned into.
	''' If no row has that AutoNumber, nothing happens.
	''' </summary>
	Sub MarkAsNotPending(ByVal AutoNumber As Integer, ByVal SalesOrderNum As String)

		Dim objCommand As OleDbCommand
		Dim MyConnection As OleDbConnection
		Dim DataAdapter As New OleDbDataAdapter
		Dim DS1 As New DataSet
		MyConnection = New OleDbConnection(GlobalS.ConnectionString2)
		objCommand = New OleDbCommand("ShoppingCartOrders", MyConnection)
		objCommand.Connection = MyConnection
		objCommand.CommandText = "SELECT *  FROM ShoppingCartOrders WHERE AutoNumber  = " & AutoNumber & " ORDER BY ManfPartNum ; "
		DataAdapter.SelectCommand = objCommand
		DS1.Clear()
		DataAdapter.Fill(DS1, "ShoppingCartOrders")
		If DS1.Tables("ShoppingCartOrders").Rows.Count = 0 Then
			Exit Sub
		End If

		DS1.Tables("ShoppingCartOrders").Rows(0).BeginEdit()
		DS1.Tables("ShoppingCartOrders").Rows(0)("Pending") = False
		DS1.Tables("ShoppingCartOrders").Rows(0)("SalesOrderNum") = SalesOrderNum
		DS1.Tables("ShoppingCartOrders").Rows(0).EndEdit()
		Dim objCommBuilder As OleDbCommandBuilder
		objCommBuilder = New OleDbCommandBuilder(DataAdapter)
		DataAdapter.Update(DS1, "ShoppingCartOrders")

	End Sub

	''' <summary>
	''' Reopens one order line. SalesOrderNum is left as it is.
	''' </summary>
	Sub MarkAsPending(ByVal AutoNumber As Integer)

		Dim objCommand As OleDbCommand
		Dim MyConnection As OleDbConnection
		Dim DataAdapter As New OleDbDataAdapter
		Dim DS1 As New DataSet
		MyConnection = New OleDbConnection(GlobalS.ConnectionString2)
		objCommand = New OleDbCommand("ShoppingCartOrders", MyConnection)
		objCommand.Connection = MyConnection
		objCommand.CommandText = "SELECT *  FROM ShoppingCartOrders WHERE AutoNumber  = " & AutoNumber & " ORDER BY ManfPartNum ; "
		DataAdapter.SelectCommand = objCommand
		DS1.Clear()
		DataAdapter.Fill(DS1, "ShoppingCartOrders")
		If DS1.Tables("ShoppingCartOrders").Rows.Count = 0 Then
			Exit Sub
		End If

		DS1.Tables("ShoppingCartOrders").Rows(0).BeginEdit()
		DS1.Tables("ShoppingCartOrders").Rows(0)("Pending") = True
		DS1.Tables("ShoppingCartOrders").Rows(0).EndEdit()
		Dim objCommBuilder As OleDbCommandBuilder
		objCommBuilder = New OleDbCommandBuilder(DataAdapter)
		DataAdapter.Update(DS1, "ShoppingCartOrders")

	End Sub

	'actually delete the entire order 
	Sub DeleteOrder(ByVal OrderNum As String)

		Dim objCommand As OleDbCommand
		Dim MyConnection As OleDbConnection
		Dim DataAdapter As New OleDbDataAdapter
		Dim DS1 As New DataSet

		MyConnection = New OleDbConnection(GlobalS.ConnectionString2)
		objCommand = New OleDbCommand("ShoppingCartOrders", MyConnection)
		objCommand.Connection = MyConnection
		' Uses LIKE, so wildcard characters in OrderNum delete every matching order.
		objCommand.CommandText = "SELECT * FROM ShoppingCartOrders WHERE CustomerOrderNum LIKE ?  ORDER BY  CustomerOrderNum ;"
		objCommand.Parameters.AddWithValue("?", If(OrderNum, ""))
		DataAdapter.SelectCommand = objCommand
		DS1.Clear()
		DataAdapter.Fill(DS1, "ShoppingCartOrders")

		'if we could not find the record just return
		If DS1.Tables("ShoppingCartOrders").Rows.Count = 0 Then
			Exit Sub
		End If
		Dim j As Integer
		' Delete only marks each loaded row as Deleted and keeps it in the collection until
		' Update, so the indexes stay valid while looping forward.
		For j = 1 To DS1.Tables("ShoppingCartOrders").Rows.Count
			DS1.Tables("ShoppingCartOrders").Rows(j - 1).Delete()
		Next

		Dim objCommBuilder As OleDbCommandBuilder
		objCommBuilder = New OleDbCommandBuilder(DataAdapter)
		DataAdapter.Update(DS1, "ShoppingCartOrders")
	End Sub


	'actually delete a single IteM in a given order
	Sub DeleteOrderItem(ByVal AutoNumber As Integer)

		Dim objCommand As OleDbCommand
		Dim MyConnection As OleDbConnection
		Dim DataAdapter As New OleDbDataAdapter
		Dim DS1 As New DataSet

		MyConnection = New OleDbConnection(GlobalS.ConnectionString2)
		objCommand = New OleDbCommand("ShoppingCartOrders", MyConnection)
		objCommand.Connection = MyConnection
		objCommand.CommandText = "SELECT * FROM ShoppingCartOrders WHERE AutoNumber = " & AutoNumber & "  ORDER BY  CustomerOrderNum ;"
		DataAdapter.SelectCommand = objCommand
		DS1.Clear()
		DataAdapter.Fill(DS1, "ShoppingCartOrders")

		'if we could not find the record just return
		If DS1.Tables("ShoppingCartOrders").Rows.Count = 0 Then
			Exit Sub
		End If

		' AutoNumber identifies at most one row, so only Rows(0) is deleted.
		DS1.Tables("ShoppingCartOrders").Rows(0).Delete()

		Dim objCommBuilder As OleDbCommandBuilder
		objCommBuilder = New OleDbCommandBuilder(DataAdapter)
		DataAdapter.Update(DS1, "ShoppingCartOrders")
	End Sub
#End Region

End Class
End Namespace
