Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
' Handlers of RequisitionFrm that no piece of the first commit holds. The search (key press,
' lists, refine, warehouse, DisplayStockScreen) is the one AddToStockroomOrdersFrm holds, with the
' custom-field searches of this form added; the requisition itself (quantity, serial numbers,
' account or customer order, remove) follows the barcode screen's requisition and the work order
' traveler's remove.
Partial Friend Class RequisitionFrm
    Inherits System.Windows.Forms.Form

    Private Sub RequisitionFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim Ds As DataSet
        Dim X As New VIC.EmployeeInfo
        Dim Y As New VIC.AccountInfo
        Dim W As New VIC.WareHouseInfo
        Dim I As Integer
        Dim Response As MsgBoxResult

        ' The callers open this form with New, so it becomes the instance that the handlers read.
        DefInstance = Me
        If GlobalS.MultiWarehouseFlag = 1 Then
            Ds = W.LoadWarehouseDataset()
            If Ds.Tables("WarehouseNames").Rows.Count = 0 Then
                If GlobalS.LanguageFlag = 0 Then Response = MsgBox("You Need to Add a Warehouse First" & ChrW(13) & "Select Inventory then Add Warehouse", MsgBoxStyle.Critical, "No Warehouse Found")
                If GlobalS.LanguageFlag = 1 Then Response = MsgBox("Necesitas agregar un almacén primero" & ChrW(13) & "Select Inventory then Add Warehouse", MsgBoxStyle.Critical, "Ningún almacén encontrado")
                Me.Close()
                Exit Sub
            End If
            GlobalS.DoNotExecFlag = True
            WarehouseCmb.DataSource = Ds.Tables("WarehouseNames")
            WarehouseCmb.DisplayMember = "WareHouseNum"
            For I = 1 To Ds.Tables("WarehouseNames").Rows.Count
                If Ds.Tables("WarehouseNames").Rows(I - 1).Item("WareHouseNum") = GlobalS.CurrentUserWarehouse Then
                    WarehouseCmb.SelectedIndex = I - 1
                End If
            Next I
            WarehouseLbl.Visible = True
            WarehouseCmb.Visible = True
            GlobalS.DoNotExecFlag = False
        End If

        Ds = X.GetInfo
        NameCombo.Items.Add("")
        For I = 1 To Ds.Tables("Employee").Rows.Count
            NameCombo.Items.Add(Ds.Tables("Employee").Rows(I - 1).Item("Name"))
        Next I
        Ds = Y.GetInfo("AccountNum")
        AccountNumCmb.Items.Add("")
        AccountNameDropDn.Items.Add("")
        For I = 1 To Ds.Tables("ReqAccount").Rows.Count
            AccountNumCmb.Items.Add(Ds.Tables("ReqAccount").Rows(I - 1).Item("AccountNum"))
            AccountNameDropDn.Items.Add(Ds.Tables("ReqAccount").Rows(I - 1).Item("AccountName"))
        Next I

        ' Custom text fields that the configuration uses can be searched.
        CustomSearch1Opt.Visible = (GlobalS.GlobalUseTextField1 = 1) : CustomSearch1Opt.Text = GlobalS.GlobalTextField1Title : CustomLbl1.Text = GlobalS.GlobalTextField1Title
        CustomSearch2Opt.Visible = (GlobalS.GlobalUseTextField2 = 1) : CustomSearch2Opt.Text = GlobalS.GlobalTextField2Title : CustomLbl2.Text = GlobalS.GlobalTextField2Title
        CustomSearch3Opt.Visible = (GlobalS.GlobalUseTextField3 = 1) : CustomSearch3Opt.Text = GlobalS.GlobalTextField3Title : CustomLbl3.Text = GlobalS.GlobalTextField3Title
        CustomSearch4Opt.Visible = (GlobalS.GlobalUseTextField4 = 1) : CustomSearch4Opt.Text = GlobalS.GlobalTextField4Title : CustomLbl4.Text = GlobalS.GlobalTextField4Title
        CustomSearch5Opt.Visible = (GlobalS.GlobalUseTextField5 = 1) : CustomSearch5Opt.Text = GlobalS.GlobalTextField5Title : CustomLbl5.Text = GlobalS.GlobalTextField5Title

        ' From a work order traveler: user and account (the work order) come filled in.
        If GlobalS.GlobalPurchaseReportDateRangeOpt = 1 And Len(Trim(GlobalS.GlobalPurchaseReportNum)) > 0 Then
            NameCombo.Text = GlobalS.GlobalPurchaseReportOptStr
            AccountNumCmb.Text = GlobalS.GlobalPurchaseReportNum
            AccountNameDropDn.Text = GlobalS.GlobalPurchaseReportSupplier
            RequisitionModeFrame.Enabled = False
        End If
        UseAccountNumOpt.Checked = True

        DefInstance.IsInitializing = False
        If GlobalS.CheckStockSearchIndex = 0 Then ManfNumOpt.Checked = True
        If GlobalS.CheckStockSearchIndex = 1 Then StockNumOpt.Checked = True
        If GlobalS.CheckStockSearchIndex = 2 Then PartNameOpt.Checked = True
        If GlobalS.CheckStockSearchIndex = 3 Then ManfNameOpt.Checked = True
        If GlobalS.CheckStockSearchIndex = 4 Then CategoryOpt.Checked = True
        If GlobalS.CheckStockSearchIndex = 5 Then UsageLocationOpt.Checked = True
        If GlobalS.CheckStockSearchIndex = 6 Then SupplierNumOpt.Checked = True
        If GlobalS.CheckStockSearchIndex = 7 Then SupplierNameOpt.Checked = True
        If GlobalS.CheckStockSearchIndex = 8 Then BinLocationOpt.Checked = True
    End Sub

    Private Sub RequisitionFrm_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        ' The traveler's preset applies to the one requisition it opened.
        GlobalS.GlobalPurchaseReportDateRangeOpt = 0
        Dispose()
    End Sub

    Private Sub RequisitionFrm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        On Error Resume Next
        If EnterTxt.Visible Then EnterTxt.Focus()
        On Error GoTo 0
    End Sub

    Private Sub RequisitionFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        gotoweb("http://help.example/HtmlHelpFiles/Requisition-Parts.htm")
    End Sub

    ''' <summary>
    ''' Shows the account pickers or the customer order box, whichever the mode names, while a part
    ''' is shown.
    ''' </summary>
    Private Sub ShowRequisitionTarget()
        If Not StockNumLbl.Visible And Not NeedToClearFlag Then
            AccountNumCmb.Visible = False
            AccountNameDropDn.Visible = False
            CustomerOrderNumTxt.Visible = False
            CustomerOrderNumLbl.Visible = False
            Exit Sub
        End If
        AccountNumCmb.Visible = UseAccountNumOpt.Checked
        AccountNameDropDn.Visible = UseAccountNumOpt.Checked
        CustomerOrderNumTxt.Visible = UseCustomerOrderNumOpt.Checked
        CustomerOrderNumLbl.Visible = UseCustomerOrderNumOpt.Checked
    End Sub

    Private Sub UseAccountNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UseAccountNumOpt.CheckedChanged
        If eventSender.Checked Then ShowRequisitionTarget()
    End Sub

    Private Sub UseCustomerOrderNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UseCustomerOrderNumOpt.CheckedChanged
        If eventSender.Checked Then ShowRequisitionTarget()
    End Sub

    ''' <summary>
    ''' The customer order must hold the part shown.
    ''' </summary>
    Private Sub CustomerOrderNumTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CustomerOrderNumTxt.Leave
        Dim SalesObj As New VIC.SalesInfo
        Dim Ds As DataSet
        Dim Response As MsgBoxResult
        CustomerOrderNumTxt.Text = Trim(CustomerOrderNumTxt.Text)
        If Len(CustomerOrderNumTxt.Text) = 0 Or Len(Trim(StockNumLbl.Text)) = 0 Then Exit Sub
        Ds = SalesObj.GetSalesInfo(CustomerOrderNumTxt.Text, "CustomerOrderNum_StockNum", StockNumLbl.Text)
        If Ds.Tables("Sales").Rows.Count = 0 Then
            If GlobalS.LanguageFlag = 0 Then Response = MsgBox("Part Not Found on Customer Order " & CustomerOrderNumTxt.Text, MsgBoxStyle.Critical, "Check Customer Order #")
            If GlobalS.LanguageFlag = 1 Then Response = MsgBox("Parte no encontrada en la orden del cliente " & CustomerOrderNumTxt.Text, MsgBoxStyle.Critical, "Verifique la orden del cliente")
            CustomerOrderNumTxt.Focus()
        End If
    End Sub

    Private Sub CustomSearch_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CustomSearch1Opt.CheckedChanged, CustomSearch2Opt.CheckedChanged, CustomSearch3Opt.CheckedChanged, CustomSearch4Opt.CheckedChanged, CustomSearch5Opt.CheckedChanged
        If RequisitionFrm.DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            If GlobalS.NeedToClearFlag = True Then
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
    ''' Fills the serial number list with the part's serial numbers not yet issued, when the part is
    ''' serialized.
    ''' </summary>
    Private Sub LoadSerialNumbers(ByVal StockNum As String)
        Dim InvObj As New VIC.InventoryInfo
        Dim SNObj As New VIC.SerialNumberInfo
        Dim Ds As DataSet
        Dim I As Integer
        SerialNumberLst.Items.Clear()
        StartSerialNumberCmb.Items.Clear()
        EndSerialNumberCmb.Items.Clear()
        ' Shown again below only for a serialized part.
        SerialNumberLst.Visible = False
        SerialNumberLbl.Visible = False
        SerialNumberInfoLbl.Visible = False
        MultiSelectFrame.Visible = False
        If GlobalS.SerializedInvFlag <> 1 Then Exit Sub
        Ds = InvObj.GetStockNumInfo(StockNum)
        If Ds.Tables("Inventory").Rows.Count = 0 Then Exit Sub
        If GlobalS.CheckNull(Ds.Tables("Inventory").Rows(0).Item("Serialized")) Then Exit Sub
        If Ds.Tables("Inventory").Rows(0).Item("Serialized") = False Then Exit Sub
        Ds = SNObj.GetActiveSerialNumbers(StockNum)
        For I = 1 To Ds.Tables("SerialNumbers").Rows.Count
            If GlobalS.CheckNull(Ds.Tables("SerialNumbers").Rows(I - 1).Item("SerialNumber")) = False Then
                SerialNumberLst.Items.Add(Ds.Tables("SerialNumbers").Rows(I - 1).Item("SerialNumber"))
                StartSerialNumberCmb.Items.Add(Ds.Tables("SerialNumbers").Rows(I - 1).Item("SerialNumber"))
                EndSerialNumberCmb.Items.Add(Ds.Tables("SerialNumbers").Rows(I - 1).Item("SerialNumber"))
            End If
        Next I
        SerialNumberLst.Visible = True
        SerialNumberLbl.Visible = True
        SerialNumberInfoLbl.Visible = True
        MultiSelectFrame.Visible = True
        If GlobalS.LanguageFlag = 1 Then
            SerialNumberInfoLbl.Text = "Seleccione los números de serie a requisar"
        Else
            SerialNumberInfoLbl.Text = "Check the Serial #'s to Requisition"
        End If
    End Sub

    ''' <summary>
    ''' The account number, or in customer order mode the order number, that the requisition is
    ''' logged against.
    ''' </summary>
    Private Function RequisitionAccount() As String
        If UseCustomerOrderNumOpt.Checked Then Return Trim(CustomerOrderNumTxt.Text)
        Return Trim(AccountNumCmb.Text)
    End Function

    ''' <summary>
    ''' Enter in the quantity box takes the quantity out of stock against the account or customer
    ''' order and logs it; a serialized part takes one log line per checked serial number.
    ''' </summary>
    Private Sub QtyTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles QtyTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim InvObj As New VIC.InventoryInfo
        Dim PurchObj As New VIC.PurchaseInfo
        Dim ReqObj As New VIC.RequisitionInfo
        Dim SNObj As New VIC.SerialNumberInfo
        Dim SalesObj As New VIC.SalesInfo
        Dim Response As MsgBoxResult
        Dim Qty As Integer
        Dim ItemCost As Single
        Dim SellPrice As Single
        Dim AccountNum As String
        Dim AccountName As String
        Dim Counter As Integer

        If KeyAscii <> 13 Then Exit Sub
        eventArgs.Handled = True
        If Not StockNumLbl.Visible Or Len(Trim(StockNumLbl.Text)) = 0 Then Exit Sub
        If Len(Trim(NameCombo.Text)) = 0 Then
            If GlobalS.LanguageFlag = 0 Then Response = MsgBox("Please Select a User Name", MsgBoxStyle.Critical, "Information Required")
            If GlobalS.LanguageFlag = 1 Then Response = MsgBox("Seleccionar por favor un nombre del usuario", MsgBoxStyle.Critical, "Información requerida")
            NameCombo.Focus()
            Exit Sub
        End If
        AccountNum = RequisitionAccount()
        If Len(AccountNum) = 0 Then
            If GlobalS.LanguageFlag = 0 Then Response = MsgBox("Please Select an Account or Customer Order #", MsgBoxStyle.Critical, "Information Required")
            If GlobalS.LanguageFlag = 1 Then Response = MsgBox("Seleccione por favor una cuenta o una orden del cliente", MsgBoxStyle.Critical, "Información requerida")
            If UseCustomerOrderNumOpt.Checked Then CustomerOrderNumTxt.Focus() Else AccountNumCmb.Focus()
            Exit Sub
        End If
        If Not IsNumeric(QtyTxt.Text) OrElse CInt(QtyTxt.Text) <= 0 Then
            If GlobalS.LanguageFlag = 0 Then Response = MsgBox("Please Enter Numeric Quantity", MsgBoxStyle.Critical, "Information Required")
            If GlobalS.LanguageFlag = 1 Then Response = MsgBox("Incorporar por favor la cantidad numérica", MsgBoxStyle.Critical, "Información requerida")
            QtyTxt.Focus()
            Exit Sub
        End If
        Qty = CInt(QtyTxt.Text)
        If SerialNumberLst.Visible And SerialNumberLst.CheckedIndices.Count <> Qty Then
            If GlobalS.LanguageFlag = 0 Then Response = MsgBox("Incorrect Quantity of serial Numbers Selected", MsgBoxStyle.Critical, "Need To Select " & Qty & "  Serial Numbers")
            If GlobalS.LanguageFlag = 1 Then Response = MsgBox("Cantidad incorrecta de números de serie seleccionados", MsgBoxStyle.Critical, "Por favor selecto " & Qty & "  Números de serie")
            Exit Sub
        End If
        If IsNumeric(QtyInStockLbl.Text) AndAlso Qty > CInt(QtyInStockLbl.Text) Then
            If GlobalS.LanguageFlag = 1 Then
                Response = MsgBox("No hay suficiente cantidad en inventario. ¿Continuar?", MsgBoxStyle.YesNo, "Cantidad insuficiente")
            Else
                Response = MsgBox("Not Enough Quantity In Stock. Continue ?", MsgBoxStyle.YesNo, "Insufficient Quantity")
            End If
            If Response <> MsgBoxResult.Yes Then Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        If UseAccountNumOpt.Checked Then AccountName = VB.Left(AccountNameDropDn.Text, 40) Else AccountName = ""
        ItemCost = PurchObj.GetItemCost(StockNumLbl.Text)
        If GlobalS.IncludeRetailSellPrice = 1 Then
            If GlobalS.RequisitionSellPriceLogging = 0 Then SellPrice = InvObj.GetSellPrice(StockNumLbl.Text)
            If GlobalS.RequisitionSellPriceLogging = 1 Then SellPrice = PurchObj.GetLastMarkedUpSellPrice(StockNumLbl.Text)
        End If
        InvObj.AdjustInventoryQty(StockNumLbl.Text, Qty, WarehouseCmb.Text)
        If SerialNumberLst.Visible Then
            For Counter = 0 To SerialNumberLst.Items.Count - 1
                If SerialNumberLst.GetItemChecked(Counter) Then
                    SNObj.MarkAsIssued(StockNumLbl.Text, CStr(SerialNumberLst.Items(Counter)))
                    ReqObj.LogTransaction(StockNumLbl.Text, AccountNum, AccountName, ManfPartNumLbl.Text, NameCombo.Text, 1, WarehouseCmb.Text, CStr(SerialNumberLst.Items(Counter)), ItemCost, SellPrice)
                End If
            Next Counter
        Else
            ReqObj.LogTransaction(StockNumLbl.Text, AccountNum, AccountName, ManfPartNumLbl.Text, NameCombo.Text, Qty, WarehouseCmb.Text, "", ItemCost, SellPrice)
        End If
        ' A customer order records the quantity issued on its line.
        If UseCustomerOrderNumOpt.Checked Then
            If SalesObj.GetSalesInfo(AccountNum, "CustomerOrderNum_StockNum", StockNumLbl.Text).Tables("Sales").Rows.Count > 0 Then
                SalesObj.LogQtyIssued(AccountNum, StockNumLbl.Text, Qty)
            End If
        End If
        QtyInStockLbl.Text = VB6.Format(InvObj.GetQtyInStock(StockNumLbl.Text, WarehouseCmb.Text), "########0")
        QtyTxt.Text = ""
        LoadSerialNumbers(StockNumLbl.Text)
        Me.Cursor = Cursors.Default
        EnterTxt.Focus()
    End Sub

    ''' <summary>
    ''' Puts back into stock what the shown part has been requisitioned against the account or
    ''' customer order, and removes those requisitions.
    ''' </summary>
    Private Sub RemoveCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RemoveCmd.Click
        Dim InvObj As New VIC.InventoryInfo
        Dim ReqObj As New VIC.RequisitionInfo
        Dim SNObj As New VIC.SerialNumberInfo
        Dim Response As MsgBoxResult
        Dim AccountNum As String
        Dim SerialNumbers As String = ""
        Dim TotalQty As Integer
        Dim SN As String

        If Not StockNumLbl.Visible Or Len(Trim(StockNumLbl.Text)) = 0 Then Exit Sub
        AccountNum = RequisitionAccount()
        If Len(AccountNum) = 0 Then Exit Sub
        TotalQty = ReqObj.GetReq_CustomerOrderNum_StockNum(StockNumLbl.Text, AccountNum, SerialNumbers)
        If TotalQty = 0 Then
            If GlobalS.LanguageFlag = 0 Then Response = MsgBox("No Requisition Found for " & AccountNum, MsgBoxStyle.Information, "Nothing to Remove")
            If GlobalS.LanguageFlag = 1 Then Response = MsgBox("No se encontró requisición para " & AccountNum, MsgBoxStyle.Information, "Nada que quitar")
            Exit Sub
        End If
        Response = MsgBox("Ok to Remove " & TotalQty & " of Manf Part # " & ManfPartNumLbl.Text & " From " & AccountNum, MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Confirm Remove")
        If Response <> MsgBoxResult.Yes Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        ' A negative quantity puts it back into stock.
        InvObj.AdjustInventoryQty(StockNumLbl.Text, -TotalQty, WarehouseCmb.Text)
        Do While ReqObj.GetReq_CustomerOrderNum_StockNum(StockNumLbl.Text, AccountNum, "") <> 0
            ReqObj.RemoveRequisitionPartInfo(StockNumLbl.Text, AccountNum)
        Loop
        For Each SN In Split(SerialNumbers, ":")
            If Len(Trim(SN)) > 0 Then SNObj.MarkAsNOTIssued(StockNumLbl.Text, SN)
        Next
        QtyInStockLbl.Text = VB6.Format(InvObj.GetQtyInStock(StockNumLbl.Text, WarehouseCmb.Text), "########0")
        LoadSerialNumbers(StockNumLbl.Text)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub SelectCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SelectCmd.Click
        Dim ActionVar As MsgBoxResult
        Dim StartLineNum, EndLineNum As Integer
        Dim Counter As Integer
        If (Len(Trim(StartSerialNumberCmb.Text)) = 0) Or (Len(Trim(EndSerialNumberCmb.Text)) = 0) Then
            Exit Sub
        End If
        StartLineNum = SerialNumberLst.FindString(Me.StartSerialNumberCmb.Text)
        EndLineNum = SerialNumberLst.FindString(Me.EndSerialNumberCmb.Text)
        If StartLineNum < 0 Or EndLineNum < 0 Then
            Exit Sub
        End If
        If StartLineNum > EndLineNum Then
            If GlobalS.LanguageFlag = 0 Then ActionVar = MsgBox("The Starting Serial # is Greater than the Ending Serial #", vbCritical, "Cannot Multi Select")
            If GlobalS.LanguageFlag = 1 Then ActionVar = MsgBox("El número de serie que comienza es mayor que el número de serie del Extremo", vbCritical, "No puede utilizar multi selecto")
        Else
            For Counter = StartLineNum To EndLineNum
                SerialNumberLst.SetItemChecked(Counter, True)
            Next Counter
        End If
    End Sub

    Private Sub ClearSelectCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ClearSelectCmd.Click
        Dim Counter As Integer
        For Counter = 0 To SerialNumberLst.Items.Count - 1
            SerialNumberLst.SetItemChecked(Counter, False)
        Next Counter
    End Sub

    ''' <summary>
    ''' Builds a SQL LIKE pattern from the box and runs the search for the checked field.
    ''' </summary>
    Private Sub EnterTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles EnterTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim I As AllaTo.PRIDANIA.InventoryInfo = New AllaTo.PRIDANIA.InventoryInfo
        Dim WildCard As String
        Dim Y As AllaTo.PRIDANIA.PurchaseInfo = New AllaTo.PRIDANIA.PurchaseInfo
        Select Case KeyAscii
            ' Lower case is upper-cased in the box and in the search pattern. Quote, pipe and
            ' square brackets are swallowed and kept out of the pattern.
            Case 97 To 122 : KeyAscii -= 32 : eventArgs.KeyChar = Chr(KeyAscii)
            Case 39, 124, 91, 93
                KeyAscii = 32
                eventArgs.Handled = True
                Exit Sub
        End Select
        ' Esc is swallowed and Enter falls through. Any other code below 25, such as Backspace,
        ' leaves without searching, so deleting text never runs a query.
        Select Case KeyAscii
            Case 27 'ESC
                Me.Cursor = System.Windows.Forms.Cursors.Default
                eventArgs.Handled = True
                Exit Sub
            Case 13
            Case Is < 25
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
        End Select
        ' Unless smart search is on, or the part-description option is chosen, only Enter starts a
        ' search. The pattern is the box text plus a trailing %, so the text "AB" gives 'AB%';.
        ' KeyAscii is then forced to 32 so that the "KeyAscii <> 13 And KeyAscii > 31" checks
        ' below let the search run.
        If GlobalS.SmartCMBFlag = False And PartNameOpt.Checked = False Then
            If KeyAscii <> 13 Then
                Exit Sub
            End If
            ' Single quotes are doubled so the text stays inside the SQL string literal.
            WildCard = "'" & Replace(EnterTxt.Text, "'", "''") & "%';"
            KeyAscii = 32
        Else
            KeyAscii = KeyAscii

            ' KeyPress fires before the key reaches EnterTxt.Text, so the typed character is put in
            ' by hand at the caret, in place of any selected text. With "AB" in the box, the caret
            ' at the end and "c" typed, the pattern is 'ABC%'; because the key code was already
            ' raised to upper case.
            WildCard = "'" & Replace(GlobalS.TextWithKey(EnterTxt, Chr(KeyAscii)), "'", "''") & "%';"


            ' In smart mode the search runs as each key is typed, so Enter adds nothing except in
            ' part-description mode.
            If KeyAscii = 13 And Not PartNameOpt.Checked Then
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
            ' On Enter in part-description mode a leading % is added, so the text can match
            ' anywhere in the description. "BOLT" gives '%BOLT%';.
            If KeyAscii = 13 Then WildCard = "'%" & Replace(EnterTxt.Text, "'", "''") & "%';"
        End If

        SearchLst1.Visible = False
        ' A new search clears any part still displayed from the last one.
        If GlobalS.NeedToClearFlag = True Then ClearForm()

        If ManfNumOpt.Checked = True Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            If KeyAscii <> 13 And KeyAscii > 31 Then
                ' Drops the trailing ";" so the ORDER BY clause can follow the closing quote.
                ' 'AB%'; becomes 'AB%' ORDER BY ManfPartNum;.
                WildCard = Mid(WildCard, 1, Len(WildCard) - 1)
                WildCard = WildCard & " ORDER BY ManfPartNum;"

                SearchDs = I.SearchInventory(WildCard, "ManfPartNum", WarehouseCmb.Text)
                Dim iCount As Integer = SearchDs.Tables("Inventory").Rows.Count

                If iCount = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Picture1.Visible = False
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If
                ' DoNotExecFlag makes SearchLst_SelectedIndexChanged ignore the selection changes
                ' that rebinding the list raises. It must be cleared again before any deliberate
                ' SelectedIndex change.
                GlobalS.DoNotExecFlag = True
                SearchLst.DisplayMember = "ManfPartNum"
                SearchLst.DataSource = SearchDs.Tables("Inventory")
                GlobalS.DoNotExecFlag = False
                If GlobalS.CheckNull((SearchDs.Tables("Inventory").Rows(0).Item("PartDescription"))) = False Then
                    NameLbl.Visible = True
                    NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")
                End If
            End If
            Me.Cursor = System.Windows.Forms.Cursors.Default
            ' The picture follows the first row of the result. Its trimmed stock number is the
            ' image name.
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
                Image.FindImage(Picture1, GlobalS.PictureFilename)
            End If
        End If


        If StockNumOpt.Checked = True Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            If KeyAscii <> 13 And KeyAscii > 31 Then
                WildCard = Mid(WildCard, 1, Len(WildCard) - 1)
                WildCard = WildCard & " ORDER BY StockNum;"
                SearchDs = I.SearchInventory(WildCard, "StockNum", WarehouseCmb.Text)
                Dim iCount As Integer = SearchDs.Tables("Inventory").Rows.Count
                If iCount = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Picture1.Visible = False
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If
                GlobalS.DoNotExecFlag = True

                SearchLst.DataSource = SearchDs.Tables("Inventory")
                SearchLst.DisplayMember = "StockNum"
                GlobalS.DoNotExecFlag = False
                If GlobalS.CheckNull((SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum"))) = False Then
                    NameLbl.Visible = True
                    NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")
                End If
            End If
            Me.Cursor = System.Windows.Forms.Cursors.Default
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
                Image.FindImage(Picture1, GlobalS.PictureFilename)
            End If
        End If

        ' Part-description searches run only on Enter, whatever the smart-search setting.
        If PartNameOpt.Checked = True And KeyAscii = 13 Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            GlobalS.DataHasBeenRefined = False
            WildCard = Mid(WildCard, 1, Len(WildCard) - 1)
            WildCard = WildCard & " ORDER BY PartDescription;"
            SearchDs = I.SearchInventory(WildCard, "PartDescription", WarehouseCmb.Text)
            Dim iCount As Integer = SearchDs.Tables("Inventory").Rows.Count
            If iCount = 0 Then
                SearchLst.DataSource = Nothing
                SearchLst.Items.Clear()
                Picture1.Visible = False
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
            GlobalS.DoNotExecFlag = True
            SearchLst.DataSource = SearchDs.Tables("Inventory")
            SearchLst.DisplayMember = "PartDescription"
            GlobalS.DoNotExecFlag = False
            ' Set after the flag is cleared so the selection handler runs for the first row and
            ' shows its details.
            SearchLst.SelectedIndex = 0
            If GlobalS.CheckNull((SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum"))) = False Then
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")
            End If
            Me.Cursor = System.Windows.Forms.Cursors.Default
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
                Image.FindImage(Picture1, GlobalS.PictureFilename)
            End If
            SearchLst.Visible = True
        End If

        If ManfNameOpt.Checked = True Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            If KeyAscii <> 13 And KeyAscii > 31 Then
                WildCard = Mid(WildCard, 1, Len(WildCard) - 1)
                WildCard = WildCard & " ORDER BY ManfName;"

                SearchDs = I.SearchInventory(WildCard, "ManfName", WarehouseCmb.Text)
                Dim iCount As Integer = SearchDs.Tables("Inventory").Rows.Count
                If iCount = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Picture1.Visible = False
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If
                GlobalS.DoNotExecFlag = True
                SearchLst.DataSource = SearchDs.Tables("Inventory")
                SearchLst.DisplayMember = "ManfName"
                GlobalS.DoNotExecFlag = False
            End If
            Me.Cursor = System.Windows.Forms.Cursors.Default

        End If


        If CategoryOpt.Checked = True Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            If KeyAscii <> 13 And KeyAscii > 31 Then
                WildCard = Mid(WildCard, 1, Len(WildCard) - 1)
                WildCard = WildCard & " ORDER BY Category;"

                SearchDs = I.SearchInventory(WildCard, "Category", WarehouseCmb.Text)
                Dim iCount As Integer = SearchDs.Tables("Inventory").Rows.Count
                If iCount = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Picture1.Visible = False
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If
                GlobalS.DoNotExecFlag = True
                SearchLst.DataSource = SearchDs.Tables("Inventory")
                SearchLst.DisplayMember = "Category"
                GlobalS.DoNotExecFlag = False
                GlobalS.DoNotExecFlag = False
                SearchLst.SelectedIndex = 0
            End If
            Me.Cursor = System.Windows.Forms.Cursors.Default

        End If
        If UsageLocationOpt.Checked = True Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            WildCard = Mid(WildCard, 1, Len(WildCard) - 1)
            WildCard = WildCard & " ORDER BY UsageLocation;"

            SearchDs = I.SearchInventory(WildCard, "UsageLocation", WarehouseCmb.Text)
            Dim iCount As Integer = SearchDs.Tables("Inventory").Rows.Count
            If iCount = 0 Then
                SearchLst.DataSource = Nothing
                SearchLst.Items.Clear()
                Picture1.Visible = False
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
            GlobalS.DoNotExecFlag = True
            SearchLst.DataSource = SearchDs.Tables("Inventory")
            SearchLst.DisplayMember = "UsageLocation"
            GlobalS.DoNotExecFlag = False
            GlobalS.DoNotExecFlag = False
            SearchLst.SelectedIndex = 0
            Me.Cursor = System.Windows.Forms.Cursors.Default
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
                Image.FindImage(Picture1, GlobalS.PictureFilename)
            End If
        End If

        If SupplierNumOpt.Checked = True Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            WildCard = Mid(WildCard, 1, Len(WildCard) - 1)
            WildCard = WildCard & " ORDER BY VendorInternalPartNum;"

            ' Supplier searches read purchase data, and their rows are in the "Purchase" table
            ' rather than "Inventory".
            SearchDs = Y.SearchPurchaseInventory(WildCard, "VendorInternalPartNum")
            Dim iCount As Integer = SearchDs.Tables("Purchase").Rows.Count
            If iCount = 0 Then
                SearchLst.DataSource = Nothing
                SearchLst.Items.Clear()
                Picture1.Visible = False
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
            GlobalS.DoNotExecFlag = True
            SearchLst.DataSource = SearchDs.Tables("Purchase")
            SearchLst.DisplayMember = "VendorInternalPartNum"
            GlobalS.DoNotExecFlag = False
            GlobalS.DoNotExecFlag = False
            SearchLst.SelectedIndex = 0
            Me.Cursor = System.Windows.Forms.Cursors.Default
            If SearchDs.Tables("Purchase").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(SearchDs.Tables("Purchase").Rows(0).Item("StockNum"))
                Image.FindImage(Picture1, GlobalS.PictureFilename)
            End If
        End If
        If SupplierNameOpt.Checked = True Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            WildCard = Mid(WildCard, 1, Len(WildCard) - 1)
            WildCard = WildCard & " ORDER BY SupplierName;"

            SearchDs = Y.SearchPurchaseInventory(WildCard, "SupplierName")
            Dim iCount As Integer = SearchDs.Tables("Purchase").Rows.Count
            If iCount = 0 Then
                SearchLst.DataSource = Nothing
                SearchLst.Items.Clear()
                Picture1.Visible = False
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
            GlobalS.DoNotExecFlag = True
            SearchLst.DataSource = SearchDs.Tables("Purchase")
            SearchLst.DisplayMember = "SupplierName"
            GlobalS.DoNotExecFlag = False
            GlobalS.DoNotExecFlag = False
            SearchLst.SelectedIndex = 0
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End If
        If BinLocationOpt.Checked = True Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            If KeyAscii <> 13 And KeyAscii > 31 Then
                WildCard = Mid(WildCard, 1, Len(WildCard) - 1)
                WildCard = WildCard & " ORDER BY BinLocation;"
                SearchDs = I.SearchInventoryNoDistinct(WildCard, "BinLocation", WarehouseCmb.Text)
                Dim iCount As Integer = SearchDs.Tables("Inventory").Rows.Count

                If iCount = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Picture1.Visible = False
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If
                GlobalS.DoNotExecFlag = True
                SearchLst.DataSource = SearchDs.Tables("Inventory")
                SearchLst.DisplayMember = "BinLocation"
                GlobalS.DoNotExecFlag = False
                SearchLst.SelectedIndex = 0
                If GlobalS.CheckNull((SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum"))) = False Then
                    NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")
                End If
            End If
            Me.Cursor = System.Windows.Forms.Cursors.Default
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
                Image.FindImage(Picture1, GlobalS.PictureFilename)
            End If
        End If
        If CustomSearch1Opt.Checked = True Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            If KeyAscii <> 13 And KeyAscii > 31 Then
                WildCard = Mid(WildCard, 1, Len(WildCard) - 1)
                WildCard = WildCard & " ORDER BY CustomTxt1;"
                SearchDs = I.SearchInventory(WildCard, "CustomTxt1", WarehouseCmb.Text)
                If SearchDs.Tables("Inventory").Rows.Count = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Picture1.Visible = False
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If
                GlobalS.DoNotExecFlag = True
                SearchLst.DataSource = SearchDs.Tables("Inventory")
                SearchLst.DisplayMember = "CustomTxt1"
                GlobalS.DoNotExecFlag = False
                If GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")
            End If
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End If
        If CustomSearch2Opt.Checked = True Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            If KeyAscii <> 13 And KeyAscii > 31 Then
                WildCard = Mid(WildCard, 1, Len(WildCard) - 1)
                WildCard = WildCard & " ORDER BY CustomTxt2;"
                SearchDs = I.SearchInventory(WildCard, "CustomTxt2", WarehouseCmb.Text)
                If SearchDs.Tables("Inventory").Rows.Count = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Picture1.Visible = False
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If
                GlobalS.DoNotExecFlag = True
                SearchLst.DataSource = SearchDs.Tables("Inventory")
                SearchLst.DisplayMember = "CustomTxt2"
                GlobalS.DoNotExecFlag = False
                If GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")
            End If
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End If
        If CustomSearch3Opt.Checked = True Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            If KeyAscii <> 13 And KeyAscii > 31 Then
                WildCard = Mid(WildCard, 1, Len(WildCard) - 1)
                WildCard = WildCard & " ORDER BY CustomTxt3;"
                SearchDs = I.SearchInventory(WildCard, "CustomTxt3", WarehouseCmb.Text)
                If SearchDs.Tables("Inventory").Rows.Count = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Picture1.Visible = False
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If
                GlobalS.DoNotExecFlag = True
                SearchLst.DataSource = SearchDs.Tables("Inventory")
                SearchLst.DisplayMember = "CustomTxt3"
                GlobalS.DoNotExecFlag = False
                If GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")
            End If
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End If
        If CustomSearch4Opt.Checked = True Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            If KeyAscii <> 13 And KeyAscii > 31 Then
                WildCard = Mid(WildCard, 1, Len(WildCard) - 1)
                WildCard = WildCard & " ORDER BY CustomTxt4;"
                SearchDs = I.SearchInventory(WildCard, "CustomTxt4", WarehouseCmb.Text)
                If SearchDs.Tables("Inventory").Rows.Count = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Picture1.Visible = False
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If
                GlobalS.DoNotExecFlag = True
                SearchLst.DataSource = SearchDs.Tables("Inventory")
                SearchLst.DisplayMember = "CustomTxt4"
                GlobalS.DoNotExecFlag = False
                If GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")
            End If
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End If
        If CustomSearch5Opt.Checked = True Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            If KeyAscii <> 13 And KeyAscii > 31 Then
                WildCard = Mid(WildCard, 1, Len(WildCard) - 1)
                WildCard = WildCard & " ORDER BY CustomTxt5;"
                SearchDs = I.SearchInventory(WildCard, "CustomTxt5", WarehouseCmb.Text)
                If SearchDs.Tables("Inventory").Rows.Count = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Picture1.Visible = False
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If
                GlobalS.DoNotExecFlag = True
                SearchLst.DataSource = SearchDs.Tables("Inventory")
                SearchLst.DisplayMember = "CustomTxt5"
                GlobalS.DoNotExecFlag = False
                If GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")
            End If
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End If
        ' Part-description results were shown above. For the other fields the list and the
        ' double-click hint appear here.
        If Not PartNameOpt.Checked Then
            SearchLst.Visible = True
        End If
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    Private Sub EnterTxt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnterTxt.TextChanged
        If PartNameOpt.Checked = False Then
            ' Emptying the box hides the results for every field except part description.
            If Len(Trim(EnterTxt.Text)) = 0 Then
                If GlobalS.NeedToClearFlag = True Then
                    ClearForm()
                End If
                NameLbl.Visible = False
                SearchLst.Visible = False
                SearchLst1.Visible = False
                Picture1.Visible = False
            End If
        End If
    End Sub

    Private Sub RefineCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RefineCmd.Click
        Dim X As AllaTo.PRIDANIA.InventoryInfo = New AllaTo.PRIDANIA.InventoryInfo

        If SearchLst.Text = "" Then Exit Sub
        ' Guards SearchLst's selection handler while RefineInfoListBox changes the list.
        GlobalS.DoNotExecFlag = True
        If PartNameOpt.Checked = True Then
            X.RefineInfoListBox(EnterTxt.Text, SearchLst, PoNumLst)
        End If
        GlobalS.DoNotExecFlag = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub SearchLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst.SelectedIndexChanged
        If DefInstance.IsInitializing Then Exit Sub
        If GlobalS.DoNotExecFlag = True Then Exit Sub
        If GlobalS.NeedToClearFlag = True Then ClearForm()
        NameLbl.Visible = False
        ' Leaves before any row is indexed when the result is empty or nothing is selected.
        If SearchDs.Tables(0).Rows.Count = 0 Then Exit Sub
        If SearchLst.SelectedIndex = -1 Then Exit Sub

        If ManfNumOpt.Checked = True Then
            If GlobalS.CheckNull((SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("PartDescription"))) = False Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("PartDescription")
            Else
                NameLbl.Text = ""
            End If
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                    GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                    Image.FindImage(Picture1, GlobalS.PictureFilename)
                End If
            End If
        End If
        If SupplierNumOpt.Checked = True Then
            If GlobalS.CheckNull((SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex).Item("PartDescription"))) = False Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex).Item("PartDescription")
            Else
                NameLbl.Text = ""
            End If
            If SearchDs.Tables("Purchase").Rows.Count > 0 Then
                If SearchDs.Tables("Purchase").Rows.Count > 0 Then
                    GlobalS.PictureFilename = Trim(SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                    Image.FindImage(Picture1, GlobalS.PictureFilename)
                End If
            End If
        End If

        ' For a part-description search that has not been refined, both this block and the next
        ' one run. The next one runs last, so NameLbl ends up showing the stock number.
        If StockNumOpt.Checked = True Or (PartNameOpt.Checked = True And GlobalS.DataHasBeenRefined = False) Then
            If GlobalS.CheckNull((SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("ManfPartNum"))) = False Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("ManfPartNum")
            Else
                NameLbl.Text = ""
            End If
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))
            Image.FindImage(Picture1, GlobalS.PictureFilename)
        End If

        If PartNameOpt.Checked = True Then
            If GlobalS.CheckNull((SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))) = False Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum")
            Else
                NameLbl.Text = ""
            End If
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                    GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                    Image.FindImage(Picture1, GlobalS.PictureFilename)
                End If
            End If
        End If

        If BinLocationOpt.Checked = True Then
            If GlobalS.CheckNull((SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("ManfPartNum"))) = False Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("ManfPartNum")
            Else
                NameLbl.Text = ""
            End If
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                Image.FindImage(Picture1, GlobalS.PictureFilename)
            End If
        End If
        On Error GoTo 0
        Exit Sub
        On Error Resume Next
    End Sub

    Private Sub SearchLst_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst.DoubleClick
        Dim WildCard As String
        Dim Pic As String
        Dim I As AllaTo.PRIDANIA.InventoryInfo = New AllaTo.PRIDANIA.InventoryInfo
        Dim Y As AllaTo.PRIDANIA.PurchaseInfo = New AllaTo.PRIDANIA.PurchaseInfo
        If SearchLst.Items.Count < 1 Then Exit Sub
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        If ManfNameOpt.Checked = True Then
            ' Drill-down uses an exact match with no %. A chosen value ACME becomes 'ACME' ORDER
            ' BY ManfPartNum;. The parts found go into SearchDs_4 and SearchLst1, so SearchDs and
            ' the first list stay as they were.
            WildCard = "'" & Replace(SearchLst.Text, "'", "''") & "';"
            WildCard = Mid(WildCard, 1, Len(WildCard) - 1)
            WildCard = WildCard & " ORDER BY ManfPartNum;"
            SearchDs_4 = I.SearchInventoryNoDistinct(WildCard, "ManfName", WarehouseCmb.Text)
            SearchLst1.Visible = True
            ' ClearForm can hide SearchLst1 and show SearchLst. The lines after binding restore
            ' the drill-down view.
            If GlobalS.NeedToClearFlag = True Then ClearForm()
            Dim iCount As Integer = SearchDs_4.Tables("Inventory").Rows.Count
            If iCount = 0 Then
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
            GlobalS.DoNotExecFlag = True
            SearchLst1.DataSource = SearchDs_4.Tables("Inventory")
            SearchLst1.DisplayMember = "ManfPartNum"
            GlobalS.DoNotExecFlag = False
            SearchLst1.SelectedIndex = 0
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                Pic = SearchDs_4.Tables("Inventory").Rows(0).Item("StockNum")
                Image.FindImage(Picture1, Pic)
            End If
            SearchLst.Visible = False
            SearchLst1.Visible = True
            NameLbl.Visible = True
            GlobalS.DoNotExecFlag = False
            If GlobalS.CheckNull(SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
                NameLbl.Text = SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")
            End If

            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        If CategoryOpt.Checked = True Then
            WildCard = "'" & Replace(SearchLst.Text, "'", "''") & "';"
            WildCard = Mid(WildCard, 1, Len(WildCard) - 1)
            WildCard = WildCard & " ORDER BY ManfPartNum;"
            SearchDs_4 = I.SearchInventoryNoDistinct(WildCard, "Category", WarehouseCmb.Text)
            SearchLst1.Visible = True
            If GlobalS.NeedToClearFlag = True Then ClearForm()
            Dim iCount As Integer = SearchDs_4.Tables("Inventory").Rows.Count
            If iCount = 0 Then
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
            GlobalS.DoNotExecFlag = True
            SearchLst1.DataSource = SearchDs_4.Tables("Inventory")
            SearchLst1.DisplayMember = "ManfPartNum"
            GlobalS.DoNotExecFlag = False
            SearchLst1.SelectedIndex = 0
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                Pic = SearchDs_4.Tables("Inventory").Rows(0).Item("StockNum")
                Image.FindImage(Picture1, Pic)
            End If
            SearchLst.Visible = False
            SearchLst1.Visible = True
            NameLbl.Visible = True
            GlobalS.DoNotExecFlag = False
            If GlobalS.CheckNull(SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
                NameLbl.Text = SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")
            End If

            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        If UsageLocationOpt.Checked = True Then
            WildCard = "'" & Replace(SearchLst.Text, "'", "''") & "';"
            WildCard = Mid(WildCard, 1, Len(WildCard) - 1)
            WildCard = WildCard & " ORDER BY ManfPartNum;"
            SearchDs_4 = I.SearchInventoryNoDistinct(WildCard, "UsageLocation", WarehouseCmb.Text)
            SearchLst1.Visible = True
            If GlobalS.NeedToClearFlag = True Then ClearForm()
            Dim iCount As Integer = SearchDs_4.Tables("Inventory").Rows.Count
            If iCount = 0 Then
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
            GlobalS.DoNotExecFlag = True
            SearchLst1.DataSource = SearchDs_4.Tables("Inventory")
            SearchLst1.DisplayMember = "ManfPartNum"
            GlobalS.DoNotExecFlag = False
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                Pic = SearchDs_4.Tables("Inventory").Rows(0).Item("StockNum")
                Image.FindImage(Picture1, Pic)
            End If
            SearchLst.Visible = False
            SearchLst1.Visible = True
            NameLbl.Visible = True
            GlobalS.DoNotExecFlag = False
            If GlobalS.CheckNull(SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
                NameLbl.Text = SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")
            End If

            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        If SupplierNameOpt.Checked = True Then
            WildCard = "'" & Replace(SearchLst.Text, "'", "''") & "';"
            WildCard = Mid(WildCard, 1, Len(WildCard) - 1)
            WildCard = WildCard & " ORDER BY ManfPartNum;"
            SearchDs_4 = Y.SearchPurchaseInventory(WildCard, "SupplierNameND")
            SearchLst1.Visible = True
            If GlobalS.NeedToClearFlag = True Then ClearForm()
            Dim iCount As Integer = SearchDs_4.Tables("Purchase").Rows.Count
            If iCount = 0 Then
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
            GlobalS.DoNotExecFlag = True
            SearchLst1.DataSource = SearchDs_4.Tables("Purchase")
            SearchLst1.DisplayMember = "ManfPartNum"
            GlobalS.DoNotExecFlag = False
            If SearchDs.Tables("Purchase").Rows.Count > 0 Then
                Pic = SearchDs_4.Tables("Purchase").Rows(0).Item("StockNum")
                Image.FindImage(Picture1, Pic)
            End If
            SearchLst1.SelectedIndex = 0
            SearchLst.Visible = False
            SearchLst1.Visible = True
            NameLbl.Visible = True
            GlobalS.DoNotExecFlag = False
            If GlobalS.CheckNull(SearchDs_4.Tables("Purchase").Rows(0).Item("PartDescription")) = False Then
                NameLbl.Text = SearchDs_4.Tables("Purchase").Rows(0).Item("PartDescription")
            End If

            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        ' After Refine, the list text is looked up as a stock number rather than as a description.
        If PartNameOpt.Checked = True And GlobalS.DataHasBeenRefined = True Then
            SearchDs = I.GetInventoryStockNumInfo(SearchLst.Text)
            DisplayStockScreen(SearchDs)
        Else

            If SupplierNumOpt.Checked = True Then
                PoNumLst.DisplayMember = "PONum"
                ' The list is bound to the Purchase table, so SelectedItem is a DataRowView and
                ' the part is taken from its StockNum column rather than from the displayed
                ' supplier part number.
                SearchDs_4 = I.GetSingleInfo(SearchLst.SelectedItem("StockNum"), "Stock #", PoNumLst)
                DisplayStockScreen(SearchDs_4)
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            Else

                If ManfNumOpt.Checked = True Then
                    PoNumLst.DisplayMember = "PONum"
                    DisplayStockScreen(I.GetSingleInfo(SearchLst.Text, "Manf Part #", PoNumLst))

                End If

                If StockNumOpt.Checked = True Then
                    PoNumLst.DisplayMember = "PONum"
                    DisplayStockScreen(I.GetSingleInfo(SearchLst.Text, "Stock #", PoNumLst))

                End If

                If PartNameOpt.Checked = True Then
                    PoNumLst.DisplayMember = "PONum"
                    DisplayStockScreen(I.GetSingleInfo(SearchLst.Text, "Part Description", PoNumLst))

                End If

                If BinLocationOpt.Checked = True Then
                    PoNumLst.DisplayMember = "PONum"
                    ' Many parts can share one bin, so the part is taken from the selected row's
                    ' ManfPartNum rather than from the bin text shown in the list.
                    DisplayStockScreen(I.GetSingleInfo(SearchLst.SelectedItem("ManfPartNum"), "Manf Part #", PoNumLst))
                End If

                If CustomSearch1Opt.Checked Or CustomSearch2Opt.Checked Or CustomSearch3Opt.Checked Or CustomSearch4Opt.Checked Or CustomSearch5Opt.Checked Then
                    PoNumLst.DisplayMember = "PONum"
                    DisplayStockScreen(I.GetSingleInfo(SearchLst.SelectedItem("StockNum"), "Stock #", PoNumLst))
                End If

                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub

            End If
        End If
    End Sub

    Private Sub SearchLst1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst1.SelectedIndexChanged
        If DefInstance.IsInitializing Then Exit Sub
        If GlobalS.DoNotExecFlag = True Then Exit Sub

        ' ClearForm shows SearchLst again, so the drill-down list is brought back to the front and
        ' keeps focus.
        If GlobalS.NeedToClearFlag = True Then
            ClearForm()
            SearchLst.Visible = False
            SearchLst1.Visible = True
            SearchLst1.Focus()
        End If

        NameLbl.Visible = True

        If SupplierNameOpt.Checked = True Then

            If GlobalS.CheckNull(SearchDs_4.Tables("Purchase").Rows(SearchLst1.SelectedIndex).Item("PartDescription")) = False Then
                NameLbl.Text = SearchDs_4.Tables("Purchase").Rows(SearchLst1.SelectedIndex).Item("PartDescription")
            Else
                NameLbl.Text = ""
            End If

            If SearchDs_4.Tables("Purchase").Rows.Count > 0 Then
                GlobalS.PictureFilename = SearchDs_4.Tables("Purchase").Rows(SearchLst1.SelectedIndex).Item("StockNum")
                Image.FindImage(Picture1, GlobalS.PictureFilename)
            End If

        Else

            If GlobalS.CheckNull(SearchDs_4.Tables("Inventory").Rows(SearchLst1.SelectedIndex).Item("PartDescription")) = False Then
                NameLbl.Text = SearchDs_4.Tables("Inventory").Rows(SearchLst1.SelectedIndex).Item("PartDescription")
            Else
                NameLbl.Text = ""
            End If

            If SearchDs_4.Tables("Inventory").Rows.Count > 0 Then
                GlobalS.PictureFilename = SearchDs_4.Tables("Inventory").Rows(SearchLst1.SelectedIndex).Item("StockNum")
                Image.FindImage(Picture1, GlobalS.PictureFilename)
            End If

        End If

    End Sub

    Private Sub SearchLst1_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst1.DoubleClick
        Dim I As AllaTo.PRIDANIA.InventoryInfo = New AllaTo.PRIDANIA.InventoryInfo
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' The drill-down list shows manufacturer part numbers, so its text is always looked up as
        ' "Manf Part #".
        If ManfNameOpt.Checked = True Or CategoryOpt.Checked = True Or UsageLocationOpt.Checked = True Or SupplierNameOpt.Checked = True Then
            PoNumLst.DisplayMember = "PONum"
            DisplayStockScreen(I.GetSingleInfo(SearchLst1.Text, "Manf Part #", PoNumLst))

        End If

        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub WarehouseCmb_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WarehouseCmb.SelectedIndexChanged
        Dim I As AllaTo.PRIDANIA.InventoryInfo = New AllaTo.PRIDANIA.InventoryInfo
        Dim Ds As DataSet
        If GlobalS.DoNotExecFlag = True Then Exit Sub

        ' Stock figures are reloaded only while a part is displayed; before that, changing
        ' warehouse only changes which columns the next search reads.
        If Not StockNumLbl.Visible Then Exit Sub

        If DefInstance.IsInitializing Then Exit Sub

        Ds = I.GetInventoryStockNumInfo(StockNumLbl.Text)
        ' Per-warehouse stock lives in columns named by warehouse number plus a suffix. Warehouse
        ' "W1" reads W1QtyInStock and W1ReOrderQty. Rows(0) assumes the displayed stock number is
        ' still found.
        QtyInStockLbl.Text = VB6.Format(Ds.Tables("Inventory").Rows(0).Item(WarehouseCmb.Text & "QtyInStock"), "########0")
        ' "########0" shows a whole number with at least one digit and no separators: 0 gives "0"
        ' and 12.6 gives "13".
        ReOrderQtyLbl.Text = VB6.Format(Ds.Tables("Inventory").Rows(0).Item(WarehouseCmb.Text & "ReOrderQty"), "########0")
    End Sub

    ''' <summary>
    ''' Shows one part from row 0 of the "Inventory" table. An empty table makes Rows(0) throw, so
    ''' callers must pass a result with at least one row.
    ''' </summary>
    Sub DisplayStockScreen(ByRef Ds As DataSet)
        Dim Sn As AllaTo.PRIDANIA.SerialNumberInfo = New AllaTo.PRIDANIA.SerialNumberInfo
        Dim SNum As String

        If GlobalS.CheckNull(Ds.Tables("Inventory").Rows(0).Item("StockNum")) = False Then
            SNum = Ds.Tables("Inventory").Rows(0).Item("StockNum")
        Else
            SNum = " "
        End If

        NameCombo.Visible = True

        If GlobalS.CheckNull(Ds.Tables("Inventory").Rows(0).Item("StockNum")) = False Then
            StockNumLbl.Text = Ds.Tables("Inventory").Rows(0).Item("StockNum")
        End If
        StockNumLbl.Visible = True

        If GlobalS.CheckNull(Ds.Tables("Inventory").Rows(0).Item("ManfPartNum")) = False Then
            ManfPartNumLbl.Text = Ds.Tables("Inventory").Rows(0).Item("ManfPartNum")
        End If
        ManfPartNumLbl.Visible = True

        ' With several warehouses, the columns are chosen by the warehouse selected in
        ' WarehouseCmb. Otherwise the plain QtyInStock and ReOrderQty columns are read.
        If GlobalS.MultiWarehouseFlag = 1 Then
            QtyInStockLbl.Text = VB6.Format(Ds.Tables("Inventory").Rows(0).Item(WarehouseCmb.Text & "QtyInStock"), "########0")
            QtyInStockLbl.Visible = True
            ReOrderQtyLbl.Text = VB6.Format(Ds.Tables("Inventory").Rows(0).Item(WarehouseCmb.Text & "ReOrderQty"), "########0")
            ReOrderQtyLbl.Visible = True
        Else

            QtyInStockLbl.Text = VB6.Format(Ds.Tables("Inventory").Rows(0).Item("QtyInStock"), "########0")
            QtyInStockLbl.Visible = True
            ReOrderQtyLbl.Text = VB6.Format(Ds.Tables("Inventory").Rows(0).Item("ReOrderQty"), "########0")
            ReOrderQtyLbl.Visible = True
        End If

        If GlobalS.CheckNull(Ds.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
            PartDescriptionLbl.Text = Ds.Tables("Inventory").Rows(0).Item("PartDescription")
        End If
        PartDescriptionLbl.Visible = True
        QtyTxt.Text = ""
        QtyTxt.Visible = True
        ' Marks a part as displayed, so the next search, selection or option change calls
        ' ClearForm first.
        GlobalS.NeedToClearFlag = True
        Image.FindImage(Picture1, Ds.Tables("Inventory").Rows(0).Item("StockNum"))
        ShowRequisitionTarget()
        LoadSerialNumbers(SNum)

        ' Focus goes to the employee name until one is chosen, then straight to the quantity for
        ' repeated orders.
        If Len(Trim(NameCombo.Text)) = 0 Then
            NameCombo.Focus()
        Else
            QtyTxt.Focus()
        End If

    End Sub

End Class
