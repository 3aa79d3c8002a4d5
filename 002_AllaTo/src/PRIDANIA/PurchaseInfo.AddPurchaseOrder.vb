' Saves one new purchase order line, given as a positional array of strings, into the Purchase
' table, and returns the recalculated total of every non-canceled line on that PO. It first reads
' the existing lines for the PO number with SELECT *, which gives the table its column layout. It
' then builds the new row from fixed array positions and the GlobalS option flags, inserts it
' through a command builder, and re-reads the lines to add up their costs. The row is saved before
' the total is computed, so the new line is included. After that the same array feeds
' InventoryInfo.AddNewInventoryItemInfo and SecondSourceInfo.AddNewSource.
Imports Microsoft.VisualBasic.Compatibility
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Runtime.InteropServices

Namespace PRIDANIA
Partial Public Class PurchaseInfo


#Region " Purchase: Add PO Data - Manage Inventory "


    '*--------------------------------------------------------------------------------------------------
    '*	Procedure: 		Public Function AddNewPoInfo
    '*	Purpose:		Procedures adds new PO information to tblPurchase
    '*  Parameters:		Array of PO line values, receive and close flags, purchase and inventory units
    '*  Returns:        A single value which is the total amount of the purchase order
    '--------------------------------------------------------------------------------------------------
    Public Function AddNewPoInfo( _
       ByVal Infoary As Array, _
       ByVal OkToReceiveFlag As Boolean, _
       ByVal OktoCloseFlag As Boolean, _
       ByRef NumberOfLineItems As Integer, _
       ByVal PurchaseUnits As String, _
       ByVal InventoryUnits As String, _
       ByVal Purchase_InventoryUnits As Integer) _
       As Single
        Dim OleDbCmdBuild As OleDbCommandBuilder
        ' This stays False and is concatenated into both SELECT statements, so only lines that are
        ' not canceled are read.
        Dim OldValueOfCanceledFlag As Boolean = False
        Dim InventoryInfoItem As New InventoryInfo
        Dim SearchPO As String
        Dim OleDbConn As OleDbConnection
        Dim OleDbDataAdapt As OleDbDataAdapter
        Dim OleDbDs As DataSet
        Dim Rows As DataRowCollection
        Dim OleDbDataRow As DataRow
        Dim OleDbCmd As OleDbCommand
        Dim POTotalCost As Single
        Dim SecondSourceInfoItem As New SecondSourceInfo
        Dim Count4 As Integer
        Dim WarehouseInfoItem As New WareHouseInfo
        Dim WarehouseDS As DataSet
        Dim Count5 As Integer
        'Get names of all the warehouses
        WarehouseDS = WarehouseInfoItem.LoadWarehouseDataset()
        ' The warehouse dataset is loaded first because each warehouse adds its own UnitCost and
        ' Qty columns to the new row below.
        OleDbDataAdapt = New OleDbDataAdapter
        OleDbDs = New DataSet
        OleDbConn = New OleDbConnection(GlobalS.ConnectionString1)
        OleDbCmd = New OleDbCommand("Purchase", OleDbConn)
        OleDbCmd.Connection = OleDbConn
        ' Concatenating with "" turns a Nothing entry into an empty string. No wildcards are
        ' added, so LIKE matches the PO number as given.
        SearchPO = "" & Infoary(0)
        OleDbCmd.CommandText = _
           "SELECT *  FROM Purchase WHERE PONum LIKE ? AND POCanceled =  " & OldValueOfCanceledFlag & " ORDER BY StockNum ;"
        OleDbCmd.Parameters.Clear()
        ' OLE DB binds ? placeholders by position, so the parameter name is not used in the
        ' matching.
        OleDbCmd.Parameters.AddWithValue("PONum", SearchPO)
        OleDbDataAdapt.SelectCommand = OleDbCmd
        OleDbDs.Clear()
        ' Fill opens and closes the connection itself. The SELECT * gives the Purchase table the
        ' full column layout that NewRow and the command builder depend on.
        OleDbDataAdapt.Fill(OleDbDs, "Purchase")
        Rows = OleDbDs.Tables("Purchase").Rows
        '*   This is a new PO line so add a new row to the table
        OleDbDataRow = OleDbDs.Tables("Purchase").NewRow()
        '*  Add data to the create the new row
        If Len(Trim(Infoary(0))) > 0 Then
            ' Throughout, an entry that is blank or only spaces leaves its column unassigned in
            ' the new row rather than writing empty text.
            OleDbDataRow("PONum") = Infoary(0)
        End If
        If Len(Trim(Infoary(1))) > 0 Then
            OleDbDataRow("SupplierName") = Infoary(1)
        End If
        If Len(Trim(Infoary(2))) > 0 Then
            OleDbDataRow("PoDate") = Infoary(2)
        End If
        If Len(Trim(Infoary(3))) > 0 Then
            OleDbDataRow("StockNum") = Infoary(3)
        End If
        If Len(Trim(Infoary(4))) > 0 Then
            OleDbDataRow("ManfName") = Infoary(4)
        End If
        If Len(Trim(Infoary(5))) > 0 Then
            OleDbDataRow("PartDescription") = Infoary(5)
        End If
        If Len(Trim(Infoary(6))) > 0 Then
            OleDbDataRow("ManfPartNum") = Infoary(6)
        End If
        If Len(Trim(Infoary(7))) > 0 Then
            OleDbDataRow("PartDateCode") = Infoary(7)
        End If
        If Len(Trim(Infoary(8))) > 0 Then
            OleDbDataRow("BuyForWhich") = Infoary(8)
        End If
        If Len(Trim(Infoary(9))) > 0 Then
            OleDbDataRow("Weight") = Infoary(9)
        Else
            ' Weight is one of the few columns that gets 0 when its entry is blank.
            OleDbDataRow("Weight") = 0
        End If
        If Len(Trim(Infoary(10))) > 0 Then
            OleDbDataRow("Buyer") = Infoary(10)
        End If
        If Len(Trim(Infoary(11))) > 0 Then
            ' Numeric entries go through CInt or CSng, so non-numeric text throws an
            ' InvalidCastException and nothing is saved.
            OleDbDataRow("Qty") = CInt(Infoary(11))
        End If
        If Len(Trim(Infoary(12))) > 0 Then
            OleDbDataRow("UnitCost") = CSng(Infoary(12))
        End If
        If Len(Trim(Infoary(13))) > 0 Then
            OleDbDataRow("ShippingCost") = CSng(Infoary(13))
        End If
        If Len(Trim(Infoary(14))) > 0 Then
            OleDbDataRow("Comment") = Infoary(14)
        End If
        If Len(Trim(Infoary(15))) > 0 Then
            ' TotalCost is stored as supplied, not computed here from Qty and UnitCost. It is the
            ' value summed into the PO total below.
            OleDbDataRow("TotalCost") = CSng(Infoary(15))
        End If
        If Len(Trim(Infoary(16))) > 0 Then
            OleDbDataRow("VendorInternalPartNum") = Infoary(16)
        End If
        '*   Is it taxable?
        If GlobalS.UseSalesTaxFlag = 1 Then
            ' Taxable is True only when sales tax is enabled globally and entry 17 is exactly "1".
            ' Any other text, such as "Y", gives False.
            If Infoary(17) = "1" Then
                OleDbDataRow("Taxable") = True
            Else
                OleDbDataRow("Taxable") = False
            End If
        Else
            OleDbDataRow("Taxable") = False
        End If
        If Infoary(18) = "1" Then
            OleDbDataRow("SingleLotBid") = True
        Else
            OleDbDataRow("SingleLotBid") = False
        End If
        If OkToReceiveFlag = True Then
            '*  See if we are using ontime and receivedcomplete functionality
            If GlobalS.TrackSupplierFlag = 1 Then
                ' With supplier tracking on, OnTime and ReceivedComplete come from whether the two
                ' GlobalS memo strings equal "YES". Without tracking they default to True and
                ' False.
                If GlobalS.GlobalGetOpenPoLeadTimeMemo = "YES" Then
                    OleDbDataRow("OnTime") = True
                Else
                    OleDbDataRow("OnTime") = False
                End If
                If GlobalS.GlobalGetOpenPoQtyOnOrderMemo = "YES" Then
                    OleDbDataRow("ReceivedComplete") = True
                Else
                    OleDbDataRow("ReceivedComplete") = False
                End If
            Else
                OleDbDataRow("OnTime") = True
                OleDbDataRow("ReceivedComplete") = False
            End If
            If Len(Trim(Infoary(19))) > 0 Then
                ' The quantity received now always goes in the first receipt slot. For example,
                ' 1500 gives a memo of "1,500 Received " followed by today's date in
                ' ComputerDateFormat.
                OleDbDataRow("QtyRecv1") = CInt(Infoary(19))
                OleDbDataRow("DateRecv1") = Format(Now, GlobalS.ComputerDateFormat)
                OleDbDataRow("DateRecvMemo") = Format(CInt(Infoary(19)), "###,###,###,##0") + " Received " & Format(Now, GlobalS.ComputerDateFormat)
            End If
            OleDbDataRow("QtyRecv2") = 0
            OleDbDataRow("QtyRecv3") = 0
            ' A line can be closed on creation only when it is also being received.
            If OktoCloseFlag = True Then
                OleDbDataRow("LineItemClosed") = True
            Else
                OleDbDataRow("LineItemClosed") = False
            End If
        Else
            '* nothing received yet
            OleDbDataRow("QtyRecv1") = 0
            ' When nothing is received, ReceivedComplete is set True, unlike the untracked
            ' receiving case above, which sets it False.
            OleDbDataRow("QtyRecv2") = 0
            OleDbDataRow("QtyRecv3") = 0
            OleDbDataRow("LineItemClosed") = False
            OleDbDataRow("ReceivedComplete") = True
            OleDbDataRow("OnTime") = True
        End If
        '*  Add other data to the new row
        If GlobalS.IncludePOShippingInfo = 1 Then
            ' Entries 20 through 32 are read only when IncludePOShippingInfo is 1. Otherwise these
            ' columns stay unassigned.
            If Len(Trim(Infoary(20))) > 0 Then
                OleDbDataRow("Terms") = Infoary(20)
            End If
            If Len(Trim(Infoary(21))) > 0 Then
                OleDbDataRow("ShipVia") = Infoary(21)
            End If
            If Len(Trim(Infoary(22))) > 0 Then
                OleDbDataRow("FobPoint") = Infoary(22)
            End If
            If Len(Trim(Infoary(23))) > 0 Then
                OleDbDataRow("TrackingNum") = Infoary(23)
            End If
            If Len(Trim(Infoary(24))) > 0 Then
                OleDbDataRow("ShippingCompany") = Infoary(24)
            End If
            If Len(Trim(Infoary(25))) > 0 Then
                OleDbDataRow("Service") = Infoary(25)
            End If
            If Len(Trim(Infoary(26))) > 0 Then
                OleDbDataRow("CreditCardNum") = Infoary(26)
            End If
            If Len(Trim(Infoary(27))) > 0 Then
                OleDbDataRow("CreditCardExp") = Infoary(27)
            End If
            If Len(Trim(Infoary(28))) > 0 Then
                OleDbDataRow("CheckNum") = Infoary(28)
            End If
            If Len(Trim(Infoary(29))) > 0 Then
                OleDbDataRow("ShippingAccountNum") = Infoary(29)
            End If
            If Infoary(30) = "1" Then
                OleDbDataRow("ShipOnOurAccount") = True
            Else
                OleDbDataRow("ShipOnOurAccount") = False
            End If
            If Infoary(31) = "1" Then
                OleDbDataRow("DropShipItem") = True
                If Len(Trim(Infoary(32))) > 0 Then
                    ' The drop-ship address is kept only when entry 31 marks the line as
                    ' drop-shipped.
                    OleDbDataRow("DropShipAddress") = Infoary(32)
                End If
            Else
                OleDbDataRow("DropShipItem") = False
            End If
        End If
        If Len(Trim(Infoary(33))) > 0 Then
            ' CDate parses the ship date using the current culture's date rules.
            OleDbDataRow("DateShip") = CDate(Infoary(33))
        End If
        If Len(Trim(Infoary(34))) > 0 Then
            OleDbDataRow("LeadTime") = CInt(Infoary(34))
        End If
        If Len(Trim(Infoary(48))) > 0 Then
            OleDbDataRow("CostCode") = Infoary(48)
        End If
        If Len(Trim(Infoary(47))) > 0 Then
            OleDbDataRow("MarkedUpSellingPrice") = CSng(Infoary(47))
        Else
            OleDbDataRow("MarkedUpSellingPrice") = 0.0
        End If
        ' RetailDiscountSellingPrice always starts at 0.0 for a new line, whatever the array
        ' holds.
        OleDbDataRow("RetailDiscountSellingPrice") = 0.0
        '*   Add warehouse information
        '*  add info re every warehouse to existing row
        If WarehouseDS.Tables("WarehouseNames").Rows.Count > 0 Then
            ' The loop runs from 1, so Count5 - 1 is the warehouse row index. The column names are
            ' built by joining the warehouse number with "UnitCost" or "Qty". Purchase must have
            ' both columns for every listed warehouse, or Item throws. Each warehouse receives the
            ' line's unit cost, or 0 when that entry is blank, plus a quantity of 0.
            For Count5 = 1 To WarehouseDS.Tables("WarehouseNames").Rows.Count
                If Len(Trim(Infoary(12))) > 0 Then
                    OleDbDataRow.Item( _
                        WarehouseDS.Tables("WarehouseNames").Rows(Count5 - 1).Item("WareHouseNum") + "UnitCost") _
                        = CSng(Infoary(12))
                Else
                    OleDbDataRow.Item( _
                        WarehouseDS.Tables("WarehouseNames").Rows(Count5 - 1).Item("WareHouseNum") + "UnitCost") _
                        = 0
                End If
                OleDbDataRow.Item( _
                   WarehouseDS.Tables("WarehouseNames").Rows(Count5 - 1).Item("WareHouseNum") + "Qty") _
                   = 0
            Next Count5
        End If
        '*   Add additional PO line info if the user wants it
        If Len(Trim(Infoary(61))) > 0 Then
            ' Entries up to index 68 are read unconditionally, so the array must hold at least 69
            ' elements.
            OleDbDataRow("PurchaseTextField1") = Infoary(61)
        End If
        If Len(Trim(Infoary(62))) > 0 Then
            OleDbDataRow("PurchaseTextField2") = Infoary(62)
        End If
        If Len(Trim(Infoary(63))) > 0 Then
            OleDbDataRow("PurchaseTextField3") = Infoary(63)
        End If
        If Len(Trim(Infoary(64))) > 0 Then
            OleDbDataRow("PurchaseTextField4") = Infoary(64)
        End If
        '*   Add additional line item info if the user wants it
        If Len(Trim(Infoary(65))) > 0 Then
            OleDbDataRow("PurchaseLineTextField1") = Infoary(65)
        End If
        If Len(Trim(Infoary(66))) > 0 Then
            OleDbDataRow("PurchaseLineTextField2") = Infoary(66)
        End If
        If Len(Trim(Infoary(67))) > 0 Then
            OleDbDataRow("PurchaseLineTextField3") = Infoary(67)
        End If
        If Len(Trim(Infoary(68))) > 0 Then
            OleDbDataRow("PurchaseLineTextField4") = Infoary(68)
        End If
        OleDbDataRow("Purchase_InventoryUnits") = Purchase_InventoryUnits
        ' These flags start every new line as not exported, not canceled and with no shipping
        ' paid.
        OleDbDataRow("QBImportFlag") = 0
        OleDbDataRow("PoCanceled") = False
        OleDbDataRow("WePayShipping") = False
        OleDbDataRow("GPShippingPaid") = False
        ' Rows belongs to the table filled above, so the new row joins that table with the Added
        ' state.
        Rows.Add(OleDbDataRow)
        ' The builder derives the INSERT statement from the current SELECT * command, so it must
        ' be created before Update and before that command text is replaced.
        OleDbCmdBuild = New OleDbCommandBuilder(OleDbDataAdapt)
        ' Only rows in the Added state are written, so the existing lines loaded earlier are left
        ' untouched.
        OleDbDataAdapt.Update(OleDbDs, "Purchase")
        '*  Recalc entire PO and update the total cost in ALL line items
        '*  fetch all the line items for the current PO
        SearchPO = "" & Infoary(0)
        ' The re-query returns only the cost columns, now including the row just inserted. The
        ' ordering matches the first query.
        OleDbCmd.CommandText = _
           "SELECT TotalCost ," _
           + "ShippingCost , Ponum , StockNum  " _
           + "FROM Purchase WHERE Ponum LIKE ? AND POCanceled =  " & OldValueOfCanceledFlag & " ORDER BY StockNum ;"
        OleDbCmd.Parameters.Clear()
        OleDbCmd.Parameters.AddWithValue("PONum", SearchPO)
        OleDbDataAdapt.SelectCommand = OleDbCmd
        ' Clearing removes the earlier rows so the loop sums each line once.
        OleDbDs.Clear()
        OleDbDataAdapt.Fill(OleDbDs, "Purchase")
        POTotalCost = 0.0
        ' The ByRef count reports the number of non-canceled lines, including the new one.
        NumberOfLineItems = OleDbDs.Tables("Purchase").Rows.Count
        For Count4 = 0 To OleDbDs.Tables("Purchase").Rows.Count - 1
            '*   Get the addtional shipping cost charged on the 1st line item
            '*  add total of all the line item total values to calc PO total mCost
            If Count4 = 0 Then 'this is the first line item so add shipping cost first
                ' Shipping is added from the first line only, in StockNum order. For example, line
                ' A (shipping 5, total 100) and line B (shipping 7, total 50) give 5 + 100 + 50 =
                ' 155, and B's 7 is ignored.
                POTotalCost = POTotalCost + OleDbDs.Tables("Purchase").Rows(Count4).Item("ShippingCost") + OleDbDs.Tables("Purchase").Rows(Count4).Item("TotalCost")
            Else
                POTotalCost = POTotalCost + OleDbDs.Tables("Purchase").Rows(Count4).Item("TotalCost")
            End If
        Next Count4
        '*   Set return value of function in case the user wants to know total monetary value
        '*  of the purchase order
        AddNewPoInfo = POTotalCost
        ' DoEvents lets the form process pending messages between the slower database steps. In
        ' the inventory call that follows, entries 19 and 40 are converted unconditionally, so
        ' they must hold numbers even when nothing is received.
        Application.DoEvents()
        '*             Add the info to the inventory item table if the item does not exist
        InventoryInfoItem.AddNewInventoryItemInfo( _
           Infoary(3), _
           Infoary(6), _
           Infoary(4), _
           Infoary(5), _
           Infoary(8), _
           Infoary(7), _
           Infoary(43), _
           Infoary(44), _
           Infoary(45), _
           Infoary(34), _
           0.0, _
           CSng(Infoary(40)), _
           Infoary(35), _
           Infoary(36), _
           Infoary(37), _
           Infoary(38), _
           Infoary(39), _
           Infoary(41), _
           OkToReceiveFlag, _
           Infoary(18), _
           CInt(Infoary(19)), _
           Infoary(42), _
           Infoary(46), _
           PurchaseUnits, _
           InventoryUnits, _
           Purchase_InventoryUnits, _
           Infoary(49), _
           Infoary(50), _
           Infoary(51), _
           Infoary(52), _
           Infoary(53), _
           Infoary(54), _
           Infoary(55), _
           Infoary(56), _
           Infoary(57), _
           Infoary(58), _
           Infoary(59), _
           Infoary(60))
        Application.DoEvents()
        '*             Add second source data if necessary
        SecondSourceInfoItem.AddNewSource(Infoary(3), Infoary(6), Infoary(1), Infoary(16), CSng(Infoary(12)), "")
        Application.DoEvents()
        ' This returns the PO total assigned to the function name after the summing loop.
        Return AddNewPoInfo
    End Function
#End Region

End Class
End Namespace
