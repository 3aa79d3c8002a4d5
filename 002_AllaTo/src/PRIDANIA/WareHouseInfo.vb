' Maintains the WarehouseNames table through OLE DB with GlobalS.ConnectionString1, following the
' same fill, change and update pattern as the supplier code. Each method fills a DataSet table
' named "WarehouseNames", edits rows in memory, and lets an OleDbCommandBuilder write them back.
' Warehouses are looked up by an exact WareHouseNum match, and no state is kept between calls.
' AddWarehouse does not look for an existing number; CheckForDupWarehouse is the separate test for
' that.
Imports System.Data.OleDb
Imports Microsoft.VisualBasic

Namespace PRIDANIA

Public Class WareHouseInfo

    ''' <summary>
    ''' Loads the whole table only to get its columns for NewRow and the builder, then inserts one
    ''' row. A blank number or name leaves that column unset, and other values are stored untrimmed.
    ''' </summary>
    Public Sub AddWarehouse(ByVal WarehouseNum As String, ByVal WarehouseName As String)
        Dim Command As OleDbCommand
        Dim Connection As OleDbConnection
        Dim DataAdapter As New OleDbDataAdapter
        Dim ds As New DataSet
        Dim newRow As DataRow
        Dim Rows As DataRowCollection

        Connection = New OleDbConnection(GlobalS.ConnectionString1)
        Command = New OleDbCommand("WarehouseNames", Connection)
        Command.Connection = Connection
        Command.CommandText = "SELECT * FROM WarehouseNames  ORDER BY WareHouseNum ;"
        DataAdapter.SelectCommand = Command
        ds.Clear()
        DataAdapter.Fill(ds, "WarehouseNames")

        Rows = ds.Tables("WarehouseNames").Rows
        newRow = ds.Tables("WarehouseNames").NewRow

        If Len(Trim(WarehouseNum)) > 0 Then
            newRow("WareHouseNum") = WarehouseNum
        End If
        If Len(Trim(WarehouseName)) > 0 Then
            newRow("WareHouseName") = WarehouseName
        End If


        Rows.Add(newRow)
        Dim cb As New OleDbCommandBuilder(DataAdapter)
        DataAdapter.Update(ds, "WarehouseNames")

    End Sub

    ''' <summary>
    ''' Removes the first row whose WareHouseNum equals the given number. An unknown number writes
    ''' nothing.
    ''' </summary>
    Public Sub DeleteWarehouse(ByVal WarehouseNum As String)
        Dim Command As OleDbCommand
        Dim SqlString As String
        Dim Connection As OleDbConnection
        Dim DataAdapter As New OleDbDataAdapter
        Dim ds As New DataSet


        Connection = New OleDbConnection(GlobalS.ConnectionString1)
        Command = New OleDbCommand("WarehouseNames", Connection)
        Command.Connection = Connection

        SqlString = WarehouseNum & ""
        Command.CommandText = "SELECT * FROM WarehouseNames WHERE WareHouseNum = ? ORDER BY WareHouseNum ;"
        Command.Parameters.AddWithValue("@WareHouseNum", SqlString)
        DataAdapter.SelectCommand = Command
        ds.Clear()
        DataAdapter.Fill(ds, "WarehouseNames")
        If ds.Tables("WarehouseNames").Rows.Count > 0 Then
            ds.Tables("WarehouseNames").Rows(0).Delete()
            Dim cb As New OleDbCommandBuilder(DataAdapter)
            DataAdapter.Update(ds, "WarehouseNames")
        End If

    End Sub

    ''' <summary>
    ''' Returns every warehouse sorted by WareHouseNum.
    ''' </summary>
    Public Function LoadWarehouseDataset() As DataSet
        Dim Command As OleDbCommand
        Dim Connection As OleDbConnection
        Dim DataAdapter As New OleDbDataAdapter
        Dim ds As New DataSet
        Connection = New OleDbConnection(GlobalS.ConnectionString1)
        Command = New OleDbCommand("WarehouseNames", Connection)
        Command.Connection = Connection
        Command.CommandText = "SELECT * FROM WarehouseNames  ORDER BY WareHouseNum ;"
        DataAdapter.SelectCommand = Command
        ds.Clear()
        DataAdapter.Fill(ds, "WarehouseNames")
        Return ds
    End Function
    ''' <summary>
    ''' Returns True when at least one row has exactly this WareHouseNum. A Nothing argument is sent
    ''' as an empty string.
    ''' </summary>
    Public Function CheckForDupWarehouse(ByVal WarehouseNum As String) As Boolean
        Dim Command As OleDbCommand
        Dim SqlString As String
        Dim Connection As OleDbConnection
        Dim DataAdapter As New OleDbDataAdapter
        Dim ds As New DataSet
        Connection = New OleDbConnection(GlobalS.ConnectionString1)
        Command = New OleDbCommand("WarehouseNames", Connection)
        SqlString = WarehouseNum & ""
        Command.Connection = Connection
        Command.CommandText = "SELECT * FROM WarehouseNames WHERE WareHouseNum = ? ORDER BY WareHouseNum ;"
        Command.Parameters.AddWithValue("@WareHouseNum", SqlString)
        DataAdapter.SelectCommand = Command
        ds.Clear()
        DataAdapter.Fill(ds, "WarehouseNames")
        If ds.Tables("WarehouseNames").Rows.Count = 0 Then Return False


        Return True


    End Function
    ''' <summary>
    ''' Only WareHouseName can change, because the number is the lookup key and stays as it is. A
    ''' missing number returns without writing. A name for which GlobalS.CheckNull returns True
    ''' leaves the stored name unchanged, though Update still runs.
    ''' </summary>
    Public Sub EditWarehouse(ByVal WarehouseNum As String, ByVal WareHouseName As String)
        Dim Command As OleDbCommand
        Dim SqlString As String
        Dim Connection As OleDbConnection
        Dim DataAdapter As New OleDbDataAdapter
        Dim ds As New DataSet
        Connection = New OleDbConnection(GlobalS.ConnectionString1)
        Command = New OleDbCommand("WarehouseNames", Connection)
        Command.Connection = Connection
        SqlString = WarehouseNum & ""
        Command.CommandText = "SELECT * FROM WarehouseNames WHERE WareHouseNum = ?  ORDER BY WareHouseNum ;"
        Command.Parameters.AddWithValue("@WareHouseNum", SqlString)
        DataAdapter.SelectCommand = Command
        ds.Clear()
        DataAdapter.Fill(ds, "WarehouseNames")

        If ds.Tables("WarehouseNames").Rows.Count = 0 Then Return

        ds.Tables("WarehouseNames").Rows(0).BeginEdit()
        If GlobalS.CheckNull(WareHouseName) = False Then

            ds.Tables("WarehouseNames").Rows(0)("WareHouseName") = WareHouseName
        End If


        ds.Tables("WarehouseNames").Rows(0).EndEdit()
        Dim x As New OleDb.OleDbCommandBuilder(DataAdapter)
        DataAdapter.Update(ds, "WarehouseNames")


    End Sub
    ''' <summary>
    ''' Returns an empty typed MinMax table from ReportDataset, with columns but no rows, for a
    ''' report to fill.
    ''' </summary>
    Public Function CreateBlankMinMaxDT() As DataTable
        Dim dt As New ReportDataset.MinMaxDataTable
        Return dt
    End Function

    ''' <summary>
    ''' Returns an empty typed MultiReceive table from ReportDataset, with columns but no rows, for
    ''' a report to fill.
    ''' </summary>
    Public Function CreateBlankMultiReceive() As DataTable
        Dim dt As New ReportDataset.MultiReceiveDataTable
        Return dt
    End Function
End Class
End Namespace
