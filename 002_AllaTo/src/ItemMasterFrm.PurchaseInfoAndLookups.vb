' Handles the item master form's purchase and lookup work: it copies the form's fields into the
' fixed-position InfoAry purchase record and recomputes the percentage-based price boxes. It also
' gives the manufacturer combo type-ahead completion from the inventory database and shows a
' supplier's contact details in a message box. Other handlers turn the unit cost into a marked-up
' sell price, open the units dialog and refresh the units label, and reload the grid sorted by
' category. State is shared through the form's controls, the module-level InfoAry and unit
' variables, and the GlobalS settings that choose pricing, language and lookup behaviour.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports AllaTo.PRIDANIA

Partial Friend Class ItemMasterFrm
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region

    ''' <summary>
    ''' Fills InfoAry slot by slot from the controls, uppercasing and trimming text and cutting it
    ''' to fixed widths. Numeric fields fall back to "0" or "0.00" when their text is not numeric.
    ''' Fields the form does not own get fixed defaults. Before slots 49–54 are copied, the price
    ''' boxes are recalculated from the unit cost. Callers read InfoAry after this returns, so slot
    ''' positions must stay as they are.
    ''' </summary>
    Public Sub LoadInfoAry()
        InfoAry(0) = UCase(Trim(TmpPoNum))
        InfoAry(1) = Trim(SupplierNameCmb.Text) 'suppliername
        InfoAry(2) = Format(Now, GlobalS.ComputerDateFormat) 'orderdate
        InfoAry(3) = UCase(Trim(StockNumTxt.Text)) 'stocknum
        ' Trimming happens before the 20-character cut, so leading blanks do not use up the width.
        InfoAry(4) = UCase(VB.Left(Trim(ManfNameCmb.Text), 20)) 'manfname
        InfoAry(5) = Trim(PartDescriptionTxt.Text) 'partdescription
        InfoAry(6) = UCase(VB.Left(Trim(ManfPartNumTxt.Text), 40)) 'manfpartnum
        InfoAry(7) = Trim(PartDateCodeTxt.Text) 'partdatecode
        InfoAry(8) = Trim(RevNumTxt.Text) 'artrevnum
        InfoAry(9) = "0" 'purchasordernum
        InfoAry(10) = VB.Left(Trim(GlobalS.CurrentUser), 25) 'orderedby

        ' IsNumeric guards keep text such as "abc" or an empty box out of the numeric slots by
        ' writing a zero string instead.
        If IsNumeric(QtyInStockTxt.Text) Then
            InfoAry(11) = QtyInStockTxt.Text 'qtyordered
        Else
            InfoAry(11) = "0"
        End If

        If IsNumeric(UnitCostTxt.Text) Then
            InfoAry(12) = UnitCostTxt.Text 'NetCost
        Else
            InfoAry(12) = "0.00" 'NetCost
        End If

        InfoAry(13) = "0.00"
        InfoAry(14) = Trim(CommentsRTxt.Text) 'comments
        InfoAry(15) = "0.00" 'qtycancelled
        InfoAry(16) = Trim(VendorInternalPartNumTxt.Text) 'vendorinternal #
        InfoAry(17) = "0" 'qtyreceived

        If NonInvItemChk.Checked Then 'noninvitemflag
            InfoAry(18) = "1"
        Else
            InfoAry(18) = "0"
        End If

        ' Unlike slot 11, this slot takes the quantity text as typed, with no numeric fallback.
        InfoAry(19) = QtyInStockTxt.Text

        Dim CompanyLocation As String
        ' City and state joined by one space, then cut to 20 characters; for example, a 15-letter
        ' city with a 2-letter state gives 18 characters and is kept whole.
        CompanyLocation = CompanyCity & " " & CompanyState
        CompanyLocation = VB.Left(CompanyLocation, 20)

        InfoAry(20) = "Net 30" 'payterms
        InfoAry(21) = "UPS" 'conpanyshipvia
        InfoAry(22) = CompanyLocation 'companyfob
        InfoAry(23) = "" 'customername
        InfoAry(24) = "" 'PartDescriptionTxt
        InfoAry(25) = "Ground" 'customershipvia
        InfoAry(26) = "" 'applyto
        InfoAry(27) = "" 'Obsolete1
        InfoAry(28) = "" 'Obsolete2
        InfoAry(29) = "" 'itemdelflag
        InfoAry(30) = "0" 'purchaseorderitemcounter
        InfoAry(32) = "" 'postatus
        InfoAry(31) = "0" 'qtyavail
        InfoAry(33) = Format(Now, GlobalS.ComputerDateFormat) 'duedate
        InfoAry(34) = "0" 'costper
        InfoAry(35) = "" 'marknumber
        InfoAry(36) = "" 'purchasepartnumber
        InfoAry(37) = "NA" 'IntStockNum2
        InfoAry(38) = "NA" 'IntStockNum3
        InfoAry(39) = "NA" 'IntStockNum4

        If IsNumeric(SellPriceTxt.Text) Then
            InfoAry(40) = SellPriceTxt.Text 'sellprice
        Else
            InfoAry(40) = "0.00"
        End If

        If IsNumeric(MarkedUpSellPriceTxt.Text) Then
            InfoAry(47) = MarkedUpSellPriceTxt.Text 'MarkedUpsell Price
        Else
            InfoAry(47) = "0.00"
        End If

        InfoAry(41) = "0" 'boxpallotflag
        InfoAry(42) = VB.Left(BinLocationTxt.Text, 20) 'binlocation
        InfoAry(43) = Trim(UsageLocationTxt.Text)

        If IsNumeric(ReOrderQtyTxt.Text) Then
            InfoAry(44) = ReOrderQtyTxt.Text 'reorderqty
        Else
            InfoAry(44) = "0"
        End If

        InfoAry(45) = VB.Left(Trim(CategoryCmb.Text), 30)
        InfoAry(46) = VB.Left(Trim(SubCategoryCmb.Text), 30)

        InfoAry(48) = "" 'BlanketPOFlag

        'this part makes sure that the price fields builds in percentages are preserved

        Dim BaseNetCostUnitPrice As Single
        ' If the unit cost is not a number, CSng throws and the Single keeps its default of 0, so
        ' every percentage price below becomes 0.
        Try
            BaseNetCostUnitPrice = CSng(UnitCostTxt.Text)
        Catch ex As Exception

        End Try

        Try
            ' Each price sits in its own Try so that a failure on one leaves that box unchanged
            ' and the others are still computed. In this first pass each enabled price is simply
            ' the base cost times its own percentage factor.
            If GlobalS.UsePercentagePrice1 = 1 Then Price1Txt.Text = BaseNetCostUnitPrice * GlobalS.PrecentagePrice1
        Catch ex As Exception

        End Try

        Try
            If UsePercentagePrice2 = 1 Then Price2Txt.Text = BaseNetCostUnitPrice * PrecentagePrice2
        Catch ex As Exception

        End Try

        Try
            If UsePercentagePrice3 = 1 Then Price3Txt.Text = BaseNetCostUnitPrice * PrecentagePrice3
        Catch ex As Exception

        End Try

        Try
            If UsePercentagePrice4 = 1 Then Price4Txt.Text = BaseNetCostUnitPrice * PrecentagePrice4
        Catch ex As Exception

        End Try

        Try
            If UsePercentagePrice5 = 1 Then Price5Txt.Text = BaseNetCostUnitPrice * PrecentagePrice5
        Catch ex As Exception

        End Try

        Try
            If UsePercentagePrice6 = 1 Then Price6Txt.Text = BaseNetCostUnitPrice * PrecentagePrice6
        Catch ex As Exception

        End Try

        ' For this one company phone value, prices 1–5 are recomputed as a cascade that overrides
        ' the first pass; price 6 keeps its first-pass value.
        If GlobalS.CompanyPhone = "(555) 010-0100" Then
            Try
                If GlobalS.UsePercentagePrice1 = 1 Then Price1Txt.Text = BaseNetCostUnitPrice * GlobalS.PrecentagePrice1
            Catch ex As Exception

            End Try

            Try
                ' With Option Strict Off, the text of Price1Txt converts to a number before the
                ' addition. For example, base 10, factor1 0.1 and factor2 0.2 give Price1 = 1 and
                ' Price2 = (10 + 1) × 0.2 = 2.2.
                If UsePercentagePrice2 = 1 Then Price2Txt.Text = (BaseNetCostUnitPrice + Price1Txt.Text) * PrecentagePrice2
            Catch ex As Exception

            End Try

            Try
                If UsePercentagePrice3 = 1 Then Price3Txt.Text = Price2Txt.Text * PrecentagePrice3
            Catch ex As Exception

            End Try

            Try
                If UsePercentagePrice4 = 1 Then Price4Txt.Text = (BaseNetCostUnitPrice + Price1Txt.Text + Price2Txt.Text + Price3Txt.Text) * PrecentagePrice4
            Catch ex As Exception

            End Try

            Try
                ' Price 5 has no percentage flag here: it is always the sum of the base cost and
                ' prices 1–4, provided every box converts.
                Price5Txt.Text = BaseNetCostUnitPrice + Price1Txt.Text + Price2Txt.Text + Price3Txt.Text + Price4Txt.Text
            Catch ex As Exception

            End Try
        End If

        ' The price slots are read from the boxes after the recalculation, so they carry the
        ' recomputed values, and the form shows the same values.
        InfoAry(49) = Price1Txt.Text
        InfoAry(50) = Price2Txt.Text
        InfoAry(51) = Price3Txt.Text
        InfoAry(52) = Price4Txt.Text
        InfoAry(53) = Price5Txt.Text
        InfoAry(54) = Price6Txt.Text

        InfoAry(55) = CustomTxt1.Text
        InfoAry(56) = CustomTxt2.Text
        InfoAry(57) = CustomTxt3.Text
        InfoAry(58) = CustomTxt4.Text

        InfoAry(60) = CycleCountCodeTxt.Text

        ' An empty units label is set to "Each" so the unit variables below are never blank.
        If Len(Trim(InventoryUnitsLbl.Text)) = 0 Then
            InventoryUnitsLbl.Text = "Each"
        End If

        PurchaseUnits = CStr(InventoryUnitsLbl.Text)
        InventoryUnits = CStr(InventoryUnitsLbl.Text)
        ' Purchase and inventory units are both taken from the same label here, and their factor
        ' is set to 1.
        Purchase_InventoryUnits = 1
    End Sub
    ''' <summary>
    ''' Type-ahead for the manufacturer combo. Each key refills the list from a database prefix
    ''' search, then selects the first item that starts with the text up to the caret plus the typed
    ''' key. The unmatched tail is left highlighted so the next key replaces it. Setting KeyAscii to
    ''' 0 marks the key as handled, because the text has already been written here.
    ''' </summary>
    Private Sub ManfNameCmb_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles ManfNameCmb.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim iSeekingSelStart As Integer
        Dim iMatchedIndex As Integer
        Dim sMatchingText As String 'Holds the text to check on first pass.
        Dim sCheckingText As String 'Holds due sel start substring for ongoing checks.
        Dim ManfNameData As DataSet
        Dim VInfo As AllaTo.PRIDANIA.InventoryInfo
        VInfo = New VIC.InventoryInfo

        ' Backspace returns at once, so the default editing applies with no lookup.
        If KeyAscii = 8 Then Exit Sub

        If KeyAscii <> 32 Then
            ' Any key except space that GlobalS.CheckAndFixSQLChar maps to 32 is dropped before it
            ' reaches the combo.
            If GlobalS.CheckAndFixSQLChar(KeyAscii) = 32 Then
                eventArgs.Handled = True
                Exit Sub
            End If
        End If

        ' Once the trimmed text is longer than 20 characters, and also for Return, the key is
        ' suppressed. This matches the 20-character cut in LoadInfoAry.
        If Len(Trim(ManfNameCmb.Text)) > 20 Then
            KeyAscii = 0
            GoTo EventExitSub
        ElseIf KeyAscii = System.Windows.Forms.Keys.Return Then
            KeyAscii = 0
            GoTo EventExitSub
        End If

        ' With smart combos off, the handler exits with KeyAscii still nonzero, so the key is
        ' typed normally.
        If GlobalS.SmartCMBFlag = False Then GoTo EventExitSub

        ' When the text still equals ManfNameAsciiCheck, only the typed character is used as the
        ' search prefix.
        If ManfNameCmb.Text = ManfNameAsciiCheck Then
            sMatchingText = Chr(KeyAscii)
        ElseIf ManfNameCmb.SelectionStart > -1 Then
            sMatchingText = ManfNameCmb.Text
        Else
            sMatchingText = ManfNameCmb.Text & Chr(KeyAscii)
        End If

        If ManfNameCmb.SelectionStart > -1 Then iSeekingSelStart = ManfNameCmb.SelectionStart

        If Len(Trim(sMatchingText)) > 0 Then

            ManfNameData = VInfo.SmartComboGetManfNameInfo(sMatchingText)

            If ManfNameData.Tables("Inventory").Rows.Count > 0 Then
                If ManfNameCmb.SelectionStart > -1 Then
                    iSeekingSelStart = ManfNameCmb.SelectionStart
                Else
                    iSeekingSelStart = 0
                End If

                ' The list is rebuilt from the query result on each qualifying key.
                ManfNameCmb.Items.Clear()

                For p As Integer = 1 To ManfNameData.Tables("Inventory").Rows.Count Step 1
                    ' FindString matches by prefix, so a name is skipped if it starts an item
                    ' already in the list. For example, with "ACME CORP" present, a later "ACME"
                    ' is not added.
                    If ManfNameCmb.FindString(ManfNameData.Tables("Inventory").Rows(p - 1)("ManfName")) = -1 Then
                        ManfNameCmb.Items.Add(UCase(ManfNameData.Tables("Inventory").Rows(p - 1)("ManfName")))
                    End If
                Next


            End If
        End If

        ' Example: text "AC", caret at 2, key "M" gives "ACM". If "ACME" is found, it is selected,
        ' the caret goes to 3 and "E" stays highlighted.
        sCheckingText = VB.Left(ManfNameCmb.Text, iSeekingSelStart) & Chr(KeyAscii)
        iMatchedIndex = ManfNameCmb.FindString(sCheckingText)

        ' No match past the start: the text is cut at the caret, the key is appended and the caret
        ' moves one place right, so the typed text stays as entered.
        If iMatchedIndex = -1 And iSeekingSelStart > 0 Then
            ManfNameCmb.SelectionStart = iSeekingSelStart
            ManfNameCmb.Text = VB.Left(ManfNameCmb.Text, iSeekingSelStart) & Chr(KeyAscii)
            eventArgs.Handled = True
            ManfNameCmb.SelectionStart = iSeekingSelStart + 1
            Exit Sub
        ElseIf iMatchedIndex <> -1 Then
            ManfNameCmb.SelectedIndex = iMatchedIndex
            ManfNameCmb.Text = VB6.GetItemString(ManfNameCmb, iMatchedIndex)
            ManfNameCmb.SelectionStart = Len(sCheckingText)
            ManfNameCmb.SelectionLength = Len(ManfNameCmb.Text)
            KeyAscii = 0
        End If

        ' Cleared so later keys use the selection-based branches instead of the single-character
        ' search.
        ManfNameAsciiCheck = ""

EventExitSub:
        ' Any path that set KeyAscii to 0 stops the combo from inserting the key a second time.
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
    ''' <summary>
    ''' Clicking the label looks up the supplier named in the combo and shows its address and
    ''' contact fields in an OK-only message box. Null columns are shown as empty, and nothing
    ''' appears if no supplier row is found.
    ''' </summary>
    Private Sub Label1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1.Click
        Dim SupplierInfoStr As String
        Dim TmpSupplierName As String
        Dim SupplierAddress As String
        Dim ContactName As String
        Dim EmailAddress As String
        Dim SupplierData As DataSet
        Dim SupplierPhone As String
        Dim SupplierComment As String
        Dim SupplierFax As String
        Dim VInfo As AllaTo.PRIDANIA.VendorInfo

        VInfo = New AllaTo.PRIDANIA.VendorInfo

        SupplierData = VInfo.GetSingleInfo(SupplierNameCmb.Text)

        If SupplierData.Tables("Supplier").Rows.Count > 0 Then
            Dim Response As String

            If Not GlobalS.CheckNull(SupplierData.Tables("Supplier").Rows(0).Item("SupplierName")) Then
                ' The supplier name is padded with spaces to 63 characters and used as the message
                ' box caption.
                TmpSupplierName = SupplierData.Tables("Supplier").Rows(0).Item("SupplierName") + Space(63 - Len(SupplierData.Tables("Supplier").Rows(0).Item("SupplierName")))
            Else
                TmpSupplierName = Space(63)
            End If


            If Not GlobalS.CheckNull(SupplierData.Tables("Supplier").Rows(0).Item("AddressMemo")) Then
                SupplierAddress = SupplierData.Tables("Supplier").Rows(0).Item("AddressMemo") 'see if the addressmemo is empty
            Else
                SupplierAddress = ""
            End If

            If Not GlobalS.CheckNull(SupplierData.Tables("Supplier").Rows(0).Item("Phone")) Then
                SupplierPhone = SupplierData.Tables("Supplier").Rows(0).Item("Phone")
            Else
                SupplierPhone = ""
            End If

            If Not GlobalS.CheckNull(SupplierData.Tables("Supplier").Rows(0).Item("Fax")) Then
                SupplierFax = SupplierData.Tables("Supplier").Rows(0).Item("Fax")
            Else
                SupplierFax = ""
            End If

            If Not GlobalS.CheckNull(SupplierData.Tables("Supplier").Rows(0).Item("ContactName")) Then
                ContactName = SupplierData.Tables("Supplier").Rows(0).Item("ContactName")
            Else
                ContactName = ""
            End If

            If Not GlobalS.CheckNull(SupplierData.Tables("Supplier").Rows(0).Item("EmailAddress")) Then
                EmailAddress = SupplierData.Tables("Supplier").Rows(0).Item("EmailAddress")
            Else
                EmailAddress = ""
            End If

            If Not GlobalS.CheckNull(SupplierData.Tables("Supplier").Rows(0).Item("Comment")) Then
                SupplierComment = SupplierData.Tables("Supplier").Rows(0).Item("Comment")
            Else
                SupplierComment = ""
            End If

            ' LanguageFlag 0 picks English labels and 1 picks Spanish; the body text is otherwise
            ' the same.
            If GlobalS.LanguageFlag = 0 Then 'English
                SupplierInfoStr = SupplierAddress & VB.vbCrLf & VB.vbCrLf & "Phone # :   " & SupplierPhone & VB.vbCrLf & "Fax # :       " & SupplierFax & VB.vbCrLf & "Contact :    " & ContactName & VB.vbCrLf & "E-mail :     " & EmailAddress & VB.vbCrLf & "Comments :   " & SupplierComment
            End If

            If LanguageFlag = 1 Then 'spanish
                SupplierInfoStr = SupplierAddress & VB.vbCrLf & VB.vbCrLf & "Teléfono # :   " & SupplierPhone & VB.vbCrLf & "Fax # :       " & SupplierFax & VB.vbCrLf & "Contacto :    " & ContactName & VB.vbCrLf & "E-mail :     " & EmailAddress & VB.vbCrLf & "Comentarios :   " & SupplierComment
            End If

            Response = MsgBox(SupplierInfoStr, MsgBoxStyle.OkOnly, TmpSupplierName)

        End If

    End Sub
    ''' <summary>
    ''' When retail sell price is enabled, the sell price is cost plus SalesMarkUpPercent percent.
    ''' For example, cost 10 with a markup of 25 gives 10 + 10 × 0.25 = 12.50, shown as "12.50".
    ''' Non-numeric cost makes CSng throw, and the Catch leaves both boxes as they were.
    ''' </summary>
    Private Sub UnitCostTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UnitCostTxt.Leave
        Try 'attempts to update the markedupsellprice textbox from the UnitCost textbox leaving event
            If GlobalS.IncludeRetailSellPrice = 1 Then
                Dim MarkedUpSellPrice As Single
                MarkedUpSellPrice = CSng(UnitCostTxt.Text) + (CSng(UnitCostTxt.Text) * (GlobalS.SalesMarkUpPercent * 0.01))

                MarkedUpSellPriceTxt.Text = Format(MarkedUpSellPrice, "###########0.00")

                ' SellPriceTxt is filled only while it holds exactly "0.00", so a price the user
                ' has entered is not overwritten.
                If SellPriceTxt.Text = "0.00" Then
                    SellPriceTxt.Text = Format(MarkedUpSellPrice, "###########0.00")
                End If


            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Opens the units dialog for the current stock number, then reads the saved InventoryUnits
    ''' back into the label. Without a stock number only a warning is shown.
    ''' </summary>
    Private Sub SetUnitsCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SetUnitsCmd.Click
        Dim RetStr As MsgBoxResult
        Dim UnitsData As DataSet

        Dim TmpStockNumStr As String
        Dim SUISOb As SetUnitsItemMasterFrm
        Dim VInfo As AllaTo.PRIDANIA.InventoryInfo

        VInfo = New AllaTo.PRIDANIA.InventoryInfo


        ' When the stock box is hidden, TmpStockNumStr stays empty and the warning branch is
        ' taken.
        If StockNumTxt.Visible = True Then
            TmpStockNumStr = StockNumTxt.Text
        End If

        If Len(Trim(TmpStockNumStr)) = 0 Then
            If GlobalS.LanguageFlag = 0 Then RetStr = MsgBox("Please Enter a Stock # First then try again", MsgBoxStyle.Critical, "Information Required")
            If GlobalS.LanguageFlag = 1 Then
                RetStr = MsgBox("Por favor, escriba una  Número del Inventario Primera Entonces Inténtalo de nuevo", _
               MsgBoxStyle.Critical, "Información requirió")
                Exit Sub
            End If
        Else

            ' The stock number, part number and description are placed in GlobalS before the
            ' dialog opens.
            AllaTo.GlobalS.GlobalStockNum = TmpStockNumStr
            AllaTo.GlobalS.GlobalManfPartNum = ManfPartNumTxt.Text
            AllaTo.GlobalS.GlobalPartDescription = PartDescriptionTxt.Text
            AllaTo.GlobalS.OEMRemoveFlag = True

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            Try
                ' SUISOb has not been assigned here, so this call throws and the Catch creates and
                ' shows a new modal dialog.
                SUISOb.ShowDialog()
            Catch ex As Exception
                SUISOb = New SetUnitsItemMasterFrm
                SUISOb.ShowDialog()
            End Try


            Try
                If SUISOb IsNot Nothing Then SUISOb.Dispose()
                SUISOb = Nothing
            Catch ex As Exception

            End Try

            Me.Cursor = System.Windows.Forms.Cursors.Default

            ' ShowDialog is modal, so this lookup runs only after the dialog closes and sees any
            ' units it saved.
            UnitsData = VInfo.GetInventoryStockNumInfo(GlobalStockNum)

            If UnitsData.Tables("Inventory").Rows.Count > 0 Then
                InventoryUnitsLbl.Text = UnitsData.Tables("Inventory").Rows(0).Item("InventoryUnits")
            End If

        End If
    End Sub
    ''' <summary>
    ''' CheckedChanged fires on both check and uncheck; only the newly checked option reloads the
    ''' inventory sorted by category.
    ''' </summary>
    Private Sub SortByCategoryOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SortByCategoryOpt.CheckedChanged
        Dim VInfo As AllaTo.PRIDANIA.InventoryInfo
        ' Skipped while the form is initializing, so setting the option's starting state does not
        ' start a query.
        If DefInstance.IsInitializing Then Exit Sub
        VInfo = New AllaTo.PRIDANIA.InventoryInfo
        If eventSender.Checked Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' InventoryDs is replaced before DisplayGrid and DisplayInventoryInfo run, so both
            ' show the sorted data.
            InventoryDs = VInfo.GetAllInventoryInfo_SortByCategory
            DisplayGrid()
            DisplayInventoryInfo()
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End If
    End Sub
End Class
