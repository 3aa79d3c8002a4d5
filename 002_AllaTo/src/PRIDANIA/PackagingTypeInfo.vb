' Reads and maintains the PackingListPackagingType table through OleDb. Each method opens its own
' connection from GlobalS.ConnectionString1 and fills a fresh DataSet table of that name, so no
' state carries between calls. The lookup methods return that DataSet to the caller. The add, edit
' and delete methods first select rows whose PackagingType exactly equals the argument, change the
' result in memory, and then let an OleDbCommandBuilder generate the write command that da.Update
' sends back.
Namespace PRIDANIA
Public Class PackagingTypeInfo
    Public Function GetAllInfo() As DataSet
        Dim da As New OleDb.OleDbDataAdapter()
        Dim ds As New DataSet()
        Dim conn As New OleDb.OleDbConnection(GlobalS.ConnectionString1)
        Dim cmd As New OleDb.OleDbCommand("PackingListPackagingType", conn)
        cmd.Connection = conn
        ' This text replaces the table name passed to the constructor; the query returns every row
        ' sorted by type.
        cmd.CommandText = "SELECT * FROM PackingListPackagingType ORDER BY PackagingType ;"
        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "PackingListPackagingType")
        Return ds
    End Function
    Public Function GetSingleInfo(ByVal PackagingType As String) As DataSet
        Dim da As New OleDb.OleDbDataAdapter()
        Dim ds As New DataSet()
        Dim conn As New OleDb.OleDbConnection(GlobalS.ConnectionString1)
        Dim cmd As New OleDb.OleDbCommand("PackingListPackagingType", conn)
        cmd.Connection = conn
        ' OleDb placeholders are positional, so this one value binds to the single ?; Nothing
        ' becomes an empty string so the parameter always has a value.
        cmd.Parameters.AddWithValue("?", If(PackagingType, ""))
        ' LIKE treats wildcard characters in the argument as patterns, while an argument without
        ' them matches only equal values.
        cmd.CommandText = "SELECT * FROM PackingListPackagingType WHERE PackagingType LIKE ? ORDER BY PackagingType ;"
        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "PackingListPackagingType")
        Return ds
    End Function
    Public Sub AddPackagingType(ByVal PackagingType As String)
        Dim da As New OleDb.OleDbDataAdapter()
        Dim ds As New DataSet()
        Dim conn As New OleDb.OleDbConnection(GlobalS.ConnectionString1)
        Dim cmd As New OleDb.OleDbCommand("PackingListPackagingType", conn)
        cmd.Connection = conn
        cmd.Parameters.AddWithValue("?", If(PackagingType, ""))
        cmd.CommandText = "SELECT * FROM PackingListPackagingType WHERE PackagingType = ? ORDER BY PackagingType ;"
        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "PackingListPackagingType")

        ' An existing exact match ends the method, so this method never inserts the same type
        ' twice.
        If ds.Tables("PackingListPackagingType").Rows.Count > 0 Then
            Exit Sub
        End If

        Dim newRow As DataRow
        Dim rows As DataRowCollection = ds.Tables("PackingListPackagingType").Rows

        newRow = ds.Tables("PackingListPackagingType").NewRow()
        ' A blank or whitespace-only argument leaves the column unassigned in the new row.
        If Len(Trim(PackagingType)) > 0 Then newRow("PackagingType") = PackagingType

        rows.Add(newRow)

        ' The builder derives the insert, update and delete commands from the adapter's select
        ' command, so it must exist before Update even though cb is never read.
        Dim cb As OleDb.OleDbCommandBuilder = New OleDb.OleDbCommandBuilder(da)
        da.Update(ds, "PackingListPackagingType")
    End Sub
    Public Sub EditPackagingType(ByVal OldNum As String, ByVal PackagingType As String)
        Dim da As New OleDb.OleDbDataAdapter()
        Dim ds As New DataSet()
        Dim conn As New OleDb.OleDbConnection(GlobalS.ConnectionString1)
        Dim cmd As New OleDb.OleDbCommand("PackingListPackagingType", conn)
        cmd.Connection = conn
        cmd.Parameters.AddWithValue("?", If(OldNum, ""))
        cmd.CommandText = "SELECT * FROM PackingListPackagingType WHERE PackagingType = ? ORDER BY PackagingType ;"
        da.SelectCommand = cmd
        ds.Clear()
        da.Fill(ds, "PackingListPackagingType")

        ' Only the first matching row is renamed; when no row matches, nothing is written.
        If ds.Tables("PackingListPackagingType").Rows.Count > 0 Then
            ds.Tables("PackingListPackagingType").Rows(0).BeginEdit()
            ds.Tables("PackingListPackagingType").Rows(0)("PackagingType") = PackagingType
            ds.Tables("PackingListPackagingType").Rows(0).EndEdit()
            Dim cb As OleDb.OleDbCommandBuilder = New OleDb.OleDbCommandBuilder(da)
            da.Update(ds, "PackingListPackagingType")
        End If
    End Sub
    Public Sub DeletePackagingType(ByVal PackagingType As String)
        Dim da As New OleDb.OleDbDataAdapter()
        Dim ds As New DataSet()
        Dim conn As New OleDb.OleDbConnection(GlobalS.ConnectionString1)
        Dim cmd As New OleDb.OleDbCommand("PackingListPackagingType", conn)
        cmd.Connection = conn
        cmd.Parameters.AddWithValue("?", If(PackagingType, ""))
        cmd.CommandText = "SELECT * FROM PackingListPackagingType WHERE PackagingType = ? ORDER BY PackagingType ;"
        da.SelectCommand = cmd

        ds.Clear()
        da.Fill(ds, "PackingListPackagingType")

        If ds.Tables("PackingListPackagingType").Rows.Count > 0 Then
            ' Delete only marks the row; the following Update turns that mark into a delete
            ' against the database.
            ds.Tables("PackingListPackagingType").Rows(0).Delete()
            Dim cb As OleDb.OleDbCommandBuilder = New OleDb.OleDbCommandBuilder(da)
            da.Update(ds, "PackingListPackagingType")
        End If
    End Sub
End Class
End Namespace
