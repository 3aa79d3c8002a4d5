' Handles scans typed into EnterTxt by a keyboard-wedge reader, which arrive as keystrokes ending
' in Enter. On Enter the text is upper-cased, a leading asterisk is dropped, and the result is
' routed by prefix: NA for a name, AC for an account, REQSTK, UPDATEINV, CHKONORDER or PLACEODR to
' switch mode, and anything else as a stock number once name and account are accepted. Progress
' lives in shared GlobalS flags (NameOKFlag, AccountOKFlag, StockNumOKFlag and the mode flags), so
' what a scan means depends on the scans before it. A failed lookup jumps to SkipToPrompt, which
' asks again for the first missing item, and the Activated handler puts focus back in EnterTxt so
' scans land there.
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports System.Data
Imports VB6 = Microsoft.VisualBasic.Compatibility
Partial Class BarcoderFrm
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs for every key, but all work happens on Enter; other keys fall through and are typed
    ''' into the TextBox, building up the scan text. RequisitionCode starts at 0 and each branch
    ''' that accepts the scan sets it to 1; it stays 0 when a lookup fails or the text matches no
    ''' branch, and SkipToPrompt then re-asks. Each branch also tests Len(UpperTxt) &gt; 0, so a
    ''' branch that clears UpperTxt stops the later branches from acting on the same scan.
    ''' </summary>
    Private Sub EnterTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles EnterTxt.KeyPress

        Dim ReturnCode As Integer
        Dim RequisitionCode As Integer
        Dim AccountObj As VIC.AccountInfo 'Object for account information class
        Dim FullName As DataSet
        Dim GetAccountObj As DataSet
        Dim UpperTxt As String
        Dim PromptFlag As Boolean
        Dim inv As New VIC.InventoryInfo 'automation info class
        Dim Id As DataSet
        Dim n As Short
        Dim Buffer As String
        Dim myPurchaseInfo As DataSet
        Dim myPurchaseObj As New VIC.PurchaseInfo
        Dim myOnOrderStr As String
        Dim TotalQtyRecvd As Integer
        Dim MyQty As DataSet
        Dim TotalOnOrderQty As Integer
        Dim SalesOrderInfo As DataSet
        Dim SalesOrderObj As New VIC.SalesInfo
        Dim i As Integer
        Dim j As Integer
		Dim TempOnOrderStr As String
		Dim TempTotalOnOrderQty As Integer


        ' Asc gives the character code, e.g. 13 for the Enter key, which equals Keys.Enter and so
        ' selects the scan handling below.
        n = Asc(eventArgs.KeyChar)

        ' A new AccountInfo is made on each key press; only the AC branch uses it.
        AccountObj = New VIC.AccountInfo 'New object for account information class added for H5.010 hotfix

        'to prevent beep sound
        PromptFlag = False

        'convert to a string so vb won't use it as an ascii code
        Buffer = n '

        'to break up cell enter if it goes off
        'check if enter key was pressed
        If n = System.Windows.Forms.Keys.Enter Then

            ' With prompts suppressed, the name and account steps are skipped: the logged-in
            ' user's employee row fills the name and the account is taken as "No Account", so the
            ' next plain scan goes straight to the stock-number branch.
            If GlobalS.SupressBarcodePromptsFlag = 1 Then
                Me.ActionLbl.Text = GlobalS.BarcoderPrompt.RequisitionPrompt

                'Resets the Account and Name Labels when turned on or off.
                FullName = Employee.GetSingleFullNameInfo(GlobalS.CurrentUser)                   'Name and Badge Number
                ' No employee row leaves NameOKFlag as the name scans set it; the scan is still
                ' handled, and SkipToPrompt asks for the name when nothing else matches.
                If FullName.Tables("Employee").Rows.Count = 0 Then
                    RequisitionCode = 0
                Else
                    ' If Name is null, TmpFullName and TmpBarName both become a single space; if
                    ' only BarcodeName is null, TmpBarName keeps the value it had before this key
                    ' press.
                    If Not GlobalS.CheckNull(FullName.Tables("Employee").Rows(0).Item("Name")) Then
                        If Not GlobalS.CheckNull(FullName.Tables("Employee").Rows(0).Item("Name")) Then
                            TmpFullName = CStr(FullName.Tables("Employee").Rows(0).Item("Name"))
                        End If
                        If Not GlobalS.CheckNull(FullName.Tables("Employee").Rows(0).Item("BarcodeName")) Then
                            TmpBarName = CStr(FullName.Tables("Employee").Rows(0).Item("BarcodeName"))
                        End If
                    Else
                        TmpFullName = " "
                        TmpBarName = " "
                    End If
                GlobalS.NameOKFlag = True
                VicImage.FindImage(Image1, TmpBarName)
                Me.UserNameLbl.Text = TmpFullName
                TmpAccntName = "No Account"
                GlobalS.AccountOKFlag = True
                End If
            End If

            UpperTxt = UCase(EnterTxt.Text)

            ' A leading asterisk is dropped, e.g. "*AC100" becomes "AC100"; Mid from position 2
            ' for the full length returns the rest of the text.
            If VB.Left(UpperTxt, 1) = "*" Then
                UpperTxt = Mid(UpperTxt, 2, Len(UpperTxt))
            End If


            ' Text counts as a stock number only after name and account are accepted, only while
            ' no stock number is pending, and only if it starts with none of the command prefixes.
            ' A stock number beginning with NA, AC or a mode word is therefore never looked up
            ' here. Once a stock number is accepted, later scans skip this branch until something
            ' sets StockNumOKFlag back to False.
            If Len(UpperTxt) > 0 AndAlso (GlobalS.NameOKFlag = True And GlobalS.AccountOKFlag = True And GlobalS.StockNumOKFlag = False And VB.Left(UpperTxt, 2) <> "NA" And VB.Left(UpperTxt, 2) <> "AC" And VB.Left(UpperTxt, 6) <> "REQSTK" And VB.Left(UpperTxt, 9) <> "UPDATEINV" And VB.Left(UpperTxt, 8) <> "PLACEODR" And VB.Left(UpperTxt, 10) <> "CHKONORDER") Then
                ' Timer1 is stopped during the lookup and started again on each way out of this
                ' branch that shows a prompt.
                Me.Timer1.Stop()
                Infotxt.Visible = False
                ' The whole text is kept as the stock number; Mid from 1 for the full length
                ' copies it.
                TmpStockNum = Mid(UpperTxt, 1, Len(UpperTxt))
                Id = inv.GetStockNumInfo(TmpStockNum)

                ' An unknown stock number leaves any earlier item's fields on screen and jumps to
                ' the stock-number re-prompt.
                If Id.Tables("Inventory").Rows.Count = 0 Then
                    RequisitionCode = 0
                    GlobalS.StockNumOKFlag = False
                    GoTo SkipToPrompt
                Else
                    If Not GlobalS.CheckNull(Id.Tables("Inventory").Rows(0).Item("PartDescription")) Then
                        TmpDescription = CStr(Id.Tables("Inventory").Rows(0).Item("PartDescription"))
                    Else
                        TmpDescription = " "
                    End If
                    If Not GlobalS.CheckNull(Id.Tables("Inventory").Rows(0).Item("ManfPartNum")) Then
                        TmpPartNum = CStr(Id.Tables("Inventory").Rows(0).Item("ManfPartNum"))
                        ' In multi-warehouse mode the stock column is named after the chosen
                        ' warehouse, e.g. WarehouseCmb text "East" reads column "EastQtyInStock".
                        ' The format gives a whole number with no grouping. A null ManfPartNum
                        ' blanks both part number and quantity, even when a quantity is stored.
                        If GlobalS.MultiWarehouseFlag = 1 Then
                            TmpInvQty = Format(Id.Tables("Inventory").Rows(0).Item(WarehouseCmb.Text & "QtyInStock"), "########0")
                        Else
                            TmpInvQty = Format(Id.Tables("Inventory").Rows(0).Item("QtyInStock"), "########0")
                        End If
                    Else
                        TmpPartNum = " "
                        TmpInvQty = " "
                    End If
                End If
                GlobalS.StockNumOKFlag = True

                VicImage.FindImage(Picture1, TmpStockNum)
                Me.StockNumLbl.Text = TmpStockNum
                Me.ManfPartNumTxt.Text = TmpPartNum
                Me.DescriptionLbl.Text = TmpDescription
                Me.QtyInstkLbl.Text = TmpInvQty

                'Call the info class to get the number of parts on order for this part number
                If GlobalS.CheckIfOrderedFlag = True Then
                    ' The on-order total adds up, over open line items only, the ordered Qty minus
                    ' the three received quantities. Example: open lines of Qty 10 with receipts
                    ' 3, 2 and 0, and of Qty 4 with no receipts, give 5 + 4 = 9, shown as "9";
                    ' closed lines add nothing.
                    myPurchaseInfo = myPurchaseObj.GetPurchaseInfo(TmpStockNum, "Stock #", "")


                    TempOnOrderStr = "0"
                    myOnOrderStr = " "
                    TotalQtyRecvd = 0
                    TotalOnOrderQty = 0

                    For i = 1 To myPurchaseInfo.Tables("Purchase").Rows.Count
                        If myPurchaseInfo.Tables("Purchase").Rows(i - 1).Item("LineItemClosed") = False Then
                            ' TotalQtyRecvd is reassigned for each row, not accumulated, so it
                            ' holds only the current line's receipts.
                            TotalQtyRecvd = myPurchaseInfo.Tables("Purchase").Rows(i - 1).Item("QtyRecv1") + myPurchaseInfo.Tables("Purchase").Rows(i - 1).Item("QtyRecv2") + myPurchaseInfo.Tables("Purchase").Rows(i - 1).Item("QtyRecv3")
                            TotalOnOrderQty = TotalOnOrderQty + (myPurchaseInfo.Tables("Purchase").Rows(i - 1).Item("Qty") - TotalQtyRecvd)
                            If Not GlobalS.CheckNull(myPurchaseInfo.Tables("Purchase").Rows(i - 1).Item("DateShip")) Then
                                myOnOrderStr = Format(myPurchaseInfo.Tables("Purchase").Rows(i - 1).Item("DateShip"), GlobalS.ComputerDateFormat)
                            Else
                                myOnOrderStr = " "
                            End If
                        End If
                    Next i
                    ' The format adds thousands separators, e.g. 12345 shows as "12,345", and 0
                    ' still shows as "0".
                    TempOnOrderStr = Format(TotalOnOrderQty, "###,###,###,##0")
                    QtyOnOrderLbl1.Visible = True
                    QtyOnOrderLbl2.Text = TempOnOrderStr
                End If

                'This is a partial delay until the itemW windown proobably goes after it
                GlobalS.WaitTime(1)
                ' These checks run in order and later ones overwrite the label, so if several mode
                ' flags were set, PlaceOnOrderFlag's prompt would win. The same four-check block
                ' repeats after each accepted scan and in each re-prompt.
                If GlobalS.RequisitionFlag = True Then
                    Me.ActionLbl.Text = GlobalS.BarcoderPrompt.RequisitionPrompt
                End If

                If GlobalS.UpdateInvFlag = True Then
                    Me.ActionLbl.Text = GlobalS.BarcoderPrompt.UpdateInventoryPrompt
                End If

                If GlobalS.CheckIfOrderedFlag = True Then
                    Me.ActionLbl.Text = GlobalS.BarcoderPrompt.CheckIfOnOrderPrompt
                End If

                If GlobalS.PlaceOnOrderFlag = True Then
                    Me.ActionLbl.Text = GlobalS.BarcoderPrompt.PlaceOnOrderPrompt
                End If

                ' Check-if-on-order mode needs no quantity: StockNumOKFlag is reset so the next
                ' scan is again read as a stock number, letting the user check item after item.
                If GlobalS.CheckIfOrderedFlag = True Then
                    Infotxt.Visible = True
                    ' FromOle takes an OLE color value. This constant goes with every stock-number
                    ' prompt, &HC000 with the quantity prompt, &HFF with the name prompt and
                    ' &H80FF with the account prompt.
                    Infotxt.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFFFF)
                    Infotxt.Text = GlobalS.BarcoderPrompt.StockNumPrompt
                    GlobalS.StockNumOKFlag = False
                Else 'these labels cannot be turned off because the warehouse function is ahead of the checkonorder function. Turn off to maintain consistency
                    ' Other modes move on to the quantity step; the code below either asks for the
                    ' quantity and accepts, or resets to the stock-number prompt and leaves
                    ' through SkipToEnd.
                    Infotxt.Visible = True
                    Infotxt.ForeColor = System.Drawing.ColorTranslator.FromOle(&HC000)
                    Infotxt.Text = GlobalS.BarcoderPrompt.QtyPrompt
                    Me.Timer1.Start()

                    'processing for serialized inventory only to display a prompt to scan item
                    If GlobalS.SerializedInvFlag = 1 And (GlobalS.RequisitionFlag = True Or GlobalS.UpdateInvFlag = True Or GlobalS.PlaceOnOrderFlag = True) Then
                        If Id.Tables("Inventory").Rows(0).Item("Serialized") = True Then
                            ' GetSerialQty is called through Invoke on the form's own thread. A
                            ' result of 1 keeps the item and asks the user to press Continue; any
                            ' other result drops the item and asks for a new stock number.
                            If Me.Invoke(New myDelegate1(AddressOf GetSerialQty), New Object() {}) = 1 Then
                                Infotxt.Visible = True
                                Infotxt.ForeColor = System.Drawing.ColorTranslator.FromOle(&HC000)
                                If GlobalS.LanguageFlag = 0 Then
                                    Infotxt.Text = "Press Continue When Finished"
                                End If
                                If GlobalS.LanguageFlag = 1 Then
                                    Infotxt.Text = "Pulse Continuar cuando haya terminado"
                                End If
                                Me.Timer1.Start()
                                ' SkipToEnd bypasses SkipToPrompt, so on this path EnterTxt is not
                                ' cleared and RequisitionCode is not checked.
                                GoTo SkipToEnd
                            Else
                                Infotxt.Visible = True
                                Infotxt.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFFFF)
                                Infotxt.Text = GlobalS.BarcoderPrompt.StockNumPrompt
                                GlobalS.StockNumOKFlag = False
                                Picture1.Visible = False
                                ' The quantity label is blanked and the item picture hidden, while
                                ' the stock number and description labels still show the dropped
                                ' item.
                                QtyInstkLbl.Text = ""
                                Me.Timer1.Start()
                                RequisitionCode = 0
                                GoTo SkipToEnd
                            End If
                        ElseIf GetQty() = False Then
                            Infotxt.Visible = True
                            Infotxt.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFFFF)
                            Infotxt.Text = GlobalS.BarcoderPrompt.StockNumPrompt
                            GlobalS.StockNumOKFlag = False
                            Me.Timer1.Start()
                            RequisitionCode = 0
                            GoTo SkipToEnd
                        End If
                    End If


                    ' Without serialized inventory every item goes through GetQty, and a False
                    ' result drops the item.
                    If GlobalS.SerializedInvFlag = 0 Then
                        If GetQty() = False Then
                            Infotxt.Visible = True
                            Infotxt.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFFFF)
                            Infotxt.Text = GlobalS.BarcoderPrompt.StockNumPrompt
                            GlobalS.StockNumOKFlag = False

                            Me.Timer1.Start()
                            RequisitionCode = 0
                            GoTo SkipToEnd
                        End If
                    End If
                End If

                ' Accepting the stock scan clears UpperTxt so none of the prefix branches below
                ' act on the same text.
                Me.EnterTxt.Text = ""
                UpperTxt = ""
                RequisitionCode = 1
                Me.Timer1.Start()
            End If

            ' For a name scan, the barcode name follows the NA prefix, e.g. "NA1234" looks up
            ' "1234". It is accepted in any state and replaces a name already shown.
            If Len(UpperTxt) > 0 AndAlso VB.Left(UpperTxt, 2) = "NA" Then
                TmpBarName = Mid(UpperTxt, 3, Len(UpperTxt))
                FullName = Employee.GetSingleNameInfo(TmpBarName)
                ' An unknown name sets NameOKFlag False and jumps to the re-prompt, which then
                ' asks for the name first.
                If FullName.Tables("Employee").Rows.Count = 0 Then
                    RequisitionCode = 0
                    GlobalS.NameOKFlag = False
                    GoTo SkipToPrompt
                Else
                    If Not GlobalS.CheckNull(FullName.Tables("Employee").Rows(0).Item("Name")) Then
                        TmpFullName = CStr(FullName.Tables("Employee").Rows(0).Item("Name"))
                    Else
                        TmpFullName = " "
                    End If
                End If
                GlobalS.NameOKFlag = True
                VicImage.FindImage(Image1, TmpBarName)
                Me.UserNameLbl.Text = TmpFullName

                If GlobalS.RequisitionFlag = True Then
                    Me.ActionLbl.Text = GlobalS.BarcoderPrompt.RequisitionPrompt
                End If

                If GlobalS.UpdateInvFlag = True Then
                    Me.ActionLbl.Text = GlobalS.BarcoderPrompt.UpdateInventoryPrompt
                End If

                If GlobalS.CheckIfOrderedFlag = True Then
                    Me.ActionLbl.Text = GlobalS.BarcoderPrompt.CheckIfOnOrderPrompt
                End If


                If GlobalS.PlaceOnOrderFlag = True Then
                    Me.ActionLbl.Text = GlobalS.BarcoderPrompt.PlaceOnOrderPrompt
                End If

                ' Place-on-order mode already marks the account as given, so after a name it asks
                ' for the stock number; the other modes ask for the account next.
                If GlobalS.PlaceOnOrderFlag = True Then
                    Infotxt.Visible = True
                    Infotxt.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFFFF)
                    Infotxt.Text = GlobalS.BarcoderPrompt.StockNumPrompt
                Else 'doesn’t clear account information if it’s needed but this info class not being done yet
                    Infotxt.ForeColor = System.Drawing.ColorTranslator.FromOle(&H80FF)
                    Infotxt.Text = GlobalS.BarcoderPrompt.AccountNumPrompt
                End If
                UpperTxt = ""

                Me.EnterTxt.Text = ""
                RequisitionCode = 1
            End If

            'if account has been entered
            If Len(UpperTxt) > 0 AndAlso VB.Left(UpperTxt, 2) = "AC" Then
                ' The account follows the AC prefix, e.g. "AC500" gives "500". This branch does
                ' not check NameOKFlag, so an account can be scanned before a name.
                TmpAccntNum = Mid(UpperTxt, 3, Len(UpperTxt))
                ' With the web shopping cart on and CartBarcodeReqMode 0, the value is first tried
                ' as a customer order number. If a sales order matches, its AccountNumber replaces
                ' TmpAccntNum; if none matches, the value itself is looked up as an account
                ' number.
                If GlobalS.WebShoppingCartFlag = 1 Then
                    If GlobalS.CartBarcodeReqMode = 0 Then
                        Me.CustomerOrderNumLbl1.Visible = True
                        Me.CustomerOrderNumLbl.Visible = True
                        CustomerOrderNumLbl.Text = TmpAccntNum
                        SalesOrderInfo = SalesOrderObj.GetSalesInfo(TmpAccntNum, "CustomerOrderNum", "")
                        If SalesOrderInfo.Tables("Sales").Rows.Count = 0 Then
                            GetAccountObj = AccountObj.GetSingleAccountInfo(TmpAccntNum)

                            If GetAccountObj.Tables("ReqAccount").Rows.Count = 0 Then
                                RequisitionCode = 0
                                GlobalS.AccountOKFlag = False
                                GoTo SkipToPrompt
                            Else
                                If Not GlobalS.CheckNull(GetAccountObj.Tables("ReqAccount").Rows(0).Item("AccountName")) Then
                                    TmpAccntName = CStr(GetAccountObj.Tables("ReqAccount").Rows(0).Item("AccountName"))
                                Else
                                    TmpAccntName = " "
                                End If
                            End If

                            GlobalS.AccountOKFlag = True
                            AccountNameLbl.Text = TmpAccntName

                        Else
                            ' A null AccountNumber becomes an empty string, which is then looked
                            ' up as an account.
                            If Not GlobalS.CheckNull(SalesOrderInfo.Tables("Sales").Rows(0).Item("AccountNumber")) Then
                                TmpAccntNum = CStr(SalesOrderInfo.Tables("Sales").Rows(0).Item("AccountNumber"))
                            Else
                                TmpAccntNum = ""
                            End If

                            GetAccountObj = AccountObj.GetSingleAccountInfo(TmpAccntNum)

                            If GetAccountObj.Tables("ReqAccount").Rows.Count > 0 Then
                                If Not GlobalS.CheckNull(GetAccountObj.Tables("ReqAccount").Rows(0).Item("AccountName")) Then
                                    TmpAccntName = CStr(GetAccountObj.Tables("ReqAccount").Rows(0).Item("AccountName"))
                                Else
                                    TmpAccntName = " "
                                End If
                            Else
                                ' As with the other failed lookups, SkipToPrompt asks for the
                                ' account again.
                                RequisitionCode = 0
                                GlobalS.AccountOKFlag = False
                                GoTo SkipToPrompt
                            End If

                            GlobalS.AccountOKFlag = True
                            AccountNameLbl.Text = TmpAccntName

                        End If
                    Else
                        ' In other cart modes, and below when the cart is off, the scanned value
                        ' is used directly as the account number.
                        GetAccountObj = AccountObj.GetSingleAccountInfo(TmpAccntNum)

                        If GetAccountObj.Tables("ReqAccount").Rows.Count = 0 Then
                            RequisitionCode = 0
                            GlobalS.AccountOKFlag = False
                            GoTo SkipToPrompt
                        Else
                            If Not GlobalS.CheckNull(GetAccountObj.Tables("ReqAccount").Rows(0).Item("AccountName")) Then
                                TmpAccntName = CStr(GetAccountObj.Tables("ReqAccount").Rows(0).Item("AccountName"))
                            Else
                                TmpAccntName = " "
                            End If
                        End If

                        GlobalS.AccountOKFlag = True
                        AccountNameLbl.Text = TmpAccntName
                    End If
                Else
                    GetAccountObj = AccountObj.GetSingleAccountInfo(TmpAccntNum)

                    If GetAccountObj.Tables("ReqAccount").Rows.Count = 0 Then
                        RequisitionCode = 0
                        GlobalS.AccountOKFlag = False
                        GoTo SkipToPrompt
                    Else
                        If Not GlobalS.CheckNull(GetAccountObj.Tables("ReqAccount").Rows(0).Item("AccountName")) Then
                            TmpAccntName = CStr(GetAccountObj.Tables("ReqAccount").Rows(0).Item("AccountName"))
                        Else
                            TmpAccntName = " "
                        End If
                    End If

                    GlobalS.AccountOKFlag = True
                    AccountNameLbl.Text = TmpAccntName
                End If
skip:
                ' This shows the account name accepted above.
                AccountNameLbl.Text = TmpAccntName

                If GlobalS.RequisitionFlag = True Then
                    Me.ActionLbl.Text = GlobalS.BarcoderPrompt.RequisitionPrompt
                End If

                If GlobalS.UpdateInvFlag = True Then
                    Me.ActionLbl.Text = GlobalS.BarcoderPrompt.UpdateInventoryPrompt
                End If

                If GlobalS.CheckIfOrderedFlag = True Then
                    Me.ActionLbl.Text = GlobalS.BarcoderPrompt.CheckIfOnOrderPrompt
                End If

                If GlobalS.PlaceOnOrderFlag = True Then
                    Me.ActionLbl.Text = GlobalS.BarcoderPrompt.PlaceOnOrderPrompt
                End If
                ' Once an account is accepted, the next expected scan is a stock number.
                Infotxt.Visible = True
                Infotxt.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFFFF)
                Infotxt.Text = GlobalS.BarcoderPrompt.StockNumPrompt

                Me.EnterTxt.Text = ""
                UpperTxt = ""
                RequisitionCode = 1
            End If

            'if they scan in a Requisition mode and have a name or account loaded in
            If Len(UpperTxt) > 0 AndAlso VB.Left(UpperTxt, 6) = "REQSTK" Then
                GlobalS.RequisitionFlag = True
                GlobalS.UpdateInvFlag = False
                GlobalS.PlaceOnOrderFlag = False
                Timer2.Enabled = False
                GlobalS.CheckIfOrderedFlag = False
                Infotxt.Visible = True
                Me.ActionLbl.Text = GlobalS.BarcoderPrompt.RequisitionPrompt
                Infotxt.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF)
                Infotxt.Visible = True
                If GlobalS.LanguageFlag = 0 Then
                    Infotxt.Text = "Enter Name"
                End If
                If GlobalS.LanguageFlag = 1 Then
                    Infotxt.Text = "Introduce Nombre"
                End If
                Me.QtyEnteredLbl.Text = ""
                Me.ManfPartNumTxt.Text = ""
                StockNumLbl.Text = ""
                DescriptionLbl.Text = ""
                UserNameLbl.Text = ""
                AccountNameLbl.Text = ""
                QtyInstkLbl.Text = ""
                QtyEnteredLbl.Text = ""
                Image1.Visible = False
                Picture1.Visible = False
                GlobalS.NameOKFlag = False
                GlobalS.AccountOKFlag = False
                GlobalS.StockNumOKFlag = False
                GlobalS.QtyOKFlag = False

                Me.EnterTxt.Text = ""
                RequisitionCode = 1
            End If


            'if they scan in a Update Inventory Mode
            If Len(UpperTxt) > 0 AndAlso VB.Left(UpperTxt, 9) = "UPDATEINV" Then
                GlobalS.RequisitionFlag = False
                GlobalS.UpdateInvFlag = True
                GlobalS.PlaceOnOrderFlag = False
                GlobalS.CheckIfOrderedFlag = False
                Timer2.Enabled = False
                If GlobalS.LanguageFlag = 0 Then
                    Me.ActionLbl.Text = "Update Inventory"
                End If
                If GlobalS.LanguageFlag = 1 Then
                    Me.ActionLbl.Text = "Actualización del Inventario"
                End If
                Me.QtyEnteredLbl.Text = ""
                Me.ManfPartNumTxt.Text = ""
                Me.StockNumLbl.Text = ""
                Me.DescriptionLbl.Text = ""
                Me.UserNameLbl.Text = ""
                Me.AccountNameLbl.Text = ""
                Me.QtyInstkLbl.Text = ""
                Me.QtyEnteredLbl.Text = ""
                Me.Image1.Visible = False
                Me.Picture1.Visible = False
                Infotxt.Visible = True
                Infotxt.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFFFF)
                Infotxt.Text = GlobalS.BarcoderPrompt.StockNumPrompt
                Me.Timer1.Start()
                UpperTxt = ""
                GlobalS.NameOKFlag = True
                GlobalS.AccountOKFlag = True
                GlobalS.StockNumOKFlag = False
                GlobalS.QtyOKFlag = False

                Me.EnterTxt.Text = ""
                RequisitionCode = 1
            End If

            ' Check-if-on-order also marks name and account as given and waits for stock numbers;
            ' UpperTxt keeps its text, but no later prefix matches it.
            If Len(UpperTxt) > 0 AndAlso VB.Left(UpperTxt, 10) = "CHKONORDER" Then
                GlobalS.RequisitionFlag = False
                GlobalS.UpdateInvFlag = False
                GlobalS.PlaceOnOrderFlag = False
                GlobalS.CheckIfOrderedFlag = True
                Timer2.Enabled = False
                If GlobalS.LanguageFlag = 0 Then
                    Me.ActionLbl.Text = "Check if on Order"
                End If
                If GlobalS.LanguageFlag = 1 Then
                    Me.ActionLbl.Text = "Compruebe si en la Orden"
                End If
                QtyEnteredLbl.Text = ""
                Me.ManfPartNumTxt.Text = ""
                Me.StockNumLbl.Text = ""
                Me.DescriptionLbl.Text = ""
                Me.UserNameLbl.Text = ""
                Me.AccountNameLbl.Text = ""
                Me.QtyInstkLbl.Text = ""
                Me.QtyEnteredLbl.Text = ""
                Image1.Visible = False
                Picture1.Visible = False
                Infotxt.Visible = True
                Infotxt.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFFFF)
                Infotxt.Text = GlobalS.BarcoderPrompt.StockNumPrompt
                Me.Timer1.Start()

                Me.EnterTxt.Text = ""
                GlobalS.NameOKFlag = True
                GlobalS.AccountOKFlag = True
                GlobalS.StockNumOKFlag = False
                GlobalS.QtyOKFlag = False
                RequisitionCode = 1
            End If

            'if they scan in a Place on Order mode
            If Len(UpperTxt) > 0 AndAlso VB.Left(UpperTxt, 8) = "PLACEODR" Then
                GlobalS.RequisitionFlag = False
                GlobalS.UpdateInvFlag = False
                GlobalS.PlaceOnOrderFlag = True
                GlobalS.CheckIfOrderedFlag = False
                Infotxt.Visible = True
                Infotxt.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF)
                Infotxt.Visible = True
                If GlobalS.LanguageFlag = 0 Then
                    Infotxt.Text = "Enter Name"
                End If
                If GlobalS.LanguageFlag = 1 Then
                    Infotxt.Text = "Introduce Nombre"
                End If
                Me.Timer1.Start()
                If GlobalS.LanguageFlag = 0 Then
                    Me.ActionLbl.Text = "Place on Order"
                End If
                If GlobalS.LanguageFlag = 1 Then
                    Me.ActionLbl.Text = "Colocar en la Orden"
                End If
                Me.QtyEnteredLbl.Text = ""
                Me.ManfPartNumTxt.Text = ""
                Me.StockNumLbl.Text = ""
                Me.DescriptionLbl.Text = ""
                Me.UserNameLbl.Text = ""
                Me.AccountNameLbl.Text = ""
                Me.QtyInstkLbl.Text = ""
                Me.QtyEnteredLbl.Text = ""
                Me.Image1.Visible = False
                Me.Picture1.Visible = False
                UpperTxt = ""
                GlobalS.NameOKFlag = False
                GlobalS.AccountOKFlag = True
                GlobalS.StockNumOKFlag = False
                GlobalS.QtyOKFlag = False

                Me.EnterTxt.Text = ""
                RequisitionCode = 1
            End If
' Reached by failed lookups and by falling through every branch. When nothing accepted the scan,
' the first missing item is asked for, in the order name, account, stock number. Any text scanned
' before a name is accepted that has no NA, AC or mode prefix ends with the name prompt, and an
' Enter with empty text also leaves RequisitionCode at 0.
SkipToPrompt:
            'Prevents beeping sound of pressing the enter key.
            Me.EnterTxt.Text = ""
            'If a name or account was not in the system then prompt re-enter
            If RequisitionCode = 0 Then

                If GlobalS.NameOKFlag = False Then 'if name is not ok reprompt

                    If GlobalS.RequisitionFlag = True Then
                        Me.ActionLbl.Text = GlobalS.BarcoderPrompt.RequisitionPrompt
                    End If

                    If GlobalS.UpdateInvFlag = True Then
                        Me.ActionLbl.Text = GlobalS.BarcoderPrompt.UpdateInventoryPrompt
                    End If

                    If GlobalS.CheckIfOrderedFlag = True Then
                        Me.ActionLbl.Text = GlobalS.BarcoderPrompt.CheckIfOnOrderPrompt
                    End If


                    If GlobalS.PlaceOnOrderFlag = True Then
                        Me.ActionLbl.Text = GlobalS.BarcoderPrompt.PlaceOnOrderPrompt
                    End If
                    Infotxt.Visible = True
                    Infotxt.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF)
                    Infotxt.Visible = True
                    If GlobalS.LanguageFlag = 0 Then
                        Infotxt.Text = "Enter Name"
                    End If
                    If GlobalS.LanguageFlag = 1 Then
                        Infotxt.Text = "Introduce Nombre"
                    End If
                    Timer1.Start()
                    UpperTxt = ""
                    Me.EnterTxt.Text = ""
                ElseIf GlobalS.AccountOKFlag = False Then

                    If GlobalS.RequisitionFlag = True Then
                        Me.ActionLbl.Text = GlobalS.BarcoderPrompt.RequisitionPrompt
                    End If

                    If GlobalS.UpdateInvFlag = True Then
                        Me.ActionLbl.Text = GlobalS.BarcoderPrompt.UpdateInventoryPrompt
                    End If

                    If GlobalS.CheckIfOrderedFlag = True Then
                        Me.ActionLbl.Text = GlobalS.BarcoderPrompt.CheckIfOnOrderPrompt
                    End If

                    If GlobalS.PlaceOnOrderFlag = True Then
                        Me.ActionLbl.Text = GlobalS.BarcoderPrompt.PlaceOnOrderPrompt
                    End If
                    Infotxt.Visible = True
                    Infotxt.ForeColor = System.Drawing.ColorTranslator.FromOle(&H80FF)
                    Infotxt.Text = GlobalS.BarcoderPrompt.AccountNumPrompt
                    Timer1.Start()
                    Me.EnterTxt.Text = ""
                    UpperTxt = ""
                ElseIf GlobalS.StockNumOKFlag = False Then

                    If GlobalS.RequisitionFlag = True Then
                        Me.ActionLbl.Text = GlobalS.BarcoderPrompt.RequisitionPrompt
                    End If

                    If GlobalS.UpdateInvFlag = True Then
                        Me.ActionLbl.Text = GlobalS.BarcoderPrompt.UpdateInventoryPrompt
                    End If

                    If GlobalS.CheckIfOrderedFlag = True Then
                        Me.ActionLbl.Text = GlobalS.BarcoderPrompt.CheckIfOnOrderPrompt
                    End If


                    If GlobalS.PlaceOnOrderFlag = True Then
                        Me.ActionLbl.Text = GlobalS.BarcoderPrompt.PlaceOnOrderPrompt
                    End If
                    Infotxt.Visible = True
                    Infotxt.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFFFF)
                    Infotxt.Text = GlobalS.BarcoderPrompt.StockNumPrompt
                    Me.Timer1.Start()
                    UpperTxt = ""
                    Me.EnterTxt.Text = ""
                End If
            End If
' Both the normal end of Enter handling and the early exits from the quantity step arrive here
' before the key is marked handled.
SkipToEnd:
        End If

        ' NUL and Enter are marked handled, so Enter does not reach the TextBox and beep.
        ' Other keys still reach the TextBox.
        If n = 0 Or n = System.Windows.Forms.Keys.Enter Then
            eventArgs.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' For keyboard-wedge readers, focus goes back to EnterTxt each time the form is activated, so
    ''' the scanner's keystrokes reach EnterTxt_KeyPress. While ContinueCmd is visible, focus is
    ''' left where it is.
    ''' </summary>
    Private Sub BarcoderFrm_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        If GlobalS.BarcoderType = "KBD Wedge" And ContinueCmd.Visible = False Then
            EnterTxt.Focus()
        End If
    End Sub
End Class
