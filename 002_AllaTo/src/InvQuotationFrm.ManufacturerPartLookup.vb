' Runs when focus leaves the manufacturer part number combo on the quotation form. It rebuilds and
' trims the typed part number, then looks it up first in inventory and, failing that, in existing
' quotations, and fills the stock number, description, unit, category, cost and price fields from
' the first matching row. The inventory search is used only while the New, Add or Edit button
' reads "Done". On an inventory hit, cost, revision and comments come from the last-purchase
' helper instead of the inventory row. When neither source matches in New or Add mode, a typed
' stock number that already exists in either table is cleared.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class InvQuotationFrm
    Inherits System.Windows.Forms.Form

    Private Sub ManfPartNumCmb_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ManfPartNumCmb.Leave

        ' An AutoStockNum setting of 2 turns the whole lookup off, so the form is left exactly as
        ' typed.
        If GlobalS.AutoStockNum = 2 Then Exit Sub

        Dim StockChk As New VIC.InventoryInfo
        Dim RecordCheck As DataSet
        Dim InventoryLastCost As Single
        Dim CheckQuote As New VIC.QuotationInfo
        Dim SecondSourcePartNum As DataSet
        Dim lastPO As New VIC.PurchaseInfo
        Dim ComData As New VIC.SecondSourceInfo
        Dim Response As Microsoft.VisualBasic.MsgBoxResult
        Dim NewAssembly As New VIC.AssemblyInfo
        Dim SqlStr As String = ""
        Dim AssType As String
        Dim Category As String
        Dim SubCategory As String
        Dim LastPurchaseComments As String
        Dim CartSP As Single
        Dim LoopCnt As Integer

        ' Each character of the typed text goes through CheckAndFixSQLChar1 and the results are
        ' joined into SqlStr, which replaces the combo text before any lookup uses it. Empty text
        ' skips the loop and leaves the combo empty.
        For LoopCnt = 1 To Len(ManfPartNumCmb.Text)
            SqlStr = SqlStr & CheckAndFixSQLChar1(Mid(ManfPartNumCmb.Text, LoopCnt, 1))
        Next LoopCnt
        ManfPartNumCmb.Text = SqlStr

        ' The wait cursor set here is put back to Default before every later Exit Sub, so any new
        ' early exit must restore it too.
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Response = 0

        ' Trimming happens after the character pass, so both lookups receive the cleaned, trimmed
        ' value.
        ManfPartNumCmb.Text = Trim(ManfPartNumCmb.Text)
        RecordCheck = StockChk.GetInventoryManfPartNumInfo(ManfPartNumCmb.Text)
        ' The inventory branch needs a matching row and one of the New, Add or Edit buttons to
        ' read "Done". If either fails, control goes to the quotation lookup in the Else part,
        ' even when inventory has the part.
        If RecordCheck.Tables("Inventory").Rows.Count > 0 And (NewCmd.Text = "Done" Or AddCmd.Text = "Done" Or EditCmd.Text = "Done") Then
            If CheckNull(RecordCheck.Tables("Inventory").Rows(0).Item("Category")) = False Then Category = RecordCheck.Tables("Inventory").Rows(0).Item("Category")
            ' AssType is only assigned inside this block, so it stays empty for any category other
            ' than AssemblyBOM. The later "Out Sourced" revision test therefore only passes for
            ' assemblies.
            If Category = "AssemblyBOM" Then
                AssType = NewAssembly.GetAssemblyType(ManfPartNumCmb.Text)
                ' In House and Non Inventory assemblies are rejected: the part number is cleared
                ' and nothing else on the form is filled.
                If AssType = "In House" Or AssType = "Non Inventory" Then
                    If GlobalS.LanguageFlag = 0 Then Response = MsgBox("Cannot Quote an In-House Assembly", MsgBoxStyle.Critical, "AssemblyBOM -- Cannot Process ")
                    If GlobalS.LanguageFlag = 1 Then Response = MsgBox("No se puede Cotización an In-House Asamblea", MsgBoxStyle.Critical, "AssemblyBOM -- No se puede Proceso ")
                    ManfPartNumCmb.Text = ""
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If
                ' Disassemble assemblies only show a notice, after which the normal fill-in
                ' continues.
                If AssType = "Disassemble" Then
                    If GlobalS.LanguageFlag = 0 Then Response = MsgBox("When Received , this Assembly will be Disassembled" & Chr(13) & "And the Part Quantity(s) will be Added to Inventory", MsgBoxStyle.Information, "Disassemble B.O.M")
                    If GlobalS.LanguageFlag = 1 Then Response = MsgBox("Cuando Recibido, esta Asamblea se Disassembled" & Chr(13) & "Y la parte Cantidad (s) se agregó a inventario", MsgBoxStyle.Information, "Desensamblar B.O.M")
                End If
            End If
            ' If the matched stock number already matches the form's stock number, the fields are
            ' left alone, so leaving the combo again does not overwrite the user's edits.
            If Trim(RecordCheck.Tables("Inventory").Rows(0).Item("StockNum")) = Trim(StockNumTxt.Text) Then
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
            PictureFilename = Trim(RecordCheck.Tables("Inventory").Rows(0).Item("StockNum"))
            Image.FindImage(Picture1, PictureFilename)

            ' LanguageFlag 0 shows the English text and 1 the Spanish text. Any other value shows
            ' no message, but the fill-in still proceeds.
            If GlobalS.LanguageFlag = 0 Then Response = MsgBox("Stock # Assigned = " + RecordCheck.Tables("Inventory").Rows(0).Item("StockNum"), MsgBoxStyle.Information, "Manf Part # Found in Inventory")
            If GlobalS.LanguageFlag = 1 Then Response = MsgBox("Número del Inventario  Asignado = " + RecordCheck.Tables("Inventory").Rows(0).Item("StockNum"), MsgBoxStyle.Information, "Número de Parte de Fabricante Encontrado en el Inventario")

            If CheckNull(RecordCheck.Tables("Inventory").Rows(0).Item("StockNum")) = False Then StockNumTxt.Text = RecordCheck.Tables("Inventory").Rows(0).Item("StockNum")
            If CheckNull(RecordCheck.Tables("Inventory").Rows(0).Item("ManfName")) = False Then
                ManfNameCmb.Text = RecordCheck.Tables("Inventory").Rows(0).Item("ManfName")
                ' Reading Text back tells whether the combo accepted the value. If it did not, the
                ' name is added to the list and assigned again so it displays.
                If ManfNameCmb.Text <> RecordCheck.Tables("Inventory").Rows(0).Item("ManfName") Then
                    ManfNameCmb.Items.Add(RecordCheck.Tables("Inventory").Rows(0).Item("ManfName"))
                    ManfNameCmb.Text = RecordCheck.Tables("Inventory").Rows(0).Item("ManfName")
                End If
            End If
            If CheckNull(RecordCheck.Tables("Inventory").Rows(0).Item("PurchaseUnits")) = False Then
                PurchaseUnitsLbl.Text = RecordCheck.Tables("Inventory").Rows(0).Item("PurchaseUnits")
            Else
                PurchaseUnitsLbl.Text = ""
            End If
            If CheckNull(RecordCheck.Tables("Inventory").Rows(0).Item("InventoryUnits")) = False Then
                InventoryUnitsLbl.Text = RecordCheck.Tables("Inventory").Rows(0).Item("InventoryUnits")
            Else
                InventoryUnitsLbl.Text = ""
            End If
            If CheckNull(RecordCheck.Tables("Inventory").Rows(0).Item("Purchase_InventoryUnits")) = False Then
                ' The all-# pattern prints the ratio as a plain number with no grouping or
                ' decimals, so 1000 shows as "1000".
                PurchaseUnit_InventoryUnitLbl.Text = Format(RecordCheck.Tables("Inventory").Rows(0).Item("Purchase_InventoryUnits"), "############")
            Else
                PurchaseUnit_InventoryUnitLbl.Text = ""
            End If
            If CheckNull(RecordCheck.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then PartDescriptionTxt.Text = RecordCheck.Tables("Inventory").Rows(0).Item("PartDescription")
            ' Out Sourced assemblies take their revision from the assembly record, and every other
            ' part takes the revision of its last purchase. Both lookups use the stock number just
            ' copied into StockNumTxt.
            If AssType = "Out Sourced" Then
                RevNumTxt.Text = NewAssembly.GetAssemblyRevision(StockNumTxt.Text)
            Else
                RevNumTxt.Text = lastPO.GetLastPurchaseRevNum(StockNumTxt.Text)
            End If
            If CheckNull(RecordCheck.Tables("Inventory").Rows(0).Item("PartDateCode")) = False Then PartDateCodeTxt.Text = RecordCheck.Tables("Inventory").Rows(0).Item("PartDateCode")
            If CheckNull(RecordCheck.Tables("Inventory").Rows(0).Item("Category")) = False Then Category = RecordCheck.Tables("Inventory").Rows(0).Item("Category")
            If CheckNull(RecordCheck.Tables("Inventory").Rows(0).Item("SubCategory")) = False Then SubCategory = RecordCheck.Tables("Inventory").Rows(0).Item("SubCategory")
            ' Category and SubCategory use the same check-and-add pattern as the manufacturer
            ' name, so values missing from the lists still appear.
            CategoryCmb.Text = Category
            If CategoryCmb.Text <> Category Then
                CategoryCmb.Items.Add(Category)
                CategoryCmb.Text = Category
            End If
            SubCategoryCmb.Text = SubCategory
            If SubCategoryCmb.Text <> SubCategory Then
                SubCategoryCmb.Items.Add(SubCategory)
                SubCategoryCmb.Text = SubCategory
            End If
            ' Assemblies get a locked category so it cannot be changed away from AssemblyBOM on
            ' this line. Nothing here re-enables the combo.
            If CategoryCmb.Text = "AssemblyBOM" Then CategoryCmb.Enabled = False
            If CheckNull(RecordCheck.Tables("Inventory").Rows(0).Item("UsageLocation")) = False Then UsageLocationTxt.Text = RecordCheck.Tables("Inventory").Rows(0).Item("UsageLocation")
            ' The reorder quantity is shown with grouping, so 12345 becomes "12,345".
            ReOrderQtyTxt.Text = VB6.Format(RecordCheck.Tables("Inventory").Rows(0).Item("ReOrderQty"), "###,###,##0")

            ' The unit cost offered here is the last purchase price for the stock number, not a
            ' cost column from the inventory row.
            InventoryLastCost = lastPO.GetLastPurchaseItemCost(StockNumTxt.Text)
            LastPurchaseComments = lastPO.GetLastPurchaseComments(StockNumTxt.Text)

            ' Second-source data is matched on both the part number and the supplier currently
            ' selected. The vendor's own part number is filled only when such a row exists and its
            ' value is not null.
            SecondSourcePartNum = ComData.GetSingleSourceManfPartNum_SupplierName(ManfPartNumCmb.Text, SupplierNameCmb.Text)
            If SecondSourcePartNum.Tables("SecondSource").Rows.Count > 0 Then
                If CheckNull(SecondSourcePartNum.Tables("SecondSource").Rows(0).Item("VendorInternalPartNum")) = False Then VendorInternalPartNumTxt.Text = SecondSourcePartNum.Tables("SecondSource").Rows(0).Item("VendorInternalPartNum")
            End If

            ' Existing comments are replaced only when the last purchase left some non-blank text.
            If Len(Trim(LastPurchaseComments)) > 0 Then CommentsRTxt.Text = LastPurchaseComments

            ' Only 2, 3 or 4 decimal places are handled. For example, 12.5 with 3 places shows as
            ' "12.500". Any other setting leaves UnitCostTxt as it was.
            If GlobalS.UnitCostDecimalPlaces = 2 Then UnitCostTxt.Text = VB6.Format(InventoryLastCost, "###,###,##0.00")
            If GlobalS.UnitCostDecimalPlaces = 3 Then UnitCostTxt.Text = VB6.Format(InventoryLastCost, "###,###,##0.000")
            If GlobalS.UnitCostDecimalPlaces = 4 Then UnitCostTxt.Text = VB6.Format(InventoryLastCost, "###,###,##0.0000")
            ' UsedLastStockNum is reset whenever an inventory match has filled the form.
            UsedLastStockNum = False

            ' The Serialized box is only synced when serialized inventory is enabled, and it is
            ' otherwise left untouched.
            If SerializedInvFlag = 1 Then
                If RecordCheck.Tables("Inventory").Rows(0).Item("Serialized") = True Then
                    SerializedChk.CheckState = System.Windows.Forms.CheckState.Checked
                Else
                    SerializedChk.CheckState = System.Windows.Forms.CheckState.Unchecked
                End If
            End If

            If RecordCheck.Tables("Inventory").Rows(0).Item("NonInventory") = True Then
                NonInvItemChk.CheckState = System.Windows.Forms.CheckState.Checked
            Else
                NonInvItemChk.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If

            ' Size, color, style, extended description and product root fields are copied only
            ' when the web shopping cart option is on.
            If WebShoppingCartFlag = 1 Then
                If CheckNull(RecordCheck.Tables("Inventory").Rows(0).Item("ItemSize")) = False Then CartSizeTxt.Text = RecordCheck.Tables("Inventory").Rows(0).Item("ItemSize")
                If CheckNull(RecordCheck.Tables("Inventory").Rows(0).Item("ItemColor")) = False Then CartColorTxt.Text = RecordCheck.Tables("Inventory").Rows(0).Item("ItemColor")
                If CheckNull(RecordCheck.Tables("Inventory").Rows(0).Item("ItemStyle")) = False Then CartStyleTxt.Text = RecordCheck.Tables("Inventory").Rows(0).Item("ItemStyle")
                If CheckNull(RecordCheck.Tables("Inventory").Rows(0).Item("ExtenedDescription")) = False Then ExtenedDescriptiontTxt.Text = RecordCheck.Tables("Inventory").Rows(0).Item("ExtenedDescription")
                If CheckNull(RecordCheck.Tables("Inventory").Rows(0).Item("ProductRootNum")) = False Then ProductRootNum.Text = RecordCheck.Tables("Inventory").Rows(0).Item("ProductRootNum")
            End If

            If IncludeRetailSellPrice = 1 Then
                If CheckNull(RecordCheck.Tables("Inventory").Rows(0).Item("OemSellingPrice")) = False Then SellPriceTxt.Text = Format(RecordCheck.Tables("Inventory").Rows(0).Item("OemSellingPrice"), "##,###,##0.00")
                ' The marked-up price is cost plus SalesMarkUpPercent of cost. A cost of 10 with a
                ' 25 percent markup gives 10 + 2.5 = 12.5, shown as "12.50".
                CartSP = CSng(InventoryLastCost + (InventoryLastCost * (SalesMarkUpPercent * 0.01)))
                MarkedUpSellPriceTxt.Text = Format(CartSP, "###########0.00")
            End If

        Else
            ' The fallback searches earlier quotations by the ManfPartNum column and uses the
            ' first row returned.
            RecordCheck = CheckQuote.CheckQuoteForPartNum(ManfPartNumCmb.Text, "ManfPartNum")
            If RecordCheck.Tables("Quotation").Rows.Count > 0 Then
                ' As in the inventory branch, a match on the stock number already on the form ends
                ' the handler without changing any fields.
                If Trim(RecordCheck.Tables("Quotation").Rows(0).Item("StockNum")) = Trim(StockNumTxt.Text) Then
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If
                PictureFilename = Trim(RecordCheck.Tables("Quotation").Rows(0).Item("StockNum"))
                Image.FindImage(Picture1, PictureFilename)

                ' This message is always shown in English, whatever LanguageFlag says.
                Response = MsgBox("Stock # Assigned = " + RecordCheck.Tables("Quotation").Rows(0).Item("StockNum"), MsgBoxStyle.Information, "Manf Part # Found in Quotation Database")

                If CheckNull(RecordCheck.Tables("Quotation").Rows(0).Item("StockNum")) = False Then StockNumTxt.Text = RecordCheck.Tables("Quotation").Rows(0).Item("StockNum")
                If CheckNull(RecordCheck.Tables("Quotation").Rows(0).Item("ManfName")) = False Then ManfNameCmb.Text = RecordCheck.Tables("Quotation").Rows(0).Item("ManfName")
                If CheckNull(RecordCheck.Tables("Quotation").Rows(0).Item("PartDescription")) = False Then PartDescriptionTxt.Text = RecordCheck.Tables("Quotation").Rows(0).Item("PartDescription")
                RevNumTxt.Text = lastPO.GetLastPurchaseRevNum(StockNumTxt.Text)
                If CheckNull(RecordCheck.Tables("Quotation").Rows(0).Item("PartDateCode")) = False Then PartDateCodeTxt.Text = RecordCheck.Tables("Quotation").Rows(0).Item("PartDateCode")
                If CheckNull(RecordCheck.Tables("Quotation").Rows(0).Item("Category")) = False Then CategoryCmb.Text = RecordCheck.Tables("Quotation").Rows(0).Item("Category")
                If CheckNull(RecordCheck.Tables("Quotation").Rows(0).Item("SubCategory")) = False Then SubCategoryCmb.Text = RecordCheck.Tables("Quotation").Rows(0).Item("SubCategory")
                If CategoryCmb.Text = "AssemblyBOM" Then CategoryCmb.Enabled = False
                If CheckNull(RecordCheck.Tables("Quotation").Rows(0).Item("UsageLocation")) = False Then UsageLocationTxt.Text = RecordCheck.Tables("Quotation").Rows(0).Item("UsageLocation")
                ReOrderQtyTxt.Text = VB6.Format(RecordCheck.Tables("Quotation").Rows(0).Item("ReOrderQty"), "###,###,##0")
                If CheckNull(RecordCheck.Tables("Quotation").Rows(0).Item("Comment")) = False Then CommentsRTxt.Text = RecordCheck.Tables("Quotation").Rows(0).Item("Comment")

                ' Here the cost comes from the stored quotation UnitCost and is formatted with the
                ' same 2, 3 or 4 decimal rule as the inventory path.
                If GlobalS.UnitCostDecimalPlaces = 2 Then UnitCostTxt.Text = VB6.Format(RecordCheck.Tables("Quotation").Rows(0).Item("UnitCost"), "###,###,##0.00")
                If GlobalS.UnitCostDecimalPlaces = 3 Then UnitCostTxt.Text = VB6.Format(RecordCheck.Tables("Quotation").Rows(0).Item("UnitCost"), "###,###,##0.000")
                If GlobalS.UnitCostDecimalPlaces = 4 Then UnitCostTxt.Text = VB6.Format(RecordCheck.Tables("Quotation").Rows(0).Item("UnitCost"), "###,###,##0.0000")
                ' The formatted text is parsed back into a Single so the markup below uses the
                ' displayed cost. If the text cannot be converted, for example when it is empty,
                ' the cost becomes 0 and the marked-up price is 0.00.
                Try
                    InventoryLastCost = CSng(UnitCostTxt.Text)
                Catch excep As Exception
                    InventoryLastCost = 0
                End Try
                If SerializedInvFlag = 1 Then
                    If RecordCheck.Tables("Quotation").Rows(0).Item("Serialized") = True Then
                        SerializedChk.CheckState = System.Windows.Forms.CheckState.Checked
                    Else
                        SerializedChk.CheckState = System.Windows.Forms.CheckState.Unchecked
                    End If
                End If

                ' In this path the non-inventory box follows the quotation's SingleLotBid flag,
                ' while the inventory path uses the NonInventory column.
                If RecordCheck.Tables("Quotation").Rows(0).Item("SingleLotBid") = True Then
                    NonInvItemChk.Checked = True
                Else
                    NonInvItemChk.Checked = False
                End If

                If CheckNull(RecordCheck.Tables("Quotation").Rows(0).Item("PurchaseUnits")) = False Then
                    PurchaseUnitsLbl.Text = RecordCheck.Tables("Quotation").Rows(0).Item("PurchaseUnits")
                Else
                    PurchaseUnitsLbl.Text = ""
                End If
                If CheckNull(RecordCheck.Tables("Quotation").Rows(0).Item("InventoryUnits")) = False Then
                    InventoryUnitsLbl.Text = RecordCheck.Tables("Quotation").Rows(0).Item("InventoryUnits")
                Else
                    InventoryUnitsLbl.Text = ""
                End If
                ' The single-line If/Else gives the same result as the blocks above: the formatted
                ' ratio, or an empty label when the value is null.
                If CheckNull(RecordCheck.Tables("Quotation").Rows(0).Item("Purchase_InventoryUnits")) = False Then PurchaseUnit_InventoryUnitLbl.Text = Format(RecordCheck.Tables("Quotation").Rows(0).Item("Purchase_InventoryUnits"), "############") Else PurchaseUnit_InventoryUnitLbl.Text = ""
                ' Unlike the inventory path, the cart fields are copied here whether or not the
                ' web shopping cart option is on.
                If CheckNull(RecordCheck.Tables("Quotation").Rows(0).Item("ItemSize")) = False Then CartSizeTxt.Text = RecordCheck.Tables("Quotation").Rows(0).Item("ItemSize")
                If CheckNull(RecordCheck.Tables("Quotation").Rows(0).Item("ItemColor")) = False Then CartColorTxt.Text = RecordCheck.Tables("Quotation").Rows(0).Item("ItemColor")
                If CheckNull(RecordCheck.Tables("Quotation").Rows(0).Item("ItemStyle")) = False Then CartStyleTxt.Text = RecordCheck.Tables("Quotation").Rows(0).Item("ItemStyle")
                If CheckNull(RecordCheck.Tables("Quotation").Rows(0).Item("ExtenedDescription")) = False Then ExtenedDescriptiontTxt.Text = RecordCheck.Tables("Quotation").Rows(0).Item("ExtenedDescription")
                If CheckNull(RecordCheck.Tables("Quotation").Rows(0).Item("ProductRootNum")) = False Then ProductRootNum.Text = RecordCheck.Tables("Quotation").Rows(0).Item("ProductRootNum")

                If IncludeRetailSellPrice = 1 Then
                    ' The OEM price here uses a wider pattern than the inventory path, and both
                    ' give two decimals with grouping.
                    If CheckNull(RecordCheck.Tables("Quotation").Rows(0).Item("OemSellingPrice")) = False Then SellPriceTxt.Text = Format(RecordCheck.Tables("Quotation").Rows(0).Item("OemSellingPrice"), "###,###,###,##0.00")
                    CartSP = CSng(InventoryLastCost + (InventoryLastCost * (SalesMarkUpPercent * 0.01)))
                    MarkedUpSellPriceTxt.Text = Format(CartSP, "###########0.00")
                End If
            Else
                ' With no match anywhere, the typed stock number is checked only in New or Add
                ' mode, not in Edit mode.
                If NewCmd.Text = "Done" Or AddCmd.Text = "Done" Then
                    If Len(Trim(StockNumTxt.Text)) > 0 Then
                        ' A stock number already used in inventory or in a quotation is cleared,
                        ' so the user has to enter a different one.
                        RecordCheck = StockChk.GetInventoryStockNumInfo(StockNumTxt.Text)
                        If RecordCheck.Tables("Inventory").Rows.Count > 0 Then StockNumTxt.Text = ""

                        RecordCheck = CheckQuote.CheckQuoteForPartNum(StockNumTxt.Text, "StockNum")
                        If RecordCheck.Tables("Quotation").Rows.Count > 0 Then StockNumTxt.Text = ""
                    End If
                End If
            End If
            ' After the quotation path, whether it matched or not, the picture is refreshed from
            ' whatever stock number now stands on the form.
            PictureFilename = Trim(StockNumTxt.Text)
            Image.FindImage(Picture1, PictureFilename)
        End If
        'Set the cursor to the default shape
        Me.Cursor = System.Windows.Forms.Cursors.Default
        ' Reached after every path that did not exit earlier, with the cursor already restored on
        ' the line before.
        Exit Sub
    End Sub

End Class
