Imports Microsoft.VisualBasic.Compatibility
Imports AllaTo.PRIDANIA

''' <summary>
''' Form with a single shared default instance in the VB6 style, reached through DefInstance, so
''' other code can open it without holding a reference.
''' </summary>
Friend Class CustomerFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The instance that DefInstance returns; it is replaced whenever it is Nothing or has been
    ''' disposed.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As CustomerFrm
    ''' <summary>
    ''' True only while the DefInstance getter is constructing a form, so that the constructor knows
    ''' to register itself as the default instance.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' Name captured when editing starts; on Done it is compared trimmed and case-insensitively
    ''' with the current name, and it is also passed to EditCustomer.
    ''' </summary>
    Private OldCustomerName
    ''' <summary>
    ''' Copy of the cart configuration's UsePassword value taken in Load; when True, ShowForm hides
    ''' the credit card frame and skips the rights check.
    ''' </summary>
    Private CartUsePasswordFlag As Boolean

    ''' <summary>
    ''' Starts True so that the selection-change handlers that test DefInstance.IsInitializing do
    ''' nothing while Load fills the combo boxes; Load sets it False as its last step.
    ''' </summary>
    Private m_IsInitializing As Boolean = True
    Private OldCustomrerName As String
    ''' <summary>
    ''' Slots 1 to 25 carry field values to AddCustomer and EditCustomer: 1 name, 2 billing address,
    ''' 3 phone, 4 fax, 5 contact, 6 shipping address, 7 comment, 8 email, 9 to 16 cart login and
    ''' card data, 17 tax percent, 18 tax state, 19 terms, 20 FOB point, 21 ship via, 22 service, 23
    ''' shipping company, 24 warehouse. Slot 0 is never written.
    ''' </summary>
    Dim InfoAry(25) As String
    ''' <summary>
    ''' The rows of SearchDs's Customer table line up one-to-one with SearchLst's items, so
    ''' SearchLst.SelectedIndex is used directly as a row index throughout the form.
    ''' </summary>
    Dim SearchDs As DataSet, WarehouseDs As DataSet

    Public Sub New()
        MyBase.New()
        ' Only the first instance can become the default: either DefInstance is building it right
        ' now, or this form is the start-up type of the assembly.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' Any failure while reading the entry point is swallowed, which leaves no default
                ' instance set.
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Creates a form on demand when none exists or the old one is disposed. The flag set around
    ''' New is what lets the constructor adopt the new form as the default.
    ''' </summary>
    Public Shared Property DefInstance() As CustomerFrm
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New CustomerFrm()
                m_InitializingDefInstance = False
            End If
            ' Assigning to the property name sets the getter's return value.
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As CustomerFrm)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    ''' <summary>
    ''' Read by the selection-change handlers through DefInstance, so it is the default instance's
    ''' flag that they test, not necessarily this form's.
    ''' </summary>
    Public Property IsInitializing() As Boolean
        Get
            Return m_IsInitializing
        End Get
        Set(ByVal Value As Boolean)
            m_IsInitializing = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the detail area to its empty, hidden state after a new search or selection.
    ''' Cart-only controls are touched only when WebShoppingCartFlag = 1, while the warehouse
    ''' controls are hidden in every case.
    ''' </summary>
    Public Sub ClearForm()

        ' Each statement still runs if an earlier one throws, so a single failing control cannot
        ' stop the rest from being reset.
        On Error Resume Next
        WarehouseLbl.Visible = False
        WarehouseCmb.Visible = False
        BillingAddressRTxt.Visible = False
        BillingAddressRTxt.Text = ""

        ShippingAddressRTxt.Visible = False
        ShippingAddressRTxt.Text = ""

        CustomerNametxt.Visible = False
        CustomerNametxt.Text = ""

        PhoneTxt.Visible = False
        PhoneTxt.Text = ""

        FaxTxt.Visible = False
        FaxTxt.Text = ""

        ContactNameTxt.Visible = False
        ContactNameTxt.Text = ""

        CommentRTxt.Visible = False
        CommentRTxt.Text = ""

        AddressLbl.Visible = False

        EmailAddressTxt.Visible = False
        EmailAddressTxt.Text = ""

        If WebShoppingCartFlag = 1 Then
            PasswordLbl.Visible = False
            PasswordTxt.Visible = False
            PasswordTxt.Text = ""

            AccountLbl.Visible = False
            AccountNameLbl1.Visible = False
            AccountNameLbl.Visible = False

            AccountNumCmb.Visible = False
            ' A single space matches the blank first item that Load adds to the account list.
            AccountNumCmb.Text = " "

            CreditCardInfoFrame.Visible = False
            CardholderNameTxt.Text = ""
            ' These placeholders are the exact strings that the Done checks in AddCmd and EditCmd
            ' compare against, so resetting to them marks the fields as not chosen.
            CardTypeDropDn.Text = "Select One"
            ExpMonthDrop.Text = "Select"
            ExpYearDrop.Text = "Select"
            CardTxtNumber.Text = ""
            CIDNumberTxt.Text = ""
        End If

        SalesTaxFrame.Visible = False
        ' Resetting to a number keeps the IsNumeric check on save from failing on an empty box.
        SalesTaxPercentTxt.Text = "0.0"
        StateDropDn.Text = ""


        ' With the flag cleared, the next keystroke or selection change does not call ClearForm
        ' again until ShowForm or DisplayInfo sets the flag.
        NeedToClearFlag = False

        TermsCmb.Visible = False
        FobPointCmb.Visible = False
        ShipViaCmb.Visible = False
        ServiceCmb.Visible = False
        ShippingCompanyTxt.Visible = False

        ' Turns the resume-next error handling back off before the method returns.
        On Error GoTo 0
    End Sub
    ''' <summary>
    ''' Puts every detail control into view-only mode with the plain window background. Combo boxes
    ''' are disabled rather than made read-only because the ComboBox control has no ReadOnly
    ''' property.
    ''' </summary>
    Public Sub DisableTxt()
        CustomerNametxt.ReadOnly = True
        CustomerNametxt.BackColor = System.Drawing.SystemColors.Window
        BillingAddressRTxt.ReadOnly = True
        BillingAddressRTxt.BackColor = System.Drawing.SystemColors.Window
        ShippingAddressRTxt.ReadOnly = True
        ShippingAddressRTxt.BackColor = System.Drawing.SystemColors.Window
        PhoneTxt.ReadOnly = True
        PhoneTxt.BackColor = System.Drawing.SystemColors.Window
        FaxTxt.ReadOnly = True
        FaxTxt.BackColor = System.Drawing.SystemColors.Window
        ContactNameTxt.ReadOnly = True
        ContactNameTxt.BackColor = System.Drawing.SystemColors.Window
        CommentRTxt.ReadOnly = True
        CommentRTxt.BackColor = System.Drawing.SystemColors.Window
        EmailAddressTxt.ReadOnly = True
        EmailAddressTxt.BackColor = System.Drawing.SystemColors.Window
        ' Cart fields, the warehouse combo included, are locked only in cart mode, the same
        ' condition under which EnableTxt unlocks them.
        If WebShoppingCartFlag = 1 Then
            WarehouseCmb.BackColor = System.Drawing.SystemColors.Window
            WarehouseCmb.Enabled = False
            PasswordTxt.ReadOnly = True
            PasswordTxt.BackColor = System.Drawing.SystemColors.Window

            AccountNumCmb.Enabled = False
            AccountNumCmb.BackColor = System.Drawing.SystemColors.Window

            CardholderNameTxt.ReadOnly = True
            CardholderNameTxt.BackColor = System.Drawing.SystemColors.Window

            CardTypeDropDn.Enabled = False
            CardTypeDropDn.BackColor = System.Drawing.SystemColors.Window

            CardTxtNumber.ReadOnly = True
            CardTxtNumber.BackColor = System.Drawing.SystemColors.Window

            CIDNumberTxt.ReadOnly = True
            CIDNumberTxt.BackColor = System.Drawing.SystemColors.Window

            ExpMonthDrop.Enabled = False
            ExpMonthDrop.BackColor = System.Drawing.SystemColors.Window

            ExpYearDrop.Enabled = False
            ExpYearDrop.BackColor = System.Drawing.SystemColors.Window

        End If
        ' The sales tax frame is made visible here as well, so tax data stays on view while
        ' locked.
        If UseSalesTaxFlag = 1 Then
            SalesTaxFrame.Visible = True
            StateDropDn.Enabled = False
            SalesTaxPercentTxt.ReadOnly = True
            SalesTaxPercentTxt.BackColor = System.Drawing.SystemColors.Window


            StateDropDn.BackColor = System.Drawing.SystemColors.Window
        End If

        TermsCmb.BackColor = System.Drawing.SystemColors.Window
        TermsCmb.Enabled = False

        FobPointCmb.BackColor = System.Drawing.SystemColors.Window
        FobPointCmb.Enabled = False

        ShipViaCmb.BackColor = System.Drawing.SystemColors.Window
        ShipViaCmb.Enabled = False

        ServiceCmb.BackColor = System.Drawing.SystemColors.Window
        ServiceCmb.Enabled = False

        ShippingCompanyTxt.BackColor = System.Drawing.SystemColors.Window
        ShippingCompanyTxt.ReadOnly = True
    End Sub
    ''' <summary>
    ''' Unlocks the detail controls for entry. PaleGoldenrod marks fields that the Done checks can
    ''' demand (the name always, email when UsePassword is set, the account when CartBarcodeReqMode
    ''' = 0, the password, and the state); LightYellow marks the rest.
    ''' </summary>
    Public Sub EnableTxt()

        Dim ShoppingCartDs As DataSet
        Dim ShoppingCartObj As New ShoppingCartInfo
        CustomerNametxt.ReadOnly = False
        CustomerNametxt.BackColor = System.Drawing.Color.PaleGoldenrod
        BillingAddressRTxt.ReadOnly = False
        BillingAddressRTxt.BackColor = System.Drawing.Color.LightYellow
        ShippingAddressRTxt.ReadOnly = False
        ShippingAddressRTxt.BackColor = System.Drawing.Color.LightYellow
        PhoneTxt.ReadOnly = False
        PhoneTxt.BackColor = System.Drawing.Color.LightYellow
        FaxTxt.ReadOnly = False
        FaxTxt.BackColor = System.Drawing.Color.LightYellow
        ContactNameTxt.ReadOnly = False
        ContactNameTxt.BackColor = System.Drawing.Color.LightYellow
        CommentRTxt.ReadOnly = False
        CommentRTxt.BackColor = System.Drawing.Color.LightYellow

        EmailAddressTxt.BackColor = System.Drawing.Color.LightYellow
        EmailAddressTxt.ReadOnly = False
        If WebShoppingCartFlag = 1 Then
            WarehouseCmb.BackColor = System.Drawing.Color.LightYellow
            WarehouseCmb.Enabled = True
            ' Cart setup is read again on every call. If it has no row, the email background stays
            ' LightYellow as set above.
            ShoppingCartDs = ShoppingCartObj.GetCartSetupInfo()
            If ShoppingCartDs.Tables("CartConfig").Rows.Count > 0 Then
                If ShoppingCartDs.Tables("CartConfig").Rows(0).Item("UsePassword") = True Then
                    EmailAddressTxt.BackColor = System.Drawing.Color.PaleGoldenrod
                Else
                    EmailAddressTxt.BackColor = System.Drawing.Color.LightYellow
                End If
            End If
            PasswordTxt.ReadOnly = False
            PasswordTxt.BackColor = System.Drawing.Color.PaleGoldenrod

            AccountNumCmb.Enabled = True
            ' The account number is shown as required only in mode 0, the same mode in which
            ' AddCmd refuses a blank account.
            If CartBarcodeReqMode = 0 Then
                AccountNumCmb.BackColor = System.Drawing.Color.PaleGoldenrod
            Else
                AccountNumCmb.BackColor = System.Drawing.Color.LightYellow
            End If

            CardholderNameTxt.ReadOnly = False
            CardholderNameTxt.BackColor = System.Drawing.Color.LightYellow

            CardTypeDropDn.Enabled = True
            CardTypeDropDn.BackColor = System.Drawing.Color.LightYellow

            CardTxtNumber.ReadOnly = False
            CardTxtNumber.BackColor = System.Drawing.Color.LightYellow

            CIDNumberTxt.ReadOnly = False
            CIDNumberTxt.BackColor = System.Drawing.Color.LightYellow

            ExpMonthDrop.Enabled = True
            ExpMonthDrop.BackColor = System.Drawing.Color.LightYellow

            ExpYearDrop.Enabled = True
            ExpYearDrop.BackColor = System.Drawing.Color.LightYellow
        End If
        ' Tax controls are unlocked only when tax is in use; otherwise they keep whatever state
        ' DisableTxt or ClearForm left them in.
        If UseSalesTaxFlag = 1 Then
            SalesTaxFrame.Visible = True
            StateDropDn.Enabled = True
            SalesTaxPercentTxt.ReadOnly = False
            SalesTaxPercentTxt.BackColor = System.Drawing.Color.LightYellow
            StateDropDn.BackColor = System.Drawing.Color.PaleGoldenrod
        End If
        TermsCmb.BackColor = System.Drawing.Color.LightYellow
        TermsCmb.Enabled = True

        FobPointCmb.BackColor = System.Drawing.Color.LightYellow
        FobPointCmb.Enabled = True

        ShipViaCmb.BackColor = System.Drawing.Color.LightYellow
        ShipViaCmb.Enabled = True

        ServiceCmb.BackColor = System.Drawing.Color.LightYellow
        ServiceCmb.Enabled = True

        ShippingCompanyTxt.BackColor = System.Drawing.Color.LightYellow
        ShippingCompanyTxt.ReadOnly = False
    End Sub
    ''' <summary>
    ''' Reveals the detail controls for the selected or new record and sets NeedToClearFlag, so that
    ''' the next search keystroke or list selection change hides them again through ClearForm.
    ''' </summary>
    Public Sub ShowForm()
        CustomerNametxt.Visible = True
        BillingAddressRTxt.Visible = True
        ShippingAddressRTxt.Visible = True
        PhoneTxt.Visible = True
        FaxTxt.Visible = True
        ContactNameTxt.Visible = True
        CommentRTxt.Visible = True
        EmailAddressTxt.Visible = True
        AddressLbl.Visible = True
        If WebShoppingCartFlag = 1 Then
            PasswordLbl.Visible = True
            PasswordTxt.Visible = True
            AccountLbl.Visible = True
            AccountNumCmb.Visible = True
            AccountNameLbl1.Visible = True
            AccountNameLbl.Visible = True

            ' When the cart uses logins, the credit card frame is hidden and the rights check is
            ' skipped; control goes straight to the warehouse step.
            If CartUsePasswordFlag = True Then
                CreditCardInfoFrame.Visible = False
                GoTo STARTSHOWLOGIN
            End If

            ' For a user whose upper-cased GlobalPassword differs from SP, the PurchaseAddOldPo
            ' right in the first Passwords row decides whether the frame shows, and a null right
            ' counts as shown. Otherwise the frame is always shown.
            If UCase(GlobalPassword) <> SP Then
                If Not CheckNull(RightsDs.Tables("Passwords").Rows(0).Item("PurchaseAddOldPo")) Then
                    CreditCardInfoFrame.Visible = RightsDs.Tables("Passwords").Rows(0).Item("PurchaseAddOldPo")
                Else
                    CreditCardInfoFrame.Visible = True
                End If
            Else
                CreditCardInfoFrame.Visible = True
            End If
' Jump target for the login case; the warehouse step still runs.
STARTSHOWLOGIN:


            ' Warehouse controls appear only when both cart mode and multi-warehouse mode are on,
            ' because this test sits inside the cart branch.
            If MultiWarehouseFlag = 1 Then
                WarehouseLbl.Visible = True
                WarehouseCmb.Visible = True
            End If
        End If

        If UseSalesTaxFlag = 1 Then
            SalesTaxFrame.Visible = True
        End If

        ' Terms, FOB, ship-via, service and shipping company controls are always shown, although
        ' DisplayInfo may hide the service and company fields again when they are empty.
        TermsCmb.Visible = True
        FobPointCmb.Visible = True
        ShipViaCmb.Visible = True
        ServiceCmb.Visible = True
        ShippingCompanyTxt.Visible = True

        NeedToClearFlag = True
    End Sub


    ''' <summary>
    ''' Shows the name of the chosen account beside the account combo. Events raised while the form
    ''' is still loading are ignored.
    ''' </summary>
    Private Sub AccountNumCmb_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AccountNumCmb.SelectedIndexChanged
        Dim AccountsDs As DataSet, AccountodyObj As New AccountInfo
        If DefInstance.IsInitializing = True Then Exit Sub
        AccountsDs = AccountodyObj.GetSingleAccountInfo(AccountNumCmb.Text)
        ' When the account lookup returns no row, the label is blanked and no name is read.
        If AccountsDs.Tables("ReqAccount").Rows.Count = 0 Then
            AccountNameLbl.Text = ""

            Exit Sub
        End If
        If Not CheckNull(AccountsDs.Tables("ReqAccount").Rows(0).Item("AccountName")) Then
            AccountNameLbl.Text = AccountsDs.Tables("ReqAccount").Rows(0).Item("AccountName")
        Else
            AccountNameLbl.Text = ""
        End If

    End Sub
    ''' <summary>
    ''' The caption decides the phase: the first click opens a blank entry form, and the second
    ''' click ("Done") validates, saves, and returns to browsing.
    ''' </summary>
    Private Sub AddCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddCmd.Click
        Dim msgret As MsgBoxResult, CustomerObj As New CustomerInfo, StateName As String
        Dim ShoppingCartDs As DataSet, ShoppingCartObj As New ShoppingCartInfo
        ' Both the English and the Spanish captions are accepted, because LanguageFlag chooses
        ' which one is displayed.
        If (AddCmd.Text = "Add") Or (AddCmd.Text = "Añadir") Then
            EnableTxt()
            ShowForm()

            If LanguageFlag = 0 Then AddCmd.Text = "Done"
            If LanguageFlag = 1 Then AddCmd.Text = "Completo"

            ' Locking the other commands and the search controls keeps SearchLst.SelectedIndex
            ' from moving while a record is being entered.
            EditCmd.Enabled = False
            DelCmd.Enabled = False
            SearchLst.Enabled = False
            EnterTxt.Enabled = False

            CustomerNametxt.Text = ""
            BillingAddressRTxt.Text = ""
            ShippingAddressRTxt.Text = ""
            PhoneTxt.Text = ""
            FaxTxt.Text = ""
            ContactNameTxt.Text = ""
            ' Fields are blanked even when ShowForm has just revealed them with stale values from
            ' an earlier record.
            ContactNameTxt.Text = ""
            CommentRTxt.Text = ""
            SalesTaxPercentTxt.Text = "0.00"
            StateDropDn.Text = ""
            EmailAddressTxt.Text = ""
            If WebShoppingCartFlag = 1 Then
                PasswordTxt.Text = ""
                AccountNumCmb.Text = " "
                AccountNameLbl.Text = ""
            End If
            CustomerNametxt.Focus()
            ' GroupBox1 is enabled only while in entry mode and is disabled again after each save.
            GroupBox1.Enabled = True
        ElseIf (AddCmd.Text = "Done") Or (AddCmd.Text = "Completo") Then

            ' Each failed check focuses the offending field and exits while the caption stays
            ' "Done", so the user can correct the entry and click again.
            If Len(Trim(CustomerNametxt.Text)) = 0 Then
                If LanguageFlag = 0 Then msgret = MsgBox("Please Enter a Customer Name", MsgBoxStyle.Information, "Information Required")
                If LanguageFlag = 1 Then msgret = MsgBox("Por favor, introduzca un nombre de cliente", MsgBoxStyle.Information, "Información requirió")
                CustomerNametxt.Focus()
                Exit Sub
            End If
            ' The duplicate check runs against the name as typed, before any trimming.
            If CustomerObj.CheckForDupCustomerName(CustomerNametxt.Text) Then
                If LanguageFlag = 0 Then msgret = MsgBox("Duplicate Customer Name", MsgBoxStyle.Critical, "Please Change")
                If LanguageFlag = 1 Then msgret = MsgBox("Duplicar Nombre del cliente", MsgBoxStyle.Critical, "Por favor, Cambio")
                CustomerNametxt.Focus()

                Exit Sub
            End If
            ' When QuickBooksFlag = 1 the name is capped at 41 trimmed characters; Load also sets
            ' MaxLength to 41 in that case.
            If QuickBooksFlag = 1 And Len(Trim(CustomerNametxt.Text)) > 41 Then
                If LanguageFlag = 0 Then msgret = MsgBox("Customer Name is > 41 Chars", MsgBoxStyle.Critical, "Quick Books Max = 41 Please Change")
                If LanguageFlag = 1 Then msgret = MsgBox("Nombre del Cliente es > 41 Chars", MsgBoxStyle.Critical, "Quick Books Max = 41 Por favor, Cambio")
                CustomerNametxt.Focus()
                Exit Sub
            End If
            If WebShoppingCartFlag = 1 Then

                ' A blank account item is a single space, which trims to length 0, so picking it
                ' counts as missing. AndAlso skips the length test when the mode is not 0.
                If CartBarcodeReqMode = 0 AndAlso Len(Trim(AccountNumCmb.Text)) = 0 Then
                    msgret = MsgBox("Please Select Account Number", MsgBoxStyle.Critical, "Information Required")
                    AccountNumCmb.Focus()
                    Exit Sub
                End If
                ' Card details are checked only once a cardholder name is entered; after that,
                ' type, number, CID, month and year must all be filled, and the placeholders count
                ' as unfilled.
                If Len(Trim(CardholderNameTxt.Text)) > 0 Then
                    If CardTypeDropDn.Text = "Select One" Then
                        msgret = MsgBox("Please Select Credit Type", MsgBoxStyle.Critical, "Information Required")
                        CardTypeDropDn.Focus()
                        Exit Sub
                    End If
                    If Len(Trim(CardTxtNumber.Text)) = 0 Then
                        msgret = MsgBox("Please Enter Card Number", MsgBoxStyle.Critical, "Information Required")
                        CardTxtNumber.Focus()
                        Exit Sub
                    End If
                    If Len(Trim(CIDNumberTxt.Text)) = 0 Then
                        msgret = MsgBox("Please Enter CID Number", MsgBoxStyle.Critical, "Information Required")
                        CIDNumberTxt.Focus()
                        Exit Sub
                    End If
                    If ExpMonthDrop.Text = "Select" Then
                        msgret = MsgBox("Please Select Exp Date", MsgBoxStyle.Critical, "Information Required")
                        ExpMonthDrop.Focus()
                        Exit Sub
                    End If
                    If ExpYearDrop.Text = "Select" Then
                        msgret = MsgBox("Please Select Exp Date", MsgBoxStyle.Critical, "Information Required")
                        ExpYearDrop.Focus()
                        Exit Sub
                    End If
                End If
                ' Password and email become mandatory only when the first CartConfig row has
                ' UsePassword set; with no config row, neither is checked.
                ShoppingCartDs = ShoppingCartObj.GetCartSetupInfo()
                If ShoppingCartDs.Tables("CartConfig").Rows.Count > 0 Then
                    If ShoppingCartDs.Tables("CartConfig").Rows(0).Item("UsePassword") = True Then
                        If Len(Trim(PasswordTxt.Text)) = 0 Then
                            msgret = MsgBox("Please Enter Password", MsgBoxStyle.Critical, "Information Required")
                            PasswordTxt.Focus()
                            Exit Sub
                        End If

                        If Len(Trim(EmailAddressTxt.Text)) = 0 Then
                            msgret = MsgBox("Please Enter Email Address", MsgBoxStyle.Critical, "Information Required")
                            EmailAddressTxt.Focus()
                            Exit Sub
                        End If

                    End If
                End If
            End If
            ' IsNumeric is checked first so that the CInt below cannot throw on text input.
            If UseSalesTaxFlag = 1 Then
                If Not IsNumeric(SalesTaxPercentTxt.Text) Then
                    msgret = MsgBox("Please Enter Numeric Value", MsgBoxStyle.Critical, "Numeric Required")
                    SalesTaxPercentTxt.Focus()
                    Exit Sub
                End If
                ' CInt rounds the percent, so "7.25" becomes 7 and then a state must be selected.
                ' And evaluates both sides, which is harmless here.
                If CInt(SalesTaxPercentTxt.Text) > 0 And StateDropDn.Text = "" Then
                    msgret = MsgBox("Please Select a State", MsgBoxStyle.Critical, "Information Required")
                    StateDropDn.Focus()
                    Exit Sub
                End If
            End If


            ' The caption is reset before the save, so the button is back to "Add" even if the
            ' save itself throws.
            If LanguageFlag = 0 Then AddCmd.Text = "Add"
            If LanguageFlag = 1 Then AddCmd.Text = "Añadir"
            ' Button rights come from the first Passwords row unless the upper-cased
            ' GlobalPassword equals SP, in which case everything is enabled.
            If UCase(GlobalPassword) <> SP Then
                AddCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("VendorAdd")
                EditCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("VendorEdit")
                DelCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("VendorDelete")
            Else
                AddCmd.Enabled = True
                EditCmd.Enabled = True
                DelCmd.Enabled = True
            End If
            SearchLst.Enabled = True
            EnterTxt.Enabled = True

            ' The order matters: ClearInfoAry empties every slot before LoadInfoAry fills only the
            ' non-blank fields, so no value left over from an earlier save can be sent again.
            DisableTxt()
            ClearInfoAry()
            LoadInfoAry()

            CustomerObj.AddCustomer(InfoAry)
            ' SearchDs is refreshed from the current search text before DisplayInfo reads the row
            ' at SearchLst.SelectedIndex; DisplayInfo exits if nothing is selected.
            SearchDs = CustomerObj.GetSearchInfo(EnterTxt.Text)
            GroupBox1.Enabled = False
            DisplayInfo()
        End If
    End Sub


    ''' <summary>
    ''' Copies the billing address into an empty shipping address and moves the caret there for
    ''' review; a shipping address that is already filled is left alone.
    ''' </summary>
    Private Sub BillingAddressRTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BillingAddressRTxt.Leave
        If Len(Trim(ShippingAddressRTxt.Text)) = 0 Then
            ShippingAddressRTxt.Text = BillingAddressRTxt.Text
            ShippingAddressRTxt.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Keys other than space go through CheckAndFixSQLChar2, and a result of 32 drops the key. The
    ''' same filter is used for the contact, customer name and email boxes.
    ''' </summary>
    Private Sub CardholderNameTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles CardholderNameTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        If KeyAscii <> 32 Then
            If CheckAndFixSQLChar2(KeyAscii) = 32 Then
                eventArgs.Handled = True
                Exit Sub
            End If
        End If

        ' A NUL character is swallowed; KeyAscii is never altered in this handler, so only a key
        ' that was 0 to begin with hits this case.
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    Private Sub ContactNameTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles ContactNameTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        If KeyAscii <> 32 Then
            If CheckAndFixSQLChar2(KeyAscii) = 32 Then
                eventArgs.Handled = True
                Exit Sub
            End If
        End If

        ' Enter moves focus along the entry order: name to billing, contact to comment, phone to
        ' fax, fax to contact.
        If KeyAscii = 13 Then
            CommentRTxt.Focus()
        End If

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub CustomerNametxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles CustomerNametxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii <> 32 Then
            If CheckAndFixSQLChar2(KeyAscii) = 32 Then
                eventArgs.Handled = True
                Exit Sub
            End If
        End If
        If KeyAscii = 13 Then
            BillingAddressRTxt.Focus()
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Replaces apostrophes with spaces, for example "O'Neil" becomes "O Neil". It then seeds empty
    ''' shipping and billing addresses with the name, putting the caret after it so the street can
    ''' be typed next.
    ''' </summary>
    Private Sub CustomerNametxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CustomerNametxt.Leave
        Dim TempStr As String, CharIdx As Integer
        TempStr = CustomerNametxt.Text
        For CharIdx = 1 To Len(TempStr)
            If Mid(TempStr, CharIdx, 1) = "'" Then Mid(TempStr, CharIdx, 1) = " "
        Next
        CustomerNametxt.Text = TempStr
        If Len(Trim(ShippingAddressRTxt.Text)) = 0 Then
            ShippingAddressRTxt.Text = CustomerNametxt.Text
            ShippingAddressRTxt.SelectionStart = Len(ShippingAddressRTxt.Text)
        End If
        If Len(Trim(BillingAddressRTxt.Text)) = 0 Then
            BillingAddressRTxt.Text = CustomerNametxt.Text
            BillingAddressRTxt.SelectionStart = Len(BillingAddressRTxt.Text)
            ' Focus goes to billing only when billing was empty; with the shipping address already
            ' seeded, BillingAddressRTxt_Leave will not overwrite it later.
            BillingAddressRTxt.Focus()

        End If
    End Sub
    ''' <summary>
    ''' Deletes the record behind the selected list item, identified by the AutoNumber column of the
    ''' matching SearchDs row. It does nothing unless the details are showing and an item is
    ''' selected.
    ''' </summary>
    Private Sub DelCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DelCmd.Click

        Dim msgvar As MsgBoxResult, CustomerObj As New CustomerInfo

        If CustomerNametxt.Visible = False Then Exit Sub
        If SearchLst.SelectedIndex = -1 Then Exit Sub

        msgvar = MsgBox("Are You Sure", MsgBoxStyle.OkCancel, "Ok to Delete  " & CustomerNametxt.Text)

        If msgvar = MsgBoxResult.Ok Then
            CustomerObj.DeleteCustomer(CInt(SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("AutoNumber")))
            ClearForm()
            ' After the delete, the search text is cut to its first character and a "-" keypress
            ' is replayed through EnterTxt_KeyPress to rerun the search and rebind the list. A
            ' double-click is then replayed to show the selected row, and any exception from this
            ' refresh is discarded.
            EnterTxt.Text = Microsoft.VisualBasic.Left(EnterTxt.Text, 1)
            EnterTxt.SelectionStart = Len(EnterTxt.Text)
            Try
                EnterTxt_KeyPress(EnterTxt, New System.Windows.Forms.KeyPressEventArgs("-"c))
                SearchLst_DoubleClick(SearchLst, New System.EventArgs())
            Catch ex As Exception
            End Try
            ' The search box is emptied afterwards, so the rebuilt list no longer matches what is
            ' typed.
            EnterTxt.Text = ""

            Try
                EnterTxt.Focus()
            Catch ex As Exception

            End Try


        End If
    End Sub
    ''' <summary>
    ''' A two-state button like AddCmd; it needs a selected, displayed record, and on "Done" it
    ''' validates and saves through EditCustomer using the row's AutoNumber.
    ''' </summary>
    Private Sub EditCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EditCmd.Click
        Dim CustomerObj As New CustomerInfo, ShoppingCartObj As New ShoppingCartInfo
        Dim ShoppingCartDs As DataSet, msgvar As MsgBoxResult
        If SearchLst.SelectedIndex = -1 Then Exit Sub
        If CustomerNametxt.Visible = False Then Exit Sub

        If (EditCmd.Text = "Edit" And Len(Trim(SearchLst.Text)) > 0) Or _
            (EditCmd.Text = "Editar" And Len(Trim(SearchLst.Text)) > 0) Then

            ' In cart mode, rows flagged WebGenerated trigger a warning before editing starts; the
            ' edit is still allowed.
            If WebShoppingCartFlag = 1 AndAlso _
            SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("WebGenerated") = True Then
                msgvar = MsgBox("Caution" + Chr(13) + _
                    "This Was Generated by the Web Shopping Cart" + Chr(13) + _
                    "DO NOT Change the Format of this data", MsgBoxStyle.Exclamation, _
                    "CAUTION Web Generated Information")

            End If
            If LanguageFlag = 0 Then EditCmd.Text = "Done"
            If LanguageFlag = 1 Then EditCmd.Text = "Completo"

            AddCmd.Enabled = False
            DelCmd.Enabled = False
            SearchLst.Enabled = False
            EnterTxt.Enabled = False

            ' The name is captured before any change so the Done branch can tell whether it
            ' changed.
            OldCustomerName = CustomerNametxt.Text
            EnableTxt()
            GroupBox1.Enabled = True

        ElseIf (EditCmd.Text = "Done") Or (EditCmd.Text = "Completo") Then

            ' The duplicate check runs only when the name really changed; "Acme " and "ACME" count
            ' as the same name, so re-saving under a different case skips it.
            If Trim(UCase(OldCustomerName)) <> Trim(UCase(CustomerNametxt.Text)) Then
                If CustomerObj.CheckForDupCustomerName(CustomerNametxt.Text) Then
                    msgvar = MsgBox("Duplicate Customer Name", MsgBoxStyle.Critical, "Please Change")
                    CustomerNametxt.Focus()
                    Exit Sub
                End If
            End If
            If QuickBooksFlag = 1 And Len(Trim(CustomerNametxt.Text)) > 41 Then
                msgvar = MsgBox("Customer Name is > 41 Chars", MsgBoxStyle.Critical, "Quick Books Max = 41 Please Change")
                CustomerNametxt.Focus()
                Exit Sub
            End If
            If WebShoppingCartFlag = 1 Then

                ' The same card checks as in AddCmd, except the message boxes have no style or
                ' title and there is no account number check.
                If Len(Trim(CardholderNameTxt.Text)) > 0 Then
                    If CardTypeDropDn.Text = "Select One" Then
                        msgvar = MsgBox("Please Select Credit Type")
                        CardTypeDropDn.Focus()
                        Exit Sub
                    End If
                    If Len(Trim(CardTxtNumber.Text)) = 0 Then
                        msgvar = MsgBox("Please Enter Card Number")
                        CardTxtNumber.Focus()
                        Exit Sub
                    End If
                    If Len(Trim(CIDNumberTxt.Text)) = 0 Then
                        msgvar = MsgBox("Please Enter CID Number")
                        CIDNumberTxt.Focus()
                        Exit Sub
                    End If
                    If ExpMonthDrop.Text = "Select" Then
                        msgvar = MsgBox("Please Select Exp Date")
                        ExpMonthDrop.Focus()
                        Exit Sub
                    End If

                    If ExpYearDrop.Text = "Select" Then
                        msgvar = MsgBox("Please Select Exp Date")
                        ExpYearDrop.Focus()
                        Exit Sub
                    End If
                End If
                ShoppingCartDs = ShoppingCartObj.GetCartSetupInfo()
                If ShoppingCartDs.Tables("CartConfig").Rows.Count > 0 Then
                    If ShoppingCartDs.Tables("CartConfig").Rows(0).Item("UsePassword") = True Then
                        If Len(Trim(PasswordTxt.Text)) = 0 Then
                            msgvar = MsgBox("Please Enter Password", MsgBoxStyle.Critical, "Information Required")
                            PasswordTxt.Focus()
                            Exit Sub
                        End If

                        If Len(Trim(EmailAddressTxt.Text)) = 0 Then
                            msgvar = MsgBox("Please Enter Email Address", MsgBoxStyle.Critical, "Information Required")
                            EmailAddressTxt.Focus()
                            Exit Sub
                        End If
                    End If
                End If
            End If

            If UseSalesTaxFlag = 1 Then
                If Not IsNumeric(SalesTaxPercentTxt.Text) Then
                    msgvar = MsgBox("Please Enter Numeric Value", MsgBoxStyle.Critical, "Numeric Required")
                    SalesTaxPercentTxt.Focus()
                    Exit Sub
                End If
                If CInt(SalesTaxPercentTxt.Text) > 0 And StateDropDn.Text = "" Then
                    msgvar = MsgBox("Please Select a State", MsgBoxStyle.Critical, "Information Required")
                    StateDropDn.Focus()
                    Exit Sub
                End If
            End If
            If LanguageFlag = 0 Then EditCmd.Text = "Edit"
            If LanguageFlag = 1 Then EditCmd.Text = "Editar"

            If UCase(GlobalPassword) <> SP Then
                AddCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("VendorAdd")
                EditCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("VendorEdit")
                DelCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("VendorDelete")
            Else
                AddCmd.Enabled = True
                EditCmd.Enabled = True
                DelCmd.Enabled = True
            End If

            SearchLst.Enabled = True
            EnterTxt.Enabled = True
            ClearInfoAry()
            LoadInfoAry()

            ' The row index is read before the list is touched, so it still refers to the record
            ' that was being edited.
            CustomerObj.EditCustomer(InfoAry, CInt(SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("AutoNumber")), OldCustomerName)

            ' When the name changed, the list and the search text are wiped and the detail area is
            ' cleared instead of refreshed, so the user has to search again to see the record.
            If Trim(UCase(OldCustomerName)) <> Trim(UCase(CustomerNametxt.Text)) Then
                SearchLst.DataSource = Nothing
                SearchLst.Items.Clear()

                EnterTxt.Text = ""
                DisableTxt()
                ClearForm()
                GroupBox1.Enabled = False

                Exit Sub

            End If
            ' Same name: the search is rerun with the current text and the selected index is
            ' redisplayed before the fields are locked.
            SearchDs = CustomerObj.GetSearchInfo(EnterTxt.Text)
            GroupBox1.Enabled = False
            DisplayInfo()
            DisableTxt()
        End If
    End Sub
    ''' <summary>
    ''' Same SQL-character filter as the name and contact boxes; Enter has no focus move here.
    ''' </summary>
    Private Sub EmailAddressTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles EmailAddressTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii <> 32 Then
            If CheckAndFixSQLChar2(KeyAscii) = 32 Then
                eventArgs.Handled = True
                Exit Sub
            End If
        End If

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Search box handler: lower-case letters are upper-cased by subtracting 32, so 'b' (98)
    ''' becomes 'B' (66), and the modified character is what reaches the box.
    ''' </summary>
    Private Sub EnterTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles EnterTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim CustomerObj As New CustomerInfo

        Select Case KeyAscii
            Case 97 To 122
                KeyAscii = KeyAscii - 32
                eventArgs.KeyChar = Chr(KeyAscii)
        End Select
        Select Case KeyAscii
            ' Apostrophe, vertical bar and square brackets are dropped and never reach the search.
            Case 39, 124, 91, 93
                KeyAscii = 32
                eventArgs.Handled = True
                Exit Sub
        End Select
        If KeyAscii = 27 Then
            Me.Cursor = System.Windows.Forms.Cursors.Default
            eventArgs.Handled = True
            Exit Sub
        End If
        ' Other control keys below 25 except Enter, such as Backspace (8), pass through to the box
        ' but start no search.
        If KeyAscii <> 13 And KeyAscii < 25 Then
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        ' Any record still on display is hidden before new results arrive.
        If NeedToClearFlag = True Then
            ClearForm()
        End If
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' Only printable keys search; Enter just resets the cursor. The search text is built by
        ' GlobalS.TextWithKey from the box and the new character, because the box does not yet
        ' contain that character.
        If KeyAscii <> 13 And KeyAscii > 31 Then
            SearchDs = CustomerObj.GetSearchInfo(GlobalS.TextWithKey(EnterTxt, Chr(KeyAscii)))
            Dim RowCntr As Integer = SearchDs.Tables("Customer").Rows.Count
            ' With no matches the list is unbound and emptied, so SearchLst.SelectedIndex becomes
            ' -1 and the Delete, Edit and DisplayInfo guards exit.
            If RowCntr = 0 Then
                SearchLst.DataSource = Nothing
                SearchLst.Items.Clear()
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            Else
                DoNotExecFlag = True
                ' DisplayMember is set before DataSource so the items show CustomerName from the
                ' first bind; DoNotExecFlag is raised only around the binding.
                SearchLst.DisplayMember = "CustomerName"
                SearchLst.DataSource = SearchDs.Tables("Customer")
                DoNotExecFlag = False
            End If
        End If
        Me.Cursor = System.Windows.Forms.Cursors.Default

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    Private Sub FaxTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles FaxTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            ContactNameTxt.Focus()
        End If

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Formats exactly ten trimmed characters as a phone pattern, for example "5551234567" becomes
    ''' "(555) 123-4567". The formatted result is 14 characters long, so leaving the field again
    ''' does not reformat it.
    ''' </summary>
    Private Sub FaxTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FaxTxt.Leave
        If Len(Trim(FaxTxt.Text)) = 10 Then
            FaxTxt.Text = VB6.Format(FaxTxt.Text, "(###) ###-####")
        End If
    End Sub
    ''' <summary>
    ''' Focus returns to the search box only when both buttons show their English idle captions.
    ''' </summary>
    Private Sub CustomerFrm_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        If (AddCmd.Text = "Add") And (EditCmd.Text = "Edit") Then
            EnterTxt.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Sets up captions, rights and every pick list. It must finish by clearing IsInitializing so
    ''' the selection handlers start working, but it closes early without doing so when
    ''' multi-warehouse mode has no warehouses.
    ''' </summary>
    Private Sub CustomerFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim CustomerObj As New CustomerInfo
        Dim ShoppingCartDs As DataSet, ShoppingCartObj As New ShoppingCartInfo
        Dim AccountsObj As New AccountInfo, AccountsDs As DataSet, TempDays As Short, msgvar As MsgBoxResult
        Dim TempStr As String, WarehouseObj As New WareHouseInfo, RowCntr As Integer


        ' Donation mode only changes the window and label captions here; the FOB choices below
        ' also depend on it.
        If DonationModeFlag = 1 Then
            If LanguageFlag = 0 Then
                Me.Text = "Agency Scan Screen"
                Label1.Text = "Agency Name"
            End If
            If LanguageFlag = 1 Then
                Me.Text = "Agencia Menú"
                Label1.Text = "Agencia Nombre"
            End If
        End If
        ' Customer button rights come from the first Passwords row; printing is gated by the
        ' CustomerDelete right.
        If UCase(GlobalPassword) <> SP Then
            AddCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("CustomerAdd")
            EditCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("CustomerEdit")
            DelCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("CustomerDelete")
            PrintItCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("CustomerDelete")
        Else
            AddCmd.Enabled = True
            EditCmd.Enabled = True
            DelCmd.Enabled = True
            PrintItCmd.Enabled = True

        End If
        ' Account numbers, expiry lists and card types are loaded only in cart mode, so in other
        ' modes these combos stay empty.
        If WebShoppingCartFlag = 1 Then
            ShoppingCartDs = ShoppingCartObj.GetCartSetupInfo()
            AccountsDs = AccountsObj.GetInfo("AccountNum")
            AccountNumCmb.Items.Clear()

            ' A single-space first item gives the account list a blank choice, matching the " "
            ' that ClearForm and AddCmd write.
            AccountNumCmb.Items.Add(" ")

            ' The loop counts from 1 and subtracts 1 to index the zero-based Rows collection.
            For RowCntr = 1 To AccountsDs.Tables("ReqAccount").Rows.Count
                AccountNumCmb.Items.Add(AccountsDs.Tables("ReqAccount").Rows(RowCntr - 1).Item("AccountNum"))
            Next

            ' Month items start with their number, and DisplayInfo writes the stored month text
            ' back into this box.
            ExpMonthDrop.Items.Add("Select")
            ExpMonthDrop.Items.Add("1. Jan")
            ExpMonthDrop.Items.Add("2. Feb")
            ExpMonthDrop.Items.Add("3. Mar")
            ExpMonthDrop.Items.Add("4. Apr")
            ExpMonthDrop.Items.Add("5. May")
            ExpMonthDrop.Items.Add("6. Jun")
            ExpMonthDrop.Items.Add("7. Jul")
            ExpMonthDrop.Items.Add("8. Aug")
            ExpMonthDrop.Items.Add("9. Sep")
            ExpMonthDrop.Items.Add("10. Oct")
            ExpMonthDrop.Items.Add("11. Nov")
            ExpMonthDrop.Items.Add("12. Dec")

            ' The year list holds the current year Y followed by Y+1 through Y+35, 36 entries
            ' after the "Select" placeholder.
            TempDays = CShort(VB6.Format(Today, "yyyy"))
            ExpYearDrop.Items.Add("Select")
            For RowCntr = TempDays To TempDays + 35
                ExpYearDrop.Items.Add(CStr(RowCntr))
            Next

            CardTypeDropDn.Items.Add("Select One")
            CardTypeDropDn.Items.Add("American Express")
            CardTypeDropDn.Items.Add("Discover")
            CardTypeDropDn.Items.Add("Master Card")
            CardTypeDropDn.Items.Add("VISA")

            CardTypeDropDn.Text = "Select One"
            ExpMonthDrop.Text = "Select"
            ExpYearDrop.Text = "Select"

            ' With no CartConfig row, CartUsePasswordFlag keeps its default of False and the frame
            ' visibility set in the designer is kept.
            If ShoppingCartDs.Tables("CartConfig").Rows.Count > 0 Then
                CartUsePasswordFlag = ShoppingCartDs.Tables("CartConfig").Rows(0).Item("UsePassword")


                If UCase(GlobalPassword) <> SP Then
                    If Not CheckNull(RightsDs.Tables("Passwords").Rows(0).Item("PurchaseAddOldPo")) Then
                        ' The frame is shown only when the cart uses logins, subject to
                        ' PurchaseAddOldPo for users other than SP; when logins are off, it is
                        ' hidden below. Label2 is also relabelled as a login name.
                        If CartUsePasswordFlag Then CreditCardInfoFrame.Visible = RightsDs.Tables("Passwords").Rows(0).Item("PurchaseAddOldPo")
                    Else
                        If CartUsePasswordFlag Then CreditCardInfoFrame.Visible = True
                    End If
                Else
                    If CartUsePasswordFlag Then CreditCardInfoFrame.Visible = True
                End If
                If CartUsePasswordFlag = False Then CreditCardInfoFrame.Visible = False
                If LanguageFlag = 0 Then Label2.Text = "Login Name"
                If LanguageFlag = 1 Then Label2.Text = "Entrar Nombre"
            End If
        End If


        ' The state list is filled only when sales tax is used.
        If UseSalesTaxFlag = 1 Then
            CustomerObj.FillStateNameList(StateDropDn)
        End If
        ' Each list begins with a blank item so the field can be left empty; LoadInfoAry skips
        ' blank values.
        ShipViaCmb.Items.Add("")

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

        TermsCmb.Items.Add("")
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

        FobPointCmb.Items.Add("")
        ' Donation mode replaces the FOB choices; otherwise the company's city and state are
        ' offered as a third point, cut to 20 characters.
        If DonationModeFlag = 1 Then
            FobPointCmb.Items.Add("Donated")
            FobPointCmb.Items.Add("Not Donated")
        Else
            FobPointCmb.Items.Add("Origin")
            FobPointCmb.Items.Add("Destination")
            TempStr = CompanyCity & " " & CompanyState
            TempStr = Microsoft.VisualBasic.Left(TempStr, 20)
            FobPointCmb.Items.Add(TempStr)
        End If

        ' Multi-warehouse mode needs at least one warehouse; without one, the user is told to add
        ' one and the form closes before it finishes loading.
        If MultiWarehouseFlag = 1 Then
            WarehouseDs = WarehouseObj.LoadWarehouseDataset()
            If WarehouseDs.Tables("WarehouseNames").Rows.Count = 0 Then
                If LanguageFlag = 0 Then msgvar = MsgBox("Must Add a Warehouse First" + Chr(13) + _
                                       "Select Inventory then Add Warehouse", MsgBoxStyle.Critical, _
                                       "No Warehouse Found")
                If LanguageFlag = 1 Then msgvar = MsgBox("Debes agregar un almacén primero" + Chr(13) + _
                                      "Seleccionar el inventario y después agregar el almacén", _
                                  MsgBoxStyle.Critical, "Ningún almacén encontrado")
                Close()
                Exit Sub
            End If
            DoNotExecFlag = True

            ' The list starts blank, skips rows whose WarehouseNum is null, and is left on the
            ' blank item.
            WarehouseCmb.Items.Add("")
            For RowCntr = 1 To WarehouseDs.Tables("WarehouseNames").Rows.Count
                If Not CheckNull(WarehouseDs.Tables("WarehouseNames").Rows(RowCntr - 1).Item("WarehouseNum")) Then
                    WarehouseCmb.Items.Add(WarehouseDs.Tables("WarehouseNames").Rows(RowCntr - 1).Item("WarehouseNum"))
                End If
            Next
            WarehouseCmb.SelectedIndex = 0
            DoNotExecFlag = False

        End If
        PrintItCmd.Visible = True


        ' Matches the 41-character check made on save when QuickBooksFlag = 1.
        If QuickBooksFlag = 1 Then CustomerNametxt.MaxLength = 41

        ' Set last so that none of the SelectedIndex assignments above reach the account, search
        ' or ship-via handlers.
        DefInstance.IsInitializing = False
    End Sub

    ''' <summary>
    ''' Disposing on close makes the IsDisposed check in DefInstance build a fresh form the next
    ''' time it is used.
    ''' </summary>
    Private Sub CustomerFrm_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        Dispose()
    End Sub

    ''' <summary>
    ''' The password box uses CheckAndFixSQLChar rather than the "2" variant used by the other text
    ''' boxes; a result of 32 drops the key.
    ''' </summary>
    Private Sub PasswordTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles PasswordTxt.KeyPress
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
    ''' Enter moves to the fax box; other keys pass through unchanged.
    ''' </summary>
    Private Sub PhoneTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles PhoneTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = 13 Then
            FaxTxt.Focus()
        End If

        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same ten-character phone formatting as FaxTxt_Leave.
    ''' </summary>
    Private Sub PhoneTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PhoneTxt.Leave
        If Len(Trim(PhoneTxt.Text)) = 10 Then
            PhoneTxt.Text = VB6.Format(PhoneTxt.Text, "(###) ###-####")
        End If
    End Sub
    ''' <summary>
    ''' A single click on another item only hides the shown record; a double-click is needed to
    ''' display it.
    ''' </summary>
    Private Sub SearchLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst.SelectedIndexChanged

        If DefInstance.IsInitializing = True Then Exit Sub
        If NeedToClearFlag = True Then
            ClearForm()
        End If
    End Sub
    ''' <summary>
    ''' Shows the selected row, then reveals the controls; an empty list does nothing.
    ''' </summary>
    Private Sub SearchLst_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst.DoubleClick

        If SearchLst.Items.Count < 1 Then Exit Sub
        DisplayInfo()
        ShowForm()
    End Sub
    ''' <summary>
    ''' Copies each column of the SearchDs row at SearchLst.SelectedIndex into its control, with
    ''' null columns becoming empty text or the placeholder. It sets NeedToClearFlag so the next
    ''' search or selection change wipes the display.
    ''' </summary>
    Private Sub DisplayInfo()
        Dim AccountsDs As DataSet, AccountsObj As New AccountInfo

        If SearchLst.SelectedIndex = -1 Then Exit Sub
        NeedToClearFlag = True

        If Not CheckNull(SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("CustomerName")) Then
            CustomerNametxt.Text = SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("CustomerName")
        Else
            CustomerNametxt.Text = ""
        End If

        If Not CheckNull(SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("BillingAddressMemo")) Then
            BillingAddressRTxt.Text = SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("BillingAddressMemo")
        Else
            BillingAddressRTxt.Text = ""
        End If
        If Not CheckNull(SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("ShippingAddressMemo")) Then
            ShippingAddressRTxt.Text = SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("ShippingAddressMemo")
        Else
            ShippingAddressRTxt.Text = ""
        End If
        If Not CheckNull(SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("Phone")) Then
            PhoneTxt.Text = SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("Phone")
        Else
            PhoneTxt.Text = ""
        End If
        If Not CheckNull(SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("Fax")) Then
            FaxTxt.Text = SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("Fax")
        Else
            FaxTxt.Text = ""
        End If

        If Not CheckNull(SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("ContactName")) Then
            ContactNameTxt.Text = SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("ContactName")
        Else
            ContactNameTxt.Text = ""
        End If
        If Not CheckNull(SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("Comment")) Then
            CommentRTxt.Text = SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("Comment")
        Else
            CommentRTxt.Text = ""
        End If
        If Not CheckNull(SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("EmailAddress")) Then
            EmailAddressTxt.Text = SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("EmailAddress")
        Else
            EmailAddressTxt.Text = ""
        End If
        If WebShoppingCartFlag = 1 Then

            ' If the stored warehouse text reads back empty after assignment, the value is added
            ' as an item and assigned again.
            If Not CheckNull(SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("WarehouseNum")) Then
                WarehouseCmb.Text = SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("WarehouseNum")
                If Len(Trim(WarehouseCmb.Text)) = 0 Then
                    WarehouseCmb.Items.Add(SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("WarehouseNum"))
                    WarehouseCmb.Text = SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("WarehouseNum")
                End If
            Else
                WarehouseCmb.Text = ""
            End If

            If Not CheckNull(SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("UserPassword")) Then
                PasswordTxt.Text = SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("UserPassword")
            Else
                PasswordTxt.Text = ""
            End If

            If Not CheckNull(SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("AccountNum")) Then
                AccountNumCmb.Text = SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("AccountNum")
            Else
                AccountNumCmb.Text = " "
            End If

            ' The account name is looked up the same way as in AccountNumCmb_SelectedIndexChanged,
            ' and a missing account or name leaves the label blank.
            AccountsDs = AccountsObj.GetSingleAccountInfo(AccountNumCmb.Text)
            If AccountsDs.Tables("ReqAccount").Rows.Count > 0 Then
                If Not CheckNull(AccountsDs.Tables("ReqAccount").Rows(0).Item("AccountName")) Then
                    AccountNameLbl.Text = AccountsDs.Tables("ReqAccount").Rows(0).Item("AccountName")
                Else
                    AccountNameLbl.Text = ""
                End If
            Else
                AccountNameLbl.Text = ""

            End If

            If Not CheckNull(SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("CardHolderName")) Then
                CardholderNameTxt.Text = SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("CardHolderName")
            Else
                CardholderNameTxt.Text = ""
            End If
            If Not CheckNull(SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("CardType")) Then
                CardTypeDropDn.Text = SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("CardType")
            Else
                CardTypeDropDn.Text = "Select One"
            End If
            If Not CheckNull(SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("CreditCardNum")) Then
                CardTxtNumber.Text = SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("CreditCardNum")
            Else
                CardTxtNumber.Text = ""
            End If
            If Not CheckNull(SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("CIDNum")) Then
                CIDNumberTxt.Text = SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("CIDNum")
            Else
                CIDNumberTxt.Text = ""
            End If

            If Not CheckNull(SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("CreditCardExpMonth")) Then
                ExpMonthDrop.Text = SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("CreditCardExpMonth")
            Else
                ExpMonthDrop.Text = "Select"
            End If
            If Not CheckNull(SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("CreditCardExpYear")) Then
                ExpYearDrop.Text = SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("CreditCardExpYear")
            Else
                ExpYearDrop.Text = "Select"
            End If
        End If
        If UseSalesTaxFlag = 1 Then
            SalesTaxFrame.Visible = True

            ' The percent is shown with two decimals, for example 7.5 becomes "7.50". Setting the
            ' state is wrapped in a Try, so a value the combo rejects leaves it blank.
            SalesTaxPercentTxt.Text = VB6.Format(SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("SalesTaxPercent"), "###0.00")
            Try
                StateDropDn.Text = SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("SalesTaxState")
            Catch ex As Exception
                StateDropDn.Text = ""
            End Try
        End If
        If Not CheckNull(SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("Terms")) Then
            TermsCmb.Text = SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("Terms")
        Else
            TermsCmb.Text = ""
        End If

        If Not CheckNull(SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("FobPoint")) Then
            FobPointCmb.Text = SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("FobPoint")
        Else
            FobPointCmb.Text = ""
        End If

        If Not CheckNull(SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("ShipVia")) Then
            ShipViaCmb.Text = SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("ShipVia")
        Else
            ShipViaCmb.Text = ""
        End If
        ' The service list is rebuilt for the stored ship-via value before Service is set, so the
        ' stored service can match an item.
        LoadServiceCmb()
        If Not CheckNull(SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("Service")) Then
            ServiceCmb.Text = SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("Service")
        Else
            ServiceCmb.Text = ""
        End If
        ' Empty service and shipping company fields are hidden even after ShowForm has revealed
        ' them.
        If ServiceCmb.Text = "" Then ServiceCmb.Visible = False
        If Not CheckNull(SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("ShippingCompany")) Then
            ShippingCompanyTxt.Text = SearchDs.Tables("Customer").Rows(SearchLst.SelectedIndex).Item("ShippingCompany")
        Else
            ShippingCompanyTxt.Text = ""
        End If
        ShippingCompanyLbl.Visible = True
        If ShippingCompanyTxt.Text = "" Then ShippingCompanyTxt.Visible = False

    End Sub
    ''' <summary>
    ''' Empties slots 1 to 25 so that fields LoadInfoAry skips as blank go out as empty strings.
    ''' </summary>
    Private Sub ClearInfoAry()
        Dim RowCntr As Integer
        For RowCntr = 1 To 25
            InfoAry(RowCntr) = ""
        Next
    End Sub
    ''' <summary>
    ''' Fills InfoAry from the controls using the slot map on InfoAry; most fields are written only
    ''' when they are non-blank after trimming.
    ''' </summary>
    Private Sub LoadInfoAry()
        If Len(Trim(CustomerNametxt.Text)) > 0 Then InfoAry(1) = Trim(CustomerNametxt.Text)
        ' Slots after the name keep their untrimmed text; only the name is stored trimmed.
        If Len(Trim(BillingAddressRTxt.Text)) > 0 Then InfoAry(2) = BillingAddressRTxt.Text
        If Len(Trim(PhoneTxt.Text)) > 0 Then InfoAry(3) = PhoneTxt.Text
        If Len(Trim(FaxTxt.Text)) > 0 Then InfoAry(4) = FaxTxt.Text
        If Len(Trim(ContactNameTxt.Text)) > 0 Then InfoAry(5) = ContactNameTxt.Text
        If Len(Trim(ShippingAddressRTxt.Text)) <> 0 Then InfoAry(6) = ShippingAddressRTxt.Text
        If Len(Trim(CommentRTxt.Text)) > 0 Then InfoAry(7) = CommentRTxt.Text
        If Len(Trim(EmailAddressTxt.Text)) > 0 Then InfoAry(8) = EmailAddressTxt.Text
        If WebShoppingCartFlag = 1 Then
            If Len(Trim(PasswordTxt.Text)) > 0 Then InfoAry(9) = PasswordTxt.Text
            If Len(Trim(AccountNumCmb.Text)) > 0 Then InfoAry(10) = AccountNumCmb.Text
            ' Card slots 11 to 16 are filled only when a cardholder name exists, so card fields
            ' typed without a name are not saved.
            If Len(Trim(CardholderNameTxt.Text)) > 0 Then
                If Len(Trim(CardTypeDropDn.Text)) > 0 Then InfoAry(11) = CardTypeDropDn.Text
                If Len(Trim(CardholderNameTxt.Text)) > 0 Then InfoAry(12) = CardholderNameTxt.Text
                If Len(Trim(CardTxtNumber.Text)) > 0 Then InfoAry(13) = CardTxtNumber.Text
                If Len(Trim(ExpMonthDrop.Text)) > 0 Then InfoAry(14) = ExpMonthDrop.Text
                If Len(Trim(ExpYearDrop.Text)) > 0 Then InfoAry(15) = ExpYearDrop.Text
                If Len(Trim(CIDNumberTxt.Text)) > 0 Then InfoAry(16) = CIDNumberTxt.Text
            End If
            If Len(Trim(WarehouseCmb.Text)) > 0 Then InfoAry(24) = WarehouseCmb.Text
        End If
        ' Blank or non-numeric tax text is forced to "0.00" and written back to the control as
        ' well as to the array.
        If Len(Trim(SalesTaxPercentTxt.Text)) = 0 Then SalesTaxPercentTxt.Text = "0.00"
        If Not IsNumeric(SalesTaxPercentTxt.Text) Then SalesTaxPercentTxt.Text = "0.00"
        InfoAry(17) = SalesTaxPercentTxt.Text
        ' Slots 17 and 18 are written even when empty or when tax is not used.
        InfoAry(18) = StateDropDn.Text

        If Len(Trim(TermsCmb.Text)) > 0 Then InfoAry(19) = TermsCmb.Text

        If Len(Trim(FobPointCmb.Text)) > 0 Then InfoAry(20) = FobPointCmb.Text

        If Len(Trim(ShipViaCmb.Text)) > 0 Then InfoAry(21) = ShipViaCmb.Text
        If Len(Trim(ServiceCmb.Text)) > 0 Then InfoAry(22) = ServiceCmb.Text

        If Len(Trim(ShippingCompanyTxt.Text)) > 0 Then InfoAry(23) = ShippingCompanyTxt.Text
    End Sub

    ''' <summary>
    ''' A help request passes a fixed page address to gotoweb.
    ''' </summary>
    Private Sub CustomerFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        gotoweb("http://www.vic-help.example/HtmlHelpFiles/Adding-New-Customers.htm")
    End Sub

    Private Sub BillingAddressRTxt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BillingAddressRTxt.TextChanged

    End Sub

    ''' <summary>
    ''' Prints every customer, not just the search results; an empty table prints nothing.
    ''' </summary>
    Private Sub PrintItCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintItCmd.Click
        Dim CustomerObj As New CustomerInfo
        Dim CustomerDs As DataSet = CustomerObj.GetAllCustomerInfo()

        If CustomerDs.Tables("Customer").Rows.Count = 0 Then Exit Sub

        Dim FF As New PrintLandscape
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        PrintItCmd.Enabled = False

        ' PrintReportName and PrintDt are assigned before Show is called, and the button is
        ' disabled only for the duration of this handler.
        PrintReportName = "Customerrpt.rpt"
        PrintDt = CustomerDs.Tables("Customer")
        FF.Show()

        Me.Cursor = System.Windows.Forms.Cursors.Default
        PrintItCmd.Enabled = True

    End Sub

    ''' <summary>
    ''' While an entry is open with an English "Done" caption, this guesses the tax state from the
    ''' third line of the billing address.
    ''' </summary>
    Private Sub BillingAddressRTxt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles BillingAddressRTxt.LostFocus
        Dim Ln1 As String, Ln2 As String, Ln3 As String, Ln4 As String, _
            Ln5 As String, CustObj As New CustomerInfo, StateName As String
        If AddCmd.Text = "Done" Or EditCmd.Text = "Done" Then
            If CheckNull(BillingAddressRTxt.Text) Then Exit Sub
            Ln1 = ""
            Ln2 = ""
            Ln3 = ""
            Ln4 = ""
            Ln5 = ""

            Dim TempStr As String = BillingAddressRTxt.Text, CharCnt As Integer
            Dim NewString As String = ""
            ' Line feeds are removed and carriage returns are used to split the text. Only the
            ' first five lines are used, each cut to 41 characters; with more than five lines,
            ' every Ln variable stays empty.
            For CharCnt = 1 To Len(Trim(TempStr))
                If Mid(TempStr, CharCnt, 1) <> Chr(10) Then NewString = NewString & Mid(TempStr, CharCnt, 1)
            Next

            Dim LinesAry() As String = NewString.Split(Chr(13))

            Dim MaxCntr As Integer = LinesAry.GetUpperBound(0)

            If MaxCntr = 0 Then Ln1 = Microsoft.VisualBasic.Left(LinesAry(0), 41)
            If MaxCntr = 1 Then
                Ln1 = Microsoft.VisualBasic.Left(LinesAry(0), 41)
                Ln2 = Microsoft.VisualBasic.Left(LinesAry(1), 41)
            End If
            If MaxCntr = 2 Then
                Ln1 = Microsoft.VisualBasic.Left(LinesAry(0), 41)
                Ln2 = Microsoft.VisualBasic.Left(LinesAry(1), 41)
                Ln3 = Microsoft.VisualBasic.Left(LinesAry(2), 41)
            End If
            If MaxCntr = 3 Then
                Ln1 = Microsoft.VisualBasic.Left(LinesAry(0), 41)
                Ln2 = Microsoft.VisualBasic.Left(LinesAry(1), 41)
                Ln3 = Microsoft.VisualBasic.Left(LinesAry(2), 41)
                Ln4 = Microsoft.VisualBasic.Left(LinesAry(3), 41)
            End If
            If MaxCntr = 4 Then
                Ln1 = Microsoft.VisualBasic.Left(LinesAry(0), 41)
                Ln2 = Microsoft.VisualBasic.Left(LinesAry(1), 41)
                Ln3 = Microsoft.VisualBasic.Left(LinesAry(2), 41)
                Ln4 = Microsoft.VisualBasic.Left(LinesAry(3), 41)
                Ln5 = Microsoft.VisualBasic.Left(LinesAry(4), 41)
            End If

            ' The state is looked up from the two characters after the first comma in the third
            ' line. For "Springfield, IL 62701" that gives " I"; if that yields a blank name, the
            ' text after the first space, "IL", is tried instead.
            Dim CharPos As Integer = InStr(Ln3, ",")
            Dim StateCode As String
            If CharPos > 0 Then
                Try
                    StateCode = Mid(Ln3, CharPos + 1, 2)
                Catch ex As Exception
                End Try
                StateName = CustObj.GetFullStateName(StateCode)

            End If

            If Len(Trim(StateName)) = 0 Then
                CharPos = InStr(Ln3, " ")
                If CharPos > 0 Then
                    Try
                        StateCode = Mid(Ln3, CharPos + 1, 2)
                    Catch ex As Exception

                    End Try
                    StateName = CustObj.GetFullStateName(StateCode)

                End If
            End If

            ' The combo receives whatever name the lookups produced.
            StateDropDn.Text = StateName
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the service choices for the carrier in ShipViaCmb and shows or hides the shipping
    ''' company field. The tests are separate Ifs on distinct texts, so at most one runs. A blank or
    ''' unlisted value changes nothing, leaving the previous list in place.
    ''' </summary>
    Public Sub LoadServiceCmb()

        If ShipViaCmb.Text = "Fedex" Then

            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Clear()
            ServiceCmb.Items.Add("")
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
        End If

        If Trim(ShipViaCmb.Text) = "UPS" Then
            ServiceCmb.Items.Clear()
            ServiceCmb.Items.Add("")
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
        End If

        ' Only the truck choice shows the shipping company field, and it keeps any text already
        ' typed there.
        If Trim(ShipViaCmb.Text) = "Truck" Then
            ShippingCompanyLbl.Visible = True
            ShippingCompanyTxt.Visible = True
            ServiceCmb.Items.Clear()
            ServiceCmb.Items.Add("")
            ServiceCmb.Items.Add("Overnight")
            ServiceCmb.Items.Add("Same Day")
            ServiceCmb.Items.Add("Pre Pay and Add")
            ServiceCmb.Items.Add("3 Day")
            ServiceCmb.Items.Add("3-5 Day")
            ServiceCmb.Items.Add("5-7 Day")
            ServiceCmb.Visible = True
        End If

        ' The pick-up and drop-off choices hide the service list and the company field but do not
        ' clear the company text.
        If Trim(ShipViaCmb.Text) = "Pick-up" Or Trim(ShipViaCmb.Text) = "Drop-off" Then
            ServiceCmb.Visible = False
            ServiceCmb.Items.Clear()
            ServiceCmb.Items.Add("")
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False

        End If

        If Trim(ShipViaCmb.Text) = "DHL" Then
            ServiceCmb.Items.Clear()
            ServiceCmb.Items.Add("")
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("Same Day")
            ServiceCmb.Items.Add("Next Day")
            ServiceCmb.Visible = True
        End If
        If Trim(ShipViaCmb.Text) = "Other" Then
            ServiceCmb.Items.Clear()
            ServiceCmb.Items.Add("")
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("First Class Post")
            ServiceCmb.Items.Add("Special Delivery")
            ServiceCmb.Items.Add("Recorded Delivery")
            ServiceCmb.Items.Add("Consolidated Air Freight")
            ServiceCmb.Items.Add("Sea Freight")
            ServiceCmb.Items.Add("Next Day")
            ServiceCmb.Items.Add("Before 12")
            ServiceCmb.Items.Add("Before 10")
            ServiceCmb.Items.Add("Before  9")
            ServiceCmb.Items.Add("Pre Pay and Add")
            ServiceCmb.Visible = True
        End If

        ' Will-call hides the service list and clears the company text.
        If Trim(ShipViaCmb.Text) = "WILL CALL" Then
            ServiceCmb.Items.Clear()
            ServiceCmb.Items.Add("")
            ServiceCmb.Visible = False
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
        End If
        ' The choices from here to the end of the method have no blank first item, so the service
        ' list offers only its single entry.
        If Trim(ShipViaCmb.Text) = "Best Way" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("Standard")
            ServiceCmb.Visible = True
        End If
        If Trim(ShipViaCmb.Text) = "Unishippers" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("Standard")
            ServiceCmb.Visible = True
        End If
        If Trim(ShipViaCmb.Text) = "Bax Global" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("Freight")
            ServiceCmb.Visible = True
        End If
        If Trim(ShipViaCmb.Text) = "Cntrl Transport" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("Freight")
            ServiceCmb.Visible = True
        End If
        If Trim(ShipViaCmb.Text) = "Roadway Express" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("Freight")
            ServiceCmb.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Changing the carrier rebuilds the service list, except while the form is loading.
    ''' </summary>
    Private Sub ShipViaCmb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShipViaCmb.SelectedIndexChanged
        If DefInstance.IsInitializing = True Then Exit Sub
        LoadServiceCmb()

    End Sub

    Private Sub CustomerFrm_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave

    End Sub
End Class
