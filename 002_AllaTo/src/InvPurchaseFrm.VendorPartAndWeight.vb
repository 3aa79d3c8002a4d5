' When focus leaves the vendor internal part number box, the code cleans the entry character by
' character and looks up a second-source record for that part number and the selected supplier. If
' the form is in new, add or edit mode and that record's manufacturer part number differs from the
' one shown, it fills the form from the matching inventory row and the last purchase of that stock
' number. The form's controls and GlobalS settings are the only state involved. The weight box
' handlers select its text on entry and force a non-numeric value to "0" on exit.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class InvPurchaseFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills purchase fields from inventory when a known vendor part number is entered, using the
    ''' second-source row only to find the stock number and manufacturer part number.
    ''' </summary>
    Private Sub VendorInternalPartNumTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles VendorInternalPartNumTxt.Leave

        ' With AutoStockNum set to 2, no lookup is done and the box keeps the text exactly as
        ' typed, uncleaned.
        If GlobalS.AutoStockNum = 2 Then Exit Sub
        'TESTED OK 18 APR 2013

        Dim Category As String = ""
        Dim cm As VIC.InventoryInfo
        Dim cm1 As VIC.PurchaseInfo
        Dim cm2 As VIC.SecondSourceInfo

        Dim SubCategory As String = ""
        Dim LastItemCost As Single
        Dim ResultDialog As MsgBoxResult
        Dim itemcost As Single
        Dim LastPurchaseComments As String

        cm = New VIC.InventoryInfo
        cm1 = New VIC.PurchaseInfo
        cm2 = New VIC.SecondSourceInfo

        Dim cleaned As String = ""
        Dim i As Integer
        ' Each character is passed through CheckAndFixSQLChar1 and the results are joined; an
        ' empty box skips the loop and stays empty.
        For i = 1 To Len(VendorInternalPartNumTxt.Text)
            cleaned = cleaned & GlobalS.CheckAndFixSQLChar1(Mid(VendorInternalPartNumTxt.Text, i, 1))
        Next i

        ' The cleaned text is written back first so that the lookup below and the box both use the
        ' same value.
        VendorInternalPartNumTxt.Text = cleaned

        Dim rsTemp15 As DataSet = cm2.GetSingleSourceVendorInternalPartNum_SupplierName(VendorInternalPartNumTxt.Text, SupplierNameCmb.Text)
        ' The mode is read from the button captions in English or Spanish, so a caption change
        ' breaks this test. Outside those modes, or with no second-source match, nothing on the
        ' form changes.
        If rsTemp15.Tables("SecondSource").Rows.Count > 0 And (NewCmd.Text = "Done" Or NewCmd.Text = "Completo" Or AddCmd.Text = "Done" Or AddCmd.Text = "Completo" Or EditCmd.Text = "Done" Or EditCmd.Text = "Completo") Then
            ' The comparison ignores case, so "abc-1" against a stored "ABC-1" counts as a match
            ' and does not refill the form.
            If Not GlobalS.CheckNull(rsTemp15.Tables("SecondSource").Rows(0).Item("ManfPartNum")) AndAlso UCase(ManfPartNumCmb.Text) <> UCase(rsTemp15.Tables("SecondSource").Rows(0).Item("ManfPartNum")) Then

                ' LanguageFlag 0 gives the English message and 1 the Spanish one; any other value
                ' shows no message but still refills the form.
                If GlobalS.LanguageFlag = 0 Then
                    ResultDialog = MsgBox("ManfPart # Assigned = " + rsTemp15.Tables("SecondSource").Rows(0).Item("ManfPartNum"), MsgBoxStyle.Information, "Stock # Found in Inventory")
                End If

                If GlobalS.LanguageFlag = 1 Then
                    ResultDialog = MsgBox("Número de Parte de Fabricante Asignado = " + rsTemp15.Tables("SecondSource").Rows(0).Item("ManfPartNum"), MsgBoxStyle.Information, "Número del Inventario Encontrado en el Inventario")
                End If
                ' The stock number found here is the key for the inventory lookup that follows.
                If Not GlobalS.CheckNull(rsTemp15.Tables("SecondSource").Rows(0).Item("StockNum")) Then StockNumTxt.Text = rsTemp15.Tables("SecondSource").Rows(0).Item("StockNum")
                If Not GlobalS.CheckNull(rsTemp15.Tables("SecondSource").Rows(0).Item("ManfPartNum")) Then ManfPartNumCmb.Text = rsTemp15.Tables("SecondSource").Rows(0).Item("ManfPartNum")

                Dim rsTemp As DataSet = cm.GetInventoryStockNumInfo(StockNumTxt.Text)
                ' With no inventory row, the method ends after only the stock number and
                ' manufacturer part number have changed; every other field keeps its earlier
                ' value.
                If rsTemp.Tables("Inventory").Rows.Count = 0 Then Exit Sub

                If Not GlobalS.CheckNull(rsTemp.Tables("Inventory").Rows(0).Item("PurchaseUnits")) Then
                    PurchaseUnitsLbl.Text = rsTemp.Tables("Inventory").Rows(0).Item("PurchaseUnits")
                Else
                    PurchaseUnitsLbl.Text = ""
                End If
                If Not GlobalS.CheckNull(rsTemp.Tables("Inventory").Rows(0).Item("InventoryUnits")) Then
                    InventoryUnitsLbl.Text = rsTemp.Tables("Inventory").Rows(0).Item("InventoryUnits")
                Else
                    InventoryUnitsLbl.Text = ""
                End If
                If Not GlobalS.CheckNull(rsTemp.Tables("Inventory").Rows(0).Item("Purchase_InventoryUnits")) Then
                    ' The all-"#" pattern has no decimal point, so the ratio is rounded to a whole
                    ' number (12.6 shows as 13).
                    PurchaseUnit_InventoryUnitLbl.Text = VB.Format(rsTemp.Tables("Inventory").Rows(0).Item("Purchase_InventoryUnits"), "############")
                Else
                    PurchaseUnit_InventoryUnitLbl.Text = ""
                End If
                ' The global picture filename is set before the image lookup so that FindImage
                ' loads the picture named by this stock number into Picture1.
                GlobalS.PictureFilename = Trim(rsTemp.Tables("Inventory").Rows(0).Item("StockNum"))
                Image.FindImage(Picture1, GlobalS.PictureFilename)
                If Not GlobalS.CheckNull(rsTemp.Tables("Inventory").Rows(0).Item("StockNum")) Then
                    StockNumTxt.Text = rsTemp.Tables("Inventory").Rows(0).Item("StockNum")
                End If
                If Not GlobalS.CheckNull(rsTemp.Tables("Inventory").Rows(0).Item("ManfName")) Then
                    ManfNameCmb.Text = rsTemp.Tables("Inventory").Rows(0).Item("ManfName")
                    ' When the combo does not take the assigned text, for example because the
                    ' value is not one of its items, the value is added to its list and assigned
                    ' again. The category and subcategory combos below use the same pattern.
                    If ManfNameCmb.Text <> rsTemp.Tables("Inventory").Rows(0).Item("ManfName") Then
                        ManfNameCmb.Items.Add(rsTemp.Tables("Inventory").Rows(0).Item("ManfName"))
                        ManfNameCmb.Text = rsTemp.Tables("Inventory").Rows(0).Item("ManfName")
                    End If
                End If
                If Not GlobalS.CheckNull(rsTemp.Tables("Inventory").Rows(0).Item("ManfPartNum")) Then ManfPartNumCmb.Text = rsTemp.Tables("Inventory").Rows(0).Item("ManfPartNum")
                If Not GlobalS.CheckNull(rsTemp.Tables("Inventory").Rows(0).Item("PartDescription")) Then PartDescriptionTxt.Text = rsTemp.Tables("Inventory").Rows(0).Item("PartDescription")
                ' The revision number comes from the last purchase of this stock number, not from
                ' the inventory row.
                RevNumTxt.Text = cm1.GetLastPurchaseRevNum(StockNumTxt.Text)
                If Not GlobalS.CheckNull(rsTemp.Tables("Inventory").Rows(0).Item("PartDateCode")) Then PartDateCodeTxt.Text = rsTemp.Tables("Inventory").Rows(0).Item("PartDateCode")
                If Not GlobalS.CheckNull(rsTemp.Tables("Inventory").Rows(0).Item("CycleCountCode")) Then CycleCountCodeTxt.Text = rsTemp.Tables("Inventory").Rows(0).Item("CycleCountCode")
                If Not GlobalS.CheckNull(rsTemp.Tables("Inventory").Rows(0).Item("Category")) Then Category = rsTemp.Tables("Inventory").Rows(0).Item("Category")
                If Not GlobalS.CheckNull(rsTemp.Tables("Inventory").Rows(0).Item("SubCategory")) Then SubCategory = rsTemp.Tables("Inventory").Rows(0).Item("SubCategory")

                ' Category and SubCategory start as empty strings, so a null column clears the
                ' combo instead of leaving the previous value.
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
                'Disable editing to the AssemblyBom category
                If CategoryCmb.Text = "AssemblyBOM" Then
                    CategoryCmb.Enabled = False
                End If

                If Not GlobalS.CheckNull(rsTemp.Tables("Inventory").Rows(0).Item("UsageLocation")) Then UsageLocationTxt.Text = rsTemp.Tables("Inventory").Rows(0).Item("UsageLocation")
                ' ReOrderQty is formatted without a null check and is shown with thousands
                ' separators and no decimals.
                ReOrderQtyTxt.Text = VB6.Format(rsTemp.Tables("Inventory").Rows(0).Item("ReOrderQty"), "###,###,##0")

                ' The last purchase cost feeds both the unit cost box and the marked-up sell price
                ' below.
                LastItemCost = cm1.GetLastPurchaseItemCost(StockNumTxt.Text)
                LastPurchaseComments = cm1.GetLastPurchaseComments(StockNumTxt.Text)

                ' Stored comments replace the comments box only when they hold more than
                ' whitespace.
                If Len(Trim(LastPurchaseComments)) > 0 Then CommentsRTxt.Text = LastPurchaseComments

                ' Only 2, 3 or 4 decimal places are handled; any other setting leaves UnitCostTxt
                ' unchanged. For example, a cost of 1234.5 with 3 places shows as "1,234.500".
                If GlobalS.UnitCostDecimalPlaces = 2 Then
                    UnitCostTxt.Text = VB6.Format(LastItemCost, "###,###,##0.00")
                End If
                If GlobalS.UnitCostDecimalPlaces = 3 Then
                    UnitCostTxt.Text = VB6.Format(LastItemCost, "###,###,##0.000")
                End If
                If GlobalS.UnitCostDecimalPlaces = 4 Then
                    UnitCostTxt.Text = VB6.Format(LastItemCost, "###,###,##0.0000")
                End If
                GlobalS.UsedLastStockNum = False

                ' The serialized box is set only when serialized inventory is turned on; otherwise
                ' it keeps its current state.
                If GlobalS.SerializedInvFlag = 1 Then
                    If rsTemp.Tables("Inventory").Rows(0).Item("Serialized") = True Then
                        SerializedChk.CheckState = System.Windows.Forms.CheckState.Checked
                    Else
                        SerializedChk.CheckState = System.Windows.Forms.CheckState.Unchecked
                    End If
                End If

                ' The NonInventory column is compared to True with no null check, unlike most
                ' fields above.
                If rsTemp.Tables("Inventory").Rows(0).Item("NonInventory") = True Then
                    NonInvItemChk.CheckState = System.Windows.Forms.CheckState.Checked
                Else
                    NonInvItemChk.CheckState = System.Windows.Forms.CheckState.Unchecked
                End If

                ' The cart fields are filled only when the web shopping cart feature is on, and a
                ' null column leaves its box as it was.
                If GlobalS.WebShoppingCartFlag = 1 Then
                    If Not GlobalS.CheckNull(rsTemp.Tables("Inventory").Rows(0).Item("ItemSize")) Then CartSizeTxt.Text = rsTemp.Tables("Inventory").Rows(0).Item("ItemSize")
                    If Not GlobalS.CheckNull(rsTemp.Tables("Inventory").Rows(0).Item("ItemColor")) Then CartColorTxt.Text = rsTemp.Tables("Inventory").Rows(0).Item("ItemColor")
                    If Not GlobalS.CheckNull(rsTemp.Tables("Inventory").Rows(0).Item("ItemStyle")) Then CartStyleTxt.Text = rsTemp.Tables("Inventory").Rows(0).Item("ItemStyle")
                    If Not GlobalS.CheckNull(rsTemp.Tables("Inventory").Rows(0).Item("ExtenedDescription")) Then ExtenedDescriptiontTxt.Text = rsTemp.Tables("Inventory").Rows(0).Item("ExtenedDescription")
                    If Not GlobalS.CheckNull(rsTemp.Tables("Inventory").Rows(0).Item("ProductRootNum")) Then ProductRootNum.Text = rsTemp.Tables("Inventory").Rows(0).Item("ProductRootNum")
                End If

                If GlobalS.IncludeRetailSellPrice = 1 Then
                    If Not GlobalS.CheckNull(rsTemp.Tables("Inventory").Rows(0).Item("OemSellingPrice")) Then SellPriceTxt.Text = VB.Format(rsTemp.Tables("Inventory").Rows(0).Item("OemSellingPrice"), "##,###,##0.00")
                    ' The markup is a percentage of the last cost. A cost of 10 with
                    ' SalesMarkUpPercent 25 gives 10 + 10 × 0.25 = 12.5, which shows as "12.50".
                    itemcost = LastItemCost + LastItemCost * (GlobalS.SalesMarkUpPercent * 0.01)
                    MarkedUpSellPriceTxt.Text = VB.Format(itemcost, "###########0.00")
                End If

                ' Each price tier shows two decimals, or "0.00" when null. An exception is
                ' swallowed, so any tier after the failing one keeps its earlier text.
                Try
                    If Not GlobalS.CheckNull(rsTemp.Tables("Inventory").Rows(0).Item("Price1")) Then
                        Price1Txt.Text = VB6.Format(rsTemp.Tables("Inventory").Rows(0).Item("Price1"), "###########0.00")
                    Else
                        Price1Txt.Text = "0.00"
                    End If
                    If Not GlobalS.CheckNull(rsTemp.Tables("Inventory").Rows(0).Item("Price2")) Then
                        Price2Txt.Text = VB6.Format(rsTemp.Tables("Inventory").Rows(0).Item("Price2"), "###########0.00")
                    Else
                        Price2Txt.Text = "0.00"
                    End If
                    If Not GlobalS.CheckNull(rsTemp.Tables("Inventory").Rows(0).Item("Price3")) Then
                        Price3Txt.Text = VB6.Format(rsTemp.Tables("Inventory").Rows(0).Item("Price3"), "###########0.00")
                    Else
                        Price3Txt.Text = "0.00"
                    End If
                    If Not GlobalS.CheckNull(rsTemp.Tables("Inventory").Rows(0).Item("Price4")) Then
                        Price4Txt.Text = VB6.Format(rsTemp.Tables("Inventory").Rows(0).Item("Price4"), "###########0.00")
                    Else
                        Price4Txt.Text = "0.00"
                    End If
                    If Not GlobalS.CheckNull(rsTemp.Tables("Inventory").Rows(0).Item("Price5")) Then
                        Price5Txt.Text = VB6.Format(rsTemp.Tables("Inventory").Rows(0).Item("Price5"), "###########0.00")
                    Else
                        Price5Txt.Text = "0.00"
                    End If
                    If Not GlobalS.CheckNull(rsTemp.Tables("Inventory").Rows(0).Item("Price6")) Then
                        Price6Txt.Text = VB6.Format(rsTemp.Tables("Inventory").Rows(0).Item("Price6"), "###########0.00")
                    Else
                        Price6Txt.Text = "0.00"
                    End If
                Catch ex As Exception
                End Try
            End If
        End If

    End Sub

    ''' <summary>
    ''' The selection length is set to the trimmed text length to highlight the current weight for
    ''' overtyping.
    ''' </summary>
    Private Sub WeightTxt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WeightTxt.Enter
        WeightTxt.SelectionLength = Len(Trim(WeightTxt.Text))
    End Sub

    Private Sub WeightTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WeightTxt.Leave
        ' Any text IsNumeric rejects, including an empty box, becomes "0", so the weight box never
        ' holds non-numeric text once the user leaves it.
        If Not IsNumeric(WeightTxt.Text) Then WeightTxt.Text = "0"
    End Sub

End Class
