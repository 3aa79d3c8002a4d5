' Runs the edit button on the quotation form as a two-step toggle keyed on the button caption. The
' first click checks that a line is selected and editable, unlocks the commercial and shipping
' fields, and snapshots their values into shared Tmp* variables. The second click validates the
' data and recomputes the line total. It then saves the line, and if any header value differs from
' the snapshot it pushes the header to every line of the quote. Finally it recalculates the quote
' total, restores button rights and redraws the PO screen, so the snapshot from the first click
' must exist before the second click compares against it.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class InvQuotationFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The caption decides the phase: "Edit Line Item" or "Editar Linea" enters edit mode, and
    ''' "Done" or "Completo" saves. Any other caption skips both branches and only resets the cursor
    ''' at the end.
    ''' </summary>
    Private Sub EditCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EditCmd.Click
        '''' This is suppose to be the edit button
        Dim NewQuoteLineItemInfo As New PRIDANIA.SerialNumberInfo
        Dim InvInfo As New PRIDANIA.InventoryInfo
        Dim QuoteInfo As New PRIDANIA.QuotationInfo
        Dim SecondSourceInfo As New PRIDANIA.SecondSourceInfo
        Dim Result As MsgBoxResult
        Dim MyDS As DataSet
        Dim MyNewDS As DataSet
        Dim Ctr As Integer
        Dim PartNumChanged As Boolean
        Dim LineID As Integer
        Dim NumOfRows As Integer
        Dim IDNum As Integer
        Dim PurchasePerInvUnitSize As Integer
        Dim TotalCost As Single
        Dim MyServiceCmbTxt As String
        ' Guard clauses: nothing happens unless the chosen search option has a PO or search value,
        ' the supplier combo is visible, and the selection is not an assembly row.
        If BuyerOpt.Checked = True And Len(Trim(PoNumLst.Text)) = 0 Then Exit Sub
        If (PoNumOpt.Checked = True Or PartNameOpt.Checked = True Or AllOpenPOOpt.Checked = True) And Len(Trim(PoNumTxt.Text)) = 0 Then Exit Sub
        ' Under the AssemblyBOM category, a PO value of "Assembly" marks a row that cannot be
        ' edited. It is checked on whichever of the list or the text box is currently shown.
        If CategoryCmb.Text = "AssemblyBOM" Then
            If PoNumLst.Visible = True Then
                If PoNumLst.Text = "Assembly" Then Exit Sub
            End If
            If PoNumTxt.Visible = True Then
                If PoNumTxt.Text = "Assembly" Then Exit Sub
            End If
        End If
        If (SupplierNameCmb.Visible = False) Then Exit Sub

        ' Once the purchase order frame is visible, line items are locked. The message language
        ' follows LanguageFlag (0 English, 1 Spanish), and the method exits in every case.
        If PurchaseOrderFrame.Visible = True Then
            If LanguageFlag = 0 Then
                Result = MsgBox("A purchase Order has already been created", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Cannot Edit Line Items")
            End If
            If LanguageFlag = 1 Then
                Result = MsgBox("Una orden de compra ya ha sido creado", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "No se puede editar partidas")
                Exit Sub
            End If
            Exit Sub
        End If
        ' Both language captions are accepted, so the toggle works whatever LanguageFlag is, and
        ' the new caption is chosen to match the current language.
        If EditCmd.Text = "Edit Line Item" Or EditCmd.Text = "Editar Linea" Then
            If LanguageFlag = 0 Then
                EditCmd.Text = "Done"
            End If
            If LanguageFlag = 1 Then
                EditCmd.Text = "Completo"
            End If
            ' Commands that would add, delete, print or move to another line are disabled while
            ' editing, so the user stays on the line whose values were snapshotted.
            NewCmd.Enabled = False
            AddCmd.Enabled = False
            DeleteQuoteCmd.Enabled = False
            AddCategoryCmd.Visible = True
            AddNewCostCodeCmd.Visible = True
            DelCmd.Enabled = False
            SearchLst.Enabled = False
            SearchByFrame.Enabled = False
            AddCategoryCmd.Visible = True
            AddNewCostCodeCmd.Visible = True
            PrintPOCmd.Enabled = False
            EmailQuoteCmd.Enabled = False
            Add2ndSourceCmd.Enabled = False
            EnterTxt.Enabled = False

            ' Service choices are appended according to the shipping method text. A method other
            ' than these three adds no service entries.
            If ShipViaCmb.Text = "Fedex" Then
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
            If Trim(ShipViaCmb.Text) = "Truck" Then
                ServiceCmb.Items.Add("Overnight")
                ServiceCmb.Items.Add("Same Day")
                ServiceCmb.Items.Add("3 Day")
                ServiceCmb.Items.Add("3-5 Day")
                ServiceCmb.Items.Add("5-7 Day")
            End If
            ' The PO and stock number lists are swapped for text boxes holding the same value, and
            ' the save phase reads both numbers from these text boxes.
            If PoNumLst.Visible = True Then
                PoNumLst.Visible = False
                PoNumTxt.Visible = True
                PoNumTxt.Text = PoNumLst.Text
            End If

            If StockNumLst.Visible = True Then
                StockNumLst.Visible = False
                StockNumTxt.Visible = True
                StockNumTxt.Text = StockNumLst.Text
            End If

            EnableTxt()
            If GlobalPassword = SP Then
            End If
            ' Unless the uppercased global password equals SP, the buyer cannot be changed during
            ' the edit.
            If VB.UCase(GlobalPassword) <> SP Then
                BuyerCmb.Enabled = False
            End If

            ' The stock number stays read-only while the PO number becomes editable. A changed PO
            ' number is later caught by the header comparison.
            StockNumTxt.ReadOnly = True
            PoNumTxt.ReadOnly = False

            ' Snapshot of the current header and line values taken before any change. The save
            ' phase compares many of these against the controls to decide whether the whole quote
            ' must be updated.
            TmpPONumTxt = Trim(PoNumTxt.Text)
            TmpSupplierNameCmb = Trim(SupplierNameCmb.Text)
            TmpPoDateTxt = Trim(PoDateTxt.Text)
            TmpBuyerCmb = Trim(BuyerCmb.Text)
            TmpShippingCostTxt = Trim(ShippingCostTxt.Text)
            TmpDateShipTxt = Trim(DateShipTxt.Text)
            TmpLeadTime = Trim(LeadTimeTxt.Text)
            TmpTermsCmb = Trim(TermsCmb.Text)
            TmpFobPointCmb = Trim(FobPointCmb.Text)
            TmpTrackingNumTxt = Trim(TrackingNumTxt.Text)
            TmpShipViaCmb = Trim(ShipViaCmb.Text)
            TmpShippingCompanyTxt = Trim(ShippingCompanyTxt.Text)
            TmpServiceCmb = Trim(ServiceCmb.Text)
            TmpShipToAddress = Trim(ShipToRTxt.Text)
            TmpCreditCardNumTxt = Trim(CreditCardNumTxt.Text)
            TmpCreditCardExpTxt = Trim(CreditCardExpTxt.Text)
            TmpQtyTxt = Trim(QtyTxt.Text)
            TmpRevNum = Trim(RevNumTxt.Text)
            TmpManfPartNum = Trim(ManfNameCmb.Text)

            TmpSerialized = SerializedChk.CheckState
            TmpTaxable = TaxableChk.CheckState
            TmpCheckNumTxt = Trim(CheckNumTxt.Text)
            TmpShippingAccountNumCmb = Trim(ShippingAccountNumCmb.Text)
            TmpCostCodeCmb = Trim(CostCodeCmb.Text)
            ' The ship-on-account state is stored as text here, while drop ship, serialized and
            ' taxable keep the CheckState value.
            TmpShipOnAccountChk = CStr(ShipOnAccountChk.CheckState)
            TmpDropShipChk = DropShipChk.CheckState

            ' Pre-edit stock number, PO number, line total, shipping cost, manufacturer part
            ' number and quote footer are also kept in shared variables.
            CurrentStockNum = StockNumTxt.Text
            TmpPONum = Trim(PoNumTxt.Text)
            TmpLineItemTotalCost = TotalCostTxt.Text
            TmpShippingCost = ShippingCostTxt.Text
            OldManfPartNum = ManfPartNumCmb.Text
            TmpQuotefooter = QuoteFooterRTxt.Text

            ' Part identity fields (manufacturer and part number, description, date code,
            ' categories, usage location) are locked, so only commercial and shipping details can
            ' be edited.
            ManfPartNumCmb.Enabled = False
            ManfPartNumCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList

            StockNumTxt.ReadOnly = True
            PartDescriptionTxt.ReadOnly = True
            PartDateCodeTxt.ReadOnly = True
            CategoryCmb.Enabled = False
            SubCategoryCmb.Enabled = False
            UsageLocationTxt.ReadOnly = True
            ManfNameCmb.Enabled = False

            SetupTextBoxColors()
            Exit Sub
        End If
        If EditCmd.Text = "Done" Or EditCmd.Text = "Completo" Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' CheckForAllGoodData gates the save. On failure the cursor is restored and the form
            ' stays in edit mode with the "Done" caption.
            If CheckForAllGoodData = False Then
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If

            PartNumChanged = False
            Dim MyUnitCost As Single
            Dim MyQty As Integer
            ' With Option Strict Off the text converts implicitly, so non-numeric text raises an
            ' exception here. Example: unit cost 2.50 and quantity 4 give 10, shown as "10.00";
            ' 1234.5 × 2 gives "2,469.00".
            MyUnitCost = UnitCostTxt.Text
            MyQty = QtyTxt.Text
            Dim MyTotalCost As Single
            MyTotalCost = MyUnitCost * MyQty
            TotalCostTxt.Text = VB6.Format(MyTotalCost, "###,###,###,##0.00")
            Label14.Enabled = True
            ' The English caption is set first and replaced by the language-specific one inside
            ' the branch below. When that branch does not run, the English caption remains.
            EditCmd.Text = "Edit Line Item"
            NewCmd.Enabled = True
            AddCmd.Enabled = True
            DelCmd.Enabled = True
            SearchLst.Enabled = True
            AddNewCostCodeCmd.Visible = False
            AddCategoryCmd.Visible = False
            SearchByFrame.Enabled = True
            EnterTxt.Enabled = True
            PrintPOCmd.Enabled = True
            EmailQuoteCmd.Enabled = True

            DisableTxt()

            ' The save only happens when the search is by PO number, stock number or manufacturer
            ' number. The Booleans are combined with Or, so any one checked option is enough.
            If (PoNumOpt.Checked Or StockNumOpt.Checked Or ManfNumOpt.Checked) = True Then
                ' LoadInfoAry fills InfoAry, which both save calls below receive. Empty
                ' manufacturer, description, date code and weight fields become a single space in
                ' their Tmp* values.
                LoadInfoAry("")
                '''' First Load Up For All POS
                If Len(ManfNameCmb.Text) > 0 Then
                    TmpManfName = ManfNameCmb.Text
                Else
                    TmpManfName = " "
                End If
                If Len(PartDescriptionTxt.Text) > 0 Then
                    TmpPartDescription = PartDescriptionTxt.Text
                Else
                    TmpPartDescription = " "
                End If
                If Len(PartDateCodeTxt.Text) > 0 Then
                    TmpPartDateCode = PartDateCodeTxt.Text
                Else
                    TmpPartDateCode = " "
                End If
                If Len(WeightTxt.Text) > 0 Then
                    TmpWeight = WeightTxt.Text
                Else
                    TmpWeight = " "
                End If
                ' The record ID is the AutoNumber of the Quotation row at the selected index of
                ' whichever list holds line items in the current search mode. Under buyer search
                ' it comes from StockNumAry instead. If several blocks match, the last one wins;
                ' if none match, IDNum stays 0.
                If PoNumOpt.Checked Or ManfNameOpt.Checked Or AllOpenPOOpt.Checked Then
                    IDNum = PoDDS.Tables("Quotation").Rows.Item(StockNumLst.SelectedIndex).Item("AutoNumber")
                End If
                If StockNumOpt.Checked Or ManfNumOpt.Checked Or PartNameOpt.Checked Then
                    IDNum = PoDDS.Tables("Quotation").Rows.Item(PoNumLst.SelectedIndex).Item("AutoNumber")
                End If
                If BuyerOpt.Checked Then
                    IDNum = StockNumAry(StockNumLst.SelectedIndex)
                End If
                ' Ratio of purchase units to inventory units. If the label text does not convert
                ' to an integer, 1 is used, meaning one purchase unit per inventory unit.
                Try
                    PurchasePerInvUnitSize = PurchaseUnit_InventoryUnitLbl.Text
                Catch ex As Exception
                    PurchasePerInvUnitSize = 1
                End Try
                ' Saves this line keyed by the pre-edit PO number together with IDNum and the unit
                ' labels.
                QuoteInfo.ChangeQuoteLineItemInfo(TmpPONumTxt, InfoAry, IDNum, PurchaseUnitsLbl.Text, InventoryUnitsLbl.Text, PurchasePerInvUnitSize)

                Ctr = 0
                MyDS = InvInfo.GetInventoryStockNumInfo((StockNumTxt.Text))
                PartNumChanged = False
                ' PartNumChanged becomes True when any header value differs from its snapshot: PO
                ' number, supplier, date, buyer, shipping cost, terms, FOB point, tracking, ship
                ' method, carrier, service, ship-to address, card, check, shipping account, or the
                ' two checkboxes.
                If TmpPONumTxt <> Trim(PoNumTxt.Text) Then
                    PartNumChanged = True
                End If
                If TmpSupplierNameCmb <> Trim(SupplierNameCmb.Text) Then
                    PartNumChanged = True
                End If
                If TmpPoDateTxt <> Trim(PoDateTxt.Text) Then
                    PartNumChanged = True
                End If
                If TmpBuyerCmb <> Trim(BuyerCmb.Text) Then
                    PartNumChanged = True
                End If
                If TmpShippingCostTxt <> Trim(ShippingCostTxt.Text) Then
                    PartNumChanged = True
                End If

                If TmpTermsCmb <> Trim(TermsCmb.Text) Then
                    PartNumChanged = True
                End If
                If TmpFobPointCmb <> Trim(FobPointCmb.Text) Then
                    PartNumChanged = True
                End If
                If TmpTrackingNumTxt <> Trim(TrackingNumTxt.Text) Then
                    PartNumChanged = True
                End If
                If TmpShipViaCmb <> Trim(ShipViaCmb.Text) Then
                    PartNumChanged = True
                End If
                If TmpShippingCompanyTxt <> Trim(ShippingCompanyTxt.Text) Then
                    PartNumChanged = True
                End If
                If TmpServiceCmb <> Trim(ServiceCmb.Text) Then
                    PartNumChanged = True
                End If
                If TmpShipToAddress <> Trim(ShipToRTxt.Text) Then
                    PartNumChanged = True
                End If
                If TmpCreditCardNumTxt <> Trim(CreditCardNumTxt.Text) Then
                    PartNumChanged = True
                End If
                If TmpCreditCardExpTxt <> Trim(CreditCardExpTxt.Text) Then
                    PartNumChanged = True
                End If

                If TmpCheckNumTxt <> Trim(CheckNumTxt.Text) Then
                    PartNumChanged = True
                End If
                If TmpShippingAccountNumCmb <> Trim(ShippingAccountNumCmb.Text) Then
                    PartNumChanged = True
                End If

                ' The snapshot was stored as a string, so under Option Strict Off this compares a
                ' string with the CheckState through implicit conversion.
                If TmpShipOnAccountChk <> ShipOnAccountChk.CheckState Then
                    PartNumChanged = True
                End If
                If TmpDropShipChk <> DropShipChk.CheckState Then
                    PartNumChanged = True
                End If
                '''' Change quote for all stock numbers if some essential information has changed.
                If PartNumChanged = True Then
                    ' When any header value changed, the header in InfoAry is written to every
                    ' line of the quote filed under the pre-edit PO number.
                    QuoteInfo.ChangeALLQuoteLineItemInfo(TmpPONumTxt, InfoAry, IDNum)
                End If
                '''' Save unit cost in datatable
                SecondSourceInfo.AddNewSource(StockNumTxt.Text, ManfNameCmb.Text, SupplierNameCmb.Text, VendorInternalPartNumTxt.Text, UnitCostTxt.Text, "")
                ' The quote total is recalculated after both saves, so it reflects the edited
                ' line. Example: 12345.6 is displayed as "12,345.60".
                TotalCost = QuoteInfo.ReCaculateQuoteTotalCost(PoNumTxt.Text, QuoteFooterRTxt.Text)
                TotalPoCostLbl.Text = VB6.Format(TotalCost, "##,###,##0.00")

                TmpLineItemTotalCost = TotalCostTxt.Text
                TmpShippingCost = ShippingCostTxt.Text

                If TmpLineItemTotalCost <> TotalCostTxt.Text Or TmpShippingCost <> ShippingCostTxt.Text Or TmpTaxable <> TaxableChk.CheckState Then
                End If

                If LanguageFlag = 0 Then
                    EditCmd.Text = "Edit Line Item"
                End If
                If LanguageFlag = 1 Then
                    EditCmd.Text = "Editar Linea"
                End If

                '''' Since We Are Done Editing Let Enable The cmdNew Button
                If VB.UCase(GlobalPassword) <> SP Then
                    NewCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("PurchaseNew")
                    Add2ndSourceCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("PurchaseNew")
                    EditCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("PurchaseEditLineItem")
                    DelCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("PurchaseDeleteLineItem")
                    DeleteQuoteCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("PurchaseDeleteLineItem")
                Else
                    NewCmd.Enabled = True
                    EditCmd.Enabled = True
                    DelCmd.Enabled = True
                    Add2ndSourceCmd.Enabled = True
                    DeleteQuoteCmd.Enabled = True
                End If
                SearchLst.Enabled = True
                SearchByFrame.Enabled = True
                EnterTxt.Enabled = True
                PrintPOCmd.Enabled = True
                EmailQuoteCmd.Enabled = True
                DisableTxt()

                '''' Clear BackColor For Amex Card Number Field
                CheckNumTxt.BackColor = System.Drawing.Color.White
                CreditCardExpTxt.BackColor = System.Drawing.Color.White
                TrackingNumTxt.BackColor = System.Drawing.Color.White

                '''' Set TextBox BackColors To white
                SetupTextBoxColors()
            End If
            ' Redisplays the screen for the current PO text whenever the save phase runs,
            ' including when no search option matched above.
            GetAndDispPONumScreen((PoNumTxt.Text))
        End If
        ' Reached after the save phase or with an unrecognized caption; the edit-entry phase has
        ' already exited.
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub
End Class
