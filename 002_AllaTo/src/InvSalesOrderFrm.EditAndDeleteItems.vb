#Region "Imports"
Imports System.Web.UI.Page
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
#End Region
Partial Friend Class InvSalesOrderFrm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Serial numbers are released before DeleteSoInfo because they are read from this line's sales
    ''' record, which the delete removes.
    ''' </summary>
    Private Sub DelCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DelCmd.Click
        Dim Response As MsgBoxResult
        Dim Inv As New VIC.InventoryInfo
        Dim SI As New VIC.SalesInfo
        Dim SN As New VIC.SerialNumberInfo
        Dim TSalesDS As DataSet
        Dim Serialized As Boolean
        Dim SerialNumber As String = ""
        Dim TempSN As String
        Dim arrLocation() As String
        Dim intN As Integer
        '-----Check for valid data
        If SalesOrderOpt.Checked = True Or CustomerNumOpt.Checked = True Or PartNameOpt.Checked = True Or SalesPersonOpt.Checked = True Then
            ' Which list must hold a selection depends on the search mode. A blank selection exits
            ' without a message.
            If Len(Trim(StockNumLst.Text)) = 0 Then
                Exit Sub
            End If
        End If

        If CustomerNameOpt.Checked = True Or StockNumOpt.Checked = True Or ManfNumOpt.Checked = True Then
            If Len(Trim(SalesOrderLst.Text)) = 0 Then
                Exit Sub
            End If
        End If


        '-----Now let the user know they are deleting a line item.  Get confirmation.
        If PaidInFullChk.Checked = True Then
            If LanguageFlag = 0 Then
                MsgBox("This Sales Order has been Paid in Full With Invoice # " & InvoiceNumTxt.Text, MsgBoxStyle.Critical, "Cannot Delete Line Items")
            End If
            If LanguageFlag = 1 Then
                MsgBox("Esta Orden de venta ha sido pagada en Full Con Factura #" & InvoiceNumTxt.Text, MsgBoxStyle.Critical, "No se puede eliminar partidas")
            End If
            Exit Sub
        Else
            If LanguageFlag = 0 Then
                ' DefaultButton2 makes No the default, so pressing Enter does not delete.
                Response = MsgBox("Are You Sure", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "OK TO DELETE " & StockNumLst.Text)
            End If
            If LanguageFlag = 1 Then
                Response = MsgBox("¿Estás seguro", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Confirmar Eliminar " & StockNumLst.Text)
            End If
        End If


        ' Only an explicit Yes proceeds. With a LanguageFlag other than 0 or 1 no box is shown,
        ' Response keeps its default, and nothing is deleted.
        If Response = MsgBoxResult.Yes Then 'User chose Yes.

            '----- Check if item is Serialized, if so, mark assigned serial number as not yet issued
            Serialized = Inv.GetSerializedStatus(StockNumLst.Text)
            If Serialized = True Then
                TSalesDS = SI.GetSalesInfo(SalesOrderTxt.Text, "StockNumSO", StockNumLst.Text)
                If TSalesDS.Tables("Sales").Rows.Count > 0 Then
                    ' Only the first matching sales row is read for serial numbers.
                    If CheckNull(TSalesDS.Tables("Sales").Rows(0).Item("SerialNumber")) = False Then
                        SerialNumber = TSalesDS.Tables("Sales").Rows(0).Item("SerialNumber")
                    End If
                    'need to loop through the serial numbers (these can be in format of 1:2:3)
                    'and mark each serial number as not sold since we are deleting this from the salesinfo
                    Try
                        ' "1:2:3" yields "1", "2" and "3". Each part is trimmed, so "1 : 2" yields
                        ' "1" and "2".
                        arrLocation = SerialNumber.Split(CChar(":"))
                        For intN = 0 To arrLocation.GetUpperBound(0)
                            TempSN = Trim(arrLocation(intN))
                            SN.MarkAsNOTIssued(StockNumLst.Text, TempSN)
                        Next intN
                    Catch ex As Exception
                    End Try
                End If
            End If

            SI.DeleteSoInfo(SalesOrderTxt.Text, StockNumLst.Text, SalesFooterRTxt.Text)
            'adjust the quantity in stock, we always base inventory quantity on the master field,
            ' NOT the serialized field even if the item is serialized.
            If SalesOrderDecreaseInvQty = 1 Then
                ' A quantity of 5 passes -5 for the user's warehouse. CInt raises on blank or
                ' non-numeric text and rounds "2.5" to 2.
                Inv.AdjustInventoryQty(StockNumLst.Text, -CInt(QtyTxt.Text), CurrentUserWarehouse)
            End If

            'CHECK IF SO# IS EMPTY
            TSalesDS = SI.GetSalesInfo(SalesOrderTxt.Text, "SoNum", "")
            If TSalesDS.Tables("sales").Rows.Count > 0 Then
                'ROWS WERE PASSED BACK SO ITEMS ARE STILL ON FILE
                GetAndDispSONumScreen(SalesOrderTxt.Text)
            Else
                'NOTHING WAS PASSED BACK SO THIS WAS THE LAST ITEM ON FILE AND WE NEED TO DELETE IT
                SI.DeleteSalesLastItemInfo(SalesOrderTxt.Text)
                ClearForm()
                EnterTxt.Text = ""
                SearchLst.Visible = False
            End If
        End If


    End Sub
    Private Sub DropShipChk_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DropShipChk.CheckStateChanged
        ' Events raised while the form is still initializing are ignored.
        If Me.DefInstance.IsInitializing Then Exit Sub
        ' The ship-to address shows only when the box is checked and a new order or edit is open,
        ' judged by the buttons leaving their idle captions.
        If DropShipChk.CheckState = System.Windows.Forms.CheckState.Checked And (NewCmd.Text <> "New" Or EditCmd.Text <> "Edit Line Item") Then
            ShipToRTxt.Visible = True
            ShipToLbl.Visible = True
            ShipToRTxt.ReadOnly = False
        Else
            ShipToRTxt.Visible = False
            ShipToLbl.Visible = False
        End If
    End Sub
    Private Sub EditCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EditCmd.Click
        Dim Inv As New VIC.InventoryInfo
        Dim FoundInList As Boolean
        Dim Response As MsgBoxResult
        Dim PurchasesDS As DataSet
        Dim PI As New VIC.PurchaseInfo
        Dim SI As New VIC.SalesInfo
        Dim ItemCost As Single
        Dim RevInfoDS As System.Data.DataSet
        Dim ADS As New VIC.AssemblyInfo
        Dim AS_Rev As String
        Dim i As Integer
        '-----Check for valid data
        If Me.StockNumLst.SelectedIndex = -1 Then Exit Sub
        If SalesOrderOpt.Checked = True Or CustomerNumOpt.Checked = True Or PartNameOpt.Checked = True Or SalesPersonOpt.Checked = True Then
            If Len(Trim(StockNumLst.Text)) = 0 Then
                Exit Sub
            End If
        End If

        If CustomerNameOpt.Checked = True Or StockNumOpt.Checked = True Or ManfNumOpt.Checked = True Then
            If Len(Trim(SalesOrderLst.Text)) = 0 Then
                Exit Sub
            End If
        End If


        '-----Now let the user know they are editing a line item.  Get confirmation.
        If PaidInFullChk.Checked = True Then
            If LanguageFlag = 0 Then
                Response = MsgBox("This Sales Order has been Paid in Full With Invoice # " & InvoiceNumTxt.Text, MsgBoxStyle.Critical, "Cannot Edit Line Items")
            End If
            If LanguageFlag = 1 Then
                Response = MsgBox("Esta Orden de venta ha sido pagada en Full Con Factura #" & InvoiceNumTxt.Text, MsgBoxStyle.Critical, "No se puede editar partidas")
            End If
            Exit Sub
        End If


        ' The text area of the command button acts like a switch, so test it and act accordingly.
        Select Case EditCmd.Text
            ' The button caption is the only record of whether an edit is open, in either
            ' language. Changing these captions without changing the Case values breaks the
            ' toggle.
            Case "Edit Line Item", "Editar Tema"
                'Now change the command button to show current status
                If LanguageFlag = 0 Then
                    EditCmd.Text = "Done"
                End If
                If LanguageFlag = 1 Then
                    EditCmd.Text = "Completo"
                End If
                '-----disable Command buttons so we cannot add, edit or delete while editing
                NewCmd.Enabled = False
                AddCmd.Enabled = False
                DelCmd.Enabled = False
                ProcessShipmentCmd.Enabled = False

                AddEditInvoiceNumCmd.Enabled = False
                ApplyTemplateCmd.Enabled = False
                DeleteSalesOrderCmd.Enabled = False
                PrintSOCmd.Enabled = False
                PrintSOShippingQtyCmd.Enabled = False
                SearchLst.Enabled = False
                SearchByFrame.Enabled = False

                ShowForm()
                SalesOrderLst.Visible = False
                ' Hiding the lists keeps the selection, and so the row index used at save, fixed
                ' while editing.
                StockNumLst.Visible = False

                '----save text for later comparison (if things HAVE changed when We are done)
                EnableTxt()
                ' This snapshot is taken once at the start of the edit, before the user can type.
                ' Trimmed values let later comparisons ignore surrounding spaces.
                TmpCustomerNameCmb = Trim(CustomerNameCmb.Text)
                TmpBatchCode = Trim(BatchCodeTxt.Text)
                TmpSalesOrderTxt = Trim(SalesOrderTxt.Text)
                TmpCustomerOrderTxt = Trim(CustomerOrderTxt.Text)
                TmpAmendmentTxt = Trim(AmendmentTxt.Text)
                TmpDateTxt = Trim(DateTxt.Text)
                TmpSalesPersonCmb = Trim(SalesPersonCmb.Text)
                TmpTermsCmb = Trim(TermsCmb.Text)
                TmpShipViaCmb = Trim(ShipViaCmb.Text)
                TmpServiceCmb = Trim(ServiceCmb.Text)
                TmpShippingCostTxt = Trim(ShippingCostTxt.Text)
                TmpFobPointCmb = Trim(FobPointCmb.Text)
                TmpDateShipTxt = Trim(DateShipTxt.Text)
                TmpDateDueTxt = Trim(DateDueTxt.Text)
                TmpTrackingNumTxt = Trim(TrackingNumTxt.Text)
                TmpShippingCompanyTxt = Trim(ShippingCompanyTxt.Text)
                TmpQtyTxt = Trim(QtyTxt.Text)
                TmpCreditCardNumTxt = Trim(CreditCardNumTxt.Text)
                TmpCreditCardExpTxt = Trim(CreditCardExpTxt.Text)
                TmpLineItemTotalCost = Trim(TotalPriceTxt.Text)
                TmpShippingCost = Trim(ShippingCostTxt.Text)
                TmpCheckNumTxt = Trim(CheckNumTxt.Text)
                TmpShippingAccountNumTxt = Trim(ShippingAccountNumTxt.Text)
                TmpBilltoDifferentAccountChk = BilltoDifferentAccountChk.CheckState
                TmpDropShipChk = DropShipChk.CheckState
                TmpCustomerInternalStockNumTxt = Trim(CustomerInternalStockNumTxt.Text)
                TmpWePayShippingChk = WePayShippingChk.CheckState
                ' This holds the quantity as it was before the edit.
                OldSalesQty = Trim(QtyTxt.Text)
                TmpTaxable = TaxableChk.CheckState
                ' These two are kept untrimmed because they are passed as keys when the line is
                ' saved.
                TmpManfPartNum = Me.ManfPartNumTxt.Text
                TmpStockNum = Me.StockNumTxt.Text
                ''----Get back quantity in stock for this item
                RevInfoDS = Inv.GetInfo(StockNumTxt.Text)
                If RevInfoDS.Tables("Inventory").Rows.Count > 0 Then
                    If MultiWarehouseFlag = 1 Then
                        Me.WarehouseCmb.Visible = True
                        Me.WarehouseLbl.Visible = True
                        ' The stock column is named by warehouse: a warehouse "Main" reads
                        ' "MainQtyInStock". A name with no matching column makes the row lookup
                        ' raise.
                        QtyInStkLbl.Text = Format(RevInfoDS.Tables("Inventory").Rows(0).Item(WarehouseCmb.Text & "QtyInStock"), "###,###,###0")
                    Else
                        QtyInStkLbl.Text = Format(RevInfoDS.Tables("Inventory").Rows(0).Item("QtyInStock"), "###,###,###0")
                    End If
                    ''---Turn to red if negative
                    If Val(QtyInStkLbl.Text) < 0 Then
                        QtyInStkLbl.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF)
                    Else
                        QtyInStkLbl.ForeColor = System.Drawing.ColorTranslator.FromOle(&H0)
                    End If
                    QtyInStkLbl.Visible = True
                End If
                ''----Get back latest purchase order # and date for this item
                PurchasesDS = PI.GetLastPurchaseInfo(StockNumTxt.Text)
                If PurchasesDS.Tables("Purchase").Rows.Count > 0 Then
                    ' A last purchase whose PO number is "Assembly" relabels the cost to include
                    ' labor.
                    If PurchasesDS.Tables("Purchase").Rows(0).Item("PONum") = "Assembly" Then
                        If UnitCostDecimalPlaces = 2 Then
                            Format(PurchasesDS.Tables("Purchase").Rows(0).Item("TotalCost"), "##,###,##0.00")
                        End If
                        If UnitCostDecimalPlaces = 3 Then
                            Format(PurchasesDS.Tables("Purchase").Rows(0).Item("TotalCost"), "##,###,##0.000")
                        End If
                        If UnitCostDecimalPlaces = 4 Then
                            Format(PurchasesDS.Tables("Purchase").Rows(0).Item("TotalCost"), "##,###,##0.0000")
                        End If
                        Me.Label27.Text = "Unit Cost W/Labor"
                    Else
                        'USE StockNumTxt to search for purchase orders, need to save cost for later comparison 
                        'to see if costs have changed and if we need to add a record to the PO or not.
                        If UnitCostDecimalPlaces = 2 Then
                            ' Only 2, 3 or 4 decimal places are formatted; any other setting
                            ' leaves the label as it was. With 3 places, 1234.5 shows as
                            ' "1,234.500".
                            UnitCostLbl.Text = VB6.Format(PI.GetItemCost(StockNumTxt.Text), "##,###,##0.00")
                        End If
                        If UnitCostDecimalPlaces = 3 Then
                            UnitCostLbl.Text = VB6.Format(PI.GetItemCost(StockNumTxt.Text), "##,###,##0.000")
                        End If
                        If UnitCostDecimalPlaces = 4 Then
                            UnitCostLbl.Text = VB6.Format(PI.GetItemCost(StockNumTxt.Text), "##,###,##0.0000")
                        End If
                        Me.Label27.Text = "Unit Cost"
                    End If

                    ' This saves the last purchase's ship date and shipping cost for later
                    ' comparison. With no purchase on file, today's date and zero are used.
                    TmpPurchaseDateShip = Format(PurchasesDS.Tables("Purchase").Rows(0).Item("DateShip"), ComputerDateFormat)
                    TmpPurchaseShippingCost = PurchasesDS.Tables("Purchase").Rows(0).Item("ShippingCost")

                Else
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
                    TmpPurchaseShippingCost = 0
                End If
                ''--- if fedex is set for Ship Via, then put Fedex services in the service combo
                If ShipViaCmb.Text = "Fedex" Then
                    ShippingCompanyLbl.Visible = False
                    ShippingCompanyTxt.Visible = False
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
                End If
                If Trim(ShipViaCmb.Text) = "UPS" Then
                    ShippingCompanyLbl.Visible = False
                    ShippingCompanyTxt.Visible = False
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
                End If
                ' Only Truck shows the shipping company field; Fedex and UPS hide it.
                If Trim(ShipViaCmb.Text) = "Truck" Then
                    ShippingCompanyLbl.Visible = True
                    ShippingCompanyTxt.Visible = True
                    ServiceCmb.Items.Add("Overnight")
                    ServiceCmb.Items.Add("Same Day")
                    ServiceCmb.Items.Add("3 Day")
                    ServiceCmb.Items.Add("3-5 Day")
                    ServiceCmb.Items.Add("5-7 Day")
                End If
                ''--- save the old manf and part num for later comparison if they change we are going to make sure 
                ''--- to go into purchase information and change it there too
                MemManfPartNum = ManfPartNumTxt.Text
                MemStockNum = StockNumTxt.Text

                Call SetupTextBoxColors()

                'Get and see if are dealing in a standard part or if is a nonallowed by the system part 
                'in other words, if it is part assembly# _revision#  
                ' Need to allow the user to be able to swap out the revision level number with the other reversion 
                'level numbers.  So we have to get all of the revision # o put in the PartRevCmb combobox so 
                ' this can be achieved by changing the revision # dropdown.  This has to come first as this is what we use
                ' to build the Item and Manf part numbers to look up the PO revision number.
                AS_Rev = (ADS.GetAssemblyRevision(StockNumTxt.Text))
                If Len(Trim(AS_Rev)) = 0 Then ' no assembly revision, use the purchase revisions
                    'find out if this part comes in more than one revision.
                    RevInfoDS = PI.GetALLPurchaseRevNum(StockNumTxt.Text)
                    PartRevCmb.Items.Clear()
                    FoundInList = False
                    ' Rows are 0-based, hence i - 1. Null revisions are skipped and repeated
                    ' values are added as returned.
                    For i = 1 To RevInfoDS.Tables("Purchase").Rows.Count
                        If CheckNull(RevInfoDS.Tables("Purchase").Rows(i - 1).Item("BuyForWhich")) = False Then
                            PartRevCmb.Items.Add(RevInfoDS.Tables("Purchase").Rows(i - 1).Item("BuyForWhich"))
                        End If
                    Next i
                    PartRevCmb.Text = RevNumTxt.Text
                    ' make the revision number somewhat visible.
                    RevNumTxt.Visible = False
                    PartRevCmb.Visible = True
                    PartRevCmb.Enabled = True
                    PartRevCmb.BackColor = Color.LightYellow ' at the browse setting so it is visible
                Else ' this is an assembly revision number
                    RevNumTxt.Text = AS_Rev
                    RevNumTxt.Visible = True
                    PartRevCmb.Visible = False
                End If
                ''----If this is a webshopping cart system, show the account number in combo form rather than label form
                If WebShoppingCartFlag = 1 Then
                    Me.AccountNumLbl.Visible = False
                    Me.AccountNumCmb.Visible = True
                    Try
                        Me.AccountNumCmb.Text = Me.AccountNumLbl.Text
                    Catch ex As Exception
                    End Try
                End If
                ' Leaving here keeps the button in its Done state, so the next click saves.
                Exit Sub
            Case "Done", "Completo"

                'A part number must be selected
                If Len(Trim(StockNumTxt.Text)) = 0 Or Len(Trim(ManfPartNumTxt.Text)) = 0 Then
                    If LanguageFlag = 0 Then
                        Response = MsgBox("Please Select a Number ", MsgBoxStyle.Information, "Click to Select")
                    End If
                    If LanguageFlag = 1 Then
                        Response = MsgBox("Por favor, seleccione un número ", MsgBoxStyle.Information, "Haga clic para Seleccionar")
                    End If
                    SearchAndSelectPartNumsCmd.Focus()
                    Exit Sub
                End If
                If CheckForAllGoodData() = False Then Exit Sub
                'if the unit price is zero, derive it from the total price
                If Val(QtyTxt.Text) > 0 Then
                    ' The unit price is derived only when the field holds a zero value, not when
                    ' it is blank. Qty above zero keeps the division off zero. A total of 100 with
                    ' qty 4 gives 25.00.
                    If Val(UnitPriceTxt.Text) = 0 And Len(Trim(UnitPriceTxt.Text)) > 0 Then
                        ItemCost = CSng(TotalPriceTxt.Text) / CInt(QtyTxt.Text)
                        If UnitCostDecimalPlaces = 2 Then
                            UnitPriceTxt.Text = Format(ItemCost, "##,###,##0.00")
                        End If
                        If UnitCostDecimalPlaces = 3 Then
                            UnitPriceTxt.Text = Format(ItemCost, "##,###,##0.000")
                        End If
                        If UnitCostDecimalPlaces = 4 Then
                            UnitPriceTxt.Text = Format(ItemCost, "##,###,##0.0000")
                        End If
                    End If
                End If
                ' The total is always recomputed from the unit price and always at 2 decimals. A
                ' derived price can shift it: total 100, qty 3 gives unit 33.33 and a new total of
                ' 99.99.
                TotalPriceTxt.Text = Format(CSng(UnitPriceTxt.Text) * CInt(QtyTxt.Text), "##,###,##0.00")
                ' Change text back to its original state
                If LanguageFlag = 0 Then
                    Me.EditCmd.Text = "Edit Line Item"
                End If
                If LanguageFlag = 1 Then
                    Me.EditCmd.Text = "Editar Tema"
                End If

                'Enable Command buttons again
                'If user is SP then re-enable all buttons else only enabled buttons allowed by the specific user
                NewCmd.Enabled = True
                ' Any user whose password is not SP gets each button from row 0 of their rights.
                ' Invoice-number and shipment buttons follow the edit-line-item right.
                If UCase(GlobalPassword) <> SP Then
                    NewCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesNew")
                    AddCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesAddLineItem")
                    EditCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesEditLineItem")
                    DelCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesDeleteLineItem")
                    DeleteSalesOrderCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesCancelSalesOrder")
                    AddEditInvoiceNumCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesEditLineItem")
                    ProcessShipmentCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesEditLineItem")
                Else
                    NewCmd.Enabled = True
                    AddCmd.Enabled = True
                    EditCmd.Enabled = True
                    DelCmd.Enabled = True
                    DeleteSalesOrderCmd.Enabled = True
                    AddEditInvoiceNumCmd.Enabled = True
                    ProcessShipmentCmd.Enabled = True
                End If
                ' Printing is re-enabled for every user regardless of rights.
                PrintSOCmd.Enabled = True
                PrintSOShippingQtyCmd.Enabled = True

                SearchLst.Enabled = True
                SearchAndSelectPartNumsCmd.Visible = False
                SearchByFrame.Enabled = True

                EnterTxt.Enabled = True
                ''----Save all changes that the user made just before leaving
                DisableTxt()
                LoadDataInfoAry()
                ' The line is located by the stock and manufacturer part numbers saved when the
                ' edit began and by the AutoNumber of the dataset row at the list's index. A line
                ' still updates when its part numbers were changed during the edit. StockNumLst
                ' rows must stay in the same order as SODs "Sales" rows.
                SI.UpdateSo_InvInfo(DataInfoAry, SalesOrderTxt.Text, TmpStockNum, TmpManfPartNum, WarehouseCmb.Text, SODs.Tables("Sales").Rows(StockNumLst.SelectedIndex).Item("AutoNumber"), SalesFooterRTxt.Text)
                ''----enable sales template button if not SO edit screen
                ApplyTemplateCmd.Enabled = True

                ''----If this is a webshopping cart system, show the account number in label form rather than combo form
                If WebShoppingCartFlag = 1 Then
                    Me.AccountNumLbl.Visible = True
                    Me.AccountNumCmb.Visible = False
                End If
                ' This reloads the order so the screen shows what was saved.
                Call GetAndDispSONumScreen(SalesOrderTxt.Text)
                Me.QtyInStkLbl.Visible = False
        End Select

    End Sub

End Class
