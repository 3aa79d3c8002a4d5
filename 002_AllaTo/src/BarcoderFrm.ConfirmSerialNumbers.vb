' Handles the Continue button that confirms the serial-number selection and then carries out the
' pending stock action: a requisition issue or return, an inventory count update, or a stockroom
' order. The handler reads state held on the form, such as TmpStockNum, TempQtyEntered and the
' mode flags, and updates shared labels, timers and the progress bar. It first checks that the
' number of checked serials matches the entered quantity and loads the inventory row. It then
' stops the timers and marks the chosen serials, logs transactions and adjusts stock, and finally
' hides the serial list and restarts Timer1 to wait for the next stock number.
Imports AllaTo.PRIDANIA

Partial Friend Class BarcoderFrm
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Relies on TempQtyEntered and TmpStockNum already being set by the form before the serial
    ''' list was shown.
    ''' </summary>
    Private Sub ContinueCmd_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ContinueCmd.Click
        Dim report As MsgBoxResult

        Dim PurchaseInfoInstance As New PurchaseInfo
        Dim InventoyInfoInstance As New InventoryInfo
        Dim TmpSellPrice As Single
        Dim TmpItemCost As Single
        Dim InvAdjtInfoInstance As New InventoryAdjustmentInfo

        Dim StockRoomOrdersInstance As New StockRoomOrders

        Dim RequisitionInfoInstance As New RequisitionInfo
        Dim SerialNumInfoInstance As New SerialNumberInfo
        Dim SalesInfoInstance As New SalesInfo

        ' Math.Abs lets a negative quantity (a return) be compared with the checked count, so both
        ' -3 and 3 require exactly three checked serials; the two comparisons together just test
        ' for inequality.
        If SerialNumberLst.CheckedIndices.Count < Math.Abs(TempQtyEntered) Or _
            SerialNumberLst.CheckedIndices.Count > Math.Abs(TempQtyEntered) Then
            'then incorrect quantity of serial numbers selected
            If LanguageFlag = EngSpanFlag.EnglishFlag Then
                ' The title carries the required count, so the user sees how many serials to
                ' check.
                report = MsgBox("Incorrect Quantity of serial Numbers Selected", MsgBoxStyle.Critical, "Need To Select " & Math.Abs(TempQtyEntered) & "  Serial Numbers")
            End If
            If LanguageFlag = EngSpanFlag.SpanishFlag Then
                ' Leaves the form as it is so the user can correct the checks and press Continue
                ' again.
                report = MsgBox("Cantidad incorrecta de números de serie seleccionados", MsgBoxStyle.Critical, "Por favor selecto " & Math.Abs(TempQtyEntered) & "  Números de serie")
                Exit Sub
            End If
        Else
            Dim ds As DataSet
            ' The Inventory row decides below whether the item is serialized; without a row
            ' nothing is changed.
            ds = InventoyInfoInstance.GetStockNumInfo(TmpStockNum)
            If ds.Tables("Inventory").Rows.Count = 0 Then
                Exit Sub
            End If

            ' Both timers are stopped so their handlers cannot fire while the loops below yield
            ' through DoEvents.
            Timer2.Enabled = False
            Timer1.Stop()

            '****************************************************************************
            Dim CheckCount As Integer
            Dim SelIdx As Integer

            ' A positive requisition quantity means items are being issued, so each checked serial
            ' is marked as issued.
            If SerializedInvFlag = 1 And TempQtyEntered > 0 _
              And RequisitionFlag = True Then

                If ds.Tables("Inventory").Rows(0)("Serialized") = True Then

                    If SerialNumberLst.Items.Count > 0 Then
                        ProgressBar1.Visible = True
                        ' Maximum equals the item count so the 1-based SelIdx assigned to Value
                        ' stays in range; SelIdx - 1 converts it to the list's 0-based index.
                        ProgressBar1.Maximum = SerialNumberLst.Items.Count
                    End If

                    CheckCount = 0
                    For SelIdx = 1 To SerialNumberLst.Items.Count
                        ProgressBar1.Value = SelIdx
                        If SerialNumberLst.GetItemChecked(SelIdx - 1) Then
                            SerialNumInfoInstance.MarkAsIssued(TmpStockNum, CStr(SerialNumberLst.Items(SelIdx - 1)))
                            CheckCount = CheckCount + 1
                        End If
                        ' Stops scanning once enough serials are handled; with 5 items, quantity 2
                        ' and items 1 and 3 checked, the loop exits at item 3 and never reads
                        ' items 4 and 5.
                        If CheckCount = TempQtyEntered Then
                            'Then do not Need to check to see if the rest of the serial numbers are checked.
                            Exit For
                        End If
                        ' Yields to the message loop so the progress bar repaints during long
                        ' lists.
                        System.Windows.Forms.Application.DoEvents()
                    Next SelIdx
                End If
                ProgressBar1.Visible = False
            End If
            ' A negative requisition quantity is a return, so checked serials are marked as not
            ' issued.
            If SerializedInvFlag = 1 And TempQtyEntered < 0 _
              And RequisitionFlag = True Then
                If ds.Tables("Inventory").Rows(0)("Serialized") = True Then

                    If SerialNumberLst.Items.Count > 0 Then
                        ProgressBar1.Visible = True
                        ProgressBar1.Maximum = SerialNumberLst.Items.Count
                    End If

                    CheckCount = 0
                    For SelIdx = 1 To SerialNumberLst.Items.Count
                        ProgressBar1.Value = SelIdx
                        If SerialNumberLst.GetItemChecked(SelIdx - 1) Then
                            SerialNumInfoInstance.MarkAsNOTIssued(TmpStockNum, CStr(SerialNumberLst.Items(SelIdx - 1)))
                            CheckCount = CheckCount + 1

                        End If
                        If CheckCount = TempQtyEntered Then
                            'Then do not Need to check to see if the rest of the serial numbers are checked.
                            Exit For
                        End If
                        System.Windows.Forms.Application.DoEvents()
                    Next SelIdx
                End If
                ProgressBar1.Visible = False
            End If

            If SerializedInvFlag = 1 And UpdateInvFlag = True Then
                If ds.Tables("Inventory").Rows(0)("Serialized") = True Then
                    ' In update mode the whole list and progress bar are passed, so the per-serial
                    ' choice between issued and not issued is made inside MarkIssued_NOTIssued.
                    SerialNumInfoInstance.MarkIssued_NOTIssued(TmpStockNum, SerialNumberLst, ProgressBar1)
                End If
                ProgressBar1.Visible = False
            End If

            ' TmpQty carries the signed entered quantity into the stock adjustment and logging
            ' calls below.
            TmpQty = TempQtyEntered
            QtyEnteredLbl.Text = CStr(TempQtyEntered)
            '*******************************************************************
            'Trying to solve the SQL Error Code  1111013 
            '     on Transaction logging & update QtyInStockTable
            QtyOKFlag = True
            If RequisitionFlag = True Then
                ' Cost is fetched once and reused for every transaction logged in this click.
                TmpItemCost = PurchaseInfoInstance.GetItemCost(TmpStockNum)

                ' When IncludeRetailSellPrice is not 1, TmpSellPrice keeps its default of 0 and is
                ' logged as 0.
                If IncludeRetailSellPrice = 1 Then
                    If RequisitionSellPriceLogging = EngSpanFlag.EnglishFlag Then
                        TmpSellPrice = InventoyInfoInstance.GetSellPrice(TmpStockNum)
                    End If
                    If RequisitionSellPriceLogging = EngSpanFlag.SpanishFlag Then
                        TmpSellPrice = PurchaseInfoInstance.GetLastMarkedUpSellPrice(TmpStockNum)
                    End If
                End If

                ' Stock is adjusted once by the full quantity, separately from the per-serial
                ' logging that follows.
                InventoyInfoInstance.AdjustInventoryQty(TmpStockNum, TmpQty, WarehouseCmb.Text)
                ' When SerializedInvFlag is not 1, the requisition adjusts stock here but logs no
                ' transaction.
                If SerializedInvFlag = 1 Then
                    If ds.Tables("Inventory").Rows(0)("Serialized") = True Then
                        ' Counts the serial records actually logged; this count is what is
                        ' reported to the web cart sales record.
                        Dim tmp_Qty As Integer
                        tmp_Qty = 0
                        'Then a record for each serial number must be logged.

                        If SerialNumberLst.Items.Count > 0 Then
                            ProgressBar1.Visible = True
                            ProgressBar1.Maximum = SerialNumberLst.Items.Count
                        End If

                        CheckCount = 0
                        For SelIdx = 1 To SerialNumberLst.Items.Count
                            ProgressBar1.Value = SelIdx
                            If SerialNumberLst.GetItemChecked(SelIdx - 1) Then
                                tmp_Qty = tmp_Qty + 1
                                ' Each serial gets its own transaction with quantity 1, so three
                                ' checked serials produce three records of 1 each.
                                RequisitionInfoInstance.LogTransaction(TmpStockNum, TmpAccntNum, TmpAccntName, TmpPartNum, TmpFullName, 1, WarehouseCmb.Text, CStr(SerialNumberLst.Items(SelIdx - 1)), TmpItemCost, TmpSellPrice)
                                CheckCount = CheckCount + 1
                            End If
                            If CheckCount = TempQtyEntered Then
                                'Then do not Need to check to see if the rest of the serial numbers are checked.
                                Exit For
                            End If
                            System.Windows.Forms.Application.DoEvents()
                        Next SelIdx
                        ProgressBar1.Visible = False

                        ' The order key is the customer order number label when CartBarcodeReqMode
                        ' is EnglishFlag, otherwise the account number; the issued quantity is
                        ' logged only if a matching Sales row exists. ds is reused here because
                        ' the Inventory table is not read again.
                        If WebShoppingCartFlag = 1 Then
                            Dim tmpCode As String
                            If CartBarcodeReqMode = EngSpanFlag.EnglishFlag Then
                                tmpCode = CustomerOrderNumLbl.Text
                            Else
                                tmpCode = TmpAccntNum
                            End If
                            ds = SalesInfoInstance.GetSalesInfo(tmpCode, "CustomerOrderNum_StockNum", TmpStockNum)
                            If ds.Tables("Sales").Rows.Count > 0 Then
                                SalesInfoInstance.LogQtyIssued(tmpCode, TmpStockNum, tmp_Qty)
                            End If
                        End If

                    Else
                        'This block of code was moved out of the above If-Block to allow the logging of non-Serialized inventory
                        RequisitionInfoInstance.LogTransaction(TmpStockNum, TmpAccntNum, TmpAccntName, TmpPartNum, TmpFullName, TempQtyEntered, WarehouseCmb.Text, "", TmpItemCost, TmpSellPrice)

                        ' Non-serialized items log one transaction with the whole quantity and an
                        ' empty serial, and the same quantity goes to the cart record.
                        If WebShoppingCartFlag = 1 Then
                            Dim tmpCode As String
                            If CartBarcodeReqMode = EngSpanFlag.EnglishFlag Then
                                tmpCode = CustomerOrderNumLbl.Text
                            Else
                                tmpCode = TmpAccntNum
                            End If
                            ds = SalesInfoInstance.GetSalesInfo(tmpCode, "CustomerOrderNum_StockNum", TmpStockNum)
                            If ds.Tables("Sales").Rows.Count > 0 Then
                                SalesInfoInstance.LogQtyIssued(tmpCode, TmpStockNum, TempQtyEntered)
                            End If
                        End If
                    End If
                End If

                ' Shows the refreshed warehouse stock as a plain integer.
                QtyInstkLbl.Text = Format(InventoyInfoInstance.GetQtyInStock(TmpStockNum, WarehouseCmb.Text), "########0")
                QtyOKFlag = True

                Infotxt.Visible = True
                ' RGB builds an OLE colour value, which FromOle converts to a .NET Color.
                Infotxt.ForeColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 0)) 'vbYellow
                Infotxt.Text = BarcoderPrompt.StockNumPrompt
                ' Clearing StockNumOKFlag and restarting Timer1 returns the form to waiting for a
                ' stock number; Timer2 stays disabled.
                StockNumOKFlag = False
                Timer1.Start()
                EnterTxt.Text = ""
                '******************************************************************************************

            ElseIf UpdateInvFlag = True Then
                '"Inventory" Logging added 16 July 2013
                InvAdjtInfoInstance.LogUpdateDifference(TmpStockNum, TmpPartNum, TmpFullName, TmpQty, Format(Now, ComputerDateFormat), BarcoderType, WarehouseCmb.Text)
                ' Runs after the adjustment record is logged, then the stock shown is re-read from
                ' storage.
                InventoyInfoInstance.UpdateQtyInStock(TmpStockNum, TmpQty, "", WarehouseCmb.Text)
                ' The label shows the text form held in TmpQtyStr rather than the numeric value.
                QtyEnteredLbl.Text = TmpQtyStr
                QtyInstkLbl.Text = Format(InventoyInfoInstance.GetQtyInStock(TmpStockNum, WarehouseCmb.Text), "########0")
                QtyOKFlag = True


                Infotxt.Visible = True
                Infotxt.ForeColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 0)) 'vbYellow
                Infotxt.Text = BarcoderPrompt.StockNumPrompt
                StockNumOKFlag = False
                Timer1.Start()
                EnterTxt.Text = ""

                '*******************************************************************


            ElseIf PlaceOnOrderFlag = True Then
                ' Placing on order records a stockroom order only; stock levels are not changed
                ' and QtyOKFlag is cleared instead of set.
                StockRoomOrdersInstance.AddStockroomOrder(TmpStockNum, TmpPartNum, TmpFullName, "", TmpQty)
                QtyOKFlag = False
                Infotxt.Visible = True
                Infotxt.ForeColor = System.Drawing.ColorTranslator.FromOle(RGB(255, 255, 0)) 'vbYellow
                Infotxt.Text = BarcoderPrompt.StockNumPrompt
                StockNumOKFlag = False
                Timer1.Start()
                EnterTxt.Text = ""
            End If

            ' The serial selection controls are hidden after every branch, including when no mode
            ' flag is set.
            SerialNumberInfoLbl.Visible = False
            SerialNumberLst.Visible = False
            SerialNumberLbl.Visible = False
            MultiSelectFrame.Visible = False
            ContinueCmd.Visible = True

            EnterTxt.Enabled = True
            ' Focus is moved only for the keyboard-wedge scanner type, which types into EnterTxt.
            If BarcoderType = "KBD Wedge" Then
                EnterTxt.Focus()
            End If
            ' Shown at 229 and hidden again here, so the Continue button always ends hidden.
            ContinueCmd.Visible = False
        End If

    End Sub

End Class
