Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class InvSalesOrderFrm
    Inherits System.Windows.Forms.Form

    Private Sub QtyTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles QtyTxt.Leave
        Dim MyInvInfo As New VIC.InventoryInfo
        Dim MySerialInfo As New VIC.SerialNumberInfo
        Dim SerialNumberSalesFrM As New SerialNumberSalesFrm

        If Not IsNumeric(QtyTxt.Text) Then
            'RESET IN CASE NON-NUMERIC CHARACTER IS REMOVED IN SERIAL NO CASE
            QtyTxt.Text = "0"
        End If

        ' A non-numeric price is reset to zero with the configured number of decimal places.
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

        ' A quantity of exactly "0" leaves the total as it is, including the reset value set
        ' above.
        If QtyTxt.Text = "0" Then Exit Sub

        ' The total is recalculated only while a sales order or line item is being entered or edited.
        If NewCmd.Text = "Done" Or AddCmd.Text = "Done" Or EditCmd.Text = "Done" Or NewCmd.Text = "Completo" Or AddCmd.Text = "Completo" Or EditCmd.Text = "Completo" Then

            ' CInt rounds a fractional quantity to the nearest even integer, so 2.5 becomes 2. A
            ' quantity outside the Integer range throws OverflowException.
            Dim G As Single = CSng(UnitPriceTxt.Text) * CInt(QtyTxt.Text)
            ' For example, a unit price of 12.50 and a quantity of 3 give 37.5, shown as "37.50".
            ' The # placeholders drop the leading zero, so 0.5 shows as ".50", and 1234.5 shows as
            ' "1,234.50".
            TotalPriceTxt.Text = VB6.Format(G, "##,###,###.00")

        End If

    End Sub

    Private Sub SalesOrderLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SalesOrderLst.SelectedIndexChanged
        If DefInstance.IsInitializing Then Return
        Dim MySalesInfo As New VIC.SalesInfo
        Dim I As Integer
        If PartNameOpt.Checked = False Then
            SODs = MySalesInfo.GetSalesInfo(SalesOrderLst.Text, "SoNum1", "")
            ' DoNotExecFlag is raised while StockNumLst is refilled, so handlers that check it
            ' skip their work during the refill. SearchLst checks it below.
            GlobalS.DoNotExecFlag = True
            StockNumLst.Items.Clear()
            For I = 1 To SODs.Tables("Sales").Rows.Count
                StockNumLst.Items.Add(SODs.Tables("Sales").Rows(I - 1).Item("StockNum"))
            Next
            ' Setting SelectedIndex = 0 and reading Rows(0) assume the query returned at least one
            ' row. With no rows, both throw.
            StockNumLst.SelectedIndex = 0
            GlobalS.DoNotExecFlag = False
            ' The first line item's stock number picks the picture shown.
            GlobalS.PictureFilename = SODs.Tables("Sales").Rows(0).Item("StockNum")
            Image.FindImage(Picture1, GlobalS.PictureFilename)
            Call DisplaySo(0)
            Call SetupTextBoxColors()
        Else
            SODs = MySalesInfo.GetSalesInfo(SearchLst.Text, "Part Description2", SalesOrderLst.Text)
            GlobalS.DoNotExecFlag = True
            StockNumLst.Items.Clear()
            For I = 1 To SODs.Tables("Sales").Rows.Count
                StockNumLst.Items.Add(SODs.Tables("Sales").Rows(I - 1).Item("StockNum"))
            Next
            StockNumLst.SelectedIndex = 0
            GlobalS.DoNotExecFlag = False
            GlobalS.PictureFilename = SODs.Tables("Sales").Rows(0).Item("StockNum")
            Image.FindImage(Picture1, GlobalS.PictureFilename)
            Call DisplaySo(0)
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

            ' Unlike the other search modes, sales-order-number search re-applies the user's rights
            ' instead of disabling the buttons.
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
        ' A space skips the CheckAndFixSQLChar2 test entirely. For any other key, a return value
        ' of 32 rejects the keystroke.
        If KeyAscii <> 32 Then
            If GlobalS.CheckAndFixSQLChar2(KeyAscii) = 32 Then
                eventArgs.Handled = True
                Exit Sub
            End If
        End If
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

        If GlobalS.DoNotExecFlag = True Then Exit Sub
        ' SelectedIndex is -1 after the list is cleared or has no selection.
        If (SearchLst.SelectedIndex = -1) Then Exit Sub

        If GlobalS.NeedToClearFlag = True Then
            Call ClearForm()
        End If

        ' SearchLst rows must stay in the same order as SearchDs.Tables("Sales") rows, because
        ' the list index is used directly as the row index.
        If SalesOrderOpt.Checked = True Or CustomerNumOpt.Checked = True Then
            NameLbl.Visible = True
            ' A null customer name leaves NameLbl showing its previous text.
            If Not GlobalS.CheckNull(SearchDs.Tables("Sales").Rows(SearchLst.SelectedIndex).Item("CustomerName")) Then
                NameLbl.Text = SearchDs.Tables("Sales").Rows(SearchLst.SelectedIndex).Item("CustomerName")
            End If
        End If

        If CustomerNameOpt.Checked = True Then
            NameLbl.Text = ""
        End If

        If StockNumOpt.Checked = True Or ManfNumOpt.Checked = True Then
            ' The stock number doubles as the picture file name passed to FindImage.
            GlobalS.PictureFilename = SearchDs.Tables("Sales").Rows(SearchLst.SelectedIndex).Item("StockNum")
            Image.FindImage(Picture1, GlobalS.PictureFilename)
            NameLbl.Visible = True
            If Not GlobalS.CheckNull(SearchDs.Tables("Sales").Rows(SearchLst.SelectedIndex).Item("PartDescription")) Then
                NameLbl.Text = SearchDs.Tables("Sales").Rows(SearchLst.SelectedIndex).Item("PartDescription")
            End If
        End If

        If PartNameOpt.Checked = True Then
            GlobalS.PictureFilename = SearchDs.Tables("Sales").Rows(SearchLst.SelectedIndex).Item("StockNum")
            Image.FindImage(Picture1, GlobalS.PictureFilename)
            NameLbl.Visible = True
            If Not GlobalS.CheckNull(SearchDs.Tables("Sales").Rows(SearchLst.SelectedIndex).Item("ManfPartNum")) Then
                NameLbl.Text = "Manf Part #  " + SearchDs.Tables("Sales").Rows(SearchLst.SelectedIndex).Item("ManfPartNum")
            End If
        End If

    End Sub

	Private Sub SearchLst_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst.DoubleClick
        Dim i As Integer
        Dim SOs As DataSet
        Dim POInfo As VIC.SalesInfo
        POInfo = New VIC.SalesInfo
        ' Each branch assumes the search returned at least one row. SelectedIndex = 0 and Rows(0)
        ' fail on an empty result.
        If SearchLst.Items.Count = 0 Then Exit Sub

        If SalesOrderOpt.Checked = True Then
            ShowForm()
            DisableTxt()
            SalesOrderLst.Visible = False
            SalesOrderTxt.Visible = True
            CustomerOrderTxt.Visible = True
            StockNumLst.Visible = True
            StockNumTxt.Visible = False
            SODs = POInfo.GetSalesInfo(SearchLst.Text, "SoNum1", "")
            ' The flag is held while the list is cleared, refilled and set to the first item, so
            ' StockNumLst_SelectedIndexChanged does not redraw the sales order for each change.
            ' DisplaySo(0) then runs once below.
            GlobalS.DoNotExecFlag = True
            StockNumLst.Items.Clear()
            ' StockNumLst is filled in row order, so list position i matches row i of SODs;
            ' StockNumLst_SelectedIndexChanged passes that position straight to DisplaySo.
            For i = 1 To SODs.Tables("Sales").Rows.Count
                StockNumLst.Items.Add(SODs.Tables("Sales").Rows(i - 1).Item("StockNum"))
            Next
            StockNumLst.SelectedIndex = 0
            GlobalS.DoNotExecFlag = False
            ' The picture is found by the stock number of the first line, matching the line shown
            ' by DisplaySo(0).
            GlobalS.PictureFilename = SODs.Tables("Sales").Rows(0).Item("StockNum")
            Image.FindImage(Picture1, GlobalS.PictureFilename)
            DisplaySo(0)
            SetupTextBoxColors()
        End If
        If CustomerNumOpt.Checked = True Then
            ShowForm()
            DisableTxt()
            SalesOrderLst.Visible = False
            SalesOrderTxt.Visible = True
            CustomerOrderTxt.Visible = True
            StockNumLst.Visible = True
            StockNumTxt.Visible = False
            SODs = POInfo.GetSalesInfo(SearchLst.Text, "CustomerOrderNum", "")
            GlobalS.DoNotExecFlag = True
            StockNumLst.Items.Clear()
            For i = 1 To SODs.Tables("Sales").Rows.Count
                StockNumLst.Items.Add(SODs.Tables("Sales").Rows(i - 1).Item("StockNum"))
            Next
            StockNumLst.SelectedIndex = 0
            GlobalS.DoNotExecFlag = False
            GlobalS.PictureFilename = SODs.Tables("Sales").Rows(0).Item("StockNum")
            Image.FindImage(Picture1, GlobalS.PictureFilename)
            DisplaySo(0)
            SetupTextBoxColors()
        End If
        If CustomerNameOpt.Checked = True Then
            ShowForm()
            DisableTxt()
            SalesOrderLst.Visible = True
            SalesOrderTxt.Visible = False
            CustomerOrderTxt.Visible = True
            StockNumLst.Visible = True
            StockNumTxt.Visible = False
            SOs = POInfo.GetSalesInfo(SearchLst.Text, "CustomerName", "")
            SalesOrderLst.Items.Clear()
            For i = 1 To SOs.Tables("Sales").Rows.Count
                ' Several line rows share one order number, so each number is added only once.
                If SalesOrderLst.FindStringExact(SOs.Tables("Sales").Rows(i - 1).Item("SalesOrderNum")) = -1 Then
                    SalesOrderLst.Items.Add(SOs.Tables("Sales").Rows(i - 1).Item("SalesOrderNum"))
                End If
            Next
            SalesOrderLst.SelectedIndex = 0
            ' Second lookup: loads the line items of the first order in the list just built.
            SODs = POInfo.GetSalesInfo(SalesOrderLst.Text, "SoNum1", "")
            GlobalS.DoNotExecFlag = True
            StockNumLst.Items.Clear()
            For i = 1 To SODs.Tables("Sales").Rows.Count
                StockNumLst.Items.Add(SODs.Tables("Sales").Rows(i - 1).Item("StockNum"))
            Next
            StockNumLst.SelectedIndex = 0
            GlobalS.DoNotExecFlag = False
            GlobalS.PictureFilename = SODs.Tables("Sales").Rows(0).Item("StockNum")
            Image.FindImage(Picture1, GlobalS.PictureFilename)
            DisplaySo(0)
            SetupTextBoxColors()
        End If
        If StockNumOpt.Checked = True Then
            ShowForm()
            DisableTxt()
            ' The part search button is hidden in the part-based searches.
            SearchAndSelectPartNumsCmd.Visible = False
            SalesOrderLst.Visible = True
            SalesOrderTxt.Visible = True
            CustomerOrderTxt.Visible = True
            StockNumLst.Visible = True
            StockNumTxt.Visible = False
            ' StockNumLst is not refilled in this branch; only SalesOrderLst is rebuilt from the
            ' matching rows.
            SODs = POInfo.GetSalesInfo(SearchLst.Text, "Stock #1", "")
            GlobalS.DoNotExecFlag = True
            SalesOrderLst.Items.Clear()
            For i = 1 To SODs.Tables("Sales").Rows.Count
                If SalesOrderLst.FindStringExact(SODs.Tables("Sales").Rows(i - 1).Item("SalesOrderNum")) = -1 Then
                    SalesOrderLst.Items.Add(SODs.Tables("Sales").Rows(i - 1).Item("SalesOrderNum"))
                End If
            Next
            SalesOrderLst.SelectedIndex = 0
            GlobalS.DoNotExecFlag = False
            GlobalS.PictureFilename = SODs.Tables("Sales").Rows(0).Item("StockNum")
            Image.FindImage(Picture1, GlobalS.PictureFilename)
            DisplaySo(0)
            SetupTextBoxColors()
        End If
        If ManfNumOpt.Checked = True Then
            ShowForm()
            DisableTxt()
            SearchAndSelectPartNumsCmd.Visible = False
            SalesOrderLst.Visible = True
            SalesOrderTxt.Visible = True
            CustomerOrderTxt.Visible = True
            StockNumLst.Visible = False
            StockNumTxt.Visible = True
            SODs = POInfo.GetSalesInfo(SearchLst.Text, "Manf Part #1", "")
            GlobalS.DoNotExecFlag = True
            SalesOrderLst.Items.Clear()
            For i = 1 To SODs.Tables("Sales").Rows.Count
                If SalesOrderLst.FindStringExact(SODs.Tables("Sales").Rows(i - 1).Item("SalesOrderNum")) = -1 Then
                    SalesOrderLst.Items.Add(SODs.Tables("Sales").Rows(i - 1).Item("SalesOrderNum"))
                End If
            Next
            SalesOrderLst.SelectedIndex = 0
            GlobalS.DoNotExecFlag = False
            GlobalS.PictureFilename = SODs.Tables("Sales").Rows(0).Item("StockNum")
            Image.FindImage(Picture1, GlobalS.PictureFilename)
            DisplaySo(0)
            SetupTextBoxColors()
        End If
        If PartNameOpt.Checked = True Then
            ShowForm()
            DisableTxt()
            SearchAndSelectPartNumsCmd.Visible = False
            SalesOrderLst.Visible = True
            SalesOrderTxt.Visible = True
            CustomerOrderTxt.Visible = True
            StockNumLst.Visible = False
            StockNumTxt.Visible = True
            SODs = POInfo.GetSalesInfo(SearchLst.Text, "Part Description1", "")
            GlobalS.DoNotExecFlag = True
            SalesOrderLst.Items.Clear()
            For i = 1 To SODs.Tables("Sales").Rows.Count
                If SalesOrderLst.FindStringExact(SODs.Tables("Sales").Rows(i - 1).Item("SalesOrderNum")) = -1 Then
                    SalesOrderLst.Items.Add(SODs.Tables("Sales").Rows(i - 1).Item("SalesOrderNum"))
                End If
            Next
            SalesOrderLst.SelectedIndex = 0
            GlobalS.DoNotExecFlag = False
            GlobalS.PictureFilename = SODs.Tables("Sales").Rows(0).Item("StockNum")
            Image.FindImage(Picture1, GlobalS.PictureFilename)
            DisplaySo(0)
            SetupTextBoxColors()
        End If
        If SalesPersonOpt.Checked = True Then
            ShowForm()
            DisableTxt()
            SalesOrderLst.Visible = True
            SalesOrderTxt.Visible = False
            CustomerOrderTxt.Visible = True
            StockNumLst.Visible = True
            StockNumTxt.Visible = False
            SOs = POInfo.GetSalesInfo(SearchLst.Text, "SalesPerson", "")
            GlobalS.DoNotExecFlag = True
            SalesOrderLst.Items.Clear()
            For i = 1 To SOs.Tables("Sales").Rows.Count
                If SalesOrderLst.FindStringExact(SOs.Tables("Sales").Rows(i - 1).Item("SalesOrderNum")) = -1 Then
                    SalesOrderLst.Items.Add(SOs.Tables("Sales").Rows(i - 1).Item("SalesOrderNum"))
                End If
            Next
            SalesOrderLst.SelectedIndex = 0
            SODs = POInfo.GetSalesInfo(SalesOrderLst.Text, "SoNum1", "")
            GlobalS.DoNotExecFlag = True
            StockNumLst.Items.Clear()
            For i = 1 To SODs.Tables("Sales").Rows.Count
                StockNumLst.Items.Add(SODs.Tables("Sales").Rows(i - 1).Item("StockNum"))
            Next
            StockNumLst.SelectedIndex = 0
            GlobalS.DoNotExecFlag = False
            GlobalS.PictureFilename = SODs.Tables("Sales").Rows(0).Item("StockNum")
            Image.FindImage(Picture1, GlobalS.PictureFilename)
            DisplaySo(0)
            SetupTextBoxColors()
        End If

	End Sub
	
	
	Private Sub ShippingCostTxt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShippingCostTxt.Enter
        ShippingCostTxt.SelectionLength = Len(Trim(ShippingCostTxt.Text))
		
	End Sub
	
	
	Private Sub ShippingCostTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles ShippingCostTxt.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' Enter moves focus on to the next money field: unit price, total price, shipping cost,
		' then due date.
		If KeyAscii = 13 Then
			DateDueTxt.Focus()
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub ShippingCostTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShippingCostTxt.Leave
        ' Blank or non-numeric shipping cost becomes 0.00.
        If IsNumeric(ShippingCostTxt.Text) = False Then ShippingCostTxt.Text = "0.00"
        If Len(Trim(ShippingCostTxt.Text)) = 0 Or IsNumeric(ShippingCostTxt.Text) = False Then ShippingCostTxt.Text = "0.00"
	End Sub
	
	
	Private Sub ShipViaCmb_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShipViaCmb.SelectedIndexChanged
		' Skipped while the form is being built, so filling the combo does not reload services
		' early.
		If DefInstance.IsInitializing Then Exit Sub
		'UpgradeWarning:Form event InvSalesOrderFrm.ShipViaCmb.Change has a new behavior.
		LoadServiceCmb()
	End Sub
	
	
	Private Sub StockNumLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StockNumLst.SelectedIndexChanged
		
		' Set by SearchLst_DoubleClick while it refills this list; it redraws the first line
		' itself afterwards.
		If GlobalS.DoNotExecFlag Then Exit Sub

		If StockNumLst.SelectedIndex = -1 Then Exit Sub
		
		DisplaySo((StockNumLst.SelectedIndex))

	End Sub
	
	
	Private Sub StockNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StockNumOpt.CheckedChanged
		If DefInstance.IsInitializing Then Exit Sub
		'UpgradeWarning:Form event InvSalesOrderFrm.StockNumOpt.Click has a new behavior.
		If eventSender.Checked Then

			' NeedToClearFlag decides whether the displayed sales order is cleared before a new
			' search.
			If GlobalS.NeedToClearFlag Then
				ClearForm()
				EnterTxt.Text = ""
			End If
			SearchLst.Visible = False
			Picture1.Visible = False
			EnterTxt.Text = ""
			EnterTxt.Visible = True
			NameLbl.Text = ""
			' Edit, add and delete stay off until a sales order is loaded.
			EditCmd.Enabled = False
			AddCmd.Enabled = False
			DelCmd.Enabled = False
			DeleteSalesOrderCmd.Enabled = False
			EnterTxt.Focus()
		End If
	End Sub
	
	
	''' <summary>
	''' Compares against the exact terms text, so a renamed terms entry falls into the plain branch.
	''' </summary>
	Private Sub TermsCmb_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TermsCmb.SelectedIndexChanged
		If DefInstance.IsInitializing Then Exit Sub
		
		If TermsCmb.Text = "Credit Card" Then
			CreditCardNumTxt.Visible = True
			CreditCardExpTxt.Visible = True
			CheckNumTxt.Visible = False
			ExpDateLbl.Visible = True
			CreditCardExpTxt.BackColor = System.Drawing.Color.SandyBrown
			CreditCardNumTxt.BackColor = System.Drawing.Color.SandyBrown
			TextLbl1.Text = "Credit Card #"
		Else
			CreditCardNumTxt.Visible = False
			CreditCardExpTxt.Visible = False
			ExpDateLbl.Visible = False
			CheckNumTxt.Visible = False
			' Leaving card terms clears the card number and expiry. LoadDataInfoAry reads these
			' boxes whatever the terms, so clearing keeps old card data out of slots 27 and 28.
			CreditCardNumTxt.Text = ""
			CreditCardExpTxt.Text = ""
			CreditCardExpTxt.BackColor = System.Drawing.SystemColors.Window
			CreditCardNumTxt.BackColor = System.Drawing.SystemColors.Window
			TextLbl1.Text = ""

		End If
		
		' This check runs after the card block and overrides its label and visibility for the
		' three check terms.
		If TermsCmb.Text = "COD Company Check" Or TermsCmb.Text = "COD Cashiers Check" Or TermsCmb.Text = "Check" Then
			CreditCardNumTxt.Visible = False
			CreditCardExpTxt.Visible = False
			ExpDateLbl.Visible = False
			CheckNumTxt.Visible = True
			CreditCardNumTxt.Text = ""
			CreditCardExpTxt.Text = ""
			TextLbl1.Text = ""
			TextLbl1.Text = "Check #"
			
			CreditCardExpTxt.BackColor = System.Drawing.SystemColors.Window
			CreditCardNumTxt.BackColor = System.Drawing.SystemColors.Window
		End If
		
	End Sub
	
	
	Private Sub TotalPriceTxt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TotalPriceTxt.Enter
        TotalPriceTxt.SelectionLength = Len(Trim(TotalPriceTxt.Text))
		
		
	End Sub
	
	Private Sub TotalPriceTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TotalPriceTxt.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            ShippingCostTxt.Focus()
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub TotalPriceTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TotalPriceTxt.Leave

        ' Non-numeric quantity, unit price or total are reset to zero first, so the CSng and CInt
        ' conversions below get numbers.
        If IsNumeric(QtyTxt.Text) = False Then QtyTxt.Text = "0"
        If IsNumeric(UnitPriceTxt.Text) = False Then
            If GlobalS.UnitCostDecimalPlaces = 2 Then UnitPriceTxt.Text = "0.00"
            If GlobalS.UnitCostDecimalPlaces = 3 Then UnitPriceTxt.Text = "0.000"
            If GlobalS.UnitCostDecimalPlaces = 4 Then UnitPriceTxt.Text = "0.0000"
        End If
        If IsNumeric(TotalPriceTxt.Text) = False Then TotalPriceTxt.Text = "0.00"
        ' Derives the unit price from the total when a quantity exists and the unit price is zero
        ' but not blank. For example, total 150.00 and quantity 3 give a unit price of 50.00.
        If Val(QtyTxt.Text) > 0 And Val(UnitPriceTxt.Text) = 0 And Len(Trim(UnitPriceTxt.Text)) > 0 Then UnitPriceTxt.Text = VB6.Format(CSng(TotalPriceTxt.Text) / CInt(QtyTxt.Text), "##,###,###.00")
        ' The total is always recomputed from unit price times quantity. CInt rounds a fractional
        ' quantity to a whole number first. The format prints no leading zero, so 0.5 shows as
        ' ".50".
        TotalPriceTxt.Text = VB6.Format(CSng(UnitPriceTxt.Text) * CInt(QtyTxt.Text), "##,###,###.00")

    End Sub

    Private Sub UnitPriceTxt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UnitPriceTxt.Enter
        UnitPriceTxt.SelectionLength = Len(Trim(UnitPriceTxt.Text))
    End Sub

    Private Sub UnitPriceTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles UnitPriceTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            TotalPriceTxt.Focus()

        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

    End Sub

    Private Sub UnitPriceTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UnitPriceTxt.Leave
        If IsNumeric(QtyTxt.Text) = False Then QtyTxt.Text = "0"
        ' Only a setting of 2, 3 or 4 decimal places writes a zero placeholder. Any other setting
        ' leaves the text as it is.
        If IsNumeric(UnitPriceTxt.Text) = False Then
            If GlobalS.UnitCostDecimalPlaces = 2 Then UnitPriceTxt.Text = "0.00"
            If GlobalS.UnitCostDecimalPlaces = 3 Then UnitPriceTxt.Text = "0.000"
            If GlobalS.UnitCostDecimalPlaces = 4 Then UnitPriceTxt.Text = "0.0000"
        End If
        If IsNumeric(TotalPriceTxt.Text) = False Then TotalPriceTxt.Text = "0.00"
        Dim tpt As Single
        ' For example, unit price 12.50 and quantity 3 give 37.50. Large values show comma
        ' grouping, such as 1,234.50.
        tpt = CSng(UnitPriceTxt.Text) * CInt(QtyTxt.Text)
        TotalPriceTxt.Text = VB6.Format(tpt, "##,###,###.00")

    End Sub
	
	Private Sub WarehouseCmb_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WarehouseCmb.SelectedIndexChanged
		Dim InvInfo As VIC.InventoryInfo
		Dim INVSs As DataSet

        InvInfo = New VIC.InventoryInfo
        If DefInstance.IsInitializing Then Exit Sub

        ' The stock count is read for the stock number currently in StockNumTxt, not the selected
        ' line in StockNumLst.
        INVSs = InvInfo.GetInventoryStockNumInfo(StockNumTxt.Text)
        If INVSs.Tables("Inventory").Rows.Count > 0 Then
            QtyInStkLbl.Visible = True
            If GlobalS.MultiWarehouseFlag = 1 Then
                ' With multiple warehouses, the column name is the warehouse name plus
                ' "QtyInStock". For example, a warehouse "Main" reads column "MainQtyInStock".
                QtyInStkLbl.Text = Format(INVSs.Tables("Inventory").Rows(0).Item(WarehouseCmb.Text & "QtyInStock"), "###,###,###0")
            Else
                QtyInStkLbl.Text = Format(INVSs.Tables("Inventory").Rows(0).Item("QtyInStock"), "###,###,###0")
            End If
            ' A negative stock count is shown in red (OLE colour &HFF) and any other count in
            ' black.
            If Val(QtyInStkLbl.Text) < 0 Then
                QtyInStkLbl.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF)
            Else
                QtyInStkLbl.ForeColor = System.Drawing.ColorTranslator.FromOle(&H0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the service list and shows or hides the shipping fields for the carrier in
    ''' ShipViaCmb. Text that matches no carrier leaves the list and the visibility as they were.
    ''' </summary>
    Public Sub LoadServiceCmb()

        ' This is the only test made without Trim, so surrounding spaces stop a match.
        If ShipViaCmb.Text = "Fedex" Then
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ' Each carrier branch clears the list before adding, so switching carriers never mixes
            ' services.
            ServiceCmb.Items.Clear()
            ServiceCmb.Items.Add("Ground")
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
            ServiceCmb.Visible = True
            TrackingNumTxt.Visible = True

        End If

        If Trim(ShipViaCmb.Text) = "UPS" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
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
            ServiceCmb.Visible = True
            TrackingNumTxt.Visible = True
        End If

        ' Truck is the only carrier that shows the company box, and its typed text is kept rather
        ' than cleared.
        If Trim(ShipViaCmb.Text) = "Truck" Then
            ShippingCompanyLbl.Visible = True
            ShippingCompanyTxt.Visible = True
            ServiceCmb.Items.Clear()
            ServiceCmb.Items.Add("Overnight")
            ServiceCmb.Items.Add("Same Day")
            ServiceCmb.Items.Add("Pre Pay and Add")
            ServiceCmb.Items.Add("2 Day")
            ServiceCmb.Items.Add("3 Day")
            ServiceCmb.Items.Add("3-5 Day")
            ServiceCmb.Items.Add("5-7 Day")
            ServiceCmb.Visible = True
            TrackingNumTxt.Visible = True
        End If

        ' Hides the shipping fields but leaves the previous service items in the list.
        If Trim(ShipViaCmb.Text) = "Pick-up" Or Trim(ShipViaCmb.Text) = "Drop-off" Then
            TrackingNumTxt.Visible = False
            ServiceCmb.Visible = False
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False


        End If


        If Trim(ShipViaCmb.Text) = "DHL" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("Same Day")
            ServiceCmb.Items.Add("Next Day")
            ServiceCmb.Items.Add("2 Day")

            ServiceCmb.Visible = True

            TrackingNumTxt.Visible = True


        End If
        If Trim(ShipViaCmb.Text) = "Other" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("First Class Post")
            ServiceCmb.Items.Add("Special Delivery")
            ServiceCmb.Items.Add("Recorded Delivery")
            ServiceCmb.Items.Add("Consolidated Air Freight")
            ServiceCmb.Items.Add("Sea Freight")
            ServiceCmb.Items.Add("Next Day")
            ServiceCmb.Items.Add("2 Day")
            ServiceCmb.Items.Add("Before 12")
            ServiceCmb.Items.Add("Before 10")
            ServiceCmb.Items.Add("Before  9")
            ServiceCmb.Items.Add("Pre Pay and Add")
            ServiceCmb.Visible = True
            TrackingNumTxt.Visible = True
        End If
        If Trim(ShipViaCmb.Text) = "WILL CALL" Then
            ServiceCmb.Items.Clear()
            ' A single blank item stays in the hidden list.
            ServiceCmb.Items.Add("")
            ServiceCmb.Visible = False
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            TrackingNumTxt.Visible = False
            ShippingCompanyTxt.Text = ""
        End If


        If Trim(ShipViaCmb.Text) = "Best Way" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("Standard")
            ServiceCmb.Visible = True
            TrackingNumTxt.Visible = True
        End If
        If Trim(ShipViaCmb.Text) = "Unishippers" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("Standard")
            ServiceCmb.Visible = True
            TrackingNumTxt.Visible = True
        End If
        If Trim(ShipViaCmb.Text) = "Bax Global" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("Freight")
            ServiceCmb.Visible = True
            TrackingNumTxt.Visible = True

        End If
        If Trim(ShipViaCmb.Text) = "Cntrl Transport" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("Freight")
            ServiceCmb.Visible = True
            TrackingNumTxt.Visible = True
        End If
        If Trim(ShipViaCmb.Text) = "Roadway Express" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("Freight")
            ServiceCmb.Visible = True
            TrackingNumTxt.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Fills stock on hand, last unit cost and a suggested unit price for the item in StockNumTxt.
    ''' </summary>
    Private Sub DisplayPurchaseInfo()

        Dim QtyOnHand As Single
        Dim ItemUnitPrice As Single
        Dim InventoryInfo As New VIC.InventoryInfo
                Dim PurchaseInfo As New VIC.PurchaseInfo
        Dim CustomerInfo As VIC.CustomerInfo
        Dim SalesInfo As New VIC.SalesInfo
        Dim InvoDs As DataSet
        Dim PurchDs As DataSet
        Dim SingleUnitPrice As Single

        ' Skipped while the form is initializing, when no stock number is entered, or while
        ' DoNotExecFlag is set, so no lookup runs on partial input.
        If DefInstance.IsInitializing = True Then Exit Sub
        If Len(Trim(StockNumTxt.Text)) = 0 Then Exit Sub

        If DoNotExecFlag Then Exit Sub

        'Display Qty In Stock
        InvoDs = InventoryInfo.GetInfo(StockNumTxt.Text)
        If InvoDs.Tables("Inventory").Rows.Count > 0 Then
            If MultiWarehouseFlag = 1 Then
                WarehouseCmb.Visible = True
                WarehouseLbl.Visible = True
                ' The column name is built from the selected warehouse, e.g. "Main" gives
                ' "MainQtyInStock". The combo text must match a column in the Inventory table.
                QtyInStkLbl.Text = Format(InvoDs.Tables("Inventory").Rows(0).Item(WarehouseCmb.Text & "QtyInStock"), "###,###,###0")
            Else
                QtyInStkLbl.Text = Format(InvoDs.Tables("Inventory").Rows(0).Item("QtyInStock"), "###,###,###0")
            End If

            ' Val stops at the first comma, so "-1,200" reads as -1. Only the sign is tested here,
            ' and that survives the grouping.
            If Val(QtyInStkLbl.Text) < 0.0# Then
                ' OLE colours are BGR, so &HFF& is red, marking negative stock. &H0& is black.
                QtyInStkLbl.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF&)
            Else
                QtyInStkLbl.ForeColor = System.Drawing.ColorTranslator.FromOle(&H0&)
            End If
            QtyInStkLbl.Visible = True
        Else
            ' An unknown stock number hides the quantity but still runs the cost and price lookups
            ' below.
            QtyInStkLbl.Visible = False
        End If

        'Display Unit Cost
        PurchDs = PurchaseInfo.GetLastPurchaseInfo(StockNumTxt.Text)
        If PurchDs.Tables("Purchase").Rows.Count > 0 Then
            ' An "Assembly" purchase shows that row's TotalCost as a cost including labour. Other
            ' purchases ask GetItemCost instead.
            If PurchDs.Tables("Purchase").Rows(0).Item("PONum") = "Assembly" Then
                ' Only 2, 3 or 4 decimal places are handled. Any other setting leaves the cost,
                ' price and zero text unchanged. For example, 1234.5 with "##,###,##0.00" gives
                ' "1,234.50".
                If UnitCostDecimalPlaces = 2 Then
                    UnitCostLbl.Text = Format(PurchDs.Tables("Purchase").Rows(0).Item("TotalCost"), "##,###,##0.00")
                End If
                If UnitCostDecimalPlaces = 3 Then
                    UnitCostLbl.Text = Format(PurchDs.Tables("Purchase").Rows(0).Item("TotalCost"), "##,###,##0.000")
                End If
                If UnitCostDecimalPlaces = 4 Then
                    UnitCostLbl.Text = Format(PurchDs.Tables("Purchase").Rows(0).Item("TotalCost"), "##,###,##0.0000")
                End If
                Label27.Text = "Unit Cost W/Labor"
            Else
                If UnitCostDecimalPlaces = 2 Then
                    UnitCostLbl.Text = Format(PurchaseInfo.GetItemCost(StockNumTxt.Text), "##,###,##0.00")
                End If
                If UnitCostDecimalPlaces = 3 Then
                    UnitCostLbl.Text = Format(PurchaseInfo.GetItemCost(StockNumTxt.Text), "##,###,##0.000")
                End If
                If UnitCostDecimalPlaces = 4 Then
                    UnitCostLbl.Text = Format(PurchaseInfo.GetItemCost(StockNumTxt.Text), "##,###,##0.0000")
                End If
                Label27.Text = "Unit Cost"
            End If
            ' These fields keep the last purchase's ship date and shipping cost. With no purchase
            ' history they fall back to today's date and 0.
            TmpPurchaseDateShip = Format(PurchDs.Tables("Purchase").Rows(0).Item("DateShip"), ComputerDateFormat)
            TmpPurchaseShippingCost = PurchDs.Tables("Purchase").Rows(0).Item("ShippingCost")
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
            TmpPurchaseShippingCost = 0.0#
        End If


        ' With retail pricing on, the price is the inventory sell price or the last marked-up
        ' price, depending on RequisitionSellPriceLogging. Otherwise it is the last sales
        ' price.
        If IncludeRetailSellPrice = 1 Then
            If RequisitionSellPriceLogging = 0 Then SingleUnitPrice = InventoryInfo.GetSellPrice(StockNumTxt.Text)
            If RequisitionSellPriceLogging = 1 Then SingleUnitPrice = PurchaseInfo.GetLastMarkedUpSellPrice(StockNumTxt.Text)
        Else
            SingleUnitPrice = SalesInfo.GetLastSalesCost(StockNumTxt.Text)
        End If
        If UnitCostDecimalPlaces = 2 Then
            UnitPriceTxt.Text = Format(SingleUnitPrice, "##,###,##0.00")
        End If
        If UnitCostDecimalPlaces = 3 Then
            UnitPriceTxt.Text = Format(SingleUnitPrice, "##,###,##0.000")
        End If
        If UnitCostDecimalPlaces = 4 Then
            UnitPriceTxt.Text = Format(SingleUnitPrice, "##,###,##0.0000")
        End If
        ' Only a zero price resets the total. A non-zero price leaves TotalPriceTxt as it was.
        If SingleUnitPrice = 0.0# Then TotalPriceTxt.Text = "0.00"


    End Sub

    Private Sub InvSalesOrderFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested

        GlobalS.gotoweb("http://www.vendor-help.example/HtmlHelpFiles/Sales-Orders.htm")
    End Sub

    Private Sub SearchAndSelectPartNumsCmd_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles SearchAndSelectPartNumsCmd.Click

        Dim ds As DataSet
        Dim PartRevision As String
        Dim j As Integer
        Dim i As Integer
        Dim GetNewStockNumFrm As GetNewStockNumFrm
        Dim Ans As Boolean
        Dim InvInfo As New VIC.InventoryInfo
        GetNewStockNumFrm = New GetNewStockNumFrm
        Dim AssemInfo As New VIC.AssemblyInfo
        Dim PurchaseInfo As New VIC.PurchaseInfo


        GlobalS.GlobalPurchaseReportDateRangeOpt = 1

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' If the dialog throws, a fresh form is created and shown once more; a second failure is
        ' not caught.
        Try

            GetNewStockNumFrm.ShowDialog()

        Catch ex As Exception
            GetNewStockNumFrm = New GetNewStockNumFrm
            GetNewStockNumFrm.ShowDialog()

        End Try

        Try

            GetNewStockNumFrm = Nothing

        Catch ex As Exception

        End Try

        Me.Cursor = System.Windows.Forms.Cursors.Default


        ' The flag is reset here so the next search starts uncancelled.
        If GlobalS.CancelFlag = True Then  'didn't select a search result from Vendor Pricing Information Form

            GlobalS.CancelFlag = False
            Exit Sub

        End If

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' The search form returns its selection through GlobalS.
        StockNumTxt.Text = GlobalS.GlobalStockNum
        ManfPartNumTxt.Text = GlobalS.GlobalManfPartNum
        PartDescriptionLbl.Text = GlobalS.GlobalPartDescription

        Me.MemManfPartNum = ManfPartNumTxt.Text
        Me.MemStockNum = StockNumTxt.Text

        ds = InvInfo.GetInventoryStockNumInfo(GlobalS.GlobalStockNum)


        ' An assembly revision, when present, is shown read-only; otherwise the revisions come
        ' from purchase records.
        PartRevision = AssemInfo.GetAssemblyRevision(StockNumTxt.Text)

        If Len(Trim(PartRevision)) = 0 Then

            ds = PurchaseInfo.GetALLPurchaseRevNum(StockNumTxt.Text)
            PartRevCmb.Items.Clear()
            Ans = False


            For i = 1 To ds.Tables("Purchase").Rows.Count

                If CheckNull(ds.Tables("Purchase").Rows(i - 1).Item("BuyForWhich")) = False Then

                    ' One entry is added per purchase row, so a revision bought more than once
                    ' appears more than once.
                    PartRevCmb.Items.Add(ds.Tables("Purchase").Rows(i - 1).Item("BuyForWhich"))

                    ' Only the first non-null revision becomes the combo's text.
                    If Ans = False Then

                        PartRevCmb.Text = ds.Tables("Purchase").Rows(i - 1).Item("BuyForWhich")

                        Ans = True


                    End If

                End If

            Next i

            RevNumTxt.Visible = False
            PartRevCmb.Visible = True
            PartRevCmb.Enabled = True
            PartRevCmb.BackColor = Color.LightYellow

        Else

            RevNumTxt.Text = PartRevision
            RevNumTxt.Visible = True
            PartRevCmb.Visible = False

        End If


        'Now check for picture

        GlobalS.PictureFilename = Trim(StockNumTxt.Text)

        Image.FindImage(Picture1, GlobalS.PictureFilename)


        DisplayPurchaseInfo()


        ' The part is locked once picked so the shown revisions, picture and purchase info stay
        ' matched to it.
        StockNumTxt.ReadOnly = True
        ManfPartNumTxt.ReadOnly = True

        SetupTextBoxColors()
        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub
    Private Sub Label12_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label12.DoubleClick

        Dim ViewPrices As New ViewPricesFrm

        If StockNumTxt.Visible = True Then

            GlobalS.GlobalStockNum = StockNumTxt.Text

        End If

        ' Checked after the text box, so when both are visible the list value is the one used.
        If StockNumLst.Visible = True Then

            GlobalS.GlobalStockNum = StockNumLst.Text

        End If

        AddOwnedForm(ViewPrices)

        ViewPrices.Show()
    End Sub

    Private Sub CustomerNameCmb_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles CustomerNameCmb.KeyPress

        Dim SearchString As String = String.Empty

        'Concatenate the KeyChar of the KeyPressEventArgs to the combobox string
        SearchString = Me.ComboSearchString & eventArgs.KeyChar

        'Use the search string to search the items and set the index equal to return value.
        With Me.CustomerNameCmb
            ' FindString does a case-insensitive prefix match and returns -1 on a miss, so a miss
            ' also clears the current selection.
            .SelectedIndex = Me.CustomerNameCmb.FindString(SearchString)
        End With

        '.FindString will return -1 if an item is not found
        If Me.CustomerNameCmb.SelectedIndex > -1 Then

            'Add the key to our search string variable and set e.handled 
            Me.ComboSearchString += CStr(eventArgs.KeyChar)
            ' Marking the key handled stops the combo's own key handling, so the accumulated
            ' prefix, not the single key, decides the selection; typing "A" then "c" searches
            ' "Ac".
            eventArgs.Handled = True

        Else

            'clear the search string variable
            Me.ComboSearchString = ""

        End If


    End Sub

    Private Sub CustomerNameCmb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CustomerNameCmb.Click
        'Clears the search string variable
        Me.ComboSearchString = ""

    End Sub

    Private Sub CustomerNameCmb_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CustomerNameCmb.GotFocus
        'Clears the search string variable
        Me.ComboSearchString = ""

    End Sub

    Private Sub CustomerNameCmb_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CustomerNameCmb.LostFocus
        'Clears the search string variable
        Me.ComboSearchString = ""

    End Sub

#Region "Windows Form Designer generated code "
#End Region

    Private Sub CustomerNameCmb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomerNameCmb.SelectedIndexChanged

        Dim CI As New VIC.CustomerInfo
        Dim rsTemp As DataSet

        ' Runs before the SelectedIndex check, so the account number is also looked up when the
        ' name is typed rather than picked. If no row matches or AccountNum is null, AccountNumCmb
        ' keeps its previous text.
        If WebShoppingCartFlag = 1 Then
            ' The extra parentheses pass a copy of the text, so the call cannot write back into
            ' the combo even if its parameter is ByRef.
            rsTemp = CI.GetSingleInfo((CustomerNameCmb.Text))
            If rsTemp.Tables("Customer").Rows.Count > 0 Then
                If Not GlobalS.CheckNull(rsTemp.Tables("Customer").Rows(0).Item("AccountNum")) Then
                    AccountNumCmb.Text = rsTemp.Tables("Customer").Rows(0).Item("AccountNum")
                End If
            End If
        End If

        ' Shipping defaults below are applied only for a customer chosen from the list.
        If CustomerNameCmb.SelectedIndex = -1 Then Exit Sub

        Dim answer As MsgBoxResult

        ' The button caption reads "Done" in English or "Completo" in Spanish while a new document
        ' is being entered, so both are checked.
        If NewCmd.Text = "Done" Or NewCmd.Text = "Completo" Then
            If GlobalS.IncludePOShippingInfo = 1 Then
                Call ClearShippingTerms()
                rsTemp = CI.GetSingleInfo((CustomerNameCmb.Text))
                ' With no customer row the fields stay cleared and nothing is filled in.
                If rsTemp.Tables("Customer").Rows.Count = 0 Then rsTemp = Nothing : Exit Sub
                ' Each field has its own Try, so a missing column or bad value skips only that
                ' field and the rest are still filled.
                Try
                    If Not GlobalS.CheckNull(rsTemp.Tables("Customer").Rows(0).Item("Terms")) Then TermsCmb.Text = rsTemp.Tables("Customer").Rows(0).Item("Terms")
                Catch ex As Exception
                End Try
                Try
                    If Not GlobalS.CheckNull(rsTemp.Tables("Customer").Rows(0).Item("FobPoint")) Then FobPointCmb.Text = rsTemp.Tables("Customer").Rows(0).Item("FobPoint")
                Catch ex As Exception
                End Try
                Try
                    If Not GlobalS.CheckNull(rsTemp.Tables("Customer").Rows(0).Item("ShipVia")) Then ShipViaCmb.Text = rsTemp.Tables("Customer").Rows(0).Item("ShipVia")
                Catch ex As Exception
                End Try
                ' Keep this between setting ShipVia and setting Service, so the customer's Service
                ' is assigned after the list is loaded.
                Call LoadServiceCmb()
                Try
                    If Not GlobalS.CheckNull(rsTemp.Tables("Customer").Rows(0).Item("Service")) Then ServiceCmb.Text = rsTemp.Tables("Customer").Rows(0).Item("Service")
                Catch ex As Exception
                End Try
                ' Service is only ever shown here, never hidden.
                If Len(Trim(ServiceCmb.Text)) > 0 Then ServiceCmb.Visible = True
                Try
                    If Not GlobalS.CheckNull(rsTemp.Tables("Customer").Rows(0).Item("ShippingCompany")) Then ShippingCompanyTxt.Text = rsTemp.Tables("Customer").Rows(0).Item("ShippingCompany")
                Catch ex As Exception
                End Try
                If Len(Trim(ShippingCompanyTxt.Text)) > 0 Then ShippingCompanyTxt.Visible = True : ShippingCompanyLbl.Visible = True
            End If
        End If

        ' When editing, the user is asked first because this replaces the shipping terms already
        ' on the document.
        If EditCmd.Text = "Done" Or EditCmd.Text = "Completo" Then
            If GlobalS.IncludePOShippingInfo = 1 Then
                ' If LanguageFlag is neither 0 nor 1, answer keeps its default of 0, which is not
                ' Yes, so nothing is changed.
                If GlobalS.LanguageFlag = 0 Then
                    answer = MsgBox("Do you want to Apply the Shipping Terms for This Customer ?", MsgBoxStyle.YesNo, "Use " & CustomerNameCmb.Text & " Default Shipping Information")
                End If
                If GlobalS.LanguageFlag = 1 Then
                    answer = MsgBox("¿Quieres Aplicar la Envios Condiciones para este cliente?", MsgBoxStyle.YesNo, "Use " & CustomerNameCmb.Text & " Defecto Envío Información")
                End If
                If answer = MsgBoxResult.Yes Then
                    Call ClearShippingTerms()
                    rsTemp = CI.GetSingleInfo((CustomerNameCmb.Text))
                    If rsTemp.Tables("Customer").Rows.Count = 0 Then rsTemp = Nothing : Exit Sub
                    Try
                        If Not GlobalS.CheckNull(rsTemp.Tables("Customer").Rows(0).Item("Terms")) Then TermsCmb.Text = rsTemp.Tables("Customer").Rows(0).Item("Terms")
                    Catch ex As Exception
                    End Try
                    Try
                        If Not GlobalS.CheckNull(rsTemp.Tables("Customer").Rows(0).Item("FobPoint")) Then FobPointCmb.Text = rsTemp.Tables("Customer").Rows(0).Item("FobPoint")
                    Catch ex As Exception
                    End Try
                    Try
                        If Not GlobalS.CheckNull(rsTemp.Tables("Customer").Rows(0).Item("ShipVia")) Then ShipViaCmb.Text = rsTemp.Tables("Customer").Rows(0).Item("ShipVia")
                    Catch ex As Exception
                    End Try
                    Call LoadServiceCmb()
                    Try
                        If Not GlobalS.CheckNull(rsTemp.Tables("Customer").Rows(0).Item("Service")) Then ServiceCmb.Text = rsTemp.Tables("Customer").Rows(0).Item("Service")
                    Catch ex As Exception
                    End Try
                    If Len(Trim(ServiceCmb.Text)) > 0 Then ServiceCmb.Visible = True
                    Try
                        If Not GlobalS.CheckNull(rsTemp.Tables("Customer").Rows(0).Item("ShippingCompany")) Then ShippingCompanyTxt.Text = rsTemp.Tables("Customer").Rows(0).Item("ShippingCompany")
                    Catch ex As Exception
                    End Try
                    If Len(Trim(ShippingCompanyTxt.Text)) > 0 Then ShippingCompanyTxt.Visible = True : ShippingCompanyLbl.Visible = True
                End If
            End If
        End If

    End Sub


    ''' <summary>
    ''' One per page requires barcode pictures. Setting the other box raises its handler, but
    ''' neither condition can trigger a loop.
    ''' </summary>
    Private Sub OnePerPageOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OnePerPageOpt.CheckedChanged
        If OnePerPageOpt.Checked = True Then
            IncludeBarcodePicturesChk.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Clearing barcode pictures also clears one per page, which keeps the pair consistent.
    ''' </summary>
    Private Sub IncludeBarcodePicturesChk_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IncludeBarcodePicturesChk.CheckedChanged
        If IncludeBarcodePicturesChk.Checked = False Then
            OnePerPageOpt.Checked = False
        End If
    End Sub

End Class
