' Reads and changes rows of the BackOrder table through OLE DB, with one self-contained method per
' operation. Each method builds its own connection from ConnectionString1, a command and an
' adapter, then fills a fresh DataSet under the table name "BackOrder". It then either returns
' that DataSet or edits the loaded rows in memory. Writes go back through an OleDbCommandBuilder
' attached to the same adapter, so the SELECT that loaded the rows is also the source of the
' generated INSERT, UPDATE and DELETE statements. No state is kept between calls.
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.OleDb.OleDbDataAdapter
Imports AllaTo.PRIDANIA
Namespace PRIDANIA
Public Class BackOrderInfo
	
	''' <summary>
	''' Returns every back-order row, sorted by StockNum, in a table named "BackOrder".
	''' </summary>
	Public Function GetAllInfo() As System.Data.DataSet
		Dim DataAdapter1 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter
		Dim DataSet1 As New DataSet
		Dim oMyConn As New OleDb.OleDbConnection(ConnectionString1)
		' The "BackOrder" text given to the constructor is replaced by the CommandText set below.
		' The connection is never opened here because Fill opens and closes it itself.
		Dim cmd As New OleDbCommand("BackOrder", oMyConn)
		cmd.Connection = oMyConn
		cmd.CommandText = "SELECT * FROM BackOrder ORDER BY StockNum ;"
		'== Set the command
		DataAdapter1.SelectCommand = cmd
		DataSet1.Clear()
		DataAdapter1.Fill(DataSet1, "BackOrder")
		
		Return DataSet1
	End Function
	
	Public Function GetBackOrderInfo(ByVal StockNum As String) As System.Data.DataSet
		Dim DataAdapter1 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter
		Dim DataSet1 As New DataSet
		Dim oMyConn As New OleDb.OleDbConnection(ConnectionString1)
		Dim cmd As New OleDbCommand("BackOrder", oMyConn)
		cmd.Connection = oMyConn
		' OLE DB parameters are positional: each ? is bound in the order parameters are added, and
		' the "@StockNum" name is ignored. If StockNum holds no wildcard characters, LIKE matches
		' only the whole value.
		cmd.CommandText = "SELECT * FROM BackOrder WHERE StockNum LIKE ?  ORDER BY StockNum ;"
		' If turns Nothing into an empty string, so the parameter always carries a value.
		cmd.Parameters.AddWithValue("@StockNum", If(StockNum, ""))
		'== Set the command
		DataAdapter1.SelectCommand = cmd
		DataSet1.Clear()
		DataAdapter1.Fill(DataSet1, "BackOrder")
		
		Return DataSet1
	End Function
	
	Public Function GetBackOrderPurchaseInfo(ByVal StockNum As String, ByVal PoNum As String) As System.Data.DataSet
		Dim DataAdapter1 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter
		Dim DataSet1 As New DataSet
		Dim oMyConn As New OleDb.OleDbConnection(ConnectionString1)
		Dim cmd As New OleDbCommand("BackOrder", oMyConn)
		cmd.Connection = oMyConn
		' Binding is by order, StockNum first and then PoNum, so swapping the two AddWithValue
		' lines would swap the filters.
		cmd.CommandText = "SELECT * FROM BackOrder WHERE StockNum LIKE ? AND PONum LIKE ? ORDER BY StockNum ;"
		cmd.Parameters.AddWithValue("@StockNum", If(StockNum, ""))
		cmd.Parameters.AddWithValue("@PoNum", If(PoNum, ""))
		'== Set the command
		DataAdapter1.SelectCommand = cmd
		DataSet1.Clear()
		DataAdapter1.Fill(DataSet1, "BackOrder")
		
		Return DataSet1
	End Function
	
	Public Sub ApplyPurchaseToBackOrder(ByVal AutoNum As Integer, ByVal PoNum As String)
		Dim DataAdapter1 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter
		Dim DataSet1 As New DataSet
		Dim oMyConn As New OleDb.OleDbConnection(ConnectionString1)
		''== Make sure command is complete
		Dim cmd As New OleDbCommand("BackOrder", oMyConn)
		cmd.Connection = oMyConn
		' AutoNum is an Integer concatenated straight into the SQL text. Only Rows(0) of the
		' result is edited below.
		cmd.CommandText = "SELECT * FROM BackOrder WHERE AutoNumber = " & AutoNum & " ORDER BY StockNum ;"
		
		DataAdapter1.SelectCommand = cmd
		DataSet1.Clear()
		DataAdapter1.Fill(DataSet1, "BackOrder")
		
		If DataSet1.Tables("BackOrder").Rows.Count = 0 Then
			Exit Sub
		End If
		
		''== We have a back order record to edit
		DataSet1.Tables("BackOrder").Rows(0).BeginEdit()
		' A blank or all-space PoNum leaves the row unchanged, so Update then has nothing to
		' write.
		If Len(Trim(PoNum)) > 0 Then DataSet1.Tables("BackOrder").Rows(0).Item("PoNum") = PoNum
		DataSet1.Tables("BackOrder").Rows(0).EndEdit()
		
		' The builder must exist before Update runs. It derives the UPDATE, INSERT and DELETE
		' commands from the SELECT, which needs the table's key among the selected columns.
		Dim objCB As New OleDbCommandBuilder(DataAdapter1)
		''== Save the record
		DataAdapter1.Update(DataSet1, "BackOrder")
		
	End Sub
	
	''' <summary>
	''' Runs the same query as GetBackOrderPurchaseInfo but reports only whether any row matched;
	''' the rows themselves are discarded.
	''' </summary>
	Public Function CheckIfOnBackOrder(ByVal StockNum As String, ByVal PoNum As String) As Boolean
		
		Dim DataAdapter1 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter
		Dim DataSet1 As New DataSet
		Dim oMyConn As New OleDb.OleDbConnection(ConnectionString1)
		
		Dim cmd As New OleDbCommand("BackOrder", oMyConn)
		cmd.Connection = oMyConn
		cmd.CommandText = "SELECT * FROM BackOrder WHERE StockNum LIKE ? AND PONum LIKE ? ORDER BY StockNum ;"
		cmd.Parameters.AddWithValue("@StockNum", If(StockNum, ""))
		cmd.Parameters.AddWithValue("@PoNum", If(PoNum, ""))
		DataAdapter1.SelectCommand = cmd
		DataSet1.Clear()
		DataAdapter1.Fill(DataSet1, "BackOrder")
		
		If DataSet1.Tables("BackOrder").Rows.Count > 0 Then
			Return True
		Else
			Return False
		End If
		
	End Function
	
	Public Sub ChangeBackOrderStockNum_ManfPartNum(ByVal OldNum As String, ByVal NewNum As String, ByVal WhatNum As String)
		Dim DataAdapter1 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter
		Dim DataSet1 As New DataSet
		Dim oMyConn As New OleDb.OleDbConnection(ConnectionString1)
		
		'== Make sure command is complete
		Dim cmd As New OleDbCommand("BackOrder", oMyConn)
		cmd.Connection = oMyConn
		' WhatNum picks which column is both matched and rewritten.
		If WhatNum = "StockNum" Then
			' Unlike the lookups above, this uses = rather than LIKE, so only rows exactly equal
			' to OldNum are renamed.
			cmd.CommandText = "SELECT * FROM BackOrder WHERE StockNum = ? ORDER BY StockNum ;"
		End If
		If WhatNum = "ManfPartNum" Then
			cmd.CommandText = "SELECT * FROM BackOrder WHERE ManfPartNum = ? ORDER BY StockNum ;"
		End If
		cmd.Parameters.AddWithValue("@OldNum", If(OldNum, ""))
		DataAdapter1.SelectCommand = cmd
		DataSet1.Clear()
		DataAdapter1.Fill(DataSet1, "BackOrder")
		
		If DataSet1.Tables("BackOrder").Rows.Count = 0 Then
			Exit Sub
		End If
		
		''== we got a record to edit, so now edit the record
		For x As Integer = 1 To DataSet1.Tables("BackOrder").Rows.Count
			DataSet1.Tables("BackOrder").Rows(x - 1).BeginEdit()
			If WhatNum = "StockNum" Then
				DataSet1.Tables("BackOrder").Rows(x - 1).Item("StockNum") = NewNum
			End If
			If WhatNum = "ManfPartNum" Then
				DataSet1.Tables("BackOrder").Rows(x - 1).Item("ManfPartNum") = NewNum
			End If
			DataSet1.Tables("BackOrder").Rows(x - 1).EndEdit()
		Next
		
		Dim objCB As New OleDbCommandBuilder(DataAdapter1)
		DataAdapter1.Update(DataSet1, "BackOrder")
		
	End Sub
	
	Public Sub AddBackOrder(ByVal StockNum As String, ByVal ManfPartNum As String, ByVal PartDescription As String, ByVal UserName As String, ByVal AccountNum As String, ByVal Qty As Integer)
		Dim DataAdapter1 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter
		Dim DataSet1 As New DataSet
		Dim oMyConn As New OleDb.OleDbConnection(ConnectionString1)
		'== Make sure command is complete
		Dim cmd As New OleDbCommand("BackOrder", oMyConn)
		cmd.Connection = oMyConn
		cmd.CommandText = "SELECT * FROM BackOrder ORDER BY StockNum ;"
		
		DataAdapter1.SelectCommand = cmd
		DataSet1.Clear()
		' The whole table is loaded so the DataSet has the schema that NewRow and the command
		' builder need. The existing rows stay unchanged and are not written back.
		DataAdapter1.Fill(DataSet1, "BackOrder")
		
		Dim drCurRow As DataRow '(represents a new row In the datatable )
		
		With DataSet1.Tables("BackOrder").Rows
			drCurRow = DataSet1.Tables("BackOrder").NewRow()
			' Blank or whitespace-only strings are skipped, leaving those columns unset in the new
			' row.
			If Len(Trim(StockNum)) > 0 Then drCurRow.Item("StockNum") = StockNum
			If Len(Trim(ManfPartNum)) > 0 Then drCurRow.Item("ManfPartNum") = ManfPartNum
			If Len(Trim(PartDescription)) > 0 Then drCurRow.Item("PartDescription") = PartDescription
			If Len(Trim(UserName)) > 0 Then drCurRow.Item("UserName") = UserName
			If Len(Trim(AccountNum)) > 0 Then drCurRow.Item("AccountNum") = AccountNum
			drCurRow.Item("QtyBackOrder") = Qty
			' The date is stored as the current local time formatted with ComputerDateFormat.
			drCurRow.Item("DateBackOrder") = Format(Now, ComputerDateFormat)
			' Adding the row marks it Added, so Update issues an INSERT for this row alone.
			.Add(drCurRow)
			'== record has been added
		End With
		
		Dim objCB As New OleDbCommandBuilder(DataAdapter1)
		''== Save the record
		DataAdapter1.Update(DataSet1, "BackOrder")
		
	End Sub
	
	Public Sub EditBackOrder(ByVal AutoNum As Integer, ByVal StockNum As String, ByVal ManfPartNum As String, ByVal PartDescription As String, ByVal UserName As String, ByVal AccountNum As String, ByVal Qty As Integer)
		Dim DataAdapter1 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter
		Dim DataSet1 As New DataSet
		Dim oMyConn As New OleDb.OleDbConnection(ConnectionString1)
		''== Make sure command is complete
		Dim cmd As New OleDbCommand("BackOrder", oMyConn)
		cmd.Connection = oMyConn
		cmd.CommandText = "SELECT * FROM BackOrder WHERE AutoNumber = " & AutoNum & " ORDER BY StockNum ;"
		DataAdapter1.SelectCommand = cmd
		DataSet1.Clear()
		DataAdapter1.Fill(DataSet1, "BackOrder")
		
		If DataSet1.Tables("BackOrder").Rows.Count = 0 Then
			Exit Sub
		End If
		
		'== We have a BackOrder record to edit
		DataSet1.Tables("BackOrder").Rows(0).BeginEdit()
		' As in AddBackOrder, blank text arguments keep the stored values. QtyBackOrder and
		' DateBackOrder are always overwritten, so any edit resets the back-order date to now.
		If Len(Trim(StockNum)) > 0 Then DataSet1.Tables("BackOrder").Rows(0).Item("StockNum") = StockNum
		If Len(Trim(ManfPartNum)) > 0 Then DataSet1.Tables("BackOrder").Rows(0).Item("ManfPartNum") = ManfPartNum
		If Len(Trim(PartDescription)) > 0 Then DataSet1.Tables("BackOrder").Rows(0).Item("PartDescription") = PartDescription
		If Len(Trim(UserName)) > 0 Then DataSet1.Tables("BackOrder").Rows(0).Item("UserName") = UserName
		If Len(Trim(AccountNum)) > 0 Then DataSet1.Tables("BackOrder").Rows(0).Item("AccountNum") = AccountNum
		DataSet1.Tables("BackOrder").Rows(0).Item("QtyBackOrder") = Qty
		DataSet1.Tables("BackOrder").Rows(0).Item("DateBackOrder") = Format(Now, ComputerDateFormat)
		''== record has been edited, so save the record
		DataSet1.Tables("BackOrder").Rows(0).EndEdit()
		
		Dim objCB As New OleDbCommandBuilder(DataAdapter1)
		''== Save the record
		DataAdapter1.Update(DataSet1, "BackOrder")
		
	End Sub
	
	Public Sub DeleteBackOrder(ByVal AutoNum As Integer)
		Dim DataAdapter1 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter
		Dim DataSet1 As New DataSet
		Dim oMyConn As New OleDb.OleDbConnection(ConnectionString1)
		''== Make sure command is complete
		Dim cmd As New OleDbCommand("BackOrder", oMyConn)
		cmd.Connection = oMyConn
		cmd.CommandText = "SELECT * FROM BackOrder WHERE AutoNumber = " & AutoNum & " ORDER BY StockNum ;"
		DataAdapter1.SelectCommand = cmd
		DataSet1.Clear()
		DataAdapter1.Fill(DataSet1, "BackOrder")
		
		If DataSet1.Tables("BackOrder").Rows.Count = 0 Then
			Exit Sub
		End If
		
		''== We have a back order record, so now delete the record
		DataSet1.Tables("BackOrder").Rows(0).Delete()
		
		' Delete only marks the row; the DELETE reaches the database when Update runs with the
		' builder's commands.
		Dim objCB As New OleDbCommandBuilder(DataAdapter1)
		''== Save the record
		DataAdapter1.Update(DataSet1, "BackOrder")
		
	End Sub
	
	Public Sub UpdateBackOrderInfo(ByVal StockNum As String, ByVal PoNum As String, ByVal QtyReceived As Integer)
		Dim DataAdapter1 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter
		Dim DataSet1 As New DataSet
		Dim oMyConn As New OleDb.OleDbConnection(ConnectionString1)
		
		Dim cmd As New OleDbCommand("BackOrder", oMyConn)
		cmd.Connection = oMyConn
		' Oldest back orders come first, so received stock is applied to them in date order.
		cmd.CommandText = "SELECT * FROM BackOrder WHERE StockNum LIKE ? AND PONum LIKE ? ORDER BY DateBackOrder ASC ;"
		cmd.Parameters.AddWithValue("@StockNum", If(StockNum, ""))
		cmd.Parameters.AddWithValue("@PoNum", If(PoNum, ""))
		DataAdapter1.SelectCommand = cmd
		DataSet1.Clear()
		DataAdapter1.Fill(DataSet1, "BackOrder")
		
		If DataSet1.Tables("BackOrder").Rows.Count = 0 Then
			Exit Sub
		End If
		
		' TtlQty is the total outstanding quantity across the matching rows. Item returns Object,
		' so each addition relies on implicit conversion to Integer.
		Dim TtlQty As Integer = 0
		For x As Integer = 1 To DataSet1.Tables("BackOrder").Rows.Count
			TtlQty += DataSet1.Tables("BackOrder").Rows(x - 1).Item("QtyBackOrder")
		Next
		
		' When the received stock covers the whole outstanding total, every matching row is
		' removed.
		If QtyReceived >= TtlQty Then
			''== delete all records
			For x As Integer = 1 To DataSet1.Tables("BackOrder").Rows.Count
				' Delete on a loaded row only marks it Deleted and keeps it in Rows, so the x - 1
				' indexes stay valid while the loop runs.
				DataSet1.Tables("BackOrder").Rows(x - 1).Delete()
			Next
		Else
			' Example: rows of 5, 3 and 4 (total 12) with 7 received. The first row is deleted,
			' leaving 2 to apply; the second drops from 3 to 1 and the loop stops, leaving the
			' third at 4. QtyReceived is ByVal, so reducing it never reaches the caller.
			For x As Integer = 1 To DataSet1.Tables("BackOrder").Rows.Count
				''== we rec'd at least this order, delete this one and go on to the next 
				If QtyReceived >= DataSet1.Tables("BackOrder").Rows(x - 1).Item("QtyBackOrder") Then
					' If this brings QtyReceived to exactly 0, the next row takes the Else branch,
					' subtracts nothing and ends the loop.
					QtyReceived = QtyReceived - DataSet1.Tables("BackOrder").Rows(x - 1).Item("QtyBackOrder")
					DataSet1.Tables("BackOrder").Rows(x - 1).Delete()
				Else
					DataSet1.Tables("BackOrder").Rows(x - 1).BeginEdit()
					''== remove rec'd qty from this order and done
					DataSet1.Tables("BackOrder").Rows(x - 1).Item("QtyBackOrder") = DataSet1.Tables("BackOrder").Rows(x - 1).Item("QtyBackOrder") - QtyReceived
					DataSet1.Tables("BackOrder").Rows(x - 1).EndEdit()
					''== get out of here, we're done
					Exit For
				End If
			Next
		End If
		' One Update call sends both the DELETEs and the single quantity UPDATE produced above.
		Dim objCB As New OleDbCommandBuilder(DataAdapter1)
		''== Save the record
		DataAdapter1.Update(DataSet1, "BackOrder")
		
	End Sub
End Class
End Namespace
