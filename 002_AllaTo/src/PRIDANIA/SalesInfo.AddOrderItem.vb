Imports System.Data
Imports System.Data.OleDb

Namespace PRIDANIA
Partial Public Class SalesInfo

#Region "Adds"

#Region "Add Sales Order Items"

    Public Sub AddSoInfo(ByVal Infoary As Array, ByVal Warehousenum As String, ByVal SalesFooter As String)


        Dim ds As DataSet
        Dim str As String
        Dim cn As OleDbConnection
        Dim da As OleDbDataAdapter
        Dim drSomething As DataRow
        Dim drHolder As DataRowCollection
        Dim cbSales As OleDbCommandBuilder
        Dim cbSales2 As OleDbCommandBuilder
        Dim Cm As OleDbCommand
        Dim SalesTaxInfo As New SalesTaxInfo
        Dim PurchaseUnitCost As Single
        Dim PurchaseRecord As DataSet


        da = New OleDbDataAdapter()
        ds = New DataSet()

        Dim myPurchaseInfo As New PurchaseInfo
        Dim myCartInfo As New ShoppingCartInfo
        Dim InventoryInfoN As New InventoryInfo

        cn = New OleDbConnection(ConnectionString1)

        Cm = New OleDbCommand("Sales", cn)
        PurchaseRecord = myPurchaseInfo.GetPurchaseInfo(Infoary(6), "Stock #", "")


        If (PurchaseRecord.Tables("Purchase").Rows(0).Item("PONum") = "Assembly") Then
            PurchaseUnitCost = PurchaseRecord.Tables("Purchase").Rows(0).Item("TotalCost")
        Else
            PurchaseUnitCost = myPurchaseInfo.GetItemCost(Infoary(6))

        End If

        Cm.Connection = cn
        str = CStr(Infoary(0))
        Cm.CommandText = "SELECT * FROM Sales WHERE SalesOrderNum LIKE ? ORDER BY ItemNum ;"
        Cm.Parameters.Clear()
        Cm.Parameters.AddWithValue("SalesOrderNum", str)

        da.SelectCommand = Cm
        ds.Clear()
        da.Fill(ds, "Sales")

        drHolder = ds.Tables("Sales").Rows
        drSomething = ds.Tables("Sales").NewRow

        If Len(Trim(Infoary(0))) > 0 Then
            drSomething("SalesOrderNum") = Infoary(0)
        End If

        If Len(Trim(Infoary(1))) > 0 Then
            drSomething("CustomerName") = Infoary(1)
        End If

        If Len(Trim(Infoary(2))) > 0 Then
            drSomething("SODate") = Infoary(2)
        End If



        If Len(Trim(Infoary(3))) > 0 Then
            drSomething("CustomerInternalPartNum") = Infoary(3)
        End If

        If Len(Trim(Infoary(4))) > 0 Then
            drSomething("CustomerOrderNum") = Infoary(4)
        End If

        If Len(Trim(Infoary(5))) > 0 Then
            drSomething("ManfPartNum") = Infoary(5)
        End If

        If Len(Trim(Infoary(6))) > 0 Then
            drSomething("StockNum") = Infoary(6)
        End If

        If Len(Trim(Infoary(7))) > 0 Then
            drSomething("PartDescription") = Infoary(7)
        End If

        If Len(Trim(Infoary(12))) > 0 Then
            drSomething("SalesPerson") = Infoary(12)
        End If

        If Len(Trim(Infoary(13))) > 0 Then
            drSomething("Qty") = CInt(Infoary(13))
        End If

        If Len(Trim(Infoary(14))) > 0 Then
            drSomething("UnitPrice") = CSng(Infoary(14))
        End If

        If Len(Trim(Infoary(15))) > 0 Then
            drSomething("TotalPrice") = CSng(Infoary(15))
        End If

        If Len(Trim(Infoary(16))) > 0 Then
            drSomething("ShippingCost") = CSng(Infoary(16))
        End If

        If Len(Trim(Infoary(19))) > 0 Then
            drSomething("DateShip") = CDate(Infoary(19))
        End If

        If Len(Trim(Infoary(45))) > 0 Then
            drSomething("DateDue") = CDate(Infoary(45))
        End If


        If Len(Trim(Infoary(46))) > 0 Then
            drSomething("Amendment") = Infoary(46)
        End If

        If Len(Trim(Infoary(20))) > 0 Then

            If Infoary(20) = "True" Then
                drSomething("WePayShipping") = True
            Else
                drSomething("WePayShipping") = False
            End If
        Else
            drSomething("WePayShipping") = False
        End If

        drSomething("PurchaseUnitCost") = PurchaseUnitCost


        If Len(Trim(Infoary(23))) > 0 Then
            drSomething("Terms") = Infoary(23)
        End If

        If Len(Trim(Infoary(24))) > 0 Then
            drSomething("FobPoint") = Infoary(24)
        End If

        If Len(Trim(Infoary(25))) > 0 Then
            drSomething("ShipVia") = Infoary(25)
        End If

        If Len(Trim(Infoary(26))) > 0 Then
            drSomething("Service") = Infoary(26)
        End If

        drSomething("GrossItemProfit") = (CInt(Infoary(13)) * CSng(Infoary(14))) - PurchaseUnitCost * CInt(Infoary(13))

        If Infoary(23) = "COD Company Check" Or Infoary(23) = "COD Cashiers Check" Then
            If Len(Trim(Infoary(36))) > 0 Then
                drSomething("CheckNum") = Infoary(36)
            End If
        End If

        If Infoary(23) = "Credit Card" Then
            If Len(Trim(Infoary(27))) > 0 Then
                drSomething("CreditCardNum") = Infoary(27)
            End If


            If Len(Trim(Infoary(28))) > 0 Then
                drSomething("CreditCardExp") = Infoary(28)
            End If
        End If

        If Len(Trim(Infoary(29))) > 0 Then
            drSomething("ShippingCompany") = Infoary(29)
        End If

        If Len(Trim(Infoary(30))) > 0 Then
            drSomething("TrackingNum") = Infoary(30)
        End If

        If Len(Trim(Infoary(31))) > 0 Then
            drSomething("ShippingAccountNum") = Infoary(31)
        End If

        If Len(Trim(Infoary(32))) > 0 Then
            If Infoary(32) = "True" Then
                drSomething("ShipOnDifferentAccount") = True
            Else
                drSomething("ShipOnDifferentAccount") = False
            End If
        Else
            drSomething("ShipOnDifferentAccount") = False

        End If

        If Len(Trim(Infoary(33))) > 0 Then
            drSomething("Comment") = Infoary(33)
        End If

        If Len(Trim(Infoary(34))) > 0 Then
            If Infoary(34) = "True" Then
                drSomething("DropShipItem") = True
            Else
                drSomething("DropShipItem") = False
            End If
        Else
            drSomething("DropShipItem") = False

        End If

        If Len(Trim(Infoary(35))) > 0 Then
            drSomething("DropShipAddress") = Infoary(35)
        End If


        If Len(Trim(Infoary(37))) > 0 Then
            If Infoary(37) = "True" Then
                drSomething("Taxable") = True
            Else
                drSomething("Taxable") = False
            End If

        Else
            drSomething("Taxable") = False


        End If

        If Len(Trim(Infoary(38))) > 0 Then
            drSomething("SerialNumber") = Infoary(38)
        End If

        If Len(Trim(Infoary(39))) > 0 Then
            drSomething("AccountNumber") = Infoary(39)
        End If

        If Len(Trim(Infoary(40))) > 0 Then
            drSomething("EmailAddr") = Infoary(40)
        End If

        If Len(Trim(Infoary(41))) > 0 Then
            drSomething("PartDateCode") = Infoary(41)
        End If

        If Len(Trim(Infoary(42))) > 0 Then
            drSomething("BatchCode") = Infoary(42)
        End If

        If Len(Trim(Infoary(43))) > 0 Then
            drSomething("RevNum") = Infoary(43)
        End If

        drSomething("ItemIssued") = 0
        drSomething("QtyIssued") = 0
        drSomething("QBImportFlag") = 0


        If SalesOrderAutoItemNum = 1 Then
            drSomething("ItemNum") = 0
        Else
            drSomething("ItemNum") = CInt(Infoary(44))
        End If

        drSomething("SalesOrderCanceled") = False


        drHolder.Add(drSomething)


        cbSales = New OleDbCommandBuilder(da)

        da.Update(ds, "Sales")

        str = CStr(Infoary(0))

        Cm.CommandText = "SELECT * FROM Sales WHERE SalesOrderNum LIKE ? ORDER BY ItemNum ;"
        Cm.Parameters.Clear()
        Cm.Parameters.AddWithValue("SalesOrderNum", str)


        da.SelectCommand = Cm
        ds.Clear()
        da.Fill(ds, "Sales")

        Dim TotalValue As Single = 0
        Dim TotalGP As Single = 0
        Dim AdjustedSalesTax As Single = 0
        Dim SalesTax As Single = 0
        Dim SalesTaxPercent As Single
        Dim Cart As DataSet

        Dim x As Integer
        For x = 0 To ds.Tables("Sales").Rows.Count - 1
            ' Reset per row so a non-taxable row adds no tax.
            AdjustedSalesTax = 0

            If ds.Tables("Sales").Rows(x).Item("Taxable") = True Then
                SalesTaxPercent = SalesTaxInfo.GetCustomerSalesTaxPercent(ds.Tables("Sales").Rows(0).Item("CustomerName"))

                If GlobalS.WebShoppingCartFlag = 1 Then
                    Cart = myCartInfo.GetCartSetupInfo
                    If Cart.Tables("CartConfig").Rows.Count > 0 Then
                        If Cart.Tables("CartConfig").Rows(0).Item("UseSalesTax") = True Then
                            SalesTaxPercent = Cart.Tables("CartConfig").Rows(0).Item("SalesTaxPercent") * 0.01
                        End If
                    End If
                End If
                AdjustedSalesTax = ds.Tables("Sales").Rows(x).Item("TotalPrice") * SalesTaxPercent
                SalesTax = SalesTax + AdjustedSalesTax
            End If

            If x = 0 Then
                TotalValue = TotalValue + ds.Tables("Sales").Rows(x).Item("ShippingCost") + ds.Tables("Sales").Rows(x).Item("TotalPrice") + AdjustedSalesTax
                If ds.Tables("Sales").Rows(0).Item("WePayShipping") = True Then
                    TotalGP = TotalGP + ds.Tables("Sales").Rows(x).Item("TotalPrice") + AdjustedSalesTax - (ds.Tables("Sales").Rows(x).Item("PurchaseUnitCost") * ds.Tables("Sales").Rows(x).Item("Qty") + ds.Tables("Sales").Rows(x).Item("ShippingCost"))

                Else
                    TotalGP = TotalGP + ds.Tables("Sales").Rows(x).Item("TotalPrice") + AdjustedSalesTax - (ds.Tables("Sales").Rows(x).Item("PurchaseUnitCost") * ds.Tables("Sales").Rows(x).Item("Qty"))


                End If
            Else
                TotalValue = TotalValue + ds.Tables("Sales").Rows(x).Item("TotalPrice") + AdjustedSalesTax
                TotalGP = TotalGP + ds.Tables("Sales").Rows(x).Item("TotalPrice") + AdjustedSalesTax - (ds.Tables("Sales").Rows(x).Item("PurchaseUnitCost") * ds.Tables("Sales").Rows(x).Item("Qty"))
            End If

            If SalesOrderAutoItemNum = 1 Then
                ds.Tables("Sales").Rows(x).BeginEdit()
                ds.Tables("Sales").Rows(x).Item("ItemNum") = x + 1
                ds.Tables("Sales").Rows(x).EndEdit()

            End If


        Next

        cbSales2 = New OleDbCommandBuilder(da)
        da.Update(ds, "Sales")

        UpdateSOTotal(Infoary(0), TotalValue, ds.Tables("Sales").Rows.Count, SalesTax, SalesFooter)

        If GlobalS.WebShoppingCartFlag = 0 And GlobalS.SalesOrderDecreaseInvQty = 1 Then

            InventoryInfoN.AdjustInventoryQty(Infoary(6), Infoary(13), Warehousenum)
        End If

        UpdateSOTotalGP(Infoary(0), TotalGP, ds.Tables("Sales").Rows.Count)


    End Sub

#End Region

#End Region

End Class
End Namespace
