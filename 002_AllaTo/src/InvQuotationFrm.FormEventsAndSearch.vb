Option Strict Off
Option Explicit On

Imports System.ComponentModel

Partial Friend Class InvQuotationFrm
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region

    Private Sub EnterTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles EnterTxt.KeyPress
        Dim Quote As New VIC.QuotationInfo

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
            WildCardTemp = WildCardTemp & " ORDER BY QuoteNum;"
            SearchDs = Quote.SearchQuotation(WildCardTemp, "QuoteNum")
            Dim ds As Integer = SearchDs.Tables("Quotation").Rows.Count
            If ds = 0 Then 'Test for no records
                SearchLst.DataSource = SearchDs.Tables("Quotation")
                SearchLst.DisplayMember = "QuoteNum"
                Me.Cursor = System.Windows.Forms.Cursors.Default
                SearchLst.Visible = True
                GoTo EndSearch
            End If

            GlobalS.DoNotExecFlag = True
            SearchLst.DataSource = SearchDs.Tables("Quotation")
            SearchLst.DisplayMember = "QuoteNum"
            SearchLst.Refresh()
            GlobalS.DoNotExecFlag = False
            If Not GlobalS.CheckNull(SearchDs.Tables("Quotation").Rows(0).Item("SupplierName")) Then NameLbl.Text = CStr(SearchDs.Tables("Quotation").Rows(0).Item("SupplierName"))
            NameLbl.Visible = True
            SearchLst.Visible = True
        End If

        If StockNumOpt.Checked = True AndAlso KeyValue <> 13 And KeyValue > 31 Then 'Test for Enter key and Empty field
            WildCardTemp = Mid(WildCardTemp, 1, Len(WildCardTemp) - 1)
            WildCardTemp = WildCardTemp & " ORDER BY StockNum;"
            SearchDs = Quote.SearchQuotation(WildCardTemp, "StockNum")
            Dim ds As Integer = SearchDs.Tables("Quotation").Rows.Count
            If ds = 0 Then 'Test for no records
                SearchLst.DisplayMember = "StockNum"
                SearchLst.DataSource = SearchDs.Tables("Quotation")
                Me.Cursor = System.Windows.Forms.Cursors.Default
                SearchLst.Visible = True
                GoTo EndSearch
            End If
            GlobalS.DoNotExecFlag = True

            SearchLst.DisplayMember = "StockNum"
            SearchLst.DataSource = SearchDs.Tables("Quotation")

            GlobalS.DoNotExecFlag = False
            If Not GlobalS.CheckNull(SearchDs.Tables("Quotation").Rows(0).Item("SupplierName")) Then NameLbl.Text = CStr(SearchDs.Tables("Quotation").Rows(0).Item("SupplierName"))
            NameLbl.Visible = True
            If SearchDs.Tables("Quotation").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(CType(SearchDs.Tables("Quotation").Rows(0).Item("StockNum"), String))
                Image.FindImage(Picture1, (GlobalS.PictureFilename))
            End If
            SearchLst.Visible = True
        End If

        If ManfNumOpt.Checked = True AndAlso KeyValue <> 13 And KeyValue > 31 Then 'Test for Enter key and Empty field
            WildCardTemp = Mid(WildCardTemp, 1, Len(WildCardTemp) - 1)
            WildCardTemp = WildCardTemp & " ORDER BY ManfPartNum;"
            SearchDs = Quote.SearchQuotation(WildCardTemp, "ManfPartNum")
            Dim ds As Integer = SearchDs.Tables("Quotation").Rows.Count
            If ds = 0 Then 'Test for no records
                SearchLst.DisplayMember = "ManfPartNum"
                SearchLst.DataSource = SearchDs.Tables("Quotation")
                Me.Cursor = System.Windows.Forms.Cursors.Default
                SearchLst.Visible = True
                GoTo EndSearch
            End If
            GlobalS.DoNotExecFlag = True

            SearchLst.DisplayMember = "ManfPartNum"
            SearchLst.DataSource = SearchDs.Tables("Quotation")

            GlobalS.DoNotExecFlag = False
            If Not GlobalS.CheckNull(SearchDs.Tables("Quotation").Rows(0).Item("SupplierName")) Then NameLbl.Text = CStr(SearchDs.Tables("Quotation").Rows(0).Item("SupplierName"))

            If SearchDs.Tables("Quotation").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(CType(SearchDs.Tables("Quotation").Rows(0).Item("StockNum"), String))
                Image.FindImage(Picture1, (GlobalS.PictureFilename))
            End If
            SearchLst.Visible = True
        End If
        If ManfNameOpt.Checked = True AndAlso KeyValue <> 13 And KeyValue > 31 Then 'Test for Enter key and Empty field
            WildCardTemp = Mid(WildCardTemp, 1, Len(WildCardTemp) - 1)
            WildCardTemp = WildCardTemp & " ORDER BY ManfName;"
            SearchDs = Quote.SearchQuotation(WildCardTemp, "ManfName")
            Dim ds As Integer = SearchDs.Tables("Quotation").Rows.Count
            If ds = 0 Then 'Test for no records
                SearchLst.DisplayMember = "ManfName"
                SearchLst.DataSource = SearchDs.Tables("Quotation")
                Me.Cursor = System.Windows.Forms.Cursors.Default
                SearchLst.Visible = True
                GoTo EndSearch
            End If
            GlobalS.DoNotExecFlag = True

            SearchLst.DisplayMember = "ManfName"
            SearchLst.DataSource = SearchDs.Tables("Quotation")
            GlobalS.DoNotExecFlag = False
            NameLbl.Text = ""
            NameLbl.Visible = False
            SearchLst.Visible = True
        End If

        If PartNameOpt.Checked = True AndAlso KeyValue = 13 Then  'Test for Enter key and Empty field
            WildCardTemp = Mid(WildCardTemp, 1, Len(WildCardTemp) - 1)
            WildCardTemp = WildCardTemp & " ORDER BY PartDescription;"
            SearchDs = Quote.SearchQuotation(WildCardTemp, "PartDescriptionND")
            Dim ds As Integer = SearchDs.Tables("Quotation").Rows.Count
            If ds = 0 Then 'Test for no records
                SearchLst.DisplayMember = "PartDescription"
                SearchLst.DataSource = SearchDs.Tables("Quotation")
                Me.Cursor = System.Windows.Forms.Cursors.Default
                SearchLst.Visible = True
                GoTo EndSearch
            End If
            GlobalS.DoNotExecFlag = True

            SearchLst.DisplayMember = "PartDescription"
            SearchLst.DataSource = SearchDs.Tables("Quotation")

            GlobalS.DoNotExecFlag = False
            If Not GlobalS.CheckNull(SearchDs.Tables("Quotation").Rows(0).Item("ManfPartNum")) Then NameLbl.Text = CStr(SearchDs.Tables("Quotation").Rows(0).Item("ManfPartNum"))
            NameLbl.Visible = True
            If SearchDs.Tables("Quotation").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(CType(SearchDs.Tables("Quotation").Rows(0).Item("StockNum"), String))
                Image.FindImage(Picture1, (GlobalS.PictureFilename))
            End If
            SearchLst.Visible = True
        End If
        If BuyerOpt.Checked = True AndAlso KeyValue <> 13 And KeyValue > 31 Then 'Test for Enter key and Empty field
            WildCardTemp = Mid(WildCardTemp, 1, Len(WildCardTemp) - 1)
            WildCardTemp = WildCardTemp & " ORDER BY Buyer;"
            SearchDs = Quote.SearchQuotation(WildCardTemp, "Buyer")
            Dim ds As Integer = SearchDs.Tables("Quotation").Rows.Count
            If ds = 0 Then 'Test for no records
                SearchLst.DisplayMember = "Buyer"
                SearchLst.DataSource = SearchDs.Tables("Quotation")
                Me.Cursor = System.Windows.Forms.Cursors.Default
                SearchLst.Visible = True
            Else
                GlobalS.DoNotExecFlag = True

                SearchLst.DisplayMember = "Buyer"
                SearchLst.DataSource = SearchDs.Tables("Quotation")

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
    Private Sub InvQuotationFrm_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated

        If NewCmd.Text = "New" And EditCmd.Text = "Edit Line Item" And AllOpenPOOpt.Checked = False And AddCmd.Text = "Add Line Item" Then
            If EnterTxt.Enabled = True Then EnterTxt.Focus()
        End If
    End Sub
    Private Sub InvQuotationFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim Vendor As New VIC.VendorInfo
        Dim Employee As New VIC.EmployeeInfo
        Dim ShippingAccount As New VIC.ShippingAccountInfo
        Dim Costcode As New VIC.CostCodesInfo
        Dim Shopping As New VIC.ShoppingCartInfo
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
            Label35.Text = "Quotationd Item"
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
            CreatePurchaseOrderCmd.Enabled = CType(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("PurchaseNew"), Boolean)
        Else
            NewCmd.Enabled = True
            EditCmd.Enabled = True
            DelCmd.Enabled = True
            Add2ndSourceCmd.Enabled = True
            CreatePurchaseOrderCmd.Enabled = True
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
        InvQuotationFrm.DefInstance.IsInitializing = False
    End Sub

    Private Sub InvQuotationFrm_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim Cancel As Short = CShort(eventArgs.Cancel)
        If OkToCloseScreenFlag = True Then
            Cancel = 0
        End If
        eventArgs.Cancel = Cancel <> 0

    End Sub

    Private Sub Label1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1.Click
        Dim Supplier As New VIC.VendorInfo
        Dim Ds As DataSet
        Dim msg2 As String
        Dim Msg As String = Nothing
        Dim Comments, ContactName, Email, Fax, Address As String
        Ds = Supplier.GetSingleInfo(SupplierNameCmb.Text)
        If Ds.Tables("Supplier").Rows.Count > 0 Then

            If Not GlobalS.CheckNull(Ds.Tables("Supplier").Rows(0).Item("SupplierName")) Then
                msg2 = Ds.Tables("Supplier").Rows(0).Item("SupplierName") + Space(63 - Len(Ds.Tables("Supplier").Rows(0).Item("SupplierName")))
            Else
                msg2 = Space(63)
            End If

            If Not GlobalS.CheckNull(Ds.Tables("Supplier").Rows(0).Item("AddressMemo")) Then
                Address = CType(Ds.Tables("Supplier").Rows(0).Item("AddressMemo"), String)
            Else
                Address = ""
            End If

            Dim Phone As String
            If Not GlobalS.CheckNull(Ds.Tables("Supplier").Rows(0).Item("Phone")) Then
                Phone = CType(Ds.Tables("Supplier").Rows(0).Item("Phone"), String)
            Else
                Phone = ""
            End If
            If Not GlobalS.CheckNull(Ds.Tables("Supplier").Rows(0).Item("Fax")) Then
                Fax = CType(Ds.Tables("Supplier").Rows(0).Item("Fax"), String)
            Else
                Fax = ""
            End If
            If Not GlobalS.CheckNull(Ds.Tables("Supplier").Rows(0).Item("ContactName")) Then
                ContactName = CType(Ds.Tables("Supplier").Rows(0).Item("ContactName"), String)
            Else
                ContactName = ""
            End If
            If Not GlobalS.CheckNull(Ds.Tables("Supplier").Rows(0).Item("EmailAddress")) Then
                Email = CType(Ds.Tables("Supplier").Rows(0).Item("EmailAddress"), String)
            Else
                Email = ""
            End If
            If Not GlobalS.CheckNull(Ds.Tables("Supplier").Rows(0).Item("Comment")) Then
                Comments = CType(Ds.Tables("Supplier").Rows(0).Item("Comment"), String)
            Else
                Comments = ""
            End If
            If GlobalS.LanguageFlag = 0 Then Msg = Address & _
              vbCrLf & vbCrLf & "Phone # :   " & Phone & _
              vbCrLf & "Fax # :       " & Fax & _
              vbCrLf & "Contact :    " & ContactName & _
              vbCrLf & "E-mail :     " & Email & _
              vbCrLf & "Comments :   " & Comments

            If GlobalS.LanguageFlag = 1 Then Msg = Address & _
              vbCrLf & vbCrLf & "Teléfono # :   " & Phone & _
              vbCrLf & "Fax # :       " & Fax & _
              vbCrLf & "Contacto :    " & ContactName & _
              vbCrLf & "E-mail :     " & Email & _
              vbCrLf & "Comentarios :   " & Comments

            Dim MsgResponse As String
            MsgResponse = CStr(MsgBox(Msg, MsgBoxStyle.OkOnly, msg2))
        End If
    End Sub

    Private Sub Label14_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label14.Click
        If DateShipTxt.ReadOnly = True Then
            Exit Sub
        End If
        DateShipPick.Visible = True
        If Len(Trim(DateShipTxt.Text)) > 0 Then
            Try
                DateShipPick.Value = CDate(DateShipTxt.Text)
            Catch ex As Exception
            End Try
        Else
            DateShipPick.Value = Today
        End If
        DateShipPick.Focus()
    End Sub

    Private Sub LeadTimeTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LeadTimeTxt.Leave
        Dim Days As Date
        If Not IsNumeric(LeadTimeTxt.Text) Then LeadTimeTxt.Text = "0"
        If Not IsDate(PoDateTxt.Text) Then Exit Sub
        Days = DateAdd(Microsoft.VisualBasic.DateInterval.WeekOfYear, CType(LeadTimeTxt.Text, Single), (CDate(PoDateTxt.Text)))
        DateShipTxt.Text = Format(Days, GlobalS.ComputerDateFormat)
    End Sub
End Class
