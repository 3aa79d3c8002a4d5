' Builds a new purchase order from this form, one line item at a time, through a New/Done button
' whose caption holds the state. The first click readies the form, assigns a P.O. number and sets
' the stock-number mode. Each Done click checks the line, may collect a receive quantity, bin
' location and serial numbers, adds the item, may route it through the multi-warehouse receive
' dialog, and then asks whether another line follows. Values pass to other forms through shared
' flags and Global variables. GetNewNumberCmd fills an empty stock number, and the part date code
' and description boxes filter their characters on key press and on leave.
#Region "Imports"

Imports System.Data.SqlClient
Imports System.Math
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility

#End Region

Partial Friend Class InvPurchaseFrm
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' The caption is the only state: "New"/"Nuevo" means no order is open, and "Done"/"Completo"
	''' means each click commits the current line. Both languages' captions are tested, so the
	''' branch is found whatever LanguageFlag is set to.
	''' </summary>
	Private Sub NewCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NewCmd.Click
		
		' Stays empty unless the prefix prompt runs, so with PromptForPOPrefixFlag off the P.O.
		' number is the bare counter value.
		Dim CataStr As String
        'Purchase Info
        Dim PurchaseInfo As New VIC.PurchaseInfo
        ' Used only for GetAndIncrementLastPONum in the auto-number branch.
        Dim LastNumForPOs As VIC.LastNumInfo
        LastNumForPOs = New VIC.LastNumInfo
        Dim MyReturnVal As Integer
        Dim PrefixStr As String
        Dim PrefixStr2 As String
        Dim ResponseAns As MsgBoxResult
        Dim ConnectionStringInfo As New VIC.ConnectionStrings
        Dim DefaultPrefix As String
        'Inventory Info
        Dim InventoryInfo As New VIC.InventoryInfo
        ' Holds the existing inventory row for the stock number, used only to offer its bin
        ' location as the input box default.
        Dim SerializedDs As DataSet
        Dim SerialNumberInfo As New VIC.SerialNumberInfo
        Dim TempBinLocation As String
		Dim SNCntr As Integer
        Dim Response2 As MsgBoxResult
        ' A fresh receive dialog is made on every click, but it is shown only in the
        ' multi-warehouse auto-receive path.
        Dim MultiWarehouseReceiveFrm As New MultiWarehouseReceiveFrm

        ' Starts empty so that when no bin prompt is shown, for a new non-inventory item, the
        ' comma loop below yields an empty TmpBinLocation.
        TempBinLocation = ""

        CataStr = ""

        CancelLbl.Visible = False
        If (NewCmd.Text = "New" Or NewCmd.Text = "Nuevo") Then
            ' Opening an order disables every other order command and the search controls, so
            ' nothing else acts on the form until L1 restores them according to the user's rights.
            DisplayGridFlag = False
            MinMaxHasBeenSetFlag = False
            WarehouseCmb.Enabled = False
            WarehouseFrame.Visible = False
            CancelCurrentCmd.Visible = False
            OkToCloseScreenFlag = False
            AddNewVendorCmd.Visible = True
            AddCategoryCmd.Visible = True
            AddNewCostCodeCmd.Visible = True
            If LanguageFlag = 0 Then
                NewCmd.Text = "Done"
            End If
            If LanguageFlag = 1 Then
                NewCmd.Text = "Completo"
            End If
            Add2ndSourceCmd.Enabled = False
            AddEditInvoiceNumCmd.Enabled = False
            DeletePurchaseOrderCmd.Enabled = False
            EditCmd.Enabled = False
            PrintPOCmd.Enabled = False
            PrintPoRecvCmd.Enabled = False
            EmailPoCmd.Enabled = False
            ReturnToVendorCmd.Enabled = False
            ReceiveCmd.Enabled = False
            AddCmd.Enabled = False
            DelCmd.Enabled = False
            SearchLST.Enabled = False
            EnterTxt.Enabled = False
            SearchByFrame.Enabled = False
            ShowForm()
            Picture1.Visible = False
            ' With one warehouse the bin location box is hidden. With several warehouses only its
            ' multi-warehouse counterpart is cleared.
            If MultiWarehouseFlag = 0 Then
                BinLocationTxt.Visible = False
            Else
                MultiBinLocationTxt.Text = ""
            End If
            PONumLST.Visible = False
            StockNumLst.Visible = False
            ReceiveFrame.Visible = False
            EnableTxt()
            ClearTxt()

            CheckNumTxt.Visible = False
            TotalSalesTaxLbl.Text = "0.00"
            TextLbl1.Text = ""

            CreditCardExpTxt.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingAccountNumCmb.Visible = False
            CostCodeCmb.Visible = True

            CreditCardNumTxt.Visible = False
            SupplierNameCmb.Text = ""
            BuyerCmb.Text = ""
            PaidInFullChk.Checked = False
            ShipOnAccountChk.CheckState = System.Windows.Forms.CheckState.Unchecked
            If UseSalesTaxFlag = 1 Then
                TaxableChk.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If
            ' The line counter starts at 1 and goes up once for each "Yes" to another line item.
            PoLineItemCntr = 1

            PoDateTxt.Value = Today


            ' With auto numbering the P.O. number box keeps whatever ReadOnly state it had, and
            ' focus goes straight to the supplier.
            If (AutoPoNum = 1) Then
                'Auto Number the Purchase
                PrefixStr = ""
                ' The number is taken before the prefix prompt. If the input box is cancelled, it
                ' returns an empty string, and the order still gets this number with no prefix.
                MyReturnVal = LastNumForPOs.GetAndIncrementLastPONum
                If PromptForPOPrefixFlag = 1 Then
                    'Strip out the characters that are not good
                    'The get and increment function doesn't return prefix strings
                    DefaultPrefix = ConnectionStringInfo.ReadPurchaseOrderPrefix
                    If LanguageFlag = 0 Then
                        CataStr = InputBox("Enter P.O. Prefix if Desired", "P.O. Prefix 14 Chars Max", DefaultPrefix)
                    End If
                    If LanguageFlag = 1 Then
                        CataStr = InputBox("Ingresar P.O. Prefix Si Desea", "14 Letras maximo para p.o. Prefix", DefaultPrefix)
                    End If
                    ' Only the trimmed length is tested, but Left cuts the untrimmed text. Two
                    ' leading spaces and 15 letters therefore give 2 spaces and 12 letters, which
                    ' the trim in the loop turns into a 12-letter prefix.
                    If Len(Trim(CataStr)) > 14 Then
                        CataStr = VB.Left(CataStr, 14)
                    End If
                    ' The prefix is rebuilt one trimmed character at a time through
                    ' CheckAndFixSQLChar1 and then upper-cased.
                    For SNCntr = 1 To Len(Trim(CataStr))
                        PrefixStr = PrefixStr & CheckAndFixSQLChar1(Mid(Trim(CataStr), SNCntr, 1))
                    Next SNCntr
                    PrefixStr = UCase(PrefixStr)
                    ' When the filter is on, inner spaces are dropped as well. For example, "ab
                    ' cd" becomes "AB CD" after upper-casing and then "ABCD", provided
                    ' CheckAndFixSQLChar1 returns those characters unchanged.
                    If PoPrefixFilterBlankSpaces = 1 Then
                        ' Now check for spaces and remove
                        PrefixStr2 = ""
                        For SNCntr = 1 To Len(PrefixStr)
                            If Mid(PrefixStr, SNCntr, 1) <> " " Then
                                PrefixStr2 = PrefixStr2 & Mid(PrefixStr, SNCntr, 1)
                            End If
                        Next SNCntr
                        PrefixStr = Trim(PrefixStr2)
                    End If

                End If
                ' The format "##########0" prints the integer with no grouping and at least one
                ' digit. The value 1057 gives "1057", and 0 gives "0", so prefix "ABCD" yields
                ' "ABCD1057".
                PONumTxt.Text = PrefixStr & VB6.Format(MyReturnVal, "##########0")
                SupplierNameCmb.Focus()
            Else
                'Don't Auto Number the Purchases
                PONumTxt.ReadOnly = False
                PONumTxt.Text = ""
                PONumTxt.Focus()
            End If
            ' AutoStockNum has three modes: 0 lets the user type the stock number, 1 locks it and
            ' fills it from GetNewNumberCmd, and 2 locks it and makes the part be picked through
            ' SearchAndSelectPartNumsCmd. Any other value leaves the stock number box as it was.
            If AutoStockNum = 0 Then
                'Don't Auto Number the Stock Numbers
                StockNumTxt.ReadOnly = False
                StockNumTxt.Text = ""
                UsedLastStockNum = True
            End If
            If AutoStockNum = 1 Then
                'Auto Number the Stock Numbers
                GetNewNumberCmd.Visible = True
                StockNumTxt.ReadOnly = True
                StockNumTxt.Text = ""
            End If
            If AutoStockNum = 2 Then
                'Can't Auto Number the Stock Numbers For a New Purchase
                GetNewNumberCmd.Visible = False
                StockNumTxt.ReadOnly = True
                StockNumTxt.Text = ""
                ManfPartNumCmb.Enabled = False
                SearchAndSelectPartNumsCmd.Visible = True
                ManfPartNumCmb.Items.Clear()
                ' DropDownList with an emptied list means the part number can no longer be typed
                ' freely, only filled by the search.
                ManfPartNumCmb.DropDownStyle = Windows.Forms.ComboBoxStyle.DropDownList
            End If
            If SerializedInvFlag = 1 Then
                SerializedChk.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If

            SetupTextBoxColors()
            ClearShippingTerms()
            ' This branch never set the wait cursor, so leaving before the final cursor reset is
            ' harmless.
            Exit Sub
        ElseIf (NewCmd.Text = "Done" Or NewCmd.Text = "Completo") Then
            ' A failed check leaves the caption at Done, so the user can correct the line and
            ' click again. Mode 1 shows the number button again.
            If CheckForAllGoodData() = False Then
                If AutoStockNum = 1 Then 'AutoNumer the Stock Numbers
                    GetNewNumberCmd.Visible = True
                End If
                Exit Sub
            End If
            Me.Cursor = Cursors.WaitCursor
            ' The receive prompts below run only for a single warehouse with AutoReceive on and no
            ' pending cancel. Multi-warehouse receiving happens after the item is added.
            If MultiWarehouseFlag = 0 Then
                'If No Auto Receive Then Don't Ask Receive Question
                If (AutoReceive = 1 And CancelFlag = False) Then
                    If (LanguageFlag = 0) Then
                        ' The default is the ordered quantity. Entering "5" keeps OkToReceiveFlag
                        ' True, while "abc", blank input or a cancelled box (which returns "") all
                        ' become "0" and clear the flag.
                        QtyToRecv = InputBox("Enter Quantity", "Quantity To Receive", QtyTxt.Text)
                    End If
                    If LanguageFlag = 1 Then
                        QtyToRecv = InputBox("Digite la cantidad", "Cantidad a recibir", QtyTxt.Text)
                    End If
                    OkToReceiveFlag = True
                    If (IsNumeric(QtyToRecv) = False) Then
                        QtyToRecv = "0"
                        OkToReceiveFlag = False
                    End If
                    If Len(Trim(QtyToRecv)) < 1 Then
                        QtyToRecv = "0"
                        OkToReceiveFlag = False
                    End If
                    ' When a row exists, its bin location is offered as the default, but only if
                    ' that value is not null and the item is an inventory item. When a row exists
                    ' and the item is marked non-inventory, the Else branch still prompts, only
                    ' without a default. The non-inventory check suppresses the prompt only when
                    ' no row exists.
                    SerializedDs = InventoryInfo.GetInventoryStockNumInfo(StockNumTxt.Text)
                    If SerializedDs.Tables("Inventory").Rows.Count > 0 Then
                        If CheckNull(SerializedDs.Tables("Inventory").Rows(0).Item("BinLocation")) = False And NonInvItemChk.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                            If LanguageFlag = 0 Then
                                TempBinLocation = InputBox("Enter Bin Location", "Stock Location", SerializedDs.Tables("Inventory").Rows(0).Item("BinLocation"))
                            End If
                            If LanguageFlag = 1 Then
                                TempBinLocation = InputBox("Introduzca Localización", "Localización", SerializedDs.Tables("Inventory").Rows(0).Item("BinLocation"))
                            End If
                        Else
                            If LanguageFlag = 0 Then
                                TempBinLocation = InputBox("Enter Bin Location", "Stock Location")
                            End If
                            If LanguageFlag = 1 Then
                                TempBinLocation = InputBox("Introduzca Localización", "Localización")
                            End If
                        End If
                    Else
                        If NonInvItemChk.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                            If LanguageFlag = 0 Then
                                TempBinLocation = InputBox("Enter Bin Location", "Stock Location")
                            End If
                            If LanguageFlag = 1 Then
                                TempBinLocation = InputBox("Introduzca Localización", "Localización")
                            End If
                        End If
                    End If
                    ' Bin text is cut to 20 characters, and each comma becomes a space, so "A1,B2"
                    ' is stored as "A1 B2".
                    If Len(Trim(TempBinLocation)) > 20 Then
                        TempBinLocation = VB.Left(TempBinLocation, 20)
                    End If
                    TmpBinLocation = ""
                    ' The loop bound is the trimmed length, but it indexes the untrimmed text. "
                    ' A,B" has a trimmed length of 3, so it walks " A," and gives " A ".
                    For SNCntr = 1 To Len(Trim(TempBinLocation))
                        If Asc(Mid(TempBinLocation, SNCntr, 1)) = 44 Then ' comma
                            TmpBinLocation = TmpBinLocation & " "
                        Else
                            TmpBinLocation = TmpBinLocation & Mid(TempBinLocation, SNCntr, 1)
                        End If
                    Next SNCntr

                    ' QtyToRecv is numeric by this point. CInt rounds half to even, so "2.5"
                    ' counts as 2 and "0.4" as 0, which skips serial entry.
                    If SerializedInvFlag = 1 And SerializedChk.CheckState = 1 And CInt(QtyToRecv) > 0 Then

                        ' The two trailing arguments are passed as empty strings.
                        SerialNumberInfo.LoadSerialNumberTable( _
                            StockNumTxt.Text, _
                            ManfPartNumCmb.Text, _
                            PONumTxt.Text, _
                            QtyToRecv, _
                            "", _
                            "")

                        ' These shared values are set before the modal serial-number dialog opens.
                        GlobalStockNum = StockNumTxt.Text
                        GlobalManfPartNum = ManfPartNumCmb.Text
                        GlobalPurchaseOrderNum = PONumTxt.Text
                        SerialNumberEditFlag = 1
                        ' DoneFlag is reset first, so unless the dialog sets it True, serial entry
                        ' counts as cancelled.
                        DoneFlag = False
                        SerialNumbersPurchaseAddFrm.DefInstance.SaveAndClose.Visible = True
                        SerialNumbersPurchaseAddFrm.DefInstance.CancelCmd.Visible = True
                        SerialNumbersPurchaseAddFrm.DefInstance.ShowDialog()
                        If DoneFlag = False Then
                            If LanguageFlag = 0 Then
                                Response2 = MsgBox("You Canceled Adding Serial Numbers" & Chr(13) & "The Receive Will also be Canceled", MsgBoxStyle.Information, "Receive Not Processed")
                            End If
                            If LanguageFlag = 1 Then
                                Response2 = MsgBox("Usted cancelado la adición de números de serie" & Chr(13) & "La recepción de Will también ser cancelada", MsgBoxStyle.Information, "Recibe no transformados")
                            End If
                            Me.Cursor = Cursors.Default
                            ' Jumping to L1 skips AddPurchaseItem. This line is never added, and
                            ' the whole order entry closes back to the New state.
                            GoTo L1
                        End If


                    End If
                Else
                    ' Any receive path other than the single-warehouse auto-receive leaves
                    ' OkToReceiveFlag False.
                    OkToReceiveFlag = False
                End If
            Else
                OkToReceiveFlag = False
            End If

            ' The button stays disabled while the item is added and any warehouse dialog runs, and
            ' it is re-enabled afterward.
            NewCmd.Enabled = False
            'Add a Purchase Item

            AddPurchaseItem()

            ' The multi-warehouse receive runs after the item exists and only for inventory items.
            ' Form values are copied into the Global variables before the dialog opens.
            If MultiWarehouseFlag = 1 And AutoReceive = 1 And CancelFlag = False And NonInvItemChk.CheckState = System.Windows.Forms.CheckState.Unchecked Then
                GlobalStockNum = StockNumTxt.Text
                GlobalManfPartNum = ManfPartNumCmb.Text
                GlobalPurchaseOrderNum = PONumTxt.Text
                GlobalPurchaseOrderQty = QtyTxt.Text
                GlobalPartDescription = PartDescriptionTxt.Text
                GlobalPurchaseComments = CommentsRTxt.Text
                ' This number is read right after AddPurchaseItem and later passed to
                ' ReceiveLineItem1 with the quantity.
                GlobalAutoNum = PurchaseInfo.GetLastAutoNumber
                ' If the unit cost text cannot convert, the error is swallowed and
                ' GlobalPurchaseUnitCost keeps its previous value.
                Try
                    GlobalPurchaseUnitCost = UnitCostTxt.Text
                Catch ex As Exception

                End Try
                GlobalTotalQtyNeedToReceive = QtyTxt.Text
                Me.Cursor = Cursors.WaitCursor
                ' If the first ShowDialog throws, a new instance is built and shown once. A second
                ' failure is not caught here.
                Try
                    MultiWarehouseReceiveFrm.ShowDialog()
                Catch ex As Exception
                    MultiWarehouseReceiveFrm = New MultiWarehouseReceiveFrm()
                    MultiWarehouseReceiveFrm.ShowDialog()
                End Try
                Try
                    MultiWarehouseReceiveFrm = Nothing
                Catch ex As Exception

                End Try
                Me.Cursor = Cursors.Default
                ' A cancel or a zero total leaves the line item added but not received, and the
                ' order goes on as after any other line item.
                If CancelFlag = False And GlobalTotalQtyToRecieve <> 0 Then
                    QtyToRecv = GlobalTotalQtyToRecieve
                    PurchaseInfo.ReceiveLineItem1(GlobalAutoNum, QtyToRecv)
                End If
                ' CancelFlag is reset so that a cancelled warehouse receive still leads to the
                ' "another line item" question.
                CancelFlag = False

            End If
            NewCmd.Enabled = True
            ' A CancelFlag still set here skips the question. ResponseAns = 0 is not Yes, so
            ' control falls through to L1 and the order closes.
            If CancelFlag = False Then
                If LanguageFlag = 0 Then
                    ResponseAns = MsgBox("Enter Another Line Item", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Question")
                End If
                If LanguageFlag = 1 Then
                    ResponseAns = MsgBox("Introduzca otra partida", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Pregunta")
                End If
            Else
                ResponseAns = 0
            End If
            CancelFlag = False
            ' On Yes the form is readied for the next line of the same order. The header fields
            ' are locked at L0, so every line shares one P.O. number, supplier and shipping
            ' header.
            If ResponseAns = MsgBoxResult.Yes Then
                DisplayGridFlag = True
                PoLineItemCntr = PoLineItemCntr + 1
                CancelCurrentCmd.Visible = True
                ' While the reorder list window is open, the next line comes from it. A True
                ' result jumps to L0 and skips the field reset below, while False ends the order
                ' at L1.
                If FindIfWindowOpen("Reorder List of Parts Menu") = True Then
                    OkToEnterNewItemFlag = GetNewItemFromReorderList()
                    If OkToEnterNewItemFlag = True Then
                        GoTo L0
                    End If
                    GoTo L1
                End If
                ' These are the same three stock-number modes as on setup, except that mode 2 here
                ' also blanks the part number text.
                If AutoStockNum = 0 Then
                    'Don't Auto Number the Stock Numbers
                    StockNumTxt.ReadOnly = False
                    StockNumTxt.Text = ""
                    UsedLastStockNum = True
                End If
                If AutoStockNum = 1 Then
                    'Auto Number the Stock Numbers
                    GetNewNumberCmd.Visible = True
                    StockNumTxt.ReadOnly = True
                    StockNumTxt.Text = ""
                End If
                If AutoStockNum = 2 Then
                    'Can't Auto Number the Stock Numbers For a New Purchase
                    GetNewNumberCmd.Visible = False
                    StockNumTxt.ReadOnly = True
                    StockNumTxt.Text = ""
                    ManfPartNumCmb.Enabled = False
                    ManfPartNumCmb.Text = ""
                    SearchAndSelectPartNumsCmd.Visible = True
                    ManfPartNumCmb.Items.Clear()
                    ManfPartNumCmb.DropDownStyle = Windows.Forms.ComboBoxStyle.DropDownList
                End If
                ManfNameCmb.Text = ""
                CommentsRTxt.Text = ""
                VendorInternalPartNumTxt.Text = ""
                PartDescriptionTxt.Text = ""
                ManfPartNumCmb.Text = ""
                CategoryCmb.Text = ""
                SubCategoryCmb.Text = ""
                PartDateCodeTxt.Text = ""
                CycleCountCodeTxt.Text = ""
                RevNumTxt.Text = ""
                WeightTxt.Text = "0"
                QtyTxt.Text = "0"
                ReOrderQtyTxt.Text = "0"
                ' The zero cost matches the configured 2, 3 or 4 decimal places. Any other setting
                ' leaves the previous unit cost text.
                If UnitCostDecimalPlaces = 2 Then
                    UnitCostTxt.Text = "0.00"
                End If
                If UnitCostDecimalPlaces = 3 Then
                    UnitCostTxt.Text = "0.000"
                End If
                If UnitCostDecimalPlaces = 4 Then
                    UnitCostTxt.Text = "0.0000"
                End If

                ' Units reset to "Each" with a conversion ratio of 1.
                PurchaseUnitsLbl.Text = "Each"
                InventoryUnitsLbl.Text = "Each"
                PurchaseUnit_InventoryUnitLbl.Text = "1"
                TotalCostTxt.Text = "0.00"
                MarkedUpSellPriceTxt.Text = "0.00"
                SellPriceTxt.Text = "0.00"
                Price1Txt.Text = "0.00"
                Price2Txt.Text = "0.00"
                Price3Txt.Text = "0.00"
                Price4Txt.Text = "0.00"
                Price5Txt.Text = "0.00"
                Price6Txt.Text = "0.00"
                MinMaxHasBeenSetFlag = False
' L0 is reached both after the reset above and directly from the reorder list. Lines from here on
' run in both cases.
L0:
                SerializedChk.CheckState = System.Windows.Forms.CheckState.Unchecked
                NonInvItemChk.CheckState = System.Windows.Forms.CheckState.Unchecked
                ReceiveFrame.Visible = False
                PONumTxt.ReadOnly = True                 'PoNum
                PoDateTxt.Enabled = False                 'PoDate
                BuyerCmb.Enabled = False                   'Buyer
                TermsCmb.Enabled = False                 'Terms
                ShipViaCmb.Enabled = False                 'Ship Via
                ServiceCmb.Enabled = False
                CreditCardNumTxt.ReadOnly = True                        'CreditCardNum
                CreditCardExpTxt.ReadOnly = True                        'CreditCardExp
                SupplierNameCmb.Enabled = False                    'SupplierNameCmb
                ShippingCompanyTxt.ReadOnly = True
                FobPointCmb.Enabled = False
                ShippingCostTxt.ReadOnly = True
                ' Date shipped and lead time stay editable per line, while the other header fields
                ' are locked.
                DateShipTxt.ReadOnly = False
                LeadTimeTxt.ReadOnly = False
                TrackingNumTxt.ReadOnly = True
                ShipToRTxt.ReadOnly = True
                ' Weight is cleared here as well because the reorder-list path jumps past the
                ' reset above.
                WeightTxt.Text = "0"
                VendorInternalPartNumTxt.Focus()
                Me.Cursor = Cursors.Default

                ' Leaving here keeps the caption at Done, so the next click commits the new line.
                Exit Sub
            End If
' L1 closes the order. It is reached on No, on a pending cancel, on cancelled serial entry, or
' when the reorder list gives no item. The reorder window title checked depends on donation mode.
L1:
            If DonationModeFlag = 1 Then
                If FindIfWindowOpen("Parts to Request Menu") = True Then
                    ReorderListOfPartsFrm.DefInstance.Close()
                End If
            Else
                If FindIfWindowOpen("Reorder List of Parts Menu") = True Then
                    ReorderListOfPartsFrm.DefInstance.Close()
                End If
            End If
            If LanguageFlag = 0 Then
                NewCmd.Text = "New"
            End If
            If LanguageFlag = 1 Then
                NewCmd.Text = "Nuevo"
            End If
            WarehouseCmb.Enabled = True
            ' Unless the upper-cased password equals SP, each command is enabled from row 0 of the
            ' "Passwords" table. Invoice editing follows the PurchaseCancelPo right, order
            ' deletion follows PurchaseDeleteLineItem, and return to vendor follows the receive
            ' right. With SP every command is enabled.
            If UCase(GlobalPassword) <> SP Then
                NewCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("PurchaseNew")
                Add2ndSourceCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("PurchaseNew")
                AddCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("PurchaseAddLineItem")
                EditCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("PurchaseEditLineItem")
                DelCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("PurchaseDeleteLineItem")
                ReceiveCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("PurchaseReceiveLineItem")
                ReturnToVendorCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("PurchaseReceiveLineItem")
                AddEditInvoiceNumCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("PurchaseCancelPo")
                DeletePurchaseOrderCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("PurchaseDeleteLineItem")
                EmailPoCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("BOEmailPurchase")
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
            AddNewVendorCmd.Visible = False
            AddCategoryCmd.Visible = False
            AddNewCostCodeCmd.Visible = False
            SearchLST.Enabled = True
            EnterTxt.Enabled = True
            SearchByFrame.Enabled = True
            PrintPOCmd.Enabled = True
            PrintPoRecvCmd.Enabled = True
            ReceiveFrame.Visible = True
            DisableTxt()
            SetupTextBoxColors()
            CheckNumTxt.BackColor = System.Drawing.Color.White
            CreditCardExpTxt.BackColor = System.Drawing.Color.White
            TrackingNumTxt.BackColor = System.Drawing.Color.White
            StockNumTxt.Visible = True
            NeedToClearFlag = True
            GetNewNumberCmd.Visible = False
			' Reloads the order by its number, so the screen shows the lines just added.
			GetAndDispPONumScreen(PONumTxt.Text)
            SearchAndSelectPartNumsCmd.Visible = False
            SetCustomFieldsCmd.Visible = False
        End If
        Me.Cursor = Cursors.Default
	End Sub
	
	''' <summary>
	''' Only an empty box gets a number. Once it is filled, further clicks do nothing until the box
	''' is cleared, so a repeat click cannot take a second number. A result of 2044 is shown as
	''' "2044".
	''' </summary>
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
	
	''' <summary>
	''' A key other than space that CheckAndFixSQLChar maps to 32 is swallowed, and so is key code
	''' 0. A real space always passes the first test.
	''' </summary>
	Private Sub PartDateCodeTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles PartDateCodeTxt.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii <> 32 AndAlso CheckAndFixSQLChar(KeyAscii) = 32 Then
			eventArgs.Handled = True
			Exit Sub
		End If
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Rebuilds the whole text through CheckAndFixSQLChar1 one character at a time, so text that
	''' did not come through KeyPress is also filtered before focus leaves.
	''' </summary>
	Private Sub PartDateCodeTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PartDateCodeTxt.Leave
        Dim Idx As Short
        Dim TempStr As String
        TempStr = ""
        For Idx = 1 To Len(PartDateCodeTxt.Text)
            TempStr = TempStr & CheckAndFixSQLChar1(Mid(PartDateCodeTxt.Text, Idx, 1))
        Next Idx
        PartDateCodeTxt.Text = TempStr
	End Sub
	
	''' <summary>
	''' Uses the same key filter as the part date code box.
	''' </summary>
	Private Sub PartDescriptionTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles PartDescriptionTxt.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		If KeyAscii <> 32 AndAlso CheckAndFixSQLChar(KeyAscii) = 32 Then
			eventArgs.Handled = True
			Exit Sub
		End If
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Filters on leave like the date code box, so the description is filtered again even after the
	''' key filter.
	''' </summary>
	Private Sub PartDescriptionTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PartDescriptionTxt.Leave
		Dim TempStr As String
		Dim Idx As Short
		TempStr = ""
		For Idx = 1 To Len(PartDescriptionTxt.Text)
			TempStr = TempStr & CheckAndFixSQLChar1(Mid(PartDescriptionTxt.Text, Idx, 1))
		Next Idx
		PartDescriptionTxt.Text = TempStr
	End Sub
	
End Class
