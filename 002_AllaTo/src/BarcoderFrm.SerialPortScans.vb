' Reads one barcode scan from the serial port, trims its line terminator and any leading asterisk,
' and routes the text by its content. Mode codes (REQSTK, UPDATEINV, CHKONORDER, PLACEODR) choose
' the working mode, clear the display and reset the progress flags. Text starting with NA is
' looked up as an employee and text starting with AC as an account. Any other text is looked up as
' a stock number, but only once the name and account steps are both accepted. NameOKFlag,
' AccountOKFlag and StockNumOKFlag are form-level and carry progress from one scan to the next, so
' a scan is judged by what earlier scans achieved. A failed lookup, or text that no branch claims,
' ends at skip1, which prompts again for the earliest step not yet satisfied.
Imports VB = Microsoft.VisualBasic
Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Data
Imports System.Data.OleDb


Partial Friend Class BarcoderFrm
    Inherits System.Windows.Forms.Form

#Region " Barcoder Declarations "

#End Region

    ''' <summary>
    ''' Delegate type for a method that takes a NotifyCommand and a data object; nothing in this
    ''' handler invokes it.
    ''' </summary>
    Public delegate Sub ProcessSocketCommandHandler(ByVal command As NotifyCommand, ByVal data As Object)
    ''' <summary>
    ''' Lets GetSerialQty be run through Me.Invoke on the form's thread; its Short result is
    ''' compared with 1 to decide whether serial-number entry goes ahead.
    ''' </summary>
    Public Delegate Function myDelegate1() As Short

#Region " Barcode SerialPort "

    ''' <summary>
    ''' DataReceived is raised on a secondary thread, so every screen change here goes through the
    ''' Set... helpers, and GetSerialQty is called through Invoke. Each branch that handles the text
    ''' clears tmpShortStr, so the Len(tmpShortStr) &gt; 0 guards skip the branches after it. Most
    ''' branches handle at most one scan; REQSTK and CHKONORDER leave the text set, but later
    ''' prefixes can't match it.
    ''' </summary>
    Private Sub SerialPort1_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived

        ' 1 means the scan was handled, and 0 means a lookup failed. It starts at 0, so text that
        ' no branch claims also reaches the prompt logic at skip1.
        Dim RetValue As Integer

        Dim tmpLongStr As String
        Dim tmpShortStr As String

        Dim DoneReading As Integer

        Dim StkDS As DataSet
        Dim NameDS As DataSet
        Dim AccntDS As DataSet

        ' Fresh data-access objects are created for each scan; nothing from them is kept between
        ' events.
        Dim Inventory As New PRIDANIA.InventoryInfo
        Dim Purchases As New PRIDANIA.PurchaseInfo
        Dim Accounts As New PRIDANIA.AccountInfo
        Dim Customers As New PRIDANIA.CustomerInfo
        Dim Sales As New PRIDANIA.SalesInfo

        tmpLongStr = "'"
        tmpShortStr = ""

        ' The quarter-second pause gives the scanner's burst time to arrive in full, so one scan
        ' is read as one string instead of in pieces.
        GlobalS.WaitTime(0.25)

        tmpLongStr = ""

        DoneReading = 0

        ' Appends whatever is buffered until the port reports no bytes left. DoneReading stays 0
        ' in this handler, so BytesToRead alone ends the loop.
        Do

            If SerialPort1.BytesToRead > 0 Then
                tmpLongStr = tmpLongStr + SerialPort1.ReadExisting()
            End If

        Loop Until SerialPort1.BytesToRead = 0 OrElse DoneReading = 1

        ' A terminator is stripped from the raw text. "12345" followed by CR LF (length 7) ends in
        ' LF, so two characters are dropped, giving "12345". Text ending in a bare CR loses one
        ' character. The CR test looks at tmpLongStr, which still ends in LF in the first case, so
        ' the two tests never both apply.
        If Len(Trim(tmpLongStr)) > 1 Then
            If VB.Right(tmpLongStr, 1) = Chr(10) Then
                tmpShortStr = VB.Left(tmpLongStr, Len(tmpLongStr) - 2)
            End If

            If VB.Right(tmpLongStr, 1) = Chr(13) Then
                tmpShortStr = VB.Left(tmpLongStr, Len(tmpLongStr) - 1)
            End If

        Else
            tmpShortStr = ""
        End If

        ' Text that is too short, or that ends in neither CR nor LF, leaves tmpShortStr empty. The
        ' handler then returns without changing any flag or label.
        If Len(tmpShortStr) = 0 Then
            tmpShortStr = ""
            Exit Sub
        End If

        ' A leading asterisk is dropped, so "*12345" becomes "12345". The length given to Mid only
        ' needs to reach past the end of the string.
        If VB.Left(tmpShortStr, 1) = "*" Then
            tmpShortStr = Mid(tmpShortStr, 2, Len(Trim(tmpShortStr)))
        End If


        ' The stock-number branch needs name and account accepted and stock still pending. It also
        ' rejects the NA/AC prefixes and the mode codes, so those are never looked up as stock
        ' numbers.
        If Len(tmpShortStr) > 0 Then

            ' *** Check if inventory by sorting through stock #s.

            If NameOKFlag = True And AccountOKFlag = True And StockNumOKFlag = False And _
               VB.Left(tmpShortStr, 2) <> "NA" And VB.Left(tmpShortStr, 2) <> "AC" And _
               VB.Left(tmpShortStr, 6) <> "REQSTK" And VB.Left(tmpShortStr, 9) <> "UPDATEINV" And _
               VB.Left(tmpShortStr, 8) <> "PLACEODR" And VB.Left(tmpShortStr, 10) <> "CHKONORDER" Then

                ' The whole remaining text is the stock number; unlike NA and AC, no prefix is
                ' removed.
                TmpStockNum = Mid(tmpShortStr, 1, Len(tmpShortStr))
                StkDS = Inventory.GetStockNumInfo(TmpStockNum)
                ' When the stock number is unknown, StockNumOKFlag is set to False and control
                ' jumps to skip1. With name and account already OK, skip1 asks for the stock
                ' number again.
                If StkDS.Tables("Inventory").Rows.Count = 0 Then
                    RetValue = 0
                    StockNumOKFlag = False
                    GoTo skip1
                End If

                ' A null field becomes a single space, so the label shows a blank instead of the
                ' previous item's text.
                If Not GlobalS.CheckNull(StkDS.Tables("Inventory").Rows(0).Item("PartDescription")) Then
                    TmpDescription = StkDS.Tables("Inventory").Rows(0).Item("PartDescription")
                Else
                    TmpDescription = " "
                End If

                If Not GlobalS.CheckNull(StkDS.Tables("Inventory").Rows(0).Item("ManfPartNum")) Then
                    TmpPartNum = StkDS.Tables("Inventory").Rows(0).Item("ManfPartNum")
                    ' In multi-warehouse mode the column name is built from WareHouseNumber, so a
                    ' WareHouseNumber of "2" reads column "2QtyInStock". The "########0" format
                    ' prints a whole number with no separators and at least one digit.
                    If MultiWarehouseFlag = 1 Then
                        TmpInvQty = Format(StkDS.Tables("Inventory").Rows(0).Item(WareHouseNumber & "QtyInStock"), "########0")
                    Else
                        TmpInvQty = Format(StkDS.Tables("Inventory").Rows(0).Item("QtyInStock"), "########0")
                    End If
                Else
                    ' The on-hand quantity is read only when ManfPartNum is present; otherwise
                    ' both the part number and the quantity show a space.
                    TmpPartNum = " "
                    TmpInvQty = " "
                End If

                ' The flag is set before the display and quantity steps, so a later failure in
                ' those steps has to clear it again explicitly.
                StockNumOKFlag = True

                FindPartImageThreadSafe(TmpStockNum)

                SetStockNumLblText(TmpStockNum)

                SetManfPartNumTxtText(TmpPartNum)

                SetDescriptionLblText(TmpDescription)

                SetQtyInstkLblText(TmpInvQty)

                ' In check-on-order mode, the outstanding quantity is totalled across this stock
                ' number's purchase lines.
                If CheckIfOrderedFlag = True Then
                    Dim tmpdate As String

                    Dim PurchasesDS As DataSet
                    PurchasesDS = Purchases.GetPurchaseInfo(TmpStockNum, "Stock #", "")
                    Dim QtyOnOrder As Integer
                    Dim RcvdQty As Integer
                    Dim NotRcvdYet As Integer
                    QtyOnOrder = "0"
                    tmpdate = " "

                    RcvdQty = 0
                    NotRcvdYet = 0

                    ' Rows are read 1-based with i - 1. Closed lines are skipped. Each open line
                    ' adds Qty minus QtyRecv1+QtyRecv2+QtyRecv3. For example, an open line with
                    ' Qty 10 and receipts 3, 2 and 0 adds 5; a second open line with Qty 4 and
                    ' nothing received adds 4, so the total is 9.
                    For i As Integer = 1 To PurchasesDS.Tables("Purchase").Rows.Count
                        ' *** Check if Line Item is closed
                        If PurchasesDS.Tables("Purchase").Rows(i - 1).Item("LineItemClosed") = False Then
                            RcvdQty = PurchasesDS.Tables("Purchase").Rows(i - 1).Item("QtyRecv1") + _
                                      PurchasesDS.Tables("Purchase").Rows(i - 1).Item("QtyRecv2") + _
                                      PurchasesDS.Tables("Purchase").Rows(i - 1).Item("QtyRecv3")
                            NotRcvdYet += (PurchasesDS.Tables("Purchase").Rows(i - 1).Item("Qty") - RcvdQty)

                            ' tmpdate is overwritten on each open line, so it ends with the ship
                            ' date of the last open line read, or a space if that date is null.
                            If Not CheckNull(PurchasesDS.Tables("Purchase").Rows(i - 1).Item("DateShip")) Then
                                tmpdate = Format(PurchasesDS.Tables("Purchase").Rows(i - 1).Item("DateShip"), ComputerDateFormat)
                            Else
                                tmpdate = " "
                            End If
                        End If
                    Next
                    QtyOnOrder = Format(NotRcvdYet, "###,###,###,##0")
                    SetQtyOnOrderLbl1Visible(True)
                    SetQtyOnOrderLbl2Text(QtyOnOrder)
                End If

                ' One-second pause on the port thread after the item details are shown, before the
                ' prompt changes.
                WaitTime(1.0)

                ' The mode-code branches further down set one mode flag and clear the other three,
                ' so the action label matches the current mode.
                If RequisitionFlag = True Then
                    SetActionLblText(BarcoderPrompt.RequisitionPrompt)
                End If
                If UpdateInvFlag = True Then
                    SetActionLblText(BarcoderPrompt.UpdateInventoryPrompt)
                End If
                If CheckIfOrderedFlag = True Then
                    SetActionLblText(BarcoderPrompt.CheckIfOnOrderPrompt)
                End If
                If PlaceOnOrderFlag = True Then
                    SetActionLblText(BarcoderPrompt.PlaceOnOrderPrompt)
                End If

                ' In check-on-order mode the lookup itself is the result. StockNumOKFlag is
                ' cleared at once, so the next scan is taken as another stock number. Every other
                ' mode goes on to ask for a quantity.
                If CheckIfOrderedFlag = True Then
                    SetInfotxtVisible(True)
                    SetInfotxtColor(ColorTranslator.FromOle(&HFFFF))
                    SetInfotxtText(BarcoderPrompt.StockNumPrompt)
                    StockNumOKFlag = False

                Else

                    SetInfotxtVisible(True)
                    SetInfotxtColor(ColorTranslator.FromOle(&HC000))
                    SetInfotxtText(BarcoderPrompt.QtyPrompt)
                    Timer1.Start()

                    ' The serial-number path applies only when serialized inventory is enabled and
                    ' the mode moves stock: requisition, inventory update or place on order.
                    If SerializedInvFlag = 1 And (RequisitionFlag = True Or UpdateInvFlag = True Or PlaceOnOrderFlag = True) Then
                        If StkDS.Tables("Inventory").Rows(0).Item("Serialized") = True Then
                            If Me.Invoke(New myDelegate1(AddressOf GetSerialQty)) = 1 Then
                                ' *** Get serial numbers in if serialized from separate form

                                SetInfotxtColor(ColorTranslator.FromOle(&HC000))
                                If LanguageFlag = 0 Then
                                    SetInfotxtText("Press Continue When Finished")
                                End If
                                If LanguageFlag = 1 Then
                                    SetInfotxtText("Pulse Continuar cuando haya terminado")
                                End If

                                Timer1.Start()

                            Else
                                SetInfotxtColor(ColorTranslator.FromOle(&HFFFF))
                                SetInfotxtText(BarcoderPrompt.StockNumPrompt)
                                StockNumOKFlag = False
                                SetPicture1Visible(False)
                                SetQtyInstkLblText("")
                                Timer1.Start()
                                RetValue = 0
                            End If

                            Exit Sub
                        Else
                            ' A non-serialized item under the serialized setting takes its
                            ' quantity through GetQty directly. If GetQty returns False, the stock
                            ' step is undone and the user is asked for a stock number again.
                            If GetQty() = False Then
                                ' *** Get quantity if serialized disabled but this invty is not serialized

                                SetInfotxtColor(ColorTranslator.FromOle(&HFFFF))
                                SetInfotxtText(BarcoderPrompt.StockNumPrompt)
                                StockNumOKFlag = False
                                Timer1.Start()
                                RetValue = 0
                                Exit Sub
                            End If

                        End If
                    End If

                    ' With serialized inventory turned off, every item takes its quantity through
                    ' GetQty, and a False result resets to the stock-number prompt in the same
                    ' way.
                    If SerializedInvFlag = 0 Then
                        If GetQty() = False Then
                            ' *** Get quantity if serialized disabled but this invty is not serialized

                            SetInfotxtVisible(True)
                            SetInfotxtColor(ColorTranslator.FromOle(&HFFFF))
                            SetInfotxtText(BarcoderPrompt.StockNumPrompt)
                            StockNumOKFlag = False
                            Timer1.Start()
                            RetValue = 0
                            Exit Sub
                        End If
                    End If

                End If

                ' Clearing the text keeps the name, account and command branches below from seeing
                ' this scan.
                tmpShortStr = ""
                RetValue = 1

                Timer1.Start()

            End If
        End If

        ' *** Check if Employee by sorting through First Names.
        If Len(tmpShortStr) > 0 Then
            ' NA marks an employee badge, and the text after the first two characters is the
            ' lookup key, so "NA1234" looks up "1234".
            If VB.Left(tmpShortStr, 2) = "NA" Then

                TmpBarName = Mid(tmpShortStr, 3, Len(tmpShortStr))

                NameDS = Employee.GetSingleNameInfo(TmpBarName)

                ' When the employee is unknown, NameOKFlag is set to False and skip1 asks for the
                ' name again.
                If NameDS.Tables("Employee").Rows.Count = 0 Then
                    RetValue = 0
                    NameOKFlag = False
                    GoTo skip1
                End If

                If Not GlobalS.CheckNull(NameDS.Tables("Employee").Rows(0).Item("Name")) Then
                    TmpFullName = NameDS.Tables("Employee").Rows(0).Item("Name")
                Else
                    TmpFullName = " "
                End If


                ' Only the name flag changes here; the account and stock flags keep whatever
                ' earlier scans left.
                NameOKFlag = True

                FindNameImageThreadSafe(TmpBarName)

                SetUserNameLblText(TmpFullName)

                If RequisitionFlag = True Then
                    SetActionLblText(BarcoderPrompt.RequisitionPrompt)
                End If
                If UpdateInvFlag = True Then
                    SetActionLblText(BarcoderPrompt.UpdateInventoryPrompt)
                End If
                If CheckIfOrderedFlag = True Then
                    SetActionLblText(BarcoderPrompt.CheckIfOnOrderPrompt)
                End If
                If PlaceOnOrderFlag = True Then
                    SetActionLblText(BarcoderPrompt.PlaceOnOrderPrompt)
                End If

                ' The PLACEODR code marks the account as already accepted, so in that mode the
                ' next prompt is for a stock number; other modes ask for the account next.
                If PlaceOnOrderFlag = True Then
                    SetInfotxtVisible(True)
                    SetInfotxtColor(ColorTranslator.FromOle(&HFFFF))
                    SetInfotxtText(BarcoderPrompt.StockNumPrompt)
                Else
                    SetInfotxtVisible(True)
                    SetInfotxtColor(ColorTranslator.FromOle(&H80FF))
                    SetInfotxtText(BarcoderPrompt.AccountNumPrompt)
                End If

                tmpShortStr = ""
                RetValue = 1

            End If
        End If

        ' *** Check if Account
        If Len(tmpShortStr) > 0 Then
            ' AC marks an account code, and the text after the first two characters is taken, so
            ' "AC5001" gives "5001".
            If VB.Left(tmpShortStr, 2) = "AC" Then
                TmpAccntNum = Mid(tmpShortStr, 3, Len(tmpShortStr))

                ' *** Get Accout Name

                If WebShoppingCartFlag = 1 Then
                    If CartBarcodeReqMode = 0 Then
                        SetCustomerOrderNumLbl1Visible(True)
                        SetCustomerOrderNumLblVisible(True)

                        ' The label shows the scanned value as the order number before any account
                        ' substitution.
                        SetCustomerOrderNumLblText(TmpAccntNum)

                        Dim SalesDS As DataSet
                        SalesDS = Sales.GetSalesInfo(TmpAccntNum, "CustomerOrderNum", "")

                        If SalesDS.Tables("Sales").Rows.Count = 0 Then

                            AccntDS = Accounts.GetSingleAccountInfo(TmpAccntNum)

                            ' When the account is unknown, AccountOKFlag is set to False and
                            ' control jumps to skip1. Because skip1 checks the name first, a
                            ' missing name is asked for before the account.
                            If AccntDS.Tables("ReqAccount").Rows.Count = 0 Then
                                RetValue = 0
                                AccountOKFlag = False
                                GoTo skip1
                            End If

                            If Not GlobalS.CheckNull(AccntDS.Tables("ReqAccount").Rows(0).Item("AccountName")) Then
                                TmpAccntName = AccntDS.Tables("ReqAccount").Rows(0).Item("AccountName")
                            Else
                                TmpAccntName = " "
                            End If

                            AccountOKFlag = True

                            SetAccountNameLblText(TmpAccntName)

                        Else
                            If Not GlobalS.CheckNull(SalesDS.Tables("Sales").Rows(0).Item("AccountNumber")) Then
                                TmpAccntNum = SalesDS.Tables("Sales").Rows(0).Item("AccountNumber")
                            Else
                                TmpAccntNum = ""
                            End If

                            AccntDS = Accounts.GetSingleAccountInfo(TmpAccntNum)

                            If AccntDS.Tables("ReqAccount").Rows.Count = 0 Then
                                RetValue = 0
                                AccountOKFlag = False
                                GoTo skip1
                            End If

                            If Not GlobalS.CheckNull(AccntDS.Tables("ReqAccount").Rows(0).Item("AccountName")) Then
                                TmpAccntName = AccntDS.Tables("ReqAccount").Rows(0).Item("AccountName")
                            Else
                                TmpAccntName = " "
                            End If

                            AccountOKFlag = True

                            SetAccountNameLblText(TmpAccntName)

                        End If

                    Else
                        ' In every other cart mode, and when the cart is off, the scanned value is
                        ' used directly as the account number.
                        AccntDS = Accounts.GetSingleAccountInfo(TmpAccntNum)

                        If AccntDS.Tables("ReqAccount").Rows.Count = 0 Then
                            RetValue = 0
                            AccountOKFlag = False
                            GoTo skip1
                        End If

                        If Not GlobalS.CheckNull(AccntDS.Tables("ReqAccount").Rows(0).Item("AccountName")) Then
                            TmpAccntName = AccntDS.Tables("ReqAccount").Rows(0).Item("AccountName")
                        Else
                            TmpAccntName = " "
                        End If

                        AccountOKFlag = True

                        SetAccountNameLblText(TmpAccntName)

                    End If
                Else
                    AccntDS = Accounts.GetSingleAccountInfo(TmpAccntNum)

                    If AccntDS.Tables("ReqAccount").Rows.Count = 0 Then
                        RetValue = 0
                        AccountOKFlag = False
                        GoTo skip1
                    End If

                    If Not GlobalS.CheckNull(AccntDS.Tables("ReqAccount").Rows(0).Item("AccountName")) Then
                        TmpAccntName = AccntDS.Tables("ReqAccount").Rows(0).Item("AccountName")
                    Else
                        TmpAccntName = " "
                    End If

                    AccountOKFlag = True

                    SetAccountNameLblText(TmpAccntName)

                End If

                If RequisitionFlag = True Then
                    SetActionLblText(BarcoderPrompt.RequisitionPrompt)
                End If
                If UpdateInvFlag = True Then
                    SetActionLblText(BarcoderPrompt.UpdateInventoryPrompt)
                End If
                If CheckIfOrderedFlag = True Then
                    SetActionLblText(BarcoderPrompt.CheckIfOnOrderPrompt)
                End If
                If PlaceOnOrderFlag = True Then
                    SetActionLblText(BarcoderPrompt.PlaceOnOrderPrompt)
                End If

                ' Once an account is accepted, the next prompt is always for a stock number.
                SetInfotxtVisible(True)
                SetInfotxtColor(ColorTranslator.FromOle(&HFFFF))
                SetInfotxtText(BarcoderPrompt.StockNumPrompt)

                tmpShortStr = ""
                RetValue = 1
            End If

        End If

        ' *** Check if Initiate Requisition
        If Len(tmpShortStr) > 0 Then

            ' REQSTK starts requisition mode. It stops Timer2, blanks every detail label and
            ' clears all four progress flags, so the sequence restarts at the name step.
            If VB.Left(tmpShortStr, 6) = "REQSTK" Then
                RequisitionFlag = True
                UpdateInvFlag = False
                PlaceOnOrderFlag = False
                Timer2.Enabled = False
                CheckIfOrderedFlag = False

                SetActionLblText(BarcoderPrompt.RequisitionPrompt)

                SetInfotxtVisible(True)
                SetInfotxtColor(ColorTranslator.FromOle(&HFF))
                If LanguageFlag = 0 Then
                    SetInfotxtText("Enter Name")
                End If
                If LanguageFlag = 1 Then
                    SetInfotxtText("Introduce Nombre")
                End If

                SetQtyEnteredLblText("")
                SetManfPartNumTxtText("")
                SetStockNumLblText("")
                SetDescriptionLblText("")
                SetUserNameLblText("")
                SetAccountNameLblText("")
                SetQtyInstkLblText("")
                SetImage1Visible(False)
                SetPicture1Visible(False)

                NameOKFlag = False
                AccountOKFlag = False
                StockNumOKFlag = False
                QtyOKFlag = False

                RetValue = 1
            End If
        End If

        ' *** Check if Inventory Update.
        If Len(tmpShortStr) > 0 Then

            ' UPDATEINV marks name and account as already accepted, so an inventory update needs
            ' only a stock number and a quantity.
            If VB.Left(tmpShortStr, 9) = "UPDATEINV" Then
                RequisitionFlag = False
                UpdateInvFlag = True
                PlaceOnOrderFlag = False
                Timer2.Enabled = False
                CheckIfOrderedFlag = False

                If LanguageFlag = 0 Then
                    SetActionLblText("Update Inventory")
                End If
                If LanguageFlag = 1 Then
                    SetActionLblText("Actualización del Inventario")
                End If

                SetQtyEnteredLblText("")
                SetManfPartNumTxtText("")
                SetStockNumLblText("")
                SetDescriptionLblText("")
                SetUserNameLblText("")
                SetAccountNameLblText("")
                SetQtyInstkLblText("")
                SetImage1Visible(False)
                SetPicture1Visible(False)

                SetInfotxtVisible(True)
                SetInfotxtColor(ColorTranslator.FromOle(&HFFFF))
                SetInfotxtText(BarcoderPrompt.StockNumPrompt)

                Timer1.Start()

                tmpShortStr = ""

                NameOKFlag = True
                AccountOKFlag = True
                StockNumOKFlag = False
                QtyOKFlag = False

                RetValue = 1

            End If
        End If

        ' *** Check if Check If on Order
        If Len(tmpShortStr) > 0 Then
            ' CHKONORDER also presets name and account. Unlike the other mode codes, it leaves
            ' Timer2 as it was.
            If VB.Left(tmpShortStr, 10) = "CHKONORDER" Then
                RequisitionFlag = False
                UpdateInvFlag = False
                PlaceOnOrderFlag = False
                CheckIfOrderedFlag = True

                If LanguageFlag = 0 Then
                    SetActionLblText("Check if on Order")
                End If
                If LanguageFlag = 1 Then
                    SetActionLblText("Compruebe si en la Orden")
                End If

                SetQtyEnteredLblText("")
                SetManfPartNumTxtText("")
                SetStockNumLblText("")
                SetDescriptionLblText("")
                SetUserNameLblText("")
                SetAccountNameLblText("")
                SetQtyInstkLblText("")
                SetImage1Visible(False)
                SetPicture1Visible(False)

                SetInfotxtVisible(True)
                SetInfotxtColor(ColorTranslator.FromOle(&HFFFF))
                SetInfotxtText(BarcoderPrompt.StockNumPrompt)

                Timer1.Start()

                NameOKFlag = True
                AccountOKFlag = True
                StockNumOKFlag = False
                QtyOKFlag = False

                RetValue = 1

            End If
        End If

        ' *** Check if Initiate Place On Order
        If Len(tmpShortStr) > 0 Then
            ' PLACEODR presets only the account, so this mode needs a name scan and then a stock
            ' number.
            If VB.Left(tmpShortStr, 8) = "PLACEODR" Then
                RequisitionFlag = False
                UpdateInvFlag = False
                PlaceOnOrderFlag = True
                Timer2.Enabled = False
                CheckIfOrderedFlag = False

                SetInfotxtVisible(True)
                SetInfotxtColor(ColorTranslator.FromOle(&HFF))
                If LanguageFlag = 0 Then
                    SetInfotxtText("Enter Name")
                End If
                If LanguageFlag = 1 Then
                    SetInfotxtText("Introduce Nombre")
                End If
                Timer1.Start()

                If LanguageFlag = 0 Then
                    SetActionLblText("Check if on Order")
                End If
                If LanguageFlag = 1 Then
                    SetActionLblText("Compruebe si en la Orden")
                End If

                SetQtyEnteredLblText("")
                SetManfPartNumTxtText("")
                SetStockNumLblText("")
                SetDescriptionLblText("")
                SetUserNameLblText("")
                SetAccountNameLblText("")
                SetQtyInstkLblText("")
                SetImage1Visible(False)
                SetPicture1Visible(False)

                tmpShortStr = ""

                NameOKFlag = False
                AccountOKFlag = True
                StockNumOKFlag = False
                QtyOKFlag = False

                RetValue = 1
            End If
        End If

' Reached by the GoTo jumps after a failed lookup, or by falling through. Only RetValue 0 acts
' here. Name, account and stock are tested in that order, so the earliest step still missing gets
' the prompt. For example, with name and account OK, an unknown stock number brings back the
' stock-number prompt.
skip1:

        If RetValue = 0 Then
            If NameOKFlag = False Then
                If RequisitionFlag = True Then
                    SetActionLblText(BarcoderPrompt.RequisitionPrompt)
                End If
                If UpdateInvFlag = True Then
                    SetActionLblText(BarcoderPrompt.UpdateInventoryPrompt)
                End If
                If CheckIfOrderedFlag = True Then
                    SetActionLblText(BarcoderPrompt.CheckIfOnOrderPrompt)
                End If
                If PlaceOnOrderFlag = True Then
                    SetActionLblText(BarcoderPrompt.PlaceOnOrderPrompt)
                End If

                SetInfotxtVisible(True)
                SetInfotxtColor(ColorTranslator.FromOle(&HFF))
                If LanguageFlag = 0 Then
                    SetInfotxtText("Enter Name")
                End If
                If LanguageFlag = 1 Then
                    SetInfotxtText("Introduce Nombre")
                End If

                Timer1.Start()
                tmpShortStr = ""
                ' Jumping past the later tests keeps one failure from producing several prompts
                ' one after another.
                GoTo skipreturnerror
            End If

            If AccountOKFlag = False Then
                If RequisitionFlag = True Then
                    SetActionLblText(BarcoderPrompt.RequisitionPrompt)
                End If
                If UpdateInvFlag = True Then
                    SetActionLblText(BarcoderPrompt.UpdateInventoryPrompt)
                End If
                If CheckIfOrderedFlag = True Then
                    SetActionLblText(BarcoderPrompt.CheckIfOnOrderPrompt)
                End If
                If PlaceOnOrderFlag = True Then
                    SetActionLblText(BarcoderPrompt.PlaceOnOrderPrompt)
                End If

                SetInfotxtVisible(True)
                SetInfotxtColor(ColorTranslator.FromOle(&H80FF))
                SetInfotxtText(BarcoderPrompt.AccountNumPrompt)
                Timer1.Start()
                tmpShortStr = ""
                GoTo skipreturnerror
            End If

            If StockNumOKFlag = False Then
                If RequisitionFlag = True Then
                    SetActionLblText(BarcoderPrompt.RequisitionPrompt)
                End If
                If UpdateInvFlag = True Then
                    SetActionLblText(BarcoderPrompt.UpdateInventoryPrompt)
                End If
                If CheckIfOrderedFlag = True Then
                    SetActionLblText(BarcoderPrompt.CheckIfOnOrderPrompt)
                End If
                If PlaceOnOrderFlag = True Then
                    SetActionLblText(BarcoderPrompt.PlaceOnOrderPrompt)
                End If

                SetInfotxtVisible(True)
                SetInfotxtColor(ColorTranslator.FromOle(&HFFFF))
                SetInfotxtText(BarcoderPrompt.StockNumPrompt)

                Timer1.Start()

                tmpShortStr = ""
                GoTo skipreturnerror
            End If

        End If
' Shared exit for the skip1 prompts and for scans that needed no further prompt.
skipreturnerror:

    End Sub

#End Region

End Class
