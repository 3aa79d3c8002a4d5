' Adds a line to a quotation, validates the form's entries, and resets the form, all within the
' InvQuotationFrm form class. It also provides a shared default instance of the form that is
' created on demand. AddQuotationItem stores the line, adds sales tax when it is enabled, and
' writes the running quote total back to storage and to the screen. CheckForAllGoodData checks the
' fields in a fixed order, stops at the first failure, and shows the message in English or Spanish
' depending on LanguageFlag. ClearForm hides and blanks the controls. All three routines read the
' same form-wide settings, such as CancelFlag, IncludePOShippingInfo, UseSalesTaxFlag and
' WebShoppingCartFlag, so any change to those settings changes what each routine does.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports AllaTo.PRIDANIA

Partial Friend Class InvQuotationFrm
    Inherits System.Windows.Forms.Form
#Region "Upgrade Support "
	''' <summary>
	''' Returns one shared form instance and builds a new one when none exists or the old one has
	''' been disposed, so callers never get a closed form; the setter swaps in the given instance
	''' and leaves the previous one as it is.
	''' </summary>
	Public Shared Property DefInstance() As InvQuotationFrm
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				' m_InitializingDefInstance is True only while the constructor runs for the
				' default instance, and it is set back to False straight after.
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New InvQuotationFrm
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As InvQuotationFrm)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	''' <summary>
	''' Reads and writes the m_IsInitializing field; no other logic runs here.
	''' </summary>
	Public Property IsInitializing() As Boolean
		Get
			Return m_IsInitializing
		End Get
		Set(ByVal Value As Boolean)
			m_IsInitializing = Value
		End Set
	End Property
#End Region
	
    ''' <summary>
    ''' Stores the current line item from InfoAry and recalculates the quote total. The total shown
    ''' is the item total plus, when UseSalesTaxFlag is 1, the tax looked up for this PO number and
    ''' supplier.
    ''' </summary>
    Sub AddQuotationItem()
        Dim POKey As Integer
        Dim InvExists As Boolean
        Dim x As New QuotationInfo
        Dim SalesTaxAmount As Single
        Dim STobject As New SalesTaxInfo
        Dim OrdQty As Integer
        Dim TotalSoCost As Single
        ' LoadInfoAry runs before the cancel test, so InfoAry is refreshed from TmpBinLocation
        ' even when the add is then abandoned.
        LoadInfoAry(TmpBinLocation)
        Try
            ' With Option Strict Off, the label text is converted to Integer implicitly. Text such
            ' as "12" gives 12, while blank or non-numeric text throws, and the Catch falls back
            ' to a quantity of 1.
            OrdQty = PurchaseUnit_InventoryUnitLbl.Text
        Catch ex As Exception
            OrdQty = 1
        End Try
        If CancelFlag = True Then Exit Sub
        SalesTaxAmount = 0
        ' The stored total for the quote comes back from AddNewQuoteInfo, and the PO key and flags
        ' go along with the item data and the unit labels; the POKey passed to UpdateQuoteTotal
        ' below is whatever it holds after this call.
        TotalSoCost = x.AddNewQuoteInfo(InfoAry, OkToReceiveFlag, InvExists, POKey, PurchaseUnitsLbl.Text, InventoryUnitsLbl.Text, OrdQty)
        If UseSalesTaxFlag = 1 Then
            ' The tax is fetched for the whole quote, by PO number and supplier, not just for this
            ' line. It is then added on top of the item total, so a total of 100.00 with tax of
            ' 8.25 gives 108.25.
            SalesTaxAmount = STobject.GetTotalSalesTax(PoNumTxt.Text, SupplierNameCmb.Text)
            TotalSalesTaxLbl.Text = VB6.Format(SalesTaxAmount, "###########0.00")
            TotalSoCost = TotalSoCost + SalesTaxAmount
        End If
        ' The saved total includes any tax added above, and it is saved together with the quote
        ' footer text and the tax amount.
        x.UpdateQuoteTotal(PoNumTxt.Text, TotalSoCost, POKey, QuoteFooterRTxt.Text, SalesTaxAmount)
        TotalPoCostLbl.Text = VB6.Format(TotalSoCost, "##,###,##0.00")
    End Sub

    ''' <summary>
    ''' Returns True only when every check passes. Each failure shows a message, usually makes the
    ''' offending control editable and focuses it, and returns False at once, so only the first
    ''' problem found is reported.
    ''' </summary>
    Function CheckForAllGoodData() As Boolean
        Dim MsgAnswer As MsgBoxResult
        Dim InvExists As Boolean
        Dim DS As DataSet
        Dim VendorName As String
        Dim x As New VendorInfo
        Dim DateEntered As Date
        Dim Color As String
        Dim Style As String
        Dim Size As String
        ' When CancelFlag is set, the PO date check is skipped, and most later checks are also
        ' disabled by their CancelFlag = False conditions. The sell-price checks and the ship-date
        ' check have no such condition and still run.
        If CancelFlag = True Then GoTo SkipDateCheck
        ' A blank date jumps to DateError3, and so does text that cannot be converted to a Date on
        ' the next assignment, because the conversion error is routed there; On Error GoTo 0 then
        ' turns that routing off for the rest of the function.
        On Error GoTo DateError3
        If Len(Trim$(PoDateTxt.Text)) = 0 Then GoTo DateError3
        DateEntered = PoDateTxt.Text
        On Error GoTo 0
SkipDateCheck:
        If WebShoppingCartFlag = 1 Then
            ' Each cart attribute takes its trimmed text, and the value "NA" counts as no value.
            ' For example, Size "L" with an empty product root number is rejected, while Size "NA"
            ' with Color and Style blank passes.
            If Len(Trim(CartSizeTxt.Text)) > 0 Then Size = Trim(CartSizeTxt.Text)
            If Trim(CartSizeTxt.Text) = "NA" Then Size = ""
            If Len(Trim(CartColorTxt.Text)) > 0 Then Color = Trim(CartColorTxt.Text)
            If Trim(CartColorTxt.Text) = "NA" Then Color = ""
            If Len(Trim(CartStyleTxt.Text)) > 0 Then Style = Trim(CartStyleTxt.Text)
            If Trim(CartStyleTxt.Text) = "NA" Then Style = ""
            If (Len(Trim(Size)) > 0 Or Len(Trim(Color)) > 0 Or Len(Trim(Style)) > 0) And Len(Trim(ProductRootNum.Text)) = 0 And CancelFlag = False Then
                If LanguageFlag = 0 Then MsgAnswer = MsgBox("Please Enter a Product Root Number", MsgBoxStyle.Critical, "Information Needed")
                If LanguageFlag = 1 Then MsgAnswer = MsgBox("Por favor, introduzca un número de productos raíz", MsgBoxStyle.Critical, "Información requirió")
                ProductRootNum.ReadOnly = False : ProductRootNum.Focus()
                CheckForAllGoodData = False
                Exit Function
            End If
        End If ' 9/2/13
        If IncludeRetailSellPrice = 1 Then
            ' IsNumeric accepts text that can be read as a number, so "12.50" passes and blank or
            ' "abc" fails. Both prices must pass when IncludeRetailSellPrice is 1.
            If Not IsNumeric(SellPriceTxt.Text) Then
                If LanguageFlag = 0 Then MsgAnswer = MsgBox("Please Enter a Numeric Price ", MsgBoxStyle.Critical, "Information Needed")
                If LanguageFlag = 1 Then MsgAnswer = MsgBox("Por favor, introduzca un precio numérico", MsgBoxStyle.Critical, "Información requirió")
                SellPriceTxt.ReadOnly = False : SellPriceTxt.Focus()
                CheckForAllGoodData = False
                Exit Function
            End If
            If Not IsNumeric(MarkedUpSellPriceTxt.Text) Then
                If LanguageFlag = 0 Then MsgAnswer = MsgBox("Please Enter a Numeric Price ", MsgBoxStyle.Critical, "Information Needed")
                If LanguageFlag = 1 Then MsgAnswer = MsgBox("Por favor, introduzca un precio numérico", MsgBoxStyle.Critical, "Información requirió")
                MarkedUpSellPriceTxt.ReadOnly = False : MarkedUpSellPriceTxt.Focus()
                CheckForAllGoodData = False
                Exit Function
            End If
        End If
        ' 9/2/13
        If NonInvItemChk.CheckState = CheckState.Checked Then ReOrderQtyTxt.Text = "0"
        ' When AutoStockNum is not 2, the part number and stock number must be filled in, and the
        ' user is sent back to the empty control. The stock number box is made editable only when
        ' AutoStockNum is 0.
        If Len(Trim(ManfPartNumCmb.Text)) = 0 And CancelFlag = False And AutoStockNum <> 2 Then
            If LanguageFlag = 0 Then MsgAnswer = MsgBox("Please Select a Manf Part # ", MsgBoxStyle.Critical, "Information Needed")
            If LanguageFlag = 1 Then MsgAnswer = MsgBox("Por favor, Seleccione a  Número de Parte de Fabricante", MsgBoxStyle.Critical, "Información requirió")
            ManfPartNumCmb.DropDownStyle = ComboBoxStyle.DropDown
            ManfPartNumCmb.Enabled = True
            ManfPartNumCmb.Focus() : CheckForAllGoodData = False : Exit Function
        End If
        If Len(Trim(StockNumTxt.Text)) = 0 And CancelFlag = False And AutoStockNum <> 2 Then
            If LanguageFlag = 0 Then MsgAnswer = MsgBox("Please Select a Stock # ", MsgBoxStyle.Critical, "Information Needed")
            If LanguageFlag = 1 Then MsgAnswer = MsgBox("Por favor, Número del Inventario ", MsgBoxStyle.Critical, "Información requirió")
            If AutoStockNum = 0 Then StockNumTxt.ReadOnly = False
            StockNumTxt.Focus() : CheckForAllGoodData = False : Exit Function
        End If
        ' When AutoStockNum is 2, the same two fields are checked but only a message is shown;
        ' Exit Function returns the Boolean default of False because no result was assigned.
        If Len(Trim(ManfPartNumCmb.Text)) = 0 And CancelFlag = False And AutoStockNum = 2 Then
            If LanguageFlag = 0 Then MsgAnswer = MsgBox("Please Select a Manf Part # ", MsgBoxStyle.Critical, "Information Needed")
            If LanguageFlag = 1 Then MsgAnswer = MsgBox("Por favor, Seleccione a  Número de Parte de Fabricante", MsgBoxStyle.Critical, "Información requirió")
            Exit Function
        End If
        If Len(Trim(StockNumTxt.Text)) = 0 And CancelFlag = False And AutoStockNum = 2 Then MsgAnswer = MsgBox("Please Select a Stock # ", MsgBoxStyle.Critical, "Information Needed") : Exit Function
        If Len(Trim(PoNumTxt.Text)) = 0 And CancelFlag = False Then
            If LanguageFlag = 0 Then MsgAnswer = MsgBox("Please Select a Stock # ", MsgBoxStyle.Critical, "Information Needed")
            If LanguageFlag = 1 Then MsgAnswer = MsgBox("Por favor, Número del Inventario ", MsgBoxStyle.Critical, "Información requirió")
            PoNumTxt.ReadOnly = False
            PoNumTxt.Focus() : CheckForAllGoodData = False : Exit Function
        End If
        If Len(Trim(SupplierNameCmb.Text)) = 0 And CancelFlag = False Then
            If LanguageFlag = 0 Then MsgAnswer = MsgBox("Please Select a Supplier", MsgBoxStyle.Critical, "Information Needed")
            If LanguageFlag = 1 Then MsgAnswer = MsgBox("Por favor, seleccione un Vendedor ", MsgBoxStyle.Critical, "Información requirió")
            SupplierNameCmb.Enabled = True
            SupplierNameCmb.Focus() : CheckForAllGoodData = False : Exit Function
        End If
        ' The supplier name is looked up through VendorInfo, and the returned DataSet must contain
        ' a "Supplier" table. If no row matches, a warning is shown, but validation carries on to
        ' the next checks.
        If Len(Trim(SupplierNameCmb.Text)) > 0 And CancelFlag = False Then
            DS = x.GetSingleInfo(Trim(SupplierNameCmb.Text))
            If DS.Tables("Supplier").Rows.Count < 1 Then
                If LanguageFlag = 0 Then MsgAnswer = MsgBox("Supplier NOT FOUND Please ADD to Supplier Database ", MsgBoxStyle.Critical, SupplierNameCmb.Text)
                If LanguageFlag = 1 Then MsgAnswer = MsgBox("Proveedor no se encuentra, por favor agregue a la base de datos de proveedores", MsgBoxStyle.Critical, SupplierNameCmb.Text)
                InvExists = True
            End If
        End If
        If Len(Trim(BuyerCmb.Text)) = 0 And CancelFlag = False Then
            If LanguageFlag = 0 Then MsgAnswer = MsgBox("Please Select a Buyer", MsgBoxStyle.Critical, "Information Needed")
            If LanguageFlag = 1 Then MsgAnswer = MsgBox("Por favor, seleccione un comprador", MsgBoxStyle.Critical, "Información requirió")
            BuyerCmb.Enabled = True
            BuyerCmb.Focus()
            CheckForAllGoodData = False
            Exit Function
        End If
        ' The shipping, terms and payment checks apply only when IncludePOShippingInfo is 1.
        If IncludePOShippingInfo = 1 Then
            If Len(Trim(ShipViaCmb.Text)) = 0 And CancelFlag = False Then
                If LanguageFlag = 0 Then MsgAnswer = MsgBox("Please Select a Shipment Method", MsgBoxStyle.Critical, "Information Needed")
                If LanguageFlag = 1 Then MsgAnswer = MsgBox("Por favor, seleccione un método de envío", MsgBoxStyle.Critical, "Información requirió")
                ShipViaCmb.Enabled = True
                ShipViaCmb.Focus()
                CheckForAllGoodData = False
                Exit Function
            End If
            ' A shipment service is required unless the ship-via text is exactly "Pick-up" or
            ' "Drop-off".
            If Len(Trim(ServiceCmb.Text)) = 0 And CancelFlag = False And ShipViaCmb.Text <> "Pick-up" And ShipViaCmb.Text <> "Drop-off" Then
                If LanguageFlag = 0 Then MsgAnswer = MsgBox("Please Select a Shipment Service", MsgBoxStyle.Critical, "Information Needed")
                If LanguageFlag = 1 Then MsgAnswer = MsgBox("Por favor, seleccione un servicio de envío", MsgBoxStyle.Critical, "Información requirió")
                ServiceCmb.Enabled = True
                ServiceCmb.Focus()
                CheckForAllGoodData = False
                Exit Function
            End If
            ' A shipping address is required only for drop shipments.
            If DropShipChk.CheckState = CheckState.Checked And Len(Trim(ShipToRTxt.Text)) = 0 And CancelFlag = False Then
                If LanguageFlag = 0 Then MsgAnswer = MsgBox("Please Enter a Shipment Address", MsgBoxStyle.Critical, "Information Needed")
                If LanguageFlag = 1 Then MsgAnswer = MsgBox("Por favor, introduzca una dirección de envío", MsgBoxStyle.Critical, "Información requirió")
                ShipToRTxt.ReadOnly = False
                ShipToRTxt.Focus()
                CheckForAllGoodData = False
                Exit Function
            End If
            If Len(Trim(TermsCmb.Text)) = 0 And CancelFlag = False Then
                If LanguageFlag = 0 Then MsgAnswer = MsgBox("Please Select Terms", MsgBoxStyle.Critical, "Information Needed")
                If LanguageFlag = 1 Then MsgAnswer = MsgBox("Por favor, seleccione términos", MsgBoxStyle.Critical, "Información requirió")
                TermsCmb.Enabled = True
                TermsCmb.Focus()
                CheckForAllGoodData = False
                Exit Function
            End If
            If Len(Trim(FobPointCmb.Text)) = 0 And CancelFlag = False Then
                If LanguageFlag = 0 Then MsgAnswer = MsgBox("Please Select F.O.B.", MsgBoxStyle.Critical, "Information Needed")
                If LanguageFlag = 1 Then MsgAnswer = MsgBox("Por favor, seleccione F.O.B. Punto", MsgBoxStyle.Critical, "Información requirió")
                FobPointCmb.Enabled = True
                FobPointCmb.Focus()
                CheckForAllGoodData = False
                Exit Function
            End If
            ' The card number and expiry date are required only when the trimmed terms text is
            ' exactly "Credit Card", and the number is checked first.
            If Trim(TermsCmb.Text) = "Credit Card" And CancelFlag = False Then
                If Len(Trim(CreditCardNumTxt.Text)) = 0 Then
                    If LanguageFlag = 0 Then MsgAnswer = MsgBox("Please Enter a Credit Card #", MsgBoxStyle.Critical, "Information Needed")
                    If LanguageFlag = 1 Then MsgAnswer = MsgBox("Por favor, introduzca un número de tarjeta de crédito", MsgBoxStyle.Critical, "Información requirió")
                    CreditCardNumTxt.ReadOnly = False
                    CreditCardNumTxt.Focus()
                    CheckForAllGoodData = False
                    Exit Function
                End If
                If Len(Trim(CreditCardExpTxt.Text)) = 0 Then

                    If LanguageFlag = 0 Then MsgAnswer = MsgBox("Please Enter Credit Card Exp Date", MsgBoxStyle.Critical, "Information Needed")
                    If LanguageFlag = 1 Then MsgAnswer = MsgBox("Por favor, introduzca la tarjeta de crédito Fecha Exp", MsgBoxStyle.Critical, "Información requirió")
                    CreditCardExpTxt.ReadOnly = False

                    CreditCardExpTxt.Focus()
                    CheckForAllGoodData = False
                    Exit Function
                End If
            End If
            ' Shipping on account requires a shipping account number to be selected.
            If ShipOnAccountChk.CheckState = CheckState.Checked And CancelFlag = False Then
                If Len(Trim(ShippingAccountNumCmb.Text)) = 0 Then
                    If LanguageFlag = 0 Then MsgAnswer = MsgBox("Please Select a Shipping Account #", MsgBoxStyle.Critical, "Information Needed")
                    If LanguageFlag = 1 Then MsgAnswer = MsgBox("Por favor, seleccione un número de cuenta de envio", MsgBoxStyle.Critical, "Información requirió")
                    ShippingAccountNumCmb.Enabled = True
                    ShippingAccountNumCmb.Focus()
                    CheckForAllGoodData = False
                    Exit Function
                End If
            End If
        End If
        Dim DateE As Long
        ' The ship date is checked even when the shipping checks above were skipped. The
        ' comparison is made only when both fields are valid dates. A ship date one day before
        ' the PO date gives -1 and is rejected; the same day gives 0 and passes.
        If IsDate(PoDateTxt.Text) And IsDate(DateShipTxt.Text) Then DateE = DateDiff(VB.DateInterval.Day, CDate(PoDateTxt.Text), CDate(DateShipTxt.Text))
        ' DateE stays 0 when either date was not valid, so this check passes in that case.
        If DateE < 0 Then
            If LanguageFlag = 0 Then MsgAnswer = MsgBox("Can NOT Ship Before Purchase Date", MsgBoxStyle.Critical, "Ship Date Error")
            If LanguageFlag = 1 Then MsgAnswer = MsgBox("No se puede buque antes de la fecha de compra", MsgBoxStyle.Critical, "Error en la fecha de la protección de los buques")
            DateShipTxt.ReadOnly = False
            DateShipTxt.Focus()
            CheckForAllGoodData = False
            Exit Function
        End If
        ' The function reaches this point only after every active check has passed.
        CheckForAllGoodData = True
        Exit Function
' Both a blank PO date and an unconvertible PO date arrive here. The error routing is cleared, and
' the PO date box is made editable and focused for correction.
DateError3:
        If LanguageFlag = 0 Then MsgAnswer = MsgBox("Please Enter a Valid Date", MsgBoxStyle.Critical, "DATE TYPE ERROR")
        If LanguageFlag = 1 Then MsgAnswer = MsgBox("Por favor, introduzca una fecha válida", MsgBoxStyle.Critical, "FECHA tipo de error")
        On Error GoTo 0
        PoDateTxt.ReadOnly = False
        PoDateTxt.Focus()
        CheckForAllGoodData = False
        Exit Function
    End Function

    ''' <summary>
    ''' Returns the entry controls to their hidden, empty state and resets numeric fields to zero
    ''' text, ready for the next item. It ends by clearing NeedToClearFlag.
    ''' </summary>
    Sub ClearForm()
        UnitsFrame.Visible = False
        QuoteFooterRTxt.Visible = False
        PurchaseOrderFrame.Visible = False
        QuoteFooterFrame.Visible = False
        SearchAndSelectPartNumsCmd.Visible = False
        ' Which shipping controls are reset depends on whether IncludePOShippingInfo is 1 or 0,
        ' and a value other than 0 or 1 skips both branches. Only the 1 branch clears the cost
        ' code, and only the 0 branch also hides the related labels and check boxes.
        If IncludePOShippingInfo = 1 Then
            CheckNumTxt.Visible = False
            CheckNumTxt.Text = ""
            ShippingAccountNumCmb.Visible = False
            CostCodeCmb.Visible = False
            CostCodeCmb.Text = ""
            ShipOnAccountChk.CheckState = CheckState.Unchecked
            CreditCardNumTxt.Visible = False
            CreditCardNumTxt.Text = ""
            CreditCardExpTxt.Visible = False
            CreditCardExpTxt.Text = ""
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ShippingCompanyLbl.Visible = False
            ServiceCmb.Visible = False
            ShippingCompanyTxt.Visible = False
            DropShipChk.CheckState = CheckState.Unchecked
            ShipToRTxt.Visible = False
            ShipToLbl.Visible = False
            DateShipTxt.Visible = False
            LeadTimeTxt.Visible = False
            LeadTimeTxt.Text = "0"
            DateShipTxt.Text = ""
            TermsCmb.Visible = False
            ShipViaCmb.Visible = False
            FobPointCmb.Visible = False
            TrackingNumTxt.Visible = False
        End If
        If IncludePOShippingInfo = 0 Then
            CheckNumTxt.Visible = False
            CheckNumTxt.Text = ""
            ShippingAccountNumCmb.Visible = False

            ShipOnAccountChk.CheckState = CheckState.Unchecked
            CreditCardNumTxt.Visible = False
            CreditCardNumTxt.Text = ""
            CreditCardExpTxt.Visible = False
            CreditCardExpTxt.Text = ""
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ShippingCompanyLbl.Visible = False
            ServiceCmb.Visible = False
            ShippingCompanyTxt.Visible = False
            DropShipChk.CheckState = CheckState.Unchecked
            ShipToRTxt.Visible = False
            ShipToLbl.Visible = False
            DateShipTxt.Visible = False
            LeadTimeTxt.Visible = False
            LeadTimeTxt.Text = "0"
            DateShipTxt.Text = ""
            TermsCmb.Visible = False
            ShipViaCmb.Visible = False
            FobPointCmb.Visible = False
            TrackingNumTxt.Visible = False
            Label20.Visible = False
            TextLbl1.Visible = False
            ExpDateLbl.Visible = False
            Label21.Visible = False
            Label19.Visible = False
            ShippingCompanyLbl.Visible = False
            Label10.Visible = False
            Label11.Visible = False
            ShipOnAccountChk.Visible = False
            DropShipChk.Visible = False
            ShipToLbl.Visible = False
        End If
        CategoryCmb.Visible = False : CategoryCmb.Text = ""
        SubCategoryCmb.Visible = False : SubCategoryCmb.Text = ""

        UsageLocationTxt.Visible = False : UsageLocationTxt.Text = ""
        PoNumTxt.Visible = False : PoNumTxt.Text = ""
        PoNumLst.Visible = False : PoNumLst.Items.Clear()
        SupplierNameCmb.Visible = False
        CancelLbl.Visible = False
        PoDateTxt.Visible = False : PoDateTxt.Text = ""
        VendorInternalPartNumTxt.Visible = False : VendorInternalPartNumTxt.Text = ""
        StockNumTxt.Visible = False : StockNumTxt.Text = ""
        StockNumLst.Visible = False : StockNumLst.Items.Clear()
        ManfNameCmb.Visible = False : ManfNameCmb.Text = ""
        PartDescriptionTxt.Visible = False : PartDescriptionTxt.Text = ""
        ManfPartNumCmb.Visible = False : ManfPartNumCmb.Text = ""
        PartDateCodeTxt.Visible = False : RevNumTxt.Visible = False : PartDateCodeTxt.Text = "" '3/26/13
        WeightTxt.Visible = False : WeightTxt.Text = "0"
        BuyerCmb.Visible = False
        Picture1.Visible = False
        QtyTxt.Visible = False : QtyTxt.Text = "0"
        UnitCostTxt.Visible = False
        ' The zero placeholder matches UnitCostDecimalPlaces; with 3 it shows "0.000". Any value
        ' other than 2, 3 or 4 leaves the previous unit cost text in place.
        If UnitCostDecimalPlaces = 2 Then UnitCostTxt.Text = "0.00" '2/15/11
        If UnitCostDecimalPlaces = 3 Then UnitCostTxt.Text = "0.000" '2/15/11
        If UnitCostDecimalPlaces = 4 Then UnitCostTxt.Text = "0.0000" '2/15/11
        ShippingCostTxt.Visible = False : ShippingCostTxt.Text = "0.00"
        CommentsRTxt.Visible = False : CommentsRTxt.Text = ""
        UsageLocationTxt.Visible = False : UsageLocationTxt.Text = ""
        ReOrderQtyTxt.Visible = False : ReOrderQtyTxt.Text = "0"
        TotalCostTxt.Visible = False : TotalCostTxt.Text = "" ' 4/16/10
        TotalPoCostLbl.Visible = False : TotalPoCostLbl.Text = "0.00"
        If WebShoppingCartFlag = 1 Then CartFrame.Visible = False : CartFrame1.Visible = False '9/19/10
        If UseSalesTaxFlag = 1 Then TotalSalesTaxLbl.Visible = False : TaxableChk.Visible = False : TaxableChk.CheckState = CheckState.Unchecked ' 2/12/13
        SellPriceFrame.Visible = False
        SellPriceTxt.Visible = False
        MarkedUpSellPriceTxt.Visible = False

        NonInvItemChk.CheckState = CheckState.Unchecked
        NonInvItemChk.Visible = False
        ' Focus is moved to EnterTxt only when it is visible and editable, since focus cannot move
        ' to a hidden control.
        If EnterTxt.Visible = True And EnterTxt.ReadOnly = False Then EnterTxt.Focus() '2/25/11
        NeedToClearFlag = False
    End Sub

End Class
