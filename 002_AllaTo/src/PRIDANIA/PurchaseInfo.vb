' Computes a per-unit cost and an on-hand inventory value for a stock number from purchase order
' records, and runs purchase searches by date, supplier or stock number. GetItemCost and
' GetInventoryValue query the database into the shared PurchaseCostDs (and, for valuation,
' InventoryNumIssuedDs), then hand off to GetItemCost1 or GetInventoryValue1, which only Select
' from those cached tables, so the fill has to come first. CostCaculationMode picks the method: 0
' uses the newest purchase, 1 and 2 walk receipts oldest-first or newest-first past the quantity
' already issued, and 3 uses a quantity-weighted average. CreateReceiveDataset and
' GetReceiveDetails split each purchase's receiving memo into one row per receipt for modes 1 and
' 2.
Imports System.Data.OleDb
Imports System.Globalization
Namespace PRIDANIA
Partial Public Class PurchaseInfo

    ''' <summary>
    ''' Loads the non-canceled purchase rows for StkNum into PurchaseCostDs and returns the cost of
    ''' one inventory unit as computed by GetItemCost1 under the current CostCaculationMode.
    ''' </summary>
    Public Function GetItemCost(ByVal StkNum As String) As Single
        Dim DA As New OleDbDataAdapter
        Dim Conn As New OleDbConnection(ConnectionString1)
        Dim Cmd As New OleDbCommand("Purchase", Conn)
        Dim CancelFlag As Boolean = False
        Cmd.Connection = Conn
        ' The single ? placeholder is filled by the parameter added below; OleDb binds by
        ' position, so the parameter name itself does not matter. Rows come back newest PO first.
        Cmd.CommandText = "SELECT PoDate , StockNum , UnitCost ,POCanceled ,QtyRecv1 , QtyRecv2 , QtyRecv3 , Purchase_InventoryUnits , TotalCost , DateRecvMemo " & _
                          " FROM Purchase" & " WHERE POCanceled =  " & CancelFlag & " AND StockNum LIKE ? ORDER BY PODate DESC;"
        ' Because the match is LIKE, StkNum can carry wildcards and pull in several stock numbers.
        Cmd.Parameters.AddWithValue("@StockNum", StkNum)

        DA.SelectCommand = Cmd
        ' Clearing first keeps rows from an earlier stock number out of the shared table before
        ' this fill.
        PurchaseCostDs.Clear()
        DA.Fill(PurchaseCostDs, "Purchase")
        ' GetItemCost1 reads InventoryNumIssuedDs in modes 1 and 2; this call is made before it.
        GetSingleInventoryNumIssuedInfo(StkNum)
        Dim Price As Single = GetItemCost1(StkNum)
        Return Price
    End Function
    ''' <summary>
    ''' Returns the newest cached purchase's UnitCost divided by Purchase_InventoryUnits, or 0 when
    ''' no cached row matches; for example a case costing 24 holding 12 units gives 2. It issues no
    ''' query, so PurchaseCostDs must already be filled.
    ''' </summary>
    Public Function GetLastItemCost1(ByVal Stknum As String) As Single
        Dim SortStr As String = "PoDate DESC"
        Dim SelectStr As String = "StockNum LIKE '" & Stknum & "'"
        Dim FoundRows() As DataRow = PurchaseCostDs.Tables("Purchase").Select(SelectStr, SortStr)
        If FoundRows.GetUpperBound(0) > -1 Then
            Return FoundRows(0).Item("UnitCost") / FoundRows(0).Item("Purchase_InventoryUnits")
        End If
        Return 0
    End Function
    ''' <summary>
    ''' Returns the cost of one inventory unit from the cached tables, choosing the method by
    ''' CostCaculationMode; any mode other than 0 to 3 reaches the final Return with RtrnCost never
    ''' assigned, giving 0.
    ''' </summary>
    Public Function GetItemCost1(ByVal StkNum As String) As Single
        Dim Qty As Integer
        Dim QtyRecvTotal As Integer
        Dim ReceivedUnitConv As Integer
        Dim InvQty As Integer
        Dim UnitPriceTtl As Single
        Dim RowCount As Integer
        Dim ItmREvQtyArray() As Single

        Dim InventoryInfo As InventoryInfo = New InventoryInfo
        Dim CancelFlag As Boolean = False
        Dim RtrnCost As Single
        Dim SortStr As String = "PoDate"
        ' Mode 0: the newest purchase's unit cost divided by how many inventory units one purchase
        ' unit holds.
        If CostCaculationMode = 0 Then
            SortStr = "PoDate DESC"
            Dim SelectStr As String = "StockNum LIKE '" & StkNum & "'"
            Dim FoundRows() As DataRow = PurchaseCostDs.Tables("Purchase").Select(SelectStr, SortStr)
            If FoundRows.GetUpperBound(0) > -1 Then
                Return FoundRows(0).Item("UnitCost") / FoundRows(0).Item("Purchase_InventoryUnits")
            Else : Return 0
            End If
        End If
        ' Modes 1 and 2 find the receipt from which the next unissued unit will come: receipts are
        ' accumulated until they cover NumberIssued, and that receipt's cost is returned.
        If CostCaculationMode = 1 Or CostCaculationMode = 2 Then
            Dim QtyAvThisRow As Integer = 0
            Dim QtyAvRemaining As Single = 0
            RowCount = -1
            SortStr = "StockNum"
            Dim SelectStr As String = "StockNum LIKE '" & StkNum & "'"
            ' Qty stays 0 when the stock number has no Inventory row, so the first receipt with a
            ' non-zero quantity is chosen.
            Dim FoundRows() As DataRow = InventoryNumIssuedDs.Tables("Inventory").Select(SelectStr, SortStr)
            If FoundRows.GetUpperBound(0) > -1 Then
                Qty = FoundRows(0).Item("NumberIssued")
            End If
            ' Mode 1 walks receipts oldest-first; the purchase rows are expanded into one row per
            ' receiving-memo line and reselected so PoDate in the new rows (the receipt date when
            ' it parsed) drives the order.
            If CostCaculationMode = 1 Then
                SortStr = "PoDate ASC"
                SelectStr = "StockNum LIKE '" & StkNum & "'"
                FoundRows = PurchaseCostDs.Tables("Purchase").Select(SelectStr, SortStr)
                FoundRows = PurchaseCostDs.Tables("Purchase").Select(SelectStr, SortStr)
                Dim ReceviDs As DataSet = CreateReceiveDataset(FoundRows, PurchaseCostDs)
                FoundRows = ReceviDs.Tables("Purchase").Select(SelectStr, SortStr)
            End If
            ' Mode 2 is the same expansion walked newest-first.
            If CostCaculationMode = 2 Then
                SortStr = "PoDate DESC"
                SelectStr = "StockNum LIKE '" & StkNum & "'"
                FoundRows = PurchaseCostDs.Tables("Purchase").Select(SelectStr, SortStr)
                FoundRows = PurchaseCostDs.Tables("Purchase").Select(SelectStr, SortStr)
                Dim ReceviDs As DataSet = CreateReceiveDataset(FoundRows, PurchaseCostDs)
                FoundRows = ReceviDs.Tables("Purchase").Select(SelectStr, SortStr)
            End If
            ' No receipt rows, for example when every DateRecvMemo was skipped, gives a cost of 0.
            If FoundRows.GetUpperBound(0) = -1 Then Return 0
            ' Example: issued 10, receipts 4, 8, 5 in walk order give running totals 4 then 12, so
            ' RowCount becomes 1. A lone receipt with quantity 0 returns its own cost; with more
            ' rows, leading zero-quantity rows are skipped.
            For i = 0 To FoundRows.GetUpperBound(0)
                QtyRecvTotal = QtyRecvTotal + FoundRows(i).Item("QtyRecv1") + FoundRows(i).Item("QtyRecv2") + FoundRows(i).Item("QtyRecv3")
                If QtyRecvTotal = 0 And FoundRows.GetUpperBound(0) = 0 Then
                    Return FoundRows(FoundRows.GetUpperBound(0)).Item("UnitCost") / FoundRows(FoundRows.GetUpperBound(0)).Item("Purchase_InventoryUnits")
                ElseIf QtyRecvTotal = 0 And FoundRows.GetUpperBound(0) > 0 Then
                    Continue For
                ElseIf QtyRecvTotal >= Qty Then
                    RowCount = i
                    GoTo ProcessMatchedItems
                End If
            Next
            ' Receipts never reached the issued quantity, so the last receipt in walk order
            ' supplies the cost.
            Return FoundRows(FoundRows.GetUpperBound(0)).Item("UnitCost") / FoundRows(FoundRows.GetUpperBound(0)).Item("Purchase_InventoryUnits")
ProcessMatchedItems:
            ' InvQty is how much of the matched receipt is still unissued; in the example 12 - 10
            ' = 2 units remain, so row 1's cost is returned.
            InvQty = QtyRecvTotal - Qty
            If InvQty <> 0 AndAlso InvQty > 0 Then
                Return FoundRows(RowCount).Item("UnitCost") / FoundRows(RowCount).Item("Purchase_InventoryUnits")
            End If
            ' When the matched receipt was used up exactly (totals 4, 10 for issued 10), the next
            ' receipt supplies the cost: if it is the last row its cost is returned directly, and
            ' if the matched row is already the last its own cost is returned.
            If RowCount + 1 < FoundRows.GetUpperBound(0) Then
                RowCount = RowCount + 1
            ElseIf RowCount + 1 = FoundRows.GetUpperBound(0) Then
                Return FoundRows(RowCount + 1).Item("UnitCost") / FoundRows(RowCount + 1).Item("Purchase_InventoryUnits")
            Else
                Return FoundRows(RowCount).Item("UnitCost") / FoundRows(RowCount).Item("Purchase_InventoryUnits")
            End If

            ' The advanced row's quantity is added and the remaining-quantity test is repeated
            ' against it.
            QtyRecvTotal = QtyRecvTotal + FoundRows(RowCount).Item("QtyRecv1") + FoundRows(RowCount).Item("QtyRecv2") + FoundRows(RowCount).Item("QtyRecv3")
            GoTo ProcessMatchedItems

        End If
        ' Mode 3: a received-quantity-weighted average of UnitCost over all purchase rows, then
        ' divided by a purchase-to-inventory unit factor.
        If CostCaculationMode = 3 Then
            SortStr = "PoDate DESC"
            Dim SelectStr As String = "StockNum LIKE '" & StkNum & "'"
            Dim FoundRows() As DataRow = PurchaseCostDs.Tables("Purchase").Select(SelectStr, SortStr)
            If FoundRows.GetUpperBound(0) > -1 Then
                ReDim ItmREvQtyArray(FoundRows.GetUpperBound(0))
                Dim QtyAvThisRow As Integer = 0
                Dim UnitPrice As Single = 0
                Dim rowIndx As Integer = -1
                ' Example: 10 received at 5 and 30 received at 3 give (50 + 90) / 40 = 3.5 per
                ' purchase unit.
                For i = 0 To FoundRows.GetUpperBound(0)
                    rowIndx = rowIndx + 1
                    QtyRecvTotal = QtyRecvTotal + FoundRows(i).Item("QtyRecv1") + FoundRows(i).Item("QtyRecv2") + _
                                                  FoundRows(i).Item("QtyRecv3")
                    QtyAvThisRow = FoundRows(i).Item("QtyRecv1") + FoundRows(i).Item("QtyRecv2") + _
                                            FoundRows(i).Item("QtyRecv3")
                    UnitPrice = FoundRows(i).Item("UnitCost")

                    ItmREvQtyArray(rowIndx) = QtyAvThisRow * UnitPrice
                    ' Overwritten on every pass, so ReceivedUnitConv ends as the factor of the
                    ' last row visited, the oldest PO in this descending order.
                    ReceivedUnitConv = FoundRows(i).Item("Purchase_InventoryUnits")
                Next
                UnitPriceTtl = 0
                For i = 0 To rowIndx
                    UnitPriceTtl = UnitPriceTtl + (ItmREvQtyArray(i))
                Next
                Try
                    RtrnCost = UnitPriceTtl / QtyRecvTotal
                Catch ex As Exception
                    RtrnCost = 0
                End Try
                Return RtrnCost / ReceivedUnitConv
            End If
            Return 0

        End If
        Return RtrnCost
    End Function
    ''' <summary>
    ''' Loads both the purchase rows and the issued count for StkNum, then returns the value of
    ''' InvQty units on hand from GetInventoryValue1; the cost memo and issued quantity it reports
    ''' back are not passed on.
    ''' </summary>
    Public Function GetInventoryValue(ByVal StkNum As String, ByVal InvQty As Integer) As Single
        Dim Cmd As OleDbCommand
        Dim RtrnCostMemo As String
        Dim RtrnQtyIssued As Integer
        Dim CancelFlag As Boolean = False
        Dim PurchaseDataAdapter As New OleDbDataAdapter
        Dim PurchaseConn As New OleDbConnection(ConnectionString1)
        Cmd = New OleDbCommand("Purchase", PurchaseConn)
        CancelFlag = False
        Cmd.Connection = PurchaseConn
        Cmd.CommandText = "SELECT PoDate , StockNum , UnitCost ,POCanceled ,QtyRecv1 , QtyRecv2 , QtyRecv3 , Purchase_InventoryUnits , TotalCost , DateRecvMemo " & _
                          " FROM Purchase" & " WHERE POCanceled =  " & CancelFlag & " AND StockNum LIKE ? ORDER BY PODate DESC;"
        Cmd.Parameters.AddWithValue("@StockNum", StkNum)

        PurchaseDataAdapter.SelectCommand = Cmd
        ' Both shared datasets are cleared before filling so GetInventoryValue1 sees only this
        ' stock number's rows.
        PurchaseCostDs.Clear()
        PurchaseDataAdapter.Fill(PurchaseCostDs, "Purchase")
        Dim InventoryNumIssuedDa As New OleDbDataAdapter
        Dim InventoryNumIssuedConn As New OleDbConnection(ConnectionString1)
        Dim Cmd1 = New OleDbCommand("Inventory", InventoryNumIssuedConn)
        Cmd1.Connection = InventoryNumIssuedConn
        Cmd1.CommandText = "SELECT StockNum , NumberIssued " & _
                          " FROM Inventory" & _
                          "  WHERE StockNum LIKE ? ORDER BY StockNum ;"
        Cmd1.Parameters.AddWithValue("@StockNum", StkNum)

        InventoryNumIssuedDa.SelectCommand = Cmd1
        InventoryNumIssuedDs.Clear()
        InventoryNumIssuedDa.Fill(InventoryNumIssuedDs, "Inventory")
        Dim Val = GetInventoryValue1(StkNum, InvQty, RtrnCostMemo, RtrnQtyIssued)

        Return Val

    End Function
    ''' <summary>
    ''' Values InvQty units under CostCaculationMode from the cached tables. CostMemo is passed into
    ''' every FormatCostMemo call, so each call receives the memo built so far; RtrnQtyIssued
    ''' reports the Inventory NumberIssued used, or 0 when there is none.
    ''' </summary>
    Public Function GetInventoryValue1(ByVal StkNum As String, ByVal InvQty As Integer, ByRef CostMemo As String, ByRef RtrnQtyIssued As Integer) As Single
        Dim QtyRecvTotal As Integer
        Dim ReceivedUnitConv As Integer
        Dim UnitPriceTtl As Single
        Dim RowCount As Integer
        Dim ItmREvQtyArray() As Single
        Dim QtyIssued As Integer
        Dim InventoryInfo As InventoryInfo = New InventoryInfo
        Dim CancelFlag As Boolean = False
        Dim RtrnCost As Single
        CostMemo = ""
        RtrnQtyIssued = 0
        ' Mode 0: every unit is valued at the newest purchase's per-inventory-unit cost.
        If CostCaculationMode = 0 Then
            Dim SortStr As String = "StockNum"
            Dim SelectStr As String = "StockNum LIKE '" & StkNum & "'"
            Dim FoundRows() As DataRow = InventoryNumIssuedDs.Tables("Inventory").Select(SelectStr, SortStr)
            If FoundRows.GetUpperBound(0) > -1 Then
                QtyIssued = FoundRows(0).Item("NumberIssued")
            End If
            RtrnQtyIssued = QtyIssued
            SortStr = "PoDate DESC"
            SelectStr = "StockNum LIKE '" & StkNum & "'"
            FoundRows = PurchaseCostDs.Tables("Purchase").Select(SelectStr, SortStr)
            If FoundRows.GetUpperBound(0) = -1 Then Return 0
            CostMemo = FormatCostMemo(InvQty, FoundRows(0).Item("UnitCost"), CostMemo, FoundRows(0).Item("Purchase_InventoryUnits"))
            If FoundRows.GetUpperBound(0) > -1 Then
                Return InvQty * (FoundRows(0).Item("UnitCost") / FoundRows(0).Item("Purchase_InventoryUnits"))
            Else : Return 0
            End If

        End If
        ' Modes 1 and 2 skip past the quantity already issued, then value InvQty from the receipts
        ' that follow, splitting it across receipts where one does not hold enough.
        If CostCaculationMode = 1 Or CostCaculationMode = 2 Then
            Dim QtyAvThisRow As Integer = 0
            Dim QtyAvRemaining As Single = 0
            RowCount = -1
            Dim SortStr As String = "StockNum"
            Dim SelectStr As String = "StockNum LIKE '" & StkNum & "'"
            Dim FoundRows() As DataRow = InventoryNumIssuedDs.Tables("Inventory").Select(SelectStr, SortStr)
            If FoundRows.GetUpperBound(0) > -1 Then
                QtyIssued = FoundRows(0).Item("NumberIssued")
            End If
            RtrnQtyIssued = QtyIssued
            If CostCaculationMode = 1 Then
                SortStr = "PoDate ASC"
                SelectStr = "StockNum LIKE '" & StkNum & "'"
                FoundRows = PurchaseCostDs.Tables("Purchase").Select(SelectStr, SortStr)
                If FoundRows.GetUpperBound(0) = -1 Then Return 0
                ' The expanded rows carry the receipt date as PoDate when it parsed, so
                ' reselecting orders by receipt.
                Dim ReceviDs As DataSet = CreateReceiveDataset(FoundRows, PurchaseCostDs)
                FoundRows = ReceviDs.Tables("Purchase").Select(SelectStr, SortStr)
            End If
            If CostCaculationMode = 2 Then
                SortStr = "PoDate DESC"
                SelectStr = "StockNum LIKE '" & StkNum & "'"
                FoundRows = PurchaseCostDs.Tables("Purchase").Select(SelectStr, SortStr)
                If FoundRows.GetUpperBound(0) = -1 Then Return 0
                Dim ReceviDs As DataSet = CreateReceiveDataset(FoundRows, PurchaseCostDs)
                FoundRows = ReceviDs.Tables("Purchase").Select(SelectStr, SortStr)
            End If
            ' Without receipt rows the memo records InvQty at cost 0 and the value is 0.
            If FoundRows.GetUpperBound(0) = -1 Then
                CostMemo = FormatCostMemo(InvQty, 0, CostMemo, 1)
                Return 0
            End If
            For i = 0 To FoundRows.GetUpperBound(0)
                ' Received counts are turned into inventory units using the
                ' Purchase_InventoryUnits of the last row in the list for every row; for example 3
                ' received with a factor of 12 adds 36.
                QtyRecvTotal = QtyRecvTotal + _
                                 ((FoundRows(i).Item("QtyRecv1") + FoundRows(i).Item("QtyRecv2") + _
                                 FoundRows(i).Item("QtyRecv3")) * FoundRows(FoundRows.GetUpperBound(0)).Item("Purchase_InventoryUnits"))
                ' A lone row with nothing received is valued at its own cost for all of InvQty.
                If QtyRecvTotal = 0 And FoundRows.GetUpperBound(0) = 0 Then 'Entry  is not a Purchase -- an ajustment to the database
                    CostMemo = FormatCostMemo(InvQty, FoundRows(FoundRows.GetUpperBound(0)).Item("UnitCost"), CostMemo, FoundRows(0).Item("Purchase_InventoryUnits"))
                    Return InvQty * (FoundRows(FoundRows.GetUpperBound(0)).Item("UnitCost") / FoundRows(FoundRows.GetUpperBound(0)).Item("Purchase_InventoryUnits"))
                ElseIf QtyRecvTotal = 0 And FoundRows.GetUpperBound(0) > 0 Then
                    Continue For
                ElseIf QtyRecvTotal >= QtyIssued Then
                    RowCount = i
                    GoTo ProcessMatchedItems
                End If
            Next
            ' Receipts never covered the issued quantity, so all of InvQty is valued at the last
            ' receipt's cost.
            CostMemo = FormatCostMemo(InvQty, FoundRows(FoundRows.GetUpperBound(0)).Item("UnitCost"), CostMemo, FoundRows(0).Item("Purchase_InventoryUnits"))
            Return InvQty * (FoundRows(FoundRows.GetUpperBound(0)).Item("UnitCost") / FoundRows(FoundRows.GetUpperBound(0)).Item("Purchase_InventoryUnits"))
ProcessMatchedItems:
            ' TtlQty is what remains of the matched receipt after the issued units are taken out.
            Dim TtlQty As Integer = QtyRecvTotal - QtyIssued

            ' Example: issued 10, InvQty 7, receipts 4, 8, 5 at factor 1: TtlQty is 2, so 2 units
            ' go at row 1's cost and 5 carry forward; had InvQty been 2 or less it would all be
            ' valued here.
            If TtlQty <> 0 Then  'This captures orders where more than need was ordered
                If InvQty > TtlQty Then
                    CostMemo = FormatCostMemo(TtlQty, FoundRows(RowCount).Item("UnitCost"), CostMemo, FoundRows(0).Item("Purchase_InventoryUnits"))
                    UnitPriceTtl = UnitPriceTtl + (TtlQty * (FoundRows(RowCount).Item("UnitCost") / FoundRows(RowCount).Item("Purchase_InventoryUnits")))
                    InvQty = InvQty - TtlQty
                Else
                    CostMemo = FormatCostMemo(InvQty, FoundRows(RowCount).Item("UnitCost"), CostMemo, FoundRows(RowCount).Item("Purchase_InventoryUnits"))
                    Return InvQty * (FoundRows(RowCount).Item("UnitCost") / FoundRows(RowCount).Item("Purchase_InventoryUnits"))
                End If
            End If
            ' Each pass moves to the next receipt; reaching the last row values everything still
            ' unallocated at its cost, which in the example values 5 units at row 2's cost.
            Do
                If RowCount + 1 < FoundRows.GetUpperBound(0) Then
                    RowCount = RowCount + 1
                ElseIf RowCount + 1 = FoundRows.GetUpperBound(0) Then
                    CostMemo = FormatCostMemo(InvQty, FoundRows(FoundRows.GetUpperBound(0)).Item("UnitCost"), CostMemo, FoundRows(0).Item("Purchase_InventoryUnits"))
                    UnitPriceTtl = UnitPriceTtl + (InvQty * (FoundRows(FoundRows.GetUpperBound(0)).Item("UnitCost") / FoundRows(FoundRows.GetUpperBound(0)).Item("Purchase_InventoryUnits")))
                    Return UnitPriceTtl
                End If
                ' Here QtyRecvTotal is reused for just this receipt's quantity, scaled by its own
                ' Purchase_InventoryUnits.
                QtyRecvTotal = (FoundRows(RowCount).Item("QtyRecv1") + FoundRows(RowCount).Item("QtyRecv2") + _
                                FoundRows(RowCount).Item("QtyRecv3")) * FoundRows(RowCount).Item("Purchase_InventoryUnits")

                ' If this receipt covers what remains it ends the valuation; otherwise the whole
                ' receipt is valued and InvQty shrinks by its size before the next pass.
                If QtyRecvTotal >= InvQty Then
                    CostMemo = FormatCostMemo(InvQty, FoundRows(RowCount).Item("UnitCost"), CostMemo, FoundRows(RowCount).Item("Purchase_InventoryUnits"))
                    UnitPriceTtl = UnitPriceTtl + (InvQty * (FoundRows(RowCount).Item("UnitCost") / FoundRows(RowCount).Item("Purchase_InventoryUnits")))
                    Return UnitPriceTtl
                Else
                    CostMemo = FormatCostMemo(QtyRecvTotal, FoundRows(RowCount).Item("UnitCost"), CostMemo, FoundRows(RowCount).Item("Purchase_InventoryUnits"))
                    UnitPriceTtl = UnitPriceTtl + (QtyRecvTotal * (FoundRows(RowCount).Item("UnitCost") / FoundRows(RowCount).Item("Purchase_InventoryUnits")))
                    InvQty = InvQty - QtyRecvTotal
                End If
            Loop

        End If
        ' Mode 3: the average cost per inventory unit across all purchase rows, times InvQty, with
        ' one memo entry per row.
        If CostCaculationMode = 3 Then
            Dim SortStr As String = "PoDate DESC"
            Dim SelectStr As String = "StockNum LIKE '" & StkNum & "'"
            Dim FoundRows() As DataRow = PurchaseCostDs.Tables("Purchase").Select(SelectStr, SortStr)
            If FoundRows.GetUpperBound(0) > -1 Then
                ReDim ItmREvQtyArray(FoundRows.GetUpperBound(0))
                Dim QtyAvThisRow As Integer = 0
                Dim UnitPrice As Single = 0
                Dim rowIndx As Integer = -1
                For i = 0 To FoundRows.GetUpperBound(0)
                    rowIndx = rowIndx + 1
                    ReceivedUnitConv = FoundRows(i).Item("Purchase_InventoryUnits")
                    QtyRecvTotal = QtyRecvTotal + ((FoundRows(i).Item("QtyRecv1") + FoundRows(i).Item("QtyRecv2") + _
                                                FoundRows(i).Item("QtyRecv3")) * ReceivedUnitConv)
                    QtyAvThisRow = (FoundRows(i).Item("QtyRecv1") + FoundRows(i).Item("QtyRecv2") + _
                                        FoundRows(i).Item("QtyRecv3")) * ReceivedUnitConv
                    ' Here both the quantity and the price are already in inventory units, unlike
                    ' GetItemCost1's mode 3; for example 10 cases of 12 at 24 give 120 units at 2.
                    UnitPrice = FoundRows(i).Item("UnitCost") / ReceivedUnitConv
                    CostMemo = FormatCostMemo(QtyAvThisRow, UnitPrice, CostMemo, ReceivedUnitConv)
                    ItmREvQtyArray(rowIndx) = QtyAvThisRow * UnitPrice

                Next
                UnitPriceTtl = 0
                For i = 0 To rowIndx
                    UnitPriceTtl = UnitPriceTtl + (ItmREvQtyArray(i))
                Next
                Try
                    ' With nothing received every product in the array is 0, so UnitPriceTtl is 0
                    ' and the value returned is 0.
                    If QtyRecvTotal = 0 Then
                        RtrnCost = UnitPriceTtl * InvQty
                        GoTo exitfunc
                    End If
                    ' Example: 120 units at 2 plus 60 units at 3 give 420 / 180, about 2.33 per
                    ' unit, times InvQty.
                    RtrnCost = (UnitPriceTtl / QtyRecvTotal) * InvQty
                Catch ex As Exception
                    RtrnCost = 0
                End Try
                Return RtrnCost
            End If
            Return 0
        End If
' Reached from mode 3 with zero receipts, and when CostCaculationMode matches none of 0 to 3,
' where RtrnCost is still 0.
exitfunc:
        Return RtrnCost
    End Function
    ''' <summary>
    ''' Builds a dataset with the same schema as Ds holding one Purchase row per line of each row's
    ''' DateRecvMemo, so modes 1 and 2 can walk individual receipts instead of whole POs.
    ''' </summary>
    Private Function CreateReceiveDataset(ByVal foundRows() As DataRow, ByVal Ds As DataSet) As DataSet
        Dim RowX As DataRow
        Dim RcvArray(0, 1) As String
        ' Clone copies the tables and columns but no rows, so the result starts empty even though
        ' Ds holds data.
        Dim ReceiveDs As DataSet = Ds.Clone
        If foundRows.GetUpperBound(0) = -1 Then
            Return ReceiveDs
        End If
        Dim Rows As DataRowCollection = ReceiveDs.Tables("Purchase").Rows
        For i = 0 To foundRows.GetUpperBound(0)
            ' Rows for which CheckNull returns True for the memo contribute no receipts.
            If CheckNull(foundRows(i).Item("DateRecvMemo")) Then
                Continue For
            End If
            RcvArray = GetReceiveDetails(foundRows(i).Item("DateRecvMemo"))
            For Index As Integer = 0 To RcvArray.GetUpperBound(0)
                RowX = ReceiveDs.Tables("Purchase").NewRow
                RowX.Item("StockNum") = foundRows(i).Item("StockNum")
                Try
                    ' The memo's date text becomes PoDate; if it cannot be stored as the column's
                    ' type, the PO's own date is used.
                    RowX.Item("PoDate") = RcvArray(Index, 1)
                Catch ex As Exception
                    RowX.Item("PoDate") = foundRows(i).Item("PoDate")
                End Try
                Try
                    ' The receipt quantity goes into QtyRecv1 alone, with the other two quantity
                    ' columns zeroed, so the callers' three-column sums yield just this receipt.
                    RowX.Item("QtyRecv1") = CType(RcvArray(Index, 0), Integer)
                Catch ex As Exception
                    RowX.Item("QtyRecv1") = 0
                End Try
                RowX.Item("QtyRecv2") = 0
                RowX.Item("QtyRecv3") = 0
                RowX.Item("Purchase_InventoryUnits") = foundRows(i).Item("Purchase_InventoryUnits")
                RowX.Item("UnitCost") = foundRows(i).Item("UnitCost")
                RowX.Item("POCanceled") = foundRows(i).Item("POCanceled")
                RowX.Item("TotalCost") = foundRows(i).Item("TotalCost")

                Rows.Add(RowX)
            Next
        Next
        ' AcceptChanges marks the added rows as unchanged; the callers only Select from this
        ' dataset.
        ReceiveDs.AcceptChanges()
        Return ReceiveDs
    End Function
    ''' <summary>
    ''' Turns a receiving memo into a two-column array with one row per memo line: column 0 the
    ''' received quantity text, column 1 the date text.
    ''' </summary>
    Function GetReceiveDetails(ByVal ReceiveMemo As String) As Array
        ' The array keeps a row for every split piece, blank lines included, whose slots are left
        ' unset.
        Dim ReceiveMemoArray() As String = ReceiveMemo.Split(vbCrLf) ' this represent single lines
        ' the contents of each line are: QtyRecvd \t DateRecvd rec#  ex: "10	 09/03/07	rec#6"
        Dim DateRecvd() As String
        Dim RcvArray(0, 1) As String, j As Integer
        Dim Len1 As Integer = ReceiveMemoArray.GetUpperBound(0)
        ReDim RcvArray(Len1, 1)
        For j = 0 To Len1 'this loops for each line entry -- j represnts a row
            If Len(Trim(ReceiveMemoArray(j))) = 0 Then Continue For
            ' Each line is split on single spaces; piece 0 is taken as the quantity and piece 2 as
            ' the date. A line with fewer than three pieces throws after the quantity is stored,
            ' and the exception is swallowed, leaving only its date unset.
            DateRecvd = ReceiveMemoArray(j).Split(" ")
            Try
                RcvArray(j, 0) = DateRecvd(0)
                RcvArray(j, 1) = DateRecvd(2)
                Continue For
            Catch ex As Exception

            End Try

        Next
        Return RcvArray
    End Function
    ''' <summary>
    ''' Runs a Purchase query chosen by SearchWhat and returns it in a dataset whose Purchase table
    ''' is sorted by OrderStr, a DataView sort expression such as "PoDate DESC".
    ''' </summary>
    Public Function GetPurchaseInfoDateRange(ByVal StartDate As String, ByVal Enddate As String, ByVal OrderStr As String, ByVal SearchWhat As String, ByVal SupplierName As String) As DataSet
        Dim Da As New OleDbDataAdapter
        Dim Ds As New DataSet
        Dim Conn As New OleDbConnection(ConnectionString1)
        Dim Cmd As New OleDbCommand("Purchase", Conn)
        Cmd.Connection = Conn
        ' Parameters must be added in the same order as the ? marks, since OleDb fills them by
        ' position and ignores the names.
        Select Case SearchWhat
            Case "Date Range"

                Cmd.CommandText = "SELECT * FROM Purchase " & _
                                         " WHERE PoDate BETWEEN ? AND ?;"
                AddDateRangeParameters(Cmd, StartDate, Enddate)
            Case "Supplier Date Range"

                Cmd.CommandText = "SELECT * FROM Purchase " & _
                                         " WHERE PoDate BETWEEN ? AND ? AND SupplierName LIKE ?;"
                AddDateRangeParameters(Cmd, StartDate, Enddate)
                Cmd.Parameters.AddWithValue("@SupplierName", SupplierName)

            Case "ViewAll"

                Cmd.CommandText = "SELECT * FROM Purchase " & _
                                    " WHERE SupplierName LIKE ?;"
                Cmd.Parameters.AddWithValue("@SupplierName", SupplierName)
            Case "StockNumDateRange"

                Cmd.CommandText = "SELECT * FROM Purchase " & _
                                        " WHERE PoDate BETWEEN ? AND ? AND StockNum LIKE ?;"
                AddDateRangeParameters(Cmd, StartDate, Enddate)
                Cmd.Parameters.AddWithValue("@SupplierName", SupplierName)
        End Select
        Da.SelectCommand = Cmd
        Ds.Clear()
        Da.Fill(Ds, "Purchase")
        ' Sorting through a DataView and ToTable produces a new table with the rows physically in
        ' OrderStr order.
        Dim PurchaseView As DataView = Ds.Tables("Purchase").DefaultView
        PurchaseView.Sort = OrderStr
        Dim SortedTable As DataTable = PurchaseView.ToTable("Purchase")
        SortedTable.AcceptChanges()
        ' The unsorted table is removed first because a DataSet cannot hold two tables named
        ' Purchase.
        Ds.Tables.Remove("Purchase")
        Ds.Tables.Add(SortedTable)
        Return Ds
    End Function
    ''' <summary>
    ''' Adds the start and end dates as the first two positional parameters, matching BETWEEN ? AND
    ''' ?.
    ''' </summary>
    Private Sub AddDateRangeParameters(ByVal Cmd As OleDbCommand, ByVal StartDate As String, ByVal Enddate As String)
        ' Parsing with the invariant culture reads a slashed date as month/day/year regardless of
        ' the machine's settings; text that does not parse throws a FormatException.
        Cmd.Parameters.Add("@StartDate", OleDbType.Date).Value = Date.Parse(StartDate, CultureInfo.InvariantCulture)
        Cmd.Parameters.Add("@EndDate", OleDbType.Date).Value = Date.Parse(Enddate, CultureInfo.InvariantCulture)
    End Sub
End Class
End Namespace
