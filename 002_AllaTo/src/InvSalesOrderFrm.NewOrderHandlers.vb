' Event handlers for the sales-order form: they show a customer's details, open the ship-date
' picker, reset the search mode and create a new sales order. NewCmd_Click works as a two-state
' toggle keyed on its own caption. The first click clears and unlocks the form and assigns an
' order number. Each later click validates and saves one line item, then either prepares the next
' line or finishes and reloads the saved order. The handlers share form-level state such as
' NeedToClearFlag, SalesOrderLineItemCntr, LanguageFlag and WebShoppingCartFlag. LanguageFlag 0
' selects English text and 1 selects Spanish.
Option Strict Off
Option Explicit On


Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports AllaTo.PRIDANIA
Imports AllaTo.GlobalS

Partial Friend Class InvSalesOrderFrm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Shows a message box with the shipping address and contact data of the customer named in
    ''' CustomerNameCmb. If no customer row is found, or LanguageFlag is neither 0 nor 1, nothing is
    ''' shown.
    ''' </summary>
    Private Sub Label1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1.Click
        Dim MessageString As String
        Dim CustSingleInfo As CustomerInfo
        Dim CustDs As DataSet
        Dim Ans As MsgBoxResult
        Dim AcctSingleInfo As AccountInfo
        Dim AcctDs As DataSet
        Dim AccountName As String
        Dim AccountNum As String
        Dim ShipToAddress As String
        Dim Comment As String
        Dim LoginName As String
        Dim EmailAddressString As String
        Dim FaxNum As String
        Dim LoginNameList As String
        Dim CustPassword As String
        Dim PhoneNum As String

        CustPassword = ""
        AccountNum = ""
        AccountName = ""
        CustSingleInfo = New CustomerInfo
        AcctSingleInfo = New AccountInfo
        ' The lookup key is the trimmed combo text, and only the first returned row is read.
        CustDs = CustSingleInfo.GetSingleInfo(Trim(CustomerNameCmb.Text))
        If CustDs.Tables("Customer").Rows.Count > 0 Then
            If Not CheckNull((CustDs.Tables("Customer").Rows(0).Item("CustomerName"))) Then
                ' The customer name is padded with spaces to 63 characters and used as the message
                ' box title. For example, "Acme" (4 characters) gets 59 spaces appended.
                LoginNameList = CustDs.Tables("Customer").Rows(0).Item("CustomerName") + Space(63 - Len(CustDs.Tables("Customer").Rows(0).Item("CustomerName")))
            Else
                LoginNameList = Space(63)
            End If

            If Not CheckNull((CustDs.Tables("Customer").Rows(0).Item("ShippingAddressMemo"))) Then
                ShipToAddress = CustDs.Tables("Customer").Rows(0).Item("ShippingAddressMemo")
            Else
                ShipToAddress = ""
            End If

            If Not CheckNull((CustDs.Tables("Customer").Rows(0).Item("ContactName"))) Then
                LoginName = CustDs.Tables("Customer").Rows(0).Item("ContactName")
            Else
                LoginName = ""
            End If

            ' Password, account number and account name are fetched only in web-shopping-cart
            ' mode. Otherwise they keep the empty values set at the top and are not shown.
            If WebShoppingCartFlag = 1 Then
                If Not CheckNull((CustDs.Tables("Customer").Rows(0).Item("UserPassword"))) Then
                    CustPassword = Trim(CustDs.Tables("Customer").Rows(0).Item("UserPassword"))
                Else
                    CustPassword = ""
                End If

                If Not CheckNull((CustDs.Tables("Customer").Rows(0).Item("AccountNum"))) Then
                    AccountNum = Trim(CustDs.Tables("Customer").Rows(0).Item("AccountNum"))
                    ' The account name comes from a second lookup keyed on the customer's account
                    ' number. It reads the "ReqAccount" table and falls back to "" when no row or
                    ' a null name is returned.
                    AcctDs = AcctSingleInfo.GetSingleAccountInfo(Trim(AccountNum))
                    If AcctDs.Tables("ReqAccount").Rows.Count > 0 Then
                        If Not CheckNull((AcctDs.Tables("ReqAccount").Rows(0).Item("AccountName"))) Then
                            AccountName = Trim(AcctDs.Tables("ReqAccount").Rows(0).Item("AccountName"))
                        Else
                            AccountName = ""
                        End If
                    Else
                        AccountName = ""
                    End If
                Else
                    AccountNum = ""
                    AccountName = ""
                End If
            End If

            If Not CheckNull((CustDs.Tables("Customer").Rows(0).Item("EmailAddress"))) Then
                EmailAddressString = CustDs.Tables("Customer").Rows(0).Item("EmailAddress")
            Else
                EmailAddressString = ""
            End If

            If Not CheckNull((CustDs.Tables("Customer").Rows(0).Item("Phone"))) Then
                PhoneNum = CustDs.Tables("Customer").Rows(0).Item("Phone")
            Else
                PhoneNum = ""
            End If

            If Not CheckNull((CustDs.Tables("Customer").Rows(0).Item("Fax"))) Then
                FaxNum = CustDs.Tables("Customer").Rows(0).Item("Fax")
            Else
                FaxNum = ""
            End If

            If Not CheckNull((CustDs.Tables("Customer").Rows(0).Item("Comment"))) Then
                Comment = CustDs.Tables("Customer").Rows(0).Item("Comment")
            Else
                Comment = ""
            End If

            ' The English layout differs by mode: the plain layout shows phone, fax, contact,
            ' e-mail and comments, while the web-cart layout adds login name, password and account
            ' fields.
            If LanguageFlag = 0 Then
                If WebShoppingCartFlag = 0 Then
                    MessageString = ShipToAddress & vbCrLf & vbCrLf & "Phone # :   " & PhoneNum & vbCrLf & "Fax # :       " & FaxNum & vbCrLf & "Contact :    " & LoginName & vbCrLf & "E-mail :     " & EmailAddressString & vbCrLf & "Comments :   " & Comment
                    Ans = MsgBox(MessageString, MsgBoxStyle.OkOnly, LoginNameList)
                Else
                    MessageString = ShipToAddress & vbCrLf & vbCrLf & "Login Name     : " & LoginName & vbCrLf & "Password        : " & CustPassword & vbCrLf & "Account #       : " & AccountNum & vbCrLf & "Account Name : " & AccountName & vbCrLf & "E-mail               : " & EmailAddressString & vbCrLf & "Phone #           : " & PhoneNum & vbCrLf & "Fax #               : " & FaxNum & vbCrLf & "Comments        : " & vbCrLf & Comment
                    Ans = MsgBox(MessageString, MsgBoxStyle.OkOnly, LoginNameList)
                End If
            End If

            ' Spanish labels for the same two layouts, built from the same gathered values.
            If LanguageFlag = 1 Then
                If WebShoppingCartFlag = 0 Then
                    MessageString = ShipToAddress & vbCrLf & vbCrLf & "Teléfono # :   " & PhoneNum & vbCrLf & "Fax # :       " & FaxNum & vbCrLf & "Contacto :    " & LoginName & vbCrLf & "E-mail :     " & EmailAddressString & vbCrLf & "Comentarios :   " & Comment
                    Ans = MsgBox(MessageString, MsgBoxStyle.OkOnly, LoginNameList)
                Else
                    MessageString = ShipToAddress & vbCrLf & vbCrLf & "Entrar Nombre     : " & LoginName & vbCrLf & "Contraseña        : " & CustPassword & vbCrLf & "Cuenta #       : " & AccountNum & vbCrLf & "Nombre de la cuenta : " & AccountName & vbCrLf & "E-mail               : " & EmailAddressString & vbCrLf & "Phone #           : " & PhoneNum & vbCrLf & "Fax #               : " & FaxNum & vbCrLf & "Comments        : " & vbCrLf & Comment
                    Ans = MsgBox(MessageString, MsgBoxStyle.OkOnly, LoginNameList)
                End If
            End If

        End If

    End Sub
    ''' <summary>
    ''' Clicking the ship-date label opens the date picker, but only while the ship-date box is
    ''' editable.
    ''' </summary>
    Private Sub Label17_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label17.Click

        If DateShipTxt.ReadOnly = False Then
            DateShipPick.Visible = True
            If VB.Len(VB.Trim(DateShipTxt.Text)) > 0 Then
                Try
                    ' Text that cannot be parsed as a date is ignored, so the picker keeps
                    ' whatever value it already had.
                    DateShipPick.Value = CDate(DateShipTxt.Text)
                Catch ex As Exception
                End Try
            Else
                ' An empty ship-date box seeds the picker with today's date.
                DateShipPick.Value = Today
            End If
            DateShipPick.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Switching the search mode to manufacturer part number resets the search area and disables
    ''' line-item commands until a new order is found.
    ''' </summary>
    Private Sub ManfNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ManfNumOpt.CheckedChanged
        ' Checked changes raised while the form is still being built are ignored.
        If DefInstance.IsInitializing Then Exit Sub

        ' CheckedChanged fires both for the button being cleared and for the one being set, so
        ' only the newly checked button acts. The late-bound Checked call relies on Option Strict
        ' Off.
        If eventSender.Checked Then
            ' NeedToClearFlag is set when an order has been finished, so a previously displayed
            ' order is wiped before the new search begins.
            If NeedToClearFlag = True Then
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
    ''' First click (caption "New"/"Nuevo") enters new-order mode. Later clicks (caption
    ''' "Done"/"Completo") save a line item and either stay in that mode for another line or restore
    ''' the normal screen.
    ''' </summary>
    Private Sub NewCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NewCmd.Click
        Dim LNumInfo As LastNumInfo
        Dim ConnectionString As ConnectionStrings
        Dim Ans As MsgBoxResult

        LNumInfo = New LastNumInfo
        ConnectionString = New ConnectionStrings

        ' The mode is read from the button caption, so the caption must stay one of these four
        ' exact strings.
        If NewCmd.Text = "New" Or NewCmd.Text = "Nuevo" Then
            If LanguageFlag = 0 Then
                NewCmd.Text = "Done"
            End If

            If LanguageFlag = 1 Then
                NewCmd.Text = "Completo"
            End If

            ' Navigation and order-level commands are disabled so the user cannot leave the order
            ' half-entered.
            AddNewCustomerCmd.Visible = True
            DeleteSalesOrderCmd.Enabled = False
            PrintSOCmd.Enabled = False
            PrintSOShippingQtyCmd.Enabled = False
            AddEditInvoiceNumCmd.Enabled = False
            EditCmd.Enabled = False
            AddCmd.Enabled = False
            DelCmd.Enabled = False
            ProcessShipmentCmd.Enabled = False
            SearchLst.Enabled = False
            EnterTxt.Enabled = False
            SearchByFrame.Enabled = False
            ShowForm()

            SalesOrderLst.Visible = False
            SalesOrderTxt.Visible = True
            CustomerOrderTxt.Visible = True
            AmendmentTxt.Visible = True
            StockNumLst.Visible = False
            StockNumTxt.Visible = True
            SearchAndSelectPartNumsCmd.Visible = True
            ProfitFrame.Visible = True
            EnableTxt()
            ClearTxt()
            TotalSalesTaxLbl.Text = "0.00"
            If UseSalesTaxFlag = 1 Then
                TaxableChk.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If
            SalesPersonCmb.Text = CurrentUser
            OldSalesQty = ""
            Picture1.Visible = False
            WePayShippingChk.CheckState = System.Windows.Forms.CheckState.Unchecked
            ' With automatic numbering, the order number is taken from LNumInfo before any order
            ' data is entered, and the box is locked. Otherwise the user types the number.
            If AutoSoNum = 1 Then
                Dim NextSONum As Integer
                Dim SaleOrderPrefix As String
                Dim FixedSalesOrderPrefix As String

                FixedSalesOrderPrefix = ""
                NextSONum = LNumInfo.GetAndIncrementLastLastSONum()
                If PromptforSalesPrefixFlag = 1 Then
                    SaleOrderPrefix = ConnectionString.ReadSalesOrderPrefix()
                    ' The stored prefix is offered as the default and the user may change it.
                    SaleOrderPrefix = InputBox("Enter S.O. Prefix if Desired", "S.O. Prefix 14 Chars Max", SaleOrderPrefix)
                    ' The prefix is limited to 14 characters to match the limit shown in the input
                    ' box title.
                    If VB.Len(VB.Trim(SaleOrderPrefix)) > 14 Then
                        SaleOrderPrefix = VB.Left(SaleOrderPrefix, 14)
                    End If
                    ' Each character of the trimmed prefix passes through CheckAndFixSQLChar1 one
                    ' at a time, and the result is upper-cased. For example, "ab" with next number
                    ' 1025 gives "AB1025".
                    For i As Integer = 1 To VB.Len(VB.Trim(SaleOrderPrefix))
                        FixedSalesOrderPrefix = FixedSalesOrderPrefix & CheckAndFixSQLChar1(VB.Mid(VB.Trim(SaleOrderPrefix), i, 1))
                    Next
                    FixedSalesOrderPrefix = UCase(FixedSalesOrderPrefix)
                End If
                ' The format "##########0" prints the number without separators and always prints
                ' at least one digit, so 0 becomes "0".
                SalesOrderTxt.Text = FixedSalesOrderPrefix & VB6.Format(NextSONum, "##########0")
                SalesOrderTxt.ReadOnly = True
                SalesOrderTxt.BackColor = Color.White
            Else
                SalesOrderTxt.ReadOnly = False
                SalesOrderTxt.Text = ""
            End If

            DateTxt.Text = Format(Today, ComputerDateFormat)
            ' Line numbering restarts at 1 for every new order. The item number box is filled from
            ' the counter only when SalesOrderAutoItemNum is 0.
            SalesOrderLineItemCntr = 1
            If SalesOrderAutoItemNum = 0 Then
                ItemNumTxt.Text = Format(SalesOrderLineItemCntr, "#######")
            End If
            SetupTextBoxColors()
            CustomerNameCmb.Text = ""
            CustomerNameCmb.Focus()
            PartRevCmb.Visible = False
            RevNumTxt.Visible = False
            ' In web-cart mode the read-only account label is swapped for an editable account
            ' combo during entry. The finishing branch swaps them back.
            If WebShoppingCartFlag = 1 Then
                AccountNumLbl.Visible = False
                AccountNumCmb.Visible = True
                AccountNumCmb.Text = ""
            End If
        ElseIf NewCmd.Text = "Done" Or NewCmd.Text = "Completo" Then
            ' If validation fails, the handler returns still in Done mode, so the user can correct
            ' the data and click again.
            If CheckForAllGoodData() = False Then
                Exit Sub
            End If

            ' CancelFlag is checked after the save; when it is True, the prompt is skipped and the
            ' order is finished at once.
            AddSalesOrderItem()
            If CancelFlag = False Then

                If LanguageFlag = 0 Then
                    ' The default button is No, so pressing Enter finishes the order. If
                    ' LanguageFlag is neither 0 nor 1, Ans stays unset and the order also
                    ' finishes.
                    Ans = MsgBox("Enter Another Line Item", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Question")
                End If
                If LanguageFlag = 1 Then
                    Ans = MsgBox("Introduzca otra partida", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Pregunta")
                End If

                If Ans = MsgBoxResult.Yes Then
                    Picture1.Visible = False
                    QtyInStkLbl.Visible = False
                    SearchAndSelectPartNumsCmd.Visible = True
                    ' Ship-to text and the drop-ship option stay editable for later lines only
                    ' when SalesShipToOtherLineItemFlag is nonzero. Otherwise every line uses the
                    ' first line's ship-to.
                    If SalesShipToOtherLineItemFlag = 0 Then
                        ShipToRTxt.ReadOnly = True
                        ShipToRTxt.BackColor = SystemColors.Window
                        DropShipChk.Enabled = False
                    Else
                        ShipToRTxt.ReadOnly = False
                        ShipToRTxt.BackColor = Color.LightYellow
                        DropShipChk.Enabled = True
                    End If
                    StockNumTxt.Text = ""
                    ManfPartNumTxt.Text = ""
                    ' The counter advances once per accepted "Yes", so the second line gets item
                    ' number 2 when numbering is not automatic.
                    SalesOrderLineItemCntr = SalesOrderLineItemCntr + 1
                    If SalesOrderAutoItemNum = 0 Then
                        ItemNumTxt.Text = Format(SalesOrderLineItemCntr, "#######")
                    End If
                    StockNumTxt.Text = ""
                    PartDescriptionLbl.Text = ""
                    QtyTxt.Text = "0"
                    ' The unit-price placeholder matches the configured decimal places 2, 3 or 4.
                    ' Any other setting leaves the previous line's price text in place.
                    If UnitCostDecimalPlaces = 2 Then
                        UnitPriceTxt.Text = "0.00"
                    End If
                    If UnitCostDecimalPlaces = 3 Then
                        UnitPriceTxt.Text = "0.000"
                    End If
                    If UnitCostDecimalPlaces = 4 Then
                        UnitPriceTxt.Text = "0.0000"
                    End If
                    TotalPriceTxt.Text = "0.00"
                    CommentsRTxt.Text = ""
                    BatchCodeTxt.Text = ""
                    CustomerInternalStockNumTxt.Text = ""
                    ' Header fields are locked after the first line so every line item of the
                    ' order shares the same customer, number, dates and shipping terms.
                    CustomerNameCmb.Enabled = False
                    SalesOrderTxt.ReadOnly = True
                    CustomerOrderTxt.ReadOnly = True
                    AmendmentTxt.ReadOnly = True
                    DateTxt.ReadOnly = True
                    SalesPersonCmb.Enabled = False
                    TermsCmb.Enabled = False
                    ShipViaCmb.Enabled = False
                    PrintSOCmd.Enabled = True
                    PrintSOShippingQtyCmd.Enabled = True
                    ServiceCmb.Enabled = False
                    ShippingCompanyTxt.ReadOnly = True
                    FobPointCmb.Enabled = False
                    ShippingCostTxt.ReadOnly = True
                    ShippingAccountNumTxt.ReadOnly = True
                    ShippingCompanyTxt.ReadOnly = True
                    CheckNumTxt.ReadOnly = True
                    TrackingNumTxt.ReadOnly = True
                    PartRevCmb.Visible = False
                    RevNumTxt.Visible = False
                    CustomerInternalStockNumTxt.Focus()
                    ' Returning here keeps the caption "Done"/"Completo", so the next click saves
                    ' the next line instead of starting a new order.
                    Exit Sub
                End If
            End If

            ' Finishing restores the "New" caption so the next click starts another order.
            If LanguageFlag = 0 Then
                NewCmd.Text = "New"
            End If
            If LanguageFlag = 1 Then
                NewCmd.Text = "Nuevo"
            End If
            AddNewCustomerCmd.Visible = False
            'UPGRADE_WARNING: Couldn't resolve default property of object InvP.GlobalPassword. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            If UCase(GlobalPassword) <> SP Then
                'UPGRADE_WARNING: Couldn't resolve default property of object RightsDs.Tables.Item().Rows(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                NewCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesNew")
                'UPGRADE_WARNING: Couldn't resolve default property of object RightsDs.Tables.Item().Rows(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                AddCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesAddLineItem")
                'UPGRADE_WARNING: Couldn't resolve default property of object RightsDs.Tables.Item().Rows(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                EditCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesEditLineItem")
                'UPGRADE_WARNING: Couldn't resolve default property of object RightsDs.Tables.Item().Rows(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                DelCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesDeleteLineItem")
                'UPGRADE_WARNING: Couldn't resolve default property of object RightsDs.Tables.Item().Rows(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                DeleteSalesOrderCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesCancelSalesOrder")
                'UPGRADE_WARNING: Couldn't resolve default property of object RightsDs.Tables.Item().Rows(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                AddEditInvoiceNumCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesEditLineItem")
                'UPGRADE_WARNING: Couldn't resolve default property of object RightsDs.Tables.Item().Rows(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                ProcessShipmentCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesEditLineItem")
            Else
                ' When GlobalPassword matches SP, all commands are enabled. Otherwise each one
                ' follows the user's rights row, and the invoice-number and shipment commands both
                ' use the SalesEditLineItem right.
                NewCmd.Enabled = True
                AddCmd.Enabled = True
                EditCmd.Enabled = True
                DelCmd.Enabled = True
                DeleteSalesOrderCmd.Enabled = True
                AddEditInvoiceNumCmd.Enabled = True
                ProcessShipmentCmd.Enabled = True
            End If

            ' The commands disabled during entry are re-enabled and the text boxes are locked
            ' again.
            ApplyTemplateCmd.Enabled = True
            PrintSOCmd.Enabled = True
            PrintSOShippingQtyCmd.Enabled = True
            SearchLst.Enabled = True
            SearchByFrame.Enabled = True
            EnterTxt.Enabled = True
            ProfitFrame.Visible = True
            DisableTxt()
            ' The flag makes the next search-mode change clear this order from the screen.
            NeedToClearFlag = True
            WarehouseLbl.Visible = False
            WarehouseCmb.Visible = False
            QtyInStkLbl.Visible = False
            SearchAndSelectPartNumsCmd.Visible = False
            If WebShoppingCartFlag = 1 Then
                AccountNumLbl.Visible = True
                AccountNumCmb.Visible = False
            End If
            ' The saved order is reloaded by the number still held in SalesOrderTxt, so that box
            ' must not be cleared before this call.
            GetAndDispSONumScreen(SalesOrderTxt.Text)
        End If
    End Sub
    ''' <summary>
    ''' Same reset as the manufacturer-number option, applied when searching by part name.
    ''' </summary>
    Private Sub PartNameOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PartNameOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub

        ' Only the newly checked button acts; the late-bound Checked call depends on Option Strict
        ' Off.
        If eventSender.Checked Then
            If NeedToClearFlag = True Then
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
    ''' Selects a span as long as the trimmed quantity, so typing replaces the existing value
    ''' instead of appending to it.
    ''' </summary>
    Private Sub QtyTxt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles QtyTxt.Enter

        QtyTxt.SelectionLength = Len(Trim(QtyTxt.Text))

    End Sub
    Private Sub QtyTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles QtyTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        ' Enter (character code 13) moves straight to the unit-price box, following the order of
        ' data entry.
        If KeyAscii = 13 Then
            UnitPriceTxt.Focus()
        End If

        ' A NUL key character is marked handled so it never reaches the text box.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

End Class
