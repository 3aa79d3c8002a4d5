' ProcessData takes one barcode scan and advances a scan-driven workflow whose state lives in form
' fields and GlobalS flags. Mode codes (REQSTK, UPDATEINV, CHKONORDER, PLACEODR) pick the mode and
' reset progress. Then NA-prefixed scans identify the employee, AC-prefixed scans the account, and
' other scans are read as a stock number, then a quantity or serial numbers, depending on which OK
' flags are already set. Sections run top to bottom, and each one that consumes the scan clears
' BarTx so later sections skip it; GoTo jumps move between sections. Each step fills the Prompt
' fields and sends prompt, voice, quantity and image messages through _server, and refused scans
' end at SkipNext, which re-prompts for the first missing piece.
Imports System.IO
Imports AllaTo.PRIDANIA

Partial Friend Class BarcoderFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles exactly one scan per call. The routine returns nothing; all of its results are side
    ''' effects on labels, shared flags, the Prompt fields and messages sent to _server. The local
    ''' Flag records the outcome: 1 means the scan was used, and 0 (its default) means it was
    ''' refused. A scan that no section matches therefore also ends as refused.
    ''' </summary>
    Private Sub ProcessData(ByVal BarTx As String)
        ' Starts at 0, so a scan that matches no section reaches SkipNext as refused. For example,
        ' a scan of "*" alone becomes empty after the asterisk is stripped, fails every Len(BarTx)
        ' > 0 test, and sets ScanRefused.
        Dim Flag As Integer
        Dim PurchaseInfo As New PurchaseInfo
        Dim AccountInfo As New AccountInfo
        Dim TmpSerialNum As String
        Dim BarAccountInfo As DataSet
        Dim TmpItemPath As String
        Dim FileExists As Boolean
        Dim TmpItemPrice As Single
        Dim TmpSellPrice As Single
        Dim TmpQtyInStock As Integer
        Dim SalesInfo As New SalesInfo
        Dim InventoryInfo As New InventoryInfo
        Dim InventoryAdjInfo As New InventoryAdjustmentInfo
        Dim BarItemInfo, BarNameInfo, BarInvInfo As DataSet
        Dim StockRoomOrders As New StockRoomOrders
        Dim RequisitionInfo As New RequisitionInfo
        Dim SerialNumberInfo As New SerialNumberInfo
        Dim SalesRepInfo As DataSet
        Dim BarPurchaseInfo As DataSet
        Dim TmpQtyOnOrder As String
        Dim TmpOnOrderDate As String
        ' QtyRecv and TotalQtyOnOrder are only used to sum the open purchase lines when checking
        ' whether an item is on order.
        Dim QtyRecv, TotalQtyOnOrder As Integer
        Dim i As Integer
        Dim TmpSalesAccntStr As String

        '*****************************************************
        ' Start main code for processing bar code information
        '*****************************************************

        TmpQtyOnOrder = ""
        TmpOnOrderDate = ""
        ' Upper-casing makes every prefix test and the END test case-insensitive, so "na1234" is
        ' handled the same as "NA1234".
        BarTx = UCase(BarTx)
        ' A single leading asterisk is dropped, so "*AC55" becomes "AC55". Mid from position 2
        ' with the full length simply returns the rest of the string.
        If Strings.Left(BarTx, 1) = "*" Then
            BarTx = Mid(BarTx, 2, Len(BarTx))
        End If


        '*****************************************************
        ' Start of code to process Serial Number
        '*****************************************************

        If Len(BarTx) > 0 AndAlso (SerialNumOKFlag And GlobalS.RequisitionFlag And Strings.Left(BarTx, 2) <> "NA" And Strings.Left(BarTx, 2) <> "AC" And Strings.Left(BarTx, 6) <> "REQSTK" And Strings.Left(BarTx, 9) <> "UPDATEINV" And Strings.Left(BarTx, 8) <> "PLACEODR" And Strings.Left(BarTx, 10) <> "CHKONORDER") Then


            ' This block runs only while a requisition is waiting for a serial number. Taking as
            ' many characters as the trimmed text is long drops trailing spaces, so "AB12  " gives
            ' "AB12". Scans starting with a mode code, NA or AC are excluded from it.
            TmpSerialNum = Mid(BarTx, 1, Len(Trim(BarTx)))
            ' A valid serial is marked issued and serial entry ends. The scan is then replaced by
            ' "1" and control jumps to ProcessQty, so the serialized item goes through the normal
            ' requisition path with a quantity of one.
            If SerialNumberInfo.CheckForValidSerialNumber(TmpStockNum, TmpSerialNum) Then
                SerialNumberInfo.MarkAsIssued(TmpStockNum, TmpSerialNum)
                SerialNumOKFlag = False
                BarTx = "1"
                GoTo ProcessQty
            End If
            ' The block's condition already requires RequisitionFlag, so every invalid serial here
            ' gets the requisition error prompt.
            If GlobalS.RequisitionFlag Then
                Prompt1 = GlobalS.BarcoderPrompt.RequisitionPrompt
                Prompt2 = "Invalid Serial #"
                Prompt4 = " "
                Prompt3 = "Enter Serial #"
                _server.SendData("Voice~invalid")
                _server.SendData(BuildPrompt())
                QtyOnOrderLbl1.Visible = False
                QtyOnOrderLbl2.Text = ""
            End If
            ' Adds the update-inventory heading only when that flag is also set, in which case it
            ' overrides the requisition heading just assigned.
            If GlobalS.UpdateInvFlag Then
                Prompt1 = GlobalS.BarcoderPrompt.UpdateInventoryPrompt
                Prompt2 = "Invalid Serial #"
                Prompt4 = " "
                Prompt3 = "Enter Serial #"

                _server.SendData("Voice~invalid")
                _server.SendData(BuildPrompt)
                QtyOnOrderLbl1.Visible = False
                QtyOnOrderLbl2.Text = ""
            End If
            ' After an invalid serial, the voice cue asks for the serial again. Clearing BarTx
            ' keeps later sections from reading the same scan as a quantity or stock number. Flag
            ' = 1 makes SkipNext do nothing.
            _server.SendData("Voice~Serial")
            BarTx = ""
            Flag = 1
        End If

        ' This is the update-inventory serial loop. Each valid scan adds one serial number to
        ' TotalNumOfSerialNums, and scanning END finishes. A scan already consumed above arrives
        ' here empty and is skipped.
        If Len(BarTx) > 0 AndAlso (SerialNumOKFlag And GlobalS.UpdateInvFlag And Strings.Left(BarTx, 2) <> "NA" And Strings.Left(BarTx, 2) <> "AC" And Strings.Left(BarTx, 6) <> "REQSTK" And Strings.Left(BarTx, 9) <> "UPDATEINV" And Strings.Left(BarTx, 8) <> "PLACEODR" And Strings.Left(BarTx, 10) <> "CHKONORDER") Then

            TmpSerialNum = Mid(BarTx, 1, Len(Trim(BarTx)))
            ' END stops serial entry and jumps to UpdateInv inside the requisition branch below.
            ' That code refreshes the stock label and asks for the next stock number.
            If UCase(TmpSerialNum) = "END" Then
                SerialNumOKFlag = False
                GoTo UpdateInv
            End If

            'Check if already entered
            NumberOfSerialNumbersEntered = NumberOfSerialNumbersEntered + 1 'Counts number of Serial # entered
            ' The new serial is compared with entries 1 through count-1, and index 0 is never
            ' used. On the third scan, for example, the count becomes 3 and indices 1 and 2 are
            ' checked.
            If NumberOfSerialNumbersEntered > 1 Then
                For i = 1 To NumberOfSerialNumbersEntered - 1
                    If TotalNumOfSerialNums(i) = TmpSerialNum Then
                        'Serial number already entered
                        If NumberOfSerialNumbersEntered > 0 Then
                            ' Undoes the increment made above, so the rejected duplicate is not
                            ' counted.
                            NumberOfSerialNumbersEntered = NumberOfSerialNumbersEntered - 1
                        End If
                        Prompt2 = "Already Entered"
                        Prompt4 = " "
                        Prompt3 = "Enter Serial #"
                        _server.SendData("Voice~arentered")
                        _server.SendData(BuildPrompt())
                        _server.SendData("Voice~Serial")
                        BarTx = ""
                        Flag = 1
                        ' Exit Sub leaves without reaching SkipNext, because the prompt has
                        ' already been sent.
                        Exit Sub
                    End If
                Next
            End If

            ' An unknown serial also undoes the increment and re-prompts. The guard keeps the
            ' count from going below zero.
            If Not SerialNumberInfo.CheckForValidSerialNumber(TmpStockNum, TmpSerialNum) Then
                If NumberOfSerialNumbersEntered > 0 Then
                    NumberOfSerialNumbersEntered = NumberOfSerialNumbersEntered - 1
                End If
                Prompt4 = " "
                Prompt3 = "Enter Serial #"
                Prompt2 = "Invalid Serial #"
                _server.SendData("Voice~invalid")
                _server.SendData(BuildPrompt())
                _server.SendData("Voice~Serial")
                BarTx = ""

                Flag = 1
                Exit Sub
            End If
            ' ReDim Preserve grows the array to the current count so the new serial fits at that
            ' index. A count of 2 gives indices 0 to 2, and earlier entries are kept.
            ReDim Preserve TotalNumOfSerialNums(NumberOfSerialNumbersEntered)
            TotalNumOfSerialNums(NumberOfSerialNumbersEntered) = TmpSerialNum
            'mark serial number as available 
            SerialNumberInfo.MarkAsNOTIssued(TmpStockNum, TmpSerialNum)

            ' The next serial is prompted for before the stock update, so the prompt goes out even
            ' if the database calls that follow are slow.
            Prompt1 = GlobalS.BarcoderPrompt.UpdateInventoryPrompt
            Prompt4 = " "
            Prompt3 = "Enter Serial #"
            _server.SendData(BuildPrompt())
            _server.SendData("Voice~Serial")

            BarTx = ""

            Flag = 1

            ' The difference is logged only when the stock number has an Inventory row, because
            ' ManfPartNum is read from row 0.
            BarInvInfo = InventoryInfo.GetInfo(TmpStockNum)

            If BarInvInfo.Tables("Inventory").Rows.Count > 0 Then
                InventoryAdjInfo.LogUpdateDifference(TmpStockNum, BarInvInfo.Tables("Inventory").Rows(0).Item("ManfPartNum"), GlobalS.CurrentUser, TmpQty, Format(Now, GlobalS.ComputerDateFormat), GlobalS.BarcoderType, WarehouseCmb.Text)
            End If
            ' The stock quantity is updated with the running serial count, so after the third
            ' valid serial the value passed is 3.
            InventoryInfo.UpdateQtyInStock(TmpStockNum, NumberOfSerialNumbersEntered, "", WarehouseCmb.Text)
            QtyEnteredLbl.Text = NumberOfSerialNumbersEntered
            ' The "########0" format shows a whole number without group separators, so 12345 shows
            ' as "12345".
            QtyInstkLbl.Text = Format(InventoryInfo.GetQtyInStock(TmpStockNum, WarehouseCmb.Text), "########0")
            ' Exit Sub leaves before the quantity and stock sections, which would otherwise read
            ' the cleared scan.
            Exit Sub
        End If

' Reached by falling through or by the jump from a valid requisition serial. In the jump case,
' SerialNumOKFlag has already been cleared so the condition below can pass.
ProcessQty:
        ' The scan is read as a quantity only when name, account and stock number are all set and
        ' serial entry is not active. Mode codes, NA and AC scans are excluded.
        If Len(BarTx) > 0 AndAlso (Not SerialNumOKFlag And GlobalS.NameOKFlag And GlobalS.AccountOKFlag And GlobalS.StockNumOKFlag And Strings.Left(BarTx, 2) <> "NA" And Strings.Left(BarTx, 2) <> "AC" And Strings.Left(BarTx, 6) <> "REQSTK" And Strings.Left(BarTx, 9) <> "UPDATEINV" And Strings.Left(BarTx, 8) <> "PLACEODR" And Strings.Left(BarTx, 10) <> "CHKONORDER") Then

            TmpQtyStr = Mid(BarTx, 1, Len(BarTx))
            ' A non-numeric quantity is refused. At SkipNext all three OK flags are still true, so
            ' only ScanRefused is set and no new prompt is sent.
            If Not IsNumeric(TmpQtyStr) Then
                GlobalS.QtyOKFlag = False
                Flag = 0
                GoTo SkipNext
            End If
            ' CInt rounds fractions that IsNumeric accepts, so "3.7" becomes 4 and "2.5" becomes 2
            ' under banker's rounding.
            TmpQty = CInt(TmpQtyStr)
            QtyEnteredLbl.Text = TmpQtyStr
            GlobalS.QtyOKFlag = True

            ' The requisition path reads the cost, the stock level and the optional sell price,
            ' checks stock, adjusts inventory, logs the issue, and then prompts for the next stock
            ' number.
            If GlobalS.RequisitionFlag Then

                'Item Cost
                TmpItemPrice = PurchaseInfo.GetItemCost(TmpStockNum)


                'Get Item Quantity in stock
                TmpQtyInStock = InventoryInfo.GetQtyInStock(TmpStockNum, WarehouseCmb.Text)
                ' A retail sell price is logged only when IncludeRetailSellPrice is 1.
                ' RequisitionSellPriceLogging 0 uses the inventory sell price and 1 uses the last
                ' marked-up purchase price. Any other value leaves TmpSellPrice at 0.
                If IncludeRetailSellPrice = 1 Then
                    If RequisitionSellPriceLogging = 0 Then
                        TmpSellPrice = InventoryInfo.GetSellPrice(TmpStockNum)
                    End If
                    If RequisitionSellPriceLogging = 1 Then
                        TmpSellPrice = PurchaseInfo.GetLastMarkedUpSellPrice(TmpStockNum)
                    End If

                End If
                'Test if enough of item in stock
                If NegativeInvFlag = 0 AndAlso (TmpQty > TmpQtyInStock) Then
                    ' This runs when NegativeInvFlag is 0 and the quantity exceeds stock. With 5
                    ' in stock, a scan of 8 is refused with "Current Stock Qty = 5".
                    ' StockNumOKFlag stays true, so the next scan is again read as a quantity.
                    GlobalS.QtyOKFlag = False
                    Prompt1 = GlobalS.BarcoderPrompt.RequisitionPrompt
                    Prompt2 = "Insufficient Quantity in Stock "
                    Prompt3 = GlobalS.BarcoderPrompt.QtyPrompt
                    Prompt4 = "Current Stock Qty = " & Format(TmpQtyInStock, "###,###,###,##0")
                    _server.SendData("Voice~" & "BadQty")
                    _server.SendData(BuildPrompt())
                    _server.SendData("Voice~" & GlobalS.BarcoderPrompt.QtyPromptVoiceNum)
                    ' After the voice cue, "Qty~" is sent again to repeat the quantity request.
                    _server.SendData("Qty~")

                    Flag = 0
                    GoTo SkipNext
                End If
                ' TmpQty is replaced with the value AdjustInventoryQty returns. That returned
                ' value, not the scanned number, is the one logged below.
                TmpQty = InventoryInfo.AdjustInventoryQty(TmpStockNum, TmpQty, WarehouseCmb.Text)


                'Log Salesrep with Name and Account Num

                RequisitionInfo.LogTransaction(TmpStockNum, TmpAccntNum, TmpAccntName, TmpPartNum, TmpFullName, TmpQty, WarehouseCmb.Text, "", TmpItemPrice, TmpSellPrice)
                ' With the web shopping cart, the sales key is the order number shown in
                ' CustomerOrderNumLbl when CartBarcodeReqMode is 0, and otherwise the account
                ' number.
                If WebShoppingCartFlag = 1 Then

                    If CartBarcodeReqMode = 0 Then
                        TmpSalesAccntStr = CustomerOrderNumLbl.Text
                    Else

                        TmpSalesAccntStr = TmpAccntNum
                    End If
                    SalesRepInfo = SalesInfo.GetSalesInfo(TmpSalesAccntStr, "CustomerOrderNum_StockNum", TmpStockNum)

                    ' The issued quantity is posted only when a sales row matches the key and
                    ' stock number. Otherwise only the requisition log above records it.
                    If SalesRepInfo.Tables("Sales").Rows.Count > 0 Then
                        SalesInfo.LogQtyIssued(TmpSalesAccntStr, TmpStockNum, TmpQty)
                    End If
                End If
' Also reached from END in the update-inventory serial loop. In that case TmpStockNum is still the
' serialized item, and the stock label shows its current quantity.
UpdateInv:
                QtyInstkLbl.Text = Format(InventoryInfo.GetQtyInStock(TmpStockNum, WarehouseCmb.Text), "###,###,###,##0")

                Flag = 1

                Prompt1 = GlobalS.BarcoderPrompt.RequisitionPrompt
                Prompt2 = "Last # " & TmpStockNum

                Prompt3 = GlobalS.BarcoderPrompt.StockNumPrompt
                Prompt4 = " "
                ' "###,###,###,##0" groups thousands, so 12345 shows as "12,345" in the Stk Qty
                ' line.
                Prompt5 = "Stk Qty= " & QtyInstkLbl.Text & " Bin Loc " & TmpBinLocation

                _server.SendData(BuildPrompt())
                _server.SendData("Voice~" & GlobalS.BarcoderPrompt.StockNumPromptVoiceNum)
                BarTx = ""
                ' Only the stock number is cleared. Name and account stay set, so the next scan is
                ' read as another stock number for the same person and account.
                GlobalS.StockNumOKFlag = False
                GoTo SkipNext
            End If
            ' The update-inventory path logs the entered quantity against the previous stock,
            ' writes it as the quantity in stock, and then asks for the next stock number.
            If GlobalS.UpdateInvFlag Then
                InventoryAdjInfo.LogUpdateDifference(TmpStockNum, TmpPartNum, TmpFullName, TmpQty, Format(Now, GlobalS.ComputerDateFormat), GlobalS.BarcoderType, WarehouseCmb.Text)
                InventoryInfo.UpdateQtyInStock(TmpStockNum, TmpQty, "", WarehouseCmb.Text)
                QtyEnteredLbl.Text = TmpQtyStr
                QtyInstkLbl.Text = Format(InventoryInfo.GetQtyInStock(TmpStockNum, WarehouseCmb.Text), "###,###,###,##0")
                Flag = 1

                Prompt1 = GlobalS.BarcoderPrompt.UpdateInventoryPrompt
                Prompt2 = "Last # " & TmpStockNum

                Prompt3 = GlobalS.BarcoderPrompt.StockNumPrompt
                Prompt5 = "Stk Qty= " & QtyInstkLbl.Text & " Bin Loc " & TmpBinLocation

                _server.SendData(BuildPrompt())
                _server.SendData("Voice~" & GlobalS.BarcoderPrompt.StockNumPromptVoiceNum)
                BarTx = ""
                GlobalS.StockNumOKFlag = False
                GoTo SkipNext
            End If
            ' The place-on-order path adds a stockroom order for the scanned quantity and clears
            ' QtyOKFlag and StockNumOKFlag, so the next scan is another stock number.
            If GlobalS.PlaceOnOrderFlag Then

                StockRoomOrders.AddStockroomOrder(TmpStockNum, TmpPartNum, TmpFullName, "", TmpQty)
                GlobalS.QtyOKFlag = False

                Flag = 1
                GlobalS.StockNumOKFlag = False
                Prompt1 = GlobalS.BarcoderPrompt.PlaceOnOrderPrompt
                Prompt2 = "Last # " & TmpStockNum
                Prompt3 = GlobalS.BarcoderPrompt.StockNumPrompt
                _server.SendData(BuildPrompt)
                _server.SendData("Voice~" & GlobalS.BarcoderPrompt.StockNumPromptVoiceNum)
                BarTx = ""
                GoTo SkipNext
            End If
        End If

        'Stock or Part Number

        If Len(BarTx) > 0 AndAlso (GlobalS.NameOKFlag And GlobalS.AccountOKFlag And Not GlobalS.StockNumOKFlag And Strings.Left(BarTx, 2) <> "NA" And Strings.Left(BarTx, 2) <> "AC" And Strings.Left(BarTx, 6) <> "REQSTK" And Strings.Left(BarTx, 9) <> "UPDATEINV" And Strings.Left(BarTx, 8) <> "PLACEODR" And Strings.Left(BarTx, 10) <> "CHKONORDER") Then
            ' The scan is read as a stock number only when name and account are set and no stock
            ' number is held. UPDATEINV and CHKONORDER preset both flags, and PLACEODR presets the
            ' account, so in those modes fewer scans come first.
            TmpStockNum = Mid(BarTx, 1, Len(BarTx))
            BarItemInfo = InventoryInfo.GetStockNumInfo(TmpStockNum)
            ' An unknown stock number leaves StockNumOKFlag false, so SkipNext asks for the stock
            ' number again.
            If BarItemInfo.Tables("Inventory").Rows.Count = 0 Then
                Flag = 0
                GlobalS.StockNumOKFlag = False
            Else
                ' Database nulls are replaced with a single space, which keeps the prompt and
                ' label text non-empty.
                If Not GlobalS.CheckNull(BarItemInfo.Tables("Inventory").Rows(0).Item("PartDescription")) Then
                    TmpDescription = BarItemInfo.Tables("Inventory").Rows(0).Item("PartDescription")
                Else

                    TmpDescription = " "
                End If
                If Not GlobalS.CheckNull(BarItemInfo.Tables("Inventory").Rows(0).Item("ManfPartNum")) Then

                    TmpPartNum = BarItemInfo.Tables("Inventory").Rows(0).Item("ManfPartNum")
                    ' In multi-warehouse mode, the column names are built from the warehouse combo
                    ' text, so warehouse "East" reads "EastQtyInStock" and "EastBinLocation".
                    If MultiWarehouseFlag = 1 Then
                        TmpInvQty = Format(BarItemInfo.Tables("Inventory").Rows(0).Item(WarehouseCmb.Text & "QtyInStock"), "########0")
                        If Not GlobalS.CheckNull(BarItemInfo.Tables("Inventory").Rows(0).Item(WarehouseCmb.Text & "BinLocation")) Then
                            TmpBinLocation = BarItemInfo.Tables("Inventory").Rows(0).Item(WarehouseCmb.Text & "BinLocation")
                        Else

                            TmpBinLocation = " "
                        End If
                    Else

                        TmpInvQty = Format(BarItemInfo.Tables("Inventory").Rows(0).Item("QtyInStock"), "###,###,###,##0")
                        If Not GlobalS.CheckNull(BarItemInfo.Tables("Inventory").Rows(0).Item("BinLocation")) Then

                            TmpBinLocation = BarItemInfo.Tables("Inventory").Rows(0).Item("BinLocation")
                        Else

                            TmpBinLocation = " "
                        End If

                    End If

                Else

                    ' Without a manufacturer part number, the quantity shows blank and no bin
                    ' location is read here.
                    TmpPartNum = " "
                    TmpInvQty = " "
                End If

                ' From now on, scans go to the quantity section, or to the serial loop when serial
                ' entry is started below.
                GlobalS.StockNumOKFlag = True

                Call VicImage.FindImage(Picture1, TmpStockNum)
                StockNumLbl.Text = TmpStockNum
                ManfPartNumTxt.Text = TmpPartNum
                DescriptionLbl.Text = TmpDescription
                QtyInstkLbl.Text = TmpInvQty


                ' The path is plain concatenation, so SystemImageDir must end with a separator and
                ' PictureType must hold the extension with its dot: "Images\" & "A100" & ".jpg".
                ' Items without a picture, or whose picture does not decode, show SCRATCH1.
                FileExists = File.Exists(SystemImageDir & TmpStockNum & PictureType)
                If FileExists Then
                    TmpItemPath = SystemImageDir & TmpStockNum & PictureType
                Else
                    TmpItemPath = SystemImageDir & "SCRATCH1" & PictureType
                End If


                '****************************************************************
                ' Get picture of item from file and display
                '****************************************************************
                If Not GetImageFromFile(TmpItemPath) Then Call GetImageFromFile(SystemImageDir & "SCRATCH1" & PictureType)
                ' The reduced image is the one WriteImageToByteAry then turns into bytes.
                Call ReduceImage(1)

                Dim ImageToSend(0) As Byte
                ' The one-element array declared above is replaced by the returned array. Its
                ' Length is the byte count announced in the "Image~" message.
                ImageToSend = WriteImageToByteAry()
                _server.SendData("Image~" & ImageToSend.Length)

                ' The image goes out in a fixed order: the byte count, a quarter-second pause, the
                ' raw bytes, and another pause before any further messages.
                WaitTime((0.25))
                _server.SendImage(ImageToSend)
                WaitTime((0.25))

                '****************************************************************
                ' Check if item is on order and if so show it on the GUI screen
                '****************************************************************
                If GlobalS.CheckIfOrderedFlag Then
                    ' The on-order figures start at "0" and a single space, so an item with no
                    ' open purchase lines shows "Qty 0".
                    BarPurchaseInfo = PurchaseInfo.GetPurchaseInfo(TmpStockNum, "Stock #", "")
                    TmpQtyOnOrder = "0"
                    TmpOnOrderDate = " "
                    QtyRecv = 0
                    TotalQtyOnOrder = 0
                    ' Each open line adds its ordered quantity minus the sum of the three received
                    ' quantities. For example, Qty 10 with 3, 2 and 0 received leaves 5, and a
                    ' second open line leaving 4 gives a total of 9. The date shown is the ship
                    ' date of the last open line, or a space when it is null. Rows are indexed i-1
                    ' because the loop counts from 1.
                    For i = 1 To BarPurchaseInfo.Tables("Purchase").Rows.Count
                        If BarPurchaseInfo.Tables("Purchase").Rows(i - 1).Item("LineItemClosed") = False Then
                            QtyRecv = BarPurchaseInfo.Tables("Purchase").Rows(i - 1).Item("QtyRecv1") + BarPurchaseInfo.Tables("Purchase").Rows(i - 1).Item("QtyRecv2") + BarPurchaseInfo.Tables("Purchase").Rows(i - 1).Item("QtyRecv3")
                            TotalQtyOnOrder = TotalQtyOnOrder + (BarPurchaseInfo.Tables("Purchase").Rows(i - 1).Item("Qty") - QtyRecv)
                            If Not GlobalS.CheckNull(BarPurchaseInfo.Tables("Purchase").Rows(i - 1).Item("DateShip")) Then
                                TmpOnOrderDate = Format(BarPurchaseInfo.Tables("Purchase").Rows(i - 1).Item("DateShip"), GlobalS.ComputerDateFormat)
                            Else
                                TmpOnOrderDate = " "
                            End If
                        End If
                    Next
                    TmpQtyOnOrder = Format(TotalQtyOnOrder, "###,###,###,##0")
                    QtyOnOrderLbl1.Visible = True
                    QtyOnOrderLbl2.Text = TmpQtyOnOrder
                End If

                ' A one-second pause comes after the image and before the item prompt is sent.
                WaitTime(1)

                ' Each mode fills the prompts with its own heading. Prompt5 to Prompt7 show stock
                ' quantity and bin, part number, and description. Modes other than check-on-order
                ' hide the on-order labels.
                If GlobalS.RequisitionFlag Then
                    Prompt1 = GlobalS.BarcoderPrompt.RequisitionPrompt
                    Prompt2 = " "
                    Prompt3 = " "
                    Prompt4 = " "
                    Prompt5 = "Stk Qty= " & TmpInvQty & " Bin Loc " & TmpBinLocation
                    Prompt6 = TmpPartNum
                    Prompt7 = TmpDescription

                    QtyOnOrderLbl1.Visible = False
                    QtyOnOrderLbl2.Text = ""
                End If
                If GlobalS.UpdateInvFlag Then
                    Prompt1 = GlobalS.BarcoderPrompt.UpdateInventoryPrompt
                    Prompt2 = " "
                    Prompt3 = " "
                    Prompt4 = " "
                    Prompt5 = "Stk Qty= " & TmpInvQty & " Bin Loc " & TmpBinLocation
                    Prompt6 = TmpPartNum
                    Prompt7 = TmpDescription

                    QtyOnOrderLbl1.Visible = False
                    QtyOnOrderLbl2.Text = ""
                End If
                If GlobalS.CheckIfOrderedFlag Then
                    Prompt1 = GlobalS.BarcoderPrompt.CheckIfOnOrderPrompt
                    Prompt2 = "Last # " & TmpStockNum
                    Prompt3 = " "
                    Prompt4 = " "
                    Prompt5 = "Stk Qty= " & TmpInvQty & " Bin Loc " & TmpBinLocation
                    Prompt6 = TmpPartNum
                    Prompt7 = TmpDescription
                End If
                If GlobalS.PlaceOnOrderFlag Then
                    Prompt1 = GlobalS.BarcoderPrompt.PlaceOnOrderPrompt
                    Prompt2 = "Last # " & TmpStockNum
                    Prompt3 = " "
                    Prompt4 = " "
                    Prompt5 = "Stk Qty= " & TmpInvQty & " Bin Loc " & TmpBinLocation
                    Prompt6 = TmpPartNum
                    Prompt7 = TmpDescription
                    QtyOnOrderLbl1.Visible = False
                    QtyOnOrderLbl2.Text = ""

                End If
                ' Check-on-order asks for no quantity. It shows the outstanding quantity and date,
                ' then clears StockNumOKFlag so the next scan is another stock number.
                If GlobalS.CheckIfOrderedFlag Then

                    Prompt2 = "Last # " & TmpStockNum
                    Prompt3 = GlobalS.BarcoderPrompt.StockNumPrompt

                    Prompt4 = "Qty " & TmpQtyOnOrder & "  " & TmpOnOrderDate

                    _server.SendData("Voice~" & GlobalS.BarcoderPrompt.StockNumPromptVoiceNum)
                    GlobalS.StockNumOKFlag = False

                Else

                    ' Without serialized inventory, the next step is always a quantity request,
                    ' followed by "Qty~".
                    If GlobalS.SerializedInvFlag = 0 Then

                        Prompt2 = "Stock # " & TmpStockNum

                        Prompt3 = GlobalS.BarcoderPrompt.QtyPrompt

                        _server.SendData("Voice~" & GlobalS.BarcoderPrompt.QtyPromptVoiceNum)

                        _server.SendData("Qty~")
                    End If
                    ' With serialized inventory, the item's Serialized column decides the next
                    ' step. Serialized items start a fresh serial list, with the count reset to 0
                    ' and SerialNumOKFlag set, and other items ask for a quantity.
                    If GlobalS.SerializedInvFlag = 1 And (GlobalS.RequisitionFlag Or GlobalS.UpdateInvFlag Or GlobalS.PlaceOnOrderFlag) Then
                        If BarItemInfo.Tables("Inventory").Rows(0).Item("Serialized") = True Then

                            Prompt2 = " "

                            Prompt3 = "Enter Serial #"
                            _server.SendData("Voice~Serial")
                            SerialNumOKFlag = True
                            NumberOfSerialNumbersEntered = 0
                        Else
                            Prompt2 = "Stock # " & TmpStockNum

                            Prompt3 = GlobalS.BarcoderPrompt.QtyPrompt

                            _server.SendData("Voice~" & GlobalS.BarcoderPrompt.QtyPromptVoiceNum)

                            _server.SendData("Qty~")
                        End If
                    End If


                End If
                ' One BuildPrompt message carries whichever prompt lines the branches above set.
                _server.SendData(BuildPrompt)
                BarTx = ""
                Flag = 1

            End If


        End If

        'Name Section
        If Len(BarTx) > 0 AndAlso Strings.Left(BarTx, 2) = "NA" Then
            ' The text after "NA" is the employee key, so "NA1234" looks up "1234". Because
            ' earlier sections exclude NA scans, such a scan is never read as a stock number or
            ' quantity.
            TmpBarName = Mid(BarTx, 3, Len(BarTx))
            BarNameInfo = Employee.GetSingleNameInfo(TmpBarName)
            ' An unknown employee leaves NameOKFlag false, and SkipNext asks for the name again.
            If BarNameInfo.Tables("Employee").Rows.Count = 0 Then
                Flag = 0
                GlobalS.NameOKFlag = False
            Else
                If Not GlobalS.CheckNull(BarNameInfo.Tables("Employee").Rows(0).Item("Name")) Then
                    TmpFullName = BarNameInfo.Tables("Employee").Rows(0).Item("Name")
                Else
                    TmpFullName = " "
                End If
                ' Prompt8 keeps the employee name. The account section later rewrites it as the
                ' name plus the account number.
                GlobalS.NameOKFlag = True
                Prompt8 = TmpFullName
                Call VicImage.FindImage(Image1, TmpBarName)
                UserNameLbl.Text = TmpFullName


                If GlobalS.RequisitionFlag Then
                    Prompt1 = GlobalS.BarcoderPrompt.RequisitionPrompt
                    Prompt2 = " "
                    Prompt3 = " "
                    Prompt4 = " "
                    Prompt5 = " "
                    Prompt6 = " "
                    Prompt7 = " "
                    QtyOnOrderLbl1.Visible = False
                    QtyOnOrderLbl2.Text = ""
                End If
                If GlobalS.UpdateInvFlag Then
                    Prompt1 = GlobalS.BarcoderPrompt.UpdateInventoryPrompt
                    Prompt2 = " "
                    Prompt3 = " "
                    Prompt4 = " "
                    Prompt5 = " "
                    Prompt6 = " "
                    Prompt7 = " "
                    QtyOnOrderLbl1.Visible = False
                    QtyOnOrderLbl2.Text = ""
                End If
                If GlobalS.CheckIfOrderedFlag Then
                    Prompt1 = GlobalS.BarcoderPrompt.CheckIfOnOrderPrompt
                    Prompt2 = " "
                    Prompt3 = " "
                    Prompt4 = " "
                    Prompt5 = " "
                    Prompt6 = " "
                    Prompt7 = " "
                End If
                If GlobalS.PlaceOnOrderFlag Then
                    Prompt1 = GlobalS.BarcoderPrompt.PlaceOnOrderPrompt
                    Prompt2 = " "
                    Prompt3 = " "
                    Prompt4 = " "
                    Prompt5 = " "
                    Prompt6 = " "
                    Prompt7 = " "
                    QtyOnOrderLbl1.Visible = False
                    QtyOnOrderLbl2.Text = ""
                End If
                ' Place-on-order skips the account because PLACEODR presets AccountOKFlag, so it
                ' asks for a stock number next. Every other mode asks for the account.
                If GlobalS.PlaceOnOrderFlag Then

                    Prompt3 = GlobalS.BarcoderPrompt.StockNumPrompt

                    _server.SendData("Voice~" & GlobalS.BarcoderPrompt.StockNumPromptVoiceNum)
                Else

                    Prompt3 = GlobalS.BarcoderPrompt.AccountNumPrompt

                    _server.SendData("Voice~" & GlobalS.BarcoderPrompt.AccountNumPromptVoiceNum)
                End If
                _server.SendData(BuildPrompt)
                BarTx = ""
                Flag = 1
            End If
        End If

        '**********************************************************
        ' Check for Retail Account Code and process appropriately 
        ' When using web shopping cart then AC followed by
        '   1) Customer order number if Tools-configurations-system-CartItemRecvModeBarcode = 0 
        '   2) Actual customer account number 
        '      if Tools-configurations-system-CartItemRecvModeBarcode = 1
        '**********************************************************
        If Len(BarTx) > 0 AndAlso Strings.Left(BarTx, 2) = "AC" Then
            ' The text after "AC" is either an account number or, in the cart's order-number mode,
            ' a customer order number. For example, "AC55" yields "55".
            TmpAccntNum = Mid(BarTx, 3, Len(BarTx))

            If WebShoppingCartFlag = 1 Then
                ' In order-number mode, the scanned value is shown as the order number. It is then
                ' looked up in Sales so that the account number posted with later issues is the
                ' order's account.
                If CartBarcodeReqMode = 0 Then 'Use order number

                    CustomerOrderNumLbl1.Visible = True
                    CustomerOrderNumLbl.Visible = True
                    CustomerOrderNumLbl.Text = TmpAccntNum

                    'Get AccntNum for order number just scanned so reports will post correctly   
                    SalesRepInfo = SalesInfo.GetSalesInfo(TmpAccntNum, "CustomerOrderNum", "")

                    ' When no sales row matches the order number, the scanned value is tried
                    ' directly as an account number.
                    If SalesRepInfo.Tables("Sales").Rows.Count = 0 Then
                        BarAccountInfo = AccountInfo.GetSingleAccountInfo(TmpAccntNum)
                        If BarAccountInfo.Tables("ReqAccount").Rows.Count = 0 Then

                            ' Jumping with AccountOKFlag false makes SkipNext ask for the account
                            ' again. No prompt from this section is sent.
                            Flag = 0
                            GlobalS.AccountOKFlag = False
                            GoTo SkipNext
                        Else
                            If Not GlobalS.CheckNull(BarAccountInfo.Tables("ReqAccount").Rows(0).Item("AccountName")) Then
                                TmpAccntName = BarAccountInfo.Tables("ReqAccount").Rows(0).Item("AccountName")
                            Else
                                TmpAccntName = " "
                            End If

                            GlobalS.AccountOKFlag = True
                            AccountNameLbl.Text = TmpAccntName
                        End If
                    Else
                        If Not GlobalS.CheckNull(SalesRepInfo.Tables("Sales").Rows(0).Item("AccountNumber")) Then
                            ' The account number is taken from the first matching sales row. A
                            ' null becomes an empty string, which must still match a ReqAccount
                            ' row or the scan is refused.
                            TmpAccntNum = SalesRepInfo.Tables("Sales").Rows(0).Item("AccountNumber")
                        Else

                            TmpAccntNum = ""
                        End If

                        BarAccountInfo = AccountInfo.GetSingleAccountInfo(TmpAccntNum)
                        If BarAccountInfo.Tables("ReqAccount").Rows.Count = 0 Then

                            Flag = 0
                            GlobalS.AccountOKFlag = False
                            GoTo SkipNext
                        End If
                        If Not GlobalS.CheckNull(BarAccountInfo.Tables("ReqAccount").Rows(0).Item("AccountName")) Then
                            TmpAccntName = BarAccountInfo.Tables("ReqAccount").Rows(0).Item("AccountName")
                        Else
                            TmpAccntName = " "
                        End If

                        GlobalS.AccountOKFlag = True
                        AccountNameLbl.Text = TmpAccntName
                    End If
                Else
                    ' Outside order-number mode, the scanned value is the account number itself.
                    BarAccountInfo = AccountInfo.GetSingleAccountInfo(TmpAccntNum)
                    If BarAccountInfo.Tables("ReqAccount").Rows.Count = 0 Then

                        Flag = 0
                        GlobalS.AccountOKFlag = False
                        GoTo SkipNext
                    Else
                        If Not GlobalS.CheckNull(BarAccountInfo.Tables("ReqAccount").Rows(0).Item("AccountName")) Then
                            TmpAccntName = BarAccountInfo.Tables("ReqAccount").Rows(0).Item("AccountName")
                        Else
                            TmpAccntName = " "
                        End If

                        GlobalS.AccountOKFlag = True
                        AccountNameLbl.Text = TmpAccntName
                    End If
                End If

            Else

                ' Without the web cart, the scanned value is used directly as the account number.
                BarAccountInfo = AccountInfo.GetSingleAccountInfo(TmpAccntNum)
                If BarAccountInfo.Tables("ReqAccount").Rows.Count = 0 Then

                    Flag = 0
                    GlobalS.AccountOKFlag = False
                    GoTo SkipNext
                Else
                    If Not GlobalS.CheckNull(BarAccountInfo.Tables("ReqAccount").Rows(0).Item("AccountName")) Then
                        TmpAccntName = BarAccountInfo.Tables("ReqAccount").Rows(0).Item("AccountName")
                    Else
                        TmpAccntName = " "
                    End If

                    GlobalS.AccountOKFlag = True
                    AccountNameLbl.Text = TmpAccntName

                End If
            End If

            ' Every path that reaches this point has already found the account, so the flag is
            ' simply set again before the prompt is built.
            GlobalS.AccountOKFlag = True

            ' Combines the user name label and the account number, so a name label "X" with
            ' account 55 gives "X : 55".
            Prompt8 = UserNameLbl.Text & " : " & TmpAccntNum

            AccountNameLbl.Text = TmpAccntName

            If GlobalS.RequisitionFlag Then
                Prompt1 = GlobalS.BarcoderPrompt.RequisitionPrompt
                Prompt2 = " "
                Prompt3 = " "
                Prompt4 = " "
                Prompt5 = " "
                Prompt6 = " "
                Prompt7 = " "
                QtyOnOrderLbl1.Visible = False
                QtyOnOrderLbl2.Text = ""
            End If
            If GlobalS.UpdateInvFlag Then
                Prompt1 = GlobalS.BarcoderPrompt.UpdateInventoryPrompt
                Prompt2 = " "
                Prompt3 = " "
                Prompt4 = " "
                Prompt5 = " "
                Prompt6 = " "
                Prompt7 = " "
                QtyOnOrderLbl1.Visible = False
                QtyOnOrderLbl2.Text = ""
            End If
            If GlobalS.CheckIfOrderedFlag Then
                Prompt1 = GlobalS.BarcoderPrompt.CheckIfOnOrderPrompt
                Prompt2 = " "
                Prompt3 = " "
                Prompt4 = " "
                Prompt5 = " "
                Prompt6 = " "
                Prompt7 = " "
            End If
            If GlobalS.PlaceOnOrderFlag Then
                Prompt1 = GlobalS.BarcoderPrompt.PlaceOnOrderPrompt
                Prompt2 = " "
                Prompt3 = " "
                Prompt4 = " "
                Prompt5 = " "
                Prompt6 = " "
                Prompt7 = " "
                QtyOnOrderLbl1.Visible = False
                QtyOnOrderLbl2.Text = ""
            End If

            ' After an account, every mode asks for a stock number next.
            Prompt3 = GlobalS.BarcoderPrompt.StockNumPrompt

            _server.SendData("Voice~" & GlobalS.BarcoderPrompt.StockNumPromptVoiceNum)
            _server.SendData(BuildPrompt)
            BarTx = ""
            Flag = 1

        End If
        'REQSTK
        If Len(BarTx) > 0 AndAlso Strings.Left(BarTx, 6) = "REQSTK" Then
            ' A requisition needs a name and an account, so all four OK flags are cleared and the
            ' name is prompted for first. The labels and both pictures are blanked for the new
            ' transaction.
            GlobalS.RequisitionFlag = True
            GlobalS.UpdateInvFlag = False
            GlobalS.PlaceOnOrderFlag = False
            GlobalS.CheckIfOrderedFlag = False
            Prompt1 = GlobalS.BarcoderPrompt.RequisitionPrompt
            Prompt2 = " "

            Prompt3 = GlobalS.BarcoderPrompt.NamePrompt
            Prompt4 = " "

            Prompt5 = " "
            Prompt6 = " "
            Prompt7 = " "
            Prompt8 = " "
            _server.SendData("Voice~" & GlobalS.BarcoderPrompt.RequisitionPromptVoiceNum)
            _server.SendData(BuildPrompt)
            _server.SendData("Voice~" & GlobalS.BarcoderPrompt.NamePromptVoiceNum)
            ActionLbl.Text = GlobalS.BarcoderPrompt.RequisitionPrompt

            QtyEnteredLbl.Text = ""
            ManfPartNumTxt.Text = ""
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
            Flag = 1
        End If
        'UPDATEINV
        If Len(BarTx) > 0 AndAlso Strings.Left(BarTx, 9) = "UPDATEINV" Then
            ' Update-inventory presets name and account, so the next scan is read as a stock
            ' number.
            GlobalS.RequisitionFlag = False
            GlobalS.UpdateInvFlag = True
            GlobalS.PlaceOnOrderFlag = False
            GlobalS.CheckIfOrderedFlag = False
            Prompt1 = GlobalS.BarcoderPrompt.UpdateInventoryPrompt
            Prompt2 = " "
            Prompt3 = GlobalS.BarcoderPrompt.StockNumPrompt
            Prompt4 = " "
            Prompt5 = " "
            Prompt6 = " "
            Prompt7 = " "
            Prompt8 = " "
            _server.SendData("Voice~" & GlobalS.BarcoderPrompt.UpdateInventoryPromptVoiceNum)
            _server.SendData(BuildPrompt)
            _server.SendData("Voice~" & GlobalS.BarcoderPrompt.StockNumPromptVoiceNum)
            ActionLbl.Text = GlobalS.BarcoderPrompt.UpdateInventoryPrompt

            QtyEnteredLbl.Text = ""
            ManfPartNumTxt.Text = ""
            StockNumLbl.Text = ""
            DescriptionLbl.Text = ""
            UserNameLbl.Text = ""
            AccountNameLbl.Text = ""
            QtyInstkLbl.Text = ""
            QtyEnteredLbl.Text = ""
            Image1.Visible = False
            Picture1.Visible = False
            BarTx = ""
            GlobalS.NameOKFlag = True
            GlobalS.AccountOKFlag = True
            GlobalS.StockNumOKFlag = False
            GlobalS.QtyOKFlag = False
            Flag = 1
        End If
        'CHKONORDER
        If Len(BarTx) > 0 AndAlso Strings.Left(BarTx, 10) = "CHKONORDER" Then
            ' Check-on-order also presets name and account, and its stock section never asks for a
            ' quantity.
            GlobalS.RequisitionFlag = False
            GlobalS.UpdateInvFlag = False
            GlobalS.PlaceOnOrderFlag = False
            GlobalS.CheckIfOrderedFlag = True

            Prompt1 = GlobalS.BarcoderPrompt.CheckIfOnOrderPrompt
            Prompt2 = " "
            Prompt3 = GlobalS.BarcoderPrompt.StockNumPrompt
            Prompt4 = " "

            Prompt5 = " "
            Prompt6 = " "
            Prompt7 = " "
            Prompt8 = " "
            _server.SendData("Voice~" & GlobalS.BarcoderPrompt.CheckIfOnOrderPromptVoiceNum)
            _server.SendData(BuildPrompt)
            _server.SendData("Voice~" & GlobalS.BarcoderPrompt.StockNumPromptVoiceNum)
            ActionLbl.Text = GlobalS.BarcoderPrompt.CheckIfOnOrderPrompt

            QtyEnteredLbl.Text = ""
            ManfPartNumTxt.Text = ""
            StockNumLbl.Text = ""
            DescriptionLbl.Text = ""
            UserNameLbl.Text = ""
            AccountNameLbl.Text = ""
            QtyInstkLbl.Text = ""
            QtyEnteredLbl.Text = ""
            Image1.Visible = False
            Picture1.Visible = False
            GlobalS.NameOKFlag = True
            GlobalS.AccountOKFlag = True
            GlobalS.StockNumOKFlag = False
            GlobalS.QtyOKFlag = False
            Flag = 1
        End If
        'PLACEODR
        If Len(BarTx) > 0 AndAlso Strings.Left(BarTx, 8) = "PLACEODR" Then
            ' Place-on-order needs only a name before stock numbers, so AccountOKFlag is preset
            ' true and NameOKFlag is cleared.
            GlobalS.RequisitionFlag = False
            GlobalS.UpdateInvFlag = False
            GlobalS.PlaceOnOrderFlag = True
            GlobalS.CheckIfOrderedFlag = False
            Prompt1 = GlobalS.BarcoderPrompt.PlaceOnOrderPrompt
            Prompt2 = " "
            Prompt3 = GlobalS.BarcoderPrompt.NamePrompt
            Prompt4 = " "

            Prompt5 = " "
            Prompt6 = " "
            Prompt7 = " "
            Prompt8 = " "
            _server.SendData("Voice~" & GlobalS.BarcoderPrompt.PlaceOnOrderPromptVoiceNum)
            _server.SendData(BuildPrompt)
            _server.SendData("Voice~" & GlobalS.BarcoderPrompt.NamePromptVoiceNum)
            ActionLbl.Text = GlobalS.BarcoderPrompt.PlaceOnOrderPrompt

            QtyEnteredLbl.Text = ""
            ManfPartNumTxt.Text = ""
            StockNumLbl.Text = ""
            DescriptionLbl.Text = ""
            UserNameLbl.Text = ""
            AccountNameLbl.Text = ""
            QtyInstkLbl.Text = ""
            QtyEnteredLbl.Text = ""
            Image1.Visible = False
            Picture1.Visible = False
            BarTx = ""
            GlobalS.NameOKFlag = False
            GlobalS.AccountOKFlag = True
            GlobalS.StockNumOKFlag = False
            GlobalS.QtyOKFlag = False
            Flag = 1
        End If
' Reached by falling through or by GoTo. A refused scan sets ScanRefused and re-prompts for the
' first missing piece, in the order name, account, stock number. When all three are set, as after
' a non-numeric quantity, nothing further is sent.
SkipNext:
        If Flag = 0 Then
            ScanRefused = True
            'User could not be found try again
            If GlobalS.NameOKFlag = False Then
                ' Each mode keeps its heading and blanks the other lines before the name prompt
                ' replaces Prompt3.
                If GlobalS.RequisitionFlag Then
                    Prompt1 = GlobalS.BarcoderPrompt.RequisitionPrompt
                    Prompt2 = " "
                    Prompt3 = " "
                    Prompt4 = " "
                    Prompt5 = " "
                    Prompt6 = " "
                    Prompt7 = " "
                    QtyOnOrderLbl1.Visible = False
                    QtyOnOrderLbl2.Text = ""
                End If
                If GlobalS.UpdateInvFlag Then
                    Prompt1 = GlobalS.BarcoderPrompt.UpdateInventoryPrompt
                    Prompt2 = " "
                    Prompt3 = " "
                    Prompt4 = " "
                    Prompt5 = " "
                    Prompt6 = " "
                    Prompt7 = " "
                    QtyOnOrderLbl1.Visible = False
                    QtyOnOrderLbl2.Text = ""
                End If
                If GlobalS.CheckIfOrderedFlag Then
                    Prompt1 = GlobalS.BarcoderPrompt.CheckIfOnOrderPrompt
                    Prompt2 = " "
                    Prompt3 = " "
                    Prompt4 = " "
                    Prompt5 = " "
                    Prompt6 = " "
                    Prompt7 = " "
                End If
                If GlobalS.PlaceOnOrderFlag Then
                    Prompt1 = GlobalS.BarcoderPrompt.PlaceOnOrderPrompt
                    Prompt2 = " "
                    Prompt3 = " "
                    Prompt4 = " "
                    Prompt5 = " "
                    Prompt6 = " "
                    Prompt7 = " "
                    QtyOnOrderLbl1.Visible = False
                    QtyOnOrderLbl2.Text = ""
                End If
                ' Prompt3 is assigned after the mode blocks, so the name request replaces the
                ' blank they set.
                Prompt3 = GlobalS.BarcoderPrompt.NamePrompt
                _server.SendData("Voice~" & GlobalS.BarcoderPrompt.NamePromptVoiceNum)
                _server.SendData(BuildPrompt)
                BarTx = ""
                ' Exit Sub stops the account and stock checks below from overwriting the name
                ' prompt.
                Exit Sub
            End If


            'Account number could not be found reave blank to allow person to enter any account
            If GlobalS.AccountOKFlag = False Then
                ' This runs only when the name is set but the account is not. The account lookup
                ' sections jump here after clearing AccountOKFlag.
                If GlobalS.RequisitionFlag Then
                    Prompt1 = GlobalS.BarcoderPrompt.RequisitionPrompt
                    Prompt2 = " "
                    Prompt3 = " "
                    Prompt4 = " "
                    Prompt5 = " "
                    Prompt6 = " "
                    Prompt7 = " "
                    QtyOnOrderLbl1.Visible = False
                    QtyOnOrderLbl2.Text = ""
                End If
                If GlobalS.UpdateInvFlag Then
                    Prompt1 = GlobalS.BarcoderPrompt.UpdateInventoryPrompt
                    Prompt2 = " "
                    Prompt3 = " "
                    Prompt4 = " "
                    Prompt5 = " "
                    Prompt6 = " "
                    Prompt7 = " "
                    QtyOnOrderLbl1.Visible = False
                    QtyOnOrderLbl2.Text = ""
                End If
                If GlobalS.CheckIfOrderedFlag Then
                    Prompt1 = GlobalS.BarcoderPrompt.CheckIfOnOrderPrompt
                    Prompt2 = " "

                    Prompt3 = " "

                    Prompt4 = " "
                    Prompt5 = " "
                    Prompt6 = " "
                    Prompt7 = " "
                End If
                If GlobalS.PlaceOnOrderFlag Then
                    Prompt1 = GlobalS.BarcoderPrompt.PlaceOnOrderPrompt
                    Prompt2 = " "

                    Prompt3 = " "

                    Prompt4 = " "
                    Prompt5 = " "
                    Prompt6 = " "
                    Prompt7 = " "
                    QtyOnOrderLbl1.Visible = False
                    QtyOnOrderLbl2.Text = ""
                End If
                ' The account request replaces the blank Prompt3, and the matching voice cue is
                ' sent before the prompt.
                Prompt3 = GlobalS.BarcoderPrompt.AccountNumPrompt
                _server.SendData("Voice~" & GlobalS.BarcoderPrompt.AccountNumPromptVoiceNum)
                _server.SendData(BuildPrompt)
                BarTx = ""
                Exit Sub
            End If
            ' This is reached for an unknown stock number. Prompt5 to Prompt7 are left as they
            ' were, since only the first four lines are reset here.
            If GlobalS.StockNumOKFlag = False Then
                If GlobalS.RequisitionFlag Then
                    Prompt1 = GlobalS.BarcoderPrompt.RequisitionPrompt
                    Prompt2 = " "

                    Prompt3 = " "

                    Prompt4 = " "
                    QtyOnOrderLbl1.Visible = False
                    QtyOnOrderLbl2.Text = ""

                End If
                If GlobalS.UpdateInvFlag Then
                    Prompt1 = GlobalS.BarcoderPrompt.UpdateInventoryPrompt
                    Prompt2 = " "

                    Prompt3 = " "

                    Prompt4 = " "
                    QtyOnOrderLbl1.Visible = False
                    QtyOnOrderLbl2.Text = ""
                End If
                If GlobalS.CheckIfOrderedFlag Then
                    Prompt1 = GlobalS.BarcoderPrompt.CheckIfOnOrderPrompt
                    Prompt2 = " "

                    Prompt3 = " "

                    Prompt4 = " "
                End If
                If GlobalS.PlaceOnOrderFlag Then

                    Prompt1 = GlobalS.BarcoderPrompt.PlaceOnOrderPrompt
                    Prompt2 = " "

                    Prompt3 = " "

                    Prompt4 = " "
                    QtyOnOrderLbl1.Visible = False
                    QtyOnOrderLbl2.Text = ""
                End If
                ' The stock number request replaces the blank Prompt3. StockNumOKFlag stays false,
                ' so the next plain scan is again read as a stock number.
                Prompt3 = GlobalS.BarcoderPrompt.StockNumPrompt
                _server.SendData("Voice~" & GlobalS.BarcoderPrompt.StockNumPromptVoiceNum)
                _server.SendData(BuildPrompt)
                BarTx = ""
                Exit Sub
            End If
        End If
    End Sub
End Class
