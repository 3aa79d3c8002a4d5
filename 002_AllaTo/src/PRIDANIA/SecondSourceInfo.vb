' Reads and maintains rows of the SecondSource table, which holds alternate suppliers for a stock
' number or manufacturer part number, with their cost and part numbers. Every method builds its
' own connection and a SELECT, and the adapter's Fill opens and closes that connection. A method
' then either returns the filled DataSet or edits rows inside it. Write methods attach an
' OleDbCommandBuilder so the adapter's Update can turn those row changes into INSERT, UPDATE or
' DELETE statements. Methods share no state between calls, and each works only on what its own
' SELECT returned.
Namespace PRIDANIA

	Public Class SecondSourceInfo

		''' <summary>
		''' Returns the SecondSource rows whose StockNum matches the given text, sorted by supplier,
		''' in a table named SecondSource. The text is used as the LIKE pattern with no wildcards
		''' added. Plain text such as "A100" finds only rows whose StockNum matches it as a whole,
		''' not rows that merely contain it. Wildcard characters in the text widen the search.
		''' </summary>
		Public Function GetSingleSourceStockNumInfo(ByVal StockNum As String) As DataSet
			Dim Command As OleDb.OleDbCommand
			Dim Connection As OleDb.OleDbConnection
			Dim DataAdapter As New OleDb.OleDbDataAdapter
			Dim DataSet As New DataSet

			Connection = New OleDb.OleDbConnection(ConnectionString1)
			' The table name passed here is only the initial command text; the SELECT assigned on
			' the next line replaces it.
			Command = New OleDb.OleDbCommand("SecondSource", Connection)
			Command.CommandText = "SELECT * FROM SecondSource " & _
			 "WHERE StockNum LIKE ? ORDER BY SupplierName;"
			' Nothing becomes an empty string, so a missing stock number matches only empty values
			' and never a null column.
			Command.Parameters.AddWithValue("@StockNum", If(StockNum, ""))
			DataAdapter.SelectCommand = Command
			DataSet.Clear()
			' Fill opens the connection, runs the query and closes it again, so no connection is
			' left open when the DataSet is returned.
			DataAdapter.Fill(DataSet, "SecondSource")
			GetSingleSourceStockNumInfo = DataSet
		End Function

		''' <summary>
		''' Same lookup as GetSingleSourceStockNumInfo, but on the manufacturer part number column.
		''' </summary>
		Public Function GetSingleSourceManfPartNumInfo(ByVal ManfPartNum As String) As DataSet
			Dim Command As OleDb.OleDbCommand
			Dim Connection As OleDb.OleDbConnection
			Dim DataAdapter As New OleDb.OleDbDataAdapter
			Dim DataSet As New DataSet

			Connection = New OleDb.OleDbConnection(ConnectionString1)
			Command = New OleDb.OleDbCommand("SecondSource", Connection)
			Command.CommandText = "SELECT * FROM SecondSource " & _
			 "WHERE ManfPartNum LIKE ? ORDER BY SupplierName;"
			Command.Parameters.AddWithValue("@ManfPartNum", If(ManfPartNum, ""))
			DataAdapter.SelectCommand = Command
			DataSet.Clear()
			DataAdapter.Fill(DataSet, "SecondSource")
			GetSingleSourceManfPartNumInfo = DataSet
		End Function

		''' <summary>
		''' Finds one supplier's rows for a stock number; both arguments are LIKE patterns.
		''' </summary>
		Public Function GetSingleSourceStockNum_SupplierName(ByVal StockNum As String, ByVal SupplierName As String) As DataSet
			Dim Command As OleDb.OleDbCommand
			Dim Connection As OleDb.OleDbConnection
			Dim DataAdapter As New OleDb.OleDbDataAdapter
			Dim DataSet As New DataSet

			Connection = New OleDb.OleDbConnection(ConnectionString1)
			Command = New OleDb.OleDbCommand("SecondSource", Connection)
			Command.CommandText = "SELECT * FROM SecondSource " & _
			    "WHERE StockNum LIKE ? AND " & _
				"SupplierName LIKE ?  ORDER BY SupplierName;"
			' OleDb binds parameters by position, not by name. The first value fills the StockNum
			' placeholder and the second fills the SupplierName placeholder, so these AddWithValue
			' calls must stay in the order of the question marks.
			Command.Parameters.AddWithValue("@StockNum", If(StockNum, ""))
			Command.Parameters.AddWithValue("@SupplierName", If(SupplierName, ""))
			DataAdapter.SelectCommand = Command
			DataSet.Clear()
			DataAdapter.Fill(DataSet, "SecondSource")
			GetSingleSourceStockNum_SupplierName = DataSet
		End Function

		''' <summary>
		''' Same as GetSingleSourceStockNum_SupplierName, but matched on the manufacturer part
		''' number.
		''' </summary>
		Public Function GetSingleSourceManfPartNum_SupplierName(ByVal ManfPartNum As String, ByVal SupplierName As String) As DataSet
			Dim Command As OleDb.OleDbCommand
			Dim Connection As OleDb.OleDbConnection
			Dim DataAdapter As New OleDb.OleDbDataAdapter
			Dim DataSet As New DataSet

			Connection = New OleDb.OleDbConnection(ConnectionString1)
			Command = New OleDb.OleDbCommand("SecondSource", Connection)
			Command.CommandText = "SELECT * FROM SecondSource " & _
			   "WHERE ManfPartNum LIKE ? AND " & _
			   "SupplierName LIKE ?  ORDER BY SupplierName;"
			Command.Parameters.AddWithValue("@ManfPartNum", If(ManfPartNum, ""))
			Command.Parameters.AddWithValue("@SupplierName", If(SupplierName, ""))
			DataAdapter.SelectCommand = Command
			DataSet.Clear()
			DataAdapter.Fill(DataSet, "SecondSource")
			GetSingleSourceManfPartNum_SupplierName = DataSet
		End Function

		''' <summary>
		''' Lookup by the supplier's own part number together with the supplier name, with
		''' parameters bound in the same positional order.
		''' </summary>
		Public Function GetSingleSourceVendorInternalPartNum_SupplierName(ByVal VendorInternalPartNum As String, ByVal SupplierName As String) As DataSet
			Dim Command As OleDb.OleDbCommand
			Dim Connection As OleDb.OleDbConnection
			Dim DataAdapter As New OleDb.OleDbDataAdapter
			Dim DataSet As New DataSet

			Connection = New OleDb.OleDbConnection(ConnectionString1)
			Command = New OleDb.OleDbCommand("SecondSource", Connection)
			Command.CommandText = "SELECT * FROM SecondSource " & _
			   "WHERE VendorInternalPartNum LIKE ? AND " & _
			   "SupplierName LIKE ?  ORDER BY SupplierName;"
			Command.Parameters.AddWithValue("@VendorInternalPartNum", If(VendorInternalPartNum, ""))
			Command.Parameters.AddWithValue("@SupplierName", If(SupplierName, ""))
			DataAdapter.SelectCommand = Command
			DataSet.Clear()
			DataAdapter.Fill(DataSet, "SecondSource")
			GetSingleSourceVendorInternalPartNum_SupplierName = DataSet
		End Function

		''' <summary>
		''' Inserts a supplier row for a stock number. When a row for that stock number and supplier
		''' already exists, it updates that row in place instead of adding a duplicate.
		''' </summary>
		Public Sub AddNewSource(ByVal StockNum As String, ByVal ManfPartNum As String, _
			ByVal SupplierName As String, ByVal VendorInternalPartNum As String, _
			ByVal UnitCost As Single, ByVal Comments As String)
			Dim Command As OleDb.OleDbCommand
			Dim Connection As OleDb.OleDbConnection
			Dim DataAdapter As New OleDb.OleDbDataAdapter
			Dim Row As DataRow
			Dim CommandBuilder As OleDb.OleDbCommandBuilder
			Dim DataSet As New DataSet

			Connection = New OleDb.OleDbConnection(ConnectionString1)
			Command = New OleDb.OleDbCommand("SecondSource", Connection)
			Command.CommandText = "SELECT * FROM SecondSource " & _
			    "WHERE StockNum LIKE ? AND " & _
			    "SupplierName LIKE ?" & _
			" ORDER BY StockNum;"
			Command.Parameters.AddWithValue("@StockNum", If(StockNum, ""))
			Command.Parameters.AddWithValue("@SupplierName", If(SupplierName, ""))
			DataAdapter.SelectCommand = Command
			DataSet.Clear() 'must ZERO-out
			DataAdapter.Fill(DataSet, "SecondSource")
			' No match, so a new row is built. Text arguments that are Nothing or only spaces are
			' not written, so those columns keep the new row's defaults; UnitCost is always
			' written, even when it is 0.
			If DataSet.Tables("SecondSource").Rows.Count < 1 Then
				Dim Rows As DataRowCollection
				Rows = DataSet.Tables("SecondSource").Rows
				Row = DataSet.Tables("SecondSource").NewRow
				If Len(Trim(StockNum)) > 0 Then
					Row("StockNum") = StockNum
				End If
				If Len(Trim(ManfPartNum)) > 0 Then
					Row("ManfPartNum") = ManfPartNum
				End If
				If Len(Trim(SupplierName)) > 0 Then
					Row("SupplierName") = SupplierName
				End If
				If Len(Trim(VendorInternalPartNum)) > 0 Then
					Row("VendorInternalPartNum") = VendorInternalPartNum
				End If
				Row("UnitCost") = UnitCost
				If Len(Trim(Comments)) > 0 Then
					Row("Comments") = Comments
				End If
				Rows.Add(Row)
				' Creating the builder attaches it to the adapter, and it derives the INSERT,
				' UPDATE and DELETE commands from the SELECT. It must therefore be created before
				' Update is called.
				CommandBuilder = New OleDb.OleDbCommandBuilder(DataAdapter)
				' Update sends one INSERT for the single added row.
				DataAdapter.Update(DataSet, "SecondSource")
			Else
				' A match exists, so only the first row returned is changed, and only
				' VendorInternalPartNum (when not blank) and UnitCost. The ManfPartNum and
				' Comments arguments are not applied on this path. Example: a second call for
				' stock "A100" and supplier "S" with cost 2.5 sets that row's cost to 2.5 and
				' keeps its old comments.
				DataSet.Tables("SecondSource").Rows(0).BeginEdit()
				If Len(Trim(VendorInternalPartNum)) > 0 Then
					DataSet.Tables("SecondSource").Rows(0)("VendorInternalPartNum") = VendorInternalPartNum
				End If
				DataSet.Tables("SecondSource").Rows(0)("UnitCost") = UnitCost
				DataSet.Tables("SecondSource").Rows(0).EndEdit()
				CommandBuilder = New OleDb.OleDbCommandBuilder(DataAdapter)
				DataAdapter.Update(DataSet, "SecondSource")
			End If
		End Sub

		''' <summary>
		''' Finds a row by the old stock number and the supplier name, then overwrites its fields.
		''' It does nothing when no row matches.
		''' </summary>
		Public Sub EditSource(ByVal OldStockNum As String, ByVal StockNum As String, _
			   ByVal ManfPartNum As String, _
			   ByVal SupplierName As String, ByVal VendorInternalPartNum As String, _
			   ByVal UnitCost As Single, ByVal Comments As String, ByVal ManfName As String)

			Dim Command As OleDb.OleDbCommand
			Dim CommandBuilder As OleDb.OleDbCommandBuilder
			Dim Connection As OleDb.OleDbConnection
			Dim DataAdapter As New OleDb.OleDbDataAdapter
			Dim DataSet As New DataSet

			Connection = New OleDb.OleDbConnection(ConnectionString1)
			Command = New OleDb.OleDbCommand("SecondSource", Connection)
			Command.CommandText = "SELECT * FROM SecondSource " & _
			      "WHERE StockNum LIKE ? AND " & _
			      "SupplierName LIKE ?" & _
				  " ORDER BY StockNum;"
			' This value fills the StockNum placeholder, so the lookup uses the old number while
			' the new StockNum is written further down.
			Command.Parameters.AddWithValue("@OldStockNum", If(OldStockNum, ""))
			Command.Parameters.AddWithValue("@SupplierName", If(SupplierName, ""))
			DataAdapter.SelectCommand = Command
			DataSet.Clear() 'must ZERO-out
			DataAdapter.Fill(DataSet, "SecondSource")
			If DataSet.Tables("SecondSource").Rows.Count = 0 Then
				Exit Sub
			End If
			DataSet.Tables("SecondSource").Rows(0).BeginEdit()
			If Len(Trim(StockNum)) > 0 Then
				DataSet.Tables("SecondSource").Rows(0)("StockNum") = StockNum
			End If
			If Len(Trim(ManfPartNum)) > 0 Then
				DataSet.Tables("SecondSource").Rows(0)("ManfPartNum") = ManfPartNum
			End If
			' SupplierName is also the lookup pattern, so on this path it writes back text the row
			' already matched.
			If Len(Trim(SupplierName)) > 0 Then
				DataSet.Tables("SecondSource").Rows(0)("SupplierName") = SupplierName
			End If
			' Unlike the other text fields, a blank VendorInternalPartNum or Comments is not
			' simply skipped. When CheckNull returns False for the stored value, that value is set
			' to Nothing.
			If Len(Trim(VendorInternalPartNum)) > 0 Then
				DataSet.Tables("SecondSource").Rows(0)("VendorInternalPartNum") = VendorInternalPartNum
			ElseIf CheckNull(DataSet.Tables("SecondSource").Rows(0)("VendorInternalPartNum")) = False Then
				DataSet.Tables("SecondSource").Rows(0)("VendorInternalPartNum") = Nothing
			End If
			DataSet.Tables("SecondSource").Rows(0)("UnitCost") = UnitCost
			If Len(Trim(Comments)) > 0 Then
				DataSet.Tables("SecondSource").Rows(0)("Comments") = Comments
			ElseIf CheckNull(DataSet.Tables("SecondSource").Rows(0)("Comments")) = False Then
				DataSet.Tables("SecondSource").Rows(0)("Comments") = Nothing
			End If
			DataSet.Tables("SecondSource").Rows(0).EndEdit()
			CommandBuilder = New OleDb.OleDbCommandBuilder(DataAdapter)
			DataAdapter.Update(DataSet, "SecondSource")
		End Sub

		''' <summary>
		''' Applies the same field update as EditSource, but finds the row by its AutoNumber, so the
		''' stock number and the supplier can both be changed. A blank VendorInternalPartNum or
		''' Comments is stored as a single space here rather than as Nothing.
		''' </summary>
		Public Sub EditSource1(ByVal AutoNum As Integer, ByVal StockNum As String, _
				ByVal ManfPartNum As String, _
				ByVal SupplierName As String, ByVal VendorInternalPartNum As String, _
				ByVal UnitCost As Single, ByVal Comments As String, ByVal ManfName As String)

			Dim Command As OleDb.OleDbCommand
			Dim CommandBuilder As OleDb.OleDbCommandBuilder
			Dim Connection As OleDb.OleDbConnection
			Dim DataAdapter As New OleDb.OleDbDataAdapter
			Dim DataSet As New DataSet

			Connection = New OleDb.OleDbConnection(ConnectionString1)
			Command = New OleDb.OleDbCommand("SecondSource", Connection)
			' order by  StockNum
			Command.CommandText = "SELECT * FROM SecondSource " & _
				 "WHERE AutoNumber = " & AutoNum & " ORDER BY StockNum;"
			' AutoNum is an Integer joined directly into the SQL text, so the WHERE clause holds
			' only its digits and no parameter is bound.
			DataAdapter.SelectCommand = Command
			DataSet.Clear() 'must ZERO-out
			DataAdapter.Fill(DataSet, "SecondSource")
			If DataSet.Tables("SecondSource").Rows.Count = 0 Then
				Exit Sub
			End If
			DataSet.Tables("SecondSource").Rows(0).BeginEdit()
			If Len(Trim(StockNum)) > 0 Then
				DataSet.Tables("SecondSource").Rows(0)("StockNum") = StockNum
			End If
			If Len(Trim(ManfPartNum)) > 0 Then
				DataSet.Tables("SecondSource").Rows(0)("ManfPartNum") = ManfPartNum
			End If
			If Len(Trim(SupplierName)) > 0 Then
				DataSet.Tables("SecondSource").Rows(0)("SupplierName") = SupplierName
			End If
			If Len(Trim(VendorInternalPartNum)) > 0 Then
				DataSet.Tables("SecondSource").Rows(0)("VendorInternalPartNum") = VendorInternalPartNum
			ElseIf CheckNull(DataSet.Tables("SecondSource").Rows(0)("VendorInternalPartNum")) = False Then
				DataSet.Tables("SecondSource").Rows(0)("VendorInternalPartNum") = " "
			End If
			DataSet.Tables("SecondSource").Rows(0)("UnitCost") = UnitCost
			If Len(Trim(Comments)) > 0 Then
				DataSet.Tables("SecondSource").Rows(0)("Comments") = Comments
			ElseIf CheckNull(DataSet.Tables("SecondSource").Rows(0)("Comments")) = False Then
				DataSet.Tables("SecondSource").Rows(0)("Comments") = " "
			End If
			DataSet.Tables("SecondSource").Rows(0).EndEdit()
			CommandBuilder = New OleDb.OleDbCommandBuilder(DataAdapter)
			DataAdapter.Update(DataSet, "SecondSource")
		End Sub

		''' <summary>
		''' Deletes the row with the given AutoNumber; a number that matches no row is ignored.
		''' </summary>
		Public Sub DeleteSource(ByVal AutoNum As Integer)
			Dim Command As OleDb.OleDbCommand
			Dim Connection As OleDb.OleDbConnection
			Dim DataAdapter As New OleDb.OleDbDataAdapter
			Dim DataSet As New DataSet

			Connection = New OleDb.OleDbConnection(ConnectionString1)
			Command = New OleDb.OleDbCommand("SecondSource", Connection)
			' order by  StockNum
			Command.CommandText = "SELECT * FROM SecondSource " & _
			 "WHERE AutoNumber = " & AutoNum & " ORDER BY StockNum;"
			DataAdapter.SelectCommand = Command
			DataSet.Clear() 'must ZERO-out
			DataAdapter.Fill(DataSet, "SecondSource")
			If DataSet.Tables("SecondSource").Rows.Count > 0 Then
				' Delete only marks the row as deleted, and the DELETE statement reaches the
				' database when Update runs the builder's command.
				DataSet.Tables("SecondSource").Rows(0).Delete()
				Dim CommandBuilder As OleDb.OleDbCommandBuilder
				CommandBuilder = New OleDb.OleDbCommandBuilder(DataAdapter)
				DataAdapter.Update(DataSet, "SecondSource")
			End If
		End Sub

		''' <summary>
		''' Deletes one row for a stock number pattern. When several rows match, only the first one
		''' returned is removed, so a stock number listed under three suppliers keeps two rows after
		''' one call.
		''' </summary>
		Public Sub DeleteSourceStockNum(ByVal StockNum As String)
			Dim Command As OleDb.OleDbCommand
			Dim Connection As OleDb.OleDbConnection
			Dim DataAdapter As New OleDb.OleDbDataAdapter
			Dim DataSet As New DataSet

			Connection = New OleDb.OleDbConnection(ConnectionString1)
			Command = New OleDb.OleDbCommand("SecondSource", Connection)

			Command.CommandText = "SELECT * FROM SecondSource " & _
			  "WHERE StockNum LIKE ? ORDER BY StockNum;"
			Command.Parameters.AddWithValue("@StockNum", If(StockNum, ""))
			DataAdapter.SelectCommand = Command
			DataSet.Clear() 'must ZERO-out
			DataAdapter.Fill(DataSet, "SecondSource")
			If DataSet.Tables("SecondSource").Rows.Count > 0 Then
				DataSet.Tables("SecondSource").Rows(0).Delete()
				Dim CommandBuilder As OleDb.OleDbCommandBuilder
				CommandBuilder = New OleDb.OleDbCommandBuilder(DataAdapter)
				DataAdapter.Update(DataSet, "SecondSource")
			End If
		End Sub

		''' <summary>
		''' Replaces OldNum with NewNum in every matching SecondSource row. WhatNum names the column
		''' to search and change, either "StockNum" or "ManfPartNum".
		''' </summary>
		Public Sub ChangeSecondSourceStockNum_ManfPartNum(ByVal OldNum As String, _
		    ByVal NewNum As String, ByVal WhatNum As String)
			Dim Command As OleDb.OleDbCommand
			Dim CommandBuilder As OleDb.OleDbCommandBuilder
			Dim Connection As OleDb.OleDbConnection
			Dim DataAdapter As New OleDb.OleDbDataAdapter
			Dim DataSet As New DataSet

			Connection = New OleDb.OleDbConnection(ConnectionString1)
			Command = New OleDb.OleDbCommand("SecondSource", Connection)
			Command.Connection = Connection
			If WhatNum = "StockNum" Then
				' Only the two number columns and AutoNumber are fetched, so the generated UPDATE
				' touches no other column.
				Command.CommandText = "SELECT  StockNum , ManfPartNum , AutoNumber  " & _
					"FROM SecondSource WHERE StockNum  LIKE ?"
			End If

			If WhatNum = "ManfPartNum" Then
				Command.CommandText = "SELECT  StockNum , ManfPartNum , AutoNumber   " & _
					"FROM SecondSource WHERE ManfPartNum  LIKE ?"
			End If
			Command.Parameters.AddWithValue("@OldNum", If(OldNum, ""))
			DataAdapter.SelectCommand = Command
			DataSet.Clear()
			DataAdapter.Fill(DataSet, "SecondSource")
			If DataSet.Tables("SecondSource").Rows.Count = 0 Then
				Exit Sub
			End If

			Dim i As Integer
			' The loop runs from 1 to Count and indexes i - 1, covering rows 0 to Count - 1.
			' Example: OldNum "A100" matching 3 rows sets all 3 to NewNum, and the single Update
			' after the loop sends 3 UPDATE statements.
			For i = 1 To DataSet.Tables("SecondSource").Rows.Count
				DataSet.Tables("SecondSource").Rows(i - 1).BeginEdit()
				If WhatNum = "StockNum" Then
					DataSet.Tables("SecondSource").Rows(i - 1)("StockNum") = NewNum
				End If
				If WhatNum = "ManfPartNum" Then
					DataSet.Tables("SecondSource").Rows(i - 1)("ManfPartNum") = NewNum
				End If
				DataSet.Tables("SecondSource").Rows(i - 1).EndEdit()
			Next i
			CommandBuilder = New OleDb.OleDbCommandBuilder(DataAdapter)
			DataAdapter.Update(DataSet, "SecondSource")
		End Sub


	End Class

End Namespace
