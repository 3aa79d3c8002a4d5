Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility

' Event handlers of the purchase order screen; most follow the same handlers of the quotation
' screen (InvQuotationFrm) and of the sales and proposal screens.
Partial Friend Class InvPurchaseFrm
    Inherits System.Windows.Forms.Form

    Private Sub InvPurchaseFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim Vendor As New VIC.VendorInfo
        Dim Employee As New VIC.EmployeeInfo
        Dim ShippingAccount As New VIC.ShippingAccountInfo
        Dim Costcode As New VIC.CostCodesInfo
        Dim Shopping As New VIC.ShoppingCartInfo
        Dim WareHouseObj As New VIC.WareHouseInfo
        Dim Ds As DataSet
        Dim IX As Integer
        Dim DoNameLine As String
        If GlobalS.DonationModeFlag = 1 Then
            AddNewVendorCmd.Text = "Add New Donor"
            Me.Text = "Donation Offer Menu"
            Label16.Text = "Donation Offer #"
            Label1.Text = "Donor Name"
            Label7.Text = "D.O. Date"
            Label28.Text = "Donor Internal Part Number"
            Label5.Text = "Employee/Volunteer"
            Label35.Text = "Purchased Item"
            Label8.Text = "Total Item Value"
            Label27.Text = "Donor Request Point"
            Label4.Text = "Unit Value"
            Label21.Text = "Transportation"
            PoNumOpt.Text = "D.O. #"
            BuyerOpt.Text = "Employee/Volunteer"
            AllOpenPOOpt.Text = "All Open D.O.'s"
            PrintPOCmd.Text = "Print Current D.O."
        End If

        On Error Resume Next
        GlobalS.CancelFlag = False
        Ds = Vendor.GetAllVendorInfo
        SupplierNameCmb.Items.Clear()
        SupplierNameCmb.Items.Add("")
        For IX = 1 To Ds.Tables.Item("Supplier").Rows.Count
            SupplierNameCmb.Items.Add(Ds.Tables.Item("Supplier").Rows(IX - 1).Item("SupplierName"))
        Next IX
        Ds = Employee.GetInfo
        BuyerCmb.Items.Add("")
        For IX = 1 To Ds.Tables.Item("Employee").Rows.Count
            BuyerCmb.Items.Add(Ds.Tables.Item("Employee").Rows(IX - 1).Item("Name"))
        Next IX

        FillCategoryCmb()
        Ds = ShippingAccount.GetAllInfo
        For IX = 1 To Ds.Tables.Item("ShippingAccount").Rows.Count
            ShippingAccountNumCmb.Items.Add(Ds.Tables.Item("ShippingAccount").Rows(IX - 1).Item("ShippingAccountNum"))
        Next IX
        Ds = Costcode.GetAllInfo
        CostCodeCmb.Items.Add("")
        For IX = 1 To Ds.Tables.Item("CostCodes").Rows.Count
            CostCodeCmb.Items.Add(Ds.Tables.Item("CostCodes").Rows(IX - 1).Item("CostCode"))
        Next IX
        If GlobalS.MultiWarehouseFlag = 1 Then
            Ds = WareHouseObj.LoadWarehouseDataset
            GlobalS.DoNotExecFlag = True
            WarehouseCmb.DataSource = Ds.Tables("WarehouseNames")
            WarehouseCmb.DisplayMember = "WareHouseNum"
            ' The user's own warehouse is selected when it is in the list.
            For IX = 1 To Ds.Tables("WarehouseNames").Rows.Count
                If Ds.Tables("WarehouseNames").Rows(IX - 1).Item("WareHouseNum") = GlobalS.CurrentUserWarehouse Then
                    WarehouseCmb.SelectedIndex = IX - 1
                End If
            Next IX
            GlobalS.DoNotExecFlag = False
        End If
        TermsCmb.Items.Add("COD Company Check")
        TermsCmb.Items.Add("COD Cashiers Check")
        TermsCmb.Items.Add("Credit Card")
        TermsCmb.Items.Add("TT Wire in Advance")
        TermsCmb.Items.Add("TT Wire on Receipt")
        TermsCmb.Items.Add("TT Net 1")
        TermsCmb.Items.Add("ERAI Escrow")
        TermsCmb.Items.Add("Broker Forum Escrow")
        TermsCmb.Items.Add("Net 1")
        TermsCmb.Items.Add("Net 5")
        TermsCmb.Items.Add("Net 10")
        TermsCmb.Items.Add("Net 15")
        TermsCmb.Items.Add("Net 20")
        TermsCmb.Items.Add("Net 30")
        TermsCmb.Items.Add("Net 45")
        TermsCmb.Items.Add("Net 60")
        TermsCmb.Items.Add("Visa")
        TermsCmb.Items.Add("Master Card")
        TermsCmb.Items.Add("Discover Card")
        TermsCmb.Items.Add("Cash")
        TermsCmb.Items.Add("Check")
        TermsCmb.Items.Add("Split payment")
        TermsCmb.Items.Add("PrePaid")
        TermsCmb.Items.Add("On Account")

        ShipViaCmb.Items.Add("DHL")
        ShipViaCmb.Items.Add("Drop-off")
        ShipViaCmb.Items.Add("Fedex")
        ShipViaCmb.Items.Add("Other")
        ShipViaCmb.Items.Add("Pick-up")
        ShipViaCmb.Items.Add("Truck")
        ShipViaCmb.Items.Add("UPS")
        ShipViaCmb.Items.Add("WILL CALL")
        ShipViaCmb.Items.Add("Best Way")
        ShipViaCmb.Items.Add("Unishippers")
        ShipViaCmb.Items.Add("Bax Global")
        ShipViaCmb.Items.Add("Cntrl Transport")
        ShipViaCmb.Items.Add("Roadway Express")

        If GlobalS.DonationModeFlag = 1 Then
            FobPointCmb.Items.Add("Donated")
            FobPointCmb.Items.Add("Not Donated")
        Else
            FobPointCmb.Items.Add("Origin")
            FobPointCmb.Items.Add("Destination")
            DoNameLine = GlobalS.CompanyCity & " " & GlobalS.CompanyState
            DoNameLine = Strings.Left(DoNameLine, 20)
            FobPointCmb.Items.Add(DoNameLine)
        End If

        If UCase(GlobalS.GlobalPassword) <> GlobalS.SP Then
            NewCmd.Enabled = CType(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("PurchaseNew"), Boolean)
            Add2ndSourceCmd.Enabled = CType(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("PurchaseNew"), Boolean)
            EditCmd.Enabled = CType(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("PurchaseEditLineItem"), Boolean)
            DelCmd.Enabled = CType(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("PurchaseDeleteLineItem"), Boolean)
            AddCmd.Enabled = CType(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("PurchaseAddLineItem"), Boolean)
            ReceiveCmd.Enabled = CType(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("PurchaseReceiveLineItem"), Boolean)
            ReturnToVendorCmd.Enabled = CType(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("PurchaseReceiveLineItem"), Boolean)
            AddEditInvoiceNumCmd.Enabled = CType(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("PurchaseCancelPo"), Boolean)
            DeletePurchaseOrderCmd.Enabled = CType(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("PurchaseDeleteLineItem"), Boolean)
            EmailPoCmd.Enabled = CType(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("BOEmailPurchase"), Boolean)
        Else
            NewCmd.Enabled = True
            EditCmd.Enabled = True
            DelCmd.Enabled = True
            Add2ndSourceCmd.Enabled = True
            AddCmd.Enabled = True
            ReceiveCmd.Enabled = True
            ReturnToVendorCmd.Enabled = True
            AddEditInvoiceNumCmd.Enabled = True
            DeletePurchaseOrderCmd.Enabled = True
            EmailPoCmd.Enabled = True
        End If
        If GlobalS.SerializedInvFlag = 1 Then
            SerializedChk.Visible = True
        Else
            SerializedChk.Visible = False
        End If
        On Error GoTo 0
        If GlobalS.WebShoppingCartFlag = 1 Then
            Ds = Shopping.GetCartSetupInfo
            If Ds.Tables("CartConfig").Rows.Count > 0 Then
                ItemHasColorFlag = CType(Ds.Tables("CartConfig").Rows(0).Item("HasColor"), Boolean)
                ItemHasSizeFlag = CType(Ds.Tables("CartConfig").Rows(0).Item("HasSize"), Boolean)
                ItemHasStyleFlag = CType(Ds.Tables("CartConfig").Rows(0).Item("HasStyle"), Boolean)
            End If
        End If
        If GlobalS.UseSalesTaxFlag = 1 Then
            SalesTaxLbl.Visible = True
            TaxableLbl.Visible = True
            TaxableChk.Visible = True
        End If

        ClearForm()

        If GlobalS.AutoStockNum = 1 Then StockNumTxt.TabStop = False
        InvPurchaseFrm.DefInstance.IsInitializing = False
    End Sub

    Private Sub InvPurchaseFrm_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated

        If NewCmd.Text = "New" And EditCmd.Text = "Edit Line Item" And AllOpenPOOpt.Checked = False And AddCmd.Text = "Add Line Item" Then
            If EnterTxt.Enabled = True Then EnterTxt.Focus()
        End If
    End Sub

    Private Sub InvPurchaseFrm_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim Cancel As Short = CShort(eventArgs.Cancel)
        If OkToCloseScreenFlag = True Then
            Cancel = 0
        End If
        eventArgs.Cancel = Cancel <> 0

    End Sub

    Private Sub InvPurchaseFrm_Closed( _
      ByVal sender As Object, _
      ByVal e As System.EventArgs) _
      Handles Me.Closed
      ' Disposing the form here means this instance cannot be shown again once it has closed.
      Me.Dispose()
    End Sub

    Private Sub EnterTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles EnterTxt.KeyPress
        Dim Purchase As New VIC.PurchaseInfo

        Dim KeyAscii As Short = CShort(Asc(eventArgs.KeyChar))
        Dim KeyValue As Short
        Dim WildCardTemp As String
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        KeyValue = KeyAscii
        If KeyValue >= 97 And KeyValue <= 122 Then KeyAscii = CShort(KeyValue - 32) : eventArgs.KeyChar = Chr(KeyAscii) 'convert lower case to upper case
        If KeyValue = 39 Or KeyValue = 124 Or KeyValue = 91 Or KeyValue = 93 Then 'look for and throw out and quotataion accent marks
            KeyAscii = 32
            eventArgs.Handled = True
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If
        If KeyValue = 27 Then 'Test for ESC key
            Me.Cursor = System.Windows.Forms.Cursors.Default
            eventArgs.Handled = True
            Exit Sub
        End If
        If KeyValue <> 13 And KeyValue < 25 Then
            'Is the key an enter or backspace? backspace=8 enter=13
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If
        If GlobalS.SmartCMBFlag = False AndAlso Not PartNameOpt.Checked Then
            If KeyValue <> 13 Then 'only search on Enter key if Smart CMB Flag is on or Search "By Description" option selected
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
            WildCardTemp = "'" & Replace(EnterTxt.Text, "'", "''") & "%';"
            KeyValue = 32
        Else
            If KeyValue = 13 And Not PartNameOpt.Checked Then 'CrLf
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub 'if Enter check Search "by Description" option
            End If
            KeyValue = KeyAscii 'Replace special character with a wildcard

            WildCardTemp = "'" & Replace(GlobalS.TextWithKey(EnterTxt, Chr(KeyValue)), "'", "''") & "%';"
            If KeyValue = 13 Then WildCardTemp = "'" & "%" & Replace(EnterTxt.Text, "'", "''") & "%';"
        End If
        If GlobalS.NeedToClearFlag = True Then
            ClearForm()
        End If
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        If PoNumOpt.Checked = True AndAlso KeyValue <> 13 And KeyValue > 31 Then 'Test for Enter key and Empty field
            WildCardTemp = Mid(WildCardTemp, 1, Len(WildCardTemp) - 1)
            WildCardTemp = WildCardTemp & " ORDER BY PONum;"
            SearchDs = Purchase.SearchPurchase(WildCardTemp, "PONum")
            Dim ds As Integer = SearchDs.Tables("Purchase").Rows.Count
            If ds = 0 Then 'Test for no records
                SearchLst.DataSource = SearchDs.Tables("Purchase")
                SearchLst.DisplayMember = "PONum"
                Me.Cursor = System.Windows.Forms.Cursors.Default
                SearchLst.Visible = True
                GoTo EndSearch
            End If

            GlobalS.DoNotExecFlag = True
            SearchLst.DataSource = SearchDs.Tables("Purchase")
            SearchLst.DisplayMember = "PONum"
            SearchLst.Refresh()
            GlobalS.DoNotExecFlag = False
            If Not GlobalS.CheckNull(SearchDs.Tables("Purchase").Rows(0).Item("SupplierName")) Then NameLbl.Text = CStr(SearchDs.Tables("Purchase").Rows(0).Item("SupplierName"))
            NameLbl.Visible = True
            SearchLst.Visible = True
        End If

        If StockNumOpt.Checked = True AndAlso KeyValue <> 13 And KeyValue > 31 Then 'Test for Enter key and Empty field
            WildCardTemp = Mid(WildCardTemp, 1, Len(WildCardTemp) - 1)
            WildCardTemp = WildCardTemp & " ORDER BY StockNum;"
            SearchDs = Purchase.SearchPurchase(WildCardTemp, "StockNum")
            Dim ds As Integer = SearchDs.Tables("Purchase").Rows.Count
            If ds = 0 Then 'Test for no records
                SearchLst.DisplayMember = "StockNum"
                SearchLst.DataSource = SearchDs.Tables("Purchase")
                Me.Cursor = System.Windows.Forms.Cursors.Default
                SearchLst.Visible = True
                GoTo EndSearch
            End If
            GlobalS.DoNotExecFlag = True

            SearchLst.DisplayMember = "StockNum"
            SearchLst.DataSource = SearchDs.Tables("Purchase")

            GlobalS.DoNotExecFlag = False
            If Not GlobalS.CheckNull(SearchDs.Tables("Purchase").Rows(0).Item("SupplierName")) Then NameLbl.Text = CStr(SearchDs.Tables("Purchase").Rows(0).Item("SupplierName"))
            NameLbl.Visible = True
            If SearchDs.Tables("Purchase").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(CType(SearchDs.Tables("Purchase").Rows(0).Item("StockNum"), String))
                Image.FindImage(Picture1, (GlobalS.PictureFilename))
            End If
            SearchLst.Visible = True
        End If

        If ManfNumOpt.Checked = True AndAlso KeyValue <> 13 And KeyValue > 31 Then 'Test for Enter key and Empty field
            WildCardTemp = Mid(WildCardTemp, 1, Len(WildCardTemp) - 1)
            WildCardTemp = WildCardTemp & " ORDER BY ManfPartNum;"
            SearchDs = Purchase.SearchPurchase(WildCardTemp, "ManfPartNum")
            Dim ds As Integer = SearchDs.Tables("Purchase").Rows.Count
            If ds = 0 Then 'Test for no records
                SearchLst.DisplayMember = "ManfPartNum"
                SearchLst.DataSource = SearchDs.Tables("Purchase")
                Me.Cursor = System.Windows.Forms.Cursors.Default
                SearchLst.Visible = True
                GoTo EndSearch
            End If
            GlobalS.DoNotExecFlag = True

            SearchLst.DisplayMember = "ManfPartNum"
            SearchLst.DataSource = SearchDs.Tables("Purchase")

            GlobalS.DoNotExecFlag = False
            If Not GlobalS.CheckNull(SearchDs.Tables("Purchase").Rows(0).Item("SupplierName")) Then NameLbl.Text = CStr(SearchDs.Tables("Purchase").Rows(0).Item("SupplierName"))

            If SearchDs.Tables("Purchase").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(CType(SearchDs.Tables("Purchase").Rows(0).Item("StockNum"), String))
                Image.FindImage(Picture1, (GlobalS.PictureFilename))
            End If
            SearchLst.Visible = True
        End If
        If ManfNameOpt.Checked = True AndAlso KeyValue <> 13 And KeyValue > 31 Then 'Test for Enter key and Empty field
            WildCardTemp = Mid(WildCardTemp, 1, Len(WildCardTemp) - 1)
            WildCardTemp = WildCardTemp & " ORDER BY ManfName;"
            SearchDs = Purchase.SearchPurchase(WildCardTemp, "ManfName")
            Dim ds As Integer = SearchDs.Tables("Purchase").Rows.Count
            If ds = 0 Then 'Test for no records
                SearchLst.DisplayMember = "ManfName"
                SearchLst.DataSource = SearchDs.Tables("Purchase")
                Me.Cursor = System.Windows.Forms.Cursors.Default
                SearchLst.Visible = True
                GoTo EndSearch
            End If
            GlobalS.DoNotExecFlag = True

            SearchLst.DisplayMember = "ManfName"
            SearchLst.DataSource = SearchDs.Tables("Purchase")
            GlobalS.DoNotExecFlag = False
            NameLbl.Text = ""
            NameLbl.Visible = False
            SearchLst.Visible = True
        End If

        If PartNameOpt.Checked = True AndAlso KeyValue = 13 Then  'Test for Enter key and Empty field
            WildCardTemp = Mid(WildCardTemp, 1, Len(WildCardTemp) - 1)
            WildCardTemp = WildCardTemp & " ORDER BY PartDescription;"
            SearchDs = Purchase.SearchPurchase(WildCardTemp, "PartDescriptionND")
            Dim ds As Integer = SearchDs.Tables("Purchase").Rows.Count
            If ds = 0 Then 'Test for no records
                SearchLst.DisplayMember = "PartDescription"
                SearchLst.DataSource = SearchDs.Tables("Purchase")
                Me.Cursor = System.Windows.Forms.Cursors.Default
                SearchLst.Visible = True
                GoTo EndSearch
            End If
            GlobalS.DoNotExecFlag = True

            SearchLst.DisplayMember = "PartDescription"
            SearchLst.DataSource = SearchDs.Tables("Purchase")

            GlobalS.DoNotExecFlag = False
            If Not GlobalS.CheckNull(SearchDs.Tables("Purchase").Rows(0).Item("ManfPartNum")) Then NameLbl.Text = CStr(SearchDs.Tables("Purchase").Rows(0).Item("ManfPartNum"))
            NameLbl.Visible = True
            If SearchDs.Tables("Purchase").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(CType(SearchDs.Tables("Purchase").Rows(0).Item("StockNum"), String))
                Image.FindImage(Picture1, (GlobalS.PictureFilename))
            End If
            SearchLst.Visible = True
        End If
        If BuyerOpt.Checked = True AndAlso KeyValue <> 13 And KeyValue > 31 Then 'Test for Enter key and Empty field
            WildCardTemp = Mid(WildCardTemp, 1, Len(WildCardTemp) - 1)
            WildCardTemp = WildCardTemp & " ORDER BY Buyer;"
            SearchDs = Purchase.SearchPurchase(WildCardTemp, "Buyer")
            Dim ds As Integer = SearchDs.Tables("Purchase").Rows.Count
            If ds = 0 Then 'Test for no records
                SearchLst.DisplayMember = "Buyer"
                SearchLst.DataSource = SearchDs.Tables("Purchase")
                Me.Cursor = System.Windows.Forms.Cursors.Default
                SearchLst.Visible = True
            Else
                GlobalS.DoNotExecFlag = True

                SearchLst.DisplayMember = "Buyer"
                SearchLst.DataSource = SearchDs.Tables("Purchase")

                GlobalS.DoNotExecFlag = False
                NameLbl.Text = ""
                NameLbl.Visible = False
                SearchLst.Visible = True
            End If
        End If
        If SupplierNameOpt.Checked = True AndAlso KeyValue <> 13 And KeyValue > 31 Then 'Test for Enter key and Empty field
            WildCardTemp = Mid(WildCardTemp, 1, Len(WildCardTemp) - 1)
            WildCardTemp = WildCardTemp & " ORDER BY SupplierName;"
            SearchDs = Purchase.SearchPurchase(WildCardTemp, "SupplierName")
            Dim ds As Integer = SearchDs.Tables("Purchase").Rows.Count
            If ds = 0 Then 'Test for no records
                SearchLst.DisplayMember = "SupplierName"
                SearchLst.DataSource = SearchDs.Tables("Purchase")
                Me.Cursor = System.Windows.Forms.Cursors.Default
                SearchLst.Visible = True
            Else
                GlobalS.DoNotExecFlag = True

                SearchLst.DisplayMember = "SupplierName"
                SearchLst.DataSource = SearchDs.Tables("Purchase")

                GlobalS.DoNotExecFlag = False
                NameLbl.Text = ""
                NameLbl.Visible = False
                SearchLst.Visible = True
            End If
        End If
        If SupplierNameOpenPoOpt.Checked = True AndAlso KeyValue <> 13 And KeyValue > 31 Then 'Test for Enter key and Empty field
            WildCardTemp = Mid(WildCardTemp, 1, Len(WildCardTemp) - 1)
            WildCardTemp = WildCardTemp & " ORDER BY SupplierName;"
            SearchDs = Purchase.SearchPurchase(WildCardTemp, "SupplierNameOpenPo")
            Dim ds As Integer = SearchDs.Tables("Purchase").Rows.Count
            If ds = 0 Then 'Test for no records
                SearchLst.DisplayMember = "SupplierName"
                SearchLst.DataSource = SearchDs.Tables("Purchase")
                Me.Cursor = System.Windows.Forms.Cursors.Default
                SearchLst.Visible = True
            Else
                GlobalS.DoNotExecFlag = True

                SearchLst.DisplayMember = "SupplierName"
                SearchLst.DataSource = SearchDs.Tables("Purchase")

                GlobalS.DoNotExecFlag = False
                NameLbl.Text = ""
                NameLbl.Visible = False
                SearchLst.Visible = True
            End If
        End If
        If SupplierPartNumOpt.Checked = True AndAlso KeyValue <> 13 And KeyValue > 31 Then 'Test for Enter key and Empty field
            WildCardTemp = Mid(WildCardTemp, 1, Len(WildCardTemp) - 1)
            WildCardTemp = WildCardTemp & " ORDER BY VendorInternalPartNum;"
            SearchDs = Purchase.SearchPurchase(WildCardTemp, "VendorInternalPartNum")
            Dim ds As Integer = SearchDs.Tables("Purchase").Rows.Count
            If ds = 0 Then 'Test for no records
                SearchLst.DisplayMember = "VendorInternalPartNum"
                SearchLst.DataSource = SearchDs.Tables("Purchase")
                Me.Cursor = System.Windows.Forms.Cursors.Default
                SearchLst.Visible = True
            Else
                GlobalS.DoNotExecFlag = True

                SearchLst.DisplayMember = "VendorInternalPartNum"
                SearchLst.DataSource = SearchDs.Tables("Purchase")

                GlobalS.DoNotExecFlag = False
                NameLbl.Text = ""
                NameLbl.Visible = False
                SearchLst.Visible = True
            End If
        End If
EndSearch:
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Refresh()
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub RevNumTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles RevNumTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If Not KeyAscii = 32 Then
            ' The revision number uses a different character rule from the other text fields.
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

    Private Sub TermsCmb_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TermsCmb.SelectedIndexChanged
		' Changes that the combo makes while the form is still starting up are ignored.
		If InvPurchaseFrm.DefInstance.IsInitializing Then Exit Sub
		If TermsCmb.Text = "Credit Card" Then
			CreditCardNumTxt.Visible = True
			CreditCardExpTxt.Visible = True
			CheckNumTxt.Visible = False
			ExpDateLbl.Visible = True
			CreditCardExpTxt.BackColor = System.Drawing.Color.SkyBlue
			CreditCardNumTxt.BackColor = System.Drawing.Color.SkyBlue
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
		
		' This must come after the block above, which hides CheckNumTxt for all terms other than
		' credit card; the check terms then show it again under a "Check #" label.
		If TermsCmb.Text = "COD Company Check" Or TermsCmb.Text = "COD Cashiers Check" Then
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

    Private Sub TotalCostTxt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TotalCostTxt.Enter
		' Selects the trimmed length of the text from the caret, so typing replaces the old value.
		TotalCostTxt.SelectionLength = Len(Trim(TotalCostTxt.Text))
	End Sub

    Private Sub TotalCostTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TotalCostTxt.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' Return moves to the next cost field, from unit cost to total cost to shipping.
		If KeyAscii = System.Windows.Forms.Keys.Return Then
			ShippingCostTxt.Focus()
		End If
		' KeyAscii is 0 only for a null character, which is dropped.
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

    Private Sub TotalCostTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TotalCostTxt.Leave
		Dim Response As MsgBoxResult
		If IsNumeric(TotalCostTxt.Text) = False Then
			If LanguageFlag = 0 Then Response = MsgBox("Total Cost Is NOT a Numeric Number", MsgBoxStyle.Critical, "Numeric Error")
			If LanguageFlag = 1 Then Response = MsgBox("Total de gastos no es un número numérico", MsgBoxStyle.Critical, "Error numérico")
			TotalCostTxt.Focus()
			Exit Sub
		End If
		' A quantity that is not numeric is set to 0, and the later checks on a quantity above
		' zero then skip the division.
		If IsNumeric(QtyTxt.Text) = False Then
			QtyTxt.Text = 0
		End If
		If IsNumeric(UnitCostTxt.Text) = False Then
			' Only 2, 3 and 4 places are handled; any other setting leaves the text as it was.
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
		
		' This first case covers a unit cost that is present but zero, where the total is the only
		' cost given. CInt rounds a fractional quantity to a whole number before dividing.
		If Val(QtyTxt.Text) > 0 AndAlso (Val(UnitCostTxt.Text) = 0 And Len(Trim(UnitCostTxt.Text)) > 0 And CInt(QtyTxt.Text) > 0) Then
			Dim TotalCost As Single
			TotalCost = CSng(TotalCostTxt.Text) / CInt(QtyTxt.Text)
			If UnitCostDecimalPlaces = 2 Then
				UnitCostTxt.Text = VB6.Format(TotalCost, "#########0.00")
			End If
			If UnitCostDecimalPlaces = 3 Then
				UnitCostTxt.Text = VB6.Format(TotalCost, "#########0.000")
			End If
			If UnitCostDecimalPlaces = 4 Then
				UnitCostTxt.Text = VB6.Format(TotalCost, "#########0.0000")
			End If
			' Recording the total here makes the next check see no change, so the unit cost is not
			' worked out a second time.
			CalcTotalCost = TotalCostTxt.Text
		End If
		' CalcTotalCost holds the total last worked out from the unit cost, so a total that still
		' matches it was not edited and leaves the unit cost alone. An edited total is spread over
		' the quantity, for example 100.00 over 8 gives 12.50 at two places.
		If CalcTotalCost <> TotalCostTxt.Text And CInt(QtyTxt.Text) > 0 Then
			Dim TotalCost As Single
			
			TotalCost = CSng(TotalCostTxt.Text) / CInt(QtyTxt.Text)
			If UnitCostDecimalPlaces = 2 Then
				UnitCostTxt.Text = VB6.Format(TotalCost, "#########0.00")
			End If
			If UnitCostDecimalPlaces = 3 Then
				UnitCostTxt.Text = VB6.Format(TotalCost, "#########0.000")
			End If
			If UnitCostDecimalPlaces = 4 Then
				UnitCostTxt.Text = VB6.Format(TotalCost, "#########0.0000")
			End If
		End If
	End Sub

    Private Sub UnitCostTxt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UnitCostTxt.Enter
		UnitCostTxt.SelectionLength = Len(Trim(UnitCostTxt.Text))
	End Sub

    Private Sub UnitCostTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles UnitCostTxt.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii = System.Windows.Forms.Keys.Return Then
			TotalCostTxt.Focus()
		End If
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

    Private Sub UnitCostTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UnitCostTxt.Leave
		If Len(Trim(UnitCostTxt.Text)) = 0 Or IsNumeric(UnitCostTxt.Text) = False Then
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
		
		Dim TotalCost As Single
		TotalCost = CSng(UnitCostTxt.Text) * If(IsNumeric(QtyTxt.Text), CInt(QtyTxt.Text), 0)
		
		' The total is always shown at two places, whatever UnitCostDecimalPlaces is.
		TotalCostTxt.Text = VB6.Format(TotalCost, "###########0.00")
		' Stored in the same format as the field so that TotalCostTxt_Leave can compare the
		' strings. For example 12.345 times 4 gives 49.38.
		CalcTotalCost = VB6.Format(TotalCost, "###########0.00")
	End Sub

    Private Sub UsageLocationTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles UsageLocationTxt.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' CheckAndFixSQLChar signals a rejected key by returning Space, so a typed space is let
		' through before the check and is not mistaken for a rejection.
		If KeyAscii <> System.Windows.Forms.Keys.Space Then
			If CheckAndFixSQLChar(KeyAscii) = System.Windows.Forms.Keys.Space Then
				eventArgs.Handled = True
				Exit Sub
			End If
		End If
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

    Private Sub UsageLocationTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UsageLocationTxt.Leave
		Dim i As Integer
		Dim NewText As String
		NewText = ""
		' Every character is passed through CheckAndFixSQLChar1 again here, because pasted text
		' does not raise KeyPress.
		For i = 1 To Len(UsageLocationTxt.Text)
			'UPGRADE_WARNING: Couldn't resolve default property of object CheckAndFixSQLChar1().  Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			NewText = NewText & CheckAndFixSQLChar1(Mid(UsageLocationTxt.Text, i, 1))
		Next 
		UsageLocationTxt.Text = NewText
		
	End Sub

    Private Sub VendorInternalPartNumTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles VendorInternalPartNumTxt.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii <> System.Windows.Forms.Keys.Space Then
			If CheckAndFixSQLChar(KeyAscii) = System.Windows.Forms.Keys.Space Then
				eventArgs.Handled = True
				Exit Sub
			End If
		End If
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub

    Private Sub CategoryCmb_SelectedIndexChanged( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles CategoryCmb.SelectedIndexChanged
      ' Every new category selection replaces the whole subcategory list.
      LoadSubCategoryCmb(CategoryCmb.Text)
    End Sub

    Private Sub SearchLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst.SelectedIndexChanged
        If DoNotExecFlag = True Then Exit Sub
        If DefInstance.IsInitializing Then Exit Sub
        ' A selection index of -1 means nothing is chosen, for example after the list is cleared.
        If SearchLst.SelectedIndex = -1 Then Exit Sub

        If NeedToClearFlag = True Then
            ClearForm()
        End If

        If PoNumOpt.Checked = True Then
            NameLbl.Visible = True
            ' SearchDs rows line up with SearchLst items by index. A null supplier leaves the
            ' previous name in the label.
            If CheckNull(SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex)!SupplierName) = False Then
                NameLbl.Text = SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex)!SupplierName
            End If

            Picture1.Visible = False
        End If

        If StockNumOpt.Checked = True Or ManfNumOpt.Checked = True Then
            ' The picture is looked up only when the row has a maker part number.
            If CheckNull(SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex)!ManfPartNum) = False Then
                PictureFilename = Trim(SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex)!StockNum)
                Image.FindImage(Picture1, PictureFilename)
            End If
            NameLbl.Visible = True
            If CheckNull(SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex)!SupplierName) = False Then
                NameLbl.Text = SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex)!SupplierName
            End If
        End If

        If ManfNameOpt.Checked = True Or BuyerOpt.Checked = True Then
            NameLbl.Visible = False
            Picture1.Visible = False
        End If

        ' In part-name mode the label shows the maker part number instead of the supplier.
        If PartNameOpt.Checked = True Then

            NameLbl.Visible = True
            If CheckNull(SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex)!ManfPartNum) = False Then
                NameLbl.Text = SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex)!ManfPartNum
            End If

            PictureFilename = Trim(SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex)!StockNum)
            Image.FindImage(Picture1, PictureFilename)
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
			DateShipTxt.Focus()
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
		'UpgradeWarning:Form event InvProposalOrderFrm.ShipViaCmb.Change has a new behavior.
		LoadServiceCmb()
	End Sub

    Private Sub AddNewCostCodeCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewCostCodeCmd.Click
        Dim CostCodesForm As CostCodesFrm
        ' If the cost code window is already open, no second one is started.
        If FindIfWindowOpen("Cost Code Menu") = True Then
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor

        Try
            CostCodesForm.ShowDialog()
        Catch MyError As Exception
            CostCodesForm = New CostCodesFrm
            CostCodesForm.ShowDialog()
        End Try

        Try
            CostCodesForm = Nothing
        Catch MyError As Exception

        End Try
        Me.Cursor = Cursors.Default

        ' Refills the list so a code added in the dialog can be picked at once.
        FillCostCodeCmb()

    End Sub


    Private Sub CommentPopupCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CommentPopupCmd.Click

        ' Records whether comments are editable (1) or read-only (2) before the popup opens.
        If CommentsRTxt.ReadOnly = False Then
            GlobalPurchaseReportDateRangeOpt = 1
        End If

        If CommentsRTxt.ReadOnly = True Then
            GlobalPurchaseReportDateRangeOpt = 2
        End If

        ' The comment text goes out and comes back through SampleFrameDisplayInfo.
        SampleFrameDisplayInfo = CommentsRTxt.Text
        GlobalBuildOrderNum = "Purchase"
        ' Reset so that only a cancel in this popup keeps the old text.
        CancelFlag = False
        Dim CommentsForm As New CommentPopupFrm
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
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

        ' Reached only when the popup was not cancelled.
        CommentsRTxt.Text = SampleFrameDisplayInfo
    End Sub



    Private Sub InvPurchaseFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        GlobalS.gotoweb("http://www.helpdesk.example/HtmlHelpFiles/Purchase-Orders.htm")
    End Sub

    ''' <summary>
    ''' Lists every open P.O. at once; picking one in the list shows it.
    ''' </summary>
    Private Sub AllOpenPOOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AllOpenPOOpt.CheckedChanged
        Dim Purchase As New VIC.PurchaseInfo

        If DefInstance.IsInitializing Then Exit Sub
        If CBool(eventSender.Checked) Then
            If NeedToClearFlag = True Then
                ClearForm()
            End If
            NameLbl.Text = ""
            EnterTxt.Text = ""
            EnterTxt.Visible = False
            Picture1.Visible = False
            AddCmd.Enabled = False
            EditCmd.Enabled = False
            DelCmd.Enabled = False
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            SearchDs = Purchase.SearchPurchase("", "AllOpenPo")
            GlobalS.DoNotExecFlag = True
            SearchLst.DisplayMember = "PONum"
            SearchLst.DataSource = SearchDs.Tables("Purchase")
            GlobalS.DoNotExecFlag = False
            SearchLst.Visible = True
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Opens what was picked in the search list: a P.O. by its number, a part by its stock number,
    ''' or the P.O.s of a buyer, supplier or manufacturer.
    ''' </summary>
    Private Sub SearchLst_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst.DoubleClick
        Dim Purchase As New VIC.PurchaseInfo
        Dim SearchRow As DataRow
        Dim i As Integer

        If SearchLst.SelectedIndex = -1 Then Exit Sub
        SearchRow = SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex)
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        If PoNumOpt.Checked Or AllOpenPOOpt.Checked Then
            GetAndDispPONumScreen(SearchRow("PONum"))
        ElseIf StockNumOpt.Checked Or ManfNumOpt.Checked Or PartNameOpt.Checked Or SupplierPartNumOpt.Checked Then
            GetAndDispStockNumScreen(SearchRow("StockNum"))
        ElseIf BuyerOpt.Checked Or SupplierNameOpt.Checked Or SupplierNameOpenPoOpt.Checked Then
            ' The P.O. list holds the buyer's or supplier's P.O.s, and PoNumLst_SelectedIndexChanged
            ' loads the lines of the chosen one.
            ShowForm()
            DisableTxt()
            If BuyerOpt.Checked Then PoDDS = Purchase.GetPurchaseInfo(SearchLst.Text, "Buyer", "")
            If SupplierNameOpt.Checked Then PoDDS = Purchase.GetPurchaseInfo(SearchLst.Text, "SupplierName", "")
            If SupplierNameOpenPoOpt.Checked Then PoDDS = Purchase.GetPurchaseInfo(SearchLst.Text, "SupplierNameOpenPo", "")
            PoNumLst.Visible = True
            PoNumTxt.Visible = False
            StockNumLst.Visible = True
            StockNumTxt.Visible = False
            DoNotExecFlag = True
            PoNumLst.Items.Clear()
            For i = 1 To PoDDS.Tables("Purchase").Rows.Count
                If Not PoNumLst.Items.Contains(PoDDS.Tables("Purchase").Rows(i - 1).Item("PONum")) Then
                    PoNumLst.Items.Add(PoDDS.Tables("Purchase").Rows(i - 1).Item("PONum"))
                End If
            Next
            DoNotExecFlag = False
            If PoNumLst.Items.Count > 0 Then PoNumLst.SelectedIndex = 0
            SetupTextBoxColors()
        ElseIf ManfNameOpt.Checked Then
            ' The manufacturer's P.O. lines are listed by stock number, in the order of PoDDS.
            ShowForm()
            DisableTxt()
            PoDDS = Purchase.GetPurchaseInfo(SearchLst.Text, "ManfName", "")
            PoNumLst.Visible = False
            PoNumTxt.Visible = True
            StockNumLst.Visible = True
            StockNumTxt.Visible = False
            DoNotExecFlag = True
            StockNumLst.Items.Clear()
            For i = 1 To PoDDS.Tables("Purchase").Rows.Count
                StockNumLst.Items.Add(PoDDS.Tables("Purchase").Rows(i - 1).Item("StockNum"))
            Next
            If StockNumLst.Items.Count > 0 Then StockNumLst.SelectedIndex = 0
            DoNotExecFlag = False
            If PoDDS.Tables("Purchase").Rows.Count > 0 Then
                PictureFilename = Trim(PoDDS.Tables("Purchase").Rows(0).Item("StockNum"))
                Image.FindImage(Picture1, PictureFilename)
                DisplayPo(0)
            End If
            SetupTextBoxColors()
        End If
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Shows the chosen line of the P.O.: by its AutoNumber (StockNumAry) in buyer and supplier
    ''' modes, else by its row in PoDDS.
    ''' </summary>
    Private Sub StockNumLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StockNumLst.SelectedIndexChanged
        If DoNotExecFlag = True Then Exit Sub
        If DefInstance.IsInitializing Then Exit Sub
        If StockNumLst.SelectedIndex = -1 Then Exit Sub

        PictureFilename = Trim(CStr(StockNumLst.SelectedItem))
        Image.FindImage(Picture1, PictureFilename)
        If BuyerOpt.Checked Or SupplierNameOpt.Checked Or SupplierNameOpenPoOpt.Checked Then
            DisplayPo_AutoNumber(StockNumAry(StockNumLst.SelectedIndex))
        Else
            DisplayPo(StockNumLst.SelectedIndex)
        End If
    End Sub

    Private Sub StockNumTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles StockNumTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii <> 32 Then
            If CheckAndFixSQLChar(KeyAscii) = 32 Then
                eventArgs.Handled = True
                Exit Sub
            End If
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub StockNumTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StockNumTxt.Leave
        Dim TempTxt As String
        Dim i As Integer

        TempTxt = ""
        For i = 1 To Len(StockNumTxt.Text)
            TempTxt = TempTxt & CheckAndFixSQLChar1(Mid(StockNumTxt.Text, i, 1))
        Next i
        StockNumTxt.Text = UCase(TempTxt)
    End Sub

    Private Sub SupplierNameCmb_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles SupplierNameCmb.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii <> 32 Then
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
    ''' The supplier list drops down when it is entered or clicked, and a typed name that is not in
    ''' the list is refused when the list is left.
    ''' </summary>
    Private Sub SupplierNameCmb_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SupplierNameCmb.GotFocus, SupplierNameCmb.Click
        If SupplierNameCmb.Enabled = True And SupplierNameCmb.Items.Count > 0 Then SupplierNameCmb.DroppedDown = True
    End Sub

    Private Sub SupplierNameCmb_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SupplierNameCmb.LostFocus
        Dim Msg As MsgBoxResult
        If Len(Trim(SupplierNameCmb.Text)) = 0 Then Exit Sub
        If SupplierNameCmb.FindStringExact(SupplierNameCmb.Text) = -1 Then
            If LanguageFlag = 0 Then Msg = MsgBox("Supplier Name Not Found In Supplier Database", MsgBoxStyle.Critical, SupplierNameCmb.Text)
            If LanguageFlag = 1 Then Msg = MsgBox("Anunciante nombre no se encuentra en la base de datos de proveedores", MsgBoxStyle.Critical, SupplierNameCmb.Text)
            SupplierNameCmb.Text = ""
        Else
            SupplierNameCmb.SelectedIndex = SupplierNameCmb.FindStringExact(SupplierNameCmb.Text)
        End If
    End Sub

    Private Sub ShipOnAccountChk_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShipOnAccountChk.CheckStateChanged
        ' The shipping account number is only asked for when shipping goes on our account.
        If ShipOnAccountChk.CheckState = System.Windows.Forms.CheckState.Checked Then
            ShippingAccountNumCmb.Visible = True
        Else
            ShippingAccountNumCmb.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the bin location, reorder and maximum quantities of the part in the chosen warehouse.
    ''' </summary>
    Private Sub WarehouseCmb_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WarehouseCmb.SelectedIndexChanged
        Dim Inventory As New VIC.InventoryInfo
        Dim DS As DataSet

        If GlobalS.DoNotExecFlag Then Exit Sub
        If DefInstance.IsInitializing Then Exit Sub
        If Len(Trim(StockNumTxt.Text)) = 0 Then Exit Sub
        DS = Inventory.GetInventoryStockNumInfo(StockNumTxt.Text)
        If DS.Tables("Inventory").Rows.Count = 0 Then Exit Sub
        If Not GlobalS.CheckNull(DS.Tables("Inventory").Rows(0)(WarehouseCmb.Text + "BinLocation")) Then
            MultiBinLocationTxt.Text = DS.Tables("Inventory").Rows(0)(WarehouseCmb.Text + "BinLocation")
        Else
            MultiBinLocationTxt.Text = ""
        End If
        MultiReOrderQtyTxt.Text = VB6.Format(DS.Tables("Inventory").Rows(0)(WarehouseCmb.Text + "ReOrderQty"), "#######0")
        MultiMaxQtyTxt.Text = VB6.Format(DS.Tables("Inventory").Rows(0)(WarehouseCmb.Text + "MaxQty"), "#######0")
    End Sub

    Private Sub SetCustomFieldsCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetCustomFieldsCmd.Click
        ' Opened while a line is added or edited, so the custom fields can be typed in.
        Dim GetCustomFieldsForm As New GetCustomTxtFieldsFrm
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            GetCustomFieldsForm.ShowDialog()
        Catch ex As Exception
            GetCustomFieldsForm = New GetCustomTxtFieldsFrm
            GetCustomFieldsForm.ShowDialog()
        End Try
        Try : GetCustomFieldsForm = Nothing : Catch ex As Exception : End Try
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Receives a quantity of the shown P.O. line: into stock through PurchaseInfo.ReceiveLineItem,
    ''' or into several warehouses through the multi-warehouse receive screen.
    ''' </summary>
    Private Sub ReceiveCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ReceiveCmd.Click
        Dim PurchaseID As Integer
        Dim StockNum As String
        Dim PoNum As String
        Dim Msg As MsgBoxResult
        Dim PurchaseOrder As New PRIDANIA.PurchaseInfo
        Dim TotalQty, OrderedQty As Integer
        Dim ReceiveQty As String = ""
        Dim OkToClosePOItemFlag As Boolean
        Dim OnTime As Boolean

        If (StockNumOpt.Checked Or BuyerOpt.Checked Or ManfNumOpt.Checked) And Len(Trim(PoNumLst.Text)) = 0 Then Exit Sub
        If (PoNumOpt.Checked Or AllOpenPOOpt.Checked) And Len(Trim(StockNumLst.Text)) = 0 Then Exit Sub
        If PartNameOpt.Checked And Len(Trim(StockNumTxt.Text)) = 0 Then Exit Sub

        ' A cancelled P.O. is never received.
        If CancelLbl.Visible = True Then
            If LanguageFlag = 0 Then Msg = MsgBox("This Purchase Order is CANCELLED", MsgBoxStyle.OKOnly + MsgBoxStyle.Critical, "Cannot Receive This Purchase Order")
            If LanguageFlag = 1 Then Msg = MsgBox("Esta orden de compra se cancela", MsgBoxStyle.OKOnly + MsgBoxStyle.Critical, "No se puede recibir esta orden de compra")
            Exit Sub
        End If

        If PoNumTxt.Visible = True Then
            PoNum = PoNumTxt.Text
        Else
            PoNum = PoNumLst.Text
        End If
        If StockNumTxt.Visible = True Then
            StockNum = StockNumTxt.Text
        Else
            StockNum = StockNumLst.Text
        End If

        If PoNumOpt.Checked Or ManfNameOpt.Checked Or AllOpenPOOpt.Checked Then
            PurchaseID = PoDDS.Tables("Purchase").Rows(StockNumLst.SelectedIndex).Item("AutoNumber")
        End If
        If StockNumOpt.Checked Or ManfNumOpt.Checked Or PartNameOpt.Checked Or SupplierPartNumOpt.Checked Then
            PurchaseID = PoDDS.Tables("Purchase").Rows(PoNumLst.SelectedIndex).Item("AutoNumber")
        End If
        If BuyerOpt.Checked Or SupplierNameOpt.Checked Or SupplierNameOpenPoOpt.Checked Then
            PurchaseID = StockNumAry(StockNumLst.SelectedIndex)
        End If

        ' Blank receipt labels count as 0.
        TotalQty = Val(QtyRecv1Lbl.Text) + Val(QtyRecv2Lbl.Text) + Val(QtyRecv3Lbl.Text)
        OrderedQty = Val(QtyTxt.Text)

        ' The quantity still to come is offered.
        If LanguageFlag = 0 Then ReceiveQty = InputBox("Enter Quantity", "Quantity To Receive (Purchase Units)", CStr(OrderedQty - TotalQty))
        If LanguageFlag = 1 Then ReceiveQty = InputBox("Digite la cantidad", "Cantidad a recibir (compra de unidades)", CStr(OrderedQty - TotalQty))
        If Len(Trim(ReceiveQty)) = 0 Then Exit Sub
        If Not IsNumeric(ReceiveQty) Then
            If LanguageFlag = 0 Then Msg = MsgBox("Please Enter a Numeric Number", MsgBoxStyle.Critical, "Invalid Information")
            If LanguageFlag = 1 Then Msg = MsgBox("Debe ser un valor numérico", MsgBoxStyle.Critical, "Información Incorrecta")
            Exit Sub
        End If
        If CInt(ReceiveQty) <= 0 Then
            If LanguageFlag = 0 Then Msg = MsgBox("Zero Quantity Entered", MsgBoxStyle.Critical, "Cannot Process this Command")
            If LanguageFlag = 1 Then Msg = MsgBox("Zero cantidad entrado", MsgBoxStyle.Critical, "Este proceso no puede Comando")
            Exit Sub
        End If
        ' The line closes once everything ordered has come in.
        OkToClosePOItemFlag = (TotalQty + CInt(ReceiveQty) >= OrderedQty)
        OnTime = True
        If IsDate(DateShipTxt.Text) Then OnTime = (Today <= CDate(DateShipTxt.Text))

        If SerializedInvFlag = 1 And SerializedChk.CheckState = System.Windows.Forms.CheckState.Checked Then
            Dim SerialNumberInfo As New VIC.SerialNumberInfo
            SerialNumberInfo.LoadSerialNumberTable(StockNum, ManfPartNumCmb.Text, PoNum, CInt(ReceiveQty), "", "")
            GlobalStockNum = StockNum
            GlobalManfPartNum = ManfPartNumCmb.Text
            GlobalPurchaseOrderNum = PoNum
            SerialNumberEditFlag = 1
            DoneFlag = False
            SerialNumbersPurchaseAddFrm.DefInstance.SaveAndClose.Visible = True
            SerialNumbersPurchaseAddFrm.DefInstance.CancelCmd.Visible = True
            SerialNumbersPurchaseAddFrm.DefInstance.ShowDialog()
            If DoneFlag = False Then
                If LanguageFlag = 0 Then Msg = MsgBox("You Canceled Adding Serial Numbers" & Chr(13) & "The Receive Will also be Canceled", MsgBoxStyle.Information, "Receive Not Processed")
                If LanguageFlag = 1 Then Msg = MsgBox("Usted cancelado la adición de números de serie" & Chr(13) & "La recepción de Will también ser cancelada", MsgBoxStyle.Information, "Recibe no transformados")
                Exit Sub
            End If
        End If

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        If MultiWarehouseFlag = 1 And NonInvItemChk.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            ' The same steps as receiving a new line at once in NewCmd_Click.
            Dim MultiWarehouseReceiveForm As New MultiWarehouseReceiveFrm
            GlobalStockNum = StockNum
            GlobalManfPartNum = ManfPartNumCmb.Text
            GlobalPurchaseOrderNum = PoNum
            GlobalPurchaseOrderQty = QtyTxt.Text
            GlobalPartDescription = PartDescriptionTxt.Text
            GlobalPurchaseComments = CommentsRTxt.Text
            GlobalAutoNum = PurchaseID
            Try
                GlobalPurchaseUnitCost = UnitCostTxt.Text
            Catch ex As Exception
            End Try
            GlobalTotalQtyNeedToReceive = ReceiveQty
            Try
                MultiWarehouseReceiveForm.ShowDialog()
            Catch ex As Exception
                MultiWarehouseReceiveForm = New MultiWarehouseReceiveFrm()
                MultiWarehouseReceiveForm.ShowDialog()
            End Try
            Try : MultiWarehouseReceiveForm = Nothing : Catch ex As Exception : End Try
            If CancelFlag = False And GlobalTotalQtyToRecieve > 0 Then
                PurchaseOrder.ReceiveLineItem1(PurchaseID, GlobalTotalQtyToRecieve)
            End If
            CancelFlag = False
        Else
            PurchaseOrder.ReceiveLineItem(ProgressBar1, PurchaseID, PoNum, CInt(ReceiveQty), OnTime, OkToClosePOItemFlag, StockNum, BinLocationTxt.Text, NonInvItemChk, Format(Now, ComputerDateFormat), OkToClosePOItemFlag)
        End If
        Me.Cursor = System.Windows.Forms.Cursors.Default
        ' The P.O. is shown again with the new receipt.
        GetAndDispPONumScreen(PoNum)
    End Sub

    ''' <summary>
    ''' Deletes every line of the shown P.O. and its P.O. total.
    ''' </summary>
    Private Sub DeletePurchaseOrderCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DeletePurchaseOrderCmd.Click
        Dim Purchase As New VIC.PurchaseInfo
        Dim DS As DataSet
        Dim PoNum As String
        Dim Msg As MsgBoxResult
        Dim i As Integer

        If PoNumTxt.Visible = True Then
            PoNum = PoNumTxt.Text
        Else
            PoNum = PoNumLst.Text
        End If
        If Len(Trim(PoNum)) = 0 Then Exit Sub
        If PaidInFullChk.Checked Then
            If LanguageFlag = 0 Then Msg = MsgBox("This Purchase Order has been Paid in Full With Invoice # " & InvoiceNumTxt.Text, MsgBoxStyle.Critical, "Cannot Delete Line Items")
            If LanguageFlag = 1 Then Msg = MsgBox("Esta orden de compra ha sido pagada en Full Con Factura #" & InvoiceNumTxt.Text, MsgBoxStyle.Critical, "No se puede eliminar partidas")
            Exit Sub
        End If
        If LanguageFlag = 0 Then Msg = MsgBox("Are You Sure", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "OK TO DELETE P.O. # " & PoNum)
        If LanguageFlag = 1 Then Msg = MsgBox("¿Estás seguro", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Confirmar Eliminar " & PoNum)
        If Msg <> MsgBoxResult.Yes Then Exit Sub

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        DS = Purchase.GetPurchaseInfo(PoNum, "PONum", "")
        For i = 1 To DS.Tables("Purchase").Rows.Count
            Purchase.DeletePoLineItem(DS.Tables("Purchase").Rows(i - 1).Item("AutoNumber"))
        Next
        Purchase.DeleteLastPoItemNumInfo(PoNum)
        ClearForm()
        SearchLst.DataSource = Nothing
        SearchLst.Items.Clear()
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' E-mails the shown P.O. to the supplier as a PDF of the printed P.O., and marks it e-mailed.
    ''' </summary>
    Private Sub EmailPoCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EmailPoCmd.Click
        Dim Msg As MsgBoxResult
        Dim Vendor As New VIC.VendorInfo
        Dim Employee As New VIC.EmployeeInfo
        Dim Purchase As New VIC.PurchaseInfo
        Dim SupplierDs As DataSet
        Dim ToAddress As String = ""
        Dim FromAddress As String
        Dim FileName As String

        If CancelLbl.Visible = True Then
            If LanguageFlag = 0 Then Msg = MsgBox("This Purchase Order is CANCELLED", MsgBoxStyle.OKOnly + MsgBoxStyle.Critical, "Cannot Email This Purchase Order")
            If LanguageFlag = 1 Then Msg = MsgBox("Esta orden de compra se cancela", MsgBoxStyle.OKOnly + MsgBoxStyle.Critical, "No se puede Email esta orden de compra")
            Exit Sub
        End If
        If PoNumTxt.Visible = False And PoNumLst.Visible = False Then Exit Sub

        SupplierDs = Vendor.GetSingleInfo(SupplierNameCmb.Text)
        If SupplierDs.Tables("Supplier").Rows.Count > 0 Then
            If GlobalS.CheckNull(SupplierDs.Tables("Supplier").Rows(0).Item("EmailAddress")) = False Then ToAddress = SupplierDs.Tables("Supplier").Rows(0).Item("EmailAddress")
        End If
        ToAddress = InputBox("E-mail Address", "E-mail P.O. # " & PoNumTxt.Text, ToAddress)
        If Len(Trim(ToAddress)) = 0 Then Exit Sub
        FromAddress = Employee.GetEmailAddress(BuyerCmb.Text)
        If Len(Trim(FromAddress)) = 0 Then FromAddress = ToAddress

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        EmailPoCmd.Enabled = False
        LoadPrintPo()
        If DonationModeFlag = 1 Then
            PrintReportName = "purchrptdonation.rpt"
        Else
            PrintReportName = "purchrptsalestax.rpt"
        End If
        FileName = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "PO_" & PoNumTxt.Text & ".pdf")
        Try
            EmailReportPdf(PrintPoDt, FileName, FromAddress, ToAddress, EmailPurchaseSubject & " " & PoNumTxt.Text)
            Purchase.MarkPoEmailed(PoNumTxt.Text)
            If LanguageFlag = 0 Then Msg = MsgBox("Purchase Order Sent to " & ToAddress, MsgBoxStyle.Information, "E-mail P.O. # " & PoNumTxt.Text)
            If LanguageFlag = 1 Then Msg = MsgBox("Orden de compra enviada a " & ToAddress, MsgBoxStyle.Information, "E-mail P.O. # " & PoNumTxt.Text)
        Catch ex As Exception
            Msg = MsgBox(ex.Message, MsgBoxStyle.Critical, "E-mail P.O. # " & PoNumTxt.Text)
        End Try
        EmailPoCmd.Enabled = True
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Shows the serial numbers received on this P.O. line.
    ''' </summary>
    Private Sub SerialNumbersCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SerialNumbersCmd.Click
        Dim SerialNumberItem As New VIC.SerialNumberInfo
        Dim DS As DataSet
        Dim Msg As MsgBoxResult
        Dim SerialList As String = ""
        Dim i As Integer

        DS = SerialNumberItem.GetSerialNumbersPoNumNotNull(StockNumTxt.Text, PoNumTxt.Text)
        For i = 1 To DS.Tables("SerialNumbers").Rows.Count
            SerialList = SerialList & DS.Tables("SerialNumbers").Rows(i - 1).Item("SerialNumber") & vbNewLine
        Next
        If Len(SerialList) = 0 Then SerialList = "None"
        Msg = MsgBox(SerialList, MsgBoxStyle.Information, "Serial Numbers  Stock # " & StockNumTxt.Text & "  P.O. # " & PoNumTxt.Text)
    End Sub

    ''' <summary>
    ''' Sets the purchase and inventory units of the part, then shows them again from its record.
    ''' </summary>
    Private Sub SetUnitsCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SetUnitsCmd.Click
        Dim RetStr As MsgBoxResult
        Dim UnitsData As DataSet
        Dim SUISOb As SetUnitsItemMasterFrm
        Dim VInfo As New VIC.InventoryInfo

        If Len(Trim(StockNumTxt.Text)) = 0 Then
            If GlobalS.LanguageFlag = 0 Then RetStr = MsgBox("Please Enter a Stock # First then try again", MsgBoxStyle.Critical, "Information Required")
            If GlobalS.LanguageFlag = 1 Then RetStr = MsgBox("Por favor, escriba una  Número del Inventario Primera Entonces Inténtalo de nuevo", MsgBoxStyle.Critical, "Información requirió")
            Exit Sub
        End If

        GlobalS.GlobalStockNum = StockNumTxt.Text
        GlobalS.GlobalManfPartNum = ManfPartNumCmb.Text
        GlobalS.GlobalPartDescription = PartDescriptionTxt.Text
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        SUISOb = New SetUnitsItemMasterFrm
        Try
            SUISOb.ShowDialog()
        Catch ex As Exception
            SUISOb = New SetUnitsItemMasterFrm
            SUISOb.ShowDialog()
        End Try
        Try : SUISOb.Dispose() : SUISOb = Nothing : Catch ex As Exception : End Try
        Me.Cursor = System.Windows.Forms.Cursors.Default

        UnitsData = VInfo.GetInventoryStockNumInfo(GlobalStockNum)
        If UnitsData.Tables("Inventory").Rows.Count > 0 Then
            If CheckNull(UnitsData.Tables("Inventory").Rows(0)("PurchaseUnits")) = False Then PurchaseUnitsLbl.Text = CStr(UnitsData.Tables("Inventory").Rows(0)("PurchaseUnits"))
            If CheckNull(UnitsData.Tables("Inventory").Rows(0)("InventoryUnits")) = False Then InventoryUnitsLbl.Text = CStr(UnitsData.Tables("Inventory").Rows(0)("InventoryUnits"))
            If CheckNull(UnitsData.Tables("Inventory").Rows(0)("Purchase_InventoryUnits")) = False Then PurchaseUnit_InventoryUnitLbl.Text = Format(UnitsData.Tables("Inventory").Rows(0)("Purchase_InventoryUnits"), "############")
        End If
    End Sub

    ''' <summary>
    ''' When stock numbers can't be made for a new purchase (AutoStockNum 2), the part is picked
    ''' from inventory and its details are filled in.
    ''' </summary>
    Private Sub SearchAndSelectPartNumsCmd_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles SearchAndSelectPartNumsCmd.Click
        Dim ds As DataSet
        Dim GetNewStockNumForm As GetNewStockNumFrm
        Dim InvInfo As New VIC.InventoryInfo

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        GetNewStockNumForm = New GetNewStockNumFrm
        Try
            GetNewStockNumForm.ShowDialog()
        Catch ex As Exception
            GetNewStockNumForm = New GetNewStockNumFrm
            GetNewStockNumForm.ShowDialog()
        End Try
        Try : GetNewStockNumForm = Nothing : Catch ex As Exception : End Try
        Me.Cursor = System.Windows.Forms.Cursors.Default

        ' The search form returns its selection through GlobalS; a cancel leaves the line as it was.
        If GlobalS.CancelFlag = True Then
            GlobalS.CancelFlag = False
            Exit Sub
        End If

        StockNumTxt.Text = GlobalS.GlobalStockNum
        ManfPartNumCmb.Items.Clear()
        ManfPartNumCmb.Items.Add(GlobalS.GlobalManfPartNum)
        ManfPartNumCmb.SelectedIndex = 0
        PartDescriptionTxt.Text = GlobalS.GlobalPartDescription

        ds = InvInfo.GetInventoryStockNumInfo(GlobalS.GlobalStockNum)
        If ds.Tables("Inventory").Rows.Count > 0 Then
            If CheckNull(ds.Tables("Inventory").Rows(0)("ManfName")) = False Then ManfNameCmb.Text = ds.Tables("Inventory").Rows(0)("ManfName")
            If CheckNull(ds.Tables("Inventory").Rows(0)("Category")) = False Then CategoryCmb.Text = ds.Tables("Inventory").Rows(0)("Category")
            If CheckNull(ds.Tables("Inventory").Rows(0)("SubCategory")) = False Then SubCategoryCmb.Text = ds.Tables("Inventory").Rows(0)("SubCategory")
            If CheckNull(ds.Tables("Inventory").Rows(0)("UsageLocation")) = False Then UsageLocationTxt.Text = ds.Tables("Inventory").Rows(0)("UsageLocation")
            If CheckNull(ds.Tables("Inventory").Rows(0)("PurchaseUnits")) = False Then PurchaseUnitsLbl.Text = CStr(ds.Tables("Inventory").Rows(0)("PurchaseUnits"))
            If CheckNull(ds.Tables("Inventory").Rows(0)("InventoryUnits")) = False Then InventoryUnitsLbl.Text = CStr(ds.Tables("Inventory").Rows(0)("InventoryUnits"))
            If CheckNull(ds.Tables("Inventory").Rows(0)("Purchase_InventoryUnits")) = False Then PurchaseUnit_InventoryUnitLbl.Text = Format(ds.Tables("Inventory").Rows(0)("Purchase_InventoryUnits"), "############")
        End If
        GlobalS.PictureFilename = Trim(StockNumTxt.Text)
        Image.FindImage(Picture1, GlobalS.PictureFilename)
    End Sub

    Private Sub MinMaxCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MinMaxCmd.Click
        ' Each warehouse's reorder and maximum quantities, kept in PrintDt until the line item is saved
        ' (InventoryInfo.SetMultiMinMax).
        Dim WareHouse As New VIC.WareHouseInfo
        Dim MinMaxDt As New ReportDataset.MinMaxDataTable
        Dim MinQty, MaxQty As String
        For Each Row As DataRow In WareHouse.LoadWarehouseDataset.Tables("WarehouseNames").Rows
            MinQty = InputBox("Enter the Reorder Qty for Warehouse " & Row.Item("WareHouseNum"), "Min Max", "0")
            If Not IsNumeric(MinQty) Then Exit Sub
            MaxQty = InputBox("Enter the Max Qty for Warehouse " & Row.Item("WareHouseNum"), "Min Max", MinQty)
            If Not IsNumeric(MaxQty) Then Exit Sub
            MinMaxDt.AddMinMaxRow(Row.Item("WareHouseNum"), CLng(MinQty), CLng(MaxQty))
        Next
        GlobalS.PrintDt = MinMaxDt
        GlobalS.MinMaxHasBeenSetFlag = True
    End Sub

End Class
