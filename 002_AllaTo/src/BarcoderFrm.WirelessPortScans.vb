' Runs a scan-by-scan dialogue with a serial barcode terminal on SerialPort2. Each DataReceived
' event reads one scan and sorts it by prefix and by form-level flags. It then updates
' requisition, inventory, order or serial-number records and writes the next prompt back to the
' terminal. The mode flags (RequisitionFlag, UpdateInvFlag, PlaceOnOrderFlag, CheckIfOrderedFlag)
' and the progress flags (NameOKFlag, AccountOKFlag, StockNumOKFlag, SerialNumOKFlag) persist
' between events, so a transaction advances through mode, name, account, stock number, then
' quantity or serial numbers. The Tmp… fields carry looked-up values forward to the scan that
' completes the transaction.
Partial Friend Class BarcoderFrm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Handles one scan per event, with the blocks running top to bottom. A block that succeeds
    ''' clears BarcoderRec, so the later blocks, all guarded by Len(BarcoderRec) &gt; 0, ignore that
    ''' scan. A failed lookup sets BarcoderOn = 0 and jumps to LabelDone9, which reprompts for the
    ''' first step still missing. DataReceived is raised on a secondary thread, so form controls are
    ''' changed only through the Set… helpers and the image-finding calls. Every reply is a header
    ''' string plus a body string, terminated by Chr(4).
    ''' </summary>
    Private Sub SerialPort2_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort2.DataReceived
        ' Accumulates the raw scan; after cleanup it holds the prefixed value, and emptying it is
        ' how a block marks the scan as consumed.
        Dim BarcoderRec As String = ""
        ' Body half of each reply, holding the prompt line and its voice number;
        ' TmpOrderPromptFile holds the header written in front of it.
        Dim SerialOutString2 As String = ""
        Dim TmpStr As String = ""
        Dim TmpManfPartNum As String = ""
        Dim NumLen As Integer
        ' 0 marks a failed lookup or validation for LabelDone9 to answer; 1 means a reply has
        ' already been written for this scan.
        Dim BarcoderOn As Integer
        Dim tempint As Integer
        Dim idx As Integer
        Dim TmpDataSet As System.Data.DataSet
        Dim TmpDataSet1 As System.Data.DataSet
        Dim TmpDataSet2 As System.Data.DataSet
        Dim TmpDataSet3 As System.Data.DataSet
        Dim TmpDataSet4 As System.Data.DataSet
        Dim TmpDataSet5 As System.Data.DataSet
        Dim TmpDataSet6 As System.Data.DataSet
        ' Fresh helper objects are created on every event, so nothing is kept in them between
        ' scans; the values that must survive live in the form-level Tmp… fields.
        Dim LoadPurchaseInfo As New VIC.PurchaseInfo
        Dim BarcoderVoice As New VIC.BarcoderVoice
        Dim ReqAccount As New VIC.AccountInfo
        Dim RequisitionInfo As New VIC.RequisitionInfo
        Dim InventoryInfo As New VIC.InventoryInfo
        Dim InventoryAdjustment As New VIC.InventoryAdjustmentInfo
        Dim SalesInfo As New VIC.SalesInfo
        Dim SN As New VIC.SerialNumberInfo
        Dim StockRoomOrders As New VIC.StockRoomOrders
        ' Header half of each reply; where several mode flags are tested one after another, the
        ' last matching assignment wins.
        Dim TmpOrderPromptFile As String = ""
        Dim TmpOrderedStr As String = ""
        Dim TmpReceivedStr As Integer
        Dim TmpDateShip As String = ""
        ' Despite its name, this accumulates the outstanding on-order quantity in the
        ' check-if-ordered path.
        Dim Zero As Integer
        Dim LineItemIndex As Integer
        Dim TmpBuffer As String = ""
        Dim PartCost As Single
        Dim TmpQtyInStk As Integer
        ' Keeps its default of 0 unless IncludeRetailSellPrice is 1 and
        ' RequisitionSellPriceLogging is 0 or 1.
        Dim TmpSellPrice As Single

        ' Waits a quarter second so more of the scan can reach the input buffer before it is
        ' drained.
        WaitTime(0.25)
        idx = 0
        ' Appends whatever is buffered until BytesToRead reaches zero; each ReadExisting returns
        ' all bytes available at that moment.
        Do
            If SerialPort2.BytesToRead > 0 Then
                BarcoderRec = BarcoderRec & SerialPort2.ReadExisting
            End If
        Loop While SerialPort2.BytesToRead <> 0 AndAlso idx <> 1
        ' A scan that is empty or only whitespace is ignored, and no reply is written.
        If Len(Trim(BarcoderRec)) = 0 Then Exit Sub

        TmpBuffer = ""
        ' Removes carriage returns (13) and line feeds (10) anywhere in the scan, so "0NA12"
        ' followed by CR LF becomes "0NA12" before any prefix test.
        For NumLen = 1 To Len(BarcoderRec)
            If Not (Asc(Mid(BarcoderRec, NumLen, 1)) = 13 Or Asc(Mid(BarcoderRec, NumLen, 1)) = 10) Then
                TmpBuffer = TmpBuffer & Mid(BarcoderRec, NumLen, 1)
            End If
        Next NumLen
        BarcoderRec = TmpBuffer

        ' A single remaining character is dropped without a reply, because every usable scan is a
        ' prefix character plus at least one data character.
        If Len(BarcoderRec) = 1 Or Len(BarcoderRec) = 0 Then
            BarcoderRec = ""
            Exit Sub
        End If

        ' Normalizes a "0*" prefix to "0", so "0*1234" becomes "01234" and the later Mid(…, 2)
        ' extraction yields "1234".
        If Microsoft.VisualBasic.Left(BarcoderRec, 2) = "0*" Then BarcoderRec = "0" & Mid(BarcoderRec, 3, Len(BarcoderRec))

        ' A scan whose last character is code 15 or 22 resets the terminal session. That trailing
        ' character sets WirlessBarcoderFlag (15 gives 0, 22 gives 1). Across this handler, the
        ' flag only switches the header token between @C5 and @C0; the body strings are identical
        ' for both values.
        If Len(BarcoderRec) > 0 And (Microsoft.VisualBasic.Right(BarcoderRec, 1) = Chr(15) Or Microsoft.VisualBasic.Right(BarcoderRec, 1) = Chr(22)) Then

            If Microsoft.VisualBasic.Right(BarcoderRec, 1) = Chr(15) Then
                WirlessBarcoderFlag = 0
            End If
            If Microsoft.VisualBasic.Right(BarcoderRec, 1) = Chr(22) Then
                WirlessBarcoderFlag = 1
            End If

            If WirlessBarcoderFlag = 0 Then
                TmpOrderPromptFile = "0@B1@C5@1,1,0," & BarcoderPrompt.RequisitionPrompt
                SerialOutString2 = "@C2@V" & AddZero(BarcoderPrompt.NamePromptVoiceNum) & "@3,1,1," & BarcoderPrompt.NamePrompt
            End If
            If WirlessBarcoderFlag = 1 Then
                TmpOrderPromptFile = "0@B1@C0@1,1,0," & BarcoderPrompt.RequisitionPrompt
                SerialOutString2 = "@C2@V" & AddZero(BarcoderPrompt.NamePromptVoiceNum) & "@3,1,1," & BarcoderPrompt.NamePrompt
            End If
            SerialPort2.Write(TmpOrderPromptFile & SerialOutString2 & Chr(4))
            BarcoderRec = ""
            BarcoderOn = 1
            ' Forces requisition mode and clears the other three mode flags, so the mode-based
            ' header choices later pick exactly one prompt.
            RequisitionFlag = True
            UpdateInvFlag = False
            PlaceOnOrderFlag = False
            CheckIfOrderedFlag = False

            SerialNumOKFlag = False
            SetActionLblText("Requisition Stock")
            SetQtyEnteredLblText("")
            SetManfPartNumTxtText("")
            SetStockNumLblText("")
            SetDescriptionLblText("")
            SetUserNameLblText("")
            SetAccountNameLblText("")
            SetQtyInstkLblText("")
            SetQtyEnteredLblText("")
            SetQtyOnOrderLbl1Visible(False)
            SetQtyOnOrderLbl2Text("")
            SetImage1Visible(False)
            SetPicture1Visible(False)
            ' With SupressBarcodePromptsFlag nonzero, NameOKFlag and AccountOKFlag keep their
            ' values, so an earlier name and account still count toward the next transaction.
            If SupressBarcodePromptsFlag = 0 Then
                NameOKFlag = False
                AccountOKFlag = False
            End If
            StockNumOKFlag = False
            QtyOKFlag = False
            ' Returns at once so the reset scan is not also handed to the blocks below.
            Exit Sub
        End If

        ' Requisition of a serialized item. Once the stock-number scan has set SerialNumOKFlag,
        ' the next non-command scan is taken as a serial number. Scans starting with 0NA, 0AC or
        ' one of the four mode codes are excluded so they still reach their own blocks.
        If Len(BarcoderRec) > 0 And SerialNumOKFlag = True And RequisitionFlag = True And Not Microsoft.VisualBasic.Left(BarcoderRec, 3) = "0NA" And Not Microsoft.VisualBasic.Left(BarcoderRec, 3) = "0AC" And Not Microsoft.VisualBasic.Left(BarcoderRec, 7) = "0REQSTK" And Not Microsoft.VisualBasic.Left(BarcoderRec, 10) = "0UPDATEINV" And Not Microsoft.VisualBasic.Left(BarcoderRec, 9) = "0PLACEODR" And Not Microsoft.VisualBasic.Left(BarcoderRec, 11) = "0CHKONORDER" Then
            TmpStr = Mid(BarcoderRec, 2, Len(Trim(BarcoderRec)))

            ' A valid serial for TmpStockNum is marked issued. The scan is rewritten as "01" and
            ' control jumps to LabelDone, where the quantity block books a requisition of 1,
            ' because Mid("01", 2) is "1".
            If SN.CheckForValidSerialNumber(TmpStockNum, TmpStr) Then
                SN.MarkAsIssued(TmpStockNum, TmpStr)
                ' Cleared so the rewritten "01" passes the quantity block's SerialNumOKFlag =
                ' False condition.
                SerialNumOKFlag = False
                BarcoderRec = "01"
                GoTo LabelDone
            Else
                ' An invalid serial gets the current mode header and the serial prompt again.
                ' SerialNumOKFlag stays True, so the next scan is also read as a serial, and
                ' clearing BarcoderRec keeps every later block from acting on this one.
                If RequisitionFlag Then
                    If WirlessBarcoderFlag = 0 Then
                        TmpOrderPromptFile = "0@B1@C5@1,1,0," & BarcoderPrompt.RequisitionPrompt
                    End If
                    If WirlessBarcoderFlag = 1 Then
                        TmpOrderPromptFile = "0@B1@C0@1,1,0," & BarcoderPrompt.RequisitionPrompt
                    End If
                    SetQtyOnOrderLbl1Visible(False)
                    SetQtyOnOrderLbl2Text("")
                End If
                If UpdateInvFlag Then
                    If WirlessBarcoderFlag = 0 Then
                        TmpOrderPromptFile = "0@B1@C5@1,1,0," & BarcoderPrompt.UpdateInventoryPrompt
                    End If
                    If WirlessBarcoderFlag = 1 Then
                        TmpOrderPromptFile = "0@B1@C0@1,1,0," & BarcoderPrompt.UpdateInventoryPrompt
                    End If
                    SetQtyOnOrderLbl1Visible(False)
                    SetQtyOnOrderLbl2Text("")
                End If
                If WirlessBarcoderFlag = 0 Then
                    SerialOutString2 = "@C2@V" & AddZero(31) & "@3,1,1,Enter Serial #"
                End If
                If WirlessBarcoderFlag = 1 Then
                    SerialOutString2 = "@C2@V" & AddZero(31) & "@3,1,1,Enter Serial #"
                End If
                ' After this write BarcoderOn is 1, so LabelDone9 adds no second reply.
                SerialPort2.Write(TmpOrderPromptFile & SerialOutString2 & Chr(4))
                BarcoderRec = ""
                BarcoderOn = 1
            End If
        End If

        ' Update-inventory count of a serialized item. Each accepted scan adds one serial to
        ' TotalNumOfSerialNums and rewrites the stock quantity, and scanning "END" finishes the
        ' count.
        If Len(BarcoderRec) > 0 And SerialNumOKFlag = True And UpdateInvFlag = True And Not Microsoft.VisualBasic.Left(BarcoderRec, 3) = "0NA" And Not Microsoft.VisualBasic.Left(BarcoderRec, 3) = "0AC" And Not Microsoft.VisualBasic.Left(BarcoderRec, 7) = "0REQSTK" And Not Microsoft.VisualBasic.Left(BarcoderRec, 10) = "0UPDATEINV" And Not Microsoft.VisualBasic.Left(BarcoderRec, 9) = "0PLACEODR" And Not Microsoft.VisualBasic.Left(BarcoderRec, 11) = "0CHKONORDER" Then
            TmpStr = Mid(BarcoderRec, 2, Len(Trim(BarcoderRec)))
            ' "END" (any case) ends serial entry and jumps to LabelDone4, which refreshes the
            ' on-hand label, clears StockNumOKFlag and prompts for the next stock number, showing
            ' the last one.
            If UCase(TmpStr) = "END" Then
                SerialNumOKFlag = False
                GoTo LabelDone4
            End If
            ' The counter is raised before the checks and lowered again on a duplicate or invalid
            ' serial, so on exit it equals the number of stored serials.
            NumberOfSerialNumbersEntered = NumberOfSerialNumbersEntered + 1
            If NumberOfSerialNumbersEntered > 1 Then
                ' Compares against stored slots 1 to count-1. For example, with two serials
                ' stored, a third scan raises the count to 3 and checks slots 1 and 2; on a match
                ' the count returns to 2 and "Already Entered" is shown.
                For tempint = 1 To NumberOfSerialNumbersEntered - 1
                    If TotalNumOfSerialNums(tempint) = TmpStr Then
                        If NumberOfSerialNumbersEntered > 0 Then
                            NumberOfSerialNumbersEntered = NumberOfSerialNumbersEntered - 1
                        End If
                        If WirlessBarcoderFlag = 0 Then
                            TmpOrderPromptFile = "0@B1@C5@1,1,0,Already Entered"
                        End If
                        If WirlessBarcoderFlag = 1 Then
                            TmpOrderPromptFile = "0@B1@C0@1,1,0,Already Entered"
                        End If
                        If WirlessBarcoderFlag = 0 Then
                            SerialOutString2 = "@C2@V" & AddZero(31) & "@3,1,1,Enter Serial #"
                        End If
                        If WirlessBarcoderFlag = 1 Then
                            SerialOutString2 = "@C2@V" & AddZero(31) & "@3,1,1,Enter Serial #"
                        End If
                        SerialPort2.Write(TmpOrderPromptFile & SerialOutString2 & Chr(4))
                        BarcoderRec = ""
                        BarcoderOn = 1
                        Exit Sub
                    End If
                Next
            End If

            ' Serials that CheckForValidSerialNumber rejects for this stock number get an "Invalid
            ' Serial #" header and another serial prompt, and the counter is restored.
            If Not SN.CheckForValidSerialNumber(TmpStockNum, TmpStr) Then
                If NumberOfSerialNumbersEntered > 0 Then
                    NumberOfSerialNumbersEntered = NumberOfSerialNumbersEntered - 1
                End If
                If WirlessBarcoderFlag = 0 Then
                    TmpOrderPromptFile = "0@B1@C5@1,1,0,Invalid Serial #"
                End If
                If WirlessBarcoderFlag = 1 Then
                    TmpOrderPromptFile = "0@B1@C0@1,1,0,Invalid Serial #"
                End If
                If WirlessBarcoderFlag = 0 Then
                    SerialOutString2 = "@C2@V" & AddZero(31) & "@3,1,1,Enter Serial #"
                End If
                If WirlessBarcoderFlag = 1 Then
                    SerialOutString2 = "@C2@V" & AddZero(31) & "@3,1,1,Enter Serial #"
                End If
                SerialPort2.Write(TmpOrderPromptFile & SerialOutString2 & Chr(4))
                BarcoderRec = ""
                BarcoderOn = 1
                Exit Sub
            End If

            ' Slot 0 is never used; the array grows to exactly the count, so slot N holds the Nth
            ' accepted serial.
            ReDim Preserve TotalNumOfSerialNums(NumberOfSerialNumbersEntered)
            TotalNumOfSerialNums(NumberOfSerialNumbersEntered) = TmpStr
            ' Each accepted serial is marked not issued before the reply asking for the next one
            ' is sent.
            SN.MarkAsNOTIssued(TmpStockNum, TmpStr)

            If WirlessBarcoderFlag = 0 Then
                TmpOrderPromptFile = "0@B1@C5@1,1,0," & BarcoderPrompt.UpdateInventoryPrompt
            End If
            If WirlessBarcoderFlag = 1 Then
                TmpOrderPromptFile = "0@B1@C0@1,1,0," & BarcoderPrompt.UpdateInventoryPrompt
            End If
            SetQtyOnOrderLbl1Visible(False)
            SetQtyOnOrderLbl2Text("")
            If WirlessBarcoderFlag = 0 Then
                SerialOutString2 = "@C2@V" & AddZero(31) & "@3,1,1,Enter Serial #"
            End If
            If WirlessBarcoderFlag = 1 Then
                SerialOutString2 = "@C2@V" & AddZero(31) & "@3,1,1,Enter Serial #"
            End If
            SerialPort2.Write(TmpOrderPromptFile & SerialOutString2 & Chr(4))
            BarcoderRec = ""
            BarcoderOn = 1

            ' Logs the adjustment only when the stock record exists, using its ManfPartNum and the
            ' current TmpQty.
            TmpDataSet6 = InventoryInfo.GetInfo(TmpStockNum)
            If TmpDataSet6.Tables("Inventory").Rows.Count > 0 Then
                InventoryAdjustment.LogUpdateDifference(TmpStockNum, CStr(TmpDataSet6.Tables("Inventory").Rows(0).Item("ManfPartNum")), CurrentUser, TmpQty, Format(Now, ComputerDateFormat), BarcoderType, WareHouseNumber)
            End If
            ' Passes the running serial count as the quantity, so after three accepted serials
            ' UpdateQtyInStock receives 3, and the quantity label shows the same count.
            InventoryInfo.UpdateQtyInStock(TmpStockNum, NumberOfSerialNumbersEntered, "", WareHouseNumber)
            SetQtyEnteredLblText(CStr(NumberOfSerialNumbersEntered))
            SetQtyInstkLblText(Format(InventoryInfo.GetQtyInStock(TmpStockNum, WareHouseNumber), "########0"))
            ' This path always ends here and never reaches the quantity block.
            Exit Sub
        End If
' Target of the jump for a serial accepted during requisition, with BarcoderRec already set to
' "01".
LabelDone:

        ' Quantity scan, which runs only after name, account and stock number are accepted and no
        ' serial entry is pending. It comes before the stock-number block on purpose: a successful
        ' pass clears StockNumOKFlag, and if BarcoderRec were left set, the same scan would then
        ' be read as a new stock number.
        If Len(BarcoderRec) > 0 And SerialNumOKFlag = False And NameOKFlag = True And AccountOKFlag = True And StockNumOKFlag = True And Not Microsoft.VisualBasic.Left(BarcoderRec, 3) = "0NA" And Not Microsoft.VisualBasic.Left(BarcoderRec, 3) = "0AC" And Not Microsoft.VisualBasic.Left(BarcoderRec, 7) = "0REQSTK" And Not Microsoft.VisualBasic.Left(BarcoderRec, 10) = "0UPDATEINV" And Not Microsoft.VisualBasic.Left(BarcoderRec, 9) = "0PLACEODR" And Not Microsoft.VisualBasic.Left(BarcoderRec, 11) = "0CHKONORDER" Then
            ' Drops the first character, so "05" gives "5".
            TmpQtyStr = Mid(BarcoderRec, 2, Len(BarcoderRec))

            ' A non-numeric quantity goes to LabelDone9 with BarcoderOn = 0. Name, account and
            ' stock number are all still accepted there, so none of its reprompts fires and no
            ' reply is written.
            If IsNumeric(TmpQtyStr) = False Then
                QtyOKFlag = False
                BarcoderOn = 0
                GoTo LabelDone9
            End If

            ' In update mode, GetBarcodeLockOutUpdate returning True refuses the quantity in the
            ' same way.
            If UpdateInvFlag = True Then
                If BarcoderVoice.GetBarcodeLockOutUpdate = True Then
                    QtyOKFlag = False
                    BarcoderOn = 0
                    GoTo LabelDone9
                End If
            End If

            ' CInt rounds fractional text half to even, so "2.5" becomes 2 and "3.5" becomes 4.
            TmpQty = CInt(TmpQtyStr)

            SetQtyEnteredLblText(TmpQtyStr)
            QtyOKFlag = True

            If RequisitionFlag Then
                ' Cost and sell price are read before AdjustInventoryQty changes the stock.
                PartCost = LoadPurchaseInfo.GetItemCost(TmpStockNum)
                TmpQtyInStk = InventoryInfo.GetQtyInStock(TmpStockNum, WareHouseNumber)
                ' Chooses the sell-price source. When IncludeRetailSellPrice is 1, logging mode 0
                ' reads the inventory sell price and mode 1 reads the last marked-up purchase
                ' price; in every other case the logged price is 0.
                If IncludeRetailSellPrice = 1 Then
                    If RequisitionSellPriceLogging = 0 Then
                        TmpSellPrice = InventoryInfo.GetSellPrice(TmpStockNum)
                    End If
                    If RequisitionSellPriceLogging = 1 Then
                        TmpSellPrice = LoadPurchaseInfo.GetLastMarkedUpSellPrice(TmpStockNum)
                    End If
                End If

                ' From here on, the quantity logged and issued is the value AdjustInventoryQty
                ' returns, which replaces the scanned quantity in TmpQty.
                TmpQty = InventoryInfo.AdjustInventoryQty(TmpStockNum, TmpQty, WareHouseNumber)
                RequisitionInfo.LogTransaction(TmpStockNum, TmpAccntNum, TmpAccntName, TmpPartNum, TmpFullName, TmpQty, WareHouseNumber, "", PartCost, TmpSellPrice)
                ' Web cart: with CartBarcodeReqMode nonzero, the account number scanned earlier is
                ' used as the customer order number; otherwise TmpCustomerOrderNum keeps whatever
                ' value it already held.
                If WebShoppingCartFlag = 1 Then
                    If CartBarcodeReqMode <> 0 Then
                        TmpCustomerOrderNum = TmpAccntNum
                    End If

                    ' The issued quantity is recorded only when a sales line exists for that order
                    ' and stock number.
                    TmpDataSet3 = SalesInfo.GetSalesQtyAndIssuedQty(TmpCustomerOrderNum, TmpStockNum)
                    If TmpDataSet3.Tables("Sales").Rows.Count > 0 Then
                        SalesInfo.LogQtyIssued(TmpCustomerOrderNum, TmpStockNum, TmpQty)
                    End If
                End If
' Also reached from the update-inventory serial path when "END" is scanned.
LabelDone4:
                ' Refreshes the on-hand label from the database, so it reflects AdjustInventoryQty
                ' or the serial count.
                SetQtyInstkLblText(Format(InventoryInfo.GetQtyInStock(TmpStockNum, WareHouseNumber), "########0"))
                BarcoderOn = 1
                ' Clearing StockNumOKFlag makes the next scan a stock number while name and
                ' account stay accepted; the display line shows "Last#" plus the stock number just
                ' finished.
                If WirlessBarcoderFlag = 0 Then
                    TmpOrderPromptFile = "0@B1@C5@1,1,0," & BarcoderPrompt.RequisitionPrompt
                    StockNumOKFlag = False
                    SerialOutString2 = "@C2@V" & AddZero(BarcoderPrompt.StockNumPromptVoiceNum) & "@C2@2,1,0,Last# " & TmpStockNum & "@3,1,1," & BarcoderPrompt.StockNumPrompt
                End If
                If WirlessBarcoderFlag = 1 Then
                    TmpOrderPromptFile = "0@B1@C0@1,1,0," & BarcoderPrompt.RequisitionPrompt
                    StockNumOKFlag = False
                    SerialOutString2 = "@C2@V" & AddZero(BarcoderPrompt.StockNumPromptVoiceNum) & "@C2@2,1,0,Last# " & TmpStockNum & "@3,1,1," & BarcoderPrompt.StockNumPrompt
                End If
                SerialPort2.Write(TmpOrderPromptFile & SerialOutString2 & Chr(4))
                BarcoderRec = ""

            Else
                ' Update mode logs the difference against the counted quantity, writes that
                ' quantity through UpdateQtyInStock, shows the refreshed figure and prompts for
                ' the next stock number.
                If UpdateInvFlag Then
                    InventoryAdjustment.LogUpdateDifference(TmpStockNum, TmpPartNum, TmpFullName, TmpQty, Format(Now, ComputerDateFormat), BarcoderType, WareHouseNumber)
                    InventoryInfo.UpdateQtyInStock(TmpStockNum, TmpQty, "", WareHouseNumber)
                    SetQtyEnteredLblText(TmpQtyStr)
                    SetQtyInstkLblText(Format(InventoryInfo.GetQtyInStock(TmpStockNum, WareHouseNumber), "########0"))
                    BarcoderOn = 1
                    If WirlessBarcoderFlag = 0 Then
                        TmpOrderPromptFile = "0@B1@C5@1,1,0," & BarcoderPrompt.UpdateInventoryPrompt
                        StockNumOKFlag = False
                        SerialOutString2 = "@C2@V" & AddZero(BarcoderPrompt.StockNumPromptVoiceNum) & "@C2@2,1,0,Last# " & TmpStockNum & "@3,1,1," & BarcoderPrompt.StockNumPrompt
                    End If
                    If WirlessBarcoderFlag = 1 Then
                        TmpOrderPromptFile = "0@B1@C0@1,1,0," & BarcoderPrompt.UpdateInventoryPrompt
                        StockNumOKFlag = False
                        SerialOutString2 = "@C2@V" & AddZero(BarcoderPrompt.StockNumPromptVoiceNum) & "@C2@2,1,0,Last# " & TmpStockNum & "@3,1,1," & BarcoderPrompt.StockNumPrompt
                    End If
                    SerialPort2.Write(TmpOrderPromptFile & SerialOutString2 & Chr(4))
                    BarcoderRec = ""
                Else
                    ' Place-on-order mode files a stockroom order for the scanned quantity and
                    ' goes straight back to the stock-number prompt.
                    If PlaceOnOrderFlag Then
                        StockRoomOrders.AddStockroomOrder(TmpStockNum, TmpPartNum, TmpFullName, "", TmpQty)
                        QtyOKFlag = False
                        BarcoderOn = 1
                        StockNumOKFlag = False
                        If WirlessBarcoderFlag = 0 Then
                            TmpOrderPromptFile = "0@B1@C5@1,1,0," & BarcoderPrompt.PlaceOnOrderPrompt
                            SerialOutString2 = "@C2@V" & AddZero(BarcoderPrompt.StockNumPromptVoiceNum) & "@C2@2,1,0,Last# " & TmpStockNum & "@3,1,1," & BarcoderPrompt.StockNumPrompt
                        End If
                        If WirlessBarcoderFlag = 1 Then
                            TmpOrderPromptFile = "0@B1@C0@1,1,0," & BarcoderPrompt.PlaceOnOrderPrompt
                            SerialOutString2 = "@C2@V" & AddZero(BarcoderPrompt.StockNumPromptVoiceNum) & "@C2@2,1,0,Last# " & TmpStockNum & "@3,1,1," & BarcoderPrompt.StockNumPrompt
                        End If
                        SerialPort2.Write(TmpOrderPromptFile & SerialOutString2 & Chr(4))
                        BarcoderRec = ""
                    End If
                End If
            End If
        End If

        'Stock Number**********************************************************************************************************
        If Len(BarcoderRec) > 0 And NameOKFlag = True And AccountOKFlag = True And StockNumOKFlag = False And Not Microsoft.VisualBasic.Left(BarcoderRec, 3) = "0NA" And Not Microsoft.VisualBasic.Left(BarcoderRec, 3) = "0AC" And Not Microsoft.VisualBasic.Left(BarcoderRec, 7) = "0REQSTK" And Not Microsoft.VisualBasic.Left(BarcoderRec, 10) = "0UPDATEINV" And Not Microsoft.VisualBasic.Left(BarcoderRec, 9) = "0PLACEODR" And Not Microsoft.VisualBasic.Left(BarcoderRec, 11) = "0CHKONORDER" Then
            ' Stock-number scan, which needs name and account accepted and no stock number yet.
            ' The value is the scan minus its first character, and it stays in TmpStockNum for the
            ' quantity, serial and prompt steps.
            TmpManfPartNum = ""
            TmpStockNum = Mid(BarcoderRec, 2, Len(BarcoderRec))
            TmpDataSet = InventoryInfo.GetStockNumInfo(TmpStockNum)
            ' An unknown stock number fails to LabelDone9 with StockNumOKFlag False, which sends
            ' the stock-number prompt again.
            If TmpDataSet.Tables("Inventory").Rows.Count = 0 Then
                BarcoderOn = 0
                StockNumOKFlag = False
                GoTo LabelDone9
            End If

            ' A null description is shown as a single space.
            If CheckNull(TmpDataSet.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
                TmpDescription = CStr(TmpDataSet.Tables("Inventory").Rows(0).Item("PartDescription"))
            Else
                TmpDescription = " "
            End If
            ' A null ManfPartNum blanks both the part number and the displayed quantity, whatever
            ' quantity the record holds.
            If CheckNull(TmpDataSet.Tables("Inventory").Rows(0).Item("ManfPartNum")) = False Then
                TmpPartNum = CStr(TmpDataSet.Tables("Inventory").Rows(0).Item("ManfPartNum"))
                If MultiWarehouseFlag = 1 Then
                    ' With MultiWarehouseFlag = 1, the column name is built from WareHouseNumber,
                    ' so warehouse 2 reads the column "2QtyInStock".
                    TmpInvQty = Format(TmpDataSet.Tables("Inventory").Rows(0).Item(WareHouseNumber & "QtyInStock"), "########0")
                Else
                    TmpInvQty = Format(TmpDataSet.Tables("Inventory").Rows(0).Item("QtyInStock"), "########0")
                End If
            Else
                TmpPartNum = " "
                TmpInvQty = " "
            End If
            ' Set before the display and prompt work, so the next scan is handled as a quantity or
            ' a serial.
            StockNumOKFlag = True

            '**************************************************************************************
            FindPartImageThreadSafe(TmpStockNum)
            SetStockNumLblText(TmpStockNum)
            SetManfPartNumTxtText(TmpPartNum)
            SetDescriptionLblText(TmpDescription)
            SetQtyInstkLblText(TmpInvQty)
            ' Check-if-ordered sums the outstanding quantity of every open purchase line.
            ' TmpDateShip ends up holding the ship date of the last open line, or a blank if that
            ' line has none.
            If CheckIfOrderedFlag Then
                TmpDataSet5 = LoadPurchaseInfo.GetPurchaseInfo(TmpStockNum, "Stock #", "")
                TmpOrderedStr = "0"
                TmpDateShip = " "
                TmpReceivedStr = 0
                Zero = 0
                For LineItemIndex = 1 To TmpDataSet5.Tables("Purchase").Rows.Count
                    If TmpDataSet5.Tables("Purchase").Rows(LineItemIndex - 1).Item("LineItemClosed") = False Then
                        ' Example: an open line with Qty 10 and receipts 3, 2 and 0 adds 5; a
                        ' second open line with Qty 4 and nothing received adds 4, giving 9.
                        ' Closed lines are skipped.
                        TmpReceivedStr = TmpDataSet5.Tables("Purchase").Rows(LineItemIndex - 1).Item("QtyRecv1") + TmpDataSet5.Tables("Purchase").Rows(LineItemIndex - 1).Item("QtyRecv2") + TmpDataSet5.Tables("Purchase").Rows(LineItemIndex - 1).Item("QtyRecv3")
                        Zero = Zero + (TmpDataSet5.Tables("Purchase").Rows(LineItemIndex - 1).Item("Qty") - TmpReceivedStr)
                        If CheckNull(TmpDataSet5.Tables("Purchase").Rows(LineItemIndex - 1).Item("DateShip")) = False Then
                            TmpDateShip = Format(TmpDataSet5.Tables("Purchase").Rows(LineItemIndex - 1).Item("DateShip"), ComputerDateFormat)
                        Else
                            TmpDateShip = " "
                        End If
                    End If
                Next LineItemIndex
                ' Formats with group separators, so 1234 shows as 1,234 and 0 shows as 0.
                TmpOrderedStr = Format(Zero, "###,###,###,##0")
                SetQtyOnOrderLbl1Visible(True)
                SetQtyOnOrderLbl2Text(TmpOrderedStr)
            End If

            ' Pauses one second before building and writing the reply.
            WaitTime(1.0)
            ' Chooses the header by mode; in requisition, update and place-order modes the
            ' on-order label is shown with empty text.
            If RequisitionFlag Then
                If WirlessBarcoderFlag = 0 Then
                    TmpOrderPromptFile = "0@B1@C5@1,1,0," & BarcoderPrompt.RequisitionPrompt
                End If
                If WirlessBarcoderFlag = 1 Then
                    TmpOrderPromptFile = "0@B1@C0@1,1,0," & BarcoderPrompt.RequisitionPrompt
                End If
                SetQtyOnOrderLbl1Visible(True)
                SetQtyOnOrderLbl2Text("")
            End If
            If UpdateInvFlag Then
                If WirlessBarcoderFlag = 0 Then
                    TmpOrderPromptFile = "0@B1@C5@1,1,0," & BarcoderPrompt.UpdateInventoryPrompt
                End If
                If WirlessBarcoderFlag = 1 Then
                    TmpOrderPromptFile = "0@B1@C0@1,1,0," & BarcoderPrompt.UpdateInventoryPrompt
                End If
                SetQtyOnOrderLbl1Visible(True)
                SetQtyOnOrderLbl2Text("")
            End If
            If CheckIfOrderedFlag Then
                If WirlessBarcoderFlag = 0 Then
                    TmpOrderPromptFile = "0@B1@C5@1,1,0," & BarcoderPrompt.CheckIfOnOrderPrompt
                End If
                If WirlessBarcoderFlag = 1 Then
                    TmpOrderPromptFile = "0@B1@C0@1,1,0," & BarcoderPrompt.CheckIfOnOrderPrompt
                End If
            End If
            If PlaceOnOrderFlag Then
                If WirlessBarcoderFlag = 0 Then
                    TmpOrderPromptFile = "0@B1@C5@1,1,0," & BarcoderPrompt.PlaceOnOrderPrompt
                End If
                If WirlessBarcoderFlag = 1 Then
                    TmpOrderPromptFile = "0@B1@C0@1,1,0," & BarcoderPrompt.PlaceOnOrderPrompt
                End If
                SetQtyOnOrderLbl1Visible(True)
                SetQtyOnOrderLbl2Text("")
            End If

            ' Check-if-ordered needs no quantity. It replaces the header with the on-order figure
            ' and ship date (for example "Qty 9" followed by the date), clears StockNumOKFlag and
            ' asks for the next stock number at once.
            If CheckIfOrderedFlag Then
                If WirlessBarcoderFlag = 0 Then
                    TmpOrderPromptFile = "0@C2@2,1,0,Qty " & TmpOrderedStr & "  " & TmpDateShip
                    SerialOutString2 = "@V" & AddZero(BarcoderPrompt.StockNumPromptVoiceNum) & "@3,1,1," & BarcoderPrompt.StockNumPrompt
                End If
                If WirlessBarcoderFlag = 1 Then
                    TmpOrderPromptFile = "0@C2@2,1,0,Qty " & TmpOrderedStr & "  " & TmpDateShip
                    SerialOutString2 = "@V" & AddZero(BarcoderPrompt.StockNumPromptVoiceNum) & "@3,1,1," & BarcoderPrompt.StockNumPrompt
                End If
                StockNumOKFlag = False
            Else
                ' With SerializedInvFlag = 0, every item asks for a quantity and shows its stock
                ' number.
                If SerializedInvFlag = 0 Then
                    If WirlessBarcoderFlag = 0 Then
                        SerialOutString2 = "@C2@V" & AddZero(BarcoderPrompt.QtyPromptVoiceNum) & "@C2@2,1,0,Stock # " & TmpStockNum & "@3,1,2," & BarcoderPrompt.QtyPrompt
                    End If
                    If WirlessBarcoderFlag = 1 Then
                        SerialOutString2 = "@C2@V" & AddZero(BarcoderPrompt.QtyPromptVoiceNum) & "@C2@2,1,0,Stock # " & TmpStockNum & "@3,1,2," & BarcoderPrompt.QtyPrompt
                    End If
                End If
                ' With serialized inventory on, an item whose Serialized column is True asks for
                ' serial numbers instead. SerialNumOKFlag sends the following scans to the serial
                ' blocks above, and the serial count restarts at 0.
                If SerializedInvFlag = 1 And (RequisitionFlag Or UpdateInvFlag Or PlaceOnOrderFlag) Then
                    If TmpDataSet.Tables("Inventory").Rows(0).Item("Serialized") = True Then
                        If WirlessBarcoderFlag = 0 Then
                            SerialOutString2 = "@C2@V" & AddZero(31) & "@3,1,1,Enter Serial #"
                        End If
                        If WirlessBarcoderFlag = 1 Then
                            SerialOutString2 = "@C2@V" & AddZero(31) & "@3,1,1,Enter Serial #"
                        End If
                        SerialNumOKFlag = True
                        NumberOfSerialNumbersEntered = 0
                    Else
                        If WirlessBarcoderFlag = 0 Then
                            SerialOutString2 = "@C2@V" & AddZero(BarcoderPrompt.QtyPromptVoiceNum) & "@C2@2,1,0,Stock # " & TmpStockNum & "@3,1,2," & BarcoderPrompt.QtyPrompt
                        End If
                        If WirlessBarcoderFlag = 1 Then
                            SerialOutString2 = "@C2@V" & AddZero(BarcoderPrompt.QtyPromptVoiceNum) & "@C2@2,1,0,Stock # " & TmpStockNum & "@3,1,2," & BarcoderPrompt.QtyPrompt
                        End If
                    End If
                End If
            End If
            ' A single write sends the mode header and the prompt chosen above.
            SerialPort2.Write(TmpOrderPromptFile & SerialOutString2 & Chr(4))
            BarcoderRec = ""
            BarcoderOn = 1
        End If

        'Name **************************************************************************************************************
        If Len(BarcoderRec) > 0 And Microsoft.VisualBasic.Left(BarcoderRec, 3) = "0NA" Then
            ' A name scan ("0NA" prefix) is accepted in any state; the code after the
            ' three-character prefix is looked up, so "0NA123" looks up "123".
            TmpBarName = Mid(BarcoderRec, 4, Len(BarcoderRec))
            TmpDataSet1 = Employee.GetSingleNameInfo(TmpBarName)
            ' An unknown name fails to LabelDone9 with NameOKFlag False, which sends the name
            ' prompt again.
            If TmpDataSet1.Tables("Employee").Rows.Count = 0 Then
                BarcoderOn = 0
                NameOKFlag = False
                GoTo LabelDone9
            End If

            ' A null Name column is shown as a single space but still counts as an accepted name.
            If CheckNull(TmpDataSet1.Tables("Employee").Rows(0).Item("Name")) = False Then
                TmpFullName = CStr(TmpDataSet1.Tables("Employee").Rows(0).Item("Name"))
            Else : TmpFullName = " "
            End If
            NameOKFlag = True
            ' The image lookup uses the scanned code, not the full name read from the record.
            FindNameImageThreadSafe(TmpBarName)

            SetUserNameLblText(TmpFullName)

            ' Header by mode, so the terminal keeps showing which action is in progress.
            If RequisitionFlag Then
                If WirlessBarcoderFlag = 0 Then
                    TmpOrderPromptFile = "0@B1@C5@1,1,0," & BarcoderPrompt.RequisitionPrompt
                End If
                If WirlessBarcoderFlag = 1 Then
                    TmpOrderPromptFile = "0@B1@C0@1,1,0," & BarcoderPrompt.RequisitionPrompt
                End If
            End If
            If UpdateInvFlag Then
                If WirlessBarcoderFlag = 0 Then
                    TmpOrderPromptFile = "0@B1@C5@1,1,0," & BarcoderPrompt.UpdateInventoryPrompt
                End If
                If WirlessBarcoderFlag = 1 Then
                    TmpOrderPromptFile = "0@B1@C0@1,1,0," & BarcoderPrompt.UpdateInventoryPrompt
                End If
            End If
            If CheckIfOrderedFlag Then
                If WirlessBarcoderFlag = 0 Then
                    TmpOrderPromptFile = "0@B1@C5@1,1,0," & BarcoderPrompt.CheckIfOnOrderPrompt
                End If
                If WirlessBarcoderFlag = 1 Then
                    TmpOrderPromptFile = "0@B1@C0@1,1,0," & BarcoderPrompt.CheckIfOnOrderPrompt
                End If
            End If
            If PlaceOnOrderFlag Then
                If WirlessBarcoderFlag = 0 Then
                    TmpOrderPromptFile = "0@B1@C5@1,1,0," & BarcoderPrompt.PlaceOnOrderPrompt
                End If
                If WirlessBarcoderFlag = 1 Then
                    TmpOrderPromptFile = "0@B1@C0@1,1,0," & BarcoderPrompt.PlaceOnOrderPrompt
                End If
            End If

            ' Place-on-order mode sets AccountOKFlag True when entered, so it skips the account
            ' and asks for a stock number; every other mode asks for an account next.
            If PlaceOnOrderFlag Then
                If WirlessBarcoderFlag = 0 Then
                    SerialOutString2 = "@C2@V" & AddZero(BarcoderPrompt.StockNumPromptVoiceNum) & "@3,1,1," & BarcoderPrompt.StockNumPrompt
                End If
                If WirlessBarcoderFlag = 1 Then
                    SerialOutString2 = "@C2@V" & AddZero(BarcoderPrompt.StockNumPromptVoiceNum) & "@3,1,1," & BarcoderPrompt.StockNumPrompt
                End If
            Else
                If WirlessBarcoderFlag = 0 Then
                    SerialOutString2 = "@C2@V" & AddZero(BarcoderPrompt.AccountNumPromptVoiceNum) & "@3,1,1," & BarcoderPrompt.AccountNumPrompt
                End If
                If WirlessBarcoderFlag = 1 Then
                    SerialOutString2 = "@C2@V" & AddZero(BarcoderPrompt.AccountNumPromptVoiceNum) & "@3,1,1," & BarcoderPrompt.AccountNumPrompt
                End If
            End If
            SerialPort2.Write(TmpOrderPromptFile & SerialOutString2 & Chr(4))
            BarcoderRec = ""
            BarcoderOn = 1
        End If

        'Account ****************************************************************************************************
        If Len(BarcoderRec) > 0 And Microsoft.VisualBasic.Left(BarcoderRec, 3) = "0AC" Then
            ' Account scan ("0AC" prefix). The value after the prefix goes into TmpAccntNum, which
            ' the requisition step may later reuse as the customer order number.
            TmpAccntNum = Mid(BarcoderRec, 4, Len(BarcoderRec))
            ' With the web cart on and CartBarcodeReqMode = 0, the scan is shown and first tried
            ' as a customer order number. If a sale with that CustomerOrderNum exists, its
            ' AccountNumber replaces TmpAccntNum; otherwise the scan itself is looked up as an
            ' account.
            If WebShoppingCartFlag = 1 Then
                If CartBarcodeReqMode = 0 Then
                    SetCustomerOrderNumLbl1Visible(True)
                    SetCustomerOrderNumLblVisible(True)
                    SetCustomerOrderNumLblText(TmpAccntNum)
                    'Get SalesInfo Rec with CustomerOrderNum equal to TmpAccntNum barcoded
                    TmpDataSet4 = SalesInfo.GetSalesInfo(TmpAccntNum, "CustomerOrderNum", "")
                    If TmpDataSet4.Tables("Sales").Rows.Count = 0 Then
                        ' No matching sale: the scan must be a known account, or the step fails to
                        ' LabelDone9 and the account prompt is sent again.
                        TmpDataSet2 = ReqAccount.GetSingleAccountInfo(TmpAccntNum)
                        If TmpDataSet2.Tables("ReqAccount").Rows.Count = 0 Then
                            BarcoderOn = 0
                            AccountOKFlag = False
                            GoTo LabelDone9
                        End If

                        If CheckNull(TmpDataSet2.Tables("ReqAccount").Rows(0).Item("AccountName")) = False Then
                            TmpAccntName = CStr(TmpDataSet2.Tables("ReqAccount").Rows(0).Item("AccountName"))
                        Else
                            TmpAccntName = " "
                        End If
                        AccountOKFlag = True
                        SetAccountNameLblText(TmpAccntName)

                    Else
                        ' A null AccountNumber on the sale becomes a single space, which is then
                        ' passed to the account lookup.
                        If CheckNull(TmpDataSet4.Tables("Sales").Rows(0).Item("AccountNumber")) = False Then
                            TmpAccntNum = CStr(TmpDataSet4.Tables("Sales").Rows(0).Item("AccountNumber"))
                        Else
                            TmpAccntNum = " "
                        End If

                        TmpDataSet2 = ReqAccount.GetSingleAccountInfo(TmpAccntNum)
                        ' The account taken from the sale must also exist in the account table, or
                        ' the account step fails.
                        If TmpDataSet2.Tables("ReqAccount").Rows.Count > 0 Then
                            If CheckNull(TmpDataSet2.Tables("ReqAccount").Rows(0).Item("AccountName")) = False Then
                                TmpAccntName = CStr(TmpDataSet2.Tables("ReqAccount").Rows(0).Item("AccountName"))
                            Else : TmpAccntName = " "
                            End If
                            AccountOKFlag = True
                            SetAccountNameLblText(TmpAccntName)
                        Else
                            BarcoderOn = 0
                            AccountOKFlag = False
                            GoTo LabelDone9
                        End If
                    End If
                Else
                    ' Cart mode nonzero: a plain account lookup, with the scan kept as the account
                    ' number.
                    TmpDataSet2 = ReqAccount.GetSingleAccountInfo(TmpAccntNum)
                    If TmpDataSet2.Tables("ReqAccount").Rows.Count = 0 Then
                        BarcoderOn = 0
                        AccountOKFlag = False
                        GoTo LabelDone9
                    End If
                    If CheckNull(TmpDataSet2.Tables("ReqAccount").Rows(0).Item("AccountName")) = False Then
                        TmpAccntName = CStr(TmpDataSet2.Tables("ReqAccount").Rows(0).Item("AccountName"))
                    Else
                        TmpAccntName = " "
                    End If
                    AccountOKFlag = True
                    SetAccountNameLblText(TmpAccntName)
                End If
            Else
                ' Web cart off: a plain account lookup; an unknown account fails to LabelDone9,
                ' which sends the account prompt again.
                TmpDataSet2 = ReqAccount.GetSingleAccountInfo(TmpAccntNum)
                If TmpDataSet2.Tables("ReqAccount").Rows.Count = 0 Then
                    BarcoderOn = 0
                    AccountOKFlag = False
                    GoTo LabelDone9
                End If

                If CheckNull(TmpDataSet2.Tables("ReqAccount").Rows(0).Item("AccountName")) = False Then
                    TmpAccntName = CStr(TmpDataSet2.Tables("ReqAccount").Rows(0).Item("AccountName"))
                Else : TmpAccntName = " "
                End If
                AccountOKFlag = True
                SetAccountNameLblText(TmpAccntName)
            End If
            AccountOKFlag = True
            SetAccountNameLblText(TmpAccntName)

            ' Header by mode, chosen the same way as in the name step.
            If RequisitionFlag Then
                If WirlessBarcoderFlag = 0 Then
                    TmpOrderPromptFile = "0@B1@C5@1,1,0," & BarcoderPrompt.RequisitionPrompt
                End If
                If WirlessBarcoderFlag = 1 Then
                    TmpOrderPromptFile = "0@B1@C0@1,1,0," & BarcoderPrompt.RequisitionPrompt
                End If
            End If
            If UpdateInvFlag Then
                If WirlessBarcoderFlag = 0 Then
                    TmpOrderPromptFile = "0@B1@C5@1,1,0," & BarcoderPrompt.UpdateInventoryPrompt
                End If
                If WirlessBarcoderFlag = 1 Then
                    TmpOrderPromptFile = "0@B1@C0@1,1,0," & BarcoderPrompt.UpdateInventoryPrompt
                End If
            End If

            If CheckIfOrderedFlag Then
                If WirlessBarcoderFlag = 0 Then
                    TmpOrderPromptFile = "0@B1@C5@1,1,0," & BarcoderPrompt.CheckIfOnOrderPrompt
                End If
                If WirlessBarcoderFlag = 1 Then
                    TmpOrderPromptFile = "0@B1@C0@1,1,0," & BarcoderPrompt.CheckIfOnOrderPrompt
                End If
            End If
            If PlaceOnOrderFlag Then
                If WirlessBarcoderFlag = 0 Then
                    TmpOrderPromptFile = "0@B1@C5@1,1,0," & BarcoderPrompt.PlaceOnOrderPrompt
                End If
                If WirlessBarcoderFlag = 1 Then
                    TmpOrderPromptFile = "0@B1@C0@1,1,0," & BarcoderPrompt.PlaceOnOrderPrompt
                End If
            End If

            ' Every accepted account leads to the stock-number prompt.
            If WirlessBarcoderFlag = 0 Then
                SerialOutString2 = "@C2@V" & AddZero(BarcoderPrompt.StockNumPromptVoiceNum) & "@3,1,1," & BarcoderPrompt.StockNumPrompt
            End If
            If WirlessBarcoderFlag = 1 Then
                SerialOutString2 = "@C2@V" & AddZero(BarcoderPrompt.StockNumPromptVoiceNum) & "@3,1,1," & BarcoderPrompt.StockNumPrompt
            End If
            SerialPort2.Write(TmpOrderPromptFile & SerialOutString2 & Chr(4))
            BarcoderRec = ""
            BarcoderOn = 1
        End If

        ' Entering requisition mode clears name, account, stock and quantity progress, so a full
        ' name and account pair is required again. This header also carries the mode's voice
        ' number before the name prompt.
        If Len(BarcoderRec) > 0 And Microsoft.VisualBasic.Left(BarcoderRec, 7) = "0REQSTK" Then 'Process Requisition Action
            RequisitionFlag = True
            UpdateInvFlag = False
            PlaceOnOrderFlag = False
            CheckIfOrderedFlag = False
            If WirlessBarcoderFlag = 0 Then
                TmpOrderPromptFile = "0@B1@C5@V" & AddZero(BarcoderPrompt.RequisitionPromptVoiceNum) & "@1,1,0," & BarcoderPrompt.RequisitionPrompt
                SerialOutString2 = "@C2@V" & AddZero(BarcoderPrompt.NamePromptVoiceNum) & "@3,1,1," & BarcoderPrompt.NamePrompt
            End If
            If WirlessBarcoderFlag = 1 Then
                TmpOrderPromptFile = "0@B1@C0@V" & AddZero(BarcoderPrompt.RequisitionPromptVoiceNum) & "@1,1,0," & BarcoderPrompt.RequisitionPrompt
                SerialOutString2 = "@C2@V" & AddZero(BarcoderPrompt.NamePromptVoiceNum) & "@3,1,1," & BarcoderPrompt.NamePrompt
            End If
            SerialPort2.Write(TmpOrderPromptFile & SerialOutString2 & Chr(4))
            ' The form's action label and item fields are cleared to match the fresh start.
            SetActionLblText(BarcoderPrompt.RequisitionPrompt)
            SetQtyEnteredLblText("")
            SetManfPartNumTxtText("")
            SetStockNumLblText("")
            SetDescriptionLblText("")
            SetUserNameLblText("")
            SetAccountNameLblText("")
            SetQtyInstkLblText("")
            SetQtyEnteredLblText("")
            SetImage1Visible(False)
            SetPicture1Visible(False)
            NameOKFlag = False
            AccountOKFlag = False
            StockNumOKFlag = False
            QtyOKFlag = False
            BarcoderOn = 1
        End If
'********************************************UpdateInv Action
        If Len(BarcoderRec) > 0 And Microsoft.VisualBasic.Left(BarcoderRec, 10) = "0UPDATEINV" Then
            RequisitionFlag = False
            UpdateInvFlag = True
            PlaceOnOrderFlag = False
            CheckIfOrderedFlag = False
            If WirlessBarcoderFlag = 0 Then
                TmpOrderPromptFile = "0@B1@C5@V" & AddZero(BarcoderPrompt.UpdateInventoryPromptVoiceNum) & "@1,1,0," & BarcoderPrompt.UpdateInventoryPrompt
                SerialOutString2 = "@C2@V" & AddZero(BarcoderPrompt.StockNumPromptVoiceNum) & "@3,1,1," & BarcoderPrompt.StockNumPrompt
            End If
            If WirlessBarcoderFlag = 1 Then
                TmpOrderPromptFile = "0@B1@C0@V" & AddZero(BarcoderPrompt.UpdateInventoryPromptVoiceNum) & "@1,1,0," & BarcoderPrompt.UpdateInventoryPrompt
                SerialOutString2 = "@C2@V" & AddZero(BarcoderPrompt.StockNumPromptVoiceNum) & "@3,1,1," & BarcoderPrompt.StockNumPrompt
            End If
            SerialPort2.Write(TmpOrderPromptFile & SerialOutString2 & Chr(4))
            SetActionLblText(BarcoderPrompt.UpdateInventoryPrompt)
            SetQtyEnteredLblText("")
            SetManfPartNumTxtText("")
            SetStockNumLblText("")
            SetDescriptionLblText("")
            SetUserNameLblText("")
            SetAccountNameLblText("")
            SetQtyInstkLblText("")
            SetQtyEnteredLblText("")
            SetImage1Visible(False)
            SetPicture1Visible(False)
            ' Clearing the scan here keeps it from reaching the remaining mode checks.
            BarcoderRec = ""
            NameOKFlag = True
            AccountOKFlag = True
            StockNumOKFlag = False
            QtyOKFlag = False
            BarcoderOn = 1
        End If

        ' Check-on-order mode also marks name and account as accepted and starts at the
        ' stock-number prompt.
        If Len(BarcoderRec) > 0 And Microsoft.VisualBasic.Left(BarcoderRec, 11) = "0CHKONORDER" Then
            RequisitionFlag = False
            UpdateInvFlag = False
            PlaceOnOrderFlag = False
            CheckIfOrderedFlag = True
            If WirlessBarcoderFlag = 0 Then
                TmpOrderPromptFile = "0@B1@C5@V" & AddZero(BarcoderPrompt.CheckIfOnOrderPromptVoiceNum) & "@1,1,0," & BarcoderPrompt.CheckIfOnOrderPrompt
                SerialOutString2 = "@C2@V" & AddZero(BarcoderPrompt.StockNumPromptVoiceNum) & "@3,1,1," & BarcoderPrompt.StockNumPrompt
            End If
            If WirlessBarcoderFlag = 1 Then
                TmpOrderPromptFile = "0@B1@C0@V" & AddZero(BarcoderPrompt.CheckIfOnOrderPromptVoiceNum) & "@1,1,0," & BarcoderPrompt.CheckIfOnOrderPrompt
                SerialOutString2 = "@C2@V" & AddZero(BarcoderPrompt.StockNumPromptVoiceNum) & "@3,1,1," & BarcoderPrompt.StockNumPrompt
            End If
            SerialPort2.Write(TmpOrderPromptFile & SerialOutString2 & Chr(4))
            SetActionLblText(BarcoderPrompt.CheckIfOnOrderPrompt)
            SetQtyEnteredLblText("")
            SetManfPartNumTxtText("")
            SetStockNumLblText("")
            SetDescriptionLblText("")
            SetUserNameLblText("")
            SetAccountNameLblText("")
            SetQtyInstkLblText("")
            SetQtyEnteredLblText("")
            SetImage1Visible(False)
            SetPicture1Visible(False)
            NameOKFlag = True
            AccountOKFlag = True
            StockNumOKFlag = False
            QtyOKFlag = False
            BarcoderOn = 1
        End If

        ' Place-on-order mode needs a name but no account, so only AccountOKFlag is preset.
        If Len(BarcoderRec) > 0 And Microsoft.VisualBasic.Left(BarcoderRec, 9) = "0PLACEODR" Then
            RequisitionFlag = False
            UpdateInvFlag = False
            PlaceOnOrderFlag = True
            CheckIfOrderedFlag = False
            If WirlessBarcoderFlag = 0 Then
                TmpOrderPromptFile = "0@B1@C5@V" & AddZero(BarcoderPrompt.PlaceOnOrderPromptVoiceNum) & "@1,1,0," & BarcoderPrompt.PlaceOnOrderPrompt
                SerialOutString2 = "@C2@V" & AddZero(BarcoderPrompt.NamePromptVoiceNum) & "@3,1,1," & BarcoderPrompt.NamePrompt
            End If
            If WirlessBarcoderFlag = 1 Then
                TmpOrderPromptFile = "0@B1@C0@V" & AddZero(BarcoderPrompt.PlaceOnOrderPromptVoiceNum) & "@1,1,0," & BarcoderPrompt.PlaceOnOrderPrompt
                SerialOutString2 = "@C2@V" & AddZero(BarcoderPrompt.NamePromptVoiceNum) & "@3,1,1," & BarcoderPrompt.NamePrompt
            End If

            SerialPort2.Write(TmpOrderPromptFile & SerialOutString2 & Chr(4))
            SetActionLblText(BarcoderPrompt.PlaceOnOrderPrompt)
            SetQtyEnteredLblText("")
            SetManfPartNumTxtText("")
            SetStockNumLblText("")
            SetDescriptionLblText("")
            SetUserNameLblText("")
            SetAccountNameLblText("")
            SetQtyInstkLblText("")
            SetQtyEnteredLblText("")
            SetImage1Visible(False)
            SetPicture1Visible(False)
            BarcoderRec = ""
            NameOKFlag = False
            AccountOKFlag = True
            StockNumOKFlag = False
            QtyOKFlag = False
            BarcoderOn = 1
        End If

' Reached after a failed lookup or validation (BarcoderOn = 0) or by falling through. It reprompts
' for the first step not yet accepted, checking name, then account, then stock number, and exits
' after one prompt; when all three are accepted, nothing is sent.
LabelDone9:
        ' BarcoderOn is 1 whenever a block has already replied, which prevents a second reply for
        ' the same scan.
        If BarcoderOn = 0 Then
            ' Name missing: shows the current mode header and the name prompt.
            If NameOKFlag = False Then
                If RequisitionFlag Then
                    If WirlessBarcoderFlag = 0 Then
                        TmpOrderPromptFile = "0@B1@C5@1,1,0," & BarcoderPrompt.RequisitionPrompt
                    End If
                    If WirlessBarcoderFlag = 1 Then
                        TmpOrderPromptFile = "0@B1@C0@1,1,0," & BarcoderPrompt.RequisitionPrompt
                    End If
                End If
                If UpdateInvFlag Then
                    If WirlessBarcoderFlag = 0 Then
                        TmpOrderPromptFile = "0@B1@C5@1,1,0," & BarcoderPrompt.UpdateInventoryPrompt
                    End If
                    If WirlessBarcoderFlag = 1 Then
                        TmpOrderPromptFile = "0@B1@C0@1,1,0," & BarcoderPrompt.UpdateInventoryPrompt
                    End If
                End If
                If CheckIfOrderedFlag Then
                    If WirlessBarcoderFlag = 0 Then
                        TmpOrderPromptFile = "0@B1@C5@1,1,0," & BarcoderPrompt.CheckIfOnOrderPrompt
                    End If
                    If WirlessBarcoderFlag = 1 Then
                        TmpOrderPromptFile = "0@B1@C0@1,1,0," & BarcoderPrompt.CheckIfOnOrderPrompt
                    End If
                End If
                If PlaceOnOrderFlag Then
                    If WirlessBarcoderFlag = 0 Then
                        TmpOrderPromptFile = "0@B1@C5@1,1,0," & BarcoderPrompt.PlaceOnOrderPrompt
                    End If
                    If WirlessBarcoderFlag = 1 Then
                        TmpOrderPromptFile = "0@B1@C0@1,1,0," & BarcoderPrompt.PlaceOnOrderPrompt
                    End If
                End If
                If WirlessBarcoderFlag = 0 Then
                    SerialOutString2 = "@C2@V" & AddZero(BarcoderPrompt.NamePromptVoiceNum) & "@3,1,1," & BarcoderPrompt.NamePrompt
                End If
                If WirlessBarcoderFlag = 1 Then
                    SerialOutString2 = "@C2@V" & AddZero(BarcoderPrompt.NamePromptVoiceNum) & "@3,1,1," & BarcoderPrompt.NamePrompt
                End If
                SerialPort2.Write(TmpOrderPromptFile & SerialOutString2 & Chr(4))
                BarcoderRec = ""
                Exit Sub
            End If
            ' Account missing: shows the current mode header and the account prompt.
            If AccountOKFlag = False Then
                If RequisitionFlag Then
                    If WirlessBarcoderFlag = 0 Then
                        TmpOrderPromptFile = "0@B1@C5@1,1,0," & BarcoderPrompt.RequisitionPrompt
                    End If
                    If WirlessBarcoderFlag = 1 Then
                        TmpOrderPromptFile = "0@B1@C0@1,1,0," & BarcoderPrompt.RequisitionPrompt
                    End If
                End If
                If UpdateInvFlag Then
                    If WirlessBarcoderFlag = 0 Then
                        TmpOrderPromptFile = "0@B1@C5@1,1,0," & BarcoderPrompt.UpdateInventoryPrompt
                    End If
                    If WirlessBarcoderFlag = 1 Then
                        TmpOrderPromptFile = "0@B1@C0@1,1,0," & BarcoderPrompt.UpdateInventoryPrompt
                    End If
                End If
                If CheckIfOrderedFlag Then
                    If WirlessBarcoderFlag = 0 Then
                        TmpOrderPromptFile = "0@B1@C5@1,1,0," & BarcoderPrompt.CheckIfOnOrderPrompt
                    End If
                    If WirlessBarcoderFlag = 1 Then
                        TmpOrderPromptFile = "0@B1@C0@1,1,0," & BarcoderPrompt.CheckIfOnOrderPrompt
                    End If
                End If
                If PlaceOnOrderFlag Then
                    If WirlessBarcoderFlag = 0 Then
                        TmpOrderPromptFile = "0@B1@C5@1,1,0," & BarcoderPrompt.PlaceOnOrderPrompt
                    End If
                    If WirlessBarcoderFlag = 1 Then
                        TmpOrderPromptFile = "0@B1@C0@1,1,0," & BarcoderPrompt.PlaceOnOrderPrompt
                    End If
                End If

                If WirlessBarcoderFlag = 0 Then
                    SerialOutString2 = "@C2@V" & AddZero(BarcoderPrompt.AccountNumPromptVoiceNum) & "@3,1,1," & BarcoderPrompt.AccountNumPrompt
                End If
                If WirlessBarcoderFlag = 1 Then
                    SerialOutString2 = "@C2@V" & AddZero(BarcoderPrompt.AccountNumPromptVoiceNum) & "@3,1,1," & BarcoderPrompt.AccountNumPrompt
                End If
                SerialPort2.Write(TmpOrderPromptFile & SerialOutString2 & Chr(4))
                BarcoderRec = ""
                Exit Sub
            End If

            ' Stock number missing: shows the current mode header and the stock-number prompt.
            If StockNumOKFlag = False Then
                If RequisitionFlag Then
                    If WirlessBarcoderFlag = 0 Then
                        TmpOrderPromptFile = "0@B1@C5@1,1,0," & BarcoderPrompt.RequisitionPrompt
                    End If
                    If WirlessBarcoderFlag = 1 Then
                        TmpOrderPromptFile = "0@B1@C0@1,1,0," & BarcoderPrompt.RequisitionPrompt
                    End If
                End If
                If UpdateInvFlag Then
                    If WirlessBarcoderFlag = 0 Then
                        TmpOrderPromptFile = "0@B1@C5@1,1,0," & BarcoderPrompt.UpdateInventoryPrompt
                    End If
                    If WirlessBarcoderFlag = 1 Then
                        TmpOrderPromptFile = "0@B1@C0@1,1,0," & BarcoderPrompt.UpdateInventoryPrompt
                    End If
                End If
                If CheckIfOrderedFlag Then
                    If WirlessBarcoderFlag = 0 Then
                        TmpOrderPromptFile = "0@B1@C5@1,1,0," & BarcoderPrompt.CheckIfOnOrderPrompt
                    End If
                    If WirlessBarcoderFlag = 1 Then
                        TmpOrderPromptFile = "0@B1@C0@1,1,0," & BarcoderPrompt.CheckIfOnOrderPrompt
                    End If
                End If
                If PlaceOnOrderFlag Then
                    If WirlessBarcoderFlag = 0 Then
                        TmpOrderPromptFile = "0@B1@C5@1,1,0," & BarcoderPrompt.PlaceOnOrderPrompt
                    End If
                    If WirlessBarcoderFlag = 1 Then
                        TmpOrderPromptFile = "0@B1@C0@1,1,0," & BarcoderPrompt.PlaceOnOrderPrompt
                    End If
                End If
                If WirlessBarcoderFlag = 0 Then
                    SerialOutString2 = "@C2@V" & AddZero(BarcoderPrompt.StockNumPromptVoiceNum) & "@3,1,1," & BarcoderPrompt.StockNumPrompt
                End If
                If WirlessBarcoderFlag = 1 Then
                    SerialOutString2 = "@C2@V" & AddZero(BarcoderPrompt.StockNumPromptVoiceNum) & "@3,1,1," & BarcoderPrompt.StockNumPrompt
                End If
                SerialPort2.Write(TmpOrderPromptFile & SerialOutString2 & Chr(4))
                BarcoderRec = ""
                Exit Sub
            End If

        End If

    End Sub 'SerialPort2_DataReceived 

End Class
