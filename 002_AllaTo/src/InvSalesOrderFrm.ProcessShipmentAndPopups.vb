' Handles the sales-order form's popups and the shipment step that issues stock against an order's
' line items. Popup dialogs and this form exchange data through shared globals that are set before
' ShowDialog and read after it returns, such as SampleFrameDisplayInfo, CancelFlag, DoneFlag,
' GlobalBOName, GlobalStockNum and the quantity to issue. Processing a shipment walks every open
' line of the order and decides how many units to issue from stock. It then logs transactions,
' adjusts inventory, records issued quantities and serial numbers, reloads the order and
' redisplays its first line. The due-date label, picker and text box work together so the picker
' appears on demand and writes its value back as text.
Imports AllaTo.PRIDANIA

Partial Friend Class InvSalesOrderFrm
    Inherits System.Windows.Forms.Form

    Private Sub TaxableChk_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TaxableChk.CheckedChanged
        If EditCmd.Text = "Done" Then
        End If
    End Sub

    ''' <summary>
    ''' The comment dialog's mode is passed through GlobalPurchaseReportDateRangeOpt, as 1 when the
    ''' comments box is editable and 2 when it is read-only. The current text goes out and comes
    ''' back through SampleFrameDisplayInfo.
    ''' </summary>
    Private Sub CommentPopupCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommentPopupCmd.Click

        If CommentsRTxt.ReadOnly = False Then
            GlobalPurchaseReportDateRangeOpt = 1
        End If

        If CommentsRTxt.ReadOnly = True Then
            GlobalPurchaseReportDateRangeOpt = 2
        End If

        SampleFrameDisplayInfo = CommentsRTxt.Text
        GlobalBuildOrderNum = "Sales"
        ' CancelFlag is cleared before the dialog opens, so a True value afterwards can only have
        ' been set while it was open. In that case the box keeps its old text and the flag is
        ' reset.
        CancelFlag = False
        Dim CommentsForm As New CommentPopupFrm
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' If ShowDialog throws, a fresh instance is built and shown once more, and that second
        ' call has no handler.
        Try
            CommentsForm.ShowDialog()
        Catch ex As Exception
            CommentsForm = New CommentPopupFrm
            CommentsForm.ShowDialog()
        End Try
        Try
            CommentsForm = Nothing
        Catch ex As Exception
        End Try
        Me.Cursor = System.Windows.Forms.Cursors.Default

        If CancelFlag = True Then
            CancelFlag = False
            Exit Sub
        End If

        CommentsRTxt.Text = SampleFrameDisplayInfo
    End Sub

    ''' <summary>
    ''' Blanks the four shipping-term combo boxes and hides the payment and tracking fields. For
    ''' each combo, if assigning an empty Text leaves the box still showing text, an empty item is
    ''' added to its list and the blank is assigned again so it can match that item.
    ''' </summary>
    Private Sub ClearShippingTerms()

        TermsCmb.Text = ""
        If Len(Trim(TermsCmb.Text)) > 0 Then
            TermsCmb.Items.Add("")
            TermsCmb.Text = ""
        End If

        FobPointCmb.Text = ""
        If Len(Trim(FobPointCmb.Text)) > 0 Then
            FobPointCmb.Items.Add("")
            FobPointCmb.Text = ""
        End If

        ShipViaCmb.Text = ""
        If Len(Trim(ShipViaCmb.Text)) > 0 Then
            ShipViaCmb.Items.Add("")
            ShipViaCmb.Text = ""
        End If

        ServiceCmb.Text = ""
        If Len(Trim(ServiceCmb.Text)) > 0 Then
            ServiceCmb.Items.Add("")
            ServiceCmb.Text = ""
        End If

        ' After the terms are cleared, the shipping company, tracking number, check number and
        ' card expiry controls are hidden, and the caption in TextLbl1 is blanked.
        ShippingCompanyTxt.Visible = False
        ShippingCompanyLbl.Visible = False
        TrackingNumTxt.Visible = False
        CheckNumTxt.Visible = False
        TextLbl1.Text = ""
        CreditCardExpTxt.Visible = False
        ExpDateLbl.Visible = False

    End Sub


    ''' <summary>
    ''' Clicking the label opens the due-date picker only while the date text is editable. On Error
    ''' Resume Next means text that CDate cannot parse leaves the picker on its previous value
    ''' instead of raising an error.
    ''' </summary>
    Private Sub Label29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label29.Click
        On Error Resume Next
        If DateDueTxt.ReadOnly = False Then

            DateDuePick.Visible = True
            If Len(Trim(DateDueTxt.Text)) > 0 Then
                DateDuePick.Value = CDate(DateDueTxt.Text)
            Else
                ' With no due date typed, the picker starts at today, formatted with
                ' ComputerDateFormat and then parsed back.
                DateDuePick.Value = CDate(Format(Now, ComputerDateFormat))
            End If
            DateDuePick.Focus()
        End If
        On Error GoTo 0
    End Sub

    ''' <summary>
    ''' Closing the drop-down and leaving the picker both copy its value into DateDueTxt as text in
    ''' ComputerDateFormat and hide the picker again, so whichever happens first commits the date.
    ''' </summary>
    Private Sub DateDuePick_CloseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateDuePick.CloseUp
        On Error Resume Next
        If DateDueTxt.ReadOnly = False Then
            DateDueTxt.Text = Format(DateDuePick.Value, ComputerDateFormat)
            DateDuePick.Visible = False
        End If
        On Error GoTo 0
    End Sub

    Private Sub DateDuePick_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateDuePick.Leave
        If DateDueTxt.ReadOnly = False Then
            DateDueTxt.Text = Format(DateDuePick.Value, ComputerDateFormat)
            DateDuePick.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Enter (13) moves to the ship date box, and a null character is marked handled so it is not
    ''' inserted.
    ''' </summary>
    Private Sub DateDueTxt_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DateDueTxt.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))

        If KeyAscii = 13 Then
            DateShipTxt.Focus()
        End If
        If KeyAscii = 0 Then
            e.Handled = True
        End If

    End Sub

    Private Sub SerialNumbersCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SerialNumbersCmd.Click
        ' The sample frame is shown only when SampleFrameDisplayInfo already holds text. It is
        ' emptied afterwards, so a second click does nothing until the value is filled again.
        If Len(Trim(SampleFrameDisplayInfo)) = 0 Then Exit Sub

        Dim SampleFrameForm As New SampleFrame

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            SampleFrameForm.ShowDialog()
        Catch ex As Exception
            SampleFrameForm = New SampleFrame
            SampleFrameForm.ShowDialog()
        End Try
        Try
            SampleFrameForm = Nothing
        Catch ex As Exception
        End Try
        Me.Cursor = System.Windows.Forms.Cursors.Default
        SampleFrameDisplayInfo = ""

    End Sub

    ''' <summary>
    ''' Issues stock for every line of the chosen sales order that is not yet fully issued, after a
    ''' Yes/No confirmation in the language picked by LanguageFlag.
    ''' </summary>
    Private Sub ProcessShipmentCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProcessShipmentCmd.Click

        Dim SalesInfoClass As New SalesInfo
        Dim RequisitionInfoClass As New RequisitionInfo
        Dim AccountInfoClass As New AccountInfo
        Dim InventoryInfoClass As New InventoryInfo
        Dim PurchaseInfoClass As New PurchaseInfo
        Dim SerialNumberInfoClass As PRIDANIA.SerialNumberInfo
        Dim SerialNumberSelectionForm As New SerialNumberSalesFrm
        Dim SerialNumberNumString As String
        Dim ExistingQty As Integer
        Dim ShippedItemCost As Single
        Dim CountI As Integer
        Dim SerialNumberInfoDs As DataSet
        Dim SalesOrderDs As DataSet
        Dim Temp14 As Integer
        Dim StyleRet As MsgBoxResult

        SerialNumberInfoClass = New PRIDANIA.SerialNumberInfo

        ' Nothing is processed unless an order number control is showing, because the order number
        ' is read from whichever of the list or the text box is visible.
        If SalesOrderLst.Visible = False And SalesOrderTxt.Visible = False Then
            Exit Sub
        End If

        If LanguageFlag = 0 Then
            StyleRet = MsgBox("Are you Sure you want to Decrease Inventory Quantity", MsgBoxStyle.YesNo, "Process All line Items?")
        End If
        If LanguageFlag = 1 Then
            StyleRet = MsgBox("¿Está seguro de que desea Disminución Inventario Cantidad", MsgBoxStyle.YesNo, "Todos los artículos de línea de proceso?")
        End If
        If StyleRet = MsgBoxResult.No Then Exit Sub

        ' Generate a barcode for the Customer Order Number......
        If Len(Trim(CustomerOrderTxt.Text)) > 0 Then
            SalesInfoClass.GenerateCustomerOrderBarcode(CustomerOrderTxt.Text)
        End If

        If SalesOrderLst.Visible = True Then
            TmpSalesOrderNum = SalesOrderLst.Text
        Else
            TmpSalesOrderNum = SalesOrderTxt.Text
        End If

        ' Add new Account to Database....
        SerialNumberInfoDs = AccountInfoClass.GetSingleAccountInfo(CustomerOrderTxt.Text)
        ' The account lookup reuses SerialNumberInfoDs. When no ReqAccount row matches the
        ' customer order text, a new account is added with the customer name cut to 40 characters,
        ' but only if the order text is not blank.
        If SerialNumberInfoDs.Tables("ReqAccount").Rows.Count = 0 Then
            If Len(Trim(CustomerOrderTxt.Text)) > 0 Then
                AccountInfoClass.AddAccount(CustomerOrderTxt.Text, Microsoft.VisualBasic.Left(CustomerNameCmb.Text, 40))
            End If
        End If

        ' This dataset is read once before the loop, so the issued quantities written below are
        ' seen only when the order is reloaded into SODs at the end.
        SalesOrderDs = SalesInfoClass.GetSalesInfo(TmpSalesOrderNum, "SoNum1", "")

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        For CountI = 1 To SalesOrderDs.Tables("Sales").Rows.Count
            ' Lines whose QtyIssued already equals Qty are skipped, so running the shipment again
            ' only touches what remains open.
            If SalesOrderDs.Tables("Sales").Rows(CountI - 1)("QtyIssued") = SalesOrderDs.Tables("Sales").Rows(CountI - 1)("Qty") Then
                GoTo GetNextSoLineItem
            End If

            ' Row 0 of the Inventory table is read directly, so every stock number on the order
            ' must exist in inventory.
            SerialNumberInfoDs = InventoryInfoClass.GetInfo(SalesOrderDs.Tables("Sales").Rows(CountI - 1)("StockNum"))

            'NonInventory Items can be distinguished on two cases: 1) If there are problems with the sales 
            'autonumber, 2) it is possible that the ReqSalesOrderInfo table has been erased. One way of 
            'guarantying a more confidable source of information is through distinguishing whether the item 
            'exists on the inventory table. 
            If SerialNumberInfoDs.Tables("Inventory").Rows(0)("NonInventory") = True Then
                ' Non-inventory items are marked as issued for their outstanding quantity, with no
                ' stock check, transaction log or inventory adjustment.
                SalesInfoClass.LogQtyIssued1(SalesOrderDs.Tables("Sales").Rows(CountI - 1)("AutoNumber"), SalesOrderDs.Tables("Sales").Rows(CountI - 1)("Qty") - SalesOrderDs.Tables("Sales").Rows(CountI - 1)("QtyIssued"))
            Else
                If MultiWarehouseFlag = 1 Then
                    ' With multiple warehouses, the stock column name is the selected warehouse
                    ' name followed by QtyInStock.
                    ExistingQty = SerialNumberInfoDs.Tables("Inventory").Rows(0)(WarehouseCmb.Text & "QtyInStock")
                Else
                    ExistingQty = SerialNumberInfoDs.Tables("Inventory").Rows(0)("QtyInStock")
                End If

                ' Shipments are capped at the stock on hand. For example, Qty 10 with QtyIssued 4
                ' leaves 6 outstanding; with 3 in stock a warning appears and
                ' GlobalTotalQtyToRecieve becomes 3, while with 8 in stock it would be 6.
                If ExistingQty < SalesOrderDs.Tables("Sales").Rows(CountI - 1)("Qty") - SalesOrderDs.Tables("Sales").Rows(CountI - 1)("QtyIssued") Then
                    If LanguageFlag = 0 Then
                        StyleRet = MsgBox("Qty in Stock is less then Sales Order Qty" & Chr(13) & _
                        "For Stock # " & SalesOrderDs.Tables("Sales").Rows(CountI - 1)("StockNum"), MsgBoxStyle.Information, "Complete Quantity Not Issued")
                    End If
                    If LanguageFlag = 1 Then
                        StyleRet = MsgBox("Cantidad en inventario es inferior a la de venta Cantidad de Pedido" & Chr(13) & _
                        "Para Número del Inventario " & SalesOrderDs.Tables("Sales").Rows(CountI - 1)("StockNum"), MsgBoxStyle.Information, "Complete cantidad no se publicó")
                    End If
                    GlobalTotalQtyToRecieve = ExistingQty
                Else
                    GlobalTotalQtyToRecieve = SalesOrderDs.Tables("Sales").Rows(CountI - 1)("Qty") - SalesOrderDs.Tables("Sales").Rows(CountI - 1)("QtyIssued")
                End If

                ' GlobalStockNum and GlobalManfPartNum, together with GlobalTotalQtyToRecieve, are
                ' shared values set before the serial selection dialog opens.
                GlobalStockNum = SalesOrderDs.Tables("Sales").Rows(CountI - 1)("StockNum")
                GlobalManfPartNum = SalesOrderDs.Tables("Sales").Rows(CountI - 1)("ManfPartNum")

                ' SerialNumberLst is cleared for every line, so a non-serialized item reaches the
                ' Else branch below with an empty list.
                SerialNumberLst.Items.Clear()
                If InventoryInfoClass.GetSerializedStatus(SalesOrderDs.Tables("Sales").Rows(CountI - 1)("StockNum")) = True Then
                    SerialNumberLst.Items.Clear()
                    DoneFlag = False
                    Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                    Try
                        ' The selection form is created once before the loop and set to Nothing
                        ' after use. For a later serialized line this call therefore fails, and
                        ' the Catch builds a new form.
                        SerialNumberSelectionForm.ShowDialog()
                    Catch ex As Exception
                        SerialNumberSelectionForm = New SerialNumberSalesFrm
                        SerialNumberSelectionForm.ShowDialog()
                    End Try
                    Try
                        SerialNumberSelectionForm = Nothing
                    Catch ex As Exception
                    End Try
                    Me.Cursor = System.Windows.Forms.Cursors.Default

                    ' DoneFlag is cleared before the dialog. If it is still False afterwards the
                    ' selection was cancelled, and the line is skipped with nothing logged or
                    ' adjusted.
                    If DoneFlag = False Then
                        If LanguageFlag = 0 Then
                            StyleRet = MsgBox("This Item is serialized and you Cancelled the selection" & Chr(13) & _
                            "This Item Will Not be Processed", MsgBoxStyle.Critical, "Cannot Process this Item")
                        End If
                        If LanguageFlag = 1 Then
                            StyleRet = MsgBox("Este Tema es Serializada Y Usted Cancelada la selección" & Chr(13) & "Por favor, selecciona un tema diferente", MsgBoxStyle.Critical, "Este proceso no puede Tema")
                        End If
                        GoTo GetNextSoLineItem
                    End If
                End If

                ' The purchase cost is logged beside the line's unit price on each transaction.
                ShippedItemCost = PurchaseInfoClass.GetItemCost(SalesOrderDs.Tables("Sales").Rows(CountI - 1)("StockNum"))

                'This Transaction done for Serialized Inventory item....
                If SerialNumberLst.Items.Count > 0 Then

                    SerialNumberNumString = ""
                    ' One transaction of quantity 1 is logged per serial, reading the first
                    ' GlobalTotalQtyToRecieve entries of SerialNumberLst, so the list must hold at
                    ' least that many. Each serial is followed by a colon, so A1 and B2 give
                    ' "A1:B2:", and each is marked issued.
                    For Temp14 = 1 To GlobalTotalQtyToRecieve
                        RequisitionInfoClass.LogTransaction(SalesOrderDs.Tables("Sales").Rows(CountI - 1)("StockNum"), CustomerOrderTxt.Text, Microsoft.VisualBasic.Left(CustomerNameCmb.Text, 40), GlobalManfPartNum, CurrentUser, 1, WarehouseCmb.Text, SerialNumberLst.Items.Item(Temp14 - 1), ShippedItemCost, SalesOrderDs.Tables("Sales").Rows(CountI - 1)("UnitPrice"))
                        SerialNumberNumString = SerialNumberNumString + SerialNumberLst.Items.Item(Temp14 - 1) + ":"
                        SerialNumberInfoClass.MarkAsIssued(SalesOrderDs.Tables("Sales").Rows(CountI - 1)("StockNum"), SerialNumberLst.Items.Item(Temp14 - 1))
                    Next Temp14

                    ' Stock and the issued quantity are adjusted once for the whole count, and
                    ' then the joined serial string is stored against the line.
                    InventoryInfoClass.AdjustInventoryQty(SalesOrderDs.Tables("Sales").Rows(CountI - 1)("StockNum"), GlobalTotalQtyToRecieve, WarehouseCmb.Text)
                    SalesInfoClass.LogQtyIssued1(SalesOrderDs.Tables("Sales").Rows(CountI - 1)("AutoNumber"), GlobalTotalQtyToRecieve)
                    SalesInfoClass.AddSalesSerialNumbers(SalesOrderDs.Tables("Sales").Rows(CountI - 1)("AutoNumber"), SerialNumberNumString)

                    'This Transaction done for Non-Serialized Inventory item....
                Else
                    ' Non-serialized lines log a single transaction for the whole quantity with an
                    ' empty serial number.
                    RequisitionInfoClass.LogTransaction(SalesOrderDs.Tables("Sales").Rows(CountI - 1)("StockNum"), CustomerOrderTxt.Text, Microsoft.VisualBasic.Left(CustomerNameCmb.Text, 40), GlobalManfPartNum, CurrentUser, GlobalTotalQtyToRecieve, WarehouseCmb.Text, "", ShippedItemCost, SalesOrderDs.Tables("Sales").Rows(CountI - 1)("UnitPrice"))
                    InventoryInfoClass.AdjustInventoryQty(SalesOrderDs.Tables("Sales").Rows(CountI - 1)("StockNum"), GlobalTotalQtyToRecieve, WarehouseCmb.Text)
                    SalesInfoClass.LogQtyIssued1(SalesOrderDs.Tables("Sales").Rows(CountI - 1)("AutoNumber"), GlobalTotalQtyToRecieve)
                End If

            End If

GetNextSoLineItem:
        Next CountI

        ' After the loop the form returns to viewing the order: controls are disabled, the order
        ' number shows in the text box and the stock list replaces the stock text box.
        SalesOrderOpt.Checked = True
        ShowForm()
        DisableTxt()
        SalesOrderLst.Visible = False
        SalesOrderTxt.Visible = True
        CustomerOrderTxt.Visible = True
        StockNumLst.Visible = True
        StockNumTxt.Visible = False
        ' Reloading gives SODs the quantities that were just issued.
        SODs = SalesInfoClass.GetSalesInfo(TmpSalesOrderNum, "SoNum1", "")

        ' DoNotExecFlag stays True while the stock list is refilled and its first entry selected,
        ' and is lowered afterwards, so code that checks it can tell the change was made by the
        ' program.
        DoNotExecFlag = True
        StockNumLst.Items.Clear()
        For CountI = 1 To SODs.Tables("Sales").Rows.Count
            StockNumLst.Items.Add(SODs.Tables("Sales").Rows(CountI - 1)("StockNum"))
        Next CountI

        ' Index 0 here and Rows(0) below assume the order has at least one line.
        StockNumLst.SelectedIndex = 0
        DoNotExecFlag = False

        ' The picture shown is found from the first line's stock number, and DisplaySo(0) shows
        ' that line.
        PictureFilename = SODs.Tables("Sales").Rows(0)("StockNum")
        Image.FindImage(Picture1, PictureFilename)

        Call DisplaySo(0)
        SetupTextBoxColors()
        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

    ''' <summary>
    ''' The double-click opens the ship-to selection dialog only when the ship-to text is editable.
    ''' When DoneFlag is True afterwards, the address in GlobalBOName replaces the ship-to text.
    ''' </summary>
    Private Sub ShipToLbl_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShipToLbl.DoubleClick

        Dim SelectSoldToCusForm As New SalesSelectShipToOtherFrm

        If ShipToRTxt.ReadOnly = False Then

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            Try
                SelectSoldToCusForm.ShowDialog()
            Catch ex As Exception
                SelectSoldToCusForm = New SalesSelectShipToOtherFrm
                SelectSoldToCusForm.ShowDialog()
            End Try
            Try
                SelectSoldToCusForm = Nothing
            Catch ex As Exception
            End Try
            Me.Cursor = System.Windows.Forms.Cursors.Default
            If DoneFlag = True Then
                ShipToRTxt.Text = GlobalBOName
            End If

        End If
    End Sub


End Class
