' Runs quotation entry on this form. NewCmd works as a two-state button: the first click opens an
' empty quotation for entry, and the second click validates and saves a line item, then either
' starts another item or returns to browse mode. Other handlers read NewCmd's caption to tell
' whether entry is in progress. Key-press and leave handlers filter characters through the
' CheckAndFixSQLChar routines, normalize numeric fields and recompute the total cost. The list
' handlers display the selected quotation rows and their pictures, using DoNotExecFlag,
' NeedToClearFlag and StockNumAry to stay in step.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports AllaTo.PRIDANIA

Partial Friend Class InvQuotationFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The branch is chosen by the caption text in either language. The first click relabels the
    ''' button Done/Completo, and the next click takes the save branch. PONumTxt_Leave and
    ''' ProductRootNum_Leave test the same caption, so the text must always match the current mode.
    ''' </summary>
    Private Sub NewCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NewCmd.Click
        Dim Response As MsgBoxResult
        Dim TmpLastNumInfo As New LastNumInfo
        Dim TmpQuoteNum As Integer
        Dim TmpQuoteInfo As New QuotationInfo

        Dim TmpInvInfo As New InventoryInfo
        Dim TmpSerialNumberInfo As New SerialNumberInfo

        CancelLbl.Visible = False

        ' Entry setup disables browsing, editing, printing and deleting so that only the new
        ' quotation can be worked on until Done.
        If NewCmd.Text = "New" Or NewCmd.Text = "Nuevo" Then

            OkToCloseScreenFlag = False

            AddNewVendorCmd.Visible = True
            AddCategoryCmd.Visible = True
            AddNewCostCodeCmd.Visible = True

            ' Changing the caption is what sends the next click into the save branch below.
            If LanguageFlag = 0 Then NewCmd.Text = "Done"
            If LanguageFlag = 1 Then NewCmd.Text = "Completo"

            Add2ndSourceCmd.Enabled = False
            EditCmd.Enabled = False
            PrintPOCmd.Enabled = False
            EmailQuoteCmd.Enabled = False
            DeleteQuoteCmd.Enabled = False
            AddCmd.Enabled = False
            DelCmd.Enabled = False
            SearchLst.Enabled = False
            EnterTxt.Enabled = False
            SearchByFrame.Enabled = False

            ShowForm()

            Picture1.Visible = False
            PoNumLst.Visible = False
            StockNumLst.Visible = False

            EnableTxt()
            ClearTxt()

            CheckNumTxt.Visible = False
            TotalSalesTaxLbl.Text = "0.00"
            TextLbl1.Text = ""

            CreditCardExpTxt.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingAccountNumCmb.Visible = False
            CostCodeCmb.Visible = True
            CreditCardNumTxt.Visible = False
            SupplierNameCmb.Text = ""
            BuyerCmb.Text = ""
            ShipOnAccountChk.CheckState = System.Windows.Forms.CheckState.Unchecked
            If UseSalesTaxFlag = 1 Then
                TaxableChk.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If

            ' Line numbering restarts at 1 for each new quotation, and each Yes answer in the save
            ' branch adds one.
            PoLineItemCntr = 1

            PoDateTxt.Text = Format(Today, ComputerDateFormat)

            ' With automatic numbering, the number comes from GetAndIncrementLastQuoteNum and is
            ' shown without grouping, so 1234 appears as "1234", and focus skips to the supplier.
            ' Otherwise the field opens for typing, and PONumTxt_Leave checks the typed number for
            ' duplicates.
            If AutoQuoteFlag = 1 Then
                TmpQuoteNum = TmpLastNumInfo.GetAndIncrementLastQuoteNum()

                PoNumTxt.Text = VB6.Format(TmpQuoteNum, "##########0")
                SupplierNameCmb.Focus()
            Else
                PoNumTxt.ReadOnly = False

                PoNumTxt.Text = ""
                PoNumTxt.Focus()
            End If

            ' AutoStockNum picks how the stock number is obtained. With 0 the user types it. With
            ' 1 it stays read-only and GetNewNumberCmd fetches it. With 2 it stays read-only and
            ' the manufacturer part number must be picked through SearchAndSelectPartNumsCmd from
            ' a cleared, list-only combo.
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
                SearchAndSelectPartNumsCmd.Visible = True
                ManfPartNumCmb.Items.Clear()
                ManfPartNumCmb.DropDownStyle = ComboBoxStyle.DropDownList
            End If

            If SerializedInvFlag = 1 Then
                SerializedChk.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If

            SetupTextBoxColors()

            ClearShippingTerms()

            Exit Sub
        End If

        ' Save branch: it validates, stores the current line item, then asks whether to add
        ' another.
        If NewCmd.Text = "Done" Or NewCmd.Text = "Completo" Then


            ' On a validation failure the form stays in entry mode, and with AutoStockNum 1 the
            ' get-number button is shown again so a number can still be fetched.
            If Not CheckForAllGoodData() Then
                If AutoStockNum = 1 Then
                    GetNewNumberCmd.Visible = True
                End If
                Exit Sub
            End If

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' The button stays disabled while AddQuotationItem runs and is re-enabled once it
            ' returns.
            NewCmd.Enabled = False

            AddQuotationItem()

            NewCmd.Enabled = True

            ' When CancelFlag is set, the question is skipped. Response 0 is not Yes, so control
            ' falls through to closing out the quotation. A LanguageFlag other than 0 or 1 also
            ' leaves Response at 0 and gives the same result.
            If CancelFlag = False Then
                If LanguageFlag = 0 Then
                    Response = MsgBox("Enter Another Line Item", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Question")
                End If
                If LanguageFlag = 1 Then
                    Response = MsgBox("Introduzca otra partida", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Pregunta")
                End If
            Else
                Response = 0
            End If

            ' On Yes, only the per-item fields are cleared. The header fields (number, date,
            ' buyer, supplier, terms, shipping) are locked, so the next item joins the same
            ' quotation, while ship date and lead time stay editable per item.
            If Response = MsgBoxResult.Yes Then
                PoLineItemCntr = PoLineItemCntr + 1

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
                    ManfPartNumCmb.DropDownStyle = ComboBoxStyle.DropDownList
                End If

                ManfNameCmb.Text = ""

                CommentsRTxt.Text = ""
                VendorInternalPartNumTxt.Text = ""
                PartDescriptionTxt.Text = ""
                ManfPartNumCmb.Text = ""
                CategoryCmb.Text = ""
                SubCategoryCmb.Text = ""

                PartDateCodeTxt.Text = ""
                RevNumTxt.Text = ""
                WeightTxt.Text = "0"
                QtyTxt.Text = "0"
                ReOrderQtyTxt.Text = "0"
                ' The unit cost placeholder follows UnitCostDecimalPlaces. Any value other than 2,
                ' 3 or 4 leaves the previous text in place.
                If UnitCostDecimalPlaces = 2 Then
                    UnitCostTxt.Text = "0.00"
                End If
                If UnitCostDecimalPlaces = 3 Then
                    UnitCostTxt.Text = "0.000"
                End If
                If UnitCostDecimalPlaces = 4 Then
                    UnitCostTxt.Text = "0.0000"
                End If

                TotalCostTxt.Text = "0.00"
                SerializedChk.CheckState = System.Windows.Forms.CheckState.Unchecked
                NonInvItemChk.CheckState = System.Windows.Forms.CheckState.Unchecked

                PoNumTxt.ReadOnly = True
                PoDateTxt.ReadOnly = True
                BuyerCmb.Enabled = False

                TermsCmb.Enabled = False
                ShipViaCmb.Enabled = False

                ServiceCmb.Enabled = False

                CreditCardNumTxt.ReadOnly = True
                CreditCardExpTxt.ReadOnly = True

                SupplierNameCmb.Enabled = False

                ShippingCompanyTxt.ReadOnly = True
                FobPointCmb.Enabled = False
                ShippingCostTxt.ReadOnly = True

                DateShipTxt.ReadOnly = False
                LeadTimeTxt.ReadOnly = False
                TrackingNumTxt.ReadOnly = True

                ShipToRTxt.ReadOnly = True

                ' Focus goes to the first per-item field so the next line can be typed at once.
                VendorInternalPartNumTxt.Focus()

                Me.Cursor = System.Windows.Forms.Cursors.Default

                ' The button keeps its Done caption, so the next click saves the new line item.
                Exit Sub
            End If

            ' The reorder list form is closed if it is open, and the window title searched for
            ' depends on DonationModeFlag.
            If DonationModeFlag = 1 Then
                If FindIfWindowOpen("Parts to Request Menu") Then
                    ReorderListOfPartsFrm.DefInstance.Close()
                End If
            Else
                If FindIfWindowOpen("Reorder List of Parts Menu") Then
                    ReorderListOfPartsFrm.DefInstance.Close()
                End If
            End If

            If LanguageFlag = 0 Then NewCmd.Text = "New"
            If LanguageFlag = 1 Then NewCmd.Text = "Nuevo"

            ' Unless the upper-cased GlobalPassword equals SP, each button's state comes from the
            ' first row of the Passwords rights table. DeleteQuoteCmd follows the delete-line-item
            ' right.
            If UCase(GlobalPassword) <> SP Then
                NewCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)!PurchaseNew
                Add2ndSourceCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)!PurchaseNew
                EditCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)!PurchaseEditLineItem
                DelCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)!PurchaseDeleteLineItem
                AddCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)!PurchaseAddLineItem
                DeleteQuoteCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)!PurchaseDeleteLineItem

            Else
                AddCmd.Enabled = True
                NewCmd.Enabled = True
                EditCmd.Enabled = True
                DelCmd.Enabled = True
                Add2ndSourceCmd.Enabled = True
                DeleteQuoteCmd.Enabled = True
            End If

            AddNewVendorCmd.Visible = False
            AddCategoryCmd.Visible = False

            SearchLst.Enabled = True
            EnterTxt.Enabled = True
            SearchByFrame.Enabled = True
            PrintPOCmd.Enabled = True
            EmailQuoteCmd.Enabled = True

            ' Back in browse mode, the fields are locked and recolored.
            DisableTxt()

            SetupTextBoxColors()

            CheckNumTxt.BackColor = System.Drawing.Color.White
            CreditCardExpTxt.BackColor = System.Drawing.Color.White
            TrackingNumTxt.BackColor = System.Drawing.Color.White
            StockNumTxt.Visible = True

            ' NeedToClearFlag makes the next SearchLst selection clear the form before showing
            ' anything.
            NeedToClearFlag = True

            GetNewNumberCmd.Visible = False

            ' The saved quotation is reloaded by the number still held in PoNumTxt.
            GetAndDispPONumScreen(PoNumTxt.Text)

            Me.Cursor = System.Windows.Forms.Cursors.Default

            Exit Sub
        End If
        ' Reached only when the caption matches neither state.
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub
    ''' <summary>
    ''' Space always passes. Any other key is swallowed when CheckAndFixSQLChar returns 32 for it,
    ''' and a KeyAscii of 0 is swallowed as well.
    ''' </summary>
    Private Sub PartDateCodeTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles PartDateCodeTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If Not KeyAscii = 32 Then
            If CheckAndFixSQLChar(KeyAscii) = 32 Then
                eventArgs.Handled = True
                Exit Sub
            End If
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' On leave, the text is rebuilt one character at a time through CheckAndFixSQLChar1. This also
    ''' covers pasted text, which never raises KeyPress.
    ''' </summary>
    Private Sub PartDateCodeTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PartDateCodeTxt.Leave
        Dim TempTxt As String
        Dim i As Short

        TempTxt = ""
        For i = 1 To Len(PartDateCodeTxt.Text)
            TempTxt = TempTxt & CheckAndFixSQLChar1(Mid(PartDateCodeTxt.Text, i, 1))
        Next i
        PartDateCodeTxt.Text = TempTxt
    End Sub
    ''' <summary>
    ''' Same key filter as PartDateCodeTxt.
    ''' </summary>
    Private Sub PartDescriptionTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles PartDescriptionTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If Not KeyAscii = 32 Then
            If CheckAndFixSQLChar(KeyAscii) = 32 Then
                eventArgs.Handled = True
                Exit Sub
            End If
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same per-character cleanup as PartDateCodeTxt on leave.
    ''' </summary>
    Private Sub PartDescriptionTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PartDescriptionTxt.Leave
        Dim TempTxt As String
        Dim i As Short

        TempTxt = ""
        For i = 1 To Len(PartDescriptionTxt.Text)
            TempTxt = TempTxt & CheckAndFixSQLChar1(Mid(PartDescriptionTxt.Text, i, 1))
        Next i
        PartDescriptionTxt.Text = TempTxt
    End Sub
    ''' <summary>
    ''' For stock-number, manufacturer-number and part-name searches, the list index maps directly
    ''' to the row of the PoDDS Quotation table, and that row is displayed. For a buyer search, the
    ''' selected item is used as a quote number and all of its line items are loaded.
    ''' </summary>
    Private Sub PONumLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PoNumLst.SelectedIndexChanged
        If DoNotExecFlag = True Then Exit Sub

        Dim TmpStockNumDs As DataSet
        Dim TmpQuoteInfo As New QuotationInfo
        Dim NumQuoteForInvoice As Integer
        Dim i As Integer

        ' Selection changes raised while the form is still initializing are ignored.
        If DefInstance.IsInitializing Then Exit Sub

        If StockNumOpt.Checked = True Or ManfNumOpt.Checked = True Or PartNameOpt.Checked = True Then
            PictureFilename = Trim(PoDDS.Tables("Quotation").Rows(PoNumLst.SelectedIndex)!StockNum)
            Image.FindImage(Picture1, PictureFilename)
            DisplayPo(PoNumLst.SelectedIndex)

        End If

        If BuyerOpt.Checked = True Then
            StockNumLst.Items.Clear()

            ' The quote's rows fill StockNumLst with stock numbers. StockNumAry gets their
            ' AutoNumber keys in the same order, so list index k matches StockNumAry(k).
            TmpStockNumDs = TmpQuoteInfo.GetQuotationInfo(PoNumLst.SelectedItem, "QuoteNum", "")

            NumQuoteForInvoice = TmpStockNumDs.Tables("Quotation").Rows.Count

            ' ReDim with the row count gives slots 0 to N, and only 0 to N-1 are filled. For
            ' example, 3 rows fill slots 0 to 2 and leave slot 3 unused.
            ReDim StockNumAry(NumQuoteForInvoice)

            For i = 1 To NumQuoteForInvoice
                StockNumAry(i - 1) = TmpStockNumDs.Tables("Quotation").Rows(i - 1)!AutoNumber
                StockNumLst.Items.Add((TmpStockNumDs.Tables("Quotation").Rows(i - 1)!StockNum))
            Next i
            ' The first line item is selected and displayed through its AutoNumber key rather than
            ' its stock number.
            StockNumLst.SelectedIndex = 0
            DoNotExecFlag = False
            PictureFilename = Trim(TmpStockNumDs.Tables("Quotation").Rows(0)!StockNum)
            Image.FindImage(Picture1, PictureFilename)
            DisplayPo_AutoNumber(StockNumAry(0))

        End If

    End Sub

    ''' <summary>
    ''' Same key filter as PartDateCodeTxt.
    ''' </summary>
    Private Sub PONumTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles PoNumTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If Not KeyAscii = 32 Then
            If CheckAndFixSQLChar(KeyAscii) = 32 Then
                eventArgs.Handled = True
                Exit Sub
            End If
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' On leave, the number is cleaned through CheckAndFixSQLChar1 and then checked for duplicates
    ''' in two cases. The first is a new quotation with manual numbering. The second is an edit
    ''' where the number differs, ignoring case, from TmpPONumTxt, so an unchanged number is not
    ''' reported as its own duplicate.
    ''' </summary>
    Private Sub PONumTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PoNumTxt.Leave
        Dim TempTxt As String
        Dim i As Integer
        Dim Response As MsgBoxResult

        Dim TmpQuoteInfo As New QuotationInfo


        TempTxt = ""
        For i = 1 To Len(PoNumTxt.Text)
            TempTxt = TempTxt & CheckAndFixSQLChar1(Mid(PoNumTxt.Text, i, 1))
        Next i
        PoNumTxt.Text = TempTxt


        If AutoQuoteFlag = 0 And (NewCmd.Text = "Done" Or NewCmd.Text = "Completo") Then
            If TmpQuoteInfo.CheckForDupQuoteNum(PoNumTxt.Text) = True Then
                ' A duplicate only triggers a message and returns focus; the typed number is not
                ' changed.
                If LanguageFlag = 0 Then Response = MsgBox("Duplicate Quotation Order Number", MsgBoxStyle.Critical, "Please Change")
                If LanguageFlag = 1 Then Response = MsgBox("Cotización número repetido", MsgBoxStyle.Critical, "Por favor, Cambio")
                PoNumTxt.Focus()
            End If
        End If


        If EditCmd.Text = "Done" And UCase(PoNumTxt.Text) <> UCase(TmpPONumTxt) Then
            If TmpQuoteInfo.CheckForDupQuoteNum(PoNumTxt.Text) = True Then
                If LanguageFlag = 0 Then Response = MsgBox("Duplicate Quotation Order Number", MsgBoxStyle.Critical, "Please Change")
                If LanguageFlag = 1 Then Response = MsgBox("Cotización número repetido", MsgBoxStyle.Critical, "Por favor, Cambio")
                PoNumTxt.Focus()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Printing needs either the list or the number field to be showing. LoadPrintPo prepares
    ''' PrintPoDt, which is handed to PrintPortrait through the shared PrintReportName and PrintDt
    ''' values.
    ''' </summary>
    Private Sub PrintPOCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintPOCmd.Click
        If PoNumLst.Visible = False And PoNumTxt.Visible = False Then Exit Sub
        PrintPOCmd.Enabled = False
        EmailQuoteCmd.Enabled = False
        LoadPrintPo()

        Dim MyForm As System.Windows.Forms.Form = New PrintPortrait

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        PrintPOCmd.Enabled = False
        ButtonFrame.Enabled = False

        PrintReportName = "Quoterpt1salestax.rpt"
        PrintDt = PrintPoDt
        ' Show does not wait for the print form, so the buttons below are re-enabled right after
        ' it opens.
        MyForm.Show()

        Me.Cursor = System.Windows.Forms.Cursors.Default

        PrintPOCmd.Enabled = True
        EmailQuoteCmd.Enabled = True
        ButtonFrame.Enabled = True


    End Sub
    ''' <summary>
    ''' This runs only while New, Add or Edit shows Done and the web shopping cart is on. It copies
    ''' the extended description from the first inventory row with that root number. A null value
    ''' clears the field, and finding no row leaves the field unchanged.
    ''' </summary>
    Private Sub ProductRootNum_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ProductRootNum.Leave
        Dim TmpDs As DataSet
        Dim TmpInvInfo As New InventoryInfo

        If NewCmd.Text = "Done" Or AddCmd.Text = "Done" Or EditCmd.Text = "Done" Then
            If WebShoppingCartFlag = 1 Then
                TmpDs = TmpInvInfo.GetInventoryRootNumInfo(Trim(ProductRootNum.Text))
                If TmpDs.Tables("Inventory").Rows.Count > 0 Then
                    If Not CheckNull(TmpDs.Tables("Inventory").Rows(0)!ExtenedDescription) Then
                        ExtenedDescriptiontTxt.Text = TmpDs.Tables("Inventory").Rows(0)!ExtenedDescription
                    Else
                        ExtenedDescriptiontTxt.Text = ""
                    End If
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' The selection length is set to the trimmed text length, counted from the current selection
    ''' start, so the existing value can be typed over.
    ''' </summary>
    Private Sub QtyTxt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles QtyTxt.Enter
        QtyTxt.SelectionLength = VB.Len(Trim(QtyTxt.Text))
    End Sub
    ''' <summary>
    ''' Enter moves focus to the unit cost field, and no other key is blocked here.
    ''' </summary>
    Private Sub QtyTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles QtyTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        If (KeyAscii = 13) Then
            UnitCostTxt.Focus()
        End If

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Blank or non-numeric text becomes 0. CInt then rounds half to even, so "2.5" becomes 2 and
    ''' "3.7" becomes 4. The total is recomputed as a Single only when the unit cost is above zero:
    ''' 1.25 times 4 shows "5.00". A zero unit cost leaves the previous total in place.
    ''' </summary>
    Private Sub QtyTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles QtyTxt.Leave

        Dim TotalCost As Single

        If Not IsNumeric(QtyTxt.Text) = True Then
            QtyTxt.Text = "0"
        End If
        If Len(Trim(QtyTxt.Text)) = 0 Then
            QtyTxt.Text = "0"
        End If

        QtyTxt.Text = CStr(CInt(QtyTxt.Text))

        ' A non-numeric unit cost is reset to a zero placeholder that matches
        ' UnitCostDecimalPlaces.
        If Not IsNumeric(UnitCostTxt.Text) = True Then
            If UnitCostDecimalPlaces = 2 Then
                UnitCostTxt.Text = "0.00"
            End If
            If UnitCostDecimalPlaces = 3 Then
                UnitCostTxt.Text = "0.000"
            End If
            If UnitCostDecimalPlaces = 4 Then
                UnitCostTxt.Text = "0.0000"
            End If
        End If

        If Val(UnitCostTxt.Text) > 0 Then
            TotalCost = CSng(UnitCostTxt.Text) * CInt(QtyTxt.Text)
            TotalCostTxt.Text = VB6.Format(TotalCost, "###########0.00")
        End If

    End Sub
    ''' <summary>
    ''' Selects the trimmed text length, as in QtyTxt_Enter.
    ''' </summary>
    Private Sub ReOrderQtyTxt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ReOrderQtyTxt.Enter
        ReOrderQtyTxt.SelectionLength = VB.Len(Trim(ReOrderQtyTxt.Text))
    End Sub
    ''' <summary>
    ''' Only non-numeric text is replaced. Numeric input, including decimals, is kept as typed.
    ''' </summary>
    Private Sub ReOrderQtyTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ReOrderQtyTxt.Leave
        If Not IsNumeric(ReOrderQtyTxt.Text) = True Then
            ReOrderQtyTxt.Text = "0"
        End If
    End Sub
    ''' <summary>
    ''' The key filter here uses CheckAndFixSQLChar2, while the leave handler cleans the text with
    ''' CheckAndFixSQLChar1.
    ''' </summary>
    Private Sub RevNumTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles RevNumTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If Not KeyAscii = 32 Then
            If CheckAndFixSQLChar2(KeyAscii) = 32 Then
                eventArgs.Handled = True
                Exit Sub
            End If
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    Private Sub RevNumTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RevNumTxt.Leave
        Dim TempTxt As String
        Dim i As Short

        TempTxt = ""
        For i = 1 To Len(RevNumTxt.Text)
            TempTxt = TempTxt & CheckAndFixSQLChar1(Mid(RevNumTxt.Text, i, 1))
        Next i
        RevNumTxt.Text = TempTxt
    End Sub
    ''' <summary>
    ''' Selections are ignored while DoNotExecFlag is set, during initialization, and when nothing
    ''' is selected. After a save, NeedToClearFlag clears the form once before the new selection is
    ''' shown.
    ''' </summary>
    Private Sub SearchLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst.SelectedIndexChanged
        If DoNotExecFlag = True Then Exit Sub
        If DefInstance.IsInitializing Then Exit Sub
        If SearchLst.SelectedIndex = -1 Then Exit Sub

        If NeedToClearFlag = True Then
            ClearForm()
        End If

        ' Each search option decides what NameLbl and the picture show. When the field is null,
        ' NameLbl keeps its previous text.
        If PoNumOpt.Checked = True Then
            NameLbl.Visible = True
            If CheckNull(SearchDs.Tables("Quotation").Rows(SearchLst.SelectedIndex)!SupplierName) = False Then
                NameLbl.Text = SearchDs.Tables("Quotation").Rows(SearchLst.SelectedIndex)!SupplierName
            End If

            Picture1.Visible = False
        End If

        ' The picture is looked up by stock number but only loaded when the manufacturer part
        ' number is not null.
        If StockNumOpt.Checked = True Or ManfNumOpt.Checked = True Then
            If CheckNull(SearchDs.Tables("Quotation").Rows(SearchLst.SelectedIndex)!ManfPartNum) = False Then
                PictureFilename = Trim(SearchDs.Tables("Quotation").Rows(SearchLst.SelectedIndex)!StockNum)
                Image.FindImage(Picture1, PictureFilename)
            End If
            NameLbl.Visible = True
            If CheckNull(SearchDs.Tables("Quotation").Rows(SearchLst.SelectedIndex)!SupplierName) = False Then
                NameLbl.Text = SearchDs.Tables("Quotation").Rows(SearchLst.SelectedIndex)!SupplierName
            End If
        End If

        If ManfNameOpt.Checked = True Or BuyerOpt.Checked = True Then
            NameLbl.Visible = False
            Picture1.Visible = False
        End If

        ' For part-name searches, NameLbl shows the manufacturer part number instead of the
        ' supplier, and the picture is always looked up.
        If PartNameOpt.Checked = True Then

            NameLbl.Visible = True
            If CheckNull(SearchDs.Tables("Quotation").Rows(SearchLst.SelectedIndex)!ManfPartNum) = False Then
                NameLbl.Text = SearchDs.Tables("Quotation").Rows(SearchLst.SelectedIndex)!ManfPartNum
            End If

            PictureFilename = Trim(SearchDs.Tables("Quotation").Rows(SearchLst.SelectedIndex)!StockNum)
            Image.FindImage(Picture1, PictureFilename)
        End If

    End Sub
End Class
