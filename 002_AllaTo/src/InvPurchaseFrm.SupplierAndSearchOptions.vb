' Fills and checks purchase-order fields on this form when the supplier, the search mode or the
' lead time changes. When the supplier changes in new mode, shipping defaults are copied from the
' supplier's record without asking. In edit mode they are copied only after a Yes, and the
' second-source unit cost for the current stock number can then replace the line's cost. Each
' search option resets the form and sets the command buttons from the user's rights, wrapping the
' reset in DoNotExecFlag. Leaving the lead-time box recomputes the ship date from the PO date.
' Option Strict Off is what lets the handlers read eventSender.Checked and compare DataRow values
' late-bound.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class InvPurchaseFrm
	Inherits System.Windows.Forms.Form


    Private Sub SupplierNameCmb_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SupplierNameCmb.SelectedIndexChanged
        Dim SupplierNameDs As DataSet
        Dim Reply As MsgBoxResult
        Dim VendorObj As New VIC.VendorInfo
        Dim SecondSourceObj As New VIC.SecondSourceInfo

        ' A SelectedIndex of -1 means no supplier is selected, so there is nothing to look up.
        If SupplierNameCmb.SelectedIndex = -1 Then Exit Sub

        ' The button caption reads Done in English or Completo in Spanish while a new PO is being
        ' entered, so either caption counts as new mode.
        If NewCmd.Text = "Done" Or NewCmd.Text = "Completo" Then
            If GlobalS.IncludePOShippingInfo = 1 Then
                ' ClearShippingTerms runs before the lookup, so a field whose column is null ends
                ' up holding whatever ClearShippingTerms leaves in it rather than the previous
                ' supplier's value.
                ClearShippingTerms()
                SupplierNameDs = VendorObj.GetSingleInfo(SupplierNameCmb.Text)
                ' Exit Sub leaves the whole handler, so when no supplier row is found the
                ' edit-mode block below is skipped as well.
                If SupplierNameDs.Tables("Supplier").Rows.Count = 0 Then Exit Sub
                ' Each column sits in its own empty Try, so a missing column or a failed
                ' conversion skips only that one field and the rest are still filled.
                Try
                    If GlobalS.CheckNull(SupplierNameDs.Tables("Supplier").Rows(0)("Terms")) = False Then
                        TermsCmb.Text = SupplierNameDs.Tables("Supplier").Rows(0)("Terms")
                    End If
                Catch ex As Exception
                End Try
                Try
                    If GlobalS.CheckNull(SupplierNameDs.Tables("Supplier").Rows(0)("FobPoint")) = False Then
                        FobPointCmb.Text = SupplierNameDs.Tables("Supplier").Rows(0)("FobPoint")
                    End If
                Catch ex As Exception
                End Try
                Try
                    If GlobalS.CheckNull(SupplierNameDs.Tables("Supplier").Rows(0)("ShipVia")) = False Then
                        ShipViaCmb.Text = SupplierNameDs.Tables("Supplier").Rows(0)("ShipVia")
                    End If
                Catch ex As Exception
                End Try
                ' The service list is loaded before the saved Service value is assigned, so the
                ' text lands in a freshly loaded list.
                LoadServiceCmb()
                Try
                    If GlobalS.CheckNull(SupplierNameDs.Tables("Supplier").Rows(0)("Service")) = False Then
                        ServiceCmb.Text = SupplierNameDs.Tables("Supplier").Rows(0)("Service")
                    End If
                Catch ex As Exception
                End Try
                ' The service box is only ever made visible here, never hidden, so a box shown for
                ' an earlier supplier stays visible.
                If Len(Trim(ServiceCmb.Text)) > 0 Then
                    ServiceCmb.Visible = True
                End If
                Try
                    If GlobalS.CheckNull(SupplierNameDs.Tables("Supplier").Rows(0)("ShippingCompany")) = False Then
                        ShippingCompanyTxt.Text = SupplierNameDs.Tables("Supplier").Rows(0)("ShippingCompany")
                    End If
                Catch ex As Exception
                End Try
                ' The company box and its label appear only when a company name ended up in the
                ' text box.
                If Len(Trim(ShippingCompanyTxt.Text)) > 0 Then
                    ShippingCompanyTxt.Visible = True
                    ShippingCompanyLbl.Visible = True
                End If
            End If
        End If

        ' In edit mode the defaults are applied only after the user agrees; Reply keeps its
        ' default value when LanguageFlag is neither 0 nor 1, so in that case no prompt appears
        ' and nothing is applied.
        If EditCmd.Text = "Done" Or EditCmd.Text = "Completo" Then
            If GlobalS.IncludePOShippingInfo = 1 Then
                If GlobalS.LanguageFlag = 0 Then
                    Reply = MsgBox("Do you want to Apply the Shipping Terms for This Supplier ?", MsgBoxStyle.YesNo, "Use " & SupplierNameCmb.Text & " Default Shipping Information")
                End If
                If GlobalS.LanguageFlag = 1 Then
                    Reply = MsgBox("¿Quieres Aplicar la Envios Condiciones para este proveedor?", MsgBoxStyle.YesNo, "Utilice " & SupplierNameCmb.Text & " Default Envío Información")
                End If
                If Reply = MsgBoxResult.Yes Then
                    ClearShippingTerms()
                    ' These steps repeat the new-mode branch field for field, with the same
                    ' per-column Try blocks.
                    SupplierNameDs = VendorObj.GetSingleInfo(SupplierNameCmb.Text)
                    If SupplierNameDs.Tables("Supplier").Rows.Count = 0 Then Exit Sub
                    Try
                        If GlobalS.CheckNull(SupplierNameDs.Tables("Supplier").Rows(0)("Terms")) = False Then
                            TermsCmb.Text = SupplierNameDs.Tables("Supplier").Rows(0)("Terms")
                        End If
                    Catch ex As Exception
                    End Try
                    Try
                        If GlobalS.CheckNull(SupplierNameDs.Tables("Supplier").Rows(0)("FobPoint")) = False Then
                            FobPointCmb.Text = SupplierNameDs.Tables("Supplier").Rows(0)("FobPoint")
                        End If
                    Catch ex As Exception
                    End Try
                    Try
                        If GlobalS.CheckNull(SupplierNameDs.Tables("Supplier").Rows(0)("ShipVia")) = False Then
                            ShipViaCmb.Text = SupplierNameDs.Tables("Supplier").Rows(0)("ShipVia")
                        End If
                    Catch ex As Exception
                    End Try
                    LoadServiceCmb()
                    Try
                        If GlobalS.CheckNull(SupplierNameDs.Tables("Supplier").Rows(0)("Service")) = False Then
                            ServiceCmb.Text = SupplierNameDs.Tables("Supplier").Rows(0)("Service")
                        End If
                    Catch ex As Exception
                    End Try
                    If Len(Trim(ServiceCmb.Text)) > 0 Then
                        ServiceCmb.Visible = True
                    End If
                    Try
                        If GlobalS.CheckNull(SupplierNameDs.Tables("Supplier").Rows(0)("ShippingCompany")) = False Then
                            ShippingCompanyTxt.Text = SupplierNameDs.Tables("Supplier").Rows(0)("ShippingCompany")
                        End If
                    Catch ex As Exception
                    End Try
                    If Len(Trim(ShippingCompanyTxt.Text)) > 0 Then
                        ShippingCompanyTxt.Visible = True
                        ShippingCompanyLbl.Visible = True
                    End If
                End If
            End If
            ' The second-source check runs in every edit-mode supplier change, whatever the
            ' shipping answer was and whether shipping info is enabled.
            SupplierNameDs = SecondSourceObj.GetSingleSourceStockNum_SupplierName(StockNumTxt.Text, SupplierNameCmb.Text)
            If SupplierNameDs.Tables("SecondSource").Rows.Count > 0 Then
                ' The comparison uses CSng of the text box when UnitCostTxt holds a number; the
                ' prompt shows when the stored cost differs or the box holds no number.
                If IsNumeric(UnitCostTxt.Text) = False OrElse SupplierNameDs.Tables("SecondSource").Rows(0)("UnitCost") <> CSng(UnitCostTxt.Text) Then
                    ' For example, a box holding 12.5 and a stored cost of 12.5 give no prompt,
                    ' while a stored cost of 13 prompts with "13.0000".
                    If GlobalS.LanguageFlag = 0 Then
                        Reply = MsgBox("Current Unit Cost = " & UnitCostTxt.Text & Chr(13) & "2nd Source Unit Cost = " & Format(SupplierNameDs.Tables("SecondSource").Rows(0)("UnitCost"), "######0.0000"), MsgBoxStyle.YesNo, "Do you want to Change the Unit Cost to What was found in the 2nd Source")
                    End If
                    If GlobalS.LanguageFlag = 1 Then
                        Reply = MsgBox("actual Costo Unitario = " & UnitCostTxt.Text & Chr(13) & "2 ª Fuente Costo Unitario = " & Format(SupplierNameDs.Tables("SecondSource").Rows(0)("UnitCost"), "######0.0000"), MsgBoxStyle.YesNo, "¿Desea Cambiar el Costo Unitario de ¿Qué se encontró en la 2 ª Fuente")
                    End If
                    If Reply = MsgBoxResult.Yes Then
                        ' The cost is rounded to the configured number of places, so 12.34567
                        ' becomes "12.35" with 2 places; any setting other than 2, 3 or 4 leaves
                        ' the cost text unchanged, though the part number below is still replaced.
                        If GlobalS.UnitCostDecimalPlaces = 2 Then
                            UnitCostTxt.Text = Format(SupplierNameDs.Tables("SecondSource").Rows(0)("UnitCost"), "######0.00")
                        End If
                        If GlobalS.UnitCostDecimalPlaces = 3 Then
                            UnitCostTxt.Text = Format(SupplierNameDs.Tables("SecondSource").Rows(0)("UnitCost"), "######0.000")
                        End If
                        If GlobalS.UnitCostDecimalPlaces = 4 Then
                            UnitCostTxt.Text = Format(SupplierNameDs.Tables("SecondSource").Rows(0)("UnitCost"), "######0.0000")
                        End If
                        ' A null part number clears the box, so no part number from the previous
                        ' supplier is left behind.
                        If GlobalS.CheckNull(SupplierNameDs.Tables("SecondSource").Rows(0)("VendorInternalPartNum")) = False Then
                            VendorInternalPartNumTxt.Text = Trim(SupplierNameDs.Tables("SecondSource").Rows(0)("VendorInternalPartNum"))
                        Else
                            VendorInternalPartNumTxt.Text = ""
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' One handler serves eight search options; each change raises it for the option being
    ''' unchecked as well, and only the newly checked option does the work.
    ''' </summary>
    Private Sub SupplierNameOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SupplierNameOpt.CheckedChanged, PoNumOpt.CheckedChanged, StockNumOpt.CheckedChanged, ManfNumOpt.CheckedChanged, ManfNameOpt.CheckedChanged, PartNameOpt.CheckedChanged, BuyerOpt.CheckedChanged, SupplierPartNumOpt.CheckedChanged
        ' This skips the change events raised while the form is still being built.
        If DefInstance.IsInitializing Then Exit Sub

        If CBool(eventSender.Checked) Then

            ' DoNotExecFlag stays True for the whole reset and goes back to False only after focus
            ' is set.
            DoNotExecFlag = True

            ' The form is cleared only when NeedToClearFlag says it holds data from an earlier
            ' search.
            If NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            SearchLst.Visible = False
            EnterTxt.Visible = True
            ' The SP password turns on every button; any other user gets each button from the
            ' first row of the Passwords table, which must exist and hold Boolean-convertible
            ' values.
            Select Case UCase(GlobalPassword)
                Case SP
                    NewCmd.Enabled = True
                    EditCmd.Enabled = True
                    AddCmd.Enabled = True
                    DelCmd.Enabled = True
                    ReceiveCmd.Enabled = True
                    ReturnToVendorCmd.Enabled = True
                    Add2ndSourceCmd.Enabled = True
                    AddEditInvoiceNumCmd.Enabled = True
                    DeletePurchaseOrderCmd.Enabled = True
                    EmailPoCmd.Enabled = True
                Case Else
                    NewCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("PurchaseNew")
                    Add2ndSourceCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("PurchaseNew") 'NEW and Add2ndSourceCmd share the same right.
                    AddCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("PurchaseAddLineItem")
                    EditCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("PurchaseEditLineItem")
                    DelCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("PurchaseDeleteLineItem")
                    ReceiveCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("PurchaseReceiveLineItem")
                    ReturnToVendorCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("PurchaseReceiveLineItem") 'Asume Receiving and Returning share the same right.
                    AddEditInvoiceNumCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("PurchaseCancelPo")
                    DeletePurchaseOrderCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("PurchaseDeleteLineItem")
                    EmailPoCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("BOEmailPurchase")
            End Select
            ' Bug 848  Made sure the correct command butons are disabled on all 3 purchase methods.
            ' P.O. # and Stock # are also set when a P.O. is shown (GetAndDispPONumScreen,
            ' GetAndDispStockNumScreen); its buttons stay as the rights set them.
            If eventSender IsNot PoNumOpt And eventSender IsNot StockNumOpt Then
                ' Supplier name, manufacturer, part name, buyer and supplier part number searches
                ' never leave add, edit or delete enabled, whatever the user's rights.
                AddCmd.Enabled = False
                EditCmd.Enabled = False
                DelCmd.Enabled = False
            End If
            '*** BUG 876 Fix
            Picture1.Visible = False
            ' The entry box is emptied again and takes focus, so the user can type the new search
            ' key at once.
            EnterTxt.Text = ""
            EnterTxt.Focus()
            DoNotExecFlag = False
            '*** BUG 876 Cont.
        End If

    End Sub
    ''' <summary>
    ''' This handler does the same reset for the open-PO supplier search, but the add, edit and
    ''' delete line-item buttons are always turned off afterwards.
    ''' </summary>
    Private Sub SupplierNameOpenPoOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SupplierNameOpenPoOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub

        If CBool(eventSender.Checked) Then

            DoNotExecFlag = True ' *** BUG 876 FIX

            ' As above, the clear happens only when earlier results are on the form.
            If (NeedToClearFlag = True) Then ' *** BUG 876 FIX
                ClearForm()
                EnterTxt.Text = ""
            End If ' *** BUG 876 Cont.
            NameLbl.Text = ""
            SearchLst.Visible = False
            EnterTxt.Visible = True
            ' The rights mapping matches the search-option handler, including the rights that
            ' pairs of buttons share.
            Select Case UCase(GlobalPassword)
                Case SP
                    NewCmd.Enabled = True
                    EditCmd.Enabled = True
                    AddCmd.Enabled = True
                    DelCmd.Enabled = True
                    ReceiveCmd.Enabled = True
                    ReturnToVendorCmd.Enabled = True
                    Add2ndSourceCmd.Enabled = True
                    AddEditInvoiceNumCmd.Enabled = True
                    DeletePurchaseOrderCmd.Enabled = True
                    EmailPoCmd.Enabled = True
                Case Else
                    NewCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("PurchaseNew")
                    Add2ndSourceCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("PurchaseNew") 'NEW and Add2ndSourceCmd share the same right.
                    AddCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("PurchaseAddLineItem")
                    EditCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("PurchaseEditLineItem")
                    DelCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("PurchaseDeleteLineItem")
                    ReceiveCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("PurchaseReceiveLineItem")
                    ReturnToVendorCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("PurchaseReceiveLineItem") 'Asume Receiving and Returning share the same right.
                    AddEditInvoiceNumCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("PurchaseCancelPo")
                    DeletePurchaseOrderCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("PurchaseDeleteLineItem")
                    EmailPoCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("BOEmailPurchase")
            End Select
            ' Bug 848  Made sure the correct command butons are disabled on all 3 purchase methods.
            AddCmd.Enabled = False
            EditCmd.Enabled = False
            DelCmd.Enabled = False
            '*** BUG 876 Fix
            Picture1.Visible = False
            ' Clearing here also empties any text left after the reset, before focus returns to
            ' the entry box.
            EnterTxt.Text = ""
            EnterTxt.Focus()
            DoNotExecFlag = False
            '*** BUG 876 Cont.
        End If

    End Sub
    ''' <summary>
    ''' The ship date is derived as the PO date plus the lead time counted in weeks.
    ''' </summary>
    Private Sub LeadTimeTxt_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LeadTimeTxt.LostFocus
        Dim Reply As MsgBoxResult
        Dim dDate As Date

        ' Reading PoDateTxt.Value inside Try detects an unusable purchase date; on failure the
        ' user sees a message in the current language, focus goes back to the date box, and the
        ' ship date is left unchanged.
        Try
            Dim PoDate As Date = PoDateTxt.Value
        Catch ex As Exception
            If GlobalS.LanguageFlag = 0 Then
                Reply = MsgBox("Please Enter a Valid Purchase Date (" & GlobalS.ComputerDateFormat & ")", MsgBoxStyle.Critical, "Incorrect Data Format")
            End If
            If GlobalS.LanguageFlag = 1 Then
                Reply = MsgBox("Por favor, introduzca una fecha válida de compra (" & GlobalS.ComputerDateFormat & ")", MsgBoxStyle.Critical, "Incorrecto formato de datos")
            End If
            PoDateTxt.Focus()
            Exit Sub
        End Try

        ' A lead time that is not numeric is reset to 0, so the ship date then equals the PO date.
        If IsNumeric(LeadTimeTxt.Text) = False Then LeadTimeTxt.Text = 0

        ' The WeekOfYear interval adds whole weeks; for example, a PO date of March 1 with a lead
        ' time of 3 gives March 22.
        dDate = DateAdd(DateInterval.WeekOfYear, CSng(LeadTimeTxt.Text), PoDateTxt.Value)
        ' The ship date text uses the same date format that the invalid-date message shows to the
        ' user.
        DateShipTxt.Text = Format(dDate, GlobalS.ComputerDateFormat)
    End Sub

End Class
