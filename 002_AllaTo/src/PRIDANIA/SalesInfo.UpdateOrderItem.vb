' Rewrites one sales order line and the fields shared by every line of the same order, then
' recomputes the order's totals and moves inventory. UpdateSo_InvInfo loads every Sales row of the
' old order number, copies order-wide values from Infoary onto each row and saves them. It then
' reloads the single edited line by AutoNumber, applies the line values and profit, and saves
' again. A third load by the new order number sums price, tax and gross profit for UpdateSOTotal
' and UpdateSOTotalGP. Each later query reads what the save before it wrote, so the steps must
' stay in this order.
Imports System.data.oledb
Imports VB = Microsoft.VisualBasic
Namespace PRIDANIA
Partial Public Class SalesInfo
    ''' <summary>
    ''' Infoary is positional: index 0 is the new order number, 6 the stock number, 13 the quantity,
    ''' 14 the unit price, and the other indexes map to the columns assigned below. OldPonum selects
    ''' the rows to rewrite. AutoNumber picks the one line to edit. OldStockNum and WarehouseNum
    ''' drive the inventory adjustment.
    ''' </summary>
    Public Sub UpdateSo_InvInfo(ByVal Infoary As Array, _
                                ByVal OldPonum As String, _
                                ByVal OldStockNum As String, _
                                ByVal OldManfPartNum As String, _
                                ByVal WarehouseNum As String, _
                                ByVal AutoNumber As Integer, _
                                ByVal SalesFooter As String)
        Dim TaxInfo As New SalesTaxInfo
        Dim SOInfoAdapter As New OleDbDataAdapter
        Dim SOInfoDs As New DataSet
        Dim SOinfosinfo As New SalesInfo
        Dim Purchaseinfosinfo As New PurchaseInfo
        Dim inventoryinfosinfo As New InventoryInfo
        ' Fill and Update open and close this connection themselves when it is closed, so it is
        ' never opened explicitly.
        Dim SOInfoConnection As OleDbConnection = New OleDbConnection(ConnectionString1)
        Dim SOInfoCommand As OleDbCommand = New OleDbCommand("Sales", SOInfoConnection)
        Dim SoCriteria As String
        Dim StockCriteria As String
        Dim OldQty As Integer
        'update sales based on old info
        Dim objPurchase As DataSet
        Dim ItemCost As Single
        Dim TotalItemCost As Single
        Dim TotalItemPrice As Single
        Dim TotalTax As Single
        Dim SalesTaxTotal As Single
        Dim TaxPercent As Single
        Dim IA As Integer
        Dim cartSetup As New ShoppingCartInfo
        Dim cartsetupds As DataSet

        SOInfoCommand.Connection = SOInfoConnection
        SoCriteria = OldPonum
        ' OLE DB binds "?" placeholders by position, so only the order of added parameters
        ' matters, not their names. LIKE matches the exact order number unless OldPonum itself
        ' holds wildcard characters.
        SOInfoCommand.CommandText = "SELECT * FROM Sales WHERE SalesOrderNum LIKE ? ORDER BY ItemNum ;"
        SOInfoCommand.Parameters.Clear()
        SOInfoCommand.Parameters.AddWithValue("SalesOrderNum", SoCriteria)
        SOInfoAdapter.SelectCommand = SOInfoCommand
        SOInfoDs.Clear()
        SOInfoAdapter.Fill(SOInfoDs, "Sales")
        ' With no rows for the old order number, nothing is saved, no totals are recomputed and
        ' inventory is untouched.
        If SOInfoDs.Tables("Sales").Rows.Count < 1 Then
            'fatal error
            Exit Sub
        Else
            ' ItemCost is taken once from the new stock number, before any row changes, and is
            ' used only for GrossItemProfit. Assembly purchase rows carry their cost in TotalCost.
            ' With no purchase record the cost is 0, so the whole line price counts as profit.
            objPurchase = Purchaseinfosinfo.GetPurchaseInfo(Infoary(6), "Stock #", "")
            If objPurchase.Tables("Purchase").Rows.Count > 0 Then
                'assemblies have slightly different itemcost structure
                If objPurchase.Tables("Purchase").Rows(0).Item("PONum") = "Assembly" Then
                    ItemCost = objPurchase.Tables("Purchase").Rows(0).Item("TotalCost")
                Else
                    ItemCost = Purchaseinfosinfo.GetItemCost(Infoary(6))
                End If
            Else
                ItemCost = 0
            End If

            ' Every line of the order gets the same header values, so all lines stay consistent. A
            ' new Infoary(0) renames the order on every line, which is why the later queries
            ' search by Infoary(0) rather than OldPonum.
            For IA = 0 To SOInfoDs.Tables("Sales").Rows.Count - 1
                SOInfoDs.Tables("Sales").Rows(IA).BeginEdit()
                If Len(Trim(Infoary(0))) > 0 Then SOInfoDs.Tables("Sales").Rows(IA)("SalesOrderNum") = Infoary(0)
                If Len(Trim(Infoary(1))) > 0 Then SOInfoDs.Tables("Sales").Rows(IA)("CustomerName") = Infoary(1)
                If Len(Trim(Infoary(2))) > 0 Then SOInfoDs.Tables("Sales").Rows(IA)("SoDate") = Infoary(2)
                If Len(Trim(Infoary(4))) > 0 Then SOInfoDs.Tables("Sales").Rows(IA)("CustomerOrderNum") = Infoary(4)
                If Len(Trim(Infoary(12))) > 0 Then SOInfoDs.Tables("Sales").Rows(IA)("SalesPerson") = Infoary(12)
                If Len(Trim(Infoary(16))) > 0 Then SOInfoDs.Tables("Sales").Rows(IA)("ShippingCost") = CSng(Infoary(16))
                If Len(Trim(Infoary(23))) > 0 Then SOInfoDs.Tables("Sales").Rows(IA)("Terms") = Infoary(23)
                If Len(Trim(Infoary(24))) > 0 Then SOInfoDs.Tables("Sales").Rows(IA)("FobPoint") = Infoary(24)
                If Len(Trim(Infoary(25))) > 0 Then
                    SOInfoDs.Tables("Sales").Rows(IA)("ShipVia") = Infoary(25)
                End If
                If Len(Trim(Infoary(26))) > 0 Then SOInfoDs.Tables("Sales").Rows(IA)("Service") = Infoary(26)
                If Len(Trim(Infoary(36))) > 0 Then SOInfoDs.Tables("Sales").Rows(IA)("CheckNum") = Infoary(36)
                If Len(Trim(Infoary(46))) > 0 Then SOInfoDs.Tables("Sales").Rows(IA)("Amendment") = Infoary(46)
                ' Unlike the other fields, the card number is written even when blank, but only
                ' when the terms value is exactly "Credit Card".
                If Infoary(23) = "Credit Card" Then
                    SOInfoDs.Tables("Sales").Rows(IA)("CreditCardNum") = Infoary(27)
                    If Len(Trim(Infoary(28))) > 0 Then SOInfoDs.Tables("Sales").Rows(IA)("CreditCardExp") = Infoary(28)
                End If
                If Len(Trim(Infoary(29))) > 0 Then
                    SOInfoDs.Tables("Sales").Rows(IA)("ShippingCompany") = Infoary(29)
                End If
                If Len(Trim(Infoary(30))) > 0 Then SOInfoDs.Tables("Sales").Rows(IA)("TrackingNum") = Infoary(30)
                If Len(Trim(Infoary(31))) > 0 Then
                    SOInfoDs.Tables("Sales").Rows(IA)("ShippingAccountNum") = Infoary(31)
                End If
                If Len(Trim(Infoary(32))) > 0 Then
                    ' Any non-blank value other than the exact text "True" stores False.
                    If Infoary(32) = "True" Then
                        SOInfoDs.Tables("Sales").Rows(IA)("ShipOnDifferentAccount") = True
                    Else
                        SOInfoDs.Tables("Sales").Rows(IA)("ShipOnDifferentAccount") = False
                    End If
                End If
                ' With the flag at 0, drop-ship settings are order-wide and written to every line
                ' here. With it at 1, they apply only to the edited line further down.
                If SalesShipToOtherLineItemFlag = 0 Then
                    If Len(Trim(Infoary(34))) > 0 Then
                        If Infoary(34) = "True" Then
                            SOInfoDs.Tables("Sales").Rows(IA)("DropShipItem") = True
                        Else
                            SOInfoDs.Tables("Sales").Rows(IA)("DropShipItem") = False
                        End If
                    End If
                    If Len(Trim(Infoary(35))) > 0 Then SOInfoDs.Tables("Sales").Rows(IA)("DropShipAddress") = Infoary(35)
                End If

                If SalesOrderAutoItemNum = 1 Then
                    SOInfoDs.Tables("Sales").Rows(IA)("ItemNum") = IA + 1
                End If
                If WebShoppingCartFlag = 1 Then
                    If Len(Trim(Infoary(39))) > 0 Then SOInfoDs.Tables("Sales").Rows(IA)("AccountNumber") = Infoary(39)
                End If
                SOInfoDs.Tables("Sales").Rows(IA).EndEdit()
            Next

            ' The command builder derives the UPDATE statement from the SELECT, which needs a key
            ' column in the result. It must exist on the adapter before Update is called.
            Dim SoTotalCB As OleDbCommandBuilder = New OleDbCommandBuilder(SOInfoAdapter)
            SOInfoAdapter.Update(SOInfoDs, "Sales")

            'now get the modified line
            SoCriteria = Infoary(0)
            StockCriteria = "'" & OldStockNum & "'"
            SOInfoCommand.CommandText = "SELECT * FROM Sales WHERE AutoNumber = " & AutoNumber & " ORDER BY AutoNumber ;"
            ' The earlier order-number parameter is removed because this query text has no
            ' placeholder.
            SOInfoCommand.Parameters.Clear()
            SOInfoAdapter.SelectCommand = SOInfoCommand
            ' Clear empties the rows but keeps the table, so after Fill only the edited line is
            ' present as Rows(0).
            SOInfoDs.Clear()
            SOInfoAdapter.Fill(SOInfoDs, "Sales")
            If SOInfoDs.Tables("Sales").Rows.Count > 0 Then
                ' The stored quantity is read before Qty is overwritten, so the inventory step can
                ' apply the difference.
                OldQty = SOInfoDs.Tables("Sales").Rows(0).Item("Qty")

                SOInfoDs.Tables("Sales").Rows(0).BeginEdit()
                ' A non-blank value replaces the stored one. A blank value clears a stored value
                ' that CheckNull reports as not null. ManfPartNum and StockNum, in contrast, keep
                ' their stored value when blank.
                If Len(Trim(Infoary(3))) > 0 Then
                    SOInfoDs.Tables("Sales").Rows(0)("CustomerInternalPartNum") = Infoary(3)
                ElseIf CheckNull(SOInfoDs.Tables("Sales").Rows(0)("CustomerInternalPartNum")) = False Then
                    SOInfoDs.Tables("Sales").Rows(0)("CustomerInternalPartNum") = Nothing
                End If

                If Len(Trim(Infoary(5))) > 0 Then
                    SOInfoDs.Tables("Sales").Rows(0)("ManfPartNum") = Infoary(5)
                End If
                If Len(Trim(Infoary(6))) > 0 Then
                    SOInfoDs.Tables("Sales").Rows(0)("StockNum") = Infoary(6)
                End If

                If Len(Trim(Infoary(7))) > 0 Then
                    SOInfoDs.Tables("Sales").Rows(0)("PartDescription") = Infoary(7)
                ElseIf CheckNull(SOInfoDs.Tables("Sales").Rows(0)("PartDescription")) = False Then
                    SOInfoDs.Tables("Sales").Rows(0)("PartDescription") = Nothing
                End If


                If Len(Trim(Infoary(33))) > 0 Then
                    SOInfoDs.Tables("Sales").Rows(0)("Comment") = Infoary(33)
                ElseIf CheckNull(SOInfoDs.Tables("Sales").Rows(0)("Comment")) = False Then
                    SOInfoDs.Tables("Sales").Rows(0)("Comment") = Nothing
                End If

                If SalesShipToOtherLineItemFlag = 1 Then
                    If Len(Trim(Infoary(34))) > 0 Then
                        If Infoary(34) = "True" Then
                            SOInfoDs.Tables("Sales").Rows(0)("DropShipItem") = True
                        Else
                            SOInfoDs.Tables("Sales").Rows(0)("DropShipItem") = False
                        End If
                    End If
                    If Len(Trim(Infoary(35))) > 0 Then SOInfoDs.Tables("Sales").Rows(0)("DropShipAddress") = Infoary(35)
                End If

                ' CInt, CSng and CDate throw on non-numeric or non-date text, which stops the
                ' method after the header save has already been written.
                If Len(Trim(Infoary(13))) > 0 Then SOInfoDs.Tables("Sales").Rows(0)("Qty") = CInt(Infoary(13))
                If Len(Trim(Infoary(14))) > 0 Then SOInfoDs.Tables("Sales").Rows(0)("UnitPrice") = CSng(Infoary(14))

                If Len(Trim(Infoary(15))) > 0 Then SOInfoDs.Tables("Sales").Rows(0)("TotalPrice") = CSng(Infoary(15))
                If Len(Trim(Infoary(19))) > 0 Then SOInfoDs.Tables("Sales").Rows(0)("DateShip") = CDate(Infoary(19))
                If Len(Trim(Infoary(45))) > 0 Then SOInfoDs.Tables("Sales").Rows(0)("DateDue") = CDate(Infoary(45))
                ' This runs even when index 13 or 14 is blank, so both must always hold numbers.
                ' Example: Qty 4, unit price 10, ItemCost 6 gives 40 - 24 = 16.
                SOInfoDs.Tables("Sales").Rows(0)("GrossItemProfit") = CInt(Infoary(13)) * CSng(Infoary(14)) - ItemCost * CInt(Infoary(13))
                ' Always written: a blank or any text other than "True" stores False.
                If Infoary(20) = "True" Then
                    SOInfoDs.Tables("Sales").Rows(0)("WePayShipping") = True
                Else
                    SOInfoDs.Tables("Sales").Rows(0)("WePayShipping") = False
                End If
                If Len(Trim(Infoary(37))) > 0 Then
                    If Infoary(37) = "True" Then
                        SOInfoDs.Tables("Sales").Rows(0)("Taxable") = True
                    Else
                        SOInfoDs.Tables("Sales").Rows(0)("Taxable") = False
                    End If
                End If

                ' Serial numbers are appended to the stored text, not replaced: stored "A1" plus
                ' "B2" becomes "A1B2".
                If Len(Trim(Infoary(38))) > 0 Then SOInfoDs.Tables("Sales").Rows(0)("SerialNumber") = SOInfoDs.Tables("Sales").Rows(0)("SerialNumber") + Infoary(38)
                If Len(Trim(Infoary(42))) > 0 Then
                    SOInfoDs.Tables("Sales").Rows(0)("BatchCode") = Infoary(42)
                End If
                If Len(Trim(Infoary(43))) > 0 Then SOInfoDs.Tables("Sales").Rows(0)("RevNum") = Infoary(43)

                If SalesOrderAutoItemNum = 0 Then
                    SOInfoDs.Tables("Sales").Rows(0)("ItemNum") = CInt(Infoary(44))
                End If
                ' A line already flagged with any non-zero value is set to 2. A zero flag stays
                ' zero.
                If SOInfoDs.Tables("Sales").Rows(0)("QBImportFlag") <> 0 Then SOInfoDs.Tables("Sales").Rows(0)("QBImportFlag") = 2

                SOInfoDs.Tables("Sales").Rows(0).EndEdit()
                Dim SOTotalsTotalCB As OleDbCommandBuilder = New OleDbCommandBuilder(SOInfoAdapter)
                SOInfoAdapter.Update(SOInfoDs, "Sales")
            End If

            ' All lines are reloaded under the possibly new order number, so the totals see both
            ' saves.
            SoCriteria = Infoary(0)
            SOInfoCommand.CommandText = "SELECT * FROM Sales WHERE SalesOrderNum LIKE ? ORDER BY ItemNum ;"
            SOInfoCommand.Parameters.Clear()
            SOInfoCommand.Parameters.AddWithValue("SalesOrderNum", SoCriteria)
            SOInfoAdapter.SelectCommand = SOInfoCommand
            SOInfoDs.Clear()
            SOInfoAdapter.Fill(SOInfoDs, "Sales")
            TotalItemPrice = 0
            TotalItemCost = 0
            TotalTax = 0
            SalesTaxTotal = 0


            For IA = 0 To SOInfoDs.Tables("Sales").Rows.Count - 1
                ' Tax is reset for each line, so only lines marked Taxable add tax to the sums.
                TotalTax = 0

                If SOInfoDs.Tables("Sales").Rows(IA).Item("Taxable") = True Then
                    ' The rate comes from the customer on the first row, which every line shares
                    ' after the header update.
                    TaxPercent = TaxInfo.GetCustomerSalesTaxPercent(SOInfoDs.Tables("Sales").Rows(0)("CustomerName"))
                    If WebShoppingCartFlag = 1 Then
                        'check tax status
                        cartsetupds = cartSetup.GetCartSetupInfo()
                        If cartsetupds.Tables("CartConfig").Rows.Count > 0 Then
                            If cartsetupds.Tables("CartConfig").Rows(0).Item("UseSalesTax") = True Then
                                ' The cart stores a whole percent, so 7.5 becomes 0.075. On a line
                                ' totalling 200 that gives 15 of tax.
                                TaxPercent = cartsetupds.Tables("CartConfig").Rows(0).Item("SalesTaxPercent") * 0.01
                            End If
                        End If
                    End If
                    TotalTax = SOInfoDs.Tables("Sales").Rows(IA).Item("TotalPrice") * TaxPercent
                    SalesTaxTotal = SalesTaxTotal + TotalTax
                End If

                ' Shipping is copied onto every line, so it is added to the order price only once,
                ' from the first row. TotalItemCost actually sums profit: price plus tax minus
                ' purchase cost. On the first row it also subtracts shipping when WePayShipping is
                ' set. Example: TotalPrice 100, tax 5, PurchaseUnitCost 20, Qty 3, shipping 10
                ' gives a price of 115 and a profit of 100 + 5 - (60 + 10) = 35.
                If IA = 0 Then
                    TotalItemPrice = TotalItemPrice + SOInfoDs.Tables("Sales").Rows(IA).Item("ShippingCost") + SOInfoDs.Tables("Sales").Rows(IA).Item("TotalPrice") + CSng(TotalTax)
                    If SOInfoDs.Tables("Sales").Rows(0).Item("WePayShipping") = True Then
                        TotalItemCost = TotalItemCost + SOInfoDs.Tables("Sales").Rows(IA).Item("TotalPrice") + CSng(TotalTax) - (SOInfoDs.Tables("Sales").Rows(IA).Item("PurchaseUnitCost") * SOInfoDs.Tables("Sales").Rows(IA).Item("Qty") + SOInfoDs.Tables("Sales").Rows(IA).Item("ShippingCost"))
                    Else
                        TotalItemCost = TotalItemCost + SOInfoDs.Tables("Sales").Rows(IA).Item("TotalPrice") + CSng(TotalTax) - (SOInfoDs.Tables("Sales").Rows(IA).Item("PurchaseUnitCost") * SOInfoDs.Tables("Sales").Rows(IA).Item("Qty"))
                    End If
                Else
                    TotalItemPrice = TotalItemPrice + SOInfoDs.Tables("Sales").Rows(IA).Item("TotalPrice") + CSng(TotalTax)
                    TotalItemCost = TotalItemCost + SOInfoDs.Tables("Sales").Rows(IA).Item("TotalPrice") + CSng(TotalTax) - (SOInfoDs.Tables("Sales").Rows(IA).Item("PurchaseUnitCost") * SOInfoDs.Tables("Sales").Rows(IA).Item("Qty"))
                End If
            Next IA

            ' The reloaded row count is passed as the order's line count, together with the summed
            ' tax.
            SOinfosinfo.UpdateSOTotal(Infoary(0), TotalItemPrice, SOInfoDs.Tables("Sales").Rows.Count, SalesTaxTotal, SalesFooter)
            SOinfosinfo.UpdateSOTotalGP(Infoary(0), TotalItemCost, SOInfoDs.Tables("Sales").Rows.Count)

            ' Stock moves by the new quantity minus the old one, e.g. 5 to 8 takes 3 more. It
            ' applies to the stock number in Infoary(6). If the stock number changed, the old item
            ' gets its old quantity back and the new item takes the whole new quantity. If the
            ' edited row was not found, OldQty is 0 and the whole new quantity counts.
            If WebShoppingCartFlag = 0 And SalesOrderDecreaseInvQty = 1 Then
                If Len(Trim(Infoary(6))) > 0 And Infoary(6) <> OldStockNum Then
                    inventoryinfosinfo.AdjustInventoryQty(OldStockNum, -OldQty, WarehouseNum)
                    inventoryinfosinfo.AdjustInventoryQty(Infoary(6), CInt(Infoary(13)), WarehouseNum)
                Else
                    inventoryinfosinfo.AdjustInventoryQty(Infoary(6), CInt(Infoary(13)) - OldQty, WarehouseNum)
                End If
            End If

        End If

    End Sub


End Class
End Namespace
