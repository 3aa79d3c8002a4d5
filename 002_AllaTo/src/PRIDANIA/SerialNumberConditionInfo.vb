' Lists, looks up, adds, renames and removes entries of the SerialNumberCondition table. Each
' write method first runs the same equality SELECT for one condition text and loads the result
' into a local DataSet. It then changes the first row returned, and an OleDbCommandBuilder
' generates the statement that Update sends. No state is kept between calls.
Namespace PRIDANIA

	''' <summary>
	''' Data access for the list of allowed serial-number conditions, keyed by the Condition text.
	''' Matches compare the whole Condition text, so wildcard characters match only themselves. Each
	''' call opens and closes its own connection through Fill and Update.
	''' </summary>
	Public Class SerialNumberConditionInfo

		''' <summary>
		''' Returns every condition sorted by its text, in a table named SerialNumberCondition.
		''' </summary>
		Public Function GetAllInfo() As DataSet
			Dim Command As OleDb.OleDbCommand
			Dim DataAdapter As New OleDb.OleDbDataAdapter
			Dim DataSet As New DataSet
			Dim Connection As OleDb.OleDbConnection
			Connection = New OleDb.OleDbConnection(ConnectionString1)
			Command = New OleDb.OleDbCommand("SerialNumberCondition", Connection)

			Command.Connection = Connection
			Command.CommandText = "SELECT * FROM SerialNumberCondition " & _
				"ORDER BY Condition ;"
			DataAdapter.SelectCommand = Command
			DataSet.Clear() 'must ZERO-out
			DataAdapter.Fill(DataSet, "SerialNumberCondition")
			GetAllInfo = DataSet
		End Function

		''' <summary>
		''' Returns the rows whose Condition equals the text; Nothing is searched as an empty
		''' string.
		''' </summary>
		Public Function GetSingleInfo(ByVal Condition As String) As DataSet
			Dim Command As OleDb.OleDbCommand
			Dim DataAdapter As New OleDb.OleDbDataAdapter
			Dim DataSet As New DataSet
			Dim Connection As OleDb.OleDbConnection

			Connection = New OleDb.OleDbConnection(ConnectionString1)
			Command = New OleDb.OleDbCommand("SerialNumberCondition", Connection)

			Command.Connection = Connection
			Command.CommandText = "SELECT * FROM SerialNumberCondition " & _
			   "WHERE Condition = ? ORDER BY Condition ;"
			Command.Parameters.AddWithValue("@Condition", If(Condition, ""))
			DataAdapter.SelectCommand = Command
			DataSet.Clear() 'must ZERO-out
			DataAdapter.Fill(DataSet, "SerialNumberCondition")
			GetSingleInfo = DataSet
		End Function

		''' <summary>
		''' Adds a condition unless a row with the same text already exists, so repeated calls with
		''' "X1" leave a single row.
		''' </summary>
		Public Sub AddCondition(ByVal Condition As String)
			Dim Command As OleDb.OleDbCommand
			Dim CommandBuilder As OleDb.OleDbCommandBuilder
			Dim DataAdapter As New OleDb.OleDbDataAdapter
			Dim Row As DataRow
			Dim Rows As DataRowCollection
			Dim DataSet As New DataSet
			Dim Connection As OleDb.OleDbConnection

			Connection = New OleDb.OleDbConnection(ConnectionString1)
			Command = New OleDb.OleDbCommand("SerialNumberCondition", Connection)

			Command.Connection = Connection
			Command.CommandText = "SELECT * FROM SerialNumberCondition " & _
				"WHERE Condition = ? ORDER BY Condition ;"
			Command.Parameters.AddWithValue("@Condition", If(Condition, ""))
			DataAdapter.SelectCommand = Command
			DataSet.Clear() 'must ZERO-out
			DataAdapter.Fill(DataSet, "SerialNumberCondition")
			If DataSet.Tables("SerialNumberCondition").Rows.Count > 0 Then
				Exit Sub
			End If
			Rows = DataSet.Tables("SerialNumberCondition").Rows
			Row = DataSet.Tables("SerialNumberCondition").NewRow
			' A Condition that is Nothing or only spaces leaves the column unset in the new row.
			If Len(Trim(Condition)) > 0 Then
				Row("Condition") = Condition
			End If
			Rows.Add(Row)
			CommandBuilder = New OleDb.OleDbCommandBuilder(DataAdapter)
			DataAdapter.Update(DataSet, "SerialNumberCondition")
		End Sub

		''' <summary>
		''' Renames the first row whose Condition equals OldNum to the new text, and does nothing
		''' when OldNum is not found. The new text is not checked against existing rows, so a rename
		''' can leave two rows with the same text.
		''' </summary>
		Public Sub EditCondition(ByVal OldNum As String, _
								ByVal Condition As String)
			Dim Command As OleDb.OleDbCommand
			Dim CommandBuilder As OleDb.OleDbCommandBuilder
			Dim DataAdapter As New OleDb.OleDbDataAdapter
			Dim DataSet As New DataSet
			Dim Connection As OleDb.OleDbConnection

			Connection = New OleDb.OleDbConnection(ConnectionString1)
			Command = New OleDb.OleDbCommand("SerialNumberCondition", Connection)

			Command.Connection = Connection
			Command.CommandText = "SELECT * FROM SerialNumberCondition " & _
				"WHERE Condition = ? ORDER BY Condition ;"
			Command.Parameters.AddWithValue("@OldNum", If(OldNum, ""))
			DataAdapter.SelectCommand = Command
			DataSet.Clear() 'must ZERO-out
			DataAdapter.Fill(DataSet, "SerialNumberCondition")

			If DataSet.Tables("SerialNumberCondition").Rows.Count > 0 Then
				DataSet.Tables("SerialNumberCondition").Rows(0).BeginEdit()
				DataSet.Tables("SerialNumberCondition").Rows(0)("Condition") = Condition
				DataSet.Tables("SerialNumberCondition").Rows(0).EndEdit()
				' The builder must exist before Update so the adapter has an UPDATE command to
				' send for the edited row.
				CommandBuilder = New OleDb.OleDbCommandBuilder(DataAdapter)
				DataAdapter.Update(DataSet, "SerialNumberCondition")
			End If
		End Sub

		''' <summary>
		''' Removes the first row whose Condition equals the text; text that matches no row is
		''' ignored.
		''' </summary>
		Public Sub DeleteCondition(ByVal Condition As String)
			Dim Command As OleDb.OleDbCommand
			Dim DataAdapter As New OleDb.OleDbDataAdapter
			Dim DataSet As New DataSet
			Dim Connection As OleDb.OleDbConnection
			Connection = New OleDb.OleDbConnection(ConnectionString1)
			Command = New OleDb.OleDbCommand("SerialNumberCondition", Connection)
			Command.Connection = Connection
			Command.CommandText = "SELECT * FROM SerialNumberCondition " & _
				 "WHERE Condition = ? ORDER BY Condition ;"
			Command.Parameters.AddWithValue("@Condition", If(Condition, ""))
			DataAdapter.SelectCommand = Command
			DataSet.Clear() 'must ZERO-out
			DataAdapter.Fill(DataSet, "SerialNumberCondition")

			If DataSet.Tables("SerialNumberCondition").Rows.Count > 0 Then
				' Delete only marks the row, and the DELETE reaches the database when Update runs.
				DataSet.Tables("SerialNumberCondition").Rows(0).Delete()
				Dim CommandBuilder As OleDb.OleDbCommandBuilder
				CommandBuilder = New OleDb.OleDbCommandBuilder(DataAdapter)
				DataAdapter.Update(DataSet, "SerialNumberCondition")
			End If
		End Sub


	End Class

End Namespace
