' Resets, locks and colours the controls of the sales order form. ClearTxt blanks the order's
' fields and lists, and sets numeric fields to zero text formatted by
' GlobalS.UnitCostDecimalPlaces. DisableTxt makes text boxes read-only and disables combo boxes,
' check boxes and the footer button. SetupTextBoxColors reads each control's current ReadOnly or
' Enabled flag and paints its background from it, so it only gives the right result after those
' flags have been set. GlobalS.SalesOrderAutoItemNum decides in all three methods whether
' ItemNumTxt is touched at all.
Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Partial Friend Class InvSalesOrderFrm
    Inherits System.Windows.Forms.Form

    'clear text items.
    Public Sub ClearTxt()
        ' When SalesOrderAutoItemNum is nonzero, ItemNumTxt keeps its text; the same flag guards
        ' ItemNumTxt in DisableTxt and SetupTextBoxColors.
        If GlobalS.SalesOrderAutoItemNum = 0 Then ItemNumTxt.Text = ""
        SalesFooterRTxt.Text = ""
        AccountNumLbl.Text = ""
        BatchCodeTxt.Text = ""
        BilltoDifferentAccountChk.CheckState = System.Windows.Forms.CheckState.Unchecked
        ShippingAccountNumTxt.Text = ""
        CheckNumTxt.Text = ""
        TextLbl1.Text = ""
        CustomerInternalStockNumTxt.Text = ""
        WePayShippingChk.CheckState = System.Windows.Forms.CheckState.Unchecked
        CreditCardNumTxt.Text = ""
        CreditCardExpTxt.Text = ""
        DropShipChk.CheckState = System.Windows.Forms.CheckState.Unchecked
        ShipToRTxt.Text = ""
        FobPointCmb.Text = ""
        ShippingCompanyTxt.Text = ""
        ShippingCompanyTxt.Text = ""
        TermsCmb.Text = ""
        ServiceCmb.Text = ""
        ShipViaCmb.Text = ""
        ' Items.Clear removes the list entries themselves, not just the selection, so the sales
        ' order and stock number lists must be refilled before anything can be picked from them
        ' again.
        SalesOrderLst.Items.Clear()
        SalesOrderTxt.Text = ""
        CustomerOrderTxt.Text = ""
        AmendmentTxt.Text = ""
        DateTxt.Text = ""
        StockNumLst.Items.Clear()
        StockNumTxt.Text = ""
        PartDescriptionLbl.Text = ""
        CommentsRTxt.Text = ""
        ManfPartNumTxt.Text = ""
        ' Quantity and the money fields are given zero text rather than being left empty.
        QtyTxt.Text = "0"
        ' The unit price placeholder follows the configured number of decimal places, for example
        ' 3 gives "0.000". For any value other than 2, 3 or 4, none of the three assignments runs
        ' and UnitPriceTxt keeps its previous text. Totals and shipping stay at two places
        ' whatever the setting.
        If GlobalS.UnitCostDecimalPlaces = 2 Then UnitPriceTxt.Text = "0.00"
        If GlobalS.UnitCostDecimalPlaces = 3 Then UnitPriceTxt.Text = "0.000"
        If GlobalS.UnitCostDecimalPlaces = 4 Then UnitPriceTxt.Text = "0.0000"
        TotalPriceTxt.Text = "0.00"
        ShippingCostTxt.Text = "0.00"
        DateShipTxt.Text = ""
        DateDueTxt.Text = ""
        TrackingNumTxt.Text = ""
        TotalSalesCostLbl.Text = "0.00"
        ' The same decimal-places rule is applied to UnitCostLbl, so unit cost and unit price show
        ' the same precision.
        If GlobalS.UnitCostDecimalPlaces = 2 Then UnitCostLbl.Text = "0.00"
        If GlobalS.UnitCostDecimalPlaces = 3 Then UnitCostLbl.Text = "0.000"
        If GlobalS.UnitCostDecimalPlaces = 4 Then UnitCostLbl.Text = "0.0000"
        GrossItemProfitLbl.Text = "0.00"
        TotalGrossProfitlbl.Text = "0.00"
        NameLbl.Text = ""
        ItemIssuedLbl.Text = ""
        AllItemsIssuedLbl.Text = ""
    End Sub

    'Disables all the text boxes.
    Public Sub DisableTxt()
        ' ItemNumTxt is locked only when item numbers are not assigned automatically; otherwise
        ' its ReadOnly flag is left unchanged.
        If GlobalS.SalesOrderAutoItemNum = 0 Then ItemNumTxt.ReadOnly = True
        SalesFooterRTxt.ReadOnly = True
        GetDefaulfSalesFooterCmd.Enabled = False
        BatchCodeTxt.ReadOnly = True
        PartRevCmb.Enabled = False
        BilltoDifferentAccountChk.Enabled = False
        ShippingAccountNumTxt.ReadOnly = True
        CheckNumTxt.ReadOnly = True
        CustomerInternalStockNumTxt.ReadOnly = True
        WePayShippingChk.Enabled = False
        CreditCardNumTxt.ReadOnly = True
        CreditCardExpTxt.ReadOnly = True
        ShippingCompanyTxt.ReadOnly = True
        ServiceCmb.Enabled = False
        DropShipChk.Enabled = False
        ShipToRTxt.ReadOnly = True
        CustomerNameCmb.Enabled = False
        SalesOrderTxt.ReadOnly = True
        CustomerOrderTxt.ReadOnly = True
        AmendmentTxt.ReadOnly = True
        DateTxt.ReadOnly = True
        SalesPersonCmb.Enabled = False
        ServiceCmb.Enabled = False
        ShipViaCmb.Enabled = False
        FobPointCmb.Enabled = False
        TermsCmb.Enabled = False
        ManfPartNumTxt.ReadOnly = True
        StockNumTxt.ReadOnly = True
        CommentsRTxt.ReadOnly = True
        QtyTxt.ReadOnly = True
        UnitPriceTxt.ReadOnly = True
        TotalPriceTxt.ReadOnly = True
        ShippingCostTxt.ReadOnly = True
        DateShipTxt.ReadOnly = True
        DateDueTxt.ReadOnly = True
        TrackingNumTxt.ReadOnly = True
        ' TaxableChk is disabled only when UseSalesTaxFlag is 1; under any other value its Enabled
        ' state is left as it is.
        If GlobalS.UseSalesTaxFlag = 1 Then
            TaxableChk.Enabled = False
        End If
    End Sub

    'Used to set the default colors of the Text boxes.
    Public Sub SetupTextBoxColors()
        ' When item numbers are automatic, ItemNumTxt's colour is not changed here at all.
        If GlobalS.SalesOrderAutoItemNum = 0 Then
            If ItemNumTxt.ReadOnly = False Then
                ItemNumTxt.BackColor = Color.PaleGoldenrod
            Else
                ItemNumTxt.BackColor = SystemColors.Window
            End If
        End If
        ' For example, a BatchCodeTxt with ReadOnly = False is painted LightYellow, and once
        ' DisableTxt has run it returns to SystemColors.Window.
        If BatchCodeTxt.ReadOnly = False Then BatchCodeTxt.BackColor = Color.LightYellow Else BatchCodeTxt.BackColor = SystemColors.Window
        If ShippingAccountNumTxt.ReadOnly = False Then ShippingAccountNumTxt.BackColor = Color.LightYellow Else ShippingAccountNumTxt.BackColor = SystemColors.Window
        If CheckNumTxt.ReadOnly = False Then CheckNumTxt.BackColor = Color.LightYellow Else CheckNumTxt.BackColor = SystemColors.Window
        If CustomerInternalStockNumTxt.ReadOnly = False Then CustomerInternalStockNumTxt.BackColor = Color.LightYellow Else CustomerInternalStockNumTxt.BackColor = SystemColors.Window
        If CreditCardNumTxt.ReadOnly = False Then CreditCardNumTxt.BackColor = Color.PaleGoldenrod Else CreditCardNumTxt.BackColor = SystemColors.Window
        If ShippingCompanyTxt.ReadOnly = False Then ShippingCompanyTxt.BackColor = Color.LightYellow Else ShippingCompanyTxt.BackColor = SystemColors.Window
        ' Combo boxes are tested through Enabled rather than ReadOnly, because DisableTxt locks
        ' them through Enabled.
        If ServiceCmb.Enabled = True Then ServiceCmb.BackColor = Color.PaleGoldenrod Else ServiceCmb.BackColor = SystemColors.Window
        If ShipToRTxt.ReadOnly = False Then ShipToRTxt.BackColor = Color.LightYellow Else ShipToRTxt.BackColor = SystemColors.Window
        If CustomerNameCmb.Enabled = True Then CustomerNameCmb.BackColor = Color.PaleGoldenrod Else CustomerNameCmb.BackColor = SystemColors.Window
        If SalesOrderTxt.ReadOnly = False Then SalesOrderTxt.BackColor = Color.PaleGoldenrod Else SalesOrderTxt.BackColor = SystemColors.Window
        If CustomerOrderTxt.ReadOnly = False Then CustomerOrderTxt.BackColor = Color.PaleGoldenrod Else CustomerOrderTxt.BackColor = SystemColors.Window
        If AmendmentTxt.ReadOnly = False Then AmendmentTxt.BackColor = Color.LightYellow Else AmendmentTxt.BackColor = SystemColors.Window
        If DateTxt.ReadOnly = False Then DateTxt.BackColor = Color.PaleGoldenrod Else DateTxt.BackColor = SystemColors.Window
        If SalesPersonCmb.Enabled = True Then SalesPersonCmb.BackColor = Color.PaleGoldenrod Else SalesPersonCmb.BackColor = SystemColors.Window
        If ShipViaCmb.Enabled = True Then ShipViaCmb.BackColor = Color.PaleGoldenrod Else ShipViaCmb.BackColor = SystemColors.Window
        If FobPointCmb.Enabled = True Then FobPointCmb.BackColor = Color.PaleGoldenrod Else FobPointCmb.BackColor = SystemColors.Window
        If TermsCmb.Enabled = True Then TermsCmb.BackColor = Color.PaleGoldenrod Else TermsCmb.BackColor = SystemColors.Window
        If ManfPartNumTxt.ReadOnly = False Then ManfPartNumTxt.BackColor = Color.PaleGoldenrod Else ManfPartNumTxt.BackColor = SystemColors.Window
        If StockNumTxt.ReadOnly = False Then StockNumTxt.BackColor = Color.PaleGoldenrod Else StockNumTxt.BackColor = SystemColors.Window
        If CommentsRTxt.ReadOnly = False Then CommentsRTxt.BackColor = Color.LightYellow Else CommentsRTxt.BackColor = SystemColors.Window
        If QtyTxt.ReadOnly = False Then QtyTxt.BackColor = Color.PaleGoldenrod Else QtyTxt.BackColor = SystemColors.Window
        If UnitPriceTxt.ReadOnly = False Then UnitPriceTxt.BackColor = Color.PaleGoldenrod Else UnitPriceTxt.BackColor = SystemColors.Window
        If TotalPriceTxt.ReadOnly = False Then TotalPriceTxt.BackColor = Color.PaleGoldenrod Else TotalPriceTxt.BackColor = SystemColors.Window
        If ShippingCostTxt.ReadOnly = False Then ShippingCostTxt.BackColor = Color.LightYellow Else ShippingCostTxt.BackColor = SystemColors.Window
        If DateShipTxt.ReadOnly = False Then DateShipTxt.BackColor = Color.LightYellow Else DateShipTxt.BackColor = SystemColors.Window
        If DateDueTxt.ReadOnly = False Then DateDueTxt.BackColor = Color.PaleGoldenrod Else DateDueTxt.BackColor = SystemColors.Window
        If TrackingNumTxt.ReadOnly = False Then TrackingNumTxt.BackColor = Color.LightYellow Else TrackingNumTxt.BackColor = SystemColors.Window
        If SalesFooterRTxt.ReadOnly = False Then SalesFooterRTxt.BackColor = Color.LightYellow Else SalesFooterRTxt.BackColor = SystemColors.Window
    End Sub
End Class
