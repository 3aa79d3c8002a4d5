Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Namespace PRIDANIA
''' <summary>
''' Stockroom requests in OrdersFromStockRoom, read and written through ConnectionString1.
''' </summary>
Public Class StockRoomOrders

	'this function returns the entire table of stockroom orders, newest first
	Function GetStockroomOrdersInfo() As DataSet

		Dim objDataAdapter As New OleDbDataAdapter  'Database Information Accessor
		Dim DS1 As New DataSet
		Dim objCommand As OleDbCommand
		Dim MyConnection As OleDbConnection
		MyConnection = New OleDbConnection(GlobalS.ConnectionString1)
		objCommand = New OleDbCommand("OrdersFromStockRoom", MyConnection)
		objCommand.Connection = MyConnection
		objCommand.CommandText = "SELECT * FROM OrdersFromStockRoom  ORDER BY DateRequested DESC;"
		objDataAdapter.SelectCommand = objCommand
		DS1.Clear()
		objDataAdapter.Fill(DS1, "OrdersFromStockRoom")

		Return DS1

	End Function

	''' <summary>
	''' Removes one request by AutoNumber. If the request is not found, nothing happens.
	''' </summary>
	Sub DeleteStockroomOrdersItem(ByVal AutoNum As Integer)

		Dim objCommand As OleDbCommand
		Dim MyConnection As OleDbConnection
		Dim DataAdapter As New OleDbDataAdapter
		Dim DS1 As New DataSet

		MyConnection = New OleDbConnection(GlobalS.ConnectionString1)
		objCommand = New OleDbCommand("OrdersFromStockRoom", MyConnection)
		objCommand.Connection = MyConnection
		objCommand.CommandText = "SELECT * FROM OrdersFromStockRoom WHERE AutoNumber = " & AutoNum & " ORDER BY DateRequested DESC;"
		DataAdapter.SelectCommand = objCommand
		DS1.Clear()
		DataAdapter.Fill(DS1, "OrdersFromStockRoom")
		If DS1.Tables("OrdersFromStockRoom").Rows.Count = 0 Then
			Exit Sub
		End If
		DS1.Tables("OrdersFromStockRoom").Rows(0).Delete()
		Dim objCommBuilder As OleDbCommandBuilder
		objCommBuilder = New OleDbCommandBuilder(DataAdapter)
		DataAdapter.Update(DS1, "OrdersFromStockRoom")

	End Sub

	''' <summary>
	''' Each call returns a new, empty typed table.
	''' </summary>
	Function CreateBlankSRODT() As DataTable

		Dim dt As DataTable
		dt = New ReportDataset.InventoryDataTable

		Return dt

	End Function


	''' <summary>
	''' Adds one request stamped with the local time of the call. Blank text arguments are left
	''' unassigned, so those columns keep their defaults. AccountNum is stored in the SupplierName
	''' column.
	''' </summary>
	Sub AddStockroomOrder(ByVal StockNum As String, ByVal ManfPartNum As String, ByVal UserName As String, ByVal AccountNum As String, ByVal Qty As Integer)

		Dim objCommand As OleDbCommand
		Dim MyConnection As OleDbConnection
		Dim DataAdapter As New OleDbDataAdapter
		Dim DS1 As New DataSet
		Dim r As DataRow
		Dim objCommBuilder As OleDbCommandBuilder

		MyConnection = New OleDbConnection(GlobalS.ConnectionString1)
		objCommand = New OleDbCommand("OrdersFromStockRoom", MyConnection)
		objCommand.Connection = MyConnection
		objCommand.CommandText = "SELECT * FROM OrdersFromStockRoom  ORDER BY DateRequested DESC;"
		DataAdapter.SelectCommand = objCommand
		DS1.Clear()
		' The whole table is read so that NewRow has the column schema and the command builder has
		' a SELECT to derive the INSERT from.
		DataAdapter.Fill(DS1, "OrdersFromStockRoom")
		Dim r1 As DataRowCollection
		r1 = DS1.Tables("OrdersFromStockRoom").Rows
		r = DS1.Tables("OrdersFromStockRoom").NewRow
		If Len(Trim(StockNum)) > 0 Then
			r("StockNum") = StockNum
		End If
		If Len(Trim(ManfPartNum)) > 0 Then
			r("ManfPartNum") = ManfPartNum
		End If

		If Len(Trim(UserName)) > 0 Then
			r("UserName") = UserName
		End If
		r("Qty") = Qty

		r("DateRequested") = Now()

		If Len(Trim(AccountNum)) > 0 Then
			r("SupplierName") = AccountNum
		End If

		r1.Add(r)
		objCommBuilder = New OleDbCommandBuilder(DataAdapter)
		DataAdapter.Update(DS1, "OrdersFromStockRoom")

	End Sub

End Class
End Namespace
