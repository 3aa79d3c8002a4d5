' Validates the purchase-entry form before it is saved. CheckForAllGoodData runs its checks in a
' fixed order and stops at the first failure. On a failure it shows one critical message box in
' English (LanguageFlag 0) or Spanish (LanguageFlag 1), usually makes the offending control
' editable and focuses it, and returns False. Along the way it replaces a blank or non-numeric
' quantity, unit cost and total cost with zero strings, and it can compute the total. Only when
' every check passes does it rewrite the text fields one character at a time through
' CheckAndFixSQLChar1 or CheckAndFixSQLChar5, then return True. Form-level settings such as
' WebShoppingCartFlag, IncludeRetailSellPrice, AutoStockNum, UnitCostDecimalPlaces,
' IncludePOShippingInfo and CancelFlag decide which checks run.
Partial Friend Class InvPurchaseFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when execution reaches the end, so each call reports at most one problem,
    ''' except that the supplier lookup message does not stop the checks. Reordering the blocks
    ''' changes which field the user is sent to first. When CancelFlag is True, the required-field
    ''' checks that test it are skipped. The price checks and the ship-date check do not test
    ''' CancelFlag and still run.
    ''' </summary>
    Function CheckForAllGoodData() As Boolean

        Dim Msg As String
        Dim Response As MsgBoxResult
        Dim Response1 As MsgBoxResult
        Dim SqlVendorDs As DataSet
        ' Set only when the supplier name is not found in the vendor lookup below. That failure
        ' shows a message but does not end validation.
        Dim SupplierNumError As Boolean
        Dim TempNum As String = ""
        Dim TempColor As String = ""
        Dim TempStyle As String = ""
        Dim VendorClass As New VIC.VendorInfo
        ' Holds the parsed ship date. It is assigned only when the ship date box is not blank.
        Dim SavedObjDateTxt As Date

        SupplierNumError = False

        'Check for Size, Color, or Style Data

        If WebShoppingCartFlag = 1 Then

            ' For each cart attribute, the trimmed text is kept, but the literal "NA" counts as no
            ' value. For example, a size of " NA " trims to "NA" and leaves TempNum empty. The
            ' boxes themselves are not changed here.
            If Len(Trim(CartSizeTxt.Text)) > 0 Then
                TempNum = Trim(CartSizeTxt.Text)
            End If
            If Trim(CartSizeTxt.Text) = "NA" Then
                TempNum = ""
            End If

            If Len(Trim(CartColorTxt.Text)) > 0 Then
                TempColor = Trim(CartColorTxt.Text)
            End If
            If Trim(CartColorTxt.Text) = "NA" Then
                TempColor = ""
            End If

            If Len(Trim(CartStyleTxt.Text)) > 0 Then
                TempStyle = Trim(CartStyleTxt.Text)
            End If
            If Trim(CartStyleTxt.Text) = "NA" Then
                TempStyle = ""
            End If

            ' A product root number is required only when at least one attribute has a real value.
            ' For example, size "M", color "NA" and style blank with an empty root number stops
            ' here. Size, color and style all "NA" passes.
            If (Len(Trim(TempNum)) > 0 Or Len(Trim(TempColor)) > 0 Or Len(Trim(TempStyle)) > 0) And (Len(Trim(ProductRootNum.Text)) = 0 And CancelFlag = False) Then
                If LanguageFlag = 0 Then
                    Response = MsgBox("Please Enter a Product Root Number", MsgBoxStyle.Critical, "Information Needed")
                End If
                If LanguageFlag = 1 Then
                    Response = MsgBox("Por favor, introduzca un número de productos raíz", MsgBoxStyle.Critical, "Información requirió")
                End If
                ProductRootNum.ReadOnly = False
                ProductRootNum.Focus()
                CheckForAllGoodData = False
                Exit Function
            End If

        End If
        ' The two retail prices are checked only when the retail price option is on. Their error
        ' path switches to the first tab page (index 0) so the focused box is visible. IsNumeric
        ' is False for an empty string, so a blank price is rejected.
        If IncludeRetailSellPrice = 1 Then

            If IsNumeric(SellPriceTxt.Text) = False Then
                If LanguageFlag = 0 Then
                    Response = MsgBox("Please Enter a Numeric Price ", MsgBoxStyle.Critical, "Information Needed")
                End If
                If LanguageFlag = 1 Then
                    Response = MsgBox("Por favor, introduzca un precio numérico", MsgBoxStyle.Critical, "Información requirió")
                End If
                SellPriceTxt.ReadOnly = False
                TabControl1.SelectedTab = TabControl1.TabPages(0)
                SellPriceTxt.Focus()
                CheckForAllGoodData = False
                Exit Function
            End If

            If IsNumeric(MarkedUpSellPriceTxt.Text) = False Then
                If LanguageFlag = 0 Then
                    Response = MsgBox("Please Enter a Numeric Price ", MsgBoxStyle.Critical, "Information Needed")
                End If
                If LanguageFlag = 1 Then
                    Response = MsgBox("Por favor, introduzca un precio numérico", MsgBoxStyle.Critical, "Información requirió")
                End If
                MarkedUpSellPriceTxt.ReadOnly = False
                TabControl1.SelectedTab = TabControl1.TabPages(0)
                MarkedUpSellPriceTxt.Focus()
                CheckForAllGoodData = False
                Exit Function
            End If

        End If

        ' Price1 through Price6 are always checked, whatever CancelFlag or the other options say.
        ' Each error switches to the second tab page (index 1) before focusing the box.
        If IsNumeric(Price1Txt.Text) = False Then
            If LanguageFlag = 0 Then
                Response = MsgBox("Please Enter a Numeric Price ", MsgBoxStyle.Critical, "Information Needed")
            End If
            If LanguageFlag = 1 Then
                Response = MsgBox("Por favor, introduzca un precio numérico", MsgBoxStyle.Critical, "Información requirió")
            End If
            Price1Txt.ReadOnly = False
            TabControl1.SelectedTab = TabControl1.TabPages(1)
            Price1Txt.Focus()
            CheckForAllGoodData = False
            Exit Function
        End If
        If IsNumeric(Price2Txt.Text) = False Then
            If LanguageFlag = 0 Then
                Response = MsgBox("Please Enter a Numeric Price ", MsgBoxStyle.Critical, "Information Needed")
            End If
            If LanguageFlag = 1 Then
                Response = MsgBox("Por favor, introduzca un precio numérico", MsgBoxStyle.Critical, "Información requirió")
            End If
            Price2Txt.ReadOnly = False
            TabControl1.SelectedTab = TabControl1.TabPages(1)
            Price2Txt.Focus()
            CheckForAllGoodData = False
            Exit Function
        End If
        If IsNumeric(Price3Txt.Text) = False Then
            If LanguageFlag = 0 Then
                Response = MsgBox("Please Enter a Numeric Price ", MsgBoxStyle.Critical, "Information Needed")
            End If
            If LanguageFlag = 1 Then
                Response = MsgBox("Por favor, introduzca un precio numérico", MsgBoxStyle.Critical, "Información requirió")
            End If
            Price3Txt.ReadOnly = False
            TabControl1.SelectedTab = TabControl1.TabPages(1)
            Price3Txt.Focus()
            CheckForAllGoodData = False
            Exit Function
        End If
        If IsNumeric(Price4Txt.Text) = False Then
            If LanguageFlag = 0 Then
                Response = MsgBox("Please Enter a Numeric Price ", MsgBoxStyle.Critical, "Information Needed")
            End If
            If LanguageFlag = 1 Then
                Response = MsgBox("Por favor, introduzca un precio numérico", MsgBoxStyle.Critical, "Información requirió")
            End If
            Price4Txt.ReadOnly = False
            TabControl1.SelectedTab = TabControl1.TabPages(1)
            Price4Txt.Focus()
            CheckForAllGoodData = False
            Exit Function
        End If
        If IsNumeric(Price5Txt.Text) = False Then
            If LanguageFlag = 0 Then
                Response = MsgBox("Please Enter a Numeric Price ", MsgBoxStyle.Critical, "Information Needed")
            End If
            If LanguageFlag = 1 Then
                Response = MsgBox("Por favor, introduzca un precio numérico", MsgBoxStyle.Critical, "Información requirió")
            End If
            Price5Txt.ReadOnly = False
            TabControl1.SelectedTab = TabControl1.TabPages(1)
            Price5Txt.Focus()
            CheckForAllGoodData = False
            Exit Function
        End If

        If IsNumeric(Price6Txt.Text) = False Then
            If LanguageFlag = 0 Then
                Response = MsgBox("Please Enter a Numeric Price ", MsgBoxStyle.Critical, "Information Needed")
            End If
            If LanguageFlag = 1 Then
                Response = MsgBox("Por favor, introduzca un precio numérico", MsgBoxStyle.Critical, "Información requirió")
            End If
            Price6Txt.ReadOnly = False
            TabControl1.SelectedTab = TabControl1.TabPages(1)
            Price6Txt.Focus()
            CheckForAllGoodData = False
            Exit Function
        End If
        ' A checked non-inventory box forces the reorder quantity to "0". This happens before the
        ' remaining checks, so the change remains even if a later check fails.
        If NonInvItemChk.CheckState = CheckState.Checked Then
            ReOrderQtyTxt.Text = "0"
        End If

        ' The two manufacturer part checks differ by AutoStockNum. When it is not 2, the combo is
        ' switched to an editable DropDown style, enabled and focused. When it is 2, only the
        ' message is shown and the control is left as it is.
        If Len(Trim(ManfPartNumCmb.Text)) = 0 And CancelFlag = False And AutoStockNum <> 2 Then
            If LanguageFlag = 0 Then
                Response = MsgBox("Please Select a Manf Part # ", MsgBoxStyle.Critical, "Information Needed")
            End If
            If LanguageFlag = 1 Then
                Response = MsgBox("Por favor, Seleccione a  Número de Parte de Fabricante", MsgBoxStyle.Critical, "Información requirió")
            End If
            ManfPartNumCmb.DropDownStyle = ComboBoxStyle.DropDown
            ManfPartNumCmb.Enabled = True
            ManfPartNumCmb.Focus()
            CheckForAllGoodData = False
            Exit Function

        End If
        If Len(Trim(ManfPartNumCmb.Text)) = 0 And CancelFlag = False And AutoStockNum = 2 Then
            If LanguageFlag = 0 Then
                Response = MsgBox("Please Select a Manf Part # ", MsgBoxStyle.Critical, "Information Needed")
            End If
            If LanguageFlag = 1 Then
                Response = MsgBox("Por favor, Seleccione a  Número de Parte de Fabricante", MsgBoxStyle.Critical, "Información requirió")
            End If
            CheckForAllGoodData = False
            Exit Function

        End If

        ' With AutoStockNum 2, a missing stock number is caught here, before the quantity and cost
        ' defaults below are applied. In the other modes the same check runs later, after those
        ' defaults.
        If Len(Trim(StockNumTxt.Text)) = 0 And CancelFlag = False And AutoStockNum = 2 Then
            If LanguageFlag = 0 Then
                Response = MsgBox("Please Select a Stock # ", MsgBoxStyle.Critical, "Information Needed")
            End If
            If LanguageFlag = 1 Then
                Response = MsgBox("Por favor, Número del Inventario ", MsgBoxStyle.Critical, "Información requirió")
            End If
            CheckForAllGoodData = False
            Exit Function
        End If
        ' Quantity and costs are not rejected when non-numeric. They are replaced with zero
        ' strings so the conversions below have numbers to work on.
        If IsNumeric(QtyTxt.Text) = False Then
            QtyTxt.Text = "0"
        End If
        ' The zero string matches the configured unit-cost precision, for example "0.000" for 3
        ' places. A value of UnitCostDecimalPlaces other than 2, 3 or 4 leaves the text unchanged.
        If UnitCostDecimalPlaces = 2 Then
            If IsNumeric(UnitCostTxt.Text) = False Then
                UnitCostTxt.Text = "0.00"
            End If
        End If
        If UnitCostDecimalPlaces = 3 Then
            If IsNumeric(UnitCostTxt.Text) = False Then
                UnitCostTxt.Text = "0.000"
            End If
        End If
        If UnitCostDecimalPlaces = 4 Then
            If IsNumeric(UnitCostTxt.Text) = False Then
                UnitCostTxt.Text = "0.0000"
            End If
        End If
        ' A blank or non-numeric total becomes "0.00", which makes the total eligible to be
        ' computed on the next line.
        If IsNumeric(TotalCostTxt.Text) = False Then
            TotalCostTxt.Text = "0.00"
        End If
        ' The total is filled in only when it is zero and both quantity and unit cost are
        ' positive. An entered total is never overwritten. CInt rounds the quantity to a whole
        ' number. Example: quantity "4" and unit cost "1.125" give 4.5, formatted as "4.50". The
        ' format always shows at least one integer digit and two decimals.
        If CSng(TotalCostTxt.Text) = 0 And CInt(QtyTxt.Text) > 0 And CSng(UnitCostTxt.Text) > 0 Then  'do the math
            TotalCostTxt.Text = Format(CInt(QtyTxt.Text) * CSng(UnitCostTxt.Text), "##########0.00")
        End If

        ' Only AutoStockNum 0 reopens the stock number box for typing. Other values other than 2
        ' just move focus to it.
        If Len(Trim(StockNumTxt.Text)) = 0 And CancelFlag = False And AutoStockNum <> 2 Then
            If LanguageFlag = 0 Then
                Response = MsgBox("Please Select a Stock # ", MsgBoxStyle.Critical, "Information Needed")
            End If
            If LanguageFlag = 1 Then
                Response = MsgBox("Por favor, Número del Inventario ", MsgBoxStyle.Critical, "Información requirió")
            End If
            If AutoStockNum = 0 Then StockNumTxt.ReadOnly = False
            StockNumTxt.Focus()
            CheckForAllGoodData = False
            Exit Function
        End If

        If Len(Trim(PoNumTxt.Text)) = 0 And CancelFlag = False Then
            If LanguageFlag = 0 Then
                Response = MsgBox("Please Select a Purchase # ", MsgBoxStyle.Critical, "Information Needed")
            End If
            If LanguageFlag = 1 Then
                Response = MsgBox("Por favor, seleccione un número de compra ", MsgBoxStyle.Critical, "Información requirió")
            End If
            PoNumTxt.ReadOnly = False
            PoNumTxt.Focus()
            CheckForAllGoodData = False
            Exit Function
        End If

        ' The supplier is checked twice: first that a name was entered, then that the vendor
        ' lookup finds it.
        If Len(Trim(SupplierNameCmb.Text)) = 0 And CancelFlag = False Then
            If LanguageFlag = 0 Then
                Response = MsgBox("Please Select a Supplier", MsgBoxStyle.Critical, "Information Needed")
            End If
            If LanguageFlag = 1 Then
                Response = MsgBox("Por favor, seleccione un Vendedor ", MsgBoxStyle.Critical, "Información requirió")
            End If
            SupplierNameCmb.Enabled = True
            SupplierNameCmb.Focus()
            CheckForAllGoodData = False
            Exit Function
        End If
        ' The vendor lookup uses the trimmed supplier name and reads the "Supplier" table of the
        ' returned DataSet. An empty table shows a message titled with the supplier name and sets
        ' SupplierNumError. Validation then continues, and focus is not moved.
        If Len(Trim(SupplierNameCmb.Text)) > 0 And CancelFlag = False Then
            SqlVendorDs = VendorClass.GetSingleInfo(Trim(SupplierNameCmb.Text))
            If SqlVendorDs.Tables("Supplier").Rows.Count < 1 Then
                If LanguageFlag = 0 Then
                    Response = MsgBox("Supplier NOT FOUND Please ADD to Supplier Database ", MsgBoxStyle.Critical, SupplierNameCmb.Text)
                End If
                If LanguageFlag = 1 Then
                    Response = MsgBox("Proveedor no se encuentra, por favor agregue a la base de datos de proveedores", MsgBoxStyle.Critical, SupplierNameCmb.Text)
                End If
                SupplierNumError = True
            End If
        End If

        If Len(Trim(BuyerCmb.Text)) = 0 And CancelFlag = False Then
            If LanguageFlag = 0 Then
                Response = MsgBox("Please Select a Buyer", MsgBoxStyle.Critical, "Information Needed")
            End If
            If LanguageFlag = 1 Then
                Response = MsgBox("Por favor, seleccione un comprador", MsgBoxStyle.Critical, "Información requirió")
            End If
            BuyerCmb.Enabled = True
            BuyerCmb.Focus()
            CheckForAllGoodData = False
            Exit Function
        End If
        ' Shipment method, service, drop-ship address, terms, F.O.B., card details and shipping
        ' account are required only when the PO shipping option equals 1.
        If IncludePOShippingInfo = 1 Then
            If Len(Trim(ShipViaCmb.Text)) = 0 And CancelFlag = False Then
                If LanguageFlag = 0 Then
                    Response = MsgBox("Please Select a Shipment Method", MsgBoxStyle.Critical, "Information Needed")
                End If
                If LanguageFlag = 1 Then
                    Response = MsgBox("Por favor, seleccione un método de envío", MsgBoxStyle.Critical, "Información requirió")
                End If
                ShipViaCmb.Enabled = True
                ShipViaCmb.Focus()
                CheckForAllGoodData = False
                Exit Function
            End If
            ' A shipment service is not required when the method text is exactly "Pick-up" or
            ' "Drop-off". Any other method, including one typed in a different case, needs a
            ' service.
            If Len(Trim(ServiceCmb.Text)) = 0 And CancelFlag = False And ShipViaCmb.Text <> "Pick-up" _
               And ShipViaCmb.Text <> "Drop-off" Then
                If LanguageFlag = 0 Then
                    Response = MsgBox("Please Select a Shipment Service", MsgBoxStyle.Critical, "Information Needed")
                End If
                If LanguageFlag = 1 Then
                    Response = MsgBox("Por favor, seleccione un servicio de envío", MsgBoxStyle.Critical, "Información requirió")
                End If
                ServiceCmb.Enabled = True
                ServiceCmb.Focus()
                CheckForAllGoodData = False
                Exit Function
            End If

            ' A ship-to address is required only for drop shipments.
            If DropShipChk.CheckState = CheckState.Checked And Len(Trim(ShipToRTxt.Text)) = 0 And CancelFlag = False Then
                If LanguageFlag = 0 Then
                    Response = MsgBox("Please Enter a Shipment Address", MsgBoxStyle.Critical, "Information Needed")
                End If
                If LanguageFlag = 1 Then
                    Response = MsgBox("Por favor, introduzca una dirección de envío", MsgBoxStyle.Critical, "Información requirió")
                End If
                ShipToRTxt.ReadOnly = False
                ShipToRTxt.Focus()
                CheckForAllGoodData = False
                Exit Function
            End If


            If Len(Trim(TermsCmb.Text)) = 0 And CancelFlag = False Then
                If LanguageFlag = 0 Then
                    Response = MsgBox("Please Select Terms", MsgBoxStyle.Critical, "Information Needed")
                End If
                If LanguageFlag = 1 Then
                    Response = MsgBox("Por favor, seleccione términos", MsgBoxStyle.Critical, "Información requirió")
                End If
                TermsCmb.Enabled = True
                TermsCmb.Focus()
                CheckForAllGoodData = SupplierNumError
                Exit Function
            End If

            If Len(Trim(FobPointCmb.Text)) = 0 And CancelFlag = False Then
                If LanguageFlag = 0 Then
                    Response = MsgBox("Please Select F.O.B.", MsgBoxStyle.Critical, "Information Needed")
                End If
                If LanguageFlag = 1 Then
                    Response = MsgBox("Por favor, seleccione F.O.B. Punto", MsgBoxStyle.Critical, "Información requirió")
                End If
                FobPointCmb.Enabled = True
                FobPointCmb.Focus()
                CheckForAllGoodData = False
                Exit Function
            End If

            ' Card details are demanded only when the trimmed terms text is exactly "Credit Card".
            ' The card number is checked before the expiry date, so a form missing both reports
            ' the number first.
            If Trim(TermsCmb.Text) = "Credit Card" And CancelFlag = False Then
                If Len(Trim(CreditCardNumTxt.Text)) = 0 Then
                    If LanguageFlag = 0 Then
                        Response = MsgBox("Please Enter a Credit Card #", MsgBoxStyle.Critical, "Information Needed")
                    End If
                    If LanguageFlag = 1 Then
                        Response = MsgBox("Por favor, introduzca un número de tarjeta de crédito", MsgBoxStyle.Critical, "Información requirió")
                    End If
                    CreditCardNumTxt.ReadOnly = False
                    CreditCardNumTxt.Focus()
                    CheckForAllGoodData = False
                    Exit Function
                End If
                If Len(Trim(CreditCardExpTxt.Text)) = 0 Then
                    If LanguageFlag = 0 Then
                        Response = MsgBox("Please Enter Credit Card Exp Date", MsgBoxStyle.Critical, "Information Needed")
                    End If
                    If LanguageFlag = 1 Then
                        Response = MsgBox("Por favor, introduzca la tarjeta de crédito Fecha Exp", MsgBoxStyle.Critical, "Información requirió")
                    End If
                    CreditCardExpTxt.ReadOnly = False
                    CreditCardExpTxt.Focus()
                    CheckForAllGoodData = False
                    Exit Function
                End If
            End If

            ' A shipping account number is required only when shipping on account is checked.
            If ShipOnAccountChk.CheckState = CheckState.Checked And CancelFlag = False Then
                If Len(Trim(ShippingAccountNumCmb.Text)) = 0 Then
                    If LanguageFlag = 0 Then
                        Response = MsgBox("Please Select a Shipping Account #", MsgBoxStyle.Critical, "Information Needed")
                    End If
                    If LanguageFlag = 1 Then
                        Response = MsgBox("Por favor, seleccione un número de cuenta de envio", MsgBoxStyle.Critical, "Información requirió")
                    End If
                    ShippingAccountNumCmb.Enabled = True
                    ShippingAccountNumCmb.Focus()
                    CheckForAllGoodData = False
                    Exit Function
                End If
            End If
        End If

' The error handler is active only around the ship date conversion. Text that CDate cannot parse
' jumps to DateErrorHandler instead of raising an error.
On Error GoTo DateErrorHandler

        ' A blank ship date skips the conversion. The comparison below is guarded by the same
        ' blank test, so SavedObjDateTxt is never read unset.
        If Len(Trim(DateShipTxt.Text)) <> 0 Then SavedObjDateTxt = CDate(DateShipTxt.Text)
        ' Turning the handler off here keeps later runtime errors from being reported as a bad
        ' date.
        On Error GoTo 0
        ' This counts whole days from the purchase date to the ship date. A ship date one day
        ' before the purchase date gives -1 and is rejected. A same-day ship date gives 0 and
        ' passes. An empty ship date has no date to compare.
        If Len(Trim(DateShipTxt.Text)) <> 0 AndAlso DateDiff(DateInterval.Day, PoDateTxt.Value, SavedObjDateTxt) < 0 Then
            ' The date check re-opens the ship date box for editing, just as the parse-failure
            ' handler does.
            If LanguageFlag = 0 Then
                Response1 = MsgBox("Can NOT Ship Before Purchase Date", MsgBoxStyle.Critical, "Ship Date Error")
            End If
            If LanguageFlag = 1 Then
                Response1 = MsgBox("No se puede buque antes de la fecha de compra", MsgBoxStyle.Critical, "Error en la fecha de la protección de los buques")
            End If
            DateShipTxt.ReadOnly = False
            DateShipTxt.Focus()
            CheckForAllGoodData = False
            Exit Function
        End If

        Dim I As Integer
        Dim TempNum1 As String
        Dim FixNum1 As String

        If Len(Trim(PoNumTxt.Text)) > 0 Then
            TempNum1 = ""
            For I = 1 To Len(PoNumTxt.Text)
                FixNum1 = Mid(PoNumTxt.Text, I, 1)
                TempNum1 = TempNum1 & CheckAndFixSQLChar1(FixNum1)
            Next I
            PoNumTxt.Text = TempNum1
        End If
        If Len(Trim(VendorInternalPartNumTxt.Text)) > 0 Then
            TempNum1 = ""
            For I = 1 To Len(VendorInternalPartNumTxt.Text)
                FixNum1 = Mid(VendorInternalPartNumTxt.Text, I, 1)
                TempNum1 = TempNum1 & CheckAndFixSQLChar1(FixNum1)
            Next I
            VendorInternalPartNumTxt.Text = TempNum1
        End If
        If Len(Trim(ManfPartNumCmb.Text)) > 0 Then
            TempNum1 = ""
            For I = 1 To Len(ManfPartNumCmb.Text)
                FixNum1 = Mid(ManfPartNumCmb.Text, I, 1)
                TempNum1 = TempNum1 & CheckAndFixSQLChar1(FixNum1)
            Next I
            ManfPartNumCmb.Text = TempNum1
        End If
        ' The stock number goes through CheckAndFixSQLChar5 rather than CheckAndFixSQLChar1, so it
        ' can be rewritten differently from the other fields.
        If Len(Trim(StockNumTxt.Text)) > 0 Then
            TempNum1 = ""
            For I = 1 To Len(StockNumTxt.Text)
                FixNum1 = Mid(StockNumTxt.Text, I, 1)
                TempNum1 = TempNum1 & CheckAndFixSQLChar5(FixNum1)
            Next I
            StockNumTxt.Text = TempNum1
        End If
        If Len(Trim(ManfNameCmb.Text)) > 0 Then
            TempNum1 = ""
            For I = 1 To Len(ManfNameCmb.Text)
                FixNum1 = Mid(ManfNameCmb.Text, I, 1)
                TempNum1 = TempNum1 & CheckAndFixSQLChar1(FixNum1)
            Next I
            ManfNameCmb.Text = TempNum1
        End If
        If Len(Trim(PartDescriptionTxt.Text)) > 0 Then
            TempNum1 = ""
            For I = 1 To Len(PartDescriptionTxt.Text)
                FixNum1 = Mid(PartDescriptionTxt.Text, I, 1)
                TempNum1 = TempNum1 & CheckAndFixSQLChar1(FixNum1)
            Next I
            PartDescriptionTxt.Text = TempNum1
        End If
        If Len(Trim(PartDateCodeTxt.Text)) > 0 Then
            TempNum1 = ""
            For I = 1 To Len(PartDateCodeTxt.Text)
                FixNum1 = Mid(PartDateCodeTxt.Text, I, 1)
                TempNum1 = TempNum1 & CheckAndFixSQLChar1(FixNum1)
            Next I
            PartDateCodeTxt.Text = TempNum1
        End If
        If Len(Trim(CycleCountCodeTxt.Text)) > 0 Then
            TempNum1 = ""
            For I = 1 To Len(CycleCountCodeTxt.Text)
                FixNum1 = Mid(CycleCountCodeTxt.Text, I, 1)
                TempNum1 = TempNum1 & CheckAndFixSQLChar1(FixNum1)
            Next I
            CycleCountCodeTxt.Text = TempNum1
        End If
        If Len(Trim(UsageLocationTxt.Text)) > 0 Then
            TempNum1 = ""
            For I = 1 To Len(UsageLocationTxt.Text)
                FixNum1 = Mid(UsageLocationTxt.Text, I, 1)
                TempNum1 = TempNum1 & CheckAndFixSQLChar1(FixNum1)
            Next I
            UsageLocationTxt.Text = TempNum1
        End If
        If Len(Trim(ProductRootNum.Text)) > 0 Then
            TempNum1 = ""
            For I = 1 To Len(ProductRootNum.Text)
                FixNum1 = Mid(ProductRootNum.Text, I, 1)
                TempNum1 = TempNum1 & CheckAndFixSQLChar1(FixNum1)
            Next I
            ProductRootNum.Text = TempNum1
        End If
        ' The cart fields are rewritten whether or not the web shopping cart option is on. A
        ' literal "NA" stays in the box, because the earlier "NA" handling only affected the
        ' temporary values.
        If Len(Trim(CartSizeTxt.Text)) > 0 Then
            TempNum1 = ""
            For I = 1 To Len(CartSizeTxt.Text)
                FixNum1 = Mid(CartSizeTxt.Text, I, 1)
                TempNum1 = TempNum1 & CheckAndFixSQLChar1(FixNum1)
            Next I
            CartSizeTxt.Text = TempNum1
        End If
        If Len(Trim(CartColorTxt.Text)) > 0 Then
            TempNum1 = ""
            For I = 1 To Len(CartColorTxt.Text)
                FixNum1 = Mid(CartColorTxt.Text, I, 1)
                TempNum1 = TempNum1 & CheckAndFixSQLChar1(FixNum1)
            Next I
            CartColorTxt.Text = TempNum1
        End If
        If Len(Trim(CartStyleTxt.Text)) > 0 Then
            TempNum1 = ""
            For I = 1 To Len(CartStyleTxt.Text)
                FixNum1 = Mid(CartStyleTxt.Text, I, 1)
                TempNum1 = TempNum1 & CheckAndFixSQLChar1(FixNum1)
            Next I
            CartStyleTxt.Text = TempNum1
        End If
        If Len(Trim(ExtenedDescriptiontTxt.Text)) > 0 Then
            TempNum1 = ""
            For I = 1 To Len(ExtenedDescriptiontTxt.Text)
                FixNum1 = Mid(ExtenedDescriptiontTxt.Text, I, 1)
                TempNum1 = TempNum1 & CheckAndFixSQLChar1(FixNum1)
            Next I
            ExtenedDescriptiontTxt.Text = TempNum1
        End If


        ' This line is reached only after all the checks above have passed, so True is returned
        ' only with the fields already rewritten.
        CheckForAllGoodData = True
        Exit Function

' Reached only from a failed CDate on the ship date. It reports a date format problem, which is
' different from the earlier check for a ship date before the purchase date.
DateErrorHandler:
        If LanguageFlag = 0 Then
            Response1 = MsgBox("Please Enter a Valid Date", MsgBoxStyle.Critical, "DATE TYPE ERROR")
        End If
        If LanguageFlag = 1 Then
            Response1 = MsgBox("Por favor, introduzca una fecha válida", MsgBoxStyle.Critical, "FECHA tipo de error")
        End If
        ' Disables the handler before the method returns False, and the ship date box is reopened
        ' for correction.
        On Error GoTo 0
        DateShipTxt.ReadOnly = False
        DateShipTxt.Focus()
        CheckForAllGoodData = False
        Exit Function

    End Function

End Class
