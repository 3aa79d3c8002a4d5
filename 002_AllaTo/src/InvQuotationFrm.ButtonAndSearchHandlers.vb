Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility

' Event handlers of the quotation screen that follow the same handlers of the purchase order
' screen (InvPurchaseFrm), read from the Quotation table.
Partial Friend Class InvQuotationFrm
    Inherits System.Windows.Forms.Form

    Private Sub InvQuotationFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        GlobalS.gotoweb("http://www.helpdesk.example/HtmlHelpFiles/Purchase-Quotations.htm")
    End Sub

    Private Sub Add2ndSourceCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Add2ndSourceCmd.Click


        ' Orders named "Assembly" have no second-source lookup.
        If PoNumLst.Text = "Assembly" Or PoNumTxt.Text = "Assembly" Then
            Exit Sub
        End If

        ' Both search globals are cleared first so the dialog never sees values left from an
        ' earlier lookup.
        GlobalS.GlobalStockSearchNum = ""
        GlobalS.GlobalManfPartSearchNum = ""

        If StockNumTxt.Visible = True And Len(Trim(StockNumTxt.Text)) > 0 Then GlobalS.GlobalStockSearchNum = StockNumTxt.Text
        ' The list is checked after the text box, so its value wins when both are visible and
        ' filled.
        If StockNumLst.Visible = True And Len(Trim(StockNumLst.Text)) > 0 Then GlobalS.GlobalStockSearchNum = StockNumLst.Text
        If ManfPartNumCmb.Visible = True And Len(Trim(ManfPartNumCmb.Text)) > 0 Then GlobalS.GlobalManfPartSearchNum = ManfPartNumCmb.Text

        ' The dialog opens only when both a stock number and a manufacturer part number are
        ' non-blank.
        If Len(Trim(GlobalS.GlobalStockSearchNum)) > 0 And Len(Trim(ManfPartNumCmb.Text)) > 0 Then
            SecondSourceFrm.DefInstance.ShowDialog()
        End If
    End Sub

    Private Sub AddCategoryCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddCategoryCmd.Click

        Dim CatFrm As New CategoryFrm
        Dim CatData As New VIC.CategoryInfo

        ' No second category editor is opened while one is already open.
        If GlobalS.FindIfWindowOpen("Category Scan Form") = True Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        Try
            ' If showing the form throws, a fresh instance is created and shown once more; a
            ' second failure is not caught.
            CatFrm.ShowDialog()
        Catch ex As Exception
            CatFrm = New CategoryFrm
            CatFrm.ShowDialog()
        End Try

        Try
            CatFrm = Nothing
        Catch ex As Exception

        End Try

        Me.Cursor = Cursors.Default
        ' The combo is refilled after the editor closes so that categories added there appear.
        FillCategoryCmb()
    End Sub

    Private Sub AddNewCostCodeCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewCostCodeCmd.Click
        Dim CostCodesForm As CostCodesFrm
        ' If the cost code window is already open, no second one is started.
        If FindIfWindowOpen("Cost Code Menu") = True Then
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor

        Try
            CostCodesForm.ShowDialog()
        Catch MyError As Exception
            CostCodesForm = New CostCodesFrm
            CostCodesForm.ShowDialog()
        End Try

        Try
            CostCodesForm = Nothing
        Catch MyError As Exception

        End Try
        Me.Cursor = Cursors.Default

        ' Refills the list so a code added in the dialog can be picked at once.
        FillCostCodeCmb()

    End Sub

    Public Sub FillCostCodeCmb()

        Dim GetCostCodesOb As New VIC.CostCodesInfo
        ' Unlike the category combo, this list is always cleared first, so an empty table leaves
        ' only the blank entry.
        CostCodeCmb.Items.Clear()

        Dim CostCodesDDS As DataSet = GetCostCodesOb.GetAllInfo
        Dim i As Integer

        CostCodeCmb.Items.Add("")
        For i = 1 To CostCodesDDS.Tables("CostCodes").Rows.Count
            CostCodeCmb.Items.Add(CostCodesDDS.Tables("CostCodes").Rows(i - 1).Item("CostCode"))
        Next

    End Sub

    Private Sub DrawingsCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DrawingsCmd.Click
        ' Neither PO control is visible, so there is no PO number to key the drawings on.
        If Not PoNumTxt.Visible And Not PoNumLst.Visible Then Exit Sub
        Dim AddDrawingForm As New AddDrawingFrm
        Dim PoNum As String

        ' With nothing selected in the list, PoNum is Nothing and the key becomes just the prefix.
        If PoNumLst.Visible Then PoNum = PoNumLst.SelectedItem Else PoNum = PoNumTxt.Text
        ' The PONum prefix keys drawings to the PO and keeps them apart from stock-number keys
        ' held in the same variable, e.g. PO 1234 gives PONum1234.
        GlobalStockNumber = "QuoteNum" & PoNum
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            AddDrawingForm.ShowDialog()
        Catch ex As Exception
            AddDrawingForm = New AddDrawingFrm
            AddDrawingForm.ShowDialog()
        End Try
        Try : AddDrawingForm = Nothing : Catch ex As Exception : End Try
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

	Private Sub GetNewNumberCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetNewNumberCmd.Click
        'Get a Brand New Number
        If Len(Trim(StockNumTxt.Text)) > 0 Then
            'Can Only Get Last Number For Empty Text Boxes
            Exit Sub
        End If
        Dim LastNumForStockNumbers As VIC.LastNumInfo
        LastNumForStockNumbers = New VIC.LastNumInfo
        Dim MyReturnVal As Integer
        MyReturnVal = LastNumForStockNumbers.GetAndIncrementLastStockNum
        StockNumTxt.Text = VB6.Format(MyReturnVal, "##########0")
    End Sub

    Public Sub GetAndDispStockNumScreen(ByVal StockNum As String)
        Dim GetPurchaseOb As New VIC.QuotationInfo

        ShowForm()
        DisableTxt()

        PoNumLst.Visible = True
        PoNumTxt.Visible = False
        StockNumLst.Visible = False
        StockNumTxt.Visible = True

        StockNumOpt.Checked = True

        PoDDS = GetPurchaseOb.GetQuotationInfo(StockNum, "Stock #", "")

        ButtonFrame.Enabled = True


        PoNumLst.Items.Clear()

        Dim TotalRows As Integer = PoDDS.Tables("Quotation").Rows.Count

        If TotalRows = 0 Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' The flag suppresses handlers that test it while PO numbers are loaded. DisplayPo(0)
        ' below shows the first row directly.
        DoNotExecFlag = True
        Dim i As Integer
        For i = 1 To TotalRows
            PoNumLst.Items.Add(PoDDS.Tables("Quotation").Rows(i - 1).Item("QuoteNum"))
        Next

        PoNumLst.SelectedIndex = 0
        DoNotExecFlag = False

        PictureFilename = Trim(PoDDS.Tables("Quotation").Rows(0).Item("StockNum"))
        Image.FindImage(Picture1, PictureFilename)

        DisplayPo(0)

        SetupTextBoxColors()

    End Sub

    Private Sub AllOpenPOOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AllOpenPOOpt.CheckedChanged
        Dim Purchase As New VIC.QuotationInfo

        If DefInstance.IsInitializing Then Exit Sub
        If CBool(eventSender.Checked) Then
            If NeedToClearFlag = True Then
                ClearForm()
            End If
            NameLbl.Text = ""
            EnterTxt.Text = ""
            EnterTxt.Visible = False
            Picture1.Visible = False
            AddCmd.Enabled = False
            EditCmd.Enabled = False
            DelCmd.Enabled = False
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            SearchDs = Purchase.SearchQuotation("", "AllOpenPo")
            GlobalS.DoNotExecFlag = True
            SearchLst.DisplayMember = "QuoteNum"
            SearchLst.DataSource = SearchDs.Tables("Quotation")
            GlobalS.DoNotExecFlag = False
            SearchLst.Visible = True
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End If
    End Sub

    Private Sub SearchLst_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst.DoubleClick
        Dim Purchase As New VIC.QuotationInfo
        Dim SearchRow As DataRow
        Dim i As Integer

        If SearchLst.SelectedIndex = -1 Then Exit Sub
        SearchRow = SearchDs.Tables("Quotation").Rows(SearchLst.SelectedIndex)
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        If PoNumOpt.Checked Or AllOpenPOOpt.Checked Then
            GetAndDispPONumScreen(SearchRow("QuoteNum"))
        ElseIf StockNumOpt.Checked Or ManfNumOpt.Checked Or PartNameOpt.Checked Then
            GetAndDispStockNumScreen(SearchRow("StockNum"))
        ElseIf BuyerOpt.Checked Then
            ' The quote list holds the buyer's quotes, and PoNumLst_SelectedIndexChanged loads the
            ' lines of the chosen one.
            ShowForm()
            DisableTxt()
            If BuyerOpt.Checked Then PoDDS = Purchase.GetQuotationInfo(SearchLst.Text, "Buyer", "")
            PoNumLst.Visible = True
            PoNumTxt.Visible = False
            StockNumLst.Visible = True
            StockNumTxt.Visible = False
            DoNotExecFlag = True
            PoNumLst.Items.Clear()
            For i = 1 To PoDDS.Tables("Quotation").Rows.Count
                If Not PoNumLst.Items.Contains(PoDDS.Tables("Quotation").Rows(i - 1).Item("QuoteNum")) Then
                    PoNumLst.Items.Add(PoDDS.Tables("Quotation").Rows(i - 1).Item("QuoteNum"))
                End If
            Next
            DoNotExecFlag = False
            If PoNumLst.Items.Count > 0 Then PoNumLst.SelectedIndex = 0
            SetupTextBoxColors()
        ElseIf ManfNameOpt.Checked Then
            ' The manufacturer's quote lines are listed by stock number, in the order of PoDDS.
            ShowForm()
            DisableTxt()
            PoDDS = Purchase.GetQuotationInfo(SearchLst.Text, "ManfName", "")
            PoNumLst.Visible = False
            PoNumTxt.Visible = True
            StockNumLst.Visible = True
            StockNumTxt.Visible = False
            DoNotExecFlag = True
            StockNumLst.Items.Clear()
            For i = 1 To PoDDS.Tables("Quotation").Rows.Count
                StockNumLst.Items.Add(PoDDS.Tables("Quotation").Rows(i - 1).Item("StockNum"))
            Next
            If StockNumLst.Items.Count > 0 Then StockNumLst.SelectedIndex = 0
            DoNotExecFlag = False
            If PoDDS.Tables("Quotation").Rows.Count > 0 Then
                PictureFilename = Trim(PoDDS.Tables("Quotation").Rows(0).Item("StockNum"))
                Image.FindImage(Picture1, PictureFilename)
                DisplayPo(0)
            End If
            SetupTextBoxColors()
        End If
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub StockNumLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StockNumLst.SelectedIndexChanged
        If DoNotExecFlag = True Then Exit Sub
        If DefInstance.IsInitializing Then Exit Sub
        If StockNumLst.SelectedIndex = -1 Then Exit Sub

        PictureFilename = Trim(CStr(StockNumLst.SelectedItem))
        Image.FindImage(Picture1, PictureFilename)
        If BuyerOpt.Checked Then
            DisplayPo_AutoNumber(StockNumAry(StockNumLst.SelectedIndex))
        Else
            DisplayPo(StockNumLst.SelectedIndex)
        End If
    End Sub

    Private Sub StockNumTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles StockNumTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii <> 32 Then
            If CheckAndFixSQLChar(KeyAscii) = 32 Then
                eventArgs.Handled = True
                Exit Sub
            End If
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub StockNumTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StockNumTxt.Leave
        Dim TempTxt As String
        Dim i As Integer

        TempTxt = ""
        For i = 1 To Len(StockNumTxt.Text)
            TempTxt = TempTxt & CheckAndFixSQLChar1(Mid(StockNumTxt.Text, i, 1))
        Next i
        StockNumTxt.Text = UCase(TempTxt)
    End Sub

    Private Sub SupplierNameCmb_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles SupplierNameCmb.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii <> 32 Then
            If CheckAndFixSQLChar(KeyAscii) = 32 Then
                eventArgs.Handled = True
                Exit Sub
            End If
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub SupplierNameCmb_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SupplierNameCmb.SelectedIndexChanged
        Dim SupplierNameDs As DataSet
        Dim Reply As MsgBoxResult
        Dim VendorObj As New VIC.VendorInfo
        Dim SecondSourceObj As New VIC.SecondSourceInfo

        ' A cleared selection raises this event with -1, and there is nothing to look up.
        If SupplierNameCmb.SelectedIndex = -1 Then Exit Sub

        ' New mode takes the supplier's terms without asking, and edit mode asks first, because
        ' edit mode may overwrite terms the user already set on the PO.
        If NewCmd.Text = "Done" Or NewCmd.Text = "Completo" Then
            If GlobalS.IncludePOShippingInfo = 1 Then
                ClearShippingTerms()
                SupplierNameDs = VendorObj.GetSingleInfo(SupplierNameCmb.Text)
                ' When there is no Supplier row, the shipping fields are left cleared.
                If SupplierNameDs.Tables("Supplier").Rows.Count = 0 Then Exit Sub
                Try
                    ' Each column is read in its own Try, so a bad or missing column skips only
                    ' that field and the rest are still filled.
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
                ' This is called before the Service value is written, so anything LoadServiceCmb
                ' does to the list happens before the supplier's service is set.
                LoadServiceCmb()
                Try
                    If GlobalS.CheckNull(SupplierNameDs.Tables("Supplier").Rows(0)("Service")) = False Then
                        ServiceCmb.Text = SupplierNameDs.Tables("Supplier").Rows(0)("Service")
                    End If
                Catch ex As Exception
                End Try
                ' Service and shipping company are only made visible when they hold text, and they
                ' are never hidden here.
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

        If EditCmd.Text = "Done" Or EditCmd.Text = "Completo" Then
            If GlobalS.IncludePOShippingInfo = 1 Then
                If GlobalS.LanguageFlag = 0 Then
                    Reply = MsgBox("Do you want to Apply the Shipping Terms for This Supplier ?", MsgBoxStyle.YesNo, "Use " & SupplierNameCmb.Text & " Default Shipping Information")
                End If
                If GlobalS.LanguageFlag = 1 Then
                    Reply = MsgBox("¿Quieres Aplicar la Envios Condiciones para este proveedor?", MsgBoxStyle.YesNo, "Utilice " & SupplierNameCmb.Text & " Default Envío Información")
                End If
                ' With a LanguageFlag other than 0 or 1 no prompt is shown, Reply stays at its
                ' default, and the current terms are kept.
                If Reply = MsgBoxResult.Yes Then
                    ClearShippingTerms()
                    SupplierNameDs = VendorObj.GetSingleInfo(SupplierNameCmb.Text)
                    ' In edit mode this exit also skips the second-source unit cost check below,
                    ' so a supplier with no Supplier row never offers its 2nd source cost.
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
            ' This runs in edit mode whether or not shipping info is included on POs, and the
            ' lookup uses both the stock number and the supplier name.
            SupplierNameDs = SecondSourceObj.GetSingleSourceStockNum_SupplierName(StockNumTxt.Text, SupplierNameCmb.Text)
            If SupplierNameDs.Tables("SecondSource").Rows.Count > 0 Then
                ' The comparison uses CSng of the text box, so it needs a number in UnitCostTxt;
                ' the prompt only shows when the stored cost differs.
                If SupplierNameDs.Tables("SecondSource").Rows(0)("UnitCost") <> CSng(UnitCostTxt.Text) Then
                    If GlobalS.LanguageFlag = 0 Then
                        Reply = MsgBox("Current Unit Cost = " & UnitCostTxt.Text & Chr(13) & "2nd Source Unit Cost = " & Format(SupplierNameDs.Tables("SecondSource").Rows(0)("UnitCost"), "######0.0000"), MsgBoxStyle.YesNo, "Do you want to Change the Unit Cost to What was found in the 2nd Source")
                    End If
                    If GlobalS.LanguageFlag = 1 Then
                        Reply = MsgBox("actual Costo Unitario = " & UnitCostTxt.Text & Chr(13) & "2 ª Fuente Costo Unitario = " & Format(SupplierNameDs.Tables("SecondSource").Rows(0)("UnitCost"), "######0.0000"), MsgBoxStyle.YesNo, "¿Desea Cambiar el Costo Unitario de ¿Qué se encontró en la 2 ª Fuente")
                    End If
                    ' Reply can only be Yes here after the user answers Yes to the cost prompt
                    ' above, or after an earlier Yes is still held from the shipping prompt.
                    If Reply = MsgBoxResult.Yes Then
                        ' Only 2, 3 and 4 places are handled; any other setting leaves the cost
                        ' text unchanged. For example, 12.34567 with 3 places becomes "12.346".
                        If GlobalS.UnitCostDecimalPlaces = 2 Then
                            UnitCostTxt.Text = Format(SupplierNameDs.Tables("SecondSource").Rows(0)("UnitCost"), "######0.00")
                        End If
                        If GlobalS.UnitCostDecimalPlaces = 3 Then
                            UnitCostTxt.Text = Format(SupplierNameDs.Tables("SecondSource").Rows(0)("UnitCost"), "######0.000")
                        End If
                        If GlobalS.UnitCostDecimalPlaces = 4 Then
                            UnitCostTxt.Text = Format(SupplierNameDs.Tables("SecondSource").Rows(0)("UnitCost"), "######0.0000")
                        End If
                        ' The vendor part number is replaced only when the new cost is accepted,
                        ' and a null value clears it.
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

    Private Sub ShipOnAccountChk_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShipOnAccountChk.CheckStateChanged
        ' The shipping account number is only asked for when shipping goes on our account.
        If ShipOnAccountChk.CheckState = System.Windows.Forms.CheckState.Checked Then
            ShippingAccountNumCmb.Visible = True
        Else
            ShippingAccountNumCmb.Visible = False
        End If
    End Sub

	Private Sub ShipViaCmb_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShipViaCmb.SelectedIndexChanged
		' Skipped while the form is being built, so filling the combo does not reload services
		' early.
		If DefInstance.IsInitializing Then Exit Sub
		'UpgradeWarning:Form event InvProposalOrderFrm.ShipViaCmb.Change has a new behavior.
		LoadServiceCmb()
	End Sub

	Private Sub ShippingCostTxt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShippingCostTxt.Enter
        ShippingCostTxt.SelectionLength = Len(Trim(ShippingCostTxt.Text))
		
	End Sub

	Private Sub ShippingCostTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles ShippingCostTxt.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' Enter moves focus on to the next money field: unit price, total price, shipping cost,
		' then due date.
		If KeyAscii = 13 Then
			DateShipTxt.Focus()
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub ShippingCostTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ShippingCostTxt.Leave
        ' Blank or non-numeric shipping cost becomes 0.00.
        If IsNumeric(ShippingCostTxt.Text) = False Then ShippingCostTxt.Text = "0.00"
        If Len(Trim(ShippingCostTxt.Text)) = 0 Or IsNumeric(ShippingCostTxt.Text) = False Then ShippingCostTxt.Text = "0.00"
	End Sub

    Private Sub SetUnitsCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SetUnitsCmd.Click
        Dim RetStr As MsgBoxResult
        Dim UnitsData As DataSet
        Dim SUISOb As SetUnitsItemMasterFrm
        Dim VInfo As New VIC.InventoryInfo

        If Len(Trim(StockNumTxt.Text)) = 0 Then
            If GlobalS.LanguageFlag = 0 Then RetStr = MsgBox("Please Enter a Stock # First then try again", MsgBoxStyle.Critical, "Information Required")
            If GlobalS.LanguageFlag = 1 Then RetStr = MsgBox("Por favor, escriba una  Número del Inventario Primera Entonces Inténtalo de nuevo", MsgBoxStyle.Critical, "Información requirió")
            Exit Sub
        End If

        GlobalS.GlobalStockNum = StockNumTxt.Text
        GlobalS.GlobalManfPartNum = ManfPartNumCmb.Text
        GlobalS.GlobalPartDescription = PartDescriptionTxt.Text
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        SUISOb = New SetUnitsItemMasterFrm
        Try
            SUISOb.ShowDialog()
        Catch ex As Exception
            SUISOb = New SetUnitsItemMasterFrm
            SUISOb.ShowDialog()
        End Try
        Try : SUISOb.Dispose() : SUISOb = Nothing : Catch ex As Exception : End Try
        Me.Cursor = System.Windows.Forms.Cursors.Default

        UnitsData = VInfo.GetInventoryStockNumInfo(GlobalStockNum)
        If UnitsData.Tables("Inventory").Rows.Count > 0 Then
            If CheckNull(UnitsData.Tables("Inventory").Rows(0)("PurchaseUnits")) = False Then PurchaseUnitsLbl.Text = CStr(UnitsData.Tables("Inventory").Rows(0)("PurchaseUnits"))
            If CheckNull(UnitsData.Tables("Inventory").Rows(0)("InventoryUnits")) = False Then InventoryUnitsLbl.Text = CStr(UnitsData.Tables("Inventory").Rows(0)("InventoryUnits"))
            If CheckNull(UnitsData.Tables("Inventory").Rows(0)("Purchase_InventoryUnits")) = False Then PurchaseUnit_InventoryUnitLbl.Text = Format(UnitsData.Tables("Inventory").Rows(0)("Purchase_InventoryUnits"), "############")
        End If
    End Sub

    Private Sub SearchAndSelectPartNumsCmd_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles SearchAndSelectPartNumsCmd.Click
        Dim ds As DataSet
        Dim GetNewStockNumForm As GetNewStockNumFrm
        Dim InvInfo As New VIC.InventoryInfo

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        GetNewStockNumForm = New GetNewStockNumFrm
        Try
            GetNewStockNumForm.ShowDialog()
        Catch ex As Exception
            GetNewStockNumForm = New GetNewStockNumFrm
            GetNewStockNumForm.ShowDialog()
        End Try
        Try : GetNewStockNumForm = Nothing : Catch ex As Exception : End Try
        Me.Cursor = System.Windows.Forms.Cursors.Default

        ' The search form returns its selection through GlobalS; a cancel leaves the line as it was.
        If GlobalS.CancelFlag = True Then
            GlobalS.CancelFlag = False
            Exit Sub
        End If

        StockNumTxt.Text = GlobalS.GlobalStockNum
        ManfPartNumCmb.Items.Clear()
        ManfPartNumCmb.Items.Add(GlobalS.GlobalManfPartNum)
        ManfPartNumCmb.SelectedIndex = 0
        PartDescriptionTxt.Text = GlobalS.GlobalPartDescription

        ds = InvInfo.GetInventoryStockNumInfo(GlobalS.GlobalStockNum)
        If ds.Tables("Inventory").Rows.Count > 0 Then
            If CheckNull(ds.Tables("Inventory").Rows(0)("ManfName")) = False Then ManfNameCmb.Text = ds.Tables("Inventory").Rows(0)("ManfName")
            If CheckNull(ds.Tables("Inventory").Rows(0)("Category")) = False Then CategoryCmb.Text = ds.Tables("Inventory").Rows(0)("Category")
            If CheckNull(ds.Tables("Inventory").Rows(0)("SubCategory")) = False Then SubCategoryCmb.Text = ds.Tables("Inventory").Rows(0)("SubCategory")
            If CheckNull(ds.Tables("Inventory").Rows(0)("UsageLocation")) = False Then UsageLocationTxt.Text = ds.Tables("Inventory").Rows(0)("UsageLocation")
            If CheckNull(ds.Tables("Inventory").Rows(0)("PurchaseUnits")) = False Then PurchaseUnitsLbl.Text = CStr(ds.Tables("Inventory").Rows(0)("PurchaseUnits"))
            If CheckNull(ds.Tables("Inventory").Rows(0)("InventoryUnits")) = False Then InventoryUnitsLbl.Text = CStr(ds.Tables("Inventory").Rows(0)("InventoryUnits"))
            If CheckNull(ds.Tables("Inventory").Rows(0)("Purchase_InventoryUnits")) = False Then PurchaseUnit_InventoryUnitLbl.Text = Format(ds.Tables("Inventory").Rows(0)("Purchase_InventoryUnits"), "############")
        End If
        GlobalS.PictureFilename = Trim(StockNumTxt.Text)
        Image.FindImage(Picture1, GlobalS.PictureFilename)
    End Sub


End Class
