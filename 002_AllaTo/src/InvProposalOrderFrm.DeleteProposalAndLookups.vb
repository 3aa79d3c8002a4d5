' Handles three jobs on the proposal order form: deleting a whole proposal order, rebuilding the
' shipping-service list when the carrier changes, and filling the stock, cost and price fields for
' the entered stock number. Deletion reads the order's line items by SoNum, deletes each one by
' order and stock number, then removes the order's last-item record and resets the form.
' LoadServiceCmb is driven only by ShipViaCmb's text and switches the visibility of the service,
' tracking and shipping-company controls. DisplayPurchaseInfo combines inventory, purchase,
' proposal and sales lookups and also sets TmpPurchaseDateShip and TmpPurchaseShippingCost for
' other form code to use.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class InvProposalOrderFrm
	Inherits System.Windows.Forms.Form
	
	Private Sub DeleteSalesOrderCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DeleteSalesOrderCmd.Click

        Dim response As Microsoft.VisualBasic.MsgBoxResult
        Dim InvoDs As DataSet
        Dim CustomerInfo As VIC.CustomerInfo
        Dim InventoryInfo As New VIC.InventoryInfo
        Dim ProposalInfo As New VIC.ProposalInfo
        Dim StkNum As String
        Dim J As Integer
        Dim SerialInfo As New VIC.SerialNumberInfo

        ' Nothing is prompted or deleted unless an order number is both shown and non-blank.
        If SalesOrderTxt.Visible = False Then Exit Sub
        If Len(Trim(SalesOrderTxt.Text)) = 0 Then Exit Sub

        ' The response is set only for LanguageFlag 0 or 1. Any other flag leaves it at its
        ' default, which is not Yes, so the Else branch exits without deleting.
        If LanguageFlag = 0 Then
            response = MsgBox(("Are you sure you want to Delete the Complete Proposal Order"), MsgBoxStyle.YesNo, "Confirm Delete of Proposal Order # " & SalesOrderTxt.Text)
        End If
        If LanguageFlag = 1 Then
            response = MsgBox(("¿Está seguro de que desea Eliminar Complete la Orden de Propuesta "), MsgBoxStyle.YesNo, "Confirmar supresión de Propuesta  Orden #" & SalesOrderTxt.Text)
        End If

        If response = MsgBoxResult.Yes Then

            ' The line items are read into a DataSet before any delete runs, so deleting rows in
            ' the store does not change the rows this loop walks. An order with no lines skips the
            ' loop and still reaches the last-item delete.
            InvoDs = ProposalInfo.GetProposalInfo(SalesOrderTxt.Text, "SoNum", "")
            ' J counts from 1, so the row index is J - 1. For three rows, rows 0, 1 and 2 are
            ' read.
            For J = 1 To InvoDs.Tables("Proposal").Rows.Count
                StkNum = InvoDs.Tables("Proposal").Rows(J - 1).Item("StockNum")
                ProposalInfo.DeleteProposalInfo(SalesOrderTxt.Text, StkNum)
            Next J

            ' Runs after every line item is gone, so the order's last-item record is removed only
            ' once its lines have been processed.
            ProposalInfo.DeleteProposalLastItemInfo(SalesOrderTxt.Text)

            ' Clears the form first, then also blanks EnterTxt and hides SearchLst. This leaves no
            ' search result pointing at the deleted order.
            Call ClearForm()

            EnterTxt.Text = ""
            SearchLst.Visible = False

        Else
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Each carrier has its own independent If rather than ElseIf, so at most one block matches a
    ''' given text. A carrier not listed here matches nothing and leaves every control and list as
    ''' it was.
    ''' </summary>
    Public Sub LoadServiceCmb()

        ' Unlike the blocks below, this one compares the text without Trim.
        If ShipViaCmb.Text = "Fedex" Then
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Clear()
            ServiceCmb.Items.Add("Ground")
            ServiceCmb.Items.Add("Same Day")
            ServiceCmb.Items.Add("First Overnight")
            ServiceCmb.Items.Add("Priority Overnight")
            ServiceCmb.Items.Add("Standard Overnight")
            ServiceCmb.Items.Add("2 Day")
            ServiceCmb.Items.Add("Express Saver")
            ServiceCmb.Items.Add("Freight Services")
            ServiceCmb.Items.Add("International 1st")
            ServiceCmb.Items.Add("International Priority")
            ServiceCmb.Items.Add("International Priority Freight")
            ServiceCmb.Items.Add("International Economy")
            ServiceCmb.Items.Add("International Economy Freight")
            ServiceCmb.Visible = True
            TrackingNumTxt.Visible = True

        End If

        If Trim(ShipViaCmb.Text) = "UPS" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("Next Day Air - Early")
            ServiceCmb.Items.Add("Next Day Air")
            ServiceCmb.Items.Add("Next Day Air Saver")
            ServiceCmb.Items.Add("2nd Day Air - AM")
            ServiceCmb.Items.Add("2nd Day Air")
            ServiceCmb.Items.Add("3 Day Select")
            ServiceCmb.Items.Add("Ground")
            ServiceCmb.Items.Add("100 Weight")
            ServiceCmb.Items.Add("Worldwide Express Plus")
            ServiceCmb.Items.Add("Worldwide Express")
            ServiceCmb.Items.Add("Worldwide Economy")
            ServiceCmb.Visible = True
            TrackingNumTxt.Visible = True
        End If

        ' Truck is one of the cases that shows the shipping-company label and box. It does not
        ' blank ShippingCompanyTxt, so a company typed earlier is kept.
        If Trim(ShipViaCmb.Text) = "Truck" Then
            ShippingCompanyLbl.Visible = True
            ShippingCompanyTxt.Visible = True
            ServiceCmb.Items.Clear()
            ServiceCmb.Items.Add("Overnight")
            ServiceCmb.Items.Add("Same Day")
            ServiceCmb.Items.Add("Pre Pay and Add")
            ServiceCmb.Items.Add("2 Day")
            ServiceCmb.Items.Add("3 Day")
            ServiceCmb.Items.Add("3-5 Day")
            ServiceCmb.Items.Add("5-7 Day")
            ServiceCmb.Visible = True
            TrackingNumTxt.Visible = True
        End If

        ' Hides the service, tracking and company controls but leaves ServiceCmb's old items and
        ' ShippingCompanyTxt's text in place.
        If Trim(ShipViaCmb.Text) = "Pick-up" Or Trim(ShipViaCmb.Text) = "Drop-off" Then
            TrackingNumTxt.Visible = False
            ServiceCmb.Visible = False
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False


        End If


        If Trim(ShipViaCmb.Text) = "DHL" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("Same Day")
            ServiceCmb.Items.Add("Next Day")
            ServiceCmb.Items.Add("2 Day")

            ServiceCmb.Visible = True

            TrackingNumTxt.Visible = True


        End If
        If Trim(ShipViaCmb.Text) = "Other" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("First Class Post")
            ServiceCmb.Items.Add("Special Delivery")
            ServiceCmb.Items.Add("Recorded Delivery")
            ServiceCmb.Items.Add("Consolidated Air Freight")
            ServiceCmb.Items.Add("Sea Freight")
            ServiceCmb.Items.Add("Next Day")
            ServiceCmb.Items.Add("2 Day")
            ServiceCmb.Items.Add("Before 12")
            ServiceCmb.Items.Add("Before 10")
            ServiceCmb.Items.Add("Before  9")
            ServiceCmb.Items.Add("Pre Pay and Add")
            ServiceCmb.Visible = True
            TrackingNumTxt.Visible = True
        End If
        ' Replaces the list with a single blank entry and hides the combo, so no leftover service
        ' stays selectable.
        If Trim(ShipViaCmb.Text) = "WILL CALL" Then
            ServiceCmb.Items.Clear()
            ServiceCmb.Items.Add("")
            ServiceCmb.Visible = False
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            TrackingNumTxt.Visible = False
            ShippingCompanyTxt.Text = ""
        End If


        If Trim(ShipViaCmb.Text) = "Best Way" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("Standard")
            ServiceCmb.Visible = True
            TrackingNumTxt.Visible = True
        End If
        If Trim(ShipViaCmb.Text) = "Unishippers" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("Standard")
            ServiceCmb.Visible = True
            TrackingNumTxt.Visible = True
        End If
        If Trim(ShipViaCmb.Text) = "Bax Global" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("Freight")
            ServiceCmb.Visible = True
            TrackingNumTxt.Visible = True

        End If
        If Trim(ShipViaCmb.Text) = "Cntrl Transport" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("Freight")
            ServiceCmb.Visible = True
            TrackingNumTxt.Visible = True
        End If
        If Trim(ShipViaCmb.Text) = "Roadway Express" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("Freight")
            ServiceCmb.Visible = True
            TrackingNumTxt.Visible = True
        End If

    End Sub

    Private Sub DisplayPurchaseInfo()

        Dim QtyOnHand As Single
        Dim ItemUnitPrice As Single
        Dim InventoryInfo As New VIC.InventoryInfo
        Dim ProposalInfo As New VIC.ProposalInfo
        Dim PurchaseInfo As New VIC.PurchaseInfo
        Dim CustomerInfo As VIC.CustomerInfo
        Dim SalesInfo As New VIC.SalesInfo
        Dim InvoDs As DataSet
        Dim PurchDs As DataSet
        Dim SingleUnitPrice As Single

        ' Returns early while the form is still initializing, when no stock number is entered, or
        ' while DoNotExecFlag is set, so the lookups below never run on those events.
        If DefInstance.IsInitializing = True Then Exit Sub
        If Len(Trim(StockNumTxt.Text)) = 0 Then Exit Sub

        If DoNotExecFlag Then Exit Sub

        'Display Qty In Stock
        InvoDs = InventoryInfo.GetInfo(StockNumTxt.Text)
        If InvoDs.Tables("Inventory").Rows.Count > 0 Then
            ' With multiple warehouses, the column name is built from the selected warehouse. For
            ' example, a WarehouseCmb text of Main reads the column MainQtyInStock.
            If MultiWarehouseFlag = 1 Then
                WarehouseCmb.Visible = True
                WarehouseLbl.Visible = True
                ' The format has no decimal places, so a quantity of 1234.6 shows as 1,235.
                QtyInStkLbl.Text = Format(InvoDs.Tables("Inventory").Rows(0).Item(WarehouseCmb.Text & "QtyInStock"), "###,###,###0")
            Else
                QtyInStkLbl.Text = Format(InvoDs.Tables("Inventory").Rows(0).Item("QtyInStock"), "###,###,###0")
            End If

            ' Val reads the formatted text and stops at the first comma, but the sign survives.
            ' For example, "-1,234" gives -1, which is still below zero.
            If Val(QtyInStkLbl.Text) < 0.0# Then
                ' In OLE colour order &HFF& is red, so negative stock shows in red and all other
                ' stock in black.
                QtyInStkLbl.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF&)
            Else
                QtyInStkLbl.ForeColor = System.Drawing.ColorTranslator.FromOle(&H0&)
            End If
            QtyInStkLbl.Visible = True
        Else
            QtyInStkLbl.Visible = False
        End If

        'Display Unit Cost
        PurchDs = PurchaseInfo.GetLastPurchaseInfo(StockNumTxt.Text)
        If PurchDs.Tables("Purchase").Rows.Count > 0 Then
            ' When the last purchase is an Assembly, the label shows that record's TotalCost and
            ' the caption changes to include labour. Otherwise the cost comes from GetItemCost and
            ' the plain caption is restored.
            If PurchDs.Tables("Purchase").Rows(0).Item("PONum") = "Assembly" Then
                ' Only 2, 3 or 4 decimal places are handled. Any other setting leaves UnitCostLbl
                ' with its previous text.
                If UnitCostDecimalPlaces = 2 Then
                    UnitCostLbl.Text = Format(PurchDs.Tables("Purchase").Rows(0).Item("TotalCost"), "##,###,##0.00")
                End If
                If UnitCostDecimalPlaces = 3 Then
                    UnitCostLbl.Text = Format(PurchDs.Tables("Purchase").Rows(0).Item("TotalCost"), "##,###,##0.000")
                End If
                If UnitCostDecimalPlaces = 4 Then
                    UnitCostLbl.Text = Format(PurchDs.Tables("Purchase").Rows(0).Item("TotalCost"), "##,###,##0.0000")
                End If
                Label27.Text = "Unit Cost W/Labor"
            Else
                If UnitCostDecimalPlaces = 2 Then
                    UnitCostLbl.Text = Format(PurchaseInfo.GetItemCost(StockNumTxt.Text), "##,###,##0.00")
                End If
                If UnitCostDecimalPlaces = 3 Then
                    UnitCostLbl.Text = Format(PurchaseInfo.GetItemCost(StockNumTxt.Text), "##,###,##0.000")
                End If
                If UnitCostDecimalPlaces = 4 Then
                    UnitCostLbl.Text = Format(PurchaseInfo.GetItemCost(StockNumTxt.Text), "##,###,##0.0000")
                End If
                Label27.Text = "Unit Cost"
            End If
            ' Both values come from row 0, the record returned by GetLastPurchaseInfo. When there
            ' is no purchase, the date falls back to now and the shipping cost to zero.
            TmpPurchaseDateShip = Format(PurchDs.Tables("Purchase").Rows(0).Item("DateShip"), ComputerDateFormat)
            TmpPurchaseShippingCost = PurchDs.Tables("Purchase").Rows(0).Item("ShippingCost")
        Else
            ' With no purchase history, the cost shows as zero padded to the configured number of
            ' decimals.
            If UnitCostDecimalPlaces = 2 Then
                UnitCostLbl.Text = "0.00"
            End If
            If UnitCostDecimalPlaces = 3 Then
                UnitCostLbl.Text = "0.000"
            End If
            If UnitCostDecimalPlaces = 4 Then
                UnitCostLbl.Text = "0.0000"
            End If
            TmpPurchaseDateShip = Format(Now, ComputerDateFormat)
            TmpPurchaseShippingCost = 0.0#
        End If


        ' The price source is chosen by settings. With retail sell price enabled, logging 0 uses
        ' the inventory sell price and logging 1 uses the last marked-up price. Without it, the
        ' last proposal price is used, falling back to the last sales cost when that is zero.
        If IncludeRetailSellPrice = 1 Then
            ' If RequisitionSellPriceLogging is neither 0 nor 1, neither line runs, and
            ' SingleUnitPrice stays at zero.
            If RequisitionSellPriceLogging = 0 Then SingleUnitPrice = InventoryInfo.GetSellPrice(StockNumTxt.Text)
            If RequisitionSellPriceLogging = 1 Then SingleUnitPrice = PurchaseInfo.GetLastMarkedUpSellPrice(StockNumTxt.Text)
        Else
            SingleUnitPrice = ProposalInfo.GetLastUnitPrice(StockNumTxt.Text)
            If SingleUnitPrice = 0.0# Then SingleUnitPrice = SalesInfo.GetLastSalesCost(StockNumTxt.Text)
        End If
        If UnitCostDecimalPlaces = 2 Then
            UnitPriceTxt.Text = Format(SingleUnitPrice, "##,###,##0.00")
        End If
        If UnitCostDecimalPlaces = 3 Then
            UnitPriceTxt.Text = Format(SingleUnitPrice, "##,###,##0.000")
        End If
        If UnitCostDecimalPlaces = 4 Then
            UnitPriceTxt.Text = Format(SingleUnitPrice, "##,###,##0.0000")
        End If
        ' Only a zero price resets the total, and it always uses two decimals whatever
        ' UnitCostDecimalPlaces is. A non-zero price leaves TotalPriceTxt for other code to
        ' compute.
        If SingleUnitPrice = 0.0# Then TotalPriceTxt.Text = "0.00"


    End Sub

End Class
