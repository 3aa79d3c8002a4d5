Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class BarcoderFrm
    Inherits System.Windows.Forms.Form
    '**************************************************************************************
    ' Class Name:             BarcoderFrm (VB.NET WINDOWS FORM)
    ' Class Type:             BarcoderFrm (INVENTORY VB.NET CLASS)
    ' Class Purpose:          Perform Inventory Functions
    ' Functions:              GetQty - Gets the Qty Entered by the user as part of the invntory function
    '                         GetSerialQty - Gets the Qty Entered by the user as part of the invntory function for SERIALIZED items
    '                         txtEnter_KeyPress - Key Press Event ( Presses Cr )
    '                         GetQty - Funciton that returns the qty of the item entered by the user
    '                         GetSerialQty - Function to get the Serial Qty
    ' Global Data Usage:      GLOBAL.VB
    '                           UpdateInvFlag, WareHouseNumber, QtyOKFlag,StockNumOKFlag, GlobalStockNum
    '                           GlobalManfPartNum, NegativeInvFlag, GlobalPurchaseOrderQty, GlobalTotalQtyToRecieve
    ' Version 1.0
    ' Version 5.2.1  Add Serial Number Logging to INVENTORY
    ' Created:                June 1, 2003
    ' Revisions
    '   Version 5.3  - 2-11-04
    ' Delete Socket Sub System
    ' Version 9.0 - 8-29-04
    ' Eliminate Update Inventory using Barcode Flag
    ' Add Purchase Transaction Logging
    ' Fix INVENTORY UPDATE BUG when ADDING ITEMS
    ' Version 9.1 Rollback
    ' DATE: 9-29-04
    ' Add Sell Price Logging
    ' Version 9.2 EDIT - Add Negative Inventory Prompt when Qty > Qty in Stock
    ' Date : 9-2-05
    ' Version 9.2.8 3-31-06
    ' ADD Serial Number Barcoder
    ' Version 10.7 08/04/07
    ' Version 1.0.2507 eliminate false negative inventory warning fix bug
    '***************************************************************************************
    'Version 10.8 06/27/07
    ' Add Update Inventory OPTION
    'Version 2.0.1032.922
    ' Eliminate the Extra Hyphen
    '**************************************************************
    'Version 2.0.1128.1802
    ' TmpCustomerOrderNum changes 
    ' ADD Reset System
    'Version 2.0.1132.2000
    ' ADD Speeds for the vbs file to contain the speed
    ' of the speech feature
    ' Version 2.0.1206.1752
    'adjust format del, added speed field, del transact code
    'Version 2.0.1212.2258 - add red quantity warning to versions below 2.0.1001
    'Version 2.0.2448.19387
    ' Went to an All Procedure System
    '    called subrutines pasreSerialNumber
    '        parseOemPart
    '        parseStockNum
    '        parseSLU
    '        parseUPC
    '        parseQty
    '        parseUNDO
    'Version 2.0.2453.22976
    'Removed Serial Number Selection Delay (sndCheck3)
    'Added SensativeToneType to REGISTRY

    '***************************************************************
    'Version 2.0.2458.22601
    'AppActivate changes
    'WareHouseNumber = "1"
    'Version 2.0.2483.22390
    ' Fix Sell Price Logging
    'ADD Track Customer Order Num in MFCS
    '***********************************************************************
    'Version 2.0.2486.15933
    'Load and Unload Toystory
    '    Load method = "Problem Loading Toystory - restarting application"
    '    Unload method = "Sending Exit Message to Toystory"
    '************************************************************************
    'Version 2.0.2511.24990
    'ADD Carrent Stock*
    '************************************************************************
    'Version 2.0.2512.25590
    'ADD Customer Name and EndDesc to Selective Backorder
    ' ADD All Parts Ordered Flag
    'Convert all UPC Codes to Upper Class Strings
    '***********************************************************************

    ''' <summary>
    ''' Returns the shared form, building a new one when none exists or the last one was disposed.
    ''' m_InitializingDefInstance is True only while that new form is being constructed.
    ''' </summary>
    Public Shared Property DefInstance() As BarcoderFrm
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New BarcoderFrm()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As BarcoderFrm)
            ' Assigning Nothing makes the next Get build a new form.
            m_vb6FormDefInstance = Value
        End Set
    End Property

    'This variable was added since user exit from Barcode screen and then quit creates error
    'Set to True once BarcoderFrm has been entered and FALSE once it is exitted
    'set in Form Constructor and Destructor
    Public Property IsInitializing() As Boolean
        Get
            Return m_IsInitializing
        End Get
        Set(ByVal Value As Boolean)
            m_IsInitializing = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns True once the quantity has been handled in the active mode; Return 0 and Return 1
    ''' convert to False and True. If no mode flag is set, nothing is logged and the result is
    ''' False.
    ''' </summary>
    Public Function GetQty() As Boolean
        Dim BarcoderVoice1 As New VIC.BarcoderVoice
        Dim QtyInStock As Integer
        Dim InvAdjustInfoObj As VIC.InventoryAdjustmentInfo
        Dim InfoObj As VIC.InventoryInfo
        Dim VarToSet As String
        Dim ConObj As VIC.ConnectionStrings
        Dim ItemCost, SellPrice As Single
        Dim AnswerFlag As Boolean
        Dim InsufficientFrmObj As New InsufficientStockQtyFrm
        Dim PurchInfoObj As New VIC.PurchaseInfo


        '***********************************************************
        Dim MsgBoxAnswer As MsgBoxResult
        Dim TmpQtyInt As Integer
        Dim RequisitionObj As VIC.RequisitionInfo
        Dim SalesInfoObj As VIC.SalesInfo
        Dim TmpDS As DataSet
        InfoObj = New VIC.InventoryInfo
        InvAdjustInfoObj = New VIC.InventoryAdjustmentInfo
        Dim PlaceOnOrderObj As New VIC.StockRoomOrders
        'Version 10.8 6-28-09
        'ADD Updating Inventory
        RequisitionObj = New VIC.RequisitionInfo
        ConObj = New VIC.ConnectionStrings
        SalesInfoObj = New VIC.SalesInfo
        'version 6.1  6-10-05
        ' add accnt num to serial # menu
        VarToSet = ""

        ' The lockout is checked only in update mode. This exit leaves the entry text and
        ' QtyOKFlag unchanged and does not start Timer1.
        If GlobalS.UpdateInvFlag = True Then
            If BarcoderVoice1.GetBarcodeLockOutUpdate = True Then
                Select Case GlobalS.LanguageFlag
                    Case 0
                        MsgBoxAnswer = MsgBox("The Barcode Screen is Locked Out for Update at this time", MsgBoxStyle.Exclamation, "Please Try Again Later")
                    Case 1
                        MsgBoxAnswer = MsgBox("La Barcode pantalla es inasequible Para la actualización en este tiempo", MsgBoxStyle.Exclamation, "Intento Otra vez")
                End Select
                Return 0
            End If
        End If
        AnswerFlag = True
        ' Clearing the label first means an abandoned prompt leaves it blank rather than showing
        ' the previous quantity.
        SetQtyEnteredLblText("")
        'Access Version 1.0
        If GlobalS.SupressBarcodePromptsFlag = 1 Then
            ' With prompts suppressed, every scan counts as a quantity of 1 and no validation
            ' runs.
            VarToSet = "1"
        Else
            Select Case GlobalS.LanguageFlag
                Case 0
                    ' InputBox returns an empty string on Cancel, which the length check catches.
                    ' Accepting the default gives "0", which GetQty lets through but GetSerialQty
                    ' rejects.
                    VarToSet = InputBox("Please Enter Quantity", "QUANTITY REQUIRED", 0)
                Case 1
                    VarToSet = InputBox("Incorporar por favor la cantidad", "CANTIDAD REQUERIDA", 0)
            End Select
            If Len(Trim(VarToSet)) < 1 Then
                GlobalS.QtyOKFlag = False
                SetEnterTxtText("")
                Timer1.Start()
                Return 0
            ElseIf Not (IsNumeric(VarToSet)) Then
                GlobalS.QtyOKFlag = False
                SetEnterTxtText("")
                Timer1.Start()
                Return 0
            End If
        End If

        'version 8.1.112
        TmpQtyStr = VarToSet   ' set qty Temp var
        ' IsNumeric accepts decimals and CInt rounds half to even, so "2.5" becomes 2 and "3.5"
        ' becomes 4. Text outside the Integer range makes CInt throw.
        TmpQtyInt = CInt(TmpQtyStr)
        SetQtyEnteredLblText(TmpQtyStr)   'display the number that was entered
        ' The mode flags are tested in this order: requisition, then update, then place-on-order.
        ' When several are set, only the first one runs.
        GlobalS.QtyOKFlag = True
        'version 6.3
        ' Add Requistion Does not adjust inventory
        If GlobalS.RequisitionFlag = True Then
            ItemCost = PurchInfoObj.GetItemCost(TmpStockNum)
            QtyInStock = InfoObj.GetQtyInStock(TmpStockNum, WareHouseNumber)
            If GlobalS.IncludeRetailSellPrice = 1 Then
                If GlobalS.RequisitionSellPriceLogging = 0 Then
                    SellPrice = InfoObj.GetSellPrice(TmpStockNum)
                    'version 9.0
                    ' add sell price logging
                ElseIf GlobalS.RequisitionSellPriceLogging = 1 Then
                    SellPrice = PurchInfoObj.GetLastMarkedUpSellPrice(TmpStockNum)
                End If
            End If
            ' When the entered quantity is more than the stock on hand and negative inventory is
            ' off, the quantity is cut to the on-hand amount whether or not the dialog is shown.
            ' For example, 5 entered with 3 in stock issues 3.
            If TmpQtyInt > QtyInStock And GlobalS.NegativeInvFlag = 0 Then
                'Version 9.2
                'Add Negative Inventory Warning
                ' Prompt if Qty enter > qty in stock
                ' Set to bring up Gets qty form and jump to recieved qty txt box
                If ConObj.GetInsufficientStockQtyShowFlag() = True Then
                    ' Here GlobalPurchaseOrderQty carries the on-hand quantity and
                    ' GlobalTotalQtyToRecieve carries the requested quantity. Both are set before
                    ' the dialog opens.
                    GlobalS.GlobalStockNum = TmpStockNum
                    GlobalS.GlobalManfPartNum = TmpPartNum
                    GlobalS.GlobalPurchaseOrderQty = QtyInStock
                    GlobalS.GlobalTotalQtyToRecieve = TmpQtyInt
                    Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                    Try
                        Me.AddOwnedForm(InsufficientFrmObj)
                        InsufficientFrmObj.ShowDialog()
                    Catch ex As Exception
                        ' If the first ShowDialog throws, a new form is shown once more. A second
                        ' failure propagates out of GetQty.
                        InsufficientFrmObj = New InsufficientStockQtyFrm
                        Me.AddOwnedForm(InsufficientFrmObj)
                        InsufficientFrmObj.ShowDialog()
                    End Try
                    Try
                        InsufficientFrmObj = Nothing
                    Catch exc As Exception

                    End Try
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                End If
                TmpQtyInt = QtyInStock
            End If
            ' TmpQtyInt is replaced by the value AdjustInventoryQty returns. That returned value,
            ' not the entered one, is what the requisition log and the cart issue log record.
            TmpQtyInt = InfoObj.AdjustInventoryQty(TmpStockNum, TmpQtyInt, WareHouseNumber)
            RequisitionObj.LogTransaction(TmpStockNum, TmpAccntNum, TmpAccntName, TmpPartNum, TmpFullName, TmpQtyInt, WareHouseNumber, "", ItemCost, SellPrice)
            'Version 2.0.2488.28097
            'Track Cart Customer Order Num when Barcoding 
            If GlobalS.WebShoppingCartFlag = 1 Then
                If GlobalS.CartBarcodeReqMode <> 0 Then
                    ' In cart barcode mode, the account number is used as the customer order
                    ' number.
                    TmpCustomerOrderNum = TmpAccntNum
                End If
                TmpDS = SalesInfoObj.GetSalesInfo(TmpCustomerOrderNum, "CustomerOrderNum_StockNum", TmpStockNum)
                ' The issued quantity is logged against the cart order only when a sales row
                ' exists for that order and stock number.
                If TmpDS.Tables("Sales").Rows.Count > 0 Then
                    SalesInfoObj.LogQtyIssued(TmpCustomerOrderNum, TmpStockNum, TmpQtyInt)
                End If
            End If
            '*************************************************************************
            SetQtyInstkLblText(Format(InfoObj.GetQtyInStock(TmpStockNum, WareHouseNumber), "########0"))
            GlobalS.QtyOKFlag = True
            SetInfotxtVisible(True)
            ' OLE colors are in BGR order, so &HFFFF is red FF, green FF, blue 00, which is
            ' yellow.
            SetInfotxtColor(System.Drawing.ColorTranslator.FromOle(&HFFFF))
            SetInfotxtText(GlobalS.BarcoderPrompt.StockNumPrompt)
            GlobalS.StockNumOKFlag = False
            Timer1.Start()
            SetEnterTxtText("")
            Return 1
            'version 7.6
        ElseIf GlobalS.UpdateInvFlag = True Then
            ' The difference is logged before UpdateQtyInStock runs, and both calls receive the
            ' entered quantity.
            InvAdjustInfoObj.LogUpdateDifference(TmpStockNum, TmpPartNum, TmpFullName, TmpQtyInt, Format(Now, GlobalS.ComputerDateFormat), GlobalS.BarcoderType, WareHouseNumber)
            InfoObj.UpdateQtyInStock(TmpStockNum, TmpQtyInt, "", WareHouseNumber)
            SetQtyEnteredLblText(TmpQtyStr)
            SetQtyInstkLblText(Format(InfoObj.GetQtyInStock(TmpStockNum, WareHouseNumber), "########0"))
            GlobalS.QtyOKFlag = True
            SetInfotxtVisible(True)
            SetInfotxtColor(System.Drawing.ColorTranslator.FromOle(&HFFFF))
            SetInfotxtText(GlobalS.BarcoderPrompt.StockNumPrompt)
            GlobalS.StockNumOKFlag = False
            Timer1.Start()
            SetEnterTxtText("")
            Return 1
        ElseIf GlobalS.PlaceOnOrderFlag = True Then
            'Version 10.8 6-28-09
            'ADD Updating Inventory
            PlaceOnOrderObj.AddStockroomOrder(TmpStockNum, TmpPartNum, TmpFullName, "", TmpQtyInt)
            ' Unlike the other two modes, placing an order leaves QtyOKFlag False.
            GlobalS.QtyOKFlag = False
            SetInfotxtVisible(True)
            SetInfotxtColor(System.Drawing.ColorTranslator.FromOle(&HFFFF))
            SetInfotxtText(GlobalS.BarcoderPrompt.StockNumPrompt)
            GlobalS.StockNumOKFlag = False
            Timer1.Start()
            SetEnterTxtText("")
            Return 1
        End If
    End Function
    ''' <summary>
    ''' Returns 1 while the serial number list is on screen for selection, and 0 otherwise. 0 also
    ''' covers stock numbers that are unknown or not serialized, and serialized items outside
    ''' requisition and update modes.
    ''' </summary>
    Public Function GetSerialQty() As Short
        'Version 8.1.6
        Dim BarcoderVoice1 As New VIC.BarcoderVoice
        Dim VarToSet As String
        Dim PurchInfoObj As New VIC.PurchaseInfo
        Dim MsgBoxAnswer As MsgBoxResult
        Dim InvAdjustInfoObj As VIC.InventoryAdjustmentInfo
        Dim RequisitionObj As VIC.RequisitionInfo
        Dim SerialNumberInfoObj As VIC.SerialNumberInfo
        Dim tmpDS As DataSet
        Dim tmpcntr As Integer

        Dim InfoObj As New VIC.InventoryInfo
        'version 6.1  6-10-05
        ' add accnt num to serial # menu
        'Version 10.8 6-28-09
        'ADD Updating Inventory
        InvAdjustInfoObj = New VIC.InventoryAdjustmentInfo
        Dim PlaceOnOrderObj As New VIC.StockRoomOrders
        RequisitionObj = New VIC.RequisitionInfo
        SerialNumberInfoObj = New VIC.SerialNumberInfo
        VarToSet = ""
        ' The loop prompts again only when too few serial numbers are listed. Every other path
        ' returns or leaves the loop.
        Do
            'version 8.4.337
            If GlobalS.UpdateInvFlag = True Then
                If BarcoderVoice1.GetBarcodeLockOutUpdate = True Then
                    Select Case GlobalS.LanguageFlag
                        Case 0
                            MsgBoxAnswer = MsgBox("The Barcode Screen is Locked Out for Update at this time", MsgBoxStyle.Exclamation, "Please Try Again Later")
                        Case 1
                            MsgBoxAnswer = MsgBox("La Barcode pantalla es inasequible Para la actualización en este tiempo", MsgBoxStyle.Exclamation, "Intento Otra vez")
                    End Select
                    Return 0
                End If
            End If
            'Access Version 1.0
            If GlobalS.SupressBarcodePromptsFlag = 1 Then
                VarToSet = "1"
            Else
                Select Case GlobalS.LanguageFlag
                    Case 0
                        VarToSet = InputBox("Please Enter Quantity", "QUANTITY REQUIRED", 0)
                    Case 1
                        VarToSet = InputBox("Incorporar por favor la cantidad", "CANTIDAD REQUERIDA", 0)
                End Select

                If Len(Trim(VarToSet)) < 1 Then
                    GlobalS.QtyOKFlag = False
                    EnterTxt.Text = ""
                    Timer1.Start()
                    Return 0
                ElseIf Not (IsNumeric(VarToSet)) Then
                    GlobalS.QtyOKFlag = False
                    EnterTxt.Text = ""
                    Timer1.Start()
                    Return 0
                ElseIf Val(VarToSet) = 0 Then
                    GlobalS.QtyOKFlag = False
                    EnterTxt.Text = ""
                    Timer1.Start()
                    Return 0
                End If
            End If
            TmpQtyStr = VarToSet   ' set qty Temp var
            TempQtyEntered = CInt(TmpQtyStr)
            tmpDS = InfoObj.GetStockNumInfo(TmpStockNum)
            ' test for serialized
            If tmpDS.Tables("Inventory").Rows.Count > 0 Then
                ' Only the first inventory row's Serialized field is read.
                If tmpDS.Tables("Inventory").Rows(0).Item("Serialized") = True And GlobalS.RequisitionFlag = True Then   'version 6.2
                    ' With Option Strict Off the string is compared as a number. A negative
                    ' quantity lists issued serial numbers to return, and a positive one lists
                    ' active serial numbers to remove.
                    If TmpQtyStr < 0 Then
                        'Version5.2.1
                        'Serial number loggin
                        SerialNumberLst.Items.Clear()
                        SerialNumberDS = SerialNumberInfoObj.GetIssuedSerialNumbers(TmpStockNum)
                        If SerialNumberDS.Tables("SerialNumbers").Rows.Count > 0 Then
                            ' The counter runs from 1, so rows are read at tmpcntr - 1. Null
                            ' serial numbers are skipped, so the list can be shorter than the
                            ' table.
                            For tmpcntr = 1 To SerialNumberDS.Tables("SerialNumbers").Rows.Count
                                If GlobalS.CheckNull(SerialNumberDS.Tables("SerialNumbers").Rows(tmpcntr - 1).Item("SerialNumber")) = False Then
                                    SerialNumberLst.Items.Add(SerialNumberDS.Tables("SerialNumbers").Rows(tmpcntr - 1).Item("SerialNumber"))
                                End If
                            Next tmpcntr
                        End If
                        'version 8.4.02
                        'language translation
                        Select Case GlobalS.LanguageFlag
                            Case 0
                                ' Abs turns a return quantity of -3 into "Select 3".
                                SerialNumberInfoLbl.Text = "Select " & Math.Abs(CInt(TmpQtyStr)) & " Serial #'s to RETURN"
                            Case 1
                                SerialNumberInfoLbl.Text = "Selecto " & Math.Abs(CInt(TmpQtyStr)) & " Números de serie para volver"

                        End Select
                        '****************************************************
                        ' end of version 8.4.02
                    End If
                    If TmpQtyStr > 0 Then
                        'Version5.2.1
                        'Serial number loggin
                        SerialNumberLst.Items.Clear()
                        SerialNumberDS = SerialNumberInfoObj.GetActiveSerialNumbers(TmpStockNum)
                        If SerialNumberDS.Tables("SerialNumbers").Rows.Count > 0 Then
                            For tmpcntr = 1 To SerialNumberDS.Tables("SerialNumbers").Rows.Count
                                If GlobalS.CheckNull(SerialNumberDS.Tables("SerialNumbers").Rows(tmpcntr - 1).Item("SerialNumber")) = False Then
                                    SerialNumberLst.Items.Add(SerialNumberDS.Tables("SerialNumbers").Rows(tmpcntr - 1).Item("SerialNumber"))
                                End If
                            Next tmpcntr
                        End If
                        'version 8.4.03
                        'language translation
                        Select Case GlobalS.LanguageFlag
                            Case 0
                                SerialNumberInfoLbl.Text = "Select " & Math.Abs(CInt(TmpQtyStr)) & " Serial #'s to Remove"
                            Case 1
                                SerialNumberInfoLbl.Text = "Selecto " & Math.Abs(CInt(TmpQtyStr)) & " Números de serie para quitar"
                        End Select
                        '****************************************************
                        ' end of version 8.4.03

                    End If
                    ' This check counts the list, which leaves out null serial numbers, not the
                    ' table rows. Because of Abs, -3 and 3 both need at least three listed serial
                    ' numbers.
                    If Math.Abs(CInt(TmpQtyStr)) <= SerialNumberLst.Items.Count Then
                        ' In OLE BGR order, &HC0C0FF is red FF, green C0, blue C0 (light pink),
                        ' and &H80 is red 80 (dark red).
                        SerialNumberInfoLbl.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)
                        SerialNumberInfoLbl.ForeColor = System.Drawing.ColorTranslator.FromOle(&H80)
                        SerialNumberInfoLbl.Visible = True
                        SerialNumberLst.Visible = True
                        SerialNumberLbl.Visible = True
                        MultiSelectFrame.Visible = True
                        'version 8.4.05
                        'ADD language support
                        Select Case GlobalS.LanguageFlag
                            Case 0
                                MsgBoxAnswer = MsgBox("Select Serial Numbers" & Chr(13) & "Then Press the Continue Button ", MsgBoxStyle.Information, "Serial Number Selection Required")
                            Case 1
                                MsgBoxAnswer = MsgBox("Seleccionar los números de serie" & Chr(13) & "Then to press the button of the continuation", MsgBoxStyle.Information, "La selección del número de serie requirió")
                        End Select
                        ' end version 8.4.05
                        ContinueCmd.Visible = True
                        EnterTxt.Enabled = False

                        ' The entry box is disabled and the Continue button is shown. The selected
                        ' serial numbers are not processed in this method.
                        Return 1    ' loop back and set cursor focus to txtenter
                        ' wait for items to be selected
                        ' then flow parsing code to OK section with flag = serialnum
                    Else
                        Select Case GlobalS.LanguageFlag
                            Case 0
                                MsgBoxAnswer = MsgBox("Insufficient Qty of Serial Numbers to Select" & Chr(13) & "The System Cannot Locate the serial Numbers for this Quantity", MsgBoxStyle.Information, "This is a Serialized Part")
                            Case 1
                                MsgBoxAnswer = MsgBox("Cantidad No bastantes de números de serie a seleccionar" & Chr(13) & "El sistema no puede localizar los números de serie para esta cantidad", MsgBoxStyle.Information, "Esto es una parte serializada")
                        End Select

                    End If
                ElseIf tmpDS.Tables("Inventory").Rows(0).Item("Serialized") = True And GlobalS.UpdateInvFlag = True Then  '// Return qty item was deleted must retrive serialnumbers from Sales deduct file 
                    'Version 10.8 6-28-09
                    'ADD Updating Inventory
                    'Version5.2.1
                    'Serial number loggin
                    SerialNumberLst.Items.Clear()
                    ' In update mode, the start and end combo boxes get the same serial numbers as
                    ' the list.
                    SerialNumberDS = SerialNumberInfoObj.GetSerialNumbers(TmpStockNum)
                    If SerialNumberDS.Tables("SerialNumbers").Rows.Count > 0 Then
                        For tmpcntr = 1 To SerialNumberDS.Tables("SerialNumbers").Rows.Count
                            If GlobalS.CheckNull(SerialNumberDS.Tables("SerialNumbers").Rows(tmpcntr - 1).Item("SerialNumber")) = False Then
                                SerialNumberLst.Items.Add(SerialNumberDS.Tables("SerialNumbers").Rows(tmpcntr - 1).Item("SerialNumber"))
                                '01-23-12 Had to add these to populate combo boxes where serial number start and end is selected
                                StartSerialNumberCmb.Items.Add(SerialNumberDS.Tables("SerialNumbers").Rows(tmpcntr - 1).Item("SerialNumber"))
                                EndSerialNumberCmb.Items.Add(SerialNumberDS.Tables("SerialNumbers").Rows(tmpcntr - 1).Item("SerialNumber"))
                            End If
                        Next tmpcntr
                    End If
                    'version 8.4.02
                    'language translation
                    Select Case GlobalS.LanguageFlag
                        Case 0
                            SerialNumberInfoLbl.Text = "Select " & Math.Abs(CInt(TmpQtyStr)) & " Serial #'s to RETURN"
                        Case 1
                            SerialNumberInfoLbl.Text = "Selecto " & Math.Abs(CInt(TmpQtyStr)) & " Números de serie para volver"

                    End Select
                    '****************************************************
                    ' end of version 8.4.02

                    If Math.Abs(CInt(TmpQtyStr)) <= SerialNumberLst.Items.Count Then
                        ' Leaving the loop falls through to the shared code below, which shows the
                        ' selection controls.
                        Exit Do
                    Else
                        'version 8.4.05
                        'ADD language support
                        Select Case GlobalS.LanguageFlag
                            Case 0
                                MsgBoxAnswer = MsgBox("Insufficient Qty of Serial Numbers to Select" & Chr(13) & "The System Cannot Locate the serial Numbers for this Quantity", MsgBoxStyle.Information, "This is a Serialized Part")
                            Case 1
                                MsgBoxAnswer = MsgBox("Cantidad No bastantes de números de serie a seleccionar" & Chr(13) & "El sistema no puede localizar los números de serie para esta cantidad", MsgBoxStyle.Information, "Esto es una parte serializada")
                        End Select

                    End If

                Else
                    ' Serial numbers are not listed for items that are not serialized, or that are
                    ' serialized but outside requisition and update modes. This exit returns 0
                    ' with nothing shown.
                    Exit Function
                End If
            Else
                ' No inventory row exists for the stock number, so the function returns 0.
                Exit Function
            End If
        Loop
        SerialNumberInfoLbl.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0C0FF)
        SerialNumberInfoLbl.ForeColor = System.Drawing.ColorTranslator.FromOle(&H80)
        SerialNumberInfoLbl.Visible = True
        SerialNumberLst.Visible = True
        SerialNumberLbl.Visible = True
        MultiSelectFrame.Visible = True
        'version 8.4.05
        'ADD language support
        Select Case GlobalS.LanguageFlag
            Case 0
                MsgBoxAnswer = MsgBox("Select Serial Numbers" & Chr(13) & "Then Press the Continue Button ", MsgBoxStyle.Information, "Serial Number Selection Required")
            Case 1
                MsgBoxAnswer = MsgBox("Seleccionar los números de serie" & Chr(13) & "Then to press the button of the continuation", MsgBoxStyle.Information, "La selección del número de serie requirió")
        End Select
        ' end version 8.4.05
        ContinueCmd.Visible = True
        EnterTxt.Enabled = False

        Return 1    ' loop back and set cursor focus to txtenter
        ' return should set focus to serial numbers in list box
    End Function


End Class
