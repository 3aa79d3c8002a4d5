' Reads, appends and deletes rows of the InvUpdate table, which records inventory quantity
' adjustments, using OleDb data adapters on GlobalS.ConnectionString2. GetInventoryAdjustmentInfo
' turns a search choice and a sort choice into a parameterized SELECT and returns the matching
' rows in a DataSet table named "InvUpdate". LogUpdateDifference loads the InvUpdate columns and
' fills one new row with the prior stock quantity, looked up through InventoryInfo, and the new
' quantity. A command builder then inserts that row. DeleteAdjustmentInfo loads every row matching
' a stock number and deletes them. Each method builds its own connection, and no state is kept
' between calls.
Option Strict On
Option Explicit On 
Imports System.Data
Imports System.Data.OleDb
Namespace PRIDANIA
Public Class InventoryAdjustmentInfo

    Public Function GetInventoryAdjustmentInfo(ByVal SearchCriteria As String, ByVal SortBy As String, ByVal SearchStr As String, ByVal Date1 As String, ByVal date2 As String) As DataSet

        Dim YourOleDbAdapter As New OleDbDataAdapter()
        Dim Info As New DataSet
        Dim MyOleDbConnection As OleDbConnection
        MyOleDbConnection = New OleDbConnection(GlobalS.ConnectionString2)
        Dim MyOleDbCommand As New OleDbCommand("InvUpdate", MyOleDbConnection)
        MyOleDbCommand.Connection = (MyOleDbConnection)
        Dim SortStr As String
        ' Maps the displayed sort label to a column expression. "DateOfInvUpdate" and "NewInvQty
        ' DESC" are also accepted as raw values.
        Select Case SortBy
            Case "Stock #"
                SortStr = "StockNum"
            Case "Manf Part #"
                SortStr = "ManfPartNum"
            Case "Adjust Date"
                SortStr = "DateOfInvUpdate"
            Case "User Name"
                SortStr = "UserName"
            Case "DateOfInvUpdate"
                SortStr = "DateOfInvUpdate"
            Case "NewInvQty DESC"
                SortStr = "NewInvQty DESC"
            Case "Warehouse #"
                SortStr = "WarehouseNum"
            ' An unknown sort label yields an empty string, which makes the ORDER BY clause below
            ' invalid until it is stripped after the search Select.
            Case Else
                SortStr = ""
        End Select
        Dim TmpVar As String
        Select Case SearchCriteria

            Case "Stock #"
                TmpVar = "?"
                ' OleDb placeholders are positional, so each AddWithValue must follow the order of
                ' the "?" marks in the text. SearchStr reaches LIKE unchanged, so any wildcards
                ' must already be in it.
                MyOleDbCommand.Parameters.AddWithValue("?", SearchStr)
                MyOleDbCommand.CommandText = "SELECT * FROM InvUpdate WHERE StockNum LIKE " & TmpVar & "  ORDER BY " & SortStr & " ;"
            Case "Manf Part #"
                TmpVar = "?"
                MyOleDbCommand.Parameters.AddWithValue("?", SearchStr)
                MyOleDbCommand.CommandText = "SELECT * FROM InvUpdate WHERE ManfPartNum LIKE " & TmpVar & "  ORDER BY " & SortStr & " ;"
            Case "Between Dates"
                ' CDate throws if Date1 or date2 cannot be parsed as a date. BETWEEN includes both
                ' end dates.
                MyOleDbCommand.Parameters.AddWithValue("?", CDate(Date1))
                MyOleDbCommand.Parameters.AddWithValue("?", CDate(date2))
                MyOleDbCommand.CommandText = "SELECT * FROM InvUpdate " & _
                                           " WHERE DateOfInvUpdate BETWEEN ? AND ? ORDER BY " & SortStr & ";"
            Case "Discrepancies Between Dates"
                TmpVar = "'" & SearchStr & "'"
                MyOleDbCommand.Parameters.AddWithValue("?", CDate(Date1))
                MyOleDbCommand.Parameters.AddWithValue("?", CDate(date2))
                ' Keeps only adjustments where the quantity actually changed, with LastInvQty
                ' different from NewInvQty.
                MyOleDbCommand.CommandText = "SELECT * FROM InvUpdate " & _
                                           " WHERE DateOfInvUpdate BETWEEN ? AND ? AND LastInvQty <> NewInvQty " & _
                                           " ORDER BY " & SortStr & ";"
            Case "User Name"
                TmpVar = "?"
                MyOleDbCommand.Parameters.AddWithValue("?", SearchStr)
                MyOleDbCommand.CommandText = "SELECT * FROM InvUpdate WHERE UserName LIKE " & TmpVar & "  ORDER BY " & SortStr & " ;"
            Case "WarehouseNum"
                TmpVar = "?"
                MyOleDbCommand.Parameters.AddWithValue("?", SearchStr)
                MyOleDbCommand.CommandText = "SELECT * FROM InvUpdate WHERE WarehouseNum LIKE " & TmpVar & "  ORDER BY " & SortStr & " ;"
            Case "WarehouseNum/Date"
                TmpVar = "?"
                ' Parameter order is warehouse, start date, end date, matching "LIKE ? AND ...
                ' BETWEEN ? AND ?".
                MyOleDbCommand.Parameters.AddWithValue("?", SearchStr)
                MyOleDbCommand.Parameters.AddWithValue("?", CDate(Date1))
                MyOleDbCommand.Parameters.AddWithValue("?", CDate(date2))
                MyOleDbCommand.CommandText = "SELECT * FROM InvUpdate " & _
                    " WHERE WarehouseNum LIKE " & TmpVar & _
                                           " AND DateOfInvUpdate BETWEEN ? AND ? ORDER BY " & SortStr & ";"
            Case "WarehouseNum/Date/Discrepancies"
                TmpVar = "?"
                MyOleDbCommand.Parameters.AddWithValue("?", SearchStr)
                MyOleDbCommand.Parameters.AddWithValue("?", CDate(Date1))
                MyOleDbCommand.Parameters.AddWithValue("?", CDate(date2))
                MyOleDbCommand.CommandText = "SELECT * FROM InvUpdate " & _
                                           " WHERE " & _
                                           " WarehouseNum LIKE " & TmpVar & _
                                           " AND DateOfInvUpdate BETWEEN ? AND ? AND LastInvQty <> NewInvQty " & _
                                           " ORDER BY " & SortStr & ";"
            Case "StockNum/Date"
                TmpVar = "?"
                MyOleDbCommand.Parameters.AddWithValue("?", SearchStr)
                MyOleDbCommand.Parameters.AddWithValue("?", CDate(Date1))
                MyOleDbCommand.Parameters.AddWithValue("?", CDate(date2))
                MyOleDbCommand.CommandText = "SELECT * FROM InvUpdate " & _
                                           " WHERE StockNum LIKE " & TmpVar & _
                                           " AND DateOfInvUpdate BETWEEN ? AND ? ORDER BY " & SortStr & ";"

        End Select
        ' Removes a dangling ORDER BY when no sort column was chosen. For example, "...LIKE ?
        ' ORDER BY  ;" is cut at the first " ORDER BY " and becomes "...LIKE ? ;".
        If SortStr = "" AndAlso MyOleDbCommand.CommandText.IndexOf(" ORDER BY ") >= 0 Then
            MyOleDbCommand.CommandText = MyOleDbCommand.CommandText.Substring(0, MyOleDbCommand.CommandText.IndexOf(" ORDER BY ")) & ";"
        End If
        YourOleDbAdapter.SelectCommand = MyOleDbCommand
        Info.Clear()
        ' Fill opens the closed connection itself and closes it again afterwards.
        YourOleDbAdapter.Fill(Info, "InvUpdate")
        Return Info
    End Function
    ''' <summary>
    ''' Returns a new, empty typed Inventory table from ReportDataset.
    ''' </summary>
    Public Function CreateBlankDT() As DataTable
        Dim dt As DataTable
        dt = New ReportDataset.InventoryDataTable

        Return dt
    End Function
    Public Sub LogUpdateDifference(ByVal StockNum As String, ByVal ManfPartNum As String, _
                                    ByVal UserName As String, ByVal Qty As Integer, ByVal DateOfUpdate As String, ByVal UpdateSource As String, ByVal WarehouseNum As String)

        Dim Info As New InventoryInfo
        Dim YourOleDbAdapter As New OleDbDataAdapter()
        Dim MyYourOleDbCommandBuilder As OleDbCommandBuilder
        Dim InvInfoDataset As New DataSet
        Dim TmpVar As String
        Dim rows As DataRowCollection
        Dim newrow As DataRow
        Dim InStockQty As Integer
        Dim infoInv As DataSet

        Dim sales As New SalesInfo


        Dim MyOleDbConnection As OleDbConnection

        MyOleDbConnection = New OleDbConnection(GlobalS.ConnectionString2)

        Dim MyOleDbCommand As New OleDbCommand("InvUpdate", MyOleDbConnection)
        MyOleDbCommand.Connection = (MyOleDbConnection)
        ' Selects on a fixed literal stock number so that the fill gives the InvUpdate columns for
        ' the new row. The row added below is the only one in the Added state, so it is the only
        ' one inserted.
        TmpVar = "'------Nemo-----'"
        MyOleDbCommand.CommandText = "SELECT * FROM InvUpdate WHERE StockNum LIKE " & TmpVar & " ORDER BY StockNum ;"
        YourOleDbAdapter.SelectCommand = MyOleDbCommand
        InvInfoDataset.Clear()
        YourOleDbAdapter.Fill(InvInfoDataset, "InvUpdate")
        rows = InvInfoDataset.Tables("InvUpdate").Rows

        newrow = InvInfoDataset.Tables("InvUpdate").NewRow
        ' Blank or whitespace-only arguments leave their column at the new row's default value
        ' instead of storing spaces.
        If Len(Trim(StockNum)) > 0 Then
            newrow("StockNum") = StockNum
        End If
        If Len(Trim(ManfPartNum)) > 0 Then
            newrow("ManfPartNum") = ManfPartNum
        End If
        If Len(Trim(UserName)) > 0 Then
            newrow("UserName") = UserName
        End If
        If Len(Trim(UpdateSource)) > 0 Then
            newrow("UpdateSource") = UpdateSource
        End If
        ' If the stock number has no inventory row, InStockQty keeps its initial value of 0 and is
        ' logged as the last quantity.
        infoInv = Info.GetInventoryStockNumInfo(StockNum)
        If infoInv.Tables("Inventory").Rows.Count > 0 Then
            ' In multi-warehouse mode the quantity column is prefixed by the warehouse number. For
            ' example, WarehouseNum "2" reads column "2QtyInStock".
            If GlobalS.MultiWarehouseFlag = 1 Then
                InStockQty = CInt(infoInv.Tables("Inventory").Rows(0).Item(WarehouseNum & "QtyInStock"))
            Else
                InStockQty = CInt(infoInv.Tables("Inventory").Rows(0).Item("QtyInStock"))
            End If
        End If

        newrow("LastInvQty") = InStockQty
        newrow("NewInvQty") = Qty
        ' An unparsable DateOfUpdate throws here, before anything is written.
        newrow("DateOfInvUpdate") = CDate(DateOfUpdate)
        If Len(Trim(WarehouseNum)) > 0 Then
            newrow("WarehouseNum") = WarehouseNum
        End If
       
        rows.Add(newrow)

        ' The builder derives the INSERT command from the SELECT above. It must exist before
        ' Update is called, or the adapter has no command for the added row.
        MyYourOleDbCommandBuilder = New OleDbCommandBuilder(YourOleDbAdapter)

        YourOleDbAdapter.Update(InvInfoDataset, "InvUpdate")

    End Sub
    ''' <summary>
    ''' Deletes every InvUpdate row whose StockNum matches the argument with LIKE, so wildcards in
    ''' StockNum can remove several stock numbers at once.
    ''' </summary>
    Public Sub DeleteAdjustmentInfo(ByVal StockNum As String)
        Dim YourOleDbAdapter As New OleDbDataAdapter()
        Dim MyYourOleDbCommandBuilder As OleDbCommandBuilder
        Dim InvInfoDataset As New DataSet
        Dim TmpVar As String
        Dim Count As Integer

        Dim MyOleDbConnection As OleDbConnection

        MyOleDbConnection = New OleDbConnection(GlobalS.ConnectionString2)

        Dim MyOleDbCommand As New OleDbCommand("InvUpdate", MyOleDbConnection)
        MyOleDbCommand.Connection = (MyOleDbConnection)
        TmpVar = "?"
        MyOleDbCommand.Parameters.AddWithValue("?", StockNum)
        MyOleDbCommand.CommandText = "SELECT * FROM InvUpdate WHERE StockNum LIKE " & TmpVar & " ORDER BY StockNum ;"
        YourOleDbAdapter.SelectCommand = MyOleDbCommand
        InvInfoDataset.Clear()
        YourOleDbAdapter.Fill(InvInfoDataset, "InvUpdate")
        ' Nothing matched, so there is nothing to delete and no command builder is needed.
        If InvInfoDataset.Tables("InvUpdate").Rows.Count = 0 Then
            Exit Sub
        End If
        ' Delete on rows loaded from the database only marks them as Deleted and does not remove
        ' them, so the indexes stay valid while the loop runs.
        For Count = 1 To InvInfoDataset.Tables("InvUpdate").Rows.Count
            InvInfoDataset.Tables("InvUpdate").Rows(Count - 1).Delete()
        Next

        MyYourOleDbCommandBuilder = New OleDbCommandBuilder(YourOleDbAdapter)

        ' Sends one DELETE, generated by the command builder, for each row marked above.
        YourOleDbAdapter.Update(InvInfoDataset, "InvUpdate")

    End Sub


End Class
End Namespace
