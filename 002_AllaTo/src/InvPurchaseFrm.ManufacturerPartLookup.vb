' When focus leaves the manufacturer part number box, the handler converts the typed text
' character by character, trims it and looks it up in inventory. If a match is found while a New,
' Add or Edit command shows its "Done"/"Completo" caption, it first rejects in-house and
' non-inventory assemblies. It then reports the assigned stock number and fills the form from
' three sources: the inventory row, the last purchase of that stock number, and the second-source
' record for the selected supplier. Otherwise, in New or Add mode, it clears a typed stock number
' that already exists in inventory. Both paths load the picture for the resulting stock number and
' restore the cursor.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class InvPurchaseFrm
	Inherits System.Windows.Forms.Form
	
	
	Private Sub ManfPartNumCmb_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ManfPartNumCmb.Leave
        ' With AutoStockNum at 2 nothing below runs, so the text is neither converted nor trimmed
        ' and no lookup happens.
        If AutoStockNum = 2 Then Exit Sub

        Dim ManfPartNum As String
        Dim InvDS As DataSet
        Dim CategoryStr As String
        Dim InventoryDB As New VIC.InventoryInfo
        Dim PurchaseDB As New VIC.PurchaseInfo
        Dim AssemblyDB As New VIC.AssemblyInfo
        Dim SecondSourceDB As New VIC.SecondSourceInfo
        Dim VendorDB As New VIC.VendorInfo
        Dim SubCategoryStr As String = ""
        Dim AssemblyType As String = ""
        Dim PriceFloat As Single
        Dim Resp As MsgBoxResult
        Dim PurchaseItemCost As Single
        Dim SecondSourceDS As DataSet
        Dim QuantityLocal As Integer
        Dim PurchaseCommentStr As String
        'Fix All Single Quote Marks
        ManfPartNum = ""
        ' QuantityLocal serves only as the character index here. Empty text runs no iterations and
        ' leaves ManfPartNum empty. The converted text is written back to the combo, so later
        ' lookups and the visible field both use it.
        For QuantityLocal = 1 To Len(ManfPartNumCmb.Text)
            ManfPartNum = ManfPartNum & GlobalS.CheckAndFixSQLChar1(Mid(ManfPartNumCmb.Text, QuantityLocal, 1))
        Next QuantityLocal
        ManfPartNumCmb.Text = ManfPartNum

        ' Each early Exit Sub below resets the cursor to Default before returning, as does the end
        ' of the method.
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Resp = CType(0, MsgBoxResult)
        ' Trimming comes after the character conversion, so the inventory lookup sees the
        ' converted, trimmed text.
        ManfPartNumCmb.Text = VB.Trim(ManfPartNumCmb.Text)
        InvDS = InventoryDB.GetInventoryManfPartNumInfo(ManfPartNumCmb.Text)
        ' Both the English and the Spanish caption count as entry mode. Edit mode is accepted here
        ' but not in the Else branch. Only the first matching row is used throughout.
        If InvDS.Tables("Inventory").Rows.Count > 0 And (NewCmd.Text = "Done" Or NewCmd.Text = "Completo" Or AddCmd.Text = "Done" Or AddCmd.Text = "Completo" Or EditCmd.Text = "Done" Or EditCmd.Text = "Completo") Then
            CategoryStr = ""
            ' A null Category leaves CategoryStr empty, which skips the assembly checks.
            If CheckNull(InvDS.Tables("Inventory").Rows(0)("Category")) = False Then
                CategoryStr = InvDS.Tables("Inventory").Rows(0)("Category")
            End If
            If CategoryStr = "AssemblyBOM" Then
                AssemblyType = AssemblyDB.GetAssemblyType(ManfPartNumCmb.Text)
                ' Such assemblies are refused outright: the part number is cleared and no other
                ' field is filled.
                If AssemblyType = "In House" Or AssemblyType = "Non Inventory" Then
                    If LanguageFlag = 0 Then Resp = MsgBox("Cannot Purchase an In-House Assembly", MsgBoxStyle.Critical, "AssemblyBOM -- Cannot Process ")
                    If LanguageFlag = 1 Then Resp = MsgBox("No se puede Compra an In-House Asamblea", MsgBoxStyle.Critical, "AsambleaBOM -- No se puede Proceso ")
                    ManfPartNumCmb.Text = ""
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If
                ' A Disassemble assembly only triggers an informational message; filling continues
                ' below.
                If AssemblyType = "Disassemble" Then
                    If LanguageFlag = 0 Then Resp = MsgBox("When Received , this Assembly will be Disassembled" & Chr(13) & "And the Part Quantity(s) will be Added to Inventory", MsgBoxStyle.Information, "Disassemble B.O.M")
                    If LanguageFlag = 1 Then Resp = MsgBox("Cuando Recibido, esta Asamblea se Disassembled" & Chr(13) & "Y la parte Cantidad (s) se agregó a inventario", MsgBoxStyle.Information, "Desensamblar B.O.M")
                End If
            End If
            'Look if I only did this Part
            If Trim(CStr(InvDS.Tables("Inventory").Rows(0)("StockNum"))) = Trim(StockNumTxt.Text) Then
                ' Reached when the found stock number already equals StockNumTxt: the form is left
                ' as it is and no message is shown.
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If

            ' The picture is looked up by the found stock number before the message box appears.
            PictureFilename = Trim(CStr(InvDS.Tables("Inventory").Rows(0)("StockNum")))
            Image.FindImage(Picture1, PictureFilename)

            If LanguageFlag = 0 Then Resp = MsgBox("Stock # Assigned = " + (InvDS.Tables("Inventory").Rows(0)("StockNum")), MsgBoxStyle.Information, "Manf Part # Found in Inventory")
            If LanguageFlag = 1 Then Resp = MsgBox("Número del Inventario  Asignado = " + (InvDS.Tables("Inventory").Rows(0)("StockNum")), MsgBoxStyle.Information, "Número de Parte de Fabricante Encontrado en el Inventario")

            If CheckNull(InvDS.Tables("Inventory").Rows(0)("StockNum")) = False Then StockNumTxt.Text = CStr(InvDS.Tables("Inventory").Rows(0)("StockNum"))
            If CheckNull(InvDS.Tables("Inventory").Rows(0)("ManfName")) = False Then
                ManfNameCmb.Text = CStr(InvDS.Tables("Inventory").Rows(0)("ManfName"))
                ' If assigning Text did not take the value, the name is added to the item list and
                ' assigned again, so the stored manufacturer name always shows.
                If ManfNameCmb.Text <> InvDS.Tables("Inventory").Rows(0)("ManfName") Then
                    ManfNameCmb.Items.Add(InvDS.Tables("Inventory").Rows(0)("ManfName"))
                    ManfNameCmb.Text = CStr(InvDS.Tables("Inventory").Rows(0)("ManfName"))
                End If
            End If

            If CheckNull(InvDS.Tables("Inventory").Rows(0)("PurchaseUnits")) = False Then
                PurchaseUnitsLbl.Text = CStr(InvDS.Tables("Inventory").Rows(0)("PurchaseUnits"))
            Else
                PurchaseUnitsLbl.Text = ""
            End If
            If CheckNull(InvDS.Tables("Inventory").Rows(0)("InventoryUnits")) = False Then
                InventoryUnitsLbl.Text = CStr(InvDS.Tables("Inventory").Rows(0)("InventoryUnits"))
            Else
                InventoryUnitsLbl.Text = ""
            End If
            If CheckNull(InvDS.Tables("Inventory").Rows(0)("Purchase_InventoryUnits")) = False Then
                ' The pattern has only optional digit places, so the ratio shows as a whole number
                ' with no separators, e.g. 12 shows "12".
                PurchaseUnit_InventoryUnitLbl.Text = Format(InvDS.Tables("Inventory").Rows(0)("Purchase_InventoryUnits"), "############")
            Else
                PurchaseUnit_InventoryUnitLbl.Text = ""
            End If

            If CheckNull(InvDS.Tables("Inventory").Rows(0)("PartDescription")) = False Then
                PartDescriptionTxt.Text = CStr(InvDS.Tables("Inventory").Rows(0)("PartDescription"))
            End If
            ' AssemblyType is only set for AssemblyBOM parts. An "Out Sourced" assembly therefore
            ' takes its revision from the assembly record, and every other part takes the revision
            ' of its last purchase. StockNumTxt was already set above.
            If AssemblyType = "Out Sourced" Then
                RevNumTxt.Text = AssemblyDB.GetAssemblyRevision(StockNumTxt.Text)
            Else
                RevNumTxt.Text = PurchaseDB.GetLastPurchaseRevNum(StockNumTxt.Text)
            End If
            If CheckNull(InvDS.Tables("Inventory").Rows(0)("PartDateCode")) = False Then PartDateCodeTxt.Text = CStr(InvDS.Tables("Inventory").Rows(0)("PartDateCode"))
            If CheckNull(InvDS.Tables("Inventory").Rows(0)("CycleCountCode")) = False Then CycleCountCodeTxt.Text = InvDS.Tables("Inventory").Rows(0)("CycleCountCode")

            If CheckNull(InvDS.Tables("Inventory").Rows(0)("Category")) = False Then CategoryStr = CStr(InvDS.Tables("Inventory").Rows(0)("Category"))
            If CheckNull(InvDS.Tables("Inventory").Rows(0)("SubCategory")) = False Then SubCategoryStr = CStr(InvDS.Tables("Inventory").Rows(0)("SubCategory"))


            CategoryCmb.Text = CategoryStr
            ' Same re-add step as for the manufacturer name, so category and subcategory values
            ' absent from the lists still display.
            If CategoryCmb.Text <> CategoryStr Then
                CategoryCmb.Items.Add((CategoryStr))
                CategoryCmb.Text = CategoryStr
            End If

            SubCategoryCmb.Text = SubCategoryStr
            If SubCategoryCmb.Text <> SubCategoryStr Then
                SubCategoryCmb.Items.Add((SubCategoryStr))
                SubCategoryCmb.Text = SubCategoryStr
            End If

            ' Assembly parts keep their category: the combo and the add-category button are
            ' disabled or hidden.
            If CategoryCmb.Text = "AssemblyBOM" Then
                CategoryCmb.Enabled = False
                AddCategoryCmd.Visible = False
            End If


            If CheckNull(InvDS.Tables("Inventory").Rows(0)("UsageLocation")) = False Then UsageLocationTxt.Text = CStr(InvDS.Tables("Inventory").Rows(0)("UsageLocation"))
            ' No null check here; the trailing 0 placeholder means 0 shows as "0" and 1500 shows
            ' as "1,500".
            ReOrderQtyTxt.Text = VB6.Format(InvDS.Tables("Inventory").Rows(0)("ReOrderQty"), "###,###,##0")
            ' Cost and comments come from purchase history for the stock number just filled in.
            ' The cost feeds both the unit cost field and the markup price below.
            PurchaseItemCost = PurchaseDB.GetLastPurchaseItemCost(StockNumTxt.Text)
            PurchaseCommentStr = PurchaseDB.GetLastPurchaseComments(StockNumTxt.Text)
            ' The second-source record is keyed by both the part number and the currently selected
            ' supplier. Only its vendor internal part number is used.
            SecondSourceDS = SecondSourceDB.GetSingleSourceManfPartNum_SupplierName(ManfPartNumCmb.Text, SupplierNameCmb.Text)
            If SecondSourceDS.Tables("SecondSource").Rows.Count > 0 Then
                If CheckNull(SecondSourceDS.Tables("SecondSource").Rows(0)("VendorInternalPartNum")) = False Then VendorInternalPartNumTxt.Text = SecondSourceDS.Tables("SecondSource").Rows(0)("VendorInternalPartNum")
            End If
            ' Existing comment text is kept when the last purchase has blank comments.
            If Len(Trim(PurchaseCommentStr)) > 0 Then
                CommentsRTxt.Text = PurchaseCommentStr
            End If


            ' Only 2, 3 or 4 places are handled; any other UnitCostDecimalPlaces leaves
            ' UnitCostTxt unchanged. For example, 1234.5 at 3 places gives "1,234.500".
            If UnitCostDecimalPlaces = 2 Then UnitCostTxt.Text = VB6.Format(PurchaseItemCost, "##,###,##0.00")
            If UnitCostDecimalPlaces = 3 Then UnitCostTxt.Text = VB6.Format(PurchaseItemCost, "##,###,##0.000")
            If UnitCostDecimalPlaces = 4 Then UnitCostTxt.Text = VB6.Format(PurchaseItemCost, "##,###,##0.0000")

            UsedLastStockNum = False

            ' The serialized box is only touched when serialized inventory is enabled, while the
            ' non-inventory box below is always set from the row.
            If SerializedInvFlag = 1 Then
                If InvDS.Tables("Inventory").Rows(0)("Serialized") = True Then
                    SerializedChk.CheckState = System.Windows.Forms.CheckState.Checked
                Else
                    SerializedChk.CheckState = System.Windows.Forms.CheckState.Unchecked
                End If
            End If

            If InvDS.Tables("Inventory").Rows(0)("NonInventory") = True Then
                NonInvItemChk.CheckState = System.Windows.Forms.CheckState.Checked
            Else
                NonInvItemChk.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If


            If WebShoppingCartFlag = 1 Then
                If CheckNull(InvDS.Tables("Inventory").Rows(0)("ItemSize")) = False Then CartSizeTxt.Text = CStr(InvDS.Tables("Inventory").Rows(0)("ItemSize"))
                If CheckNull(InvDS.Tables("Inventory").Rows(0)("ItemColor")) = False Then CartColorTxt.Text = CStr(InvDS.Tables("Inventory").Rows(0)("ItemColor"))
                If CheckNull(InvDS.Tables("Inventory").Rows(0)("ItemStyle")) = False Then CartStyleTxt.Text = CStr(InvDS.Tables("Inventory").Rows(0)("ItemStyle"))
                If CheckNull(InvDS.Tables("Inventory").Rows(0)("ExtenedDescription")) = False Then ExtenedDescriptiontTxt.Text = CStr(InvDS.Tables("Inventory").Rows(0)("ExtenedDescription"))
                If CheckNull(InvDS.Tables("Inventory").Rows(0)("ProductRootNum")) = False Then ProductRootNum.Text = CStr(InvDS.Tables("Inventory").Rows(0)("ProductRootNum"))
            End If

            If IncludeRetailSellPrice = 1 Then
                If CheckNull(InvDS.Tables("Inventory").Rows(0)("OemSellingPrice")) = False Then SellPriceTxt.Text = Format(InvDS.Tables("Inventory").Rows(0)("OemSellingPrice"), "##,###,##0.00")
                'x% mark up
                PriceFloat = PurchaseItemCost + (PurchaseItemCost * (SalesMarkUpPercent * 0.01))
                ' Cost 10.00 with SalesMarkUpPercent 25 gives 10 + 10 × 0.25 = 12.50. This is
                ' based on last purchase cost, not on the stored selling price shown above.
                MarkedUpSellPriceTxt.Text = Format(PriceFloat, "###########0.00")
            End If


            ' A null price shows "0.00". Any exception aborts the remaining assignments, so prices
            ' after the failing one keep their previous text.
            Try
                If CheckNull(InvDS.Tables("Inventory").Rows(0)("Price1")) = False Then Price1Txt.Text = VB6.Format(InvDS.Tables("Inventory").Rows(0)("Price1"), "###########0.00") Else Price1Txt.Text = "0.00"
                If CheckNull(InvDS.Tables("Inventory").Rows(0)("Price2")) = False Then Price2Txt.Text = VB6.Format(InvDS.Tables("Inventory").Rows(0)("Price2"), "###########0.00") Else Price2Txt.Text = "0.00"
                If CheckNull(InvDS.Tables("Inventory").Rows(0)("Price3")) = False Then Price3Txt.Text = VB6.Format(InvDS.Tables("Inventory").Rows(0)("Price3"), "###########0.00") Else Price3Txt.Text = "0.00"
                If CheckNull(InvDS.Tables("Inventory").Rows(0)("Price4")) = False Then Price4Txt.Text = VB6.Format(InvDS.Tables("Inventory").Rows(0)("Price4"), "###########0.00") Else Price4Txt.Text = "0.00"
                If CheckNull(InvDS.Tables("Inventory").Rows(0)("Price5")) = False Then Price5Txt.Text = VB6.Format(InvDS.Tables("Inventory").Rows(0)("Price5"), "###########0.00") Else Price5Txt.Text = "0.00"
                If CheckNull(InvDS.Tables("Inventory").Rows(0)("Price6")) = False Then Price6Txt.Text = VB6.Format(InvDS.Tables("Inventory").Rows(0)("Price6"), "###########0.00") Else Price6Txt.Text = "0.00"
            Catch ex As Exception
                'do nothing
            End Try
        Else 'Not (dup found)
            ' Reached when there is no match or the form is not in entry mode. Only in New or Add
            ' mode with a non-blank stock number: if that stock number already exists in
            ' inventory, StockNumTxt is cleared.
            If (NewCmd.Text = "Done" Or NewCmd.Text = "Completo" Or AddCmd.Text = "Done" Or AddCmd.Text = "Completo") AndAlso Len(Trim(StockNumTxt.Text)) > 0 Then
                InvDS = InventoryDB.GetInventoryStockNumInfo(StockNumTxt.Text)
                If InvDS.Tables("Inventory").Rows.Count > 0 Then StockNumTxt.Text = ""
            End If
            ' The picture lookup uses whatever stock number remains, which may be empty after the
            ' clearing above.
            PictureFilename = Trim(StockNumTxt.Text)
            Image.FindImage(Picture1, PictureFilename)
        End If
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub
End Class
