Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Friend Class InvSalesOrderFrm
    Inherits System.Windows.Forms.Form

    Public Shared Property DefInstance() As InvSalesOrderFrm
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New InvSalesOrderFrm()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As InvSalesOrderFrm)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Public Property IsInitializing() As Boolean
        Get
            Return m_IsInitializing
        End Get
        Set(ByVal Value As Boolean)
            m_IsInitializing = Value
        End Set
    End Property

    ''' <summary>
    ''' Shows (True) or hides (False) the order header and line item controls.
    ''' </summary>
    Private Sub SetOrderControlsVisible(ByVal Show As Boolean)
        CustomerNameCmb.Visible = Show
        SalesOrderTxt.Visible = Show
        CustomerOrderTxt.Visible = Show
        AmendmentTxt.Visible = Show
        DateTxt.Visible = Show
        SalesPersonCmb.Visible = Show
        TermsCmb.Visible = Show
        ShipViaCmb.Visible = Show
        ServiceCmb.Visible = Show
        FobPointCmb.Visible = Show
        ShippingCostTxt.Visible = Show
        DateShipTxt.Visible = Show
        DateDueTxt.Visible = Show
        TrackingNumTxt.Visible = Show
        StockNumTxt.Visible = Show
        ManfPartNumTxt.Visible = Show
        PartDescriptionLbl.Visible = Show
        QtyTxt.Visible = Show
        UnitPriceTxt.Visible = Show
        TotalPriceTxt.Visible = Show
        CommentsRTxt.Visible = Show
        CommentPopupCmd.Visible = Show
        BatchCodeTxt.Visible = Show
        ItemNumTxt.Visible = Show
        CustomerInternalStockNumTxt.Visible = Show
        WePayShippingChk.Visible = Show
        BilltoDifferentAccountChk.Visible = Show
        ShippingAccountNumTxt.Visible = Show
        DropShipChk.Visible = Show
        ProfitFrame.Visible = Show
        SalesFooterFrame.Visible = Show
        InvoicePanel.Visible = Show
    End Sub

    ''' <summary>
    ''' Shows the order controls for entry or display.
    ''' </summary>
    Public Sub ShowForm()
        SetOrderControlsVisible(True)
        If UseSalesTaxFlag = 1 Then
            TaxableChk.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Empties the screen: clears every field and list and hides the order controls until an order
    ''' is shown again or a new one is started.
    ''' </summary>
    Public Sub ClearForm()
        ClearTxt()
        SetOrderControlsVisible(False)
        SalesOrderLst.Visible = False
        StockNumLst.Visible = False
        SerialNumberLst.Items.Clear()
        ShipToRTxt.Visible = False
        ShipToLbl.Visible = False
        CreditCardNumTxt.Visible = False
        CreditCardExpTxt.Visible = False
        ExpDateLbl.Visible = False
        CheckNumTxt.Visible = False
        ShippingCompanyTxt.Visible = False
        ShippingCompanyLbl.Visible = False
        PartRevCmb.Visible = False
        RevNumTxt.Visible = False
        RevNumTxt.Text = ""
        QtyInStkLbl.Visible = False
        Picture1.Visible = False
        CartIssueStatusFrame.Visible = False
        TotalSalesTaxLbl.Text = "0.00"
        InvoiceNumTxt.Text = ""
        PaidInFullChk.Checked = False
        SODs = Nothing
        NeedToClearFlag = False
    End Sub

    'Enables all the text boxes.
    Public Sub EnableTxt()
        If GlobalS.SalesOrderAutoItemNum = 0 Then ItemNumTxt.ReadOnly = False
        SalesFooterRTxt.ReadOnly = False
        GetDefaulfSalesFooterCmd.Enabled = True
        BatchCodeTxt.ReadOnly = False
        PartRevCmb.Enabled = True
        BilltoDifferentAccountChk.Enabled = True
        ShippingAccountNumTxt.ReadOnly = False
        CheckNumTxt.ReadOnly = False
        CustomerInternalStockNumTxt.ReadOnly = False
        WePayShippingChk.Enabled = True
        CreditCardNumTxt.ReadOnly = False
        CreditCardExpTxt.ReadOnly = False
        ShippingCompanyTxt.ReadOnly = False
        ServiceCmb.Enabled = True
        DropShipChk.Enabled = True
        ShipToRTxt.ReadOnly = False
        CustomerNameCmb.Enabled = True
        SalesOrderTxt.ReadOnly = False
        CustomerOrderTxt.ReadOnly = False
        AmendmentTxt.ReadOnly = False
        DateTxt.ReadOnly = False
        SalesPersonCmb.Enabled = True
        ShipViaCmb.Enabled = True
        FobPointCmb.Enabled = True
        TermsCmb.Enabled = True
        ManfPartNumTxt.ReadOnly = False
        StockNumTxt.ReadOnly = False
        CommentsRTxt.ReadOnly = False
        QtyTxt.ReadOnly = False
        UnitPriceTxt.ReadOnly = False
        TotalPriceTxt.ReadOnly = False
        ShippingCostTxt.ReadOnly = False
        DateShipTxt.ReadOnly = False
        DateDueTxt.ReadOnly = False
        TrackingNumTxt.ReadOnly = False
        If GlobalS.UseSalesTaxFlag = 1 Then
            TaxableChk.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Checks the order header and the line item before it is saved. Shows what is missing, puts
    ''' the focus there and returns False; returns True when everything needed is filled in.
    ''' </summary>
    Function CheckForAllGoodData() As Boolean
        Dim Answer As MsgBoxResult
        CheckForAllGoodData = False

        If Len(Trim(CustomerNameCmb.Text)) = 0 Then
            Answer = MsgBox("Please Select a Customer", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Information Needed")
            CustomerNameCmb.Focus()
            Exit Function
        End If
        If Len(Trim(SalesOrderTxt.Text)) = 0 Then
            Answer = MsgBox("Please Enter a Sales Order #", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Information Needed")
            SalesOrderTxt.Focus()
            Exit Function
        End If
        If Len(Trim(CustomerOrderTxt.Text)) = 0 Then
            Answer = MsgBox("Please Enter a Customer Order #", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Information Needed")
            CustomerOrderTxt.Focus()
            Exit Function
        End If
        If Not IsDate(DateTxt.Text) Then
            Answer = MsgBox("Please Enter a Valid Date", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "DATE TYPE ERROR")
            DateTxt.Focus()
            Exit Function
        End If
        If Len(Trim(SalesPersonCmb.Text)) = 0 Then
            Answer = MsgBox("Please Select a Sales Person", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Information Needed")
            SalesPersonCmb.Focus()
            Exit Function
        End If
        If Len(Trim(DateDueTxt.Text)) = 0 Or Not IsDate(DateDueTxt.Text) Then
            Answer = MsgBox("Please Enter a Valid Date", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "DATE TYPE ERROR")
            DateDueTxt.Focus()
            Exit Function
        End If
        If Len(Trim(DateShipTxt.Text)) > 0 And Not IsDate(DateShipTxt.Text) Then
            Answer = MsgBox("Please Enter a Valid Date", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "DATE TYPE ERROR")
            DateShipTxt.Focus()
            Exit Function
        End If
        If Len(Trim(TermsCmb.Text)) = 0 Then
            Answer = MsgBox("Please Select Terms", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Information Needed")
            TermsCmb.Focus()
            Exit Function
        End If
        If Trim(TermsCmb.Text) = "Credit Card" Then
            If Len(Trim(CreditCardNumTxt.Text)) = 0 Then
                Answer = MsgBox("Please Enter a Credit Card #", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Information Needed")
                CreditCardNumTxt.Focus()
                Exit Function
            End If
            If Len(Trim(CreditCardExpTxt.Text)) = 0 Then
                Answer = MsgBox("Please Enter Credit Card Exp Date", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Information Needed")
                CreditCardExpTxt.Focus()
                Exit Function
            End If
        End If
        If Len(Trim(ShipViaCmb.Text)) = 0 Then
            Answer = MsgBox("Please Select a Ship Method", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Information Needed")
            ShipViaCmb.Focus()
            Exit Function
        End If
        If Len(Trim(FobPointCmb.Text)) = 0 Then
            Answer = MsgBox("Please Select a FOB Point", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Information Needed")
            FobPointCmb.Focus()
            Exit Function
        End If
        If Len(Trim(StockNumTxt.Text)) = 0 Or Len(Trim(ManfPartNumTxt.Text)) = 0 Then
            Answer = MsgBox("Please Select a Number ", MsgBoxStyle.Information, "Click to Select")
            SearchAndSelectPartNumsCmd.Focus()
            Exit Function
        End If
        If Not IsNumeric(QtyTxt.Text) OrElse Val(QtyTxt.Text) <= 0 Then
            Answer = MsgBox("Please Enter a Qty", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Information Needed")
            QtyTxt.Focus()
            Exit Function
        End If
        If Not IsNumeric(UnitPriceTxt.Text) Then
            Answer = MsgBox("Please Enter a Unit Price", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Information Needed")
            UnitPriceTxt.Focus()
            Exit Function
        End If
        If Not IsNumeric(ShippingCostTxt.Text) Then ShippingCostTxt.Text = "0.00"
        If Not IsNumeric(TotalPriceTxt.Text) Then TotalPriceTxt.Text = "0.00"
        ' A new line item may not take more than the stock on hand unless negative inventory is
        ' allowed (the same rule as applying a template).
        If NewCmd.Text = "Done" Or NewCmd.Text = "Completo" Then
            If QtyInStkLbl.Visible = True And NegativeInvFlag = 0 And IsNumeric(QtyInStkLbl.Text) Then
                If CInt(QtyTxt.Text) > CInt(QtyInStkLbl.Text) Then
                    Answer = MsgBox("Qty in Stock = " & QtyInStkLbl.Text & Chr(13) & "Sales Qty = " & QtyTxt.Text, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Not Enough Stock")
                    QtyTxt.Focus()
                    Exit Function
                End If
            End If
        End If
        CheckForAllGoodData = True
    End Function

    ''' <summary>
    ''' Gathers the line item into DataInfoAry in the slots SalesInfo.AddSoInfo and UpdateSo_InvInfo
    ''' read.
    ''' </summary>
    Private Sub LoadDataInfoAry()
        Dim j As Integer
        Dim InfoSS As DataSet
        Dim InvInfo As New VIC.InventoryInfo

        ClearDataInfoArray()
        DataInfoAry(0) = SalesOrderTxt.Text
        DataInfoAry(1) = CustomerNameCmb.Text
        DataInfoAry(2) = DateTxt.Text
        DataInfoAry(3) = CustomerInternalStockNumTxt.Text
        DataInfoAry(4) = CustomerOrderTxt.Text
        DataInfoAry(5) = ManfPartNumTxt.Text
        DataInfoAry(6) = StockNumTxt.Text
        DataInfoAry(7) = PartDescriptionLbl.Text
        DataInfoAry(12) = SalesPersonCmb.Text
        DataInfoAry(13) = QtyTxt.Text
        DataInfoAry(14) = UnitPriceTxt.Text
        DataInfoAry(15) = TotalPriceTxt.Text
        DataInfoAry(16) = ShippingCostTxt.Text
        DataInfoAry(17) = TotalSalesCostLbl.Text
        DataInfoAry(19) = DateShipTxt.Text
        If WePayShippingChk.Checked = True Then
            DataInfoAry(20) = "True"
        Else
            DataInfoAry(20) = "False"
        End If
        DataInfoAry(23) = TermsCmb.Text
        DataInfoAry(24) = FobPointCmb.Text
        DataInfoAry(25) = ShipViaCmb.Text
        DataInfoAry(26) = ServiceCmb.Text
        DataInfoAry(27) = CreditCardNumTxt.Text
        DataInfoAry(28) = CreditCardExpTxt.Text
        DataInfoAry(29) = ShippingCompanyTxt.Text
        DataInfoAry(30) = TrackingNumTxt.Text
        DataInfoAry(31) = ShippingAccountNumTxt.Text
        If BilltoDifferentAccountChk.Checked = True Then
            DataInfoAry(32) = "True"
        Else
            DataInfoAry(32) = "False"
        End If
        DataInfoAry(33) = CommentsRTxt.Text
        If DropShipChk.Checked = True Then
            DataInfoAry(34) = "True"
        Else
            DataInfoAry(34) = "False"
        End If
        DataInfoAry(35) = ShipToRTxt.Text
        DataInfoAry(36) = CheckNumTxt.Text
        If TaxableChk.Checked = True Then
            DataInfoAry(37) = "True"
        Else
            DataInfoAry(37) = "False"
        End If
        If GlobalS.SerializedInvFlag = 1 And SerialNumberLst.Items.Count > 0 Then
            For j = 1 To SerialNumberLst.Items.Count
                If Len(Trim(DataInfoAry(38))) > 0 Then
                    DataInfoAry(38) = DataInfoAry(38) & ":" & Trim(SerialNumberLst.Items.Item(j - 1))
                Else
                    DataInfoAry(38) = Trim(SerialNumberLst.Items.Item(j - 1))
                End If
            Next
        End If
        ' The account number comes from the combo while it is shown for entry (web cart), else
        ' from the label.
        If AccountNumCmb.Visible = True Then
            DataInfoAry(39) = AccountNumCmb.Text
        Else
            DataInfoAry(39) = AccountNumLbl.Text
        End If
        InfoSS = InvInfo.GetInfo(StockNumTxt.Text)
        If InfoSS.Tables("Inventory").Rows.Count > 0 Then
            If Not GlobalS.CheckNull(InfoSS.Tables("Inventory").Rows(0).Item("PartDateCode")) Then
                DataInfoAry(41) = InfoSS.Tables("Inventory").Rows(0).Item("PartDateCode")
            End If
        End If
        DataInfoAry(42) = BatchCodeTxt.Text
        If PartRevCmb.Visible = True Then
            DataInfoAry(43) = PartRevCmb.Text
        End If
        If RevNumTxt.Visible = True Then
            DataInfoAry(43) = RevNumTxt.Text
        End If
        DataInfoAry(44) = ItemNumTxt.Text
        DataInfoAry(45) = DateDueTxt.Text
        DataInfoAry(46) = AmendmentTxt.Text
    End Sub

    Sub ClearDataInfoArray()
        Dim i As Integer
        For i = 1 To 50
            DataInfoAry(i) = ""
        Next
    End Sub

    ''' <summary>
    ''' Saves the line item on screen to the order. CancelFlag is set when the user declines to add
    ''' a stock number that the order already holds; nothing is saved then.
    ''' </summary>
    Public Sub AddSalesOrderItem()
        Dim SI As New VIC.SalesInfo
        Dim SN As New VIC.SerialNumberInfo
        Dim Answer As MsgBoxResult
        Dim j As Integer

        CancelFlag = False
        If SI.CheckForDuplicateStockNum(SalesOrderTxt.Text, StockNumTxt.Text) = True Then
            Answer = MsgBox("Stock # " & StockNumTxt.Text & " is already on this Sales Order" & Chr(13) & "Add it again?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Stock # Already Entered")
            If Answer = MsgBoxResult.No Then
                CancelFlag = True
                Exit Sub
            End If
        End If
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        LoadDataInfoAry()
        SI.AddSoInfo(DataInfoAry, WarehouseCmb.Text, SalesFooterRTxt.Text)
        ' Serial numbers leave stock with the line item when the sales order takes the items out
        ' of inventory; otherwise Process Shipment marks them.
        If SalesOrderDecreaseInvQty = 1 Then
            For j = 1 To SerialNumberLst.Items.Count
                SN.MarkAsIssued(StockNumTxt.Text, Trim(SerialNumberLst.Items.Item(j - 1)))
            Next
        End If
        SerialNumberLst.Items.Clear()
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Loads the order's line items into StockNumLst and shows the first one. An order with no
    ''' line items left clears the screen.
    ''' </summary>
    Public Sub GetAndDispSONumScreen(ByVal SONum As String)
        Dim SI As New VIC.SalesInfo
        Dim I As Integer

        SODs = SI.GetSalesInfo(SONum, "SoNum1", "")
        If SODs.Tables("Sales").Rows.Count = 0 Then
            ClearForm()
            Exit Sub
        End If
        ShowForm()
        SalesOrderLst.Visible = False
        SalesOrderTxt.Visible = True
        StockNumTxt.Visible = False
        StockNumLst.Visible = True
        DoNotExecFlag = True
        StockNumLst.Items.Clear()
        For I = 1 To SODs.Tables("Sales").Rows.Count
            StockNumLst.Items.Add(SODs.Tables("Sales").Rows(I - 1).Item("StockNum"))
        Next
        StockNumLst.SelectedIndex = 0
        DoNotExecFlag = False
        Picture1.Visible = True
        DisplaySo(0)
        SetupTextBoxColors()
    End Sub

End Class
