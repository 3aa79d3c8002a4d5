' Reads and maintains the CostCodes table through OleDb, keeping no state between calls. Every
' method builds its own connection from ConnectionString1 and fills a fresh DataSet with a SELECT
' on CostCodes. The write methods then change that DataSet in memory. An OleDbCommandBuilder turns
' the same SELECT into the INSERT, UPDATE or DELETE that DA.Update sends. The adapter opens and
' closes the connection itself during Fill and Update, so no explicit Open or Close appears.
Option Strict Off
Option Explicit On 
Imports System.Data.OleDb
Namespace PRIDANIA
Public Class CostCodesInfo

    'Get all 
    Public Function GetAllInfo() As DataSet

        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim DC As OleDbCommand
        Dim ConS As OleDbConnection

        ConS = New OleDbConnection(ConnectionString1)
        ' The "CostCodes" text given to the constructor is only a placeholder; CommandText is
        ' replaced before the command runs.
        DC = New OleDbCommand("CostCodes", ConS)
        DC.Connection = ConS
        DC.CommandText = "SELECT * FROM CostCodes ORDER BY CostCode ;"
        DA.SelectCommand = DC
        DS.Clear()
        DA.Fill(DS, "CostCodes")
        GetAllInfo = DS

    End Function

    'Get single 
    Public Function GetSingleInfo(ByVal CostCode As String) As DataSet

        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim DC As OleDbCommand
        Dim CodeS As String
        Dim ConS As OleDbConnection

        ConS = New OleDbConnection(ConnectionString1)
        DC = New OleDbCommand("CostCodes", ConS)
        DC.Connection = ConS
        ' Nothing becomes "" so the positional ? parameter always receives a value. OleDb binds by
        ' position, so the parameter name is not used for matching.
        CodeS = If(CostCode, "")
        ' LIKE with no wildcard added here matches exactly, but a caller's % or _ passes straight
        ' through, so several rows can come back.
        DC.CommandText = "SELECT * FROM CostCodes WHERE CostCode LIKE ? ORDER BY CostCode ;"
        DC.Parameters.AddWithValue("CostCode", CodeS)
        DA.SelectCommand = DC
        DS.Clear()
        DA.Fill(DS, "CostCodes")
        GetSingleInfo = DS

    End Function

    'Add 
    Public Sub AddCostCode(ByVal CostCode As String)

        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim DC As OleDbCommand
        Dim CodeS As String
        Dim ConS As OleDbConnection
        Dim DB As OleDbCommandBuilder
        Dim DR As DataRow
        Dim DRC As DataRowCollection

        ConS = New OleDbConnection(ConnectionString1)
        DC = New OleDbCommand("CostCodes", ConS)
        DC.Connection = ConS
        CodeS = If(CostCode, "")
        DC.CommandText = "SELECT * FROM CostCodes WHERE CostCode LIKE ? ORDER BY CostCode ;"
        DC.Parameters.AddWithValue("CostCode", CodeS)
        DA.SelectCommand = DC
        DS.Clear()
        DA.Fill(DS, "CostCodes")
        ' Any existing match, found with the same LIKE lookup as GetSingleInfo, makes the add a
        ' silent no-op, so adding a duplicate code does nothing.
        If DS.Tables("CostCodes").Rows.Count > 0 Then Exit Sub
        DRC = DS.Tables("CostCodes").Rows
        DR = DS.Tables("CostCodes").NewRow
        ' A blank or whitespace-only code leaves the column DBNull instead of storing spaces.
        If Len(Trim(CostCode)) > 0 Then DR("CostCode") = CostCode
        DRC.Add(DR)
        ' The builder must exist before Update so the adapter has an INSERT to run for the added
        ' row; it derives the statement from the SELECT * above.
        DB = New OleDbCommandBuilder(DA)
        DA.Update(DS, "CostCodes")

    End Sub

    'Edit 
    Public Sub EditCostCode(ByVal OldNum As String, ByVal CostCode As String)

        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim DC As OleDbCommand
        Dim CodeS As String
        Dim ConS As OleDbConnection
        Dim DB As OleDbCommandBuilder

        ConS = New OleDbConnection(ConnectionString1)
        DC = New OleDbCommand("CostCodes", ConS)
        DC.Connection = ConS
        CodeS = If(OldNum, "")
        ' Edit uses = rather than LIKE, so wildcards in OldNum are taken literally; only the first
        ' matching row is renamed.
        DC.CommandText = "SELECT * FROM CostCodes WHERE CostCode = ? ORDER BY CostCode ;"
        DC.Parameters.AddWithValue("CostCode", CodeS)
        DA.SelectCommand = DC
        DS.Clear()
        DA.Fill(DS, "CostCodes")
        If DS.Tables("CostCodes").Rows.Count > 0 Then
            DS.Tables("CostCodes").Rows(0).BeginEdit()
            DS.Tables("CostCodes").Rows(0).Item("CostCode") = CostCode
            DS.Tables("CostCodes").Rows(0).EndEdit()
            DB = New OleDbCommandBuilder(DA)
            DA.Update(DS, "CostCodes")
        End If

    End Sub

    'Delete 
    Public Sub DeleteCostCode(ByVal CostCode As String)

        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim DC As OleDbCommand
        Dim CodeS As String
        Dim ConS As OleDbConnection
        Dim DB As OleDbCommandBuilder

        ConS = New OleDbConnection(ConnectionString1)
        DC = New OleDbCommand("CostCodes", ConS)
        DC.Connection = ConS
        CodeS = If(CostCode, "")
        DC.CommandText = "SELECT * FROM CostCodes WHERE CostCode = ? ORDER BY CostCode ;"
        DC.Parameters.AddWithValue("CostCode", CodeS)
        DA.SelectCommand = DC
        DS.Clear()
        DA.Fill(DS, "CostCodes")
        If DS.Tables("CostCodes").Rows.Count > 0 Then
            ' Delete only marks the row; the DELETE is sent by Update after the builder is
            ' attached, and a missing code changes nothing.
            DS.Tables("CostCodes").Rows(0).Delete()
            DB = New OleDbCommandBuilder(DA)
            DA.Update(DS, "CostCodes")
        End If

    End Sub

End Class
End Namespace
