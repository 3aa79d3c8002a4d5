' Handles the form's second result list, its buttons and its five custom-search options, all used
' to choose a stock number and a manufacturer part number. Selecting a row in SearchLst1 shows
' that row's description and looks up its image. Double-clicking the row loads full details
' through InventoryInfo into DisplayStockScreen. Submitting checks the entries against inventory,
' with extra rules chosen by GlobalPurchaseReportDateRangeOpt, then copies them into shared
' globals, sets CancelFlag to False and closes; cancelling sets CancelFlag to True instead, so
' CancelFlag records which way the form closed. DefInstance.IsInitializing, DoNotExecFlag and
' NeedToClearFlag decide whether the list and option handlers run and whether they clear the form
' first.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class GetNewStockNumFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The row shown comes from SearchLst1.SelectedIndex, so the list's items must be in the same
    ''' order as the rows of the table read here: the Purchase table when SupplierNameOpt is
    ''' checked, the Inventory table otherwise.
    ''' </summary>
    Private Sub SearchLst1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst1.SelectedIndexChanged
        ' Skip while DefInstance is still initialising, so this handler does nothing during form
        ' setup.
        If DefInstance.IsInitializing Then
            Exit Sub
        End If

        If DoNotExecFlag = True Then   '05/09/13 - Use When Index Is Set but No Other Code Exec
            Exit Sub
        End If

        Dim ViewImage As New VIC.ViewImage

        ' When a previous result must be cleared, reset the form first, then hide SearchLst and
        ' put SearchLst1 back in front with focus.
        If NeedToClearFlag = True Then
            ClearForm()

            SearchLst.Visible = False
            SearchLst1.Visible = True
            SearchLst1.Focus()
        End If

        NameLbl.Visible = True

        If SupplierNameOpt.Checked = True Then
            ' A value is copied into the label only when CheckNull returns False for it; otherwise
            ' the label is blanked.
            If CheckNull(SearchDs_4.Tables("Purchase").Rows(SearchLst1.SelectedIndex)("PartDescription")) = False Then
                NameLbl.Text = SearchDs_4.Tables("Purchase").Rows(SearchLst1.SelectedIndex)("PartDescription")
            Else
                NameLbl.Text = ""
            End If
            If SearchDs_4.Tables("Purchase").Rows.Count > 0 Then
                ' The row's StockNum is the name FindImage looks up to fill Picture1.
                ' PictureFilename is a form-level field, so the last name looked up stays set
                ' after this handler returns.
                PictureFilename = SearchDs_4.Tables("Purchase").Rows(SearchLst1.SelectedIndex)("StockNum")
                ViewImage.FindImage(Picture1, PictureFilename)
            End If
        Else
            ' Same steps against the Inventory table for every option except SupplierNameOpt.
            If CheckNull(SearchDs_4.Tables("Inventory").Rows(SearchLst1.SelectedIndex)("PartDescription")) = False Then
                NameLbl.Text = SearchDs_4.Tables("Inventory").Rows(SearchLst1.SelectedIndex)("PartDescription")
            Else
                NameLbl.Text = ""
            End If
            If SearchDs_4.Tables("Inventory").Rows.Count > 0 Then
                PictureFilename = SearchDs_4.Tables("Inventory").Rows(SearchLst1.SelectedIndex)("StockNum")
                ViewImage.FindImage(Picture1, PictureFilename)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking opens the full stock screen for the highlighted entry, but only under the
    ''' four listed options; with any other option checked the click only switches the cursor to
    ''' wait and back.
    ''' </summary>
    Private Sub SearchLst1_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst1.DoubleClick

        '**** Don't have to create a variable for each control
        'in a loop in .Net
        Dim InventoryInfo As New VIC.InventoryInfo

        Me.Cursor = Cursors.WaitCursor

        If ManfNameOpt.Checked = True Or CategoryOpt.Checked = True Or UsageLocationOpt.Checked = True Or SupplierNameOpt.Checked = True Then
            ' DisplayMember is set before the call so PoNumLst shows the PONum column of whatever
            ' rows it is bound to.
            PoNumLst.DisplayMember = "PONum"
            ' SearchLst1.Text, the selected entry's text, is looked up together with the key "Manf
            ' Part #", and the result goes straight to DisplayStockScreen.
            DisplayStockScreen(InventoryInfo.GetSingleInfo(SearchLst1.Text, "Manf Part #", PoNumLst))
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Closing the form disposes it, so a closed instance is not reused; values needed afterwards
    ''' must already sit in the globals written by SubmitAndCloseCmd_Click.
    ''' </summary>
    Private Sub GetNewStockNumFrm_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Closed
        Dispose()
    End Sub

    Private Sub GetNewStockNumFrm_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        gotoWeb("http://www.help-site.example/HtmlHelpFiles/Resize-and-Upload-Image.htm")
    End Sub

    ''' <summary>
    ''' Cancel sets CancelFlag True and writes none of the Global values.
    ''' </summary>
    Private Sub CancelCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelCmd.Click
        CancelFlag = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure, showing a message in the language picked
    ''' by LanguageFlag (0 English, 1 Spanish; with any other value no message appears, but the
    ''' submit still stops) and moving focus to the field at fault. The globals are written,
    ''' CancelFlag cleared and the form closed only after every check passes.
    ''' </summary>
    Private Sub SubmitAndCloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubmitAndCloseCmd.Click
        Dim InventoryDs As DataSet
        Dim InventoryInfo1 As New VIC.InventoryInfo
        Dim TempStr As String
        Dim I As Integer
        Dim Result As MsgBoxResult

        ' Len(Trim(...)) treats an all-space entry as empty, so "   " is rejected like "".
        If Len(Trim(StockNumTxt.Text)) = 0 Then
            If LanguageFlag = 0 Then
                Result = MsgBox("Please Select a Stock Number", MsgBoxStyle.Critical, "Information Required")
            End If
            If LanguageFlag = 1 Then
                Result = MsgBox("Por favor, Seleccione Un Número del Inventario", MsgBoxStyle.Critical, "Información requirió")
            End If
            StockNumTxt.Focus()
            Exit Sub
        End If

        If Len(Trim(ManfPartNumTxt.Text)) = 0 Then
            If LanguageFlag = 0 Then
                Result = MsgBox("Please Select a Manf Part Number", MsgBoxStyle.Critical, "Information Required")
            End If
            If LanguageFlag = 1 Then
                Result = MsgBox("Por favor, Seleccione Un Número de Parte de Fabricante", MsgBoxStyle.Critical, "Información requirió")
            End If
            ManfPartNumTxt.Focus()
            Exit Sub
        End If
        ' In mode 1, both codes are rebuilt one character at a time through CheckAndFixSQLChar1
        ' and CheckAndFixSQLChar5. The rebuilt text replaces the box contents, so the later
        ' lookups and globals use the converted text.
        If GlobalPurchaseReportDateRangeOpt = 1 Then
            If Len(Trim(ManfPartNumTxt.Text)) > 0 Then
                TempStr = ""
                For I = 1 To Len(ManfPartNumTxt.Text)
                    TempStr = TempStr & CheckAndFixSQLChar1(Mid(ManfPartNumTxt.Text, I, 1))
                Next I
                ManfPartNumTxt.Text = TempStr
            End If

            If Len(Trim(StockNumTxt.Text)) > 0 Then
                TempStr = ""
                For I = 1 To Len(StockNumTxt.Text)
                    TempStr = TempStr & CheckAndFixSQLChar5(Mid(StockNumTxt.Text, I, 1))
                Next I
                StockNumTxt.Text = TempStr
            End If
        End If

        ' In mode 2 it is the description that is rebuilt this way, through CheckAndFixSQLChar1.
        If GlobalPurchaseReportDateRangeOpt = 2 Then
            If Len(Trim(PartDescriptionTxt.Text)) > 0 Then
                TempStr = ""
                For I = 1 To Len(PartDescriptionTxt.Text)
                    TempStr = TempStr & CheckAndFixSQLChar1(Mid(PartDescriptionTxt.Text, I, 1))
                Next I
                PartDescriptionTxt.Text = TempStr
            End If
        End If
        ' Custom text slots 1 to 5 are filled from the existing inventory row for this stock
        ' number. A null column leaves its slot with whatever it held before, and when no row is
        ' found all five are left untouched. This runs before the pairing checks, so the slots can
        ' change even when the submit is then refused.
        InventoryDs = InventoryInfo1.GetInfo(StockNumTxt.Text)
        If InventoryDs.Tables("Inventory").Rows.Count > 0 Then
            If CheckNull(InventoryDs.Tables("Inventory").Rows(0)("CustomTxt1")) = False Then
                GlobalCustomTxt(1) = InventoryDs.Tables("Inventory").Rows(0)("CustomTxt1")
            End If
            If CheckNull(InventoryDs.Tables("Inventory").Rows(0)("CustomTxt2")) = False Then
                GlobalCustomTxt(2) = InventoryDs.Tables("Inventory").Rows(0)("CustomTxt2")
            End If
            If CheckNull(InventoryDs.Tables("Inventory").Rows(0)("CustomTxt3")) = False Then
                GlobalCustomTxt(3) = InventoryDs.Tables("Inventory").Rows(0)("CustomTxt3")
            End If
            If CheckNull(InventoryDs.Tables("Inventory").Rows(0)("CustomTxt4")) = False Then
                GlobalCustomTxt(4) = InventoryDs.Tables("Inventory").Rows(0)("CustomTxt4")
            End If
            If CheckNull(InventoryDs.Tables("Inventory").Rows(0)("CustomTxt5")) = False Then
                GlobalCustomTxt(5) = InventoryDs.Tables("Inventory").Rows(0)("CustomTxt5")
            End If
        End If
        ' A stock number already in inventory must keep its manufacturer part number. The
        ' comparison ignores case and outer spaces, so a stored "ab-12 " matches a typed "AB-12",
        ' but "AB-13" is refused.
        If InventoryDs.Tables("Inventory").Rows.Count > 0 Then
            'Check to See If PN is Already Used
            If Trim(UCase(InventoryDs.Tables("Inventory").Rows(0)("ManfPartNum"))) <> Trim(UCase(ManfPartNumTxt.Text)) Then
                If LanguageFlag = 0 Then
                    result = MsgBox("The Stock # Already Exists in Inventory With a DIFFERENT ManfPartNum", MsgBoxStyle.Critical, "Please Select a Different Number")
                End If
                If LanguageFlag = 1 Then
                    result = MsgBox("El Número del Inventario Ya existe En  Inventario Con, un DIFERENTES Número de Parte de Fabricante", MsgBoxStyle.Critical, "Por favor, seleccione un número diferente")
                End If
                ManfPartNumTxt.Focus()
                Exit Sub
            End If
        End If

        ' The reverse check: a part number already in inventory must belong to this stock number.
        ' Together the two checks keep stock number and part number paired one to one, and when
        ' neither lookup returns a row both checks pass.
        InventoryDs = InventoryInfo1.GetInventoryManfPartNumInfo(ManfPartNumTxt.Text)
        If InventoryDs.Tables("Inventory").Rows.Count > 0 Then
            'Check to See If PN is Already Used
            If Trim(UCase(InventoryDs.Tables("Inventory").Rows(0)("StockNum"))) <> Trim(UCase(StockNumTxt.Text)) Then
                If LanguageFlag = 0 Then
                    result = MsgBox("The ManfPartNum Already Exists in Inventory With a DIFFERENT Stock Number", MsgBoxStyle.Critical, "Please Select a Different Number")
                End If
                If LanguageFlag = 1 Then
                    result = MsgBox("El  Número de Parte de Fabricante Ya existe En  Inventario Con, un DIFERENTES Número del Inventario", MsgBoxStyle.Critical, "Por favor, seleccione un número diferente")
                End If
                StockNumTxt.Focus()
                Exit Sub
            End If
        End If

        ' Mode 2 also needs a non-blank item type other than "NEW" in any letter case, plus a
        ' numeric quantity.
        If GlobalPurchaseReportDateRangeOpt = 2 Then
            If Len(Trim(ItemTypeTxt.Text)) = 0 Then
                If LanguageFlag = 0 Then
                    Result = MsgBox("Please Enter Item Type", MsgBoxStyle.Critical, "Information Required")
                End If
                If LanguageFlag = 1 Then
                    Result = MsgBox("Por favor, introduzca tema tipo", MsgBoxStyle.Critical, "Información requirió")
                End If
                ItemTypeTxt.Focus()
                Exit Sub
            End If
            If UCase(ItemTypeTxt.Text) = "NEW" Then
                If LanguageFlag = 0 Then
                    Result = MsgBox("Item Type Cannot Be NEW", MsgBoxStyle.Critical, "Please Change Item Type")
                End If
                If LanguageFlag = 1 Then
                    Result = MsgBox("Itema tipo No se puede Be NUEVO", MsgBoxStyle.Critical, "Por favor, Cambio tema tipo")
                End If
                ItemTypeTxt.Focus()
                Exit Sub
            End If
            ' IsNumeric accepts text such as "12" or "1.5"; the text is then assigned to
            ' GlobalPurchaseOrderQty through implicit conversion.
            If IsNumeric(QtyTxt.Text) = False Then
                If LanguageFlag = 0 Then
                    Result = MsgBox("Please Enter Numeric Quantity", MsgBoxStyle.Critical, "Information Required")
                End If
                If LanguageFlag = 1 Then
                    Result = MsgBox("Por favor, introduzca una cantidad numérica", MsgBoxStyle.Critical, "Información requirió")
                End If
                QtyTxt.Focus()
                Exit Sub
            End If
            GlobalPurchaseOrderQty = QtyTxt.Text
        End If
        ' Mode 3 needs only the numeric quantity; in modes other than 2 and 3
        ' GlobalPurchaseOrderQty is left unchanged.
        If GlobalPurchaseReportDateRangeOpt = 3 Then
            If IsNumeric(QtyTxt.Text) = False Then
                If LanguageFlag = 0 Then
                    Result = MsgBox("Please Enter Numeric Quantity", MsgBoxStyle.Critical, "Information Required")
                End If
                If LanguageFlag = 1 Then
                    Result = MsgBox("Por favor, introduzca una cantidad numérica", MsgBoxStyle.Critical, "Información requirió")
                End If
                QtyTxt.Focus()
                Exit Sub
            End If
            GlobalPurchaseOrderQty = QtyTxt.Text
        End If

        ' These two copies run in every mode: the serial number box goes to MMAName and the item
        ' type box to GlobalSupplierNum, even when empty.
        MMAName = SerialNumTxt.Text
        GlobalSupplierNum = ItemTypeTxt.Text

        ' Mode 2 takes the typed, rebuilt description; the other modes take the label's text,
        ' trimmed.
        If GlobalPurchaseReportDateRangeOpt = 2 Then
            GlobalPartDescription = PartDescriptionTxt.Text
        Else
            GlobalPartDescription = Trim(PartDescriptionLbl.Text)
        End If
        GlobalStockNum = Trim(StockNumTxt.Text)
        GlobalManfPartNum = Trim(ManfPartNumTxt.Text)

        ' The sell price text is converted implicitly under Option Strict Off. If that conversion
        ' throws, for example on "abc", the price becomes 0 instead of blocking the submit.
        Try
            GlobalSellPrice = SellPriceTxt.Text
        Catch ex As Exception
            GlobalSellPrice = 0
        End Try

        ' Cleared only here, after every check has passed.
        CancelFlag = False

        Me.Close()
    End Sub

    ''' <summary>
    ''' A new number is drawn only when the stock number box is blank, so typed text is never
    ''' overwritten and no number is requested in that case.
    ''' </summary>
    Private Sub GetNewStockNumCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetNewStockNumCmd.Click
        Dim LastNumInfo1 As VIC.LastNumInfo
        Dim NewNum As Integer
        Dim Result As MsgBoxResult

        If Len(Trim(StockNumTxt.Text)) > 0 Then
            If LanguageFlag = 0 Then
                Result = MsgBox("Please Delete the Text in the Stock Number Field First", MsgBoxStyle.Information, "Clear Text and Try Again")
            End If
            If LanguageFlag = 1 Then
                Result = MsgBox("Por favor, Eliminar el texto en el Número del Inventario Móvil Primera", MsgBoxStyle.Information, "Borrar texto y volver a intentarlo")
            End If
            Exit Sub
        End If
        LastNumInfo1 = New VIC.LastNumInfo
        ' The value returned by GetAndIncrementLastStockNum is formatted with "##########0",
        ' giving plain digits with no separators. For example, 1234 gives "1234", and 0 gives "0"
        ' because the last placeholder is a forced digit.
        NewNum = LastNumInfo1.GetAndIncrementLastStockNum()
        StockNumTxt.Text = VB6.Format(NewNum, "##########0")

    End Sub

    ''' <summary>
    ''' Keys are screened as they are typed. The space key always passes, and any other key for
    ''' which CheckAndFixSQLChar4 returns 32 is swallowed by setting e.Handled. A key with code 0 is
    ''' swallowed too.
    ''' </summary>
    Private Sub StockNumTxt_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles StockNumTxt.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)

        If KeyAscii <> 32 Then
            If CheckAndFixSQLChar4(KeyAscii) = 32 Then
                e.Handled = True
                Exit Sub
            End If
        End If

        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same screening for the part number box, but through CheckAndFixSQLChar2, so the two boxes
    ''' may reject different characters.
    ''' </summary>
    Private Sub ManfPartNumTxt_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ManfPartNumTxt.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)

        If KeyAscii <> 32 Then
            If CheckAndFixSQLChar2(KeyAscii) = 32 Then
                e.Handled = True
                Exit Sub
            End If
        End If

        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Turning on a custom search option resets the search area for typed input. The result lists,
    ''' RefineCmd and the picture are hidden, and EnterTxt is emptied, shown and focused. The
    ''' sender.Checked test makes only the option being turned on do this, since CheckedChanged also
    ''' fires on the option being turned off.
    ''' </summary>
    Private Sub CustomSearch1Opt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomSearch1Opt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If sender.Checked Then
            ' ClearForm runs only when NeedToClearFlag asks for it; EnterTxt is emptied again
            ' below either way.
            If NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            RefineCmd.Visible = False
            Picture1.Visible = False
            EnterTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Identical to CustomSearch1Opt_CheckedChanged. The five handlers differ only in the option
    ''' they are wired to, so a change to one belongs in all five.
    ''' </summary>
    Private Sub CustomSearch2Opt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomSearch2Opt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If sender.Checked Then
            If NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            RefineCmd.Visible = False
            Picture1.Visible = False
            EnterTxt.Focus()
        End If
    End Sub

    Private Sub CustomSearch3Opt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomSearch3Opt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If sender.Checked Then
            If NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            RefineCmd.Visible = False
            Picture1.Visible = False
            EnterTxt.Focus()
        End If
    End Sub

    Private Sub CustomSearch4Opt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomSearch4Opt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If sender.Checked Then
            If NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            RefineCmd.Visible = False
            Picture1.Visible = False
            EnterTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same reset as the other custom search options, for the fifth option.
    ''' </summary>
    Private Sub CustomSearch5Opt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomSearch5Opt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If sender.Checked Then
            If NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            RefineCmd.Visible = False
            Picture1.Visible = False
            EnterTxt.Focus()
        End If
    End Sub
End Class
