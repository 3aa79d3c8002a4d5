' Event handlers for the quotation screen: adding line items through a two-step Add/Done cycle,
' deleting a line item, adding a vendor and refilling the supplier list, working out lead time
' from the ship date, and showing the drop-ship address. AddCmd's caption is the mode switch. The
' first click reads the quote's last item number into PoLineItemCntr and opens the line fields.
' Each later Done click validates, saves through AddQuotationItem and then either clears the
' fields for another line or restores the browse state. LanguageFlag 0 or 1 picks English or
' Spanish captions and messages, and AutoStockNum 0, 1 or 2 picks how the stock number is entered.
' Deleting the only line of a quote also deletes that quote's last-item-number record, and the
' next Add rebuilds its counter from that record.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports AllaTo.PRIDANIA
Partial Friend Class InvQuotationFrm
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region
	
    ''' <summary>
    ''' One button runs both steps, chosen by its caption: "Add Line Item"/"Añadir Linea" enters add
    ''' mode and "Done"/"Completo" saves the line being entered. Any other caption falls through
    ''' both blocks and does nothing.
    ''' </summary>
    Private Sub AddCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddCmd.Click
        Dim Ans As MsgBoxResult
        Dim NewQuoteNum As String
        Dim GetInfoDs As DataSet
        Dim AddInfoObj As New LastNumInfo
        Dim temp As MsgBoxResult
        Dim QuoteInfoObj As New QuotationInfo
        Dim SerialNumberInfoObj As New SerialNumberInfo
		
        ' An AssemblyBOM line is never added to the entry named "Assembly", whether that name is
        ' shown in the list or in the text box.
        If CategoryCmb.Text = "AssemblyBOM" Then
            If PoNumLst.Visible = True And PoNumLst.Text = "Assembly" Then
                Exit Sub
            End If

            If PoNumTxt.Visible = True And PoNumTxt.Text = "Assembly" Then
                Exit Sub
            End If
        End If

        If PoNumLst.Visible = False And PoNumTxt.Visible = False Then
            Exit Sub
        End If
        ' The quote number must be present in the control that the chosen search option uses: the
        ' list for stock, buyer or manufacturer-number searches, the text box for part-name or
        ' all-open searches.
        If (StockNumOpt.Checked = True Or BuyerOpt.Checked = True Or ManfNumOpt.Checked = True Or BuyerOpt.Checked = True) And Len(Trim(PoNumLst.Text)) = 0 Then
            Exit Sub
        End If
        If (PartNameOpt.Checked = True Or AllOpenPOOpt.Checked = True) And Len(Trim(PoNumTxt.Text)) = 0 Then
            Exit Sub
        End If
		
        ' A visible cancel label blocks adding until CancelLbl_DoubleClick hides it during an
        ' edit.
        If CancelLbl.Visible = True Then 'They may have double clicked this vendor for deletion
            Exit Sub
        End If
        ' Once a purchase order exists for the quote, no line can be added in either step; the
        ' message only tells the user why.
        If PurchaseOrderFrame.Visible = True Then
            If LanguageFlag = 0 Then
                temp = MsgBox("A purchase Order has already been created", MsgBoxStyle.Critical, "Cannot Add Line Items")
            End If
            If LanguageFlag = 1 Then
                temp = MsgBox("Una orden de compra ya ha sido creado", MsgBoxStyle.Critical, "Unable to add items")
            End If
            Exit Sub
        End If
		
        ' Entering add mode locks every command and header field that could change or leave the
        ' current quote, so the only ways out are Done and the Yes/No prompt that follows it.
        If AddCmd.Text = "Add Line Item" Or AddCmd.Text = "Añadir Linea" Then
            OkToCloseScreenFlag = False
            If LanguageFlag = 0 Then
                AddCmd.Text = "Done"
            End If
            If LanguageFlag = 1 Then
                AddCmd.Text = "Completo"
            End If
            NewCmd.Enabled = False
            EditCmd.Enabled = False
            DelCmd.Enabled = False
            SearchLst.Enabled = False
            AddCategoryCmd.Visible = True
            AddNewCostCodeCmd.Visible = True
            PrintPOCmd.Enabled = False
            EmailQuoteCmd.Enabled = False
            DeleteQuoteCmd.Enabled = False
            EnterTxt.Enabled = False
            SearchByFrame.Enabled = False
            Add2ndSourceCmd.Enabled = False
            ShowForm()
            PoNumLst.Visible = False
            StockNumLst.Visible = False
            EnableTxt()

            CheckNumTxt.ReadOnly = True
            ShippingAccountNumCmb.Enabled = False
            ShipOnAccountChk.Enabled = False
            CreditCardNumTxt.ReadOnly = True
            CreditCardExpTxt.ReadOnly = True
            DropShipChk.Enabled = False


            PoNumTxt.ReadOnly = True
            PoDateTxt.ReadOnly = True
            BuyerCmb.Enabled = False
            TermsCmb.Enabled = False
            ShipViaCmb.Enabled = False
            ServiceCmb.Enabled = False
            ShippingCompanyTxt.ReadOnly = True
            FobPointCmb.Enabled = False
            SupplierNameCmb.Enabled = False
            ShippingCostTxt.ReadOnly = True
            TrackingNumTxt.ReadOnly = True
            ShipToRTxt.ReadOnly = True

            Picture1.Visible = False
            ' Later checks win, so a part-name search takes the quote number from PoNumLst even
            ' though the first check set it from PoNumTxt. With no matching option checked,
            ' NewQuoteNum stays unassigned.
            If PoNumOpt.Checked = True Or PartNameOpt.Checked = True Or AllOpenPOOpt.Checked = True Then
                NewQuoteNum = Trim(PoNumTxt.Text)
            End If
            If StockNumOpt.Checked = True Or BuyerOpt.Checked = True Or ManfNumOpt.Checked = True Or PartNameOpt.Checked = True Or BuyerOpt.Checked = True Then
                NewQuoteNum = Trim(PoNumLst.Text)
            End If

            ' AutoStockNum 0 means the user types the stock number. 1 means it is filled through
            ' GetNewNumberCmd. 2 means it comes from choosing a part number through
            ' SearchAndSelectPartNumsCmd, so the manufacturer part combo is emptied and limited to
            ' its list. Only mode 0 sets UsedLastStockNum.
            If AutoStockNum = 0 Then
                StockNumTxt.ReadOnly = False
                StockNumTxt.Text = ""
                UsedLastStockNum = True
            End If
            If AutoStockNum = 1 Then
                GetNewNumberCmd.Visible = True
                StockNumTxt.ReadOnly = True
                StockNumTxt.Text = ""
            End If

            If AutoStockNum = 2 Then
                GetNewNumberCmd.Visible = False
                StockNumTxt.ReadOnly = True
                StockNumTxt.Text = ""
                ManfPartNumCmb.Enabled = False
                ManfPartNumCmb.Text = ""
                SearchAndSelectPartNumsCmd.Visible = True
                ManfPartNumCmb.Items.Clear()
                ManfPartNumCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            End If


            GetInfoDs = QuoteInfoObj.GetQuoteLastItemNum(NewQuoteNum) 'Get the last line item number from the QuoteLastItemNum Table
            PoLineItemCntr = GetInfoDs.Tables("QuoteLastItemNum").Rows(0).Item("LastItemNum") + 1
            ManfNameCmb.Text = ""
            PartDescriptionTxt.Text = ""
            CommentsRTxt.Text = ""
            ManfPartNumCmb.Text = ""
            PartDateCodeTxt.Text = ""
            RevNumTxt.Text = ""
            NonInvItemChk.CheckState = System.Windows.Forms.CheckState.Unchecked
            WeightTxt.Text = "0"
            CategoryCmb.Text = ""
            SubCategoryCmb.Text = ""
            VendorInternalPartNumTxt.Text = ""
            QtyTxt.Text = "0"
            ' Only settings of 2, 3 or 4 decimal places reset the unit cost; any other value
            ' leaves the previous text in place.
            If UnitCostDecimalPlaces = 2 Then UnitCostTxt.Text = "0.00"
            If UnitCostDecimalPlaces = 3 Then UnitCostTxt.Text = "0.000"
            If UnitCostDecimalPlaces = 4 Then UnitCostTxt.Text = "0.0000"
            TotalCostTxt.Text = "0.00"
            UsageLocationTxt.Text = ""
            ReOrderQtyTxt.Text = "0"
            MarkedUpSellPriceTxt.Text = "0.00"
            SellPriceTxt.Text = "0.00"
            VendorInternalPartNumTxt.Focus()
            ' The serialized check box is cleared here only when serialized inventory is turned
            ' on, but after a save it is always cleared.
            If SerializedInvFlag = 1 Then
                SerializedChk.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If
            SetupTextBoxColors()
            Exit Sub
        End If

        If AddCmd.Text = "Done" Or AddCmd.Text = "Completo" Then
            ' When validation fails the form stays in add mode with its entries kept, and in mode
            ' 1 the new-number button is shown again so a stock number can still be fetched.
            If CheckForAllGoodData() = False Then
                If AutoStockNum = 1 Then
                    GetNewNumberCmd.Visible = True
                End If
                Exit Sub
            End If
            Me.Cursor = Cursors.WaitCursor
            AddQuotationItem() 'add the item to perm table
            Me.Cursor = Cursors.Default
            If LanguageFlag = 0 Then
                ' No is the default button, so pressing Enter ends the add session instead of
                ' starting another line.
                Ans = MsgBox("Enter Another Line Item", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Question")
            End If
            If LanguageFlag = 1 Then
                Ans = MsgBox("Introduzca otra partida", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Pregunta")
            End If
            If Ans = MsgBoxResult.Yes Then
                ' Only modes 0 and 1 reset the stock field in the same way as the first click;
                ' UsedLastStockNum is not set again here.
                If AutoStockNum = 0 Then
                    StockNumTxt.ReadOnly = False
                    StockNumTxt.Text = ""
                End If
                If AutoStockNum = 1 Then
                    GetNewNumberCmd.Visible = True
                    StockNumTxt.ReadOnly = True
                    StockNumTxt.Text = ""
                End If
                If AutoStockNum = 2 Then
                    GetNewNumberCmd.Visible = False
                    StockNumTxt.ReadOnly = True
                    StockNumTxt.Text = ""
                    ManfPartNumCmb.Enabled = False
                    ManfPartNumCmb.Text = ""
                    SearchAndSelectPartNumsCmd.Visible = True
                    ManfPartNumCmb.Items.Clear()
                    ManfPartNumCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
                End If
                PoLineItemCntr = PoLineItemCntr + 1
                ManfNameCmb.Text = ""
                CommentsRTxt.Text = ""
                AddCategoryCmd.Visible = True
                AddNewCostCodeCmd.Visible = True
                PartDescriptionTxt.Text = ""
                ManfPartNumCmb.Text = ""
                PartDateCodeTxt.Text = ""
                RevNumTxt.Text = ""
                WeightTxt.Text = "0"
                CategoryCmb.Text = ""
                SubCategoryCmb.Text = ""
                VendorInternalPartNumTxt.Text = ""
                QtyTxt.Text = "0"
                If UnitCostDecimalPlaces = 2 Then UnitCostTxt.Text = "0.00"
                If UnitCostDecimalPlaces = 3 Then UnitCostTxt.Text = "0.000"
                If UnitCostDecimalPlaces = 4 Then UnitCostTxt.Text = "0.0000"
                TotalCostTxt.Text = "0.00"
                UsageLocationTxt.Text = ""
                ReOrderQtyTxt.Text = "0"
                MarkedUpSellPriceTxt.Text = "0.00"
                SellPriceTxt.Text = "0.00"
                SerializedChk.CheckState = System.Windows.Forms.CheckState.Unchecked
            Else
                If LanguageFlag = 0 Then
                    AddCmd.Text = "Add Line Item"
                End If
                If LanguageFlag = 1 Then
                    AddCmd.Text = "Añadir Linea"
                End If
                ' Users other than SP get command rights from row 0 of the Passwords table. New
                ' and second-source share PurchaseNew, and Delete Quote follows
                ' PurchaseEditLineItem. SP gets every command.
                If UCase(GlobalPassword) <> SP Then
                    NewCmd.Enabled = CBool(RightsDs.Tables("Passwords").Rows(0).Item("PurchaseNew"))
                    Add2ndSourceCmd.Enabled = CBool(RightsDs.Tables("Passwords").Rows(0).Item("PurchaseNew"))
                    EditCmd.Enabled = CBool(RightsDs.Tables("Passwords").Rows(0).Item("PurchaseEditLineItem"))
                    DelCmd.Enabled = CBool(RightsDs.Tables("Passwords").Rows(0).Item("PurchaseDeleteLineItem"))
                    DeleteQuoteCmd.Enabled = CBool(RightsDs.Tables("Passwords").Rows(0).Item("PurchaseEditLineItem"))
                Else
                    NewCmd.Enabled = True
                    EditCmd.Enabled = True
                    DelCmd.Enabled = True
                    Add2ndSourceCmd.Enabled = True
                    DeleteQuoteCmd.Enabled = True
                End If
                SearchLst.Enabled = True
                EnterTxt.Enabled = True
                SearchByFrame.Enabled = True
                PrintPOCmd.Enabled = True
                EmailQuoteCmd.Enabled = True
                DisableTxt()
                ' In PO-number search mode the browse view goes back to the stock number list for
                ' the quote.
                If PoNumOpt.Checked = True Then
                    StockNumLst.Visible = True
                    StockNumTxt.Visible = False
                    PoNumLst.Visible = False
                End If
                GetNewNumberCmd.Visible = False
                ' NeedToClearFlag is set when leaving add mode, and the quote is then read again
                ' from PoNumTxt so the saved lines are shown.
                NeedToClearFlag = True
                SetupTextBoxColors()
                CheckNumTxt.BackColor = System.Drawing.Color.White
                CreditCardExpTxt.BackColor = System.Drawing.Color.White
                TrackingNumTxt.BackColor = System.Drawing.Color.White
                GetAndDispPONumScreen(PoNumTxt.Text)
            End If 'End of Continue Adding Parts or not
            Exit Sub
        End If
    End Sub


    ''' <summary>
    ''' When the supplier scan screen is already open (inventory program types) or the donor scan
    ''' screen is open (donation mode), this returns without opening another supplier form.
    ''' </summary>
    Private Sub AddNewVendorCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddNewVendorCmd.Click
        Dim DSet As DataSet
        Dim SupplierInfoObj As New VendorInfo
        Dim tmpform As SupplierFrm
        Dim C As Integer
        If ProgramType = "Inventory" Or ProgramType = "Inventory/Sales" Or ProgramType = "Inventory/Sales/MRP" Then
            If FindIfWindowOpen("Supplier Scan Screen") = True Then Exit Sub
        End If
        If DonationModeFlag = 1 Then
            If FindIfWindowOpen("Donor Scan Screen") = True Then Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        ' The supplier form is shown modally. If showing the current tmpform fails, the Catch
        ' branch builds a new SupplierFrm and shows that instead, so code after this runs only
        ' once the dialog closes.
        Try
            tmpform.ShowDialog() 'Display the form after creating it.
        Catch exp As Exception
            tmpform = New SupplierFrm
            tmpform.ShowDialog() 'Display the form after creating it.
        End Try
        Try
            tmpform = Nothing
        Catch exp As Exception
        End Try

        Me.Cursor = Cursors.Default
        ' The list is rebuilt from the vendor table after the dialog, with a blank first entry.
        ' With zero supplier rows the loop is skipped and only the blank entry remains.
        DSet = SupplierInfoObj.GetAllVendorInfo() 'this will rebuild the combo to include the new vendor
        SupplierNameCmb.Items.Clear()
        SupplierNameCmb.Items.Add("")
        ' C counts from 1 and the row index is C - 1, so every row from 0 to Count - 1 is added in
        ' table order.
        For C = 1 To DSet.Tables("Supplier").Rows.Count
            SupplierNameCmb.Items.Add(DSet.Tables("Supplier").Rows(C - 1).Item("SupplierName"))
        Next C
    End Sub

	
    ''' <summary>
    ''' Spaces always pass. Any other key is checked by GlobalS.CheckAndFixSQLChar2 and dropped when
    ''' that returns 32, and a key whose code is 0 is dropped as well.
    ''' </summary>
    Private Sub BinLocationTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs)
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii <> 32 Then
            If GlobalS.CheckAndFixSQLChar2(KeyAscii) = 32 Then
                eventArgs.Handled = True
            End If
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If


    End Sub

	
    ''' <summary>
    ''' The label is hidden only while an edit is under way (edit caption "Done"), and hiding it
    ''' lets AddCmd_Click go past its cancel check again.
    ''' </summary>
    Private Sub CancelLbl_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelLbl.DoubleClick
        If EditCmd.Text = "Done" Then
            CancelLbl.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Only an editable ship date is updated. With Resume Next, a PO date that cannot be parsed
    ''' leaves the lead time as it was, but the date is still written and the picker still hidden.
    ''' </summary>
    Private Sub DateShipPick_CloseUp(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DateShipPick.CloseUp
        On Error Resume Next
        If DateShipTxt.ReadOnly = False Then
            DateShipTxt.Text = Format(DateShipPick.Value, ComputerDateFormat)
            LeadTimeTxt.Text = CStr(DateDiff(Microsoft.VisualBasic.DateInterval.Weekday, CDate(PoDateTxt.Text), DateShipPick.Value))
            DateShipPick.Visible = False
        End If
        On Error GoTo 0
    End Sub

    ''' <summary>
    ''' Does the same update as CloseUp when focus leaves the picker. There is no error handler, so
    ''' an unparseable PO date raises from here.
    ''' </summary>
    Private Sub DateShipPick_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DateShipPick.Leave
        If DateShipTxt.ReadOnly = False Then
            DateShipTxt.Text = Format(DateShipPick.Value, ComputerDateFormat)
            LeadTimeTxt.Text = CStr(DateDiff(Microsoft.VisualBasic.DateInterval.Weekday, CDate(PoDateTxt.Text), DateShipPick.Value))
            DateShipPick.Visible = False
        End If
    End Sub

	
    ''' <summary>
    ''' Runs only for typed dates: it is skipped while the picker is visible or the field is blank.
    ''' Resume Next leaves the lead time unchanged when either date fails to parse.
    ''' </summary>
    Private Sub DateShipTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DateShipTxt.Leave
        On Error Resume Next
        If DateShipTxt.ReadOnly = False Then
            If DateShipPick.Visible = False And Len(Trim(DateShipTxt.Text)) > 0 Then
                ' Weekday counts whole 7-day spans, the same as the picker handlers, so a Friday
                ' to the next Monday gives 0 here as well.
                LeadTimeTxt.Text = CStr(DateDiff(Microsoft.VisualBasic.DateInterval.Weekday, CDate(PoDateTxt.Text), CDate(DateShipTxt.Text)))
            End If
        End If
        On Error GoTo 0
    End Sub
	
    ''' <summary>
    ''' Deletes the selected line after confirmation. The quote and stock numbers come from
    ''' whichever of the list or text box is visible, and the row key comes from the search results
    ''' by list position.
    ''' </summary>
    Private Sub DelCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DelCmd.Click
        Dim Ans As MsgBoxResult
        Dim NextItemNum As Integer
        Dim GetInfoDs As DataSet
        Dim TmpInfoDs As DataSet
        Dim AssemblyInfoObj As New AssemblyInfo
        Dim QuoteInfoObj As New QuotationInfo
        Dim IInfoObj As New InventoryInfo
        Dim SerialNumberInfoObj As New SerialNumberInfo

        ' When a list is visible the selected item is used, not the typed text, so nothing
        ' selected gives an empty value.
        If PoNumLst.Visible = True Then
            TmpPONum = PoNumLst.SelectedItem
        Else
            TmpPONum = PoNumTxt.Text
        End If

        If StockNumLst.Visible = True Then
            TmpStockNum = StockNumLst.SelectedItem
        Else
            TmpStockNum = StockNumTxt.Text
        End If

        If CategoryCmb.Text = "AssemblyBOM" Then
            If PoNumLst.Visible = True And PoNumLst.Text = "Assembly" Then
                Exit Sub
            End If

            If PoNumTxt.Visible = True And PoNumTxt.Text = "Assembly" Then
                Exit Sub
            End If
        End If

        ' Once a purchase order exists, single lines cannot be deleted; the message points the
        ' user to deleting the whole quote.
        If PurchaseOrderFrame.Visible = True Then
            If LanguageFlag = 0 Then
                Dim temp As String = CStr(MsgBox("A purchase Order has already been created" & ControlChars.Cr & "Please Use Delete Quote to Delete the Complete Quote", MsgBoxStyle.Critical, "Cannot Delete Line Items"))
            End If
            If LanguageFlag = 1 Then
                Dim temp As String = CStr(MsgBox("Una orden de compra ya ha sido creado" & ControlChars.Cr & "Por favor, utilice suprimir citar a suprimir", MsgBoxStyle.Critical, "No se puede eliminar partidas"))
            End If
            Exit Sub
        End If

        If (StockNumOpt.Checked = True Or BuyerOpt.Checked = True Or ManfNumOpt.Checked = True Or BuyerOpt.Checked = True Or AllOpenPOOpt.Checked = True) And Len(Trim(PoNumLst.Text)) = 0 Then
            Exit Sub
        End If
        If (PoNumOpt.Checked = True Or PartNameOpt.Checked = True) And Len(Trim(PoNumTxt.Text)) = 0 Then
            Exit Sub
        End If

        If PoNumOpt.Checked = True Or StockNumOpt.Checked = True Or ManfNumOpt.Checked = True Or ManfNameOpt.Checked = True Or PartNameOpt.Checked = True Or AllOpenPOOpt.Checked = True Then 'Delete a Item
            ' The AutoNumber key is taken by position: the StockNumLst index for PO-number,
            ' manufacturer-name and all-open searches, and the PoNumLst index for the others. This
            ' needs PoDDS Quotation rows in the same order as that list, and a selection of -1
            ' fails. Buyer searches use StockNumAry instead.
            If PoNumOpt.Checked = True Or ManfNameOpt.Checked = True Or AllOpenPOOpt.Checked = True Then
                NextItemNum = PoDDS.Tables("Quotation").Rows(StockNumLst.SelectedIndex).Item("AutoNumber")
            End If
            If StockNumOpt.Checked = True Or ManfNumOpt.Checked = True Or PartNameOpt.Checked = True Then
                NextItemNum = PoDDS.Tables("Quotation").Rows(PoNumLst.SelectedIndex).Item("AutoNumber")
            End If
            If BuyerOpt.Checked = True Then
                NextItemNum = StockNumAry(StockNumLst.SelectedIndex)
            End If

            If LanguageFlag = 0 Then
                Ans = MsgBox("Are You Sure", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "OK TO DELETE " & TmpStockNum)
            End If
            If LanguageFlag = 1 Then
                Ans = MsgBox("¿Estás seguro", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Confirmar Eliminar" & TmpStockNum)
            End If

            If Ans = MsgBoxResult.Yes Then
                ' The check stock screen is cleared when it is open, matched by its English or
                ' Spanish title.
                If FindIfWindowOpen("Check Stock Menu") = True Or FindIfWindowOpen("Búsqueda en inventario menú") = True Then
                    CheckStockFrm.DefInstance.ClearForm()
                    CheckStockFrm.DefInstance.SearchLst.Items.Clear()
                    CheckStockFrm.DefInstance.SearchLst1.Items.Clear()
                    CheckStockFrm.DefInstance.EnterTxt.Text = ""
                End If

                ' One lookup is by stock number and one by quote number. The two row counts decide
                ' whether the quote's last-item-number record is deleted as well as the line.
                GetInfoDs = QuoteInfoObj.GetQuotationInfo(TmpStockNum, "Stock #", "")
                TmpInfoDs = QuoteInfoObj.GetQuotationInfo(TmpPONum, "QuoteNum", "") 'Get the line items of this quote
                If GetInfoDs.Tables("Quotation").Rows.Count = 1 Then 'The user wants to delete the last (assembly) item in this purchase order.  This will void out the entire order
                    ' The last-number record is removed only when the quote lookup returned just
                    ' the line being deleted.
                    If TmpInfoDs.Tables("Quotation").Rows.Count = 1 Then
                        QuoteInfoObj.DeleteLastQuoteItemNumInfo(TmpPONum)
                    End If
                    QuoteInfoObj.DeleteQuoteLineItem(TmpPONum, TmpStockNum, NextItemNum)
                Else
                    ' The quote total is recalculated, using the footer text, only on this branch,
                    ' where more than one row shared the stock number.
                    QuoteInfoObj.DeleteQuoteLineItem(TmpPONum, TmpStockNum, NextItemNum)
                    Dim tempf As Single = QuoteInfoObj.ReCaculateQuoteTotalCost(TmpPONum, QuoteFooterRTxt.Text)
                End If

                ' The stock number is looked up again after the delete. If rows remain the quote
                ' is shown again; otherwise the form and search list are emptied.
                GetInfoDs = QuoteInfoObj.GetQuotationInfo(TmpStockNum, "Stock #", "") 'Makes sure we did not delete the last item for this parent assembly
                If GetInfoDs.Tables("Quotation").Rows.Count > 0 Then
                    GetAndDispPONumScreen(TmpPONum)
                Else
                    ClearForm()
                    ' The DataSource is cleared first because a ListBox bound to a data source
                    ' does not allow Items.Clear.
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                End If
            End If
        End If


    End Sub
	
    ''' <summary>
    ''' Skipped while the form is still initializing. The ship-to box opens for editing only when
    ''' the box is checked and a new quote or line edit is in progress, which is when one of the two
    ''' buttons has left its idle caption. Otherwise it is hidden, and its read-only state is left
    ''' as set.
    ''' </summary>
    Private Sub DropShipChk_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DropShipChk.CheckStateChanged
        If DefInstance.IsInitializing Then Exit Sub
        If DropShipChk.CheckState = System.Windows.Forms.CheckState.Checked And (NewCmd.Text <> "New" Or EditCmd.Text <> "Edit Line Item") Then
            ShipToRTxt.Visible = True
            ShipToLbl.Visible = True
            ShipToRTxt.ReadOnly = False
        Else
            ShipToRTxt.Visible = False
            ShipToLbl.Visible = False
        End If

    End Sub


End Class
