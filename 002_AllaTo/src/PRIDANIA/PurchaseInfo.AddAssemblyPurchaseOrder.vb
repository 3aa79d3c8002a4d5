' Adds one line item to a purchase order and returns the order's running total. The function loads
' the PO's non-canceled rows from the Purchase table. It builds a new row from a positional string
' array, fills in defaults chosen by global flags, and saves the row through a command builder. It
' then queries the same PO again, sums the line totals plus the first row's shipping cost, and
' reports the line count through the ByRef argument. The warehouse dataset is loaded first because
' some column names are built from each warehouse number.
Imports System.Data.OleDb
Namespace PRIDANIA
Partial Public Class PurchaseInfo
    ''' <summary>
    ''' Infoary is read by fixed position up to index 48, so it needs at least 49 elements.
    ''' NumberOfLineItems receives the non-canceled line count after the insert, including the new
    ''' row.
    ''' </summary>
    Public Function AddNewAssyPoInfo(ByVal Infoary As System.Array, ByVal OkToReceiveFlag As Boolean, ByVal OktoCloseFlag As Boolean, ByRef NumberOfLineItems As Integer) As Single
        Dim wadp As OleDbDataAdapter
        Dim wds As DataSet
        Dim wrc As DataRowCollection
        Dim SecSourceInfo As New SecondSourceInfo
        Dim wcb As OleDbCommandBuilder
        Dim newrow As DataRow
        Dim InventoryDBInfo As New InventoryInfo
        Dim wconNC As OleDbConnection
        Dim wcmd As OleDbCommand
        Dim ss As String
        Dim ShippingCost As Single
        Dim i As Integer
        Dim WareHouseInfo As New WareHouseInfo
        Dim wds0 As DataSet
        Dim Counter As Integer
        Dim NewInfo As Boolean
        NewInfo = False
        wds0 = WareHouseInfo.LoadWarehouseDataset()
        wadp = New OleDbDataAdapter
        wds = New DataSet
        wconNC = New OleDbConnection(ConnectionString1)
        wcmd = New OleDbCommand("Purchase", wconNC)
        wcmd.Connection = wconNC
        ss = Infoary(0) & ""
        ' NewInfo is False, so the query keeps only rows that are not canceled. The PO number
        ' binds to the positional ? placeholder. The fill also supplies the table schema that
        ' NewRow and the command builder rely on.
        wcmd.CommandText = "SELECT *  FROM Purchase WHERE PONum LIKE ? AND POCanceled =  " & NewInfo & " ORDER BY StockNum ;"
        wcmd.Parameters.Clear()
        wcmd.Parameters.AddWithValue("@PONum", ss)
        wadp.SelectCommand = wcmd
        wds.Clear()
        wadp.Fill(wds, "Purchase")

        wrc = wds.Tables("Purchase").Rows
        newrow = wds.Tables("Purchase").NewRow()
        ' A blank or whitespace-only field is skipped, so that column keeps whatever default the
        ' new row carries.
        If Len(Trim(Infoary(0))) > 0 Then newrow("PONum") = Infoary(0)
        If Len(Trim(Infoary(1))) > 0 Then newrow("SupplierName") = Infoary(1)
        If Len(Trim(Infoary(2))) > 0 Then newrow("PoDate") = Infoary(2)
        If Len(Trim(Infoary(3))) > 0 Then newrow("StockNum") = Infoary(3)
        If Len(Trim(Infoary(4))) > 0 Then newrow("ManfName") = Infoary(4)
        If Len(Trim(Infoary(5))) > 0 Then newrow("PartDescription") = Infoary(5)
        If Len(Trim(Infoary(6))) > 0 Then newrow("ManfPartNum") = Infoary(6)
        If Len(Trim(Infoary(7))) > 0 Then newrow("PartDateCode") = Infoary(7)
        If Len(Trim(Infoary(8))) > 0 Then
            newrow("BuyForWhich") = Infoary(8) 'user or company
        End If
        ' Weight is always written, as 0 when blank, unlike the optional text fields around it.
        If Len(Trim(Infoary(9))) > 0 Then
            newrow("Weight") = Infoary(9)
        Else
            newrow("Weight") = 0
        End If
        If Len(Trim(Infoary(10))) > 0 Then newrow("Buyer") = Infoary(10)
        If Len(Trim(Infoary(11))) > 0 Then newrow("Qty") = CInt(Infoary(11))
        If Len(Trim(Infoary(12))) > 0 Then newrow("UnitCost") = CSng(Infoary(12))
        If Len(Trim(Infoary(13))) > 0 Then newrow("ShippingCost") = CSng(Infoary(13))
        If Len(Trim(Infoary(14))) > 0 Then newrow("Comment") = Infoary(14)
        If Len(Trim(Infoary(15))) > 0 Then newrow("TotalCost") = CSng(Infoary(15))
        If Len(Trim(Infoary(16))) > 0 Then newrow("VendorInternalPartNum") = Infoary(16)
        ' Taxable is True only when sales tax is enabled and element 17 is exactly "1". In every
        ' other case it is False.
        If UseSalesTaxFlag = 1 Then
            If Infoary(17) = "1" Then
                'tax this item
                newrow("Taxable") = True
            Else
                newrow("Taxable") = False
            End If
        Else
            newrow("Taxable") = False
        End If
        If Infoary(18) = "1" Then
            'taking Single lot bid
            newrow("SingleLotBid") = True
        Else
            newrow("SingleLotBid") = False
        End If

        If OkToReceiveFlag = True Then
            ' With supplier tracking on, OnTime and ReceivedComplete come from the global memo
            ' strings being "YES". Otherwise both are set to True.
            If TrackSupplierFlag = 1 Then
                If GlobalGetOpenPoLeadTimeMemo = "YES" Then
                    newrow("OnTime") = True
                Else
                    newrow("OnTime") = False
                End If

                If GlobalGetOpenPoQtyOnOrderMemo = "YES" Then
                    newrow("ReceivedComplete") = True
                Else
                    newrow("ReceivedComplete") = False
                End If
            Else
                newrow("OnTime") = True
                newrow("ReceivedComplete") = True
            End If


            ' For example, Infoary(19) = "1500" gives QtyRecv1 = 1500 and a memo of "1,500
            ' Received " followed by today's date in ComputerDateFormat.
            If Len(Trim(Infoary(19))) > 0 Then
                newrow("QtyRecv1") = CInt(Infoary(19))
                newrow("DateRecv1") = Format(Now, ComputerDateFormat)
                newrow("DateRecvMemo") = Format(CInt(Infoary(19)), "###,###,###,##0") & " Received " & Format(Now, ComputerDateFormat)
            End If
            newrow("QtyRecv2") = 0
            newrow("QtyRecv3") = 0
            ' LineItemClosed is only set here when closing is allowed. Otherwise it keeps the row
            ' default.
            If OktoCloseFlag = True Then
                newrow("LineItemClosed") = True
            End If
        Else
            newrow("QtyRecv1") = 0
            newrow("QtyRecv2") = 0
            newrow("QtyRecv3") = 0
            newrow("LineItemClosed") = False
        End If
        ' Elements 20 to 32 are read only when PO shipping info is enabled. Without it,
        ' ShipOnOurAccount and DropShipItem are never assigned.
        If IncludePOShippingInfo = 1 Then
            If Len(Trim(Infoary(20))) > 0 Then newrow("Terms") = Infoary(20)
            If Len(Trim(Infoary(21))) > 0 Then newrow("ShipVia") = Infoary(21)
            If Len(Trim(Infoary(22))) > 0 Then newrow("FobPoint") = Infoary(22)
            If Len(Trim(Infoary(23))) > 0 Then newrow("TrackingNum") = Infoary(23)
            If Len(Trim(Infoary(24))) > 0 Then newrow("ShippingCompany") = Infoary(24) 'UPS ONTRC FEDX
            If Len(Trim(Infoary(25))) > 0 Then newrow("Service") = Infoary(25)
            If Len(Trim(Infoary(26))) > 0 Then newrow("CreditCardNum") = Infoary(26)
            If Len(Trim(Infoary(27))) > 0 Then newrow("CreditCardExp") = Infoary(27)
            If Len(Trim(Infoary(28))) > 0 Then newrow("CheckNum") = Infoary(28)
            If Len(Trim(Infoary(29))) > 0 Then newrow("ShippingAccountNum") = Infoary(29)
            If Infoary(30) = "1" Then
                'they are using our account number
                newrow("ShipOnOurAccount") = True
            Else
                newrow("ShipOnOurAccount") = False
            End If
            'taking drop ship item
            If Infoary(31) = "1" Then
                'taking dropship
                newrow("DropShipItem") = True
                ' The drop-ship address is stored only when element 31 marks the item as drop
                ' ship.
                If Len(Trim(Infoary(32))) > 0 Then newrow("DropShipAddress") = Infoary(32)
            Else
                newrow("DropShipItem") = False
            End If
        End If
        ' CDate and CInt throw on text they cannot convert, which ends the call before anything is
        ' saved.
        If Len(Trim(Infoary(33))) > 0 Then newrow("DateShip") = CDate(Infoary(33))
        If Len(Trim(Infoary(34))) > 0 Then newrow("LeadTime") = CInt(Infoary(34))
        If Len(Trim(Infoary(48))) > 0 Then newrow("CostCode") = Infoary(48)
        If Len(Trim(Infoary(47))) > 0 Then
            newrow("MarkedUpSellingPrice") = CSng(Infoary(47))
        Else
            newrow("MarkedUpSellingPrice") = 0.0
        End If
        newrow("RetailDiscountSellingPrice") = 0.0

        ' Each warehouse has its own cost and quantity columns, named by its WareHouseNum. For
        ' example, "W2" gives "W2UnitCost" and "W2Qty". The loop counter is 1-based, hence
        ' Rows(Counter - 1).
        If MultiWarehouseFlag = 1 Then
            If wds0.Tables("WarehouseNames").Rows.Count > 0 Then
                For Counter = 1 To wds0.Tables("WarehouseNames").Rows.Count
                    If Len(Trim(Infoary(12))) > 0 Then
                        newrow(wds0.Tables("WarehouseNames").Rows(Counter - 1).Item("WareHouseNum") + "UnitCost") = CSng(Infoary(12))
                    Else
                        newrow(wds0.Tables("WarehouseNames").Rows(Counter - 1).Item("WareHouseNum") + "UnitCost") = 0
                    End If
                    newrow(wds0.Tables("WarehouseNames").Rows(Counter - 1).Item("WareHouseNum") + "Qty") = 0
                Next
            End If
        End If

        newrow("Purchase_InventoryUnits") = 1
        newrow("QBImportFlag") = 0
        newrow("PoCanceled") = False
        newrow("WePayShipping") = False
        newrow("GPShippingPaid") = False
        ' The builder creates the INSERT from the SELECT command, so it must exist before Update
        ' is called. Only the added row is written.
        wrc.Add(newrow)
        wcb = New OleDbCommandBuilder(wadp)
        wadp.Update(wds, "Purchase")

        ' The PO is queried again after the save so the total includes the new line.
        ss = Infoary(0) & ""
        wcmd.CommandText = "SELECT TotalCost ,ShippingCost , Ponum , StockNum  FROM Purchase WHERE Ponum LIKE ? AND POCanceled =  " & NewInfo & " ORDER BY StockNum ;"
        wcmd.Parameters.Clear()
        wcmd.Parameters.AddWithValue("@PONum", ss)
        wadp.SelectCommand = wcmd
        wds.Clear()
        wadp.Fill(wds, "Purchase")
        ShippingCost = 0.0
        NumberOfLineItems = wds.Tables("Purchase").Rows.Count
        ' Rows come back ordered by StockNum, and only the first row's ShippingCost is counted.
        ' For example, TotalCost values 10 and 20 with a first-row ShippingCost of 5 give 35. If
        ' there are no rows, the result stays 0.
        For i = 0 To wds.Tables("Purchase").Rows.Count - 1
            If i = 0 Then
                ShippingCost = ShippingCost + wds.Tables("Purchase").Rows(i).Item("ShippingCost") + wds.Tables("Purchase").Rows(i).Item("TotalCost")
            Else
                ShippingCost += wds.Tables("Purchase").Rows(i).Item("TotalCost")
            End If
        Next
        AddNewAssyPoInfo = ShippingCost
    End Function

End Class
End Namespace
