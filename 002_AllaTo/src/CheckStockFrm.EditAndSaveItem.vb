' Switches an item's stock detail form between a read-only view and an edit mode, and saves the
' edited values. One button click handler does both: its caption, "Edit"/"Editar" or
' "Done"/"Completo", decides which branch runs. The Edit branch unlocks and highlights fields and
' snapshots the category, subcategory and serialized state into form fields. The Done branch uses
' those snapshots. It validates or adds the category and subcategory, reconciles serial-number
' records when serialization was toggled, and normalizes prices, quantities and text. It then
' writes everything through VIC.InventoryInfo.EditInventoryItem. A Done click that fails
' validation exits early and leaves the form in edit mode, so the user can correct it and click
' again.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Friend Class CheckStockFrm
    Inherits System.Windows.Forms.Form
        ''' <summary>
        ''' Handles both halves of the edit cycle. The button's own caption is the state, and the
        ''' Done branch relies on OldCategoryName, OldSubCategoryName and TmpSerialized having been
        ''' set by an earlier Edit click on the same item.
        ''' </summary>
        Private Sub EditQtyCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EditQtyCmd.Click

            Dim Response As MsgBoxResult
            Dim SerialResponse As MsgBoxResult
            Dim TempCategoryRs As DataSet
            Dim Cat As New VIC.CategoryInfo
            Dim Ncat As Integer

            Dim SNI As New VIC.SerialNumberInfo
            Dim InvRs As DataSet
            Dim SearchableText1 As String
            Dim j As Integer
            Dim SubCatTmp As String = ""
            Dim i As Integer
            Dim X As String = ""
            Dim MyInv As New VIC.InventoryInfo
            Dim QtyToAdd As Integer
            Dim TempCatTmp As String = ""

            ' With no stock number loaded there is no item to edit or save, so neither branch
            ' runs.
            If VB.Len(Trim(Me.InternalInHouseStockNumTxt.Text)) < 1 Then Exit Sub '0 item selected...don't do anything
            ' Both language captions are accepted, so the mode check works whatever LanguageFlag
            ' was when the caption was set.
            If Me.EditQtyCmd.Text = "Edit" Or Me.EditQtyCmd.Text = "Editar" Then '=======Edit =======
                If GlobalS.LanguageFlag = 0 Then Me.EditQtyCmd.Text = "Done"
                If GlobalS.LanguageFlag = 1 Then Me.EditQtyCmd.Text = "Completo"
                Me.SearchLst.Enabled = False
                Me.EnterTxt.Enabled = False
                Me.SearchByFrame.Enabled = False
                Me.RefineCmd.Enabled = False
                Me.AddCategoryCmd.Visible = True
                Me.InHouseCategoryTxt.Visible = False
                Me.CategoryCmb.Visible = True
                Me.SubCategoryTxt.Visible = False
                Me.SubCategoryCmb.Visible = True
                ' Seeds the combos with the current values, so a user who changes nothing saves
                ' the same category and subcategory back; a blank text box gives an empty combo.
                If VB.Len(Trim(Me.InHouseCategoryTxt.Text)) > 0 Then Me.CategoryCmb.Text = Me.InHouseCategoryTxt.Text Else Me.CategoryCmb.Text = ""
                If VB.Len(Trim(Me.SubCategoryTxt.Text)) > 0 Then Me.SubCategoryCmb.Text = Me.SubCategoryTxt.Text Else Me.SubCategoryCmb.Text = ""

            ' An item already in AssemblyBOM keeps that category, because both combos are disabled
            ' for it; every other item gets both combos enabled.
            If Me.InHouseCategoryTxt.Text = "AssemblyBOM" Then 'Don't allow to change the category out of AssemblyBOM'
                Me.CategoryCmb.Enabled = False
                Me.SubCategoryCmb.Enabled = False
            Else 'enable both to select category as any other'
                Me.CategoryCmb.Enabled = True
                Me.SubCategoryCmb.Enabled = True
            End If

                Me.CategoryCmb.BackColor = System.Drawing.Color.LightYellow
                Me.SubCategoryCmb.BackColor = System.Drawing.Color.LightYellow
                Me.BinLocationTxt.BackColor = System.Drawing.Color.LightYellow
                Me.ReOrderQtyTxt.BackColor = System.Drawing.Color.PaleGoldenrod
            ' The maximum quantity field only becomes editable when multi-warehouse mode is on;
            ' otherwise it stays as it was.
            If GlobalS.MultiWarehouseFlag = 1 Then
                Me.MaxTxt.ReadOnly = False
                Me.MaxTxt.BackColor = System.Drawing.Color.PaleGoldenrod
            End If

                Me.ReOrderQtyTxt.ReadOnly = False
                Me.BinLocationTxt.ReadOnly = False
            ' These snapshots survive until the Done click, where they decide whether the category
            ' or subcategory was changed.
            OldCategoryName = InHouseCategoryTxt.Text
            OldSubCategoryName = SubCategoryTxt.Text
                Me.CycleCountCodeTxt.ReadOnly = False
                Me.CycleCountCodeTxt.BackColor = System.Drawing.Color.LightYellow
                Me.SerializedChk.Enabled = True
            If GlobalS.IncludeRetailSellPrice = 1 Then

                Me.SellPriceTxt.ReadOnly = False
                Me.SellPriceTxt.BackColor = System.Drawing.Color.PaleGoldenrod

            End If

                Me.Price1Txt.ReadOnly = False
                Me.Price2Txt.ReadOnly = False
                Me.Price3Txt.ReadOnly = False
                Me.Price4Txt.ReadOnly = False
                Me.Price5Txt.ReadOnly = False
                Me.Price6Txt.ReadOnly = False
                Me.Price1Txt.BackColor = System.Drawing.Color.PaleGoldenrod
                Me.Price2Txt.BackColor = System.Drawing.Color.PaleGoldenrod
                Me.Price3Txt.BackColor = System.Drawing.Color.PaleGoldenrod
                Me.Price4Txt.BackColor = System.Drawing.Color.PaleGoldenrod
                Me.Price5Txt.BackColor = System.Drawing.Color.PaleGoldenrod
                Me.Price6Txt.BackColor = System.Drawing.Color.PaleGoldenrod
                Me.CustomTxt1.ReadOnly = False
                Me.CustomTxt1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
                Me.CustomTxt1.BackColor = System.Drawing.Color.LightYellow
                Me.CustomTxt2.ReadOnly = False
                Me.CustomTxt2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
                Me.CustomTxt2.BackColor = System.Drawing.Color.LightYellow
                Me.CustomTxt3.ReadOnly = False
                Me.CustomTxt3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
                Me.CustomTxt3.BackColor = System.Drawing.Color.LightYellow
                Me.CustomTxt4.ReadOnly = False
                Me.CustomTxt4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
                Me.CustomTxt4.BackColor = System.Drawing.Color.LightYellow
                Me.CustomTxt5.ReadOnly = False
                Me.CustomTxt5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
                Me.CustomTxt5.BackColor = System.Drawing.Color.LightYellow
                ' Records the serialized state at the start of editing (CheckState.Unchecked is 0,
                ' Checked is 1). At Done this is compared with the checkbox to detect a switch in
                ' either direction.
                TmpSerialized = SerializedChk.CheckState
            ElseIf Me.EditQtyCmd.Text = "Done" Or Me.EditQtyCmd.Text = "Completo" Then ' ===  Done  ==='
                ' A blank category skips the category and subcategory checks entirely; the save
                ' below still runs.
                If VB.Len(Trim(Me.CategoryCmb.Text)) > 0 Then '{'Check this first
                    ' Blocks moving an item into AssemblyBOM: the combo must read AssemblyBOM and
                    ' the category or subcategory must differ from the snapshot. An AssemblyBOM
                    ' item left unchanged passes, because its combos were disabled.
                    If (Trim(OldCategoryName) <> Trim(Me.CategoryCmb.Text) Or Trim(OldSubCategoryName) <> Trim(Me.SubCategoryTxt.Text)) And Me.CategoryCmb.Text = "AssemblyBOM" Then
                        If GlobalS.LanguageFlag = 0 Then Response = MsgBox("Cannot Change category to AssemblyBOM ", MsgBoxStyle.Critical, "AssemblyBOM is Reserved for Assemblies ONLY")
                        If GlobalS.LanguageFlag = 1 Then Response = MsgBox("Usted no puede cambiar la categoría a AssemblyBOM", MsgBoxStyle.Critical, "AssemblyBOM es Reservado para Asambleas Sólo")
                        ' Leaving here keeps the "Done" caption and the unlocked fields, so
                        ' nothing is saved and the user can pick another category.
                        Exit Sub
                    End If
                    TempCatTmp = ""
                    ' Rebuilds the category name one character at a time through
                    ' CheckAndFixSQLChar1, so the lookup, any insert and the saved value all use
                    ' the rewritten text.
                    For i = 1 To VB.Len(CategoryCmb.Text)
                        TempCatTmp = TempCatTmp & GlobalS.CheckAndFixSQLChar1(VB.Mid(CategoryCmb.Text, i, 1))
                    Next i
                    CategoryCmb.Text = TempCatTmp
                    TempCategoryRs = Cat.GetSingleCategoryInfo(Trim(CategoryCmb.Text))
                    ' Zero rows in the Category table means the name is unknown, and the user is
                    ' offered to create it.
                    If TempCategoryRs.Tables("Category").Rows.Count() = 0 Then
                        If GlobalS.LanguageFlag = 0 Then Response = MsgBox("Add to Category Database ?", MsgBoxStyle.YesNo, "Category Not Found")
                        If GlobalS.LanguageFlag = 1 Then Response = MsgBox("Añadir a la categoría base de datos?", MsgBoxStyle.YesNo, "Categoría no encontrada")
                        If Response = MsgBoxResult.Yes Then
                            ' New names are cut to 30 characters before insertion. For a
                            ' 35-character name, only its first 30 characters are stored and kept
                            ' in the combo.
                            CategoryCmb.Text = Microsoft.VisualBasic.Left(CategoryCmb.Text, 30)
                            Cat.AddNewCategory(CategoryCmb.Text)
                            TempCategoryRs = Cat.GetAllInfo()
                            ' DoNotExecFlag is True only while the combo list is cleared and
                            ' refilled from the full category list, and is reset right after.
                            GlobalS.DoNotExecFlag = True
                            CategoryCmb.Items.Clear()
                            ' The loop counts from 1 while DataTable rows are zero-based, hence
                            ' the Ncat - 1 index.
                            For Ncat = 1 To TempCategoryRs.Tables("Category").Rows.Count()
                                CategoryCmb.Items.Add(TempCategoryRs.Tables("Category").Rows(Ncat - 1).Item("CategoryName"))
                            Next Ncat
                            GlobalS.DoNotExecFlag = False
                        Else
                            ' Declining to add the category returns focus to the combo and leaves
                            ' edit mode active without saving.
                            Me.CategoryCmb.Focus()
                            Exit Sub
                        End If
                    End If
                    'Next Check Subs'

                    For i = 1 To VB.Len(SubCategoryCmb.Text)
                        ' SubCatTmp starts empty once per click, and this loop runs at most once
                        ' per click, so no earlier text is carried into it.
                        SubCatTmp = SubCatTmp & GlobalS.CheckAndFixSQLChar1(VB.Mid(SubCategoryCmb.Text, i, 1))
                    Next i
                    SubCategoryCmb.Text = SubCatTmp
                    TempCategoryRs = Cat.GetSingleSubCategoryInfo(CategoryCmb.Text, SubCategoryCmb.Text)
                    ' A blank subcategory is accepted without prompting; only a non-blank name
                    ' missing under the chosen category triggers the add prompt.
                    If TempCategoryRs.Tables("SubCategory").Rows.Count() = 0 And VB.Len(Trim(SubCategoryCmb.Text)) > 0 Then
                        If GlobalS.LanguageFlag = 0 Then Response = MsgBox("Add to Sub Category Database ?", MsgBoxStyle.YesNo, "Sub Category Not Found")
                        If GlobalS.LanguageFlag = 1 Then Response = MsgBox("Añadir a la Sub-categoría base de datos?", MsgBoxStyle.YesNo, "Sub-Categoría no encontrada")
                        If Response = MsgBoxResult.Yes Then

                            ' The same 30-character limit as for categories applies before the
                            ' subcategory is inserted under the current category.
                            SubCategoryCmb.Text = Microsoft.VisualBasic.Left(SubCategoryCmb.Text, 30)
                            Cat.AddNewSubCategory(CategoryCmb.Text, SubCategoryCmb.Text)
                            TempCategoryRs = Cat.GetSubCategoryInfo(CategoryCmb.Text)
                            GlobalS.DoNotExecFlag = True
                            SubCategoryCmb.Items.Clear()
                            For Ncat = 1 To TempCategoryRs.Tables("SubCategory").Rows.Count()
                                ' The refreshed list skips null subcategory names and trims the
                                ' others before adding them.
                                If Not GlobalS.CheckNull(TempCategoryRs.Tables("SubCategory").Rows(Ncat - 1).Item("SubCategoryName")) Then
                                    SubCategoryCmb.Items.Add(Trim(TempCategoryRs.Tables("SubCategory").Rows(Ncat - 1).Item("SubCategoryName")))
                                End If
                            Next Ncat
                            GlobalS.DoNotExecFlag = False
                        Else
                            ' Declining leaves edit mode active, as with the category prompt.
                            SubCategoryCmb.Focus()
                            Exit Sub
                        End If
                    End If
                End If '}
                ' Validation has passed, so the form starts returning to view mode before serial
                ' numbers are reconciled and the item is saved.
                SerializedChk.Enabled = False
                If GlobalS.LanguageFlag = 0 Then Me.EditQtyCmd.Text = "Edit"
                If GlobalS.LanguageFlag = 1 Then Me.EditQtyCmd.Text = "Editar"
                Me.SearchLst.Enabled = True
                Me.EnterTxt.Enabled = True
                Me.SearchByFrame.Enabled = True
                Me.RefineCmd.Enabled = True
                Me.InHouseCategoryTxt.Visible = True
                Me.AddCategoryCmd.Visible = False
                Me.CategoryCmb.Visible = False
                Me.SubCategoryTxt.Visible = True
                Me.SubCategoryCmb.Visible = False
            If GlobalS.MultiWarehouseFlag = 1 Then
                Me.MaxTxt.ReadOnly = True
                Me.MaxTxt.BackColor = System.Drawing.SystemColors.Window
            End If
            Me.CategoryCmb.BackColor = System.Drawing.SystemColors.Window
            Me.SubCategoryCmb.BackColor = System.Drawing.SystemColors.Window
            Me.BinLocationTxt.BackColor = System.Drawing.SystemColors.Window
            Me.InHouseQtyInStockTxt.BackColor = System.Drawing.SystemColors.Window
            Me.ReOrderQtyTxt.BackColor = System.Drawing.SystemColors.Window
                Me.ReOrderQtyTxt.ReadOnly = True
                Me.BinLocationTxt.ReadOnly = True
                Me.InHouseQtyInStockTxt.ReadOnly = True

                Me.CycleCountCodeTxt.ReadOnly = True
                Me.CycleCountCodeTxt.BackColor = System.Drawing.SystemColors.Window
                ' Serial-number records are only touched when the serialized-inventory feature is
                ' on.
                If GlobalS.SerializedInvFlag = 1 Then
                    ' Runs only when the item has just been switched to serialized. For example,
                    ' 10 in stock with 4 existing serial rows gives QtyToAdd = 6. With 3 in stock
                    ' and 5 rows the result is -2, and no rows are loaded and no dialog appears.
                    If SerializedChk.CheckState = System.Windows.Forms.CheckState.Checked And TmpSerialized = 0 Then 'Check to see if we have selected Serailized for an item that is NOT so....
                        'take the difference between items in qty and add to list and show 
                        QtyToAdd = CInt(Me.InHouseQtyInStockTxt.Text)
                        InvRs = SNI.GetSerialNumbers(Me.InternalInHouseStockNumTxt.Text)
                        QtyToAdd = QtyToAdd - InvRs.Tables("SerialNumbers").Rows.Count
                        If QtyToAdd > 0 Then
                            ' Creates QtyToAdd serial-number rows keyed by stock number,
                            ' manufacturer part number and the selected PO, with the last two
                            ' values empty. The globals set next tell SerialNumbersFrm which item
                            ' to edit.
                            SNI.LoadSerialNumberTable(Me.InternalInHouseStockNumTxt.Text, Me.ManfPartNumTxt.Text, PoNumLst.Text, QtyToAdd, "", "")
                            GlobalS.GlobalStockNum = Me.InternalInHouseStockNumTxt.Text
                            GlobalS.GlobalManfPartNum = Me.ManfPartNumTxt.Text
                            GlobalS.GlobalPurchaseOrderNum = PoNumLst.Text
                            GlobalS.SerialNumberEditFlag = 1
                            SerialNumbersFrm.DefInstance.SaveAndClose.Visible = True
                            ' Shown modally, so saving continues only after the serial-number form
                            ' closes.
                            SerialNumbersFrm.DefInstance.ShowDialog()
                        End If
                    End If
                    ' Switching a serialized item off asks for confirmation before its
                    ' serial-number records are unloaded.
                    If SerializedChk.CheckState = System.Windows.Forms.CheckState.Unchecked And TmpSerialized = 1 Then
                        If GlobalS.LanguageFlag = 0 Then SerialResponse = MsgBox("Ok to Remove Serial Number References", MsgBoxStyle.YesNo, "Change to Non Serialized")
                        If GlobalS.LanguageFlag = 1 Then SerialResponse = MsgBox("¿Es correcto para Eliminar Número de Serie Referencias", MsgBoxStyle.YesNo, "Cambiar Esto a No serializar")
                        If SerialResponse = MsgBoxResult.Yes Then
                            SNI.UnloadSerialNumberTable(Me.InternalInHouseStockNumTxt.Text)
                        Else
                            ' Saying No re-checks the box, so the item stays serialized and its
                            ' serial records remain.
                            SerializedChk.CheckState = System.Windows.Forms.CheckState.Checked
                        End If
                    End If
                End If


            ' Non-numeric entries fall back to 0. The max field is only normalized in
            ' multi-warehouse mode, the only mode in which it could be edited.
            If Not IsNumeric(Me.ReOrderQtyTxt.Text) Then Me.ReOrderQtyTxt.Text = "0"
            If GlobalS.MultiWarehouseFlag = 1 Then
                If Not IsNumeric(Me.MaxTxt.Text) Then Me.MaxTxt.Text = "0"
            End If

            ' The bin location is trimmed first, so leading and trailing spaces are dropped, and
            ' the rebuilt text replaces the field.
            For i = 1 To VB.Len(Trim(Me.BinLocationTxt.Text))
                X = X & GlobalS.CheckAndFixSQLChar4(VB.Mid(Trim(Me.BinLocationTxt.Text), i, 1)) 'The 4 prevents both single quote and double quote'
            Next i
            Me.BinLocationTxt.Text = X
            ' Copies the combo choices back into the display text boxes; a blank combo leaves the
            ' displayed value unchanged.
            If VB.Len(Trim(Me.CategoryCmb.Text)) > 0 Then Me.InHouseCategoryTxt.Text = Me.CategoryCmb.Text
            If VB.Len(Trim(Me.SubCategoryCmb.Text)) > 0 Then Me.SubCategoryTxt.Text = Me.SubCategoryCmb.Text

            If GlobalS.IncludeRetailSellPrice = 1 Then

                    Me.SellPriceTxt.ReadOnly = True
                    Me.SellPriceTxt.BackColor = System.Drawing.SystemColors.Window

            End If

                Me.Price1Txt.ReadOnly = True
                Me.Price2Txt.ReadOnly = True
                Me.Price3Txt.ReadOnly = True
                Me.Price4Txt.ReadOnly = True
                Me.Price5Txt.ReadOnly = True
                Me.Price6Txt.ReadOnly = True
                Me.Price1Txt.BackColor = System.Drawing.Color.White
                Me.Price2Txt.BackColor = System.Drawing.Color.White
                Me.Price3Txt.BackColor = System.Drawing.Color.White
                Me.Price4Txt.BackColor = System.Drawing.Color.White
                Me.Price5Txt.BackColor = System.Drawing.Color.White
                Me.Price6Txt.BackColor = System.Drawing.Color.White
            ' Every price defaults to 0.00 when not numeric, which keeps the CSng conversions in
            ' the save call from receiving non-numeric text.
            If Not IsNumeric(SellPriceTxt.Text) Then SellPriceTxt.Text = "0.00"
            If Not IsNumeric(Price1Txt.Text) Then Price1Txt.Text = "0.00"
            If Not IsNumeric(Price2Txt.Text) Then Price2Txt.Text = "0.00"
            If Not IsNumeric(Price3Txt.Text) Then Price3Txt.Text = "0.00"
            If Not IsNumeric(Price4Txt.Text) Then Price4Txt.Text = "0.00"
            If Not IsNumeric(Price5Txt.Text) Then Price5Txt.Text = "0.00"
            If Not IsNumeric(Price6Txt.Text) Then Price6Txt.Text = "0.00"

            Me.CustomTxt1.ReadOnly = True
                Me.CustomTxt1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                Me.CustomTxt1.BackColor = System.Drawing.Color.White
                Me.CustomTxt2.ReadOnly = True
                Me.CustomTxt2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                Me.CustomTxt2.BackColor = System.Drawing.Color.White
                Me.CustomTxt3.ReadOnly = True
                Me.CustomTxt3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                Me.CustomTxt3.BackColor = System.Drawing.Color.White
                Me.CustomTxt4.ReadOnly = True
                Me.CustomTxt4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                Me.CustomTxt4.BackColor = System.Drawing.Color.White
                Me.CustomTxt5.ReadOnly = True
                Me.CustomTxt5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                Me.CustomTxt5.BackColor = System.Drawing.Color.White
                ' The serial-numbers button follows the final checkbox state, including a box
                ' re-checked when the user declined removal.
                If GlobalS.SerializedInvFlag = 1 Then
                    If SerializedChk.CheckState = System.Windows.Forms.CheckState.Checked Then
                        Me.SerialNumbersCmd.Visible = True
                        Me.SerialNumbersCmd.Enabled = True
                    Else
                        Me.SerialNumbersCmd.Visible = False
                        Me.SerialNumbersCmd.Enabled = False
                    End If
                End If
                ' Each custom field goes through CheckAndFixSQLChar1 only when its searchable flag
                ' is 1 and it has non-blank text; other fields are saved as typed.
                If GlobalS.GlobalSearchableTextField1 = 1 Then
                    If VB.Len(Trim(Me.CustomTxt1.Text)) > 0 Then
                        SearchableText1 = ""
                        For j = 1 To VB.Len(Me.CustomTxt1.Text)
                            SearchableText1 = SearchableText1 & GlobalS.CheckAndFixSQLChar1(VB.Mid(Me.CustomTxt1.Text, j, 1))
                        Next j
                        Me.CustomTxt1.Text = SearchableText1
                    End If
                End If
                If GlobalS.GlobalSearchableTextField2 = 1 Then
                    If VB.Len(Trim(Me.CustomTxt2.Text)) > 0 Then
                        SearchableText1 = ""
                        For j = 1 To VB.Len(Me.CustomTxt2.Text)
                            SearchableText1 = SearchableText1 & GlobalS.CheckAndFixSQLChar1(VB.Mid(Me.CustomTxt2.Text, j, 1))
                        Next j
                        Me.CustomTxt2.Text = SearchableText1
                    End If
                End If
                If GlobalS.GlobalSearchableTextField3 = 1 Then
                    If VB.Len(Trim(Me.CustomTxt3.Text)) > 0 Then
                        SearchableText1 = ""
                        For j = 1 To VB.Len(Me.CustomTxt3.Text)
                            SearchableText1 = SearchableText1 & GlobalS.CheckAndFixSQLChar1(VB.Mid(Me.CustomTxt3.Text, j, 1))
                        Next j
                        Me.CustomTxt3.Text = SearchableText1
                    End If
                End If
                If GlobalS.GlobalSearchableTextField4 = 1 Then
                    If VB.Len(Trim(Me.CustomTxt4.Text)) > 0 Then
                        SearchableText1 = ""
                        For j = 1 To VB.Len(Me.CustomTxt4.Text)
                            SearchableText1 = SearchableText1 & GlobalS.CheckAndFixSQLChar1(VB.Mid(Me.CustomTxt4.Text, j, 1))
                        Next j
                        Me.CustomTxt4.Text = SearchableText1
                    End If
                End If
                If GlobalS.GlobalSearchableTextField5 = 1 Then
                    If VB.Len(Trim(Me.CustomTxt5.Text)) > 0 Then
                        SearchableText1 = ""
                        For j = 1 To VB.Len(Me.CustomTxt5.Text)
                            SearchableText1 = SearchableText1 & GlobalS.CheckAndFixSQLChar1(VB.Mid(Me.CustomTxt5.Text, j, 1))
                        Next j
                        Me.CustomTxt5.Text = SearchableText1
                    End If
                End If
                ' The save uses the combo texts for category and subcategory, and passes the
                ' SerializedChk control itself rather than its state. Prices are converted with
                ' CSng after the numeric defaults above.
                MyInv.EditInventoryItem(Me.InternalInHouseStockNumTxt.Text, Me.MaxTxt.Text, Me.ReOrderQtyTxt.Text, Me.WarehouseCmb.Text, Me.BinLocationTxt.Text, Me.CategoryCmb.Text, Me.SerializedChk, Me.SubCategoryCmb.Text, CSng(Me.SellPriceTxt.Text), CSng(Me.Price1Txt.Text), CSng(Me.Price2Txt.Text), CSng(Me.Price3Txt.Text), CSng(Me.Price4Txt.Text), CSng(Me.Price5Txt.Text), CSng(Me.Price6Txt.Text), Me.CustomTxt1.Text, Me.CustomTxt2.Text, Me.CustomTxt3.Text, Me.CustomTxt4.Text, Me.CustomTxt5.Text, Me.CycleCountCodeTxt.Text) 'Updates inventory table'
                ' Back to view mode: the fields lock again and the search is usable.
                If GlobalS.LanguageFlag = 1 Then Me.EditQtyCmd.Text = "Editar" Else Me.EditQtyCmd.Text = "Edit"
                ' Search controls come back only after the save, so another item cannot be
                ' selected while this one is being written.
                Me.SearchLst.Enabled = True
                Me.EnterTxt.Enabled = True
                Me.SearchByFrame.Enabled = True
                Me.RefineCmd.Enabled = True
                Me.AddCategoryCmd.Visible = False
                Me.CategoryCmb.Visible = False
                Me.InHouseCategoryTxt.Visible = True
                Me.SubCategoryCmb.Visible = False
                Me.SubCategoryTxt.Visible = True
                Me.ReOrderQtyTxt.ReadOnly = True
                Me.BinLocationTxt.ReadOnly = True
                ' The max field is locked here regardless of the multi-warehouse flag, unlike the
                ' flag-guarded lock above.
                Me.MaxTxt.ReadOnly = True
                Me.CycleCountCodeTxt.ReadOnly = True
                Me.SerializedChk.Enabled = False

            End If '}
        End Sub
End Class
