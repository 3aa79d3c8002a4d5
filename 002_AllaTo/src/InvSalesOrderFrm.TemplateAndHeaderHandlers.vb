' Provides the sales order form's template loading and the handlers for its header fields.
' ApplyTemplateCmd_Click checks the required header fields and opens the template picker. It then
' walks the template's rows, loading each item's stock, price and cost into the item entry
' controls. Every row except the last goes through AddSalesOrderItem, and the last row is
' committed by invoking NewCmd's click handler. The picker's outcome is read from the shared
' OEMRemoveFlag and the template number from TemplateNum.Text. The other handlers switch search
' modes, filter keystrokes, and copy or validate dates, with English messages when LanguageFlag is
' 0 and Spanish when it is 1.
Imports VB = Microsoft.VisualBasic

Partial Friend Class InvSalesOrderFrm
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region

    Private Sub ApplyTemplateCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ApplyTemplateCmd.Click
        Dim SalesTemplateSelectForm As New SalesTemplateSelectFrm
        Dim Sales As New VIC.SalesInfo
        Dim Inv As New VIC.InventoryInfo
        Dim Purchase As New VIC.PurchaseInfo
        Dim Answer As MsgBoxResult
        Dim InvDS As DataSet
        Dim TmpDS As DataSet
        Dim Cntr As Integer

        ' Templates can only be applied while the form is in entry mode, recognised by NewCmd's
        ' caption reading "Done" (English) or "Completo" (Spanish); with any other caption the
        ' click does nothing.
        If LanguageFlag = 0 Then
            If NewCmd.Text <> "Done" Then
                Exit Sub
            End If
        End If
        If LanguageFlag = 1 Then
            If NewCmd.Text <> "Completo" Then
                Exit Sub
            End If
        End If

        ' Each header check stops at the first empty field, shows a message and puts focus on that
        ' field. Trim makes a field holding only spaces count as empty, so the template is never
        ' applied to a partly filled header.
        If Len(Trim(CustomerNameCmb.Text)) = 0 Then
            If LanguageFlag = 0 Then
                Answer = MsgBox("Please Select a Customer", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Needed")
            End If
            If LanguageFlag = 1 Then
                Answer = MsgBox("Por favor, seleccione un cliente", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
            End If
            CustomerNameCmb.Focus()
            Exit Sub
        End If
        If Len(Trim(SalesOrderTxt.Text)) = 0 Then
            If LanguageFlag = 0 Then
                Answer = MsgBox("Please Enter a Sales Order #", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Needed")
            End If
            If LanguageFlag = 1 Then
                Answer = MsgBox("Por favor, escriba una orden de venta #", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
            End If
            SalesOrderTxt.Focus()
            Exit Sub
        End If
        If Len(Trim(CustomerOrderTxt.Text)) = 0 Then
            If LanguageFlag = 0 Then
                Answer = MsgBox("Please Enter a Customer Order #", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Needed")
            End If
            If LanguageFlag = 1 Then
                Answer = MsgBox("Por favor, escriba una Número de Pedido del Cliente", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
            End If
            CustomerOrderTxt.Focus()
            Exit Sub
        End If
        If Len(Trim(SalesPersonCmb.Text)) = 0 Then
            If LanguageFlag = 0 Then
                Answer = MsgBox("Please Select a Sales Person", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Needed")
            End If
            If LanguageFlag = 1 Then
                Answer = MsgBox("Por favor, seleccione una ventas persona", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
            End If
            SalesPersonCmb.Focus()
            Exit Sub
        End If
        If Len(Trim(FobPointCmb.Text)) = 0 Then
            If LanguageFlag = 0 Then
                Answer = MsgBox("Please Select a FOB Point", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Needed")
            End If
            If LanguageFlag = 1 Then
                Answer = MsgBox("Por favor, seleccione un punto FOB", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
            End If
            FobPointCmb.Focus()
            Exit Sub
        End If
        If Len(Trim(DateDueTxt.Text)) = 0 Then
            If LanguageFlag = 0 Then
                Answer = MsgBox("Please Enter a Valid Date", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "DATE TYPE ERROR")
            End If
            If LanguageFlag = 1 Then
                Answer = MsgBox("Por favor, introduzca una fecha válida", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "FECHA tipo de error")
            End If
            DateDueTxt.Focus()
            Exit Sub
        End If
        If Len(Trim(TermsCmb.Text)) = 0 Then
            If LanguageFlag = 0 Then
                Answer = MsgBox("Please Select Terms", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Needed")
            End If
            If LanguageFlag = 1 Then
                Answer = MsgBox("Por favor, seleccione términos", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
            End If
            TermsCmb.Focus()
            Exit Sub
        End If
        ' The card number and expiry are demanded only when the terms text is exactly "Credit
        ' Card"; other terms skip both checks.
        If Trim(TermsCmb.Text) = "Credit Card" Then
            If Len(Trim(CreditCardNumTxt.Text)) = 0 Then
                If LanguageFlag = 0 Then
                    Answer = MsgBox("Please Enter a Credit Card #", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Needed")
                End If
                If LanguageFlag = 1 Then
                    Answer = MsgBox("Por favor, escribe una Tarjeta de Crédito #", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
                End If
                CreditCardNumTxt.Focus()
                Exit Sub
            End If
            If Len(Trim(CreditCardExpTxt.Text)) = 0 Then
                If LanguageFlag = 0 Then
                    Answer = MsgBox("Please Enter Credit Card Exp Date", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Needed")
                End If
                If LanguageFlag = 1 Then
                    Answer = MsgBox("Por favor, introduzca la tarjeta de crédito Fecha Exp", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
                End If
                CreditCardExpTxt.Focus()
                Exit Sub
            End If
        End If

        If Len(Trim(ShipViaCmb.Text)) = 0 Then
            If LanguageFlag = 0 Then
                Answer = MsgBox("Please Select a Ship Method", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Needed")
            End If
            If LanguageFlag = 1 Then
                Answer = MsgBox("Por favor, seleccione un método de envío", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
            End If
            ShipViaCmb.Focus()
            Exit Sub
        End If

        ' A shipment service is required unless the ship method is "Pick-up" or "Drop-off", which
        ' need no carrier service.
        If Len(Trim(ServiceCmb.Text)) = 0 And ShipViaCmb.Text <> "Pick-up" And ShipViaCmb.Text <> "Drop-off" Then
            If LanguageFlag = 0 Then
                Answer = MsgBox("Please Select a Shipment Service", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Needed")
            End If
            If LanguageFlag = 1 Then
                Answer = MsgBox("Por favor, seleccione un servicio de envío", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
            End If
            ServiceCmb.Focus()
            Exit Sub
        End If

        ' The flag is cleared before the picker opens, so only a picker that sets it lets
        ' processing continue; closing the picker without setting it leaves the form unchanged at
        ' the check below.
        OEMRemoveFlag = False
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' If showing the picker throws, the instance is disposed and a fresh one is shown once; an
        ' exception from that second attempt is not caught here.
        Try
            SalesTemplateSelectForm.ShowDialog()
        Catch ex As Exception
            SalesTemplateSelectForm.Dispose()
            SalesTemplateSelectForm = New SalesTemplateSelectFrm
            SalesTemplateSelectForm.ShowDialog()
        End Try
        Try
            SalesTemplateSelectForm = Nothing
        Catch ex As Exception
        End Try

        If OEMRemoveFlag = False Then
            Exit Sub
        End If


        ' Template rows are read by number from TemplateNum.Text. The counter runs from 1, so each
        ' row is addressed as Cntr - 1, and an empty template skips the loop entirely.
        TemplateItemsDS = Sales.GetSalesOrderTemplate(TemplateNum.Text)
        For Cntr = 1 To TemplateItemsDS.Tables("SalesOrderTemplate").Rows.Count
            TmpDS = Inv.GetInventoryStockNumInfo(TemplateItemsDS.Tables("SalesOrderTemplate").Rows(Cntr - 1)("StockNum"))
            ' A template item whose stock number has no inventory row is skipped without any
            ' message.
            If TmpDS.Tables("Inventory").Rows.Count <> 0 Then
                QtyInStkLbl.Visible = True
                ' With multiple warehouses the stock column name is built from the selected
                ' warehouse, so warehouse "Main" reads column "MainQtyInStock"; otherwise the
                ' single "QtyInStock" column is used.
                If MultiWarehouseFlag = 1 Then
                    WarehouseCmb.Visible = True
                    WarehouseLbl.Visible = True
                    QtyInStkLbl.Text = Format(TmpDS.Tables("Inventory").Rows(0).Item(WarehouseCmb.Text & "QtyInStock"), "###,###,###0")
                Else
                    QtyInStkLbl.Text = Format(TmpDS.Tables("Inventory").Rows(0).Item("QtyInStock"), "###,###,###0")
                End If
                ' Stock below zero is shown in red (OLE colour &HFF) and anything else in black.
                If Val(QtyInStkLbl.Text) < 0 Then
                    QtyInStkLbl.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF)
                Else
                    QtyInStkLbl.ForeColor = System.Drawing.ColorTranslator.FromOle(&H0)
                End If

                QtyTxt.Text = TemplateItemsDS.Tables("SalesOrderTemplate").Rows(Cntr - 1)("Qty")
                ' The template quantity is compared with the stock on hand. When it is larger and
                ' NegativeInvFlag is 0, a warning is shown and the row is not added. For example,
                ' a template quantity of 10 against stock of 4 is skipped, while 3 against 4 is
                ' loaded.
                If CInt(QtyTxt.Text) > CInt(QtyInStkLbl.Text) And NegativeInvFlag = 0 Then
                    If LanguageFlag = 0 Then
                        If MultiWarehouseFlag = 1 Then
                            Answer = MsgBox("Stock # = " & TemplateItemsDS.Tables("SalesOrderTemplate").Rows(Cntr - 1)("StockNum") & Chr(13) & " Template Qty = " & TemplateItemsDS.Tables("SalesOrderTemplate").Rows(Cntr - 1)("Qty") & Chr(13) & "Stock Qty = " & QtyInStkLbl.Text & Chr(13) & "Qty is Greater than Qty in Stock", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Please Change Sales Qty or Select a different Warehouse")
                        Else
                            Answer = MsgBox("Stock # = " & TemplateItemsDS.Tables("SalesOrderTemplate").Rows(Cntr - 1)("StockNum") & Chr(13) & " Template Qty = " & TemplateItemsDS.Tables("SalesOrderTemplate").Rows(Cntr - 1)("Qty") & Chr(13) & "Stock Qty = " & QtyInStkLbl.Text & Chr(13) & "Qty is Greater than Qty in Stock", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Please Change Sales Qty")
                        End If
                    End If
                    If LanguageFlag = 1 Then
                        If MultiWarehouseFlag = 1 Then
                            Answer = MsgBox("Número del Inventario = " & TemplateItemsDS.Tables("SalesOrderTemplate").Rows(Cntr - 1)("StockNum") & Chr(13) & " Cantidad de plantilla = " & TemplateItemsDS.Tables("SalesOrderTemplate").Rows(Cntr - 1)("Qty") & Chr(13) & "Cantidad de inventario = " & QtyInStkLbl.Text & Chr(13) & "Cantidad Cantidad es Mayor que en el Inventario", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Por favor, Cambio de venta Cantidad o Seleccione otra Warehouse")
                        Else
                            Answer = MsgBox("Número del Inventario = " & TemplateItemsDS.Tables("SalesOrderTemplate").Rows(Cntr - 1)("StockNum") & Chr(13) & " Cantidad de plantilla = " & TemplateItemsDS.Tables("SalesOrderTemplate").Rows(Cntr - 1)("Qty") & Chr(13) & "Cantidad de inventario = " & QtyInStkLbl.Text & Chr(13) & "Cantidad Cantidad es Mayor que en el Inventario", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Por favor, cambie la cantidad de ventas")
                        End If
                    End If
                Else
                    ' From here the item entry controls are filled in the order AddSalesOrderItem
                    ' and NewCmd_Click will read them. The description is copied only when the
                    ' inventory value is not null.
                    ManfPartNumTxt.Text = TmpDS.Tables("Inventory").Rows(0)("ManfPartNum")
                    If GlobalS.CheckNull(TmpDS.Tables("Inventory").Rows(0)("PartDescription")) = False Then
                        PartDescriptionLbl.Text = TmpDS.Tables("Inventory").Rows(0)("PartDescription")
                    End If

                    UnitPriceTxt.Text = TemplateItemsDS.Tables("SalesOrderTemplate").Rows(Cntr - 1)("Price")
                    ' The total is the template quantity times the template price with no
                    ' rounding; for example, 3 × 2.50 gives 7.5.
                    TotalPriceTxt.Text = TemplateItemsDS.Tables("SalesOrderTemplate").Rows(Cntr - 1)("Qty") * TemplateItemsDS.Tables("SalesOrderTemplate").Rows(Cntr - 1)("Price")
                    StockNumTxt.Text = TemplateItemsDS.Tables("SalesOrderTemplate").Rows(Cntr - 1)("StockNum")

                    ' The most recent purchase decides the unit cost. When its PONum is
                    ' "Assembly", that record's TotalCost is shown and the label reads "Unit Cost
                    ' W/Labor". Otherwise the cost comes from GetItemCost.
                    InvDS = Purchase.GetLastPurchaseInfo(StockNumTxt.Text)
                    If InvDS.Tables("Purchase").Rows.Count > 0 Then
                        If InvDS.Tables("Purchase").Rows(0)("PONum") = "Assembly" Then
                            ' UnitCostDecimalPlaces selects 2, 3 or 4 decimals; any other value
                            ' leaves UnitCostLbl with its previous text.
                            If UnitCostDecimalPlaces = 2 Then
                                UnitCostLbl.Text = Format(InvDS.Tables("Purchase").Rows(0)("TotalCost"), "##,###,##0.00")
                            End If
                            If UnitCostDecimalPlaces = 3 Then
                                UnitCostLbl.Text = Format(InvDS.Tables("Purchase").Rows(0)("TotalCost"), "##,###,##0.000")
                            End If
                            If UnitCostDecimalPlaces = 4 Then
                                UnitCostLbl.Text = Format(InvDS.Tables("Purchase").Rows(0)("TotalCost"), "##,###,##0.0000")
                            End If
                            Label27.Text = "Unit Cost W/Labor"
                        Else
                            If UnitCostDecimalPlaces = 2 Then
                                UnitCostLbl.Text = Format(Purchase.GetItemCost(StockNumTxt.Text), "##,###,##0.00")
                            End If
                            If UnitCostDecimalPlaces = 3 Then
                                UnitCostLbl.Text = Format(Purchase.GetItemCost(StockNumTxt.Text), "##,###,##0.000")
                            End If
                            If UnitCostDecimalPlaces = 4 Then
                                UnitCostLbl.Text = Format(Purchase.GetItemCost(StockNumTxt.Text), "##,###,##0.0000")
                            End If
                            Label27.Text = "Unit Cost"
                        End If
                        ' The last purchase's ship date and shipping cost are kept in form-level
                        ' fields next to the item controls, so they travel with the item being
                        ' added.
                        TmpPurchaseDateShip = Format(InvDS.Tables("Purchase").Rows(0)("DateShip"), ComputerDateFormat)
                        TmpPurchaseShippingCost = InvDS.Tables("Purchase").Rows(0)("ShippingCost")
                    Else
                        ' With no purchase history the cost shows as zero at the configured
                        ' precision, the ship date becomes today and the shipping cost becomes 0.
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
                        TmpPurchaseShippingCost = 0.0
                    End If

                    ' Rows before the last are added with AddSalesOrderItem. The last loaded row
                    ' stays in the controls and is committed by calling NewCmd's click handler as
                    ' if the button were pressed. The cursor is restored and the method returns
                    ' early.
                    If Cntr < TemplateItemsDS.Tables("SalesOrderTemplate").Rows.Count Then
                        AddSalesOrderItem()
                    Else
                        SearchAndSelectPartNumsCmd.Visible = False
                        NewCmd_Click(NewCmd, New System.EventArgs())
                        Me.Cursor = System.Windows.Forms.Cursors.Default
                        Exit Sub
                    End If
                End If
            End If
        Next Cntr
        ' This line is reached only when the final template row was skipped, either for missing
        ' inventory or too little stock. Earlier rows have already been added, but NewCmd_Click is
        ' not invoked.
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' The IsInitializing guard keeps this from running while the form is being built. Checking the
    ''' box reveals and focuses the shipping account field, and unchecking hides it.
    ''' </summary>
    Private Sub BilltoDifferentAccountChk_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BilltoDifferentAccountChk.CheckStateChanged
        If DefInstance.IsInitializing Then
            Exit Sub
        End If
        If BilltoDifferentAccountChk.CheckState = System.Windows.Forms.CheckState.Checked Then
            ShippingAccountNumTxt.Visible = True
            ShippingAccountNumTxt.Focus()
        Else
            ShippingAccountNumTxt.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Selecting search by customer name optionally clears the whole form first, when
    ''' NeedToClearFlag is set. It then resets the entry box and hides the search list. The item and
    ''' order commands stay disabled until a customer is loaded again.
    ''' </summary>
    Private Sub CustomerNameOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CustomerNameOpt.CheckedChanged
        If DefInstance.IsInitializing Then
            Exit Sub
        End If
        If eventSender.Checked Then
            If NeedToClearFlag Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            SearchLst.Visible = False
            Picture1.Visible = False
            EnterTxt.Text = ""
            EnterTxt.Visible = True
            NameLbl.Text = ""
            EditCmd.Enabled = False
            AddCmd.Enabled = False
            DelCmd.Enabled = False
            ProcessShipmentCmd.Enabled = False
            DeleteSalesOrderCmd.Enabled = False
            EnterTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' This does the same as the name option for search by customer number, so the two handlers
    ''' must be kept in step.
    ''' </summary>
    Private Sub CustomerNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CustomerNumOpt.CheckedChanged
        If DefInstance.IsInitializing Then
            Exit Sub
        End If
        If eventSender.Checked Then
            If NeedToClearFlag Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            SearchLst.Visible = False
            Picture1.Visible = False
            EnterTxt.Text = ""
            EnterTxt.Visible = True
            NameLbl.Text = ""
            EditCmd.Enabled = False
            AddCmd.Enabled = False
            DelCmd.Enabled = False
            ProcessShipmentCmd.Enabled = False
            DeleteSalesOrderCmd.Enabled = False
            EnterTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' A key is swallowed when CheckAndFixSQLChar2 maps it to a space (32), except a typed space
    ''' itself, which is allowed. Rejected characters never reach the customer order number.
    ''' </summary>
    Private Sub CustomerOrderTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles CustomerOrderTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii <> 32 AndAlso GlobalS.CheckAndFixSQLChar2(KeyAscii) = 32 Then
            eventArgs.Handled = True
            Exit Sub
        End If
        ' A NUL key code is also marked handled.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Closing the drop-down copies the chosen date into the ship date text in ComputerDateFormat
    ''' and hides the picker. A read-only ship date box means the date is locked, so the picker's
    ''' value is ignored. Errors here are silently skipped by On Error Resume Next.
    ''' </summary>
    Private Sub DateShipPick_CloseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DateShipPick.CloseUp
        On Error Resume Next
        If DateShipTxt.ReadOnly Then
            Exit Sub
        End If
        DateShipTxt.Text = Format(DateShipPick.Value, ComputerDateFormat)
        DateShipPick.Visible = False
        On Error GoTo 0
    End Sub

    ''' <summary>
    ''' Leaving the picker without closing its drop-down commits the date the same way, so the value
    ''' is not lost when focus moves elsewhere.
    ''' </summary>
    Private Sub DateShipPick_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DateShipPick.Leave
        If DateShipTxt.ReadOnly Then
            Exit Sub
        End If
        DateShipTxt.Text = Format(DateShipPick.Value, ComputerDateFormat)
        DateShipPick.Visible = False
    End Sub

    ''' <summary>
    ''' Enter moves focus to the tracking number; the key itself is not marked handled.
    ''' </summary>
    Private Sub DateShipTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles DateShipTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            TrackingNumTxt.Focus()
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Enter in the order date moves focus to the sales person box.
    ''' </summary>
    Private Sub DateTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles DateTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            SalesPersonCmb.Focus()
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Assigning the text to a DateTime throws for text that cannot be converted, including an
    ''' empty box or "abc". That jumps to the handler, which shows a message and returns focus to
    ''' the date field. A valid date exits before the handler is reached.
    ''' </summary>
    Private Sub DateTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DateTxt.Leave
        On Error GoTo DayErrorHandler
        Dim Test As DateTime
        Dim Answer As MsgBoxResult
        Test = DateTxt.Text
        Exit Sub
DayErrorHandler:
        If LanguageFlag = 0 Then
            Answer = MsgBox("Please Enter a valid Date", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Invalid Date")
        End If
        If LanguageFlag = 1 Then
            Answer = MsgBox("Por favor, escribe una fecha válida", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Fecha no válida")
        End If
        DateTxt.Focus()
    End Sub

End Class
