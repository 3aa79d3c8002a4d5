Option Strict Off
Option Explicit On

Partial Friend Class InvProposalOrderFrm
    Inherits System.Windows.Forms.Form

    Private Sub BilltoDifferentAccountChk_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BilltoDifferentAccountChk.CheckStateChanged
        ' Skipped while the form is being built, so setting the initial check state does not show
        ' or focus the account box.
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

    Private Sub CustomerNameOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CustomerNameOpt.CheckedChanged
        If DefInstance.IsInitializing Then
            Exit Sub
        End If
        ' CheckedChanged fires on both the button being checked and the one being unchecked. Only
        ' the newly checked button acts.
        If eventSender.Checked Then
            ' When NeedToClearFlag is set, the form is cleared before the search mode changes, so
            ' results from the old mode do not remain.
            If NeedToClearFlag Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            SearchLst.Visible = False
            Picture1.Visible = False
            EnterTxt.Text = ""
            EnterTxt.Visible = True
            NameLbl.Text = ""
            ' Record commands stay disabled until a customer has been found in the new mode.
            EditCmd.Enabled = False
            AddCmd.Enabled = False
            DelCmd.Enabled = False
            DeleteSalesOrderCmd.Enabled = False
            EnterTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the name search; only the search mode differs.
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
            DeleteSalesOrderCmd.Enabled = False
            EnterTxt.Focus()
        End If
    End Sub

    Private Sub CustomerOrderTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles CustomerOrderTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' CheckAndFixSQLChar2 returns 32 for a character it rejects. A real space also gives 32,
        ' so it is excluded first and stays allowed. Rejected keys are dropped.
        If KeyAscii <> 32 AndAlso GlobalS.CheckAndFixSQLChar2(KeyAscii) = 32 Then
            eventArgs.Handled = True
            Exit Sub
        End If
        ' A key code of 0 is swallowed.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub DateTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles DateTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' Enter moves on to the sales person.
        If KeyAscii = 13 Then
            SalesPersonCmb.Focus()
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub DateTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DateTxt.Leave
        On Error GoTo DayErrorHandler
        Dim Test As DateTime
        Dim Answer As MsgBoxResult
        ' Assigning the text to a DateTime raises an error on unparseable text, and blank text
        ' fails as well. Either way, control jumps to the handler below.
        Test = DateTxt.Text
        Exit Sub
DayErrorHandler:
        If LanguageFlag = 0 Then
            Answer = MsgBox("Please Enter a valid Date", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Invalid Date")
        End If
        If LanguageFlag = 1 Then
            Answer = MsgBox("Por favor, escribe una fecha válida", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Fecha no válida")
        End If
        ' Focus is sent back so the date must be corrected before moving on.
        DateTxt.Focus()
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

    Private Sub DateDueTxt_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DateDueTxt.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))

        ' Enter moves on to the tracking number field.
        If KeyAscii = 13 Then
            TrackingNumTxt.Focus()
        End If
        If KeyAscii = 0 Then
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Deletes the line item selected in StockNumLst from the proposal after confirmation. The
    ''' proposal is shown again, or the screen is cleared when no line item is left.
    ''' </summary>
    Private Sub DelCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DelCmd.Click
        Dim Response As MsgBoxResult
        Dim PI As New VIC.ProposalInfo
        Dim TProposalDS As DataSet

        If Len(Trim(SalesOrderTxt.Text)) = 0 Or Len(Trim(StockNumLst.Text)) = 0 Then Exit Sub

        If LanguageFlag = 0 Then
            Response = MsgBox("Are You Sure", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "OK TO DELETE " & StockNumLst.Text)
        End If
        If LanguageFlag = 1 Then
            Response = MsgBox("¿Estás seguro", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Confirmar Eliminar " & StockNumLst.Text)
        End If
        If Response <> MsgBoxResult.Yes Then Exit Sub

        PI.DeleteProposalInfo(SalesOrderTxt.Text, StockNumLst.Text)
        TProposalDS = PI.GetProposalInfo(SalesOrderTxt.Text, "SoNum", "")
        If TProposalDS.Tables("Proposal").Rows.Count > 0 Then
            GetAndDispProposalNumScreen(SalesOrderTxt.Text)
        Else
            PI.DeleteProposalLastItemInfo(SalesOrderTxt.Text)
            ClearForm()
            EnterTxt.Text = ""
            SearchLst.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Add Line Item: opens a new line item under the proposal on screen (the header stays as
    ''' shown); Done saves it and shows the order again.
    ''' </summary>
    Private Sub AddCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddCmd.Click
        If Len(Trim(SalesOrderTxt.Text)) = 0 Or SalesOrderTxt.Visible = False Then Exit Sub
        Select Case AddCmd.Text
            Case "Add Line Item", "Añadir Tema"
                If LanguageFlag = 0 Then AddCmd.Text = "Done"
                If LanguageFlag = 1 Then AddCmd.Text = "Completo"
                NewCmd.Enabled = False
                EditCmd.Enabled = False
                DelCmd.Enabled = False
                DeleteSalesOrderCmd.Enabled = False
                PrintSOCmd.Enabled = False
                SearchLst.Enabled = False
                SearchByFrame.Enabled = False
                EnterTxt.Enabled = False
                ShowForm()
                SalesOrderLst.Visible = False
                StockNumLst.Visible = False
                StockNumTxt.Visible = True
                SearchAndSelectPartNumsCmd.Visible = True
                ' Only the line item fields are opened; the order header stays locked.
                DisableTxt()
                QtyTxt.ReadOnly = False
                UnitPriceTxt.ReadOnly = False
                TotalPriceTxt.ReadOnly = False
                CommentsRTxt.ReadOnly = False
                BatchCodeTxt.ReadOnly = False
                CustomerInternalStockNumTxt.ReadOnly = False
                If SalesOrderAutoItemNum = 0 Then ItemNumTxt.ReadOnly = False
                If GlobalS.SalesShipToOtherLineItemFlag = 1 Then
                    ShipToRTxt.ReadOnly = False
                    DropShipChk.Enabled = True
                End If
                If UseSalesTaxFlag = 1 Then TaxableChk.Enabled = True
                StockNumTxt.Text = ""
                ManfPartNumTxt.Text = ""
                PartDescriptionLbl.Text = ""
                QtyTxt.Text = "0"
                If UnitCostDecimalPlaces = 2 Then UnitPriceTxt.Text = "0.00"
                If UnitCostDecimalPlaces = 3 Then UnitPriceTxt.Text = "0.000"
                If UnitCostDecimalPlaces = 4 Then UnitPriceTxt.Text = "0.0000"
                TotalPriceTxt.Text = "0.00"
                CommentsRTxt.Text = ""
                BatchCodeTxt.Text = ""
                CustomerInternalStockNumTxt.Text = ""
                SerialNumberLst.Items.Clear()
                PartRevCmb.Visible = False
                RevNumTxt.Visible = False
                If SalesOrderAutoItemNum = 0 Then
                    ItemNumTxt.Text = Format(StockNumLst.Items.Count + 1, "#######")
                End If
                If MultiWarehouseFlag = 1 Then
                    WarehouseCmb.Visible = True
                    WarehouseLbl.Visible = True
                End If
                SetupTextBoxColors()
                SearchAndSelectPartNumsCmd.Focus()
            Case "Done", "Completo"
                If CheckForAllGoodData() = False Then Exit Sub
                AddProposalOrderItem()
                If LanguageFlag = 0 Then AddCmd.Text = "Add Line Item"
                If LanguageFlag = 1 Then AddCmd.Text = "Añadir Tema"
                If UCase(GlobalPassword) <> SP Then
                    NewCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesNew")
                    AddCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesAddLineItem")
                    EditCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesEditLineItem")
                    DelCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesDeleteLineItem")
                    DeleteSalesOrderCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesCancelSalesOrder")
                Else
                    NewCmd.Enabled = True
                    AddCmd.Enabled = True
                    EditCmd.Enabled = True
                    DelCmd.Enabled = True
                    DeleteSalesOrderCmd.Enabled = True
                End If
                PrintSOCmd.Enabled = True
                SearchLst.Enabled = True
                SearchByFrame.Enabled = True
                EnterTxt.Enabled = True
                SearchAndSelectPartNumsCmd.Visible = False
                WarehouseLbl.Visible = False
                WarehouseCmb.Visible = False
                QtyInStkLbl.Visible = False
                DisableTxt()
                GetAndDispProposalNumScreen(SalesOrderTxt.Text)
        End Select
    End Sub

    ''' <summary>
    ''' Opens the customer screen to add a customer, then reloads the customer list.
    ''' </summary>
    Private Sub AddNewCustomerCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddNewCustomerCmd.Click
        Dim CInfo As New VIC.CustomerInfo
        Dim MyNewCustomer As CustomerFrm
        Dim dsX As DataSet
        Dim i As Integer
        Dim CurrentName As String = CustomerNameCmb.Text

        Me.Cursor = Cursors.WaitCursor
        MyNewCustomer = New CustomerFrm()
        MyNewCustomer.ShowDialog()
        MyNewCustomer = Nothing
        Me.Cursor = Cursors.Default
        dsX = CInfo.GetAllCustomerInfo
        CustomerNameCmb.Items.Clear()
        CustomerNameCmb.Items.Add("")
        For i = 1 To dsX.Tables("Customer").Rows.Count
            CustomerNameCmb.Items.Add(dsX.Tables("Customer").Rows(i - 1).Item("CustomerName"))
        Next
        CustomerNameCmb.Text = CurrentName
    End Sub

End Class
