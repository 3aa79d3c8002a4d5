' Event handlers for a proposal-entry form: search-mode option buttons, a New/Done command that
' starts a proposal and saves it one line item at a time, quantity handling, and list selections
' that load a saved proposal or a search hit. The form's state is shared through GlobalS flags and
' through the caption of NewCmd. NeedToClearFlag is raised when entry finishes so the next search
' clears the form, DoNotExecFlag silences selection handlers while lists are refilled, and
' SalesOrderLineItemCntr numbers the items of the current proposal. NewCmd must be clicked as
' "New" before the "Done" branch can save anything.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class InvProposalOrderFrm
    Inherits System.Windows.Forms.Form

    ''*********************************************************************
    ''*  TITLE:   InvProposalOrderFrm.frm
    ''*  DATE:    5/16/02
    ''*  CALLED BY: MDIFrm
    ''* PURPOSE:
    ''*     This program displays the Form that allows the User to enter the
    ''*     Sales Order Data
    ''***********************************************************************

    Private Sub ManfNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ManfNumOpt.CheckedChanged
        ' Creating the form's controls raises CheckedChanged, so nothing runs while DefInstance
        ' reports that it is still initializing.
        If DefInstance.IsInitializing Then Return
        ' CheckedChanged fires for the button that loses the check as well as the one that gains
        ' it; only the newly checked button acts. The late-bound .Checked works because Option
        ' Strict is Off.
        If eventSender.Checked Then

            ' NeedToClearFlag is set when a proposal's entry is finished, so switching the search
            ' mode after that first wipes the proposal still on screen.
            If GlobalS.NeedToClearFlag = True Then
                Call ClearForm()
                EnterTxt.Text = ""
            End If

            SearchLst.Visible = False
            Picture1.Visible = False
            EnterTxt.Text = ""
            EnterTxt.Visible = True
            NameLbl.Text = ""
            ' While a new search is being typed in this mode, the line-item and delete commands
            ' stay off.
            EditCmd.Enabled = False
            AddCmd.Enabled = False
            DelCmd.Enabled = False
            DeleteSalesOrderCmd.Enabled = False

            EnterTxt.Focus()
        End If
    End Sub


    ''' <summary>
    ''' The button toggles on its caption: "New"/"Nuevo" opens entry mode, and "Done"/"Completo"
    ''' saves the current line, then either loops for another item or leaves entry mode.
    ''' LanguageFlag 0 picks the English captions and 1 the Spanish ones.
    ''' </summary>
    Private Sub NewCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NewCmd.Click
        Dim Resp As MsgBoxResult
        Dim MyLInfo As New VIC.LastNumInfo
        Dim MyConnectionStrings As New VIC.ConnectionStrings
        Dim DefaultPrefix As String

        ' The caption is the only record of which phase the form is in, so any other caption text
        ' would make both branches skip.
        If NewCmd.Text = "New" Or NewCmd.Text = "Nuevo" Then

            If GlobalS.LanguageFlag = 0 Then NewCmd.Text = "Done"
            If GlobalS.LanguageFlag = 1 Then NewCmd.Text = "Completo"

            ' Search and editing commands are locked so the user cannot leave the proposal being
            ' built.
            AddNewCustomerCmd.Visible = True
            DeleteSalesOrderCmd.Enabled = False
            CreateSalesOrderCmd.Enabled = False
            PrintSOCmd.Enabled = False
            EditCmd.Enabled = False
            AddCmd.Enabled = False
            DelCmd.Enabled = False
            SearchLst.Enabled = False
            EnterTxt.Enabled = False
            SearchByFrame.Enabled = False

            Call ShowForm()

            SalesOrderLst.Visible = False
            SalesOrderTxt.Visible = True
            CustomerOrderTxt.Visible = True
            StockNumLst.Visible = False
            StockNumTxt.Visible = True
            SearchAndSelectPartNumsCmd.Visible = True
            ProfitFrame.Visible = True
            Call EnableTxt()
            Call ClearTxt()
            TotalSalesTaxLbl.Text = "0.00"
            ' With UseSalesTaxFlag at 1, a new proposal starts non-taxable until the box is
            ' checked.
            If GlobalS.UseSalesTaxFlag = 1 Then
                TaxableChk.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If

            SalesPersonCmb.Text = GlobalS.CurrentUser

            OldSalesQty = ""
            Picture1.Visible = False
            WePayShippingChk.CheckState = System.Windows.Forms.CheckState.Unchecked
            ' With AutoProposalFlag 1, the number is fetched from GetAndIncrementLastProposalNum
            ' as soon as New is pressed, before the prefix prompt.
            If GlobalS.AutoProposalFlag = 1 Then
                Dim AutoNum As Integer
                Dim Ind As Integer
                Dim ProposalPrefix As String
                Dim TmpPrefix As String = ""
                AutoNum = MyLInfo.GetAndIncrementLastProposalNum()
                If GlobalS.PromptforProposalPrefixFlag = 1 Then
                    DefaultPrefix = MyConnectionStrings.ReadProposalOrderPrefix()
                    ' InputBox returns an empty string on Cancel, which leaves TmpPrefix empty and
                    ' gives a bare number.
                    ProposalPrefix = InputBox("Enter Proposal Prefix if Desired", "Proposal Prefix 14 Chars Max", DefaultPrefix)
                    If Len(Trim(ProposalPrefix)) > 14 Then
                        ProposalPrefix = VB.Left(ProposalPrefix, 14)
                    End If
                    ' Each character of the trimmed prefix goes through CheckAndFixSQLChar1
                    ' separately, and the joined result is then upper-cased. If that function
                    ' leaves letters unchanged, "qt" with number 57 becomes "QT57".
                    For Ind = 1 To Len(Trim(ProposalPrefix))
                        TmpPrefix = TmpPrefix & GlobalS.CheckAndFixSQLChar1(Mid(Trim(ProposalPrefix), Ind, 1))
                    Next Ind
                    TmpPrefix = UCase(TmpPrefix)
                End If
                ' The "##########0" format prints at least one digit and no separators: 0 gives
                ' "0" and 1234 gives "1234". When prompting is off, TmpPrefix stays "" and only
                ' the number is shown.
                SalesOrderTxt.Text = TmpPrefix & VB6.Format(AutoNum, "##########0")
                ' The generated number cannot be typed over, and the white background keeps the
                ' box from looking greyed out.
                SalesOrderTxt.ReadOnly = True
                SalesOrderTxt.BackColor = System.Drawing.Color.White
            Else
                ' In manual numbering the user types the number, and SalesOrderTxt_KeyPress
                ' filters the keys.
                SalesOrderTxt.ReadOnly = False
                SalesOrderTxt.Text = ""
            End If
            DateTxt.Text = Format(VB.DateAndTime.Today, GlobalS.ComputerDateFormat)
            ' The line-item counter restarts at 1 for each new proposal and goes up once for each
            ' extra item in the Done branch.
            GlobalS.SalesOrderLineItemCntr = 1
            ' With SalesOrderAutoItemNum 0, the item number is prefilled from the counter, so 1 is
            ' shown as "1".
            If GlobalS.SalesOrderAutoItemNum = 0 Then ItemNumTxt.Text = Format(GlobalS.SalesOrderLineItemCntr, "#######")
            SetupTextBoxColors()

            CustomerNameCmb.Focus()
            PartRevCmb.Visible = False
            RevNumTxt.Visible = False
        ElseIf NewCmd.Text = "Done" Or NewCmd.Text = "Completo" Then

            ' If validation fails, the caption stays "Done", nothing is saved and the user can
            ' correct the fields.
            If CheckForAllGoodData() = False Then Exit Sub

            AddProposalOrderItem()

            ' When CancelFlag is True after the save, the "another item" prompt is skipped and the
            ' form leaves entry mode below.
            If GlobalS.CancelFlag = False Then
                ' DefaultButton2 makes No the default answer. Resp is set only for LanguageFlag 0
                ' or 1.
                If GlobalS.LanguageFlag = 0 Then Resp = MsgBox("Enter Another Line Item", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Question")
                If GlobalS.LanguageFlag = 1 Then Resp = MsgBox("Introduzca otra partida", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Pregunta")
                If Resp = MsgBoxResult.Yes Then
                    Picture1.Visible = False
                    QtyInStkLbl.Visible = False
                    SearchAndSelectPartNumsCmd.Visible = True
                    ' SalesShipToOtherLineItemFlag 0 keeps the first item's ship-to for later
                    ' items. Any other value leaves it editable and highlights it yellow.
                    If GlobalS.SalesShipToOtherLineItemFlag = 0 Then
                        ShipToRTxt.ReadOnly = True
                        ShipToRTxt.BackColor = Drawing.SystemColors.Window
                        DropShipChk.Enabled = False
                    Else
                        ShipToRTxt.ReadOnly = False
                        ShipToRTxt.BackColor = Color.LightYellow
                        DropShipChk.Enabled = True
                    End If
                    StockNumTxt.Text = ""
                    ManfPartNumTxt.Text = ""
                    GlobalS.SalesOrderLineItemCntr = GlobalS.SalesOrderLineItemCntr + 1
                    StockNumTxt.Text = ""
                    PartDescriptionLbl.Text = ""
                    PartDescriptionLbl.ReadOnly = True
                    PartDescriptionLbl.BackColor = Drawing.SystemColors.Window
                    QtyTxt.Text = "0"
                    ' The price is reset to a zero with as many decimals as UnitCostDecimalPlaces
                    ' (2, 3 or 4). Any other setting leaves the previous price text in place.
                    If GlobalS.UnitCostDecimalPlaces = 2 Then
                        UnitPriceTxt.Text = "0.00"
                    End If
                    If GlobalS.UnitCostDecimalPlaces = 3 Then
                        UnitPriceTxt.Text = "0.000"
                    End If
                    If GlobalS.UnitCostDecimalPlaces = 4 Then
                        UnitPriceTxt.Text = "0.0000"
                    End If
                    TotalPriceTxt.Text = "0.00"
                    CommentsRTxt.Text = ""
                    BatchCodeTxt.Text = ""
                    CustomerInternalStockNumTxt.Text = ""
                    ' Header fields are locked so every further line item shares the same
                    ' customer, order and shipping data.
                    CustomerNameCmb.Enabled = False
                    SalesOrderTxt.ReadOnly = True
                    CustomerOrderTxt.ReadOnly = True
                    DateTxt.ReadOnly = True
                    SalesPersonCmb.Enabled = False
                    TermsCmb.Enabled = False
                    ShipViaCmb.Enabled = False
                    PrintSOCmd.Enabled = True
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
                    If GlobalS.SalesOrderAutoItemNum = 0 Then ItemNumTxt.Text = Format(GlobalS.SalesOrderLineItemCntr, "#######")
                    CustomerInternalStockNumTxt.Focus()
                    ' Leaving here keeps the caption at "Done", so the next click saves the next
                    ' line item.
                    Exit Sub
                End If
            End If

            ' The answer was No, or the save was cancelled, so the form returns to browse mode.
            If GlobalS.LanguageFlag = 0 Then NewCmd.Text = "New"
            If GlobalS.LanguageFlag = 1 Then NewCmd.Text = "Nuevo"

            AddNewCustomerCmd.Visible = False
            ' Unless the upper-cased password equals GlobalS.SP, each button follows a column of
            ' row 0 of the Passwords rights table. CreateSalesOrderCmd is governed by the
            ' SalesEditLineItem right.
            If UCase(GlobalS.GlobalPassword) <> GlobalS.SP Then
                NewCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("SalesNew"))
                AddCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("SalesAddLineItem"))
                EditCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("SalesEditLineItem"))
                DelCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("SalesDeleteLineItem"))
                DeleteSalesOrderCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("SalesCancelSalesOrder"))
                CreateSalesOrderCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("SalesEditLineItem"))
            Else
                NewCmd.Enabled = True
                AddCmd.Enabled = True
                EditCmd.Enabled = True
                DelCmd.Enabled = True
                DeleteSalesOrderCmd.Enabled = True
                CreateSalesOrderCmd.Enabled = True
            End If

            PartDescriptionLbl.ReadOnly = True
            PartDescriptionLbl.BackColor = Drawing.SystemColors.Window
            PrintSOCmd.Enabled = True
            SearchLst.Enabled = True
            SearchByFrame.Enabled = True
            EnterTxt.Enabled = True
            ProfitFrame.Visible = True
            DisableTxt()
            ' This makes the next search-mode change or search pick clear the form before showing
            ' anything.
            GlobalS.NeedToClearFlag = True
            WarehouseLbl.Visible = False
            WarehouseCmb.Visible = False
            QtyInStkLbl.Visible = False

            SearchAndSelectPartNumsCmd.Visible = False

            ' The extra parentheses pass the Text value by value, and the just-saved proposal is
            ' then reloaded by its number.
            GetAndDispProposalNumScreen((SalesOrderTxt.Text))
        End If
    End Sub

    Private Sub PartNameOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PartNameOpt.CheckedChanged
        If DefInstance.IsInitializing Then Return
        If eventSender.Checked Then

            If GlobalS.NeedToClearFlag = True Then
                Call ClearForm()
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
            DeleteSalesOrderCmd.Enabled = False

            EnterTxt.Focus()
        End If
    End Sub

    Private Sub QtyTxt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles QtyTxt.Enter

        ' Only the length is set, and the start is not moved, so the highlighted span covers the
        ' trimmed text from the current caret position.
        QtyTxt.SelectionLength = Len(Trim(QtyTxt.Text))

    End Sub

    Private Sub QtyTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles QtyTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Enter moves focus on to the unit price, so quantity and price can be keyed in sequence.
        If KeyAscii = 13 Then
            UnitPriceTxt.Focus()
        End If
        ' A NUL key character is swallowed rather than passed to the box.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' On leaving the field, non-numeric quantity, price and total are reset to zero text, and the
    ''' total is recomputed only while New, Add or Edit shows its Done caption.
    ''' </summary>
    Private Sub QtyTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles QtyTxt.Leave
        Dim MyInvInfo As New VIC.InventoryInfo
        Dim MySerialInfo As New VIC.SerialNumberInfo
        Dim SerialNumberSalesFrM As New SerialNumberSalesFrm

        If Not IsNumeric(QtyTxt.Text) Then
            'RESET IN CASE NON-NUMERIC CHARACTER IS REMOVED IN SERIAL NO CASE
            QtyTxt.Text = "0"
        End If

        If Not IsNumeric(UnitPriceTxt.Text) Then
            If GlobalS.UnitCostDecimalPlaces = 2 Then
                UnitPriceTxt.Text = "0.00"
            End If
            If GlobalS.UnitCostDecimalPlaces = 3 Then
                UnitPriceTxt.Text = "0.000"
            End If
            If GlobalS.UnitCostDecimalPlaces = 4 Then
                UnitPriceTxt.Text = "0.0000"
            End If
        End If

        If Not IsNumeric(TotalPriceTxt.Text) Then
            TotalPriceTxt.Text = "0.00"
        End If

        ' Only the exact text "0" stops here. "00" or " 0" still reaches the multiplication.
        If QtyTxt.Text = "0" Then Exit Sub

        If NewCmd.Text = "Done" Or AddCmd.Text = "Done" Or EditCmd.Text = "Done" Or NewCmd.Text = "Completo" Or AddCmd.Text = "Completo" Or EditCmd.Text = "Completo" Then

            ' CInt rounds the quantity to an integer, using banker's rounding (2.5 becomes 2). A
            ' price of 3.25 and a quantity of 4 give 13, shown as "13.00". The # digits suppress a
            ' leading zero, so 0.5 shows as ".50".
            Dim G As Single = CSng(UnitPriceTxt.Text) * CInt(QtyTxt.Text)
            TotalPriceTxt.Text = VB6.Format(G, "##,###,###.00")
        End If

    End Sub

    ''' <summary>
    ''' Without part-name search, the proposal is fetched by its number ("SoNum1"). Otherwise it is
    ''' fetched by the search text plus the chosen proposal. Either way the stock-number list is
    ''' refilled, the first item's picture is shown and row 0 is displayed.
    ''' </summary>
    Private Sub SalesOrderLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SalesOrderLst.SelectedIndexChanged
        If DefInstance.IsInitializing Then Return
        Dim MyProposalInfo As New VIC.ProposalInfo
        Dim I As Integer
        If PartNameOpt.Checked = False Then
            SODs = MyProposalInfo.GetProposalInfo(SalesOrderLst.Text, "SoNum1", "")
            ' DoNotExecFlag is raised while StockNumLst is cleared and refilled, so handlers that
            ' test it ignore the selection changes this causes.
            GlobalS.DoNotExecFlag = True
            StockNumLst.Items.Clear()
            ' The loop counts 1 to Count and reads Rows(I - 1), covering rows 0 through Count - 1.
            For I = 1 To SODs.Tables("Proposal").Rows.Count
                StockNumLst.Items.Add(SODs.Tables("Proposal").Rows(I - 1).Item("StockNum"))
            Next
            ' Selecting index 0 and reading Rows(0) require the lookup to return at least one row.
            StockNumLst.SelectedIndex = 0
            GlobalS.DoNotExecFlag = False
            GlobalS.PictureFilename = SODs.Tables("Proposal").Rows(0).Item("StockNum")
            Image.FindImage(Picture1, GlobalS.PictureFilename)
            Call DisplayProposal(0)
            Call SetupTextBoxColors()
        Else
            ' In part-name mode the part description is taken from SearchLst and the proposal
            ' number from SalesOrderLst.
            SODs = MyProposalInfo.GetProposalInfo(SearchLst.Text, "Part Description2", SalesOrderLst.Text)
            GlobalS.DoNotExecFlag = True
            StockNumLst.Items.Clear()
            For I = 1 To SODs.Tables("Proposal").Rows.Count
                StockNumLst.Items.Add(SODs.Tables("Proposal").Rows(I - 1).Item("StockNum"))
            Next
            StockNumLst.SelectedIndex = 0
            GlobalS.DoNotExecFlag = False
            GlobalS.PictureFilename = SODs.Tables("Proposal").Rows(0).Item("StockNum")
            Image.FindImage(Picture1, GlobalS.PictureFilename)
            Call DisplayProposal(0)
            Call SetupTextBoxColors()
        End If

    End Sub

    Private Sub SalesOrderOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SalesOrderOpt.CheckedChanged
        If DefInstance.IsInitializing Then Return
        If eventSender.Checked Then

            If GlobalS.NeedToClearFlag = True Then
                Call ClearForm()
                EnterTxt.Text = ""
            End If

            SearchLst.Visible = False
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            NameLbl.Text = ""
            Picture1.Visible = False

            ' Unlike the other search modes, this one re-enables the commands, each according to
            ' the user's rights unless the password equals GlobalS.SP.
            If UCase(GlobalS.GlobalPassword) <> GlobalS.SP Then
                NewCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("SalesNew"))
                AddCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("SalesAddLineItem"))
                EditCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("SalesEditLineItem"))
                DelCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("SalesDeleteLineItem"))
                DeleteSalesOrderCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("SalesCancelSalesOrder"))
            Else
                NewCmd.Enabled = True
                AddCmd.Enabled = True
                EditCmd.Enabled = True
                DelCmd.Enabled = True
                DeleteSalesOrderCmd.Enabled = True
            End If

            EnterTxt.Focus()
        End If
    End Sub

    Private Sub SalesOrderTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles SalesOrderTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Spaces are always accepted. Any other key for which CheckAndFixSQLChar2 returns 32 is
        ' dropped before it reaches the box.
        If KeyAscii <> 32 Then
            If GlobalS.CheckAndFixSQLChar2(KeyAscii) = 32 Then
                eventArgs.Handled = True
                Exit Sub
            End If
        End If
        ' A NUL key character is also swallowed.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub SalesPersonOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SalesPersonOpt.CheckedChanged

        If DefInstance.IsInitializing Then Return
        If eventSender.Checked Then

            If GlobalS.NeedToClearFlag = True Then
                Call ClearForm()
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
            DeleteSalesOrderCmd.Enabled = False

            EnterTxt.Focus()
        End If
    End Sub

    Private Sub SearchLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst.SelectedIndexChanged
        If DefInstance.IsInitializing Then Return

        ' DoNotExecFlag ignores selection changes made while lists are being refilled, and -1
        ' ignores the event raised when the list is cleared.
        If GlobalS.DoNotExecFlag = True Then Exit Sub
        If (SearchLst.SelectedIndex = -1) Then Exit Sub

        If GlobalS.NeedToClearFlag = True Then
            Call ClearForm()
        End If

        ' Rows of SearchDs are read at SelectedIndex, so SearchLst must list its entries in the
        ' same order as the Proposal table rows.
        If SalesOrderOpt.Checked = True Or CustomerNumOpt.Checked = True Then
            NameLbl.Visible = True
            ' CheckNull guards each assignment so a null column leaves the label as it was.
            If Not GlobalS.CheckNull(SearchDs.Tables("Proposal").Rows(SearchLst.SelectedIndex).Item("CustomerName")) Then
                NameLbl.Text = SearchDs.Tables("Proposal").Rows(SearchLst.SelectedIndex).Item("CustomerName")
            End If
        End If

        If CustomerNameOpt.Checked = True Then
            NameLbl.Text = ""
        End If

        ' Stock-number and manufacturer-number searches show the part's picture and its
        ' description.
        If StockNumOpt.Checked = True Or ManfNumOpt.Checked = True Then
            GlobalS.PictureFilename = SearchDs.Tables("Proposal").Rows(SearchLst.SelectedIndex).Item("StockNum")
            Image.FindImage(Picture1, GlobalS.PictureFilename)
            NameLbl.Visible = True
            If Not GlobalS.CheckNull(SearchDs.Tables("Proposal").Rows(SearchLst.SelectedIndex).Item("PartDescription")) Then
                NameLbl.Text = SearchDs.Tables("Proposal").Rows(SearchLst.SelectedIndex).Item("PartDescription")
            End If
        End If

        ' Part-name searches already show the description in the list, so the label shows the
        ' manufacturer part number instead.
        If PartNameOpt.Checked = True Then
            GlobalS.PictureFilename = SearchDs.Tables("Proposal").Rows(SearchLst.SelectedIndex).Item("StockNum")
            Image.FindImage(Picture1, GlobalS.PictureFilename)
            NameLbl.Visible = True
            If Not GlobalS.CheckNull(SearchDs.Tables("Proposal").Rows(SearchLst.SelectedIndex).Item("ManfPartNum")) Then
                NameLbl.Text = "Manf Part #  " + SearchDs.Tables("Proposal").Rows(SearchLst.SelectedIndex).Item("ManfPartNum")
            End If
        End If

    End Sub

End Class
