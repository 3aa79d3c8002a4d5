' Loads proposal records chosen from a search list into the order form. It keeps the price,
' shipping, payment and stock fields consistent while the user edits them, and packs the form into
' DataInfoAry. Double-clicking a search result queries VIC.ProposalInfo by the field matching the
' checked search option and stores the rows in the form-level SODs. It then fills the stock-number
' or sales-order list and shows row 0 through DisplayProposal. GlobalS.DoNotExecFlag is raised
' while lists are refilled, so StockNumLst_SelectedIndexChanged ignores the programmatic
' selections. LoadDataInfoAry clears the array and then copies each field into a fixed slot.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class InvProposalOrderFrm
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Each search option has its own If block and the blocks are not exclusive, so whichever
	''' option is checked decides the query key and which lists are shown. An empty result list
	''' exits before any query runs.
	''' </summary>
	Private Sub SearchLst_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst.DoubleClick
        Dim i As Integer
        Dim SOs As DataSet
        Dim POInfo As VIC.ProposalInfo
        POInfo = New VIC.ProposalInfo
        If SearchLst.Items.Count = 0 Then Exit Sub

        If SalesOrderOpt.Checked = True Then
            ShowForm()
            DisableTxt()
            SalesOrderLst.Visible = False
            SalesOrderTxt.Visible = True
            CustomerOrderTxt.Visible = True
            StockNumLst.Visible = True
            StockNumTxt.Visible = False
            ' SODs is searched by sales order number. StockNumLst is then filled from its rows in
            ' order, so a list index equals the row index that DisplayProposal receives.
            SODs = POInfo.GetProposalInfo(SearchLst.Text, "SoNum1", "")
            ' The flag stops StockNumLst_SelectedIndexChanged from calling DisplayProposal while
            ' the list is rebuilt and index 0 is selected. The explicit DisplayProposal(0) below
            ' does the display once.
            GlobalS.DoNotExecFlag = True
            StockNumLst.Items.Clear()
            For i = 1 To SODs.Tables("Proposal").Rows.Count
                StockNumLst.Items.Add(SODs.Tables("Proposal").Rows(i - 1).Item("StockNum"))
            Next
            ' This expects the query to return at least one row, as does the Rows(0) read that
            ' follows.
            StockNumLst.SelectedIndex = 0
            GlobalS.DoNotExecFlag = False
            ' The picture is located by the first row's stock number.
            GlobalS.PictureFilename = SODs.Tables("Proposal").Rows(0).Item("StockNum")
            Image.FindImage(Picture1, GlobalS.PictureFilename)
            DisplayProposal(0)
            SetupTextBoxColors()
        End If
        ' This is the same flow as the sales order branch, keyed by customer order number.
        If CustomerNumOpt.Checked = True Then
            ShowForm()
            DisableTxt()
            SalesOrderLst.Visible = False
            SalesOrderTxt.Visible = True
            CustomerOrderTxt.Visible = True
            StockNumLst.Visible = True
            StockNumTxt.Visible = False
            SODs = POInfo.GetProposalInfo(SearchLst.Text, "CustomerOrderNum", "")
            GlobalS.DoNotExecFlag = True
            StockNumLst.Items.Clear()
            For i = 1 To SODs.Tables("Proposal").Rows.Count
                StockNumLst.Items.Add(SODs.Tables("Proposal").Rows(i - 1).Item("StockNum"))
            Next
            StockNumLst.SelectedIndex = 0
            GlobalS.DoNotExecFlag = False
            GlobalS.PictureFilename = SODs.Tables("Proposal").Rows(0).Item("StockNum")
            Image.FindImage(Picture1, GlobalS.PictureFilename)
            DisplayProposal(0)
            SetupTextBoxColors()
        End If
        ' This takes two steps. Rows for the customer name are reduced to distinct sales order
        ' numbers, with FindStringExact skipping repeats: rows for orders A, A, B give a list of
        ' A, B. The first order is selected, and SODs is reloaded by that order to fill the stock
        ' numbers.
        If CustomerNameOpt.Checked = True Then
            ShowForm()
            DisableTxt()
            SalesOrderLst.Visible = True
            SalesOrderTxt.Visible = False
            CustomerOrderTxt.Visible = True
            StockNumLst.Visible = True
            StockNumTxt.Visible = False
            SOs = POInfo.GetProposalInfo(SearchLst.Text, "CustomerName", "")
            SalesOrderLst.Items.Clear()
            For i = 1 To SOs.Tables("Proposal").Rows.Count
                If SalesOrderLst.FindStringExact(SOs.Tables("Proposal").Rows(i - 1).Item("SalesOrderNum")) = -1 Then
                    SalesOrderLst.Items.Add(SOs.Tables("Proposal").Rows(i - 1).Item("SalesOrderNum"))
                End If
            Next
            SalesOrderLst.SelectedIndex = 0
            ' SalesOrderLst.Text is the first distinct order just selected, so the stock list
            ' shows only that order's lines.
            SODs = POInfo.GetProposalInfo(SalesOrderLst.Text, "SoNum1", "")
            GlobalS.DoNotExecFlag = True
            StockNumLst.Items.Clear()
            For i = 1 To SODs.Tables("Proposal").Rows.Count
                StockNumLst.Items.Add(SODs.Tables("Proposal").Rows(i - 1).Item("StockNum"))
            Next
            StockNumLst.SelectedIndex = 0
            GlobalS.DoNotExecFlag = False
            GlobalS.PictureFilename = SODs.Tables("Proposal").Rows(0).Item("StockNum")
            Image.FindImage(Picture1, GlobalS.PictureFilename)
            DisplayProposal(0)
            SetupTextBoxColors()
        End If
        ' SODs holds every proposal row for this stock number, and SalesOrderLst lists their
        ' distinct orders. StockNumLst keeps its old items, and DisplayProposal(0) shows the first
        ' matching row.
        If StockNumOpt.Checked = True Then
            ShowForm()
            DisableTxt()
            SearchAndSelectPartNumsCmd.Visible = False
            SalesOrderLst.Visible = True
            SalesOrderTxt.Visible = True
            CustomerOrderTxt.Visible = True
            StockNumLst.Visible = True
            StockNumTxt.Visible = False
            SODs = POInfo.GetProposalInfo(SearchLst.Text, "Stock #1", "")
            GlobalS.DoNotExecFlag = True
            SalesOrderLst.Items.Clear()
            For i = 1 To SODs.Tables("Proposal").Rows.Count
                If SalesOrderLst.FindStringExact(SODs.Tables("Proposal").Rows(i - 1).Item("SalesOrderNum")) = -1 Then
                    SalesOrderLst.Items.Add(SODs.Tables("Proposal").Rows(i - 1).Item("SalesOrderNum"))
                End If
            Next
            SalesOrderLst.SelectedIndex = 0
            GlobalS.DoNotExecFlag = False
            GlobalS.PictureFilename = SODs.Tables("Proposal").Rows(0).Item("StockNum")
            Image.FindImage(Picture1, GlobalS.PictureFilename)
            DisplayProposal(0)
            SetupTextBoxColors()
        End If
        ' For a manufacturer part number the stock number appears in StockNumTxt instead of the
        ' list. The rest follows the stock number branch.
        If ManfNumOpt.Checked = True Then
            ShowForm()
            DisableTxt()
            SearchAndSelectPartNumsCmd.Visible = False
            SalesOrderLst.Visible = True
            SalesOrderTxt.Visible = True
            CustomerOrderTxt.Visible = True
            StockNumLst.Visible = False
            StockNumTxt.Visible = True
            SODs = POInfo.GetProposalInfo(SearchLst.Text, "Manf Part #1", "")
            GlobalS.DoNotExecFlag = True
            SalesOrderLst.Items.Clear()
            For i = 1 To SODs.Tables("Proposal").Rows.Count
                If SalesOrderLst.FindStringExact(SODs.Tables("Proposal").Rows(i - 1).Item("SalesOrderNum")) = -1 Then
                    SalesOrderLst.Items.Add(SODs.Tables("Proposal").Rows(i - 1).Item("SalesOrderNum"))
                End If
            Next
            SalesOrderLst.SelectedIndex = 0
            GlobalS.DoNotExecFlag = False
            GlobalS.PictureFilename = SODs.Tables("Proposal").Rows(0).Item("StockNum")
            Image.FindImage(Picture1, GlobalS.PictureFilename)
            DisplayProposal(0)
            SetupTextBoxColors()
        End If
        ' This works like the manufacturer part branch but matches on the part description.
        If PartNameOpt.Checked = True Then
            ShowForm()
            DisableTxt()
            SearchAndSelectPartNumsCmd.Visible = False
            SalesOrderLst.Visible = True
            SalesOrderTxt.Visible = True
            CustomerOrderTxt.Visible = True
            StockNumLst.Visible = False
            StockNumTxt.Visible = True
            SODs = POInfo.GetProposalInfo(SearchLst.Text, "Part Description1", "")
            GlobalS.DoNotExecFlag = True
            SalesOrderLst.Items.Clear()
            For i = 1 To SODs.Tables("Proposal").Rows.Count
                If SalesOrderLst.FindStringExact(SODs.Tables("Proposal").Rows(i - 1).Item("SalesOrderNum")) = -1 Then
                    SalesOrderLst.Items.Add(SODs.Tables("Proposal").Rows(i - 1).Item("SalesOrderNum"))
                End If
            Next
            SalesOrderLst.SelectedIndex = 0
            GlobalS.DoNotExecFlag = False
            GlobalS.PictureFilename = SODs.Tables("Proposal").Rows(0).Item("StockNum")
            Image.FindImage(Picture1, GlobalS.PictureFilename)
            DisplayProposal(0)
            SetupTextBoxColors()
        End If
        ' This has the same two-step shape as the customer name branch, with the flag already
        ' raised before the sales order list is filled.
        If SalesPersonOpt.Checked = True Then
            ShowForm()
            DisableTxt()
            SalesOrderLst.Visible = True
            SalesOrderTxt.Visible = False
            CustomerOrderTxt.Visible = True
            StockNumLst.Visible = True
            StockNumTxt.Visible = False
            SOs = POInfo.GetProposalInfo(SearchLst.Text, "SalesPerson", "")
            GlobalS.DoNotExecFlag = True
            SalesOrderLst.Items.Clear()
            For i = 1 To SOs.Tables("Proposal").Rows.Count
                If SalesOrderLst.FindStringExact(SOs.Tables("Proposal").Rows(i - 1).Item("SalesOrderNum")) = -1 Then
                    SalesOrderLst.Items.Add(SOs.Tables("Proposal").Rows(i - 1).Item("SalesOrderNum"))
                End If
            Next
            SalesOrderLst.SelectedIndex = 0
            SODs = POInfo.GetProposalInfo(SalesOrderLst.Text, "SoNum1", "")
            GlobalS.DoNotExecFlag = True
            StockNumLst.Items.Clear()
            For i = 1 To SODs.Tables("Proposal").Rows.Count
                StockNumLst.Items.Add(SODs.Tables("Proposal").Rows(i - 1).Item("StockNum"))
            Next
            StockNumLst.SelectedIndex = 0
            GlobalS.DoNotExecFlag = False
            GlobalS.PictureFilename = SODs.Tables("Proposal").Rows(0).Item("StockNum")
            Image.FindImage(Picture1, GlobalS.PictureFilename)
            DisplayProposal(0)
            SetupTextBoxColors()
        End If

	End Sub
	
	
	''' <summary>
	''' The selection length is set to the trimmed text length, so the existing value is highlighted
	''' from the current caret start and typing replaces it.
	''' </summary>
	Private Sub ShippingCostTxt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShippingCostTxt.Enter
        ShippingCostTxt.SelectionLength = Len(Trim(ShippingCostTxt.Text))
		
	End Sub
	
	
	Private Sub ShippingCostTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles ShippingCostTxt.KeyPress
		' Enter (13) moves on to DateDueTxt. KeyAscii is never changed here, so it is zero, and
		' the key suppressed, only for a NUL character.
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = 13 Then
			DateDueTxt.Focus()
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub ShippingCostTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShippingCostTxt.Leave
        ' Blank or non-numeric text becomes "0.00", so later numeric conversions of this field do
        ' not fail.
        If IsNumeric(ShippingCostTxt.Text) = False Then ShippingCostTxt.Text = "0.00"
        If Len(Trim(ShippingCostTxt.Text)) = 0 Or IsNumeric(ShippingCostTxt.Text) = False Then ShippingCostTxt.Text = "0.00"
	End Sub
	
	
	Private Sub ShipViaCmb_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShipViaCmb.SelectedIndexChanged
		' Events raised while the form is still initializing are ignored. Otherwise the service
		' choices are reloaded whenever the carrier changes.
		If DefInstance.IsInitializing Then Exit Sub
		'UpgradeWarning:Form event InvProposalOrderFrm.ShipViaCmb.Change has a new behavior.
		LoadServiceCmb()
	End Sub
	
	
	Private Sub StockNumLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StockNumLst.SelectedIndexChanged
		
		' This is set while SearchLst_DoubleClick refills the list, which then calls
		' DisplayProposal itself.
		If GlobalS.DoNotExecFlag Then Exit Sub

		' The index is -1 after the list is cleared, and there is no row to show.
		If StockNumLst.SelectedIndex = -1 Then Exit Sub
		
		DisplayProposal((StockNumLst.SelectedIndex))

	End Sub
	
	
	''' <summary>
	''' Selecting stock-number search resets the search area for typed entry. The result list and
	''' picture are hidden, the entry box is emptied and focused, and edit, add and delete actions
	''' stay disabled until a record is chosen. The late-bound eventSender.Checked relies on Option
	''' Strict Off.
	''' </summary>
	Private Sub StockNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StockNumOpt.CheckedChanged
		If DefInstance.IsInitializing Then Exit Sub
		'UpgradeWarning:Form event InvProposalOrderFrm.StockNumOpt.Click has a new behavior.
		If eventSender.Checked Then

			' The whole form is cleared only when GlobalS.NeedToClearFlag says earlier data is
			' still displayed.
			If GlobalS.NeedToClearFlag Then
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
	
	
	''' <summary>
	''' The first If/Else runs for every choice. Credit Card shows the card number and expiry fields
	''' in SandyBrown, and any other term hides and empties them. The check block runs afterwards,
	''' so for the three check terms it shows CheckNumTxt and overrides the blank label with "Check
	''' #".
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
			CreditCardNumTxt.Text = ""
			CreditCardExpTxt.Text = ""
			CreditCardExpTxt.BackColor = System.Drawing.SystemColors.Window
			CreditCardNumTxt.BackColor = System.Drawing.SystemColors.Window
			TextLbl1.Text = ""

		End If
		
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
	
	''' <summary>
	''' Enter moves focus to ShippingCostTxt, the next stop in the unit price, total, shipping, due
	''' date chain.
	''' </summary>
	Private Sub TotalPriceTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TotalPriceTxt.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            ShippingCostTxt.Focus()
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Bad inputs are normalized first. If the quantity is positive and the unit price is zero but
    ''' not blank, the unit price is derived from the total. The total is then always recomputed as
    ''' unit price times quantity. Example: qty 4, unit "0.00", total "100.00" gives a unit of 25.00
    ''' and a total of 25 × 4 = 100.00.
    ''' </summary>
    Private Sub TotalPriceTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TotalPriceTxt.Leave

        If IsNumeric(QtyTxt.Text) = False Then QtyTxt.Text = "0"
        If IsNumeric(UnitPriceTxt.Text) = False Then
            ' The zero default has as many decimals as UnitCostDecimalPlaces (2 to 4). Any other
            ' setting leaves the bad text in place.
            If GlobalS.UnitCostDecimalPlaces = 2 Then UnitPriceTxt.Text = "0.00"
            If GlobalS.UnitCostDecimalPlaces = 3 Then UnitPriceTxt.Text = "0.000"
            If GlobalS.UnitCostDecimalPlaces = 4 Then UnitPriceTxt.Text = "0.0000"
        End If
        If IsNumeric(TotalPriceTxt.Text) = False Then TotalPriceTxt.Text = "0.00"
        ' CInt rounds the quantity to a whole number. The derived unit price is always formatted
        ' to two decimals, whatever UnitCostDecimalPlaces is.
        If Val(QtyTxt.Text) > 0 And Val(UnitPriceTxt.Text) = 0 And Len(Trim(UnitPriceTxt.Text)) > 0 Then UnitPriceTxt.Text = VB6.Format(CSng(TotalPriceTxt.Text) / CInt(QtyTxt.Text), "##,###,###.00")
        ' The pattern forces no leading digit, so a zero product is shown as ".00".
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

    ''' <summary>
    ''' On leaving the unit price, the total is recomputed in single precision. Example: 12.5 × 3
    ''' gives "37.50".
    ''' </summary>
    Private Sub UnitPriceTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UnitPriceTxt.Leave
        If IsNumeric(QtyTxt.Text) = False Then QtyTxt.Text = "0"
        If IsNumeric(UnitPriceTxt.Text) = False Then
            If GlobalS.UnitCostDecimalPlaces = 2 Then UnitPriceTxt.Text = "0.00"
            If GlobalS.UnitCostDecimalPlaces = 3 Then UnitPriceTxt.Text = "0.000"
            If GlobalS.UnitCostDecimalPlaces = 4 Then UnitPriceTxt.Text = "0.0000"
        End If
        If IsNumeric(TotalPriceTxt.Text) = False Then TotalPriceTxt.Text = "0.00"
        Dim tpt As Single
        tpt = CSng(UnitPriceTxt.Text) * CInt(QtyTxt.Text)
        TotalPriceTxt.Text = VB6.Format(tpt, "##,###,###.00")

    End Sub
	
	''' <summary>
	''' This shows the on-hand quantity for the stock number in StockNumTxt. With
	''' GlobalS.MultiWarehouseFlag = 1 the column name is the warehouse name plus "QtyInStock", so
	''' warehouse "East" reads "EastQtyInStock". If no inventory row is found, the label is left as
	''' it was.
	''' </summary>
	Private Sub WarehouseCmb_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WarehouseCmb.SelectedIndexChanged
		Dim InvInfo As VIC.InventoryInfo
		Dim INVSs As DataSet

        InvInfo = New VIC.InventoryInfo
        If DefInstance.IsInitializing Then Exit Sub

        INVSs = InvInfo.GetInventoryStockNumInfo(StockNumTxt.Text)
        If INVSs.Tables("Inventory").Rows.Count > 0 Then
            QtyInStkLbl.Visible = True
            If GlobalS.MultiWarehouseFlag = 1 Then
                QtyInStkLbl.Text = Format(INVSs.Tables("Inventory").Rows(0).Item(WarehouseCmb.Text & "QtyInStock"), "###,###,###0")
            Else
                QtyInStkLbl.Text = Format(INVSs.Tables("Inventory").Rows(0).Item("QtyInStock"), "###,###,###0")
            End If
            ' Val stops at the first comma, so "-1,200" reads as -1. The sign is kept, which is
            ' all this test needs.
            If Val(QtyInStkLbl.Text) < 0 Then
                ' OLE colors are in BGR order, so &HFF is red for negative stock and &H0 is black
                ' otherwise.
                QtyInStkLbl.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF)
            Else
                QtyInStkLbl.ForeColor = System.Drawing.ColorTranslator.FromOle(&H0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each field goes into a fixed slot of DataInfoAry. Slots not written here stay empty after
    ''' ClearDataInfoArray. Check boxes are stored as the strings "True" and "False".
    ''' </summary>
    Private Sub LoadDataInfoAry()
        Dim j As Integer
        Dim InfoSS As DataSet

        Dim InvInfo As VIC.InventoryInfo
        InvInfo = New VIC.InventoryInfo
        ClearDataInfoArray()

        DataInfoAry(0) = SalesOrderTxt.Text
        DataInfoAry(1) = CustomerNameCmb.Text
        DataInfoAry(2) = DateTxt.Text
        DataInfoAry(3) = CustomerInternalStockNumTxt.Text
        DataInfoAry(4) = CustomerOrderTxt.Text
        DataInfoAry(5) = ManfPartNumTxt.Text
        DataInfoAry(6) = StockNumTxt.Text
        DataInfoAry(7) = PartDescriptionLbl.Text
        DataInfoAry(12) = SalesPersonCmb.Text
        DataInfoAry(13) = QtyTxt.Text
        DataInfoAry(14) = UnitPriceTxt.Text
        DataInfoAry(15) = TotalPriceTxt.Text
        DataInfoAry(16) = ShippingCostTxt.Text
        DataInfoAry(17) = TotalSalesCostLbl.Text

        If WePayShippingChk.Checked = True Then
            DataInfoAry(20) = "True"
        Else
            DataInfoAry(20) = "False"
        End If

        DataInfoAry(23) = TermsCmb.Text
        DataInfoAry(24) = FobPointCmb.Text
        DataInfoAry(25) = ShipViaCmb.Text
        DataInfoAry(26) = ServiceCmb.Text
        DataInfoAry(27) = CreditCardNumTxt.Text
        DataInfoAry(28) = CreditCardExpTxt.Text
        DataInfoAry(29) = ShippingCompanyTxt.Text

        DataInfoAry(30) = TrackingNumTxt.Text
        DataInfoAry(31) = ShippingAccountNumTxt.Text
        If BilltoDifferentAccountChk.Checked = True Then
            DataInfoAry(32) = "True"
        Else
            DataInfoAry(32) = "False"
        End If
        DataInfoAry(33) = CommentsRTxt.Text
        If DropShipChk.Checked = True Then
            DataInfoAry(34) = "True"
        Else
            DataInfoAry(34) = "False"
        End If
        DataInfoAry(35) = ShipToRTxt.Text
        DataInfoAry(36) = CheckNumTxt.Text
        If TaxableChk.Checked = True Then
            DataInfoAry(37) = "True"
        Else
            DataInfoAry(37) = "False"
        End If
        ' Serial numbers are joined with ":" only for serialized inventory. Items "A1" and "B2"
        ' give "A1:B2". The slot starts empty after the clear, so the first item is assigned
        ' without a separator.
        If GlobalS.SerializedInvFlag = 1 And SerialNumberLst.Items.Count > 0 Then
            For j = 1 To SerialNumberLst.Items.Count
                If Len(Trim(DataInfoAry(38))) > 0 Then
                    DataInfoAry(38) = DataInfoAry(38) & ":" & Trim(SerialNumberLst.Items.Item(j - 1))
                Else
                    DataInfoAry(38) = Trim(SerialNumberLst.Items.Item(j - 1))
                End If
            Next
        End If

        ' The part date code comes from the inventory record and stays empty when no row is found
        ' or the value is null.
        InfoSS = InvInfo.GetInfo(StockNumTxt.Text)
        If InfoSS.Tables("Inventory").Rows.Count > 0 Then
            If Not GlobalS.CheckNull(InfoSS.Tables("Inventory").Rows(0).Item("PartDateCode")) Then
                DataInfoAry(41) = InfoSS.Tables("Inventory").Rows(0).Item("PartDateCode")
            End If
        End If
        DataInfoAry(42) = BatchCodeTxt.Text
        ' If both revision controls are visible, RevNumTxt wins because it is assigned last.
        If PartRevCmb.Visible = True Then
            DataInfoAry(43) = PartRevCmb.Text
        End If
        If RevNumTxt.Visible = True Then
            DataInfoAry(43) = RevNumTxt.Text
        End If
        DataInfoAry(44) = ItemNumTxt.Text
        DataInfoAry(45) = DateDueTxt.Text
    End Sub

    ''' <summary>
    ''' Slots 1 to 45 are reset. Slot 0 is not touched here, and LoadDataInfoAry overwrites it right
    ''' after calling this. DataInfoAry must have an upper bound of at least 45.
    ''' </summary>
    Sub ClearDataInfoArray()
        Dim i As Integer
        For i = 1 To 45
            DataInfoAry(i) = ""
        Next
    End Sub
End Class
