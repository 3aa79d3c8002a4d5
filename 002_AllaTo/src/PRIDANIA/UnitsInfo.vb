Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Namespace PRIDANIA
''' <summary>
''' Units of measure in the Units table, read and written through ConnectionString1.
''' </summary>
Public Class UnitsInfo
#Region " Units "

	Function GetAllInfo() As DataSet

		Dim objDataAdapter As New OleDbDataAdapter  'Database Information Accessor
		Dim DS1 As New DataSet

		Dim objCommand As OleDbCommand
		Dim MyConnection As OleDbConnection
		MyConnection = New OleDbConnection(GlobalS.ConnectionString1)
		objCommand = New OleDbCommand("Units", MyConnection)
		objCommand.Connection = MyConnection
		objCommand.CommandText = "SELECT * FROM Units ORDER BY Unit ;"
		objDataAdapter.SelectCommand = objCommand
		DS1.Clear()
		objDataAdapter.Fill(DS1, "Units")

		Return DS1

	End Function

	''' <summary>
	''' A blank Unit still inserts a row, with the Unit column left at its default.
	''' </summary>
	Sub AddNewUnits(ByVal Unit As String)

		Dim objCommand As OleDbCommand
		Dim MyConnection As OleDbConnection
		Dim DataAdapter As New OleDbDataAdapter
		Dim DS1 As New DataSet
		Dim r As DataRow
		Dim objCommBuilder As OleDbCommandBuilder

		MyConnection = New OleDbConnection(GlobalS.ConnectionString1)
		objCommand = New OleDbCommand("Units", MyConnection)
		objCommand.Connection = MyConnection
		objCommand.CommandText = "SELECT * FROM Units ORDER BY Unit ;"
		DataAdapter.SelectCommand = objCommand
		DS1.Clear()
		DataAdapter.Fill(DS1, "Units")
		Dim r1 As DataRowCollection
		r1 = DS1.Tables("Units").Rows
		r = DS1.Tables("Units").NewRow
		If Len(Trim(Unit)) > 0 Then
			r("Unit") = Unit
		End If


		r1.Add(r)
		objCommBuilder = New OleDbCommandBuilder(DataAdapter)
		DataAdapter.Update(DS1, "Units")

	End Sub

	''' <summary>
	''' Renames one unit by AutoNumber. A blank Unit changes nothing, so the row stays unchanged and
	''' Update writes nothing.
	''' </summary>
	Sub EditUnits(ByVal AutoNum As Integer, ByVal Unit As String)

		Dim objCommand As OleDbCommand
		Dim MyConnection As OleDbConnection
		Dim DataAdapter As New OleDbDataAdapter
		Dim DS1 As New DataSet
		Dim objCommBuilder As OleDbCommandBuilder

		MyConnection = New OleDbConnection(GlobalS.ConnectionString1)
		objCommand = New OleDbCommand("Units", MyConnection)
		' The connection is already attached by the constructor on the line above.
		objCommand.CommandText = "SELECT * FROM Units WHERE AutoNumber = " & AutoNum & " ORDER BY Unit;"
		DataAdapter.SelectCommand = objCommand
		DS1.Clear()
		DataAdapter.Fill(DS1, "Units")

		'if we could not find the record just return

		If DS1.Tables("Units").Rows.Count = 0 Then
			Exit Sub
		End If

		DS1.Tables("Units").Rows(0).BeginEdit()
		If Len(Trim(Unit)) > 0 Then
			DS1.Tables("Units").Rows(0)("Unit") = Unit
		End If

		DS1.Tables("Units").Rows(0).EndEdit()
		objCommBuilder = New OleDbCommandBuilder(DataAdapter)
		DataAdapter.Update(DS1, "Units")

	End Sub

	Sub DeleteUnits(ByVal AutoNum As Integer)

		Dim objCommand As OleDbCommand
		Dim MyConnection As OleDbConnection
		Dim DataAdapter As New OleDbDataAdapter
		Dim DS1 As New DataSet
		MyConnection = New OleDbConnection(GlobalS.ConnectionString1)
		objCommand = New OleDbCommand("Units", MyConnection)
		objCommand.CommandText = "SELECT * FROM Units WHERE AutoNumber = " & AutoNum & " ORDER BY Unit;"
		DataAdapter.SelectCommand = objCommand
		DS1.Clear()
		DataAdapter.Fill(DS1, "Units")
		' Count is never negative, so this behaves the same as testing for zero.
		If DS1.Tables("Units").Rows.Count <= 0 Then
			Exit Sub
		End If

		DS1.Tables("Units").Rows(0).Delete()

		Dim objCommBuilder As OleDbCommandBuilder
		objCommBuilder = New OleDbCommandBuilder(DataAdapter)
		DataAdapter.Update(DS1, "Units")
	End Sub

	''' <summary>
	''' Unit is matched with LIKE, so wildcard characters can return several rows. A Nothing Unit
	''' becomes "" and matches only empty values.
	''' </summary>
	Function GetSingleUnitsInfo(ByVal Unit As String) As DataSet
		'returns all of the fields in a single record
		Dim objCommand As OleDbCommand
		Dim MyConnection As OleDbConnection

		Dim DataAdapter As New OleDbDataAdapter
		Dim DS1 As New DataSet

		MyConnection = New OleDbConnection(GlobalS.ConnectionString1)
		objCommand = New OleDbCommand("Units", MyConnection)
		Dim lookup As String
		lookup = If(Unit, "")
		objCommand.Connection = MyConnection
		objCommand.CommandText = "SELECT * FROM Units WHERE Unit LIKE ? ORDER BY Unit ;"
		objCommand.Parameters.AddWithValue("?", lookup)
		DataAdapter.SelectCommand = objCommand
		DS1.Clear()
		DataAdapter.Fill(DS1, "Units")

		Return DS1

	End Function

#End Region


End Class
End Namespace
