' Reads and maintains the Operations table through OleDb, with one operation name per row. Each
' method builds its own connection from ConnectionString1 and fills a fresh DataSet through a
' select command. The write methods then change that filled copy and let an OleDbCommandBuilder
' turn the change into an INSERT, UPDATE or DELETE on Update. The adapter opens and closes the
' connection itself during Fill and Update, so no state is kept between calls.
Imports System.Data.OleDb
Namespace PRIDANIA
Public Class OperationInfo
#Region "Information"
    ''' <summary>
    ''' Returns every operation row, sorted by name, in a table named Operations.
    ''' </summary>
    Public Function GetAllInfo() As DataSet
        Dim MyAdapter As New OleDbDataAdapter
        Dim MyDataset As New DataSet
        Dim MyConnection As New OleDbConnection(ConnectionString1)
        ' The "Operations" text passed here is replaced by the CommandText set below before the
        ' command runs.
        Dim MyCommand As New OleDbCommand("Operations", MyConnection)

        Dim SQLString As String
        MyCommand.Connection = MyConnection
        SQLString = "SELECT * FROM Operations ORDER BY OperationName ;"
        MyCommand.CommandText = SQLString
        MyAdapter.SelectCommand = MyCommand
        MyDataset.Clear()
        MyAdapter.Fill(MyDataset, "Operations")
        Return MyDataset
    End Function
    Public Function GetSingleInfo(ByVal OperationName As String) As DataSet
        Dim MyAdapter As New OleDbDataAdapter
        Dim MyDataset As New DataSet
        Dim MyConnection As New OleDbConnection(ConnectionString1)
        Dim MyCommand As New OleDbCommand("Operations", MyConnection)

        Dim SQLString As String
        MyCommand.Connection = MyConnection
        ' OleDb binds parameters by position to the ? marker, so the name given is only a label. A
        ' Nothing argument is sent as an empty string.
        MyCommand.Parameters.AddWithValue("OperationName", If(OperationName, String.Empty))
        ' Because the comparison is LIKE, wildcard characters inside OperationName widen the match
        ' beyond one name.
        SQLString = "SELECT * FROM Operations WHERE OperationName LIKE ? ORDER BY OperationName ;"
        MyCommand.CommandText = SQLString
        MyAdapter.SelectCommand = MyCommand
        MyDataset.Clear()
        MyAdapter.Fill(MyDataset, "Operations")
        Return MyDataset
    End Function
    Public Sub AddOperationName(ByVal OperationName As String)
        Dim MyAdapter As New OleDbDataAdapter
        Dim MyDataset As New DataSet
        Dim MyConnection As New OleDbConnection(ConnectionString1)
        Dim MyCommand As New OleDbCommand("Operations", MyConnection)
        Dim MyBuilder As OleDbCommandBuilder
        Dim SQLString As String
        MyCommand.Connection = MyConnection
        MyCommand.Parameters.AddWithValue("OperationName", If(OperationName, String.Empty))
        SQLString = "SELECT * FROM Operations WHERE OperationName LIKE ? ORDER BY OperationName ;"
        MyCommand.CommandText = SQLString
        MyAdapter.SelectCommand = MyCommand
        MyDataset.Clear()
        MyAdapter.Fill(MyDataset, "Operations")

        ' A match means the name is already stored, so nothing is inserted and adding the same
        ' name twice is a no-op.
        If MyDataset.Tables("Operations").Rows.Count > 0 Then
            Exit Sub
        Else

            Dim MyRows As DataRowCollection
            Dim MyRow As DataRow
            MyRows = MyDataset.Tables("Operations").Rows
            MyRow = MyDataset.Tables("Operations").NewRow

            ' A blank name is not written, leaving the column at its default in the new row.
            If Len(Trim(OperationName)) > 0 Then
                MyRow("OperationName") = OperationName
            End If
            MyRows.Add(MyRow)
            ' The builder derives its commands from SelectCommand and must exist before Update,
            ' which here sends only the single INSERT for the added row.
            MyBuilder = New OleDbCommandBuilder(MyAdapter)
            MyAdapter.Update(MyDataset, "Operations")
        End If

    End Sub
    Public Sub EditOperationName(ByVal OldNum As String, ByVal OperationName As String)
        Dim MyAdapter As New OleDbDataAdapter
        Dim MyDataset As New DataSet
        Dim MyConnection As New OleDbConnection(ConnectionString1)
        Dim MyCommand As New OleDbCommand("Operations", MyConnection)
        Dim MyBuilder As OleDbCommandBuilder
        Dim SQLString As String
        MyCommand.Connection = MyConnection
        MyCommand.Parameters.AddWithValue("OperationName", If(OldNum, String.Empty))
        SQLString = "SELECT * FROM Operations WHERE OperationName LIKE ? ORDER BY OperationName ;"
        MyCommand.CommandText = SQLString
        MyAdapter.SelectCommand = MyCommand
        MyDataset.Clear()
        MyAdapter.Fill(MyDataset, "Operations")

        ' Only the first matching row in name order is renamed; when OldNum matches nothing the
        ' call does nothing.
        If MyDataset.Tables("Operations").Rows.Count > 0 Then
            MyDataset.Tables("Operations").Rows(0).BeginEdit()
            MyDataset.Tables("Operations").Rows(0).Item("OperationName") = OperationName
            MyDataset.Tables("Operations").Rows(0).EndEdit()
            MyBuilder = New OleDbCommandBuilder(MyAdapter)
            MyAdapter.Update(MyDataset, "Operations")
            Exit Sub
        End If

    End Sub
    Public Sub DeleteOperationName(ByVal OperationName As String)
        Dim MyAdapter As New OleDbDataAdapter
        Dim MyDataset As New DataSet
        Dim MyConnection As New OleDbConnection(ConnectionString1)
        Dim MyCommand As New OleDbCommand("Operations", MyConnection)
        Dim MyBuilder As OleDbCommandBuilder
        Dim SQLString As String
        MyCommand.Connection = MyConnection
        MyCommand.Parameters.AddWithValue("OperationName", If(OperationName, String.Empty))
        SQLString = "SELECT * FROM Operations WHERE OperationName LIKE ? ORDER BY OperationName ;"
        MyCommand.CommandText = SQLString
        MyAdapter.SelectCommand = MyCommand
        MyDataset.Clear()
        MyAdapter.Fill(MyDataset, "Operations")

        ' As in EditOperationName, only the first match is removed, even when the LIKE pattern
        ' matched several rows.
        If MyDataset.Tables("Operations").Rows.Count > 0 Then
            MyDataset.Tables("Operations").Rows(0).Delete()
            MyBuilder = New OleDbCommandBuilder(MyAdapter)
            MyAdapter.Update(MyDataset, "Operations")
            Exit Sub
        End If

    End Sub
#End Region

End Class
End Namespace
