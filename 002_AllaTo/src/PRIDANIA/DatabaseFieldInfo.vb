' Adds and removes the per-warehouse columns of the Inventory and Purchase tables, and fills the
' new numeric columns of existing rows with starting values. Each column name is the warehouse
' string followed by a fixed suffix, quoted by QuotedColumn on the open connection. The Add and
' Delete functions each run one ALTER TABLE statement per column in a fixed order and stop at the
' first failure. They return "OK" or the provider's error message. The Fill subs load the whole
' table into a DataSet, set values row by row, and write every change back in one adapter Update.
Option Strict Off
Option Explicit On 
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Namespace PRIDANIA
Public Class DatabaseFieldInfo
    ''' <summary>
    ''' Adds five Inventory columns for one warehouse, one statement at a time. Any error message
    ''' becomes the result and ends the run. Columns added before the failing statement stay in the
    ''' table.
    ''' </summary>
    Public Function AddWarehouseInventoryFields(ByVal WarehouseNum As String) As String
        Dim ReturnStr As String = "OK"
        ' Every method in this class builds its own connection from GlobalS.ConnectionString1, so
        ' they all work on the same database.
        Dim cn As OleDbConnection = New OleDbConnection(GlobalS.ConnectionString1)
        Dim cm As OleDbCommand
        Dim dreader As OleDbDataReader

        ' The "Inventory" text passed here is only a first command text. Each ALTER statement
        ' below replaces it before it runs.
        cm = New OleDbCommand("Inventory", cn)
        cm.Connection = cn
        Try
            ' If the open fails, the message is returned at once and no ALTER is tried, so no
            ' close is needed.
            cn.Open()
        Catch ex As Exception
            Return ex.Message
        End Try
        ' With WarehouseNum "3", this adds a column named 3QtyInStock, wrapped in the provider's
        ' identifier quotes so a leading digit is accepted.
        cm.CommandText = "ALTER TABLE Inventory ADD COLUMN " & QuotedColumn(WarehouseNum & "QtyInStock", cn) & " LONG NOT NULL  ;"
        Try
            cm.ExecuteNonQuery()
        Catch ex As Exception
            ReturnStr = ex.Message
            ' Jumps past the remaining statements straight to the close, keeping this error
            ' message as the result.
            GoTo EndHandle1
        End Try
        cm.CommandText = "ALTER TABLE Inventory ADD COLUMN " & QuotedColumn(WarehouseNum & "BinLocation", cn) & " TEXT (20)  ;"
        Try
            cm.ExecuteNonQuery()
        Catch ex As Exception
            ReturnStr = ex.Message
            GoTo EndHandle1
        End Try
        cm.CommandText = "ALTER TABLE Inventory ADD COLUMN " & QuotedColumn(WarehouseNum & "ReOrderQty", cn) & " LONG NOT NULL ;"
        Try
            cm.ExecuteNonQuery()
        Catch ex As Exception
            ReturnStr = ex.Message
            GoTo EndHandle1
        End Try
        cm.CommandText = "ALTER TABLE Inventory ADD COLUMN " & QuotedColumn(WarehouseNum & "MaxQty", cn) & " LONG NOT NULL ;"
        Try
            cm.ExecuteNonQuery()
        Catch ex As Exception
            ReturnStr = ex.Message
            GoTo EndHandle1
        End Try
        ' This is the last statement, so an error here falls through to the close without a jump.
        cm.CommandText = "ALTER TABLE Inventory ADD COLUMN " & QuotedColumn(WarehouseNum & "NeedToReorder", cn) & " Logical NOT NULL ;"
        Try
            cm.ExecuteNonQuery()
        Catch ex As Exception
            ReturnStr = ex.Message
        End Try

EndHandle1:
        ' Errors from Close are ignored so the result already chosen, "OK" or the first error, is
        ' what is returned.
        Try
            cn.Close()
        Catch ex As Exception

        End Try

        Return ReturnStr

    End Function


    ''' <summary>
    ''' Purchase counterpart of AddWarehouseInventoryFields, with four columns. It follows the same
    ''' rule of stopping at the first error and returning "OK" or the message.
    ''' </summary>
    Public Function AddWarehousePurchaseFields(ByVal WarehouseNum As String) As String
        Dim ReturnStr As String = "OK"
        Dim cn As OleDbConnection = New OleDbConnection(GlobalS.ConnectionString1)
        Dim cm As OleDbCommand
        Dim dreader As OleDbDataReader

        cm = New OleDbCommand("Purchase", cn)
        cm.Connection = cn
        Try
            cn.Open()
        Catch ex As Exception
            Return ex.Message
        End Try
        cm.CommandText = "ALTER TABLE Purchase ADD COLUMN " & QuotedColumn(WarehouseNum & "Qty", cn) & " LONG NOT NULL ;"
        Try
            cm.ExecuteNonQuery()
        Catch ex As Exception
            ReturnStr = ex.Message
            GoTo EndHandle1
        End Try
        cm.CommandText = "ALTER TABLE Purchase ADD COLUMN " & QuotedColumn(WarehouseNum & "PONum", cn) & " TEXT (20)  ;"
        Try
            cm.ExecuteNonQuery()
        Catch ex As Exception
            ReturnStr = ex.Message
            GoTo EndHandle1
        End Try
        ' Unlike Qty and UnitCost, the PONum and PoDate columns are not NOT NULL.
        ' FillPurchaseNullFields therefore sets only those two.
        cm.CommandText = "ALTER TABLE Purchase ADD COLUMN " & QuotedColumn(WarehouseNum & "PoDate", cn) & " DATETIME ;"
        Try
            cm.ExecuteNonQuery()
        Catch ex As Exception
            ReturnStr = ex.Message
            GoTo EndHandle1
        End Try
        cm.CommandText = "ALTER TABLE Purchase ADD COLUMN " & QuotedColumn(WarehouseNum & "UnitCost", cn) & " DOUBLE NOT NULL ;"
        Try
            cm.ExecuteNonQuery()
        Catch ex As Exception
            ReturnStr = ex.Message
        End Try
EndHandle1:
        Try
            cn.Close()
        Catch ex As Exception

        End Try

        Return ReturnStr

    End Function

    ''' <summary>
    ''' Gives every Inventory row values for this warehouse's four NOT NULL columns (BinLocation is
    ''' nullable and left alone). It throws if those columns do not exist yet.
    ''' </summary>
    Public Sub FillInventoryNullFields(ByVal WarehouseNum As String, ByRef PB As ProgressBar)
        Dim DA As OleDbDataAdapter = New OleDb.OleDbDataAdapter
        Dim DS As DataSet = New DataSet
        Dim CB As OleDbCommandBuilder
        Dim cn As OleDbConnection = New OleDbConnection(GlobalS.ConnectionString1)
        Dim cm As OleDbCommand

        cm = New OleDbCommand("Inventory", cn)
        cm.Connection = cn
        cm.CommandText = "SELECT * FROM Inventory  ORDER BY StockNum ;"
        DA.SelectCommand = cm
        DS.Clear()
        ' Fill opens and closes the connection itself, so there is no explicit Open here. If the
        ' table is empty, nothing is changed and the progress bar is not touched.
        DA.Fill(DS, "Inventory")
        If DS.Tables("Inventory").Rows.Count > 0 Then
            PB.Maximum = DS.Tables("Inventory").Rows.Count
            PB.Visible = True
            ' Counts from 1 so PB.Value runs from 1 up to Maximum. The row index is shifted back
            ' by one.
            For i As Integer = 1 To DS.Tables("Inventory").Rows.Count
                PB.Value = i
                DS.Tables("Inventory").Rows(i - 1).BeginEdit()
                DS.Tables("Inventory").Rows(i - 1).Item(WarehouseNum & "QtyInStock") = 0
                DS.Tables("Inventory").Rows(i - 1).Item(WarehouseNum & "ReOrderQty") = 0
                ' Starts MaxQty at 9999999 while QtyInStock and ReOrderQty start at 0.
                DS.Tables("Inventory").Rows(i - 1).Item(WarehouseNum & "MaxQty") = 9999999
                DS.Tables("Inventory").Rows(i - 1).Item(WarehouseNum & "NeedToReorder") = False
                DS.Tables("Inventory").Rows(i - 1).EndEdit()
            Next
            ' The command builder must exist before Update. It builds the UPDATE statements from
            ' the SELECT, which is why that query reads whole rows.
            CB = New OleDbCommandBuilder(DA)
            DA.Update(DS, "Inventory")
            ' Lets the form process pending messages after the long write. The progress bar stays
            ' visible.
            System.Windows.Forms.Application.DoEvents()
        End If
    End Sub
    ''' <summary>
    ''' Same as FillInventoryNullFields, but sets the two NOT NULL Purchase columns, Qty and
    ''' UnitCost, to zero.
    ''' </summary>
    Public Sub FillPurchaseNullFields(ByVal WarehouseNum As String, ByRef PB As ProgressBar)
        Dim DA As OleDbDataAdapter = New OleDb.OleDbDataAdapter
        Dim DS As DataSet = New DataSet
        Dim CB As OleDbCommandBuilder
        Dim cn As OleDbConnection = New OleDbConnection(GlobalS.ConnectionString1)
        Dim cm As OleDbCommand

        cm = New OleDbCommand("Purchase", cn)
        cm.Connection = cn
        cm.CommandText = "SELECT * FROM Purchase  ORDER BY StockNum ;"
        DA.SelectCommand = cm
        DS.Clear()
        DA.Fill(DS, "Purchase")
        If DS.Tables("Purchase").Rows.Count > 0 Then
            PB.Maximum = DS.Tables("Purchase").Rows.Count
            PB.Visible = True
            For i As Integer = 1 To DS.Tables("Purchase").Rows.Count
                PB.Value = i
                DS.Tables("Purchase").Rows(i - 1).BeginEdit()
                DS.Tables("Purchase").Rows(i - 1).Item(WarehouseNum & "Qty") = 0
                DS.Tables("Purchase").Rows(i - 1).Item(WarehouseNum & "UnitCost") = 0.0
                DS.Tables("Purchase").Rows(i - 1).EndEdit()
            Next
            CB = New OleDbCommandBuilder(DA)
            DA.Update(DS, "Purchase")
        End If
    End Sub

    ''' <summary>
    ''' Drops the five columns added by AddWarehouseInventoryFields, in the same order. The first
    ''' failing drop stops the run, so the columns after it remain.
    ''' </summary>
    Public Function DeleteWarehouseInventoryFields(ByVal WarehouseNum As String) As String
        Dim ReturnStr As String = "OK"
        Dim cn As OleDbConnection = New OleDbConnection(GlobalS.ConnectionString1)
        Dim cm As OleDbCommand
        Dim dreader As OleDbDataReader

        cm = New OleDbCommand("Inventory", cn)
        cm.Connection = cn
        Try
            cn.Open()
        Catch ex As Exception
            Return ex.Message
        End Try
        cm.CommandText = "ALTER TABLE Inventory DROP COLUMN " & QuotedColumn(WarehouseNum & "QtyInStock", cn) & " ;"
        Try
            cm.ExecuteNonQuery()
        Catch ex As Exception
            ReturnStr = ex.Message
            GoTo EndHandle1
        End Try
        cm.CommandText = "ALTER TABLE Inventory DROP COLUMN " & QuotedColumn(WarehouseNum & "BinLocation", cn) & "  ;"
        Try
            cm.ExecuteNonQuery()
        Catch ex As Exception
            ReturnStr = ex.Message
            GoTo EndHandle1
        End Try

        cm.CommandText = "ALTER TABLE Inventory DROP COLUMN " & QuotedColumn(WarehouseNum & "ReOrderQty", cn) & " ;"
        Try
            cm.ExecuteNonQuery()
        Catch ex As Exception
            ReturnStr = ex.Message
            GoTo EndHandle1
        End Try

        cm.CommandText = "ALTER TABLE Inventory DROP COLUMN " & QuotedColumn(WarehouseNum & "MaxQty", cn) & " ;"
        Try
            cm.ExecuteNonQuery()
        Catch ex As Exception
            ReturnStr = ex.Message
            GoTo EndHandle1
        End Try
        cm.CommandText = "ALTER TABLE Inventory DROP COLUMN " & QuotedColumn(WarehouseNum & "NeedToReorder", cn) & " ;"
        Try
            cm.ExecuteNonQuery()
        Catch ex As Exception
            ReturnStr = ex.Message
        End Try
EndHandle1:
        Try
            cn.Close()
        Catch ex As Exception

        End Try

        Return ReturnStr

    End Function

    ''' <summary>
    ''' Drops the four Purchase columns for one warehouse. It uses the same stop-at-first-error rule
    ''' and returns "OK" or the message.
    ''' </summary>
    Public Function DeleteWarehousePurchaseFields(ByVal WarehouseNum As String) As String
        Dim ReturnStr As String = "OK"
        Dim cn As OleDbConnection = New OleDbConnection(GlobalS.ConnectionString1)
        Dim cm As OleDbCommand
        Dim dreader As OleDbDataReader
        cm = New OleDbCommand("Purchase", cn)
        cm.Connection = cn
        Try
            cn.Open()
        Catch ex As Exception
            Return ex.Message
        End Try
        cm.CommandText = "ALTER TABLE Purchase DROP COLUMN " & QuotedColumn(WarehouseNum & "Qty", cn) & " ;"
        Try
            cm.ExecuteNonQuery()
        Catch ex As Exception
            ReturnStr = ex.Message
            GoTo EndHandle1
        End Try
        cm.CommandText = "ALTER TABLE Purchase DROP COLUMN " & QuotedColumn(WarehouseNum & "PoNum", cn) & " ;"
        Try
            cm.ExecuteNonQuery()
        Catch ex As Exception
            ReturnStr = ex.Message
            GoTo EndHandle1
        End Try

        cm.CommandText = "ALTER TABLE Purchase DROP COLUMN " & QuotedColumn(WarehouseNum & "PODate", cn) & " ;"
        Try
            cm.ExecuteNonQuery()
        Catch ex As Exception
            ReturnStr = ex.Message
            GoTo EndHandle1
        End Try

        cm.CommandText = "ALTER TABLE Purchase DROP COLUMN " & QuotedColumn(WarehouseNum & "UnitCost", cn) & " ;"
        Try
            cm.ExecuteNonQuery()
        Catch ex As Exception
            ReturnStr = ex.Message
        End Try
EndHandle1:
        Try
            cn.Close()
        Catch ex As Exception

        End Try

        Return ReturnStr
    End Function

    ''' <summary>
    ''' Asks the provider, through the given connection, for its quoting form of the name. It is
    ''' only called after cn.Open has succeeded.
    ''' </summary>
    Private Function QuotedColumn(ByVal ColumnName As String, ByVal cn As OleDbConnection) As String
        Dim QB As OleDbCommandBuilder = New OleDbCommandBuilder
        Return QB.QuoteIdentifier(ColumnName, cn)
    End Function

End Class
End Namespace
