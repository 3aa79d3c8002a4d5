Imports System.Data.OleDb


Namespace PRIDANIA
    ''' <summary>
    ''' Finds inventory parts flagged for reordering in an OLE DB database and gathers supplier and
    ''' open purchase order details for them. Every query builds its own connection from
    ''' ConnectionString1, and the data adapter fills a fresh DataSet each time. Module-level
    ''' settings steer the results. MultiWarehouseFlag decides whether the reorder column is
    ''' prefixed with a warehouse number. CostCaculationMode decides whether the earliest or the
    ''' latest purchase row supplies the vendor name.
    ''' </summary>
    Public Class ReorderParts


        ''' <summary>
        ''' Picks one of four SELECT statements from two choices. When MultiWarehouseFlag is 1,
        ''' WarehouseNum is glued straight onto the column name, so "W2" tests W2NeedToReorder. When
        ''' the checkbox is unchecked, rows whose Category matches 'AssemblyBOM' are left out.
        ''' OrderBy goes into the SQL unchanged. TrueVal turns into the text True inside the
        ''' statement. Rows come back in the table "Inventory".
        ''' </summary>
        Public Function GetInfo(ByVal OrderBy As String, ByVal WarehouseNum As String, ByVal IncludeAssemblies As System.Windows.Forms.CheckBox) As DataSet
            'Get the parts that need to be reodered

            Dim Cmd1 As OleDbCommand
            Dim Connection1 As OleDbConnection
            Dim DataAdapter1 As OleDbDataAdapter
            Dim DtSet1 As DataSet
            Dim TrueVal As Boolean = True

            DataAdapter1 = New OleDbDataAdapter
            DtSet1 = New DataSet

            ' The connection is never opened here, because Fill opens a closed connection and
            ' closes it again afterwards.
            Connection1 = New OleDbConnection(ConnectionString1)
            Cmd1 = New OleDbCommand("Inventory", Connection1)

            Cmd1.Connection = Connection1
            If MultiWarehouseFlag = 1 Then
                If IncludeAssemblies.Checked Then
                    Cmd1.CommandText = "SELECT * FROM Inventory WHERE " & WarehouseNum & "NeedToReorder = " & TrueVal & " ORDER BY " & OrderBy & ";"
                Else
                    Cmd1.CommandText = "SELECT * FROM Inventory WHERE " & WarehouseNum & "NeedToReorder = " & TrueVal & " AND Category NOT LIKE 'AssemblyBOM' ORDER BY " & OrderBy & ";"
                End If
            Else
                If IncludeAssemblies.Checked Then
                    Cmd1.CommandText = "SELECT * FROM Inventory WHERE NeedToReorder = " & TrueVal & " ORDER BY " & OrderBy & ";"
                Else
                    Cmd1.CommandText = "SELECT * FROM Inventory WHERE NeedToReorder = " & TrueVal & " AND Category NOT LIKE 'AssemblyBOM'  ORDER BY " & OrderBy & ";"
                End If
            End If

            DataAdapter1.SelectCommand = Cmd1
            DtSet1.Clear()
            DataAdapter1.Fill(DtSet1, "Inventory")

            Return DtSet1
        End Function

        ''' <summary>
        ''' Returns one SupplierName/ManfPartNum row for each reorder part, in StockNum order. It
        ''' also fills the combo box with each distinct supplier name it finds. The warehouse and
        ''' assembly filters work the same way as in GetInfo.
        ''' </summary>
        Public Function GetVendorInfo(ByRef AryList As System.Windows.Forms.ComboBox, ByVal WarehouseNum As String, ByVal IncludeAssemblies As System.Windows.Forms.CheckBox) As DataTable
            'Get the parts that need to be reodered
            Dim WhereStr As String
            Dim PurchaseRows As DataRow()

            Dim Cmd1, Cmd2 As OleDbCommand
            Dim Connection1, Connection2 As OleDbConnection
            Dim DataAdapter1, DataAdapter2 As OleDbDataAdapter
            Dim DtSet1, DtSet2 As DataSet
            Dim PurchaseTable As DataTable
            Dim SupplierName As String
            Dim Rowitem As DataRow
            Dim VendorInfo As New VendorInfo
            Dim SortStr As String = "PoDate"
            Dim PurchRowCollection As DataRowCollection
            Dim PurchInfo As New PurchaseInfo
            Dim VendTable As DataTable
            Dim TrueVal As Boolean = True

            DataAdapter1 = New OleDbDataAdapter
            DtSet1 = New DataSet

            Connection1 = New OleDbConnection(ConnectionString1)
            Cmd1 = New OleDbCommand("Inventory", Connection1)

            VendTable = VendorInfo.CreateBlankSupplierDT
            PurchRowCollection = VendTable.Rows

            'Get Purchase order data
            DataAdapter2 = New OleDbDataAdapter
            DtSet2 = New DataSet

            Connection2 = New OleDbConnection(ConnectionString1)
            Cmd2 = New OleDbCommand("Purchase", Connection2)

            Cmd2.Connection = Connection2
            ' The whole Purchase table is read once and then searched in memory for each part, so
            ' there is one database query instead of one per part.
            Cmd2.CommandText = "SELECT StockNum,SupplierName,PoDate FROM Purchase  ORDER BY PoDate ;"
            DataAdapter2.SelectCommand = Cmd2
            DtSet2.Clear()
            DataAdapter2.Fill(DtSet2, "Purchase")
            PurchaseTable = DtSet2.Tables("Purchase")


            Cmd1.Connection = Connection1
            If MultiWarehouseFlag = 1 Then
                If IncludeAssemblies.Checked Then
                    Cmd1.CommandText = "SELECT * FROM Inventory WHERE " & WarehouseNum & "NeedToReorder = " & TrueVal & " ORDER BY  StockNum ;"
                Else
                    Cmd1.CommandText = "SELECT * FROM Inventory WHERE " & WarehouseNum & "NeedToReorder = " & TrueVal & " AND Category NOT LIKE 'AssemblyBOM' ORDER BY  StockNum ;"
                End If
            Else
                If IncludeAssemblies.Checked Then
                    Cmd1.CommandText = "SELECT * FROM Inventory WHERE NeedToReorder = " & TrueVal & " ORDER BY  StockNum ;"
                Else
                    Cmd1.CommandText = "SELECT * FROM Inventory WHERE NeedToReorder = " & TrueVal & " AND Category NOT LIKE 'AssemblyBOM' ORDER BY  StockNum ;"
                End If
            End If

            DataAdapter1.SelectCommand = Cmd1
            DtSet1.Clear()
            DataAdapter1.Fill(DtSet1, "Inventory")
            ' The combo box is cleared first, so it lists only the suppliers found by this call.
            AryList.Items.Clear()
            For I As Integer = 1 To DtSet1.Tables("Inventory").Rows.Count
                ' The loop counter runs from 1, so I - 1 is the row index. With no wildcard
                ' characters in the stock number, LIKE matches the StockNum value exactly.
                WhereStr = "StockNum LIKE '" & DtSet1.Tables("Inventory").Rows(I - 1).Item("StockNum") & "'"
                PurchaseRows = PurchaseTable.Select(WhereStr, SortStr)
                ' The matched rows are sorted by PoDate, so mode 2 takes the latest purchase and
                ' any other mode takes the earliest. For example, with three matching rows the
                ' upper bound is 2, so mode 2 reads the third row.
                If CostCaculationMode = 2 Then
                    SupplierName = CStr(PurchaseRows(PurchaseRows.GetUpperBound(0)).Item("SupplierName"))
                Else
                    SupplierName = CStr(PurchaseRows(0).Item("SupplierName"))
                End If

                Dim PartIndex As Integer = AryList.FindStringExact(SupplierName)
                ' FindStringExact returns -1 only when the name is not yet listed, which keeps
                ' duplicate suppliers out of the combo box.
                If PartIndex = -1 Then AryList.Items.Add(SupplierName)


                With VendTable
                    Rowitem = .NewRow()
                    Rowitem.Item("SupplierName") = SupplierName
                    Rowitem.Item("ManfPartNum") = DtSet1.Tables("Inventory").Rows(I - 1).Item("ManfPartNum")
                    PurchRowCollection.Add(Rowitem)
                End With
            Next

            ' AcceptChanges marks the added rows as unchanged, so the caller gets a table with no
            ' pending inserts.
            VendTable.AcceptChanges()
            Return VendTable

        End Function

        ''' <summary>
        ''' Resets the three ByRef outputs, then reads every purchase line for the stock number in
        ''' PoDate order. It reports the first line that is not closed. The quantity still on order
        ''' is Qty minus the three received amounts; for example, 100 - (40 + 25 + 0) = 35. If no
        ''' line is open, the outputs stay False, "" and 0. All matching rows are returned either
        ''' way.
        ''' </summary>
        Public Function GetInvPurchaseInfo(ByVal StockNum As String, ByRef PartIsOnOrder As Boolean, ByRef PoNum As String, ByRef Qty As Integer) As DataSet
            Dim Cmd2 As OleDbCommand
            Dim Connection2 As OleDbConnection
            Dim DataAdapter2 As OleDbDataAdapter
            Dim DtSet2 As DataSet
            Dim PurchaseTable As DataTable
            Dim StrStockNum As String

            DataAdapter2 = New OleDbDataAdapter
            DtSet2 = New DataSet

            Connection2 = New OleDbConnection(ConnectionString1)
            Cmd2 = New OleDbCommand("Purchase", Connection2)

            PartIsOnOrder = False
            PoNum = ""
            Qty = 0
            ' A Nothing stock number becomes an empty string, so the parameter always carries a
            ' value.
            StrStockNum = If(StockNum, "")

            Cmd2.Connection = Connection2
            ' OLE DB binds ? placeholders by position, so the "@StockNum" name is only a label.
            Cmd2.CommandText = "SELECT * FROM Purchase WHERE StockNum LIKE ? ORDER BY PoDate ;"
            Cmd2.Parameters.AddWithValue("@StockNum", StrStockNum)
            DataAdapter2.SelectCommand = Cmd2
            DtSet2.Clear()
            DataAdapter2.Fill(DtSet2, "Purchase")
            PurchaseTable = DtSet2.Tables("Purchase")

            For I As Integer = 0 To (DtSet2.Tables("Purchase").Rows.Count - 1)
                If PurchaseTable.Rows(I).Item("LineItemClosed") = False Then
                    Qty = PurchaseTable.Rows(I).Item("Qty") - (PurchaseTable.Rows(I).Item("QtyRecv1") + PurchaseTable.Rows(I).Item("QtyRecv2") + PurchaseTable.Rows(I).Item("QtyRecv3"))
                    PoNum = PurchaseTable.Rows(I).Item("PoNum")
                    PartIsOnOrder = True
                    Exit For
                End If
            Next


            Return DtSet2

        End Function

        ''' <summary>
        ''' Returns a new, empty typed inventory table that callers can fill with reorder rows.
        ''' </summary>
        Public Function CreateBlankReorderDT() As DataTable
            Dim ReorderTable As New ReportDataset.InventoryDataTable


            Return ReorderTable
        End Function


    End Class

End Namespace
