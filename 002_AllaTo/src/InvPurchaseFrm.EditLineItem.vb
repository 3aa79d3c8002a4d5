' Handles the Edit Line Item button on the purchase-order form, which toggles between an edit
' session and saving it. The first click snapshots the header and line values into the shared Tmp*
' fields, unlocks the text boxes and disables the other commands. The second click validates the
' data and resolves changes to the serialized flag. It then writes the line item and its inventory
' record, re-derives the percentage-based price tiers, and compares the snapshot with the current
' values to decide whether every line of the PO needs the header change. It finishes by
' recalculating the PO total when costs or tax changed and restoring button rights.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class InvPurchaseFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The button caption holds the session state: "Edit Line Item"/"Editar Linea" means no edit is
    ''' open, and "Done"/"Completo" means one is. Each click reads the caption to choose a branch
    ''' and then flips it, so the caption text must match these literals exactly in both languages.
    ''' </summary>
    Private Sub EditCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EditCmd.Click
        Dim PONum As Integer
        Dim MiscStockDS As System.Data.DataSet
        Dim Inv As New VIC.InventoryInfo
        Dim NonInv As String
        Dim QueryFlag As MsgBoxResult
        Dim POChanged As Boolean
        Dim PI As New VIC.PurchaseInfo
        Dim DefaultQty, QtyAdded As Integer
        Dim SI As New VIC.SecondSourceInfo
        Dim SN As New VIC.SerialNumberInfo
        Dim SerialNumSingleWhs As System.Data.DataSet
        Dim SerialNum As Integer
        Dim SerialQty As Integer
        Dim DefaultPrice As Single

        Dim Serialized As String

        Dim OwnerAns As MsgBoxResult

        ' A buyer search needs a PO chosen in PoNumLst, and the PO, part-name and all-open
        ' searches need text in PoNumTxt. Without that there is no line item to edit, so the click
        ' does nothing.
        If BuyerOpt.Checked = True And Len(Trim(PoNumLst.Text)) = 0 Then
            Exit Sub
        End If
        If (PoNumOpt.Checked = True Or PartNameOpt.Checked = True Or AllOpenPOOpt.Checked = True) And Len(Trim(PoNumTxt.Text)) = 0 Then
            Exit Sub
        End If

        ' Under the AssemblyBOM category a PO field reading "ASSEMBLY" in any letter case blocks
        ' editing. Whichever of the list or the text box is visible is the one checked.
        If CategoryCmb.Text = "AssemblyBOM" Then
            If PoNumLst.Visible = True And UCase(PoNumLst.Text) = "ASSEMBLY" Then
                Exit Sub
            ElseIf PoNumTxt.Visible = True And UCase(PoNumTxt.Text) = "ASSEMBLY" Then
                Exit Sub
            End If
        End If

        ' A hidden supplier combo is treated as "no PO loaded", and the click is ignored.
        If SupplierNameCmb.Visible = False Then Exit Sub

        'STOP THEM FROM ENTERING INFO ON PAID IN FULL
        If PaidInFullChk.Checked = True Then
            ' For a PO paid in full the user only sees the invoice number. Nothing after this
            ' If/Else runs in either language, so the form never enters edit mode.
            If GlobalS.LanguageFlag = 0 Then
                QueryFlag = MsgBox("This Purchase Order has been Paid in Full With Invoice # " & InvoiceNumTxt.Text, MsgBoxStyle.Critical, "Cannot Edit Line Items")
            End If
            If GlobalS.LanguageFlag = 1 Then
                QueryFlag = MsgBox("Esta orden de compra ha sido pagada en Full Con Factura #" & InvoiceNumTxt.Text, MsgBoxStyle.Critical, "No se puede editar partidas")
                Exit Sub
            End If
        Else
            '******************** THIS Section TURNs EDITTING ON AND OFF
            If EditCmd.Text = "Edit Line Item" Or EditCmd.Text = "Editar Linea" Then
                ' This stays at 1 for the whole edit session and is set back to 0 once the session
                ' ends.
                GlobalS.GlobalPurchaseReportOpt = 1
                ' The custom-fields button is shown when any one of the global, purchase or
                ' purchase-line-item text fields is switched on.
                If GlobalS.GlobalUseTextField1 = 1 Or GlobalS.GlobalUseTextField2 = 1 Or GlobalS.GlobalUseTextField3 = 1 Or GlobalS.GlobalUseTextField4 = 1 Or GlobalS.GlobalUseTextField5 = 1 Or GlobalS.UsePurchaseTextField1 = 1 Or GlobalS.UsePurchaseTextField2 = 1 Or GlobalS.UsePurchaseTextField3 = 1 Or GlobalS.UsePurchaseTextField4 = 1 Or GlobalS.UsePurchaseLineItemTextField1 = 1 Or GlobalS.UsePurchaseLineItemTextField2 = 1 Or GlobalS.UsePurchaseLineItemTextField3 = 1 Or GlobalS.UsePurchaseLineItemTextField4 = 1 Then
                    SetCustomFieldsCmd.Visible = True
                End If
                GlobalS.DisplayGridFlag = False
                WarehouseCmb.Enabled = False
                ' Cleared at the start of each session, so that only a min/max change made during
                ' this edit triggers the multi-warehouse update at the end.
                GlobalS.MinMaxHasBeenSetFlag = False
                If GlobalS.LanguageFlag = 0 Then
                    EditCmd.Text = "Done"
                End If
                If GlobalS.LanguageFlag = 1 Then
                    EditCmd.Text = "Completo"
                End If
                ' While editing, every command that could load another PO, change it or print it
                ' is disabled, so the snapshot below still describes the record on screen when
                ' Done is pressed.
                NewCmd.Enabled = False
                AddCmd.Enabled = False
                ReceiveCmd.Enabled = False
                AddCategoryCmd.Visible = True
                AddNewCostCodeCmd.Visible = True
                DelCmd.Enabled = False
                SearchLst.Enabled = False
                SearchByFrame.Enabled = False
                AddCategoryCmd.Visible = True
                PrintPOCmd.Enabled = False
                EmailPoCmd.Enabled = False
                PrintPoRecvCmd.Enabled = False
                Add2ndSourceCmd.Enabled = False
                AddEditInvoiceNumCmd.Enabled = False
                DeletePurchaseOrderCmd.Enabled = False
                EnterTxt.Enabled = False

                ' The service choices offered depend on the carrier named in ShipViaCmb. Any other
                ' carrier adds no choices.
                If ShipViaCmb.Text = "Fedex" Then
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
                End If
                If Trim(ShipViaCmb.Text) = "UPS" Then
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
                End If
                If Trim(ShipViaCmb.Text) = "Truck" Then
                    ServiceCmb.Items.Add("Overnight")
                    ServiceCmb.Items.Add("Same Day")
                    ServiceCmb.Items.Add("3 Day")
                    ServiceCmb.Items.Add("3-5 Day")
                    ServiceCmb.Items.Add("5-7 Day")
                End If


                ' The read-only lists are swapped for their text boxes, which take the same text,
                ' so later code can read PoNumTxt and StockNumTxt whichever search mode is active.
                If PoNumLst.Visible = True Then
                    PoNumLst.Visible = False
                    PoNumTxt.Visible = True
                    PoNumTxt.Text = PoNumLst.Text
                End If
                If StockNumLst.Visible = True Then
                    StockNumLst.Visible = False
                    StockNumTxt.Visible = True
                    StockNumTxt.Text = StockNumLst.Text
                End If
                Call EnableTxt()

                ' Unless the upper-cased GlobalPassword equals SP, the buyer cannot be changed
                ' during the edit.
                If UCase(GlobalPassword) <> SP Then
                    BuyerCmb.Enabled = False
                End If
                StockNumTxt.ReadOnly = True

                ' The PO number can be renamed only when GetPoQbImportStatus reports false. A
                ' rename is picked up later by comparing TmpPONumTxt with the new text.
                If PI.GetPoQbImportStatus(PoNumTxt.Text) = True Then
                    PoNumTxt.ReadOnly = True
                Else
                    PoNumTxt.ReadOnly = False
                End If

                ' These snapshots form the baseline for the Done branch. The header fields decide
                ' POChanged, TmpPONumTxt remains the key for writing the line item even after a
                ' rename, and the cost and taxable snapshots decide whether the PO total is
                ' recalculated.
                TmpPONumTxt = Trim(PoNumTxt.Text)
                TmpSupplierNameCmb = Trim(SupplierNameCmb.Text)
                TmpPoDateTxt = Trim(PoDateTxt.Value)
                TmpBuyerCmb = Trim(BuyerCmb.Text)
                TmpShippingCostTxt = Trim(ShippingCostTxt.Text)
                TmpDateShipTxt = Trim(DateShipTxt.Text)
                TmpLeadTime = Trim(LeadTimeTxt.Text)
                TmpTermsCmb = Trim(TermsCmb.Text)
                TmpFobPointCmb = Trim(FobPointCmb.Text)
                TmpTrackingNumTxt = Trim(TrackingNumTxt.Text)
                TmpShipViaCmb = Trim(ShipViaCmb.Text)
                TmpShippingCompanyTxt = Trim(ShippingCompanyTxt.Text)
                TmpServiceCmb = Trim(ServiceCmb.Text)
                TmpShipToAddress = Trim(ShipToRTxt.Text)
                TmpCreditCardNumTxt = Trim(CreditCardNumTxt.Text)
                TmpCreditCardExpTxt = Trim(CreditCardExpTxt.Text)
                TmpQtyTxt = Trim(QtyTxt.Text)
                TmpRevNum = Trim(RevNumTxt.Text)
                TmpManfPartNum = Trim(ManfNameCmb.Text)
                TmpVendorInternalPartNum = VendorInternalPartNumTxt.Text
                TmpPartDescription = PartDescriptionTxt.Text
                TmpPartDateCode = PartDateCodeTxt.Text
                TmpCycleCountCode = CycleCountCodeTxt.Text
                TmpCategory = CategoryCmb.Text
                TmpSubCategory = SubCategoryCmb.Text
                TmpUsageLocation = UsageLocationTxt.Text
                TmpManfName = ManfNameCmb.Text
                TmpSerialized = SerializedChk.CheckState
                TmpTaxable = TaxableChk.CheckState
                TmpCheckNumTxt = Trim(CheckNumTxt.Text)
                TmpShippingAccountNumCmb = Trim(ShippingAccountNumCmb.Text)
                TmpCostCodeCmb = Trim(CostCodeCmb.Text)
                TmpShipOnAccountChk = ShipOnAccountChk.CheckState
                TmpDropShipChk = DropShipChk.CheckState
                GlobalS.CurrentStockNum = StockNumTxt.Text
                TmpPONum = Trim(PoNumTxt.Text)
                TmpLineItemTotalCost = CSng(TotalCostTxt.Text)
                TmpShippingCost = CSng(ShippingCostTxt.Text)
                OldManfPartNum = ManfPartNumCmb.Text

                ' These are compared with GlobalCustomPurchaseTxt when saving, so any custom
                ' purchase field edited during the session also counts as a PO header change.
                OldCustomPurchaseTxt(1) = GlobalCustomPurchaseTxt(1) 'Forces check for changes
                OldCustomPurchaseTxt(2) = GlobalCustomPurchaseTxt(2)
                OldCustomPurchaseTxt(3) = GlobalCustomPurchaseTxt(3)
                OldCustomPurchaseTxt(4) = GlobalCustomPurchaseTxt(4)

                ' The part-level fields are locked for the edit even though the inventory record
                ' is written from them when saving.
                ManfPartNumCmb.Enabled = False
                ManfPartNumCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
                StockNumTxt.ReadOnly = True
                PartDescriptionTxt.ReadOnly = True
                PartDateCodeTxt.ReadOnly = True
                CycleCountCodeTxt.ReadOnly = True
                CategoryCmb.Enabled = False
                SubCategoryCmb.Enabled = False
                UsageLocationTxt.ReadOnly = True
                ManfNameCmb.Enabled = False

                Call SetupTextBoxColors()
                Exit Sub
            ElseIf EditCmd.Text = "Done" Or EditCmd.Text = "Completo" Then
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                ' When validation fails the caption stays "Done", so the form remains in edit mode
                ' for the user to correct the data.
                If CheckForAllGoodData() = False Then
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If
                Dim TotalItemCost As Single

                ' The line total is rebuilt from unit cost times quantity before saving. For
                ' example, 2.50 × 4 = 10 is shown as "10.00", and 1234.5 is shown as "1,234.50".
                TotalItemCost = CSng(UnitCostTxt.Text) * CInt(QtyTxt.Text)
                TotalCostTxt.Text = VB6.Format(TotalItemCost, "###,###,##0.00")
                Label14.Enabled = True
                ' Only a change to the serialized checkbox since the edit began triggers
                ' serial-number work, and only when serialized inventory is enabled.
                If GlobalS.SerializedInvFlag = 1 Then
                    If SerializedChk.CheckState = System.Windows.Forms.CheckState.Checked And TmpSerialized = 0 Then
                        ' The number of new serial numbers needed is the single-warehouse quantity
                        ' minus the serial rows already stored. With 10 on hand and 7 serials, 3
                        ' blank rows are loaded and the serial form opens modally so they can be
                        ' entered. A result of zero or less opens nothing.
                        SerialQty = Inv.GetQtyInInventorySingleWarehouse(Trim(StockNumTxt.Text))
                        SerialNumSingleWhs = SN.GetSerialNumbers(Trim(StockNumTxt.Text))
                        QtyAdded = SerialQty - SerialNumSingleWhs.Tables("SerialNumbers").Rows.Count
                        If QtyAdded > 0 Then
                            SN.LoadSerialNumberTable(Trim(StockNumTxt.Text), ManfPartNumCmb.Text, PoNumTxt.Text, QtyAdded, "", "")
                            ' The serial form reads the item from these globals, so they must be
                            ' set before ShowDialog.
                            GlobalStockNum = StockNumTxt.Text
                            GlobalManfPartNum = ManfPartNumCmb.Text
                            GlobalPurchaseOrderNum = PoNumTxt.Text
                            SerialNumberEditFlag = 1
                            SerialNumbersFrm.DefInstance.SaveAndClose.Visible = True
                            SerialNumbersFrm.DefInstance.ShowDialog()

                        End If
                    End If
                    ' Turning serialization off removes the serial references only after
                    ' confirmation. Declining puts the checkbox back to Checked, so the item is
                    ' saved as still serialized.
                    If SerializedChk.CheckState = System.Windows.Forms.CheckState.Unchecked And TmpSerialized = 1 Then
                        If GlobalS.LanguageFlag = 0 Then
                            OwnerAns = MsgBox("Ok to Remove Serial Number References", MsgBoxStyle.YesNo, "Change to Non Serialized")
                        End If

                        If GlobalS.LanguageFlag = 1 Then
                            OwnerAns = MsgBox("Confirmar el número de serie para eliminar referencias", MsgBoxStyle.YesNo, "Cambiar para no serializar")
                        End If

                        If OwnerAns = MsgBoxResult.Yes Then
                            SN.UnloadSerialNumberTable(StockNumTxt.Text)
                        Else
                            SerializedChk.CheckState = System.Windows.Forms.CheckState.Checked
                        End If
                    End If
                End If

                If GlobalS.LanguageFlag = 0 Then
                    EditCmd.Text = "Edit Line Item"
                End If
                If GlobalS.LanguageFlag = 1 Then
                    EditCmd.Text = "Editar Linea"
                End If
                NewCmd.Enabled = True
                AddCmd.Enabled = True
                ReceiveCmd.Enabled = True
                DelCmd.Enabled = True
                SearchLst.Enabled = True
                AddCategoryCmd.Visible = False
                AddNewCostCodeCmd.Visible = False
                SearchByFrame.Enabled = True
                EnterTxt.Enabled = True


                PrintPOCmd.Enabled = True
                EmailPoCmd.Enabled = True
                PrintPoRecvCmd.Enabled = True
                Call DisableTxt()

                ' The database is written only under these search modes. Any other mode just
                ' restores the buttons here, and the refresh at the end reloads the stored PO.
                If PoNumOpt.Checked = True Or StockNumOpt.Checked = True Or ManfNumOpt.Checked = True Or SupplierPartNumOpt.Checked = True Then
                    ' LoadInfoAry fills InfoAry, which is what the two PO line-item change calls
                    ' below write.
                    Call LoadInfoAry(BinLocationTxt.Text)
                    ' In these shared Tmp* values an empty field is stored as a single space, not
                    ' as an empty string.
                    If Len(ManfNameCmb.Text) > 0 Then
                        TmpManfName = ManfNameCmb.Text
                    Else
                        TmpManfName = " "
                    End If

                    If Len(PartDescriptionTxt.Text) > 0 Then
                        TmpPartDescription = PartDescriptionTxt.Text
                    Else
                        TmpPartDescription = " "
                    End If

                    If Len(PartDateCodeTxt.Text) > 0 Then
                        TmpPartDateCode = PartDateCodeTxt.Text
                    Else
                        TmpPartDateCode = " "
                    End If
                    If Len(CycleCountCodeTxt.Text) > 0 Then
                        TmpCycleCountCode = CycleCountCodeTxt.Text
                    Else
                        TmpCycleCountCode = " "
                    End If
                    If Len(WeightTxt.Text) > 0 Then
                        TmpWeight = WeightTxt.Text
                    Else
                        TmpWeight = " "
                    End If

                    If PoNumOpt.Checked = True Or ManfNameOpt.Checked = True Or AllOpenPOOpt.Checked = True Or SupplierPartNumOpt.Checked = True Then
                        ' PONum is the AutoNumber key of the purchase row. Under PO-number or
                        ' supplier-part searches its row index comes from StockNumLst, and under
                        ' stock-number or manufacturer-number searches it comes from PoNumLst.
                        PONum = PoDDS.Tables("Purchase").Rows(StockNumLst.SelectedIndex)("AutoNumber")
                    End If
                    If StockNumOpt.Checked = True Or ManfNumOpt.Checked = True Or PartNameOpt.Checked = True Then
                        PONum = PoDDS.Tables("Purchase").Rows(PoNumLst.SelectedIndex)("AutoNumber")
                    End If
                    If BuyerOpt.Checked = True Then
                        ' A buyer search takes the key from StockNumAry at the selected
                        ' StockNumLst index instead of from the dataset.
                        PONum = StockNumAry(StockNumLst.SelectedIndex)
                    End If
                    ' The line is written under TmpPONumTxt, the PO number before any rename, so
                    ' that the existing record is found.
                    PI.ChangePoLineItemInfo(TmpPONumTxt, InfoAry, PONum)
                    SerialNum = 0
                    If SerializedChk.CheckState = System.Windows.Forms.CheckState.Checked Then
                        Serialized = "1"
                    Else
                        Serialized = "0"
                    End If
                    If NonInvItemChk.CheckState = System.Windows.Forms.CheckState.Checked Then
                        NonInv = "1"
                    Else
                        NonInv = "0"
                    End If

                    ' MiscStockDS is read before any re-add below. Its row count therefore still
                    ' says whether the item existed when the edit was saved, and it decides
                    ' between adding and updating.
                    MiscStockDS = Inv.GetInventoryStockNumInfo(StockNumTxt.Text)
                    If MiscStockDS.Tables("Inventory").Rows.Count = 0 And GlobalS.CancelFlag = False Then
                        If GlobalS.LanguageFlag = 0 Then
                            QueryFlag = MsgBox("Add it Back to Inventory", MsgBoxStyle.YesNo, "Stock Number " & Trim(StockNumTxt.Text) & " NOT Found")
                        End If

                        If GlobalS.LanguageFlag = 1 Then
                            QueryFlag = MsgBox("Añádelo Volver a la Inventario", MsgBoxStyle.YesNo, "Número del Inventario " & Trim(StockNumTxt.Text) & " NO Encontrados")
                        End If

                        If QueryFlag = MsgBoxResult.Yes Then
                            ' Non-numeric price and quantity fields are set to zero text so that
                            ' the CInt/CSng conversions in the add call below do not fail.
                            If IsNumeric(SellPriceTxt.Text) = False Then SellPriceTxt.Text = "0.00"
                            If IsNumeric(MarkedUpSellPriceTxt.Text) = False Then MarkedUpSellPriceTxt.Text = "0.00"
                            If IsNumeric(ReOrderQtyTxt.Text) = False Then ReOrderQtyTxt.Text = "0"
                            If IsNumeric(Price1Txt.Text) = False Then Price1Txt.Text = "0.00"
                            If IsNumeric(Price2Txt.Text) = False Then Price2Txt.Text = "0.00"
                            If IsNumeric(Price3Txt.Text) = False Then Price3Txt.Text = "0.00"
                            If IsNumeric(Price4Txt.Text) = False Then Price4Txt.Text = "0.00"
                            If IsNumeric(Price5Txt.Text) = False Then Price5Txt.Text = "0.00"
                            If IsNumeric(Price6Txt.Text) = False Then Price6Txt.Text = "0.00"

                            If SerializedChk.CheckState = System.Windows.Forms.CheckState.Checked Then
                                Serialized = "1"
                            Else
                                Serialized = "0"
                            End If
                            If NonInvItemChk.CheckState = System.Windows.Forms.CheckState.Checked Then
                                NonInv = "1"
                            Else
                                NonInv = "0"
                            End If
                            ' DefaultQty is the purchase-to-inventory unit ratio. If the label is
                            ' not a whole number, it falls back to 1.
                            Try
                                DefaultQty = CInt(PurchaseUnit_InventoryUnitLbl.Text)
                            Catch ex As Exception
                                DefaultQty = 1
                            End Try
                            Try
                                ' The per-inventory-unit cost is unit cost divided by the ratio.
                                ' For example, 12.00 / 4 = 3.00, and with PrecentagePrice1 at 1.5,
                                ' Price1 becomes 4.50. If a conversion throws, the error is
                                ' swallowed and DefaultPrice keeps its prior value, which is zero
                                ' on the first pass.
                                DefaultPrice = CSng(UnitCostTxt.Text) / CInt(PurchaseUnit_InventoryUnitLbl.Text)
                            Catch ex As Exception

                            Finally
                            End Try
                            Try
                                If UsePercentagePrice1 = 1 Then Price1Txt.Text = DefaultPrice * PrecentagePrice1
                            Catch ex As Exception

                            Finally

                            End Try
                            Try
                                If UsePercentagePrice2 = 1 Then Price2Txt.Text = DefaultPrice * PrecentagePrice2
                            Catch ex As Exception

                            Finally
                            End Try
                            Try
                                If UsePercentagePrice3 = 1 Then Price3Txt.Text = DefaultPrice * PrecentagePrice3
                            Catch ex As Exception

                            Finally
                            End Try
                            Try
                                If UsePercentagePrice4 = 1 Then Price4Txt.Text = DefaultPrice * PrecentagePrice4
                            Catch ex As Exception

                            Finally
                            End Try
                            Try
                                If UsePercentagePrice5 = 1 Then Price5Txt.Text = DefaultPrice * PrecentagePrice5
                            Catch ex As Exception

                            Finally
                            End Try
                            Try
                                If UsePercentagePrice6 = 1 Then Price6Txt.Text = DefaultPrice * PrecentagePrice6
                            Catch ex As Exception

                            Finally
                            End Try
                            ' When CompanyPhone equals this literal, tiers 1 to 5 are recalculated
                            ' as a cascade. Worked example: with D=10, P1=10×0.1=1,
                            ' P2=(10+1)×0.2=2.2, P3=2.2×0.5=1.1, P4=(10+1+2.2+1.1)×0.1=1.43, and
                            ' P5=10+1+2.2+1.1+1.43=15.73. Price5 is set whatever its flag, and
                            ' Price6 keeps its plain percentage value.
                            If CompanyPhone = "(555) 010-0199" Then
                                Try
                                    If UsePercentagePrice1 = 1 Then Price1Txt.Text = DefaultPrice * PrecentagePrice1
                                Catch ex As Exception

                                Finally

                                End Try
                                Try
                                    If UsePercentagePrice2 = 1 Then Price2Txt.Text = (DefaultPrice + CDbl(Price1Txt.Text)) * PrecentagePrice2
                                Catch ex As Exception

                                Finally
                                End Try
                                Try
                                    If UsePercentagePrice3 = 1 Then Price3Txt.Text = CDbl(Price2Txt.Text) * PrecentagePrice3
                                Catch ex As Exception

                                Finally
                                End Try
                                Try
                                    If UsePercentagePrice4 = 1 Then Price4Txt.Text = (DefaultPrice + CDbl(Price1Txt.Text) + CDbl(Price2Txt.Text) + CDbl(Price3Txt.Text)) * PrecentagePrice4
                                Catch ex As Exception

                                Finally
                                End Try
                                Try
                                    Price5Txt.Text = DefaultPrice + CDbl(Price1Txt.Text) + CDbl(Price2Txt.Text) + CDbl(Price3Txt.Text) + CDbl(Price4Txt.Text)
                                Catch ex As Exception

                                Finally
                                End Try
                            End If

                            ' The re-added record takes the current form values, including the
                            ' flags and tier prices worked out just above.
                            Inv.AddNewInventoryItemInfo(StockNumTxt.Text, StockNumTxt.Text, ManfNameCmb.Text, PartDescriptionTxt.Text, RevNumTxt.Text, PartDateCodeTxt.Text, UsageLocationTxt.Text, CInt(ReOrderQtyTxt.Text), CategoryCmb.Text, LeadTimeTxt.Text, 0, CSng(SellPriceTxt.Text), ProductRootNum.Text, ExtenedDescriptiontTxt.Text, CartSizeTxt.Text, CartColorTxt.Text, CartStyleTxt.Text, Serialized, False, NonInv, 0, BinLocationTxt.Text, SubCategoryCmb.Text, PurchaseUnitsLbl.Text, InventoryUnitsLbl.Text, DefaultQty, Price1Txt.Text, Price2Txt.Text, Price3Txt.Text, Price4Txt.Text, Price5Txt.Text, Price6Txt.Text, "", "", "", "", "", CycleCountCodeTxt.Text)
                        End If
                    End If
                    ' The tiers are derived again for every save, not only for a re-add, so an
                    ' existing record's prices follow the current unit cost. The same rules apply
                    ' as in the block above.
                    Try
                        DefaultPrice = CSng(UnitCostTxt.Text) / CInt(PurchaseUnit_InventoryUnitLbl.Text)
                    Catch ex As Exception

                    Finally
                    End Try
                    Try
                        If UsePercentagePrice1 = 1 Then Price1Txt.Text = DefaultPrice * PrecentagePrice1
                    Catch ex As Exception

                    Finally

                    End Try
                    Try
                        If UsePercentagePrice2 = 1 Then Price2Txt.Text = DefaultPrice * PrecentagePrice2
                    Catch ex As Exception

                    Finally

                    End Try
                    Try
                        If UsePercentagePrice3 = 1 Then Price3Txt.Text = DefaultPrice * PrecentagePrice3
                    Catch ex As Exception

                    Finally

                    End Try
                    Try
                        If UsePercentagePrice4 = 1 Then Price4Txt.Text = DefaultPrice * PrecentagePrice4
                    Catch ex As Exception

                    Finally
                    End Try
                    Try
                        If UsePercentagePrice5 = 1 Then Price5Txt.Text = DefaultPrice * PrecentagePrice5

                    Catch ex As Exception

                    Finally
                    End Try
                    Try
                        If UsePercentagePrice6 = 1 Then Price6Txt.Text = DefaultPrice * PrecentagePrice6
                    Catch ex As Exception

                    Finally
                    End Try
                    ' The same cascade as above, with the same worked example.
                    If CompanyPhone = "(555) 010-0199" Then
                        Try
                            If UsePercentagePrice1 = 1 Then Price1Txt.Text = DefaultPrice * PrecentagePrice1
                        Catch ex As Exception

                        Finally

                        End Try
                        Try
                            If UsePercentagePrice2 = 1 Then Price2Txt.Text = (DefaultPrice + CDbl(Price1Txt.Text)) * PrecentagePrice2
                        Catch ex As Exception

                        Finally
                        End Try
                        Try
                            If UsePercentagePrice3 = 1 Then Price3Txt.Text = CDbl(Price2Txt.Text) * PrecentagePrice3
                        Catch ex As Exception

                        Finally
                        End Try
                        Try
                            If UsePercentagePrice4 = 1 Then Price4Txt.Text = (DefaultPrice + CDbl(Price1Txt.Text) + CDbl(Price2Txt.Text) + CDbl(Price3Txt.Text)) * PrecentagePrice4
                        Catch ex As Exception

                        Finally
                        End Try
                        Try
                            Price5Txt.Text = DefaultPrice + CDbl(Price1Txt.Text) + CDbl(Price2Txt.Text) + CDbl(Price3Txt.Text) + CDbl(Price4Txt.Text)
                        Catch ex As Exception

                        Finally
                        End Try
                    End If
                    ' Only an item that existed before this save is updated. An item re-added
                    ' above is not also changed, because MiscStockDS was read before the add.
                    If MiscStockDS.Tables("Inventory").Rows.Count > 0 And GlobalS.CancelFlag = False Then
                        Inv.ChangeInventoryItemSingleWareHouse(StockNumTxt.Text, ManfNameCmb.Text, PartDescriptionTxt.Text, PartDateCodeTxt.Text, BinLocationTxt.Text, 0, CategoryCmb.Text, UsageLocationTxt.Text, CInt(ReOrderQtyTxt.Text), RevNumTxt.Text, CSng(LeadTimeTxt.Text), CSng(SellPriceTxt.Text), Serialized, CartColorTxt.Text, CartSizeTxt.Text, CartStyleTxt.Text, ExtenedDescriptiontTxt.Text, ProductRootNum.Text, SubCategoryCmb.Text, Price1Txt.Text, Price2Txt.Text, Price3Txt.Text, Price4Txt.Text, Price5Txt.Text, Price6Txt.Text, NonInv, GlobalCustomTxt(1), GlobalCustomTxt(2), GlobalCustomTxt(3), GlobalCustomTxt(4), GlobalCustomTxt(5), CycleCountCodeTxt.Text)
                    End If

                    POChanged = False

                    ' Any difference between a header field and its snapshot marks the PO header
                    ' as changed. Text fields are compared trimmed, and the checkboxes are
                    ' compared by CheckState.
                    If TmpPONumTxt <> Trim(PoNumTxt.Text) Then POChanged = True
                    If TmpSupplierNameCmb <> Trim(SupplierNameCmb.Text) Then POChanged = True
                    If TmpPoDateTxt <> PoDateTxt.Value Then POChanged = True
                    If TmpBuyerCmb <> Trim(BuyerCmb.Text) Then POChanged = True
                    If TmpShippingCostTxt <> Trim(ShippingCostTxt.Text) Then POChanged = True
                    If TmpTermsCmb <> Trim(TermsCmb.Text) Then POChanged = True
                    If TmpFobPointCmb <> Trim(FobPointCmb.Text) Then POChanged = True
                    If TmpTrackingNumTxt <> Trim(TrackingNumTxt.Text) Then POChanged = True
                    If TmpShipViaCmb <> Trim(ShipViaCmb.Text) Then POChanged = True
                    If TmpShippingCompanyTxt <> Trim(ShippingCompanyTxt.Text) Then POChanged = True
                    If TmpServiceCmb <> Trim(ServiceCmb.Text) Then POChanged = True
                    If TmpShipToAddress <> Trim(ShipToRTxt.Text) Then POChanged = True
                    If TmpCreditCardNumTxt <> Trim(CreditCardNumTxt.Text) Then POChanged = True
                    If TmpCreditCardExpTxt <> Trim(CreditCardExpTxt.Text) Then POChanged = True
                    If TmpCheckNumTxt <> Trim(CheckNumTxt.Text) Then POChanged = True
                    If TmpShippingAccountNumCmb <> Trim(ShippingAccountNumCmb.Text) Then POChanged = True
                    If TmpShipOnAccountChk <> ShipOnAccountChk.CheckState Then POChanged = True
                    If TmpDropShipChk <> DropShipChk.CheckState Then POChanged = True

                    If GlobalCustomPurchaseTxt(1) <> OldCustomPurchaseTxt(1) Then POChanged = True
                    If GlobalCustomPurchaseTxt(2) <> OldCustomPurchaseTxt(2) Then POChanged = True
                    If GlobalCustomPurchaseTxt(3) <> OldCustomPurchaseTxt(3) Then POChanged = True
                    If GlobalCustomPurchaseTxt(4) <> OldCustomPurchaseTxt(4) Then POChanged = True

                    ' However many fields differ, ChangeALLPoLineItemInfo runs once per save. It
                    ' is keyed by the pre-edit PO number.
                    If POChanged = True Then 'Only add one change
                        PI.ChangeALLPoLineItemInfo(TmpPONumTxt, InfoAry, PONum)
                    End If

                    ' A renamed PO number also moves the PO's last-item-number record from the old
                    ' number to the new one.
                    If TmpPONumTxt <> Trim(PoNumTxt.Text) Then
                        PI.ChangePoLastItemNum_PoNum(TmpPONumTxt, PoNumTxt.Text)
                    End If
                    ' Every save passes the current supplier, vendor part number and unit cost to
                    ' AddNewSource as a second-source entry.
                    SI.AddNewSource(StockNumTxt.Text, ManfNameCmb.Text, SupplierNameCmb.Text, VendorInternalPartNumTxt.Text, UnitCostTxt.Text, "")

                    '************* IF ANY FINANCIAL INFORMATION HAS CHANGED
                    Dim NewTotalCost As Single
                    ' The PO total is recalculated only when the line total, the shipping cost or
                    ' the taxable state differs from the snapshot. For example, raising unit cost
                    ' from 2 to 3 at quantity 4 turns "8.00" into "12.00" and triggers it. The
                    ' snapshots are then refreshed so that an unchanged later save skips the
                    ' recalculation.
                    If TmpLineItemTotalCost <> CDbl(TotalCostTxt.Text) Or TmpShippingCost <> CDbl(ShippingCostTxt.Text) Or TmpTaxable <> TaxableChk.CheckState Then
                        NewTotalCost = PI.ReCaculatePOTotalCost(PoNumTxt.Text)
                        TotalPoCostLbl.Text = VB6.Format(NewTotalCost, "##,###,##0.00")
                        TmpLineItemTotalCost = CSng(TotalCostTxt.Text)
                        TmpShippingCost = CSng(ShippingCostTxt.Text)
                    End If

                    If GlobalS.LanguageFlag = 0 Then
                        EditCmd.Text = "Edit Line Item"
                    End If
                    If GlobalS.LanguageFlag = 1 Then
                        EditCmd.Text = "Editar Linea"
                    End If
                    WarehouseCmb.Enabled = True

                    If UCase(GlobalPassword) <> SP Then ' If not , then check on security settings
                        ' Each button takes its enabled state from the first row of the Passwords
                        ' rights table. Add2ndSource follows PurchaseNew, ReturnToVendor follows
                        ' the receive right, the invoice button follows PurchaseCancelPo, and
                        ' deleting the whole PO follows the delete-line right.
                        NewCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("PurchaseNew")
                        Add2ndSourceCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("PurchaseNew")
                        AddCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("PurchaseAddLineItem")
                        EditCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("PurchaseEditLineItem")
                        DelCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("PurchaseDeleteLineItem")
                        ReceiveCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("PurchaseReceiveLineItem")
                        ReturnToVendorCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("PurchaseReceiveLineItem")
                        AddEditInvoiceNumCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("PurchaseCancelPo")
                        DeletePurchaseOrderCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("PurchaseDeleteLineItem")
                        EmailPoCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("BOEmailPurchase")
                    Else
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
                    End If
                    SearchLst.Enabled = True
                    SearchByFrame.Enabled = True
                    EnterTxt.Enabled = True

                    PrintPOCmd.Enabled = True
                    PrintPoRecvCmd.Enabled = True
                    Call DisableTxt()
                    Call SetupTextBoxColors()
                    ' These three boxes are forced to white after SetupTextBoxColors.
                    CheckNumTxt.BackColor = System.Drawing.Color.White
                    CreditCardExpTxt.BackColor = System.Drawing.Color.White
                    TrackingNumTxt.BackColor = System.Drawing.Color.White
                    ' The unit conversion is saved on every save. It uses CInt on the ratio label
                    ' without the fallback to 1 applied to DefaultQty.
                    Inv.UpdateInventoryUnitInfo(StockNumTxt.Text, PurchaseUnitsLbl.Text, InventoryUnitsLbl.Text, CInt(PurchaseUnit_InventoryUnitLbl.Text))
                End If

                ' Multi-warehouse min/max values are pushed only if MinMaxHasBeenSetFlag was set
                ' during this session, since it was cleared when the edit began.
                If MultiWarehouseFlag = 1 Then
                    If MinMaxHasBeenSetFlag Then Inv.SetMultiMinMax(StockNumTxt.Text, PrintDt)
                End If
                ' This refresh runs after every Done that passes validation, including search
                ' modes that saved nothing.
                Call GetAndDispPONumScreen(PoNumTxt.Text) ' Reset what is on screen incase the user canceled the edit changes
                ' Clearing this ends the edit session; it was set to 1 when the session began.
                GlobalS.GlobalPurchaseReportOpt = 0
                SetCustomFieldsCmd.Visible = False
            End If
            ' Reached after both a successful Done and an unrecognized caption. The
            ' validation-failure path resets the cursor on its own before leaving.
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End If

    End Sub
End Class
