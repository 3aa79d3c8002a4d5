Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class InvProposalOrderFrm
    Inherits System.Windows.Forms.Form

    Public Shared Property DefInstance() As InvProposalOrderFrm
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New InvProposalOrderFrm()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As InvProposalOrderFrm)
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

    'clear text items.
    Public Sub ClearTxt()
        ' Resets every field to its empty state, with numeric fields set back to zero text. The
        ' item number is cleared only while SalesOrderAutoItemNum is 0. With any other value its
        ' text is left alone, and DisableTxt and SetupTextBoxColors also leave that box alone.
        If GlobalS.SalesOrderAutoItemNum = 0 Then ItemNumTxt.Text = ""
        AccountNumLbl.Text = ""
        BatchCodeTxt.Text = ""
        BilltoDifferentAccountChk.CheckState = System.Windows.Forms.CheckState.Unchecked
        ShippingAccountNumTxt.Text = ""
        CheckNumTxt.Text = ""
        TextLbl1.Text = ""
        CustomerInternalStockNumTxt.Text = ""
        WePayShippingChk.CheckState = System.Windows.Forms.CheckState.Unchecked
        CreditCardNumTxt.Text = ""
        CreditCardExpTxt.Text = ""
        DropShipChk.CheckState = System.Windows.Forms.CheckState.Unchecked
        ShipToRTxt.Text = ""
        FobPointCmb.Text = ""
        ShippingCompanyTxt.Text = ""
        ShippingCompanyTxt.Text = ""
        TermsCmb.Text = ""
        ServiceCmb.Text = ""
        ShipViaCmb.Text = ""
        ' Items.Clear removes the list entries themselves, not only the selection.
        SalesOrderLst.Items.Clear()
        SalesOrderTxt.Text = ""
        CustomerOrderTxt.Text = ""
        DateTxt.Text = ""
        StockNumLst.Items.Clear()
        StockNumTxt.Text = ""
        PartDescriptionLbl.Text = ""
        CommentsRTxt.Text = ""
        ManfPartNumTxt.Text = ""
        ' Quantity resets to the whole number "0", with no decimal places.
        QtyTxt.Text = "0"
        ' Unit price text follows UnitCostDecimalPlaces, so a setting of 3 gives "0.000". Only 2,
        ' 3 and 4 are matched, and any other setting keeps the previous price text.
        If GlobalS.UnitCostDecimalPlaces = 2 Then UnitPriceTxt.Text = "0.00"
        If GlobalS.UnitCostDecimalPlaces = 3 Then UnitPriceTxt.Text = "0.000"
        If GlobalS.UnitCostDecimalPlaces = 4 Then UnitPriceTxt.Text = "0.0000"
        ' Total price always resets to two places, whatever UnitCostDecimalPlaces holds.
        TotalPriceTxt.Text = "0.00"
        ' Shipping cost also resets to two places, whatever UnitCostDecimalPlaces holds.
        ShippingCostTxt.Text = "0.00"
        DateDueTxt.Text = ""
        TrackingNumTxt.Text = ""
        ' Total sales cost always resets to two places, whatever UnitCostDecimalPlaces holds.
        TotalSalesCostLbl.Text = "0.00"
        ' The unit cost label follows the same rule as unit price: only 2, 3 or 4 reset it, and
        ' other settings keep the old label text.
        If GlobalS.UnitCostDecimalPlaces = 2 Then UnitCostLbl.Text = "0.00"
        If GlobalS.UnitCostDecimalPlaces = 3 Then UnitCostLbl.Text = "0.000"
        If GlobalS.UnitCostDecimalPlaces = 4 Then UnitCostLbl.Text = "0.0000"
        ' The profit labels always reset to two places.
        NameLbl.Text = ""
        PartNotInInventoryLbl.Visible = False
    End Sub

    'Disables all the text boxes.
    Public Sub DisableTxt()
        ' Locks the fields for viewing without clearing them. ItemNumTxt is locked only while
        ' SalesOrderAutoItemNum is 0.
        If GlobalS.SalesOrderAutoItemNum = 0 Then ItemNumTxt.ReadOnly = True
        ' Buttons, check boxes and combo boxes have no ReadOnly property, so Enabled = False is
        ' what locks them.
        BatchCodeTxt.ReadOnly = True
        PartRevCmb.Enabled = False
        BilltoDifferentAccountChk.Enabled = False
        ShippingAccountNumTxt.ReadOnly = True
        CheckNumTxt.ReadOnly = True
        CustomerInternalStockNumTxt.ReadOnly = True
        WePayShippingChk.Enabled = False
        CreditCardNumTxt.ReadOnly = True
        CreditCardExpTxt.ReadOnly = True
        ShippingCompanyTxt.ReadOnly = True
        ServiceCmb.Enabled = False
        DropShipChk.Enabled = False
        ShipToRTxt.ReadOnly = True
        CustomerNameCmb.Enabled = False
        SalesOrderTxt.ReadOnly = True
        CustomerOrderTxt.ReadOnly = True
        DateTxt.ReadOnly = True
        SalesPersonCmb.Enabled = False
        ServiceCmb.Enabled = False
        ShipViaCmb.Enabled = False
        FobPointCmb.Enabled = False
        TermsCmb.Enabled = False
        ManfPartNumTxt.ReadOnly = True
        PartDescriptionLbl.ReadOnly = True
        StockNumTxt.ReadOnly = True
        CommentsRTxt.ReadOnly = True
        QtyTxt.ReadOnly = True
        UnitPriceTxt.ReadOnly = True
        TotalPriceTxt.ReadOnly = True
        ShippingCostTxt.ReadOnly = True
        DateDueTxt.ReadOnly = True
        TrackingNumTxt.ReadOnly = True
        ' The taxable box is touched only when UseSalesTaxFlag is 1. With any other value, its
        ' enabled state is left as it was.
        If GlobalS.UseSalesTaxFlag = 1 Then
            TaxableChk.Enabled = False
        End If
    End Sub

    'Enables all the text boxes.
    Public Sub EnableTxt()
        If GlobalS.SalesOrderAutoItemNum = 0 Then ItemNumTxt.ReadOnly = False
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
        DateDueTxt.ReadOnly = False
        TrackingNumTxt.ReadOnly = False
        If GlobalS.UseSalesTaxFlag = 1 Then
            TaxableChk.Enabled = True
        End If
    End Sub

    'Used to set the default colors of the Text boxes.
    Public Sub SetupTextBoxColors()
        ' Each color follows the control's current ReadOnly or Enabled state, so call this after
        ' DisableTxt or after the fields are unlocked. If it runs first, the colors show the old
        ' state. Locked fields get SystemColors.Window, and editable ones get PaleGoldenrod or
        ' LightYellow depending on the field. ItemNumTxt is colored only while
        ' SalesOrderAutoItemNum is 0.
        If GlobalS.SalesOrderAutoItemNum = 0 Then
            If ItemNumTxt.ReadOnly = False Then
                ItemNumTxt.BackColor = Color.PaleGoldenrod
            Else
                ItemNumTxt.BackColor = SystemColors.Window
            End If
        End If
        If BatchCodeTxt.ReadOnly = False Then BatchCodeTxt.BackColor = Color.LightYellow Else BatchCodeTxt.BackColor = SystemColors.Window
        If ShippingAccountNumTxt.ReadOnly = False Then ShippingAccountNumTxt.BackColor = Color.LightYellow Else ShippingAccountNumTxt.BackColor = SystemColors.Window
        If CheckNumTxt.ReadOnly = False Then CheckNumTxt.BackColor = Color.LightYellow Else CheckNumTxt.BackColor = SystemColors.Window
        If CustomerInternalStockNumTxt.ReadOnly = False Then CustomerInternalStockNumTxt.BackColor = Color.LightYellow Else CustomerInternalStockNumTxt.BackColor = SystemColors.Window
        If CreditCardNumTxt.ReadOnly = False Then CreditCardNumTxt.BackColor = Color.PaleGoldenrod Else CreditCardNumTxt.BackColor = SystemColors.Window
        If ShippingCompanyTxt.ReadOnly = False Then ShippingCompanyTxt.BackColor = Color.LightYellow Else ShippingCompanyTxt.BackColor = SystemColors.Window
        ' Combo boxes are tested by Enabled and text boxes by ReadOnly, matching how DisableTxt
        ' locks each kind. A combo box locked some other way would keep its editable color.
        If ServiceCmb.Enabled = True Then ServiceCmb.BackColor = Color.PaleGoldenrod Else ServiceCmb.BackColor = SystemColors.Window
        If ShipToRTxt.ReadOnly = False Then ShipToRTxt.BackColor = Color.LightYellow Else ShipToRTxt.BackColor = SystemColors.Window
        If CustomerNameCmb.Enabled = True Then CustomerNameCmb.BackColor = Color.PaleGoldenrod Else CustomerNameCmb.BackColor = SystemColors.Window
        If SalesOrderTxt.ReadOnly = False Then SalesOrderTxt.BackColor = Color.PaleGoldenrod Else SalesOrderTxt.BackColor = SystemColors.Window
        If CustomerOrderTxt.ReadOnly = False Then CustomerOrderTxt.BackColor = Color.PaleGoldenrod Else CustomerOrderTxt.BackColor = SystemColors.Window
        If DateTxt.ReadOnly = False Then DateTxt.BackColor = Color.PaleGoldenrod Else DateTxt.BackColor = SystemColors.Window
        If SalesPersonCmb.Enabled = True Then SalesPersonCmb.BackColor = Color.PaleGoldenrod Else SalesPersonCmb.BackColor = SystemColors.Window
        If ShipViaCmb.Enabled = True Then ShipViaCmb.BackColor = Color.PaleGoldenrod Else ShipViaCmb.BackColor = SystemColors.Window
        If FobPointCmb.Enabled = True Then FobPointCmb.BackColor = Color.PaleGoldenrod Else FobPointCmb.BackColor = SystemColors.Window
        If TermsCmb.Enabled = True Then TermsCmb.BackColor = Color.PaleGoldenrod Else TermsCmb.BackColor = SystemColors.Window
        If ManfPartNumTxt.ReadOnly = False Then ManfPartNumTxt.BackColor = Color.PaleGoldenrod Else ManfPartNumTxt.BackColor = SystemColors.Window
        If StockNumTxt.ReadOnly = False Then StockNumTxt.BackColor = Color.PaleGoldenrod Else StockNumTxt.BackColor = SystemColors.Window
        If CommentsRTxt.ReadOnly = False Then CommentsRTxt.BackColor = Color.LightYellow Else CommentsRTxt.BackColor = SystemColors.Window
        If QtyTxt.ReadOnly = False Then QtyTxt.BackColor = Color.PaleGoldenrod Else QtyTxt.BackColor = SystemColors.Window
        If UnitPriceTxt.ReadOnly = False Then UnitPriceTxt.BackColor = Color.PaleGoldenrod Else UnitPriceTxt.BackColor = SystemColors.Window
        If TotalPriceTxt.ReadOnly = False Then TotalPriceTxt.BackColor = Color.PaleGoldenrod Else TotalPriceTxt.BackColor = SystemColors.Window
        If ShippingCostTxt.ReadOnly = False Then ShippingCostTxt.BackColor = Color.LightYellow Else ShippingCostTxt.BackColor = SystemColors.Window
        If DateDueTxt.ReadOnly = False Then DateDueTxt.BackColor = Color.PaleGoldenrod Else DateDueTxt.BackColor = SystemColors.Window
        If TrackingNumTxt.ReadOnly = False Then TrackingNumTxt.BackColor = Color.LightYellow Else TrackingNumTxt.BackColor = SystemColors.Window
    End Sub

    ''' <summary>
    ''' Shows (True) or hides (False) the proposal header and line item controls.
    ''' </summary>
    Private Sub SetOrderControlsVisible(ByVal Show As Boolean)
        CustomerNameCmb.Visible = Show
        SalesOrderTxt.Visible = Show
        CustomerOrderTxt.Visible = Show
        DateTxt.Visible = Show
        SalesPersonCmb.Visible = Show
        TermsCmb.Visible = Show
        ShipViaCmb.Visible = Show
        ServiceCmb.Visible = Show
        FobPointCmb.Visible = Show
        ShippingCostTxt.Visible = Show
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
    End Sub

    ''' <summary>
    ''' Shows the proposal controls for entry or display.
    ''' </summary>
    Public Sub ShowForm()
        SetOrderControlsVisible(True)
        If UseSalesTaxFlag = 1 Then
            TaxableChk.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Empties the screen: clears every field and list and hides the proposal controls until a
    ''' proposal is shown again or a new one is started.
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
        SalesOrderFrame.Visible = False
        SalesOrderNumberLbl.Text = ""
        TotalSalesTaxLbl.Text = "0.00"
        SODs = Nothing
        NeedToClearFlag = False
    End Sub

    ''' <summary>
    ''' Checks the proposal header and the line item before it is saved. Shows what is missing, puts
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
            Answer = MsgBox("Please Enter a Proposal #", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Information Needed")
            SalesOrderTxt.Focus()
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
        If Len(Trim(DateDueTxt.Text)) > 0 And Not IsDate(DateDueTxt.Text) Then
            Answer = MsgBox("Please Enter a Valid Date", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "DATE TYPE ERROR")
            DateDueTxt.Focus()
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
        CheckForAllGoodData = True
    End Function

    ''' <summary>
    ''' Saves the line item on screen to the proposal.
    ''' </summary>
    Public Sub AddProposalOrderItem()
        Dim PI As New VIC.ProposalInfo
        GlobalS.CancelFlag = False
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        LoadDataInfoAry()
        PI.AddProposalInfo(DataInfoAry, WarehouseCmb.Text)
        SerialNumberLst.Items.Clear()
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Loads the proposal's line items into StockNumLst and shows the first one. A proposal with no
    ''' line items left clears the screen.
    ''' </summary>
    Public Sub GetAndDispProposalNumScreen(ByVal ProposalNum As String)
        Dim PI As New VIC.ProposalInfo
        Dim I As Integer

        SODs = PI.GetProposalInfo(ProposalNum, "SoNum1", "")
        If SODs.Tables("Proposal").Rows.Count = 0 Then
            ClearForm()
            Exit Sub
        End If
        ShowForm()
        SalesOrderLst.Visible = False
        SalesOrderTxt.Visible = True
        StockNumTxt.Visible = False
        StockNumLst.Visible = True
        GlobalS.DoNotExecFlag = True
        StockNumLst.Items.Clear()
        For I = 1 To SODs.Tables("Proposal").Rows.Count
            StockNumLst.Items.Add(SODs.Tables("Proposal").Rows(I - 1).Item("StockNum"))
        Next
        StockNumLst.SelectedIndex = 0
        GlobalS.DoNotExecFlag = False
        Picture1.Visible = True
        DisplayProposal(0)
        SetupTextBoxColors()
    End Sub

    ''' <summary>
    ''' Shows line item RowNum of SODs (the proposal loaded by GetAndDispProposalNumScreen or a
    ''' search) with the proposal totals.
    ''' </summary>
    Public Sub DisplayProposal(ByVal RowNum As Integer)
        
        Dim TmpQuerySO As New VIC.PurchaseInfo
        Dim PItem As New VIC.ProposalInfo
        Dim AADb As New VIC.AssemblyInfo
        
        Dim PurReq_ds As DataSet
        Dim TmpSalesLastItemNum As DataSet
        Dim i As Integer
        Dim b As Integer
        Dim MyValues() As String
        
        Me.Cursor = Cursors.WaitCursor

        ' The item number is only loaded when items are not numbered automatically. "#########0"
        ' shows it as a whole number, so 0 shows as "0".
        If GlobalS.SalesOrderAutoItemNum = 0 Then
            If CheckNull(SODs.Tables("Proposal").Rows(RowNum).Item("ItemNum")) = False Then
                ItemNumTxt.Text = VB.Format(SODs.Tables("Proposal").Rows(RowNum).Item("ItemNum"), "#########0")
            Else
            End If
        End If

        ' This is cleared first so a line without serial numbers does not keep showing the
        ' previous line's list.
        GlobalS.SampleFrameDisplayInfo = ""

        Dim tmpSerialNumber As String

        If CheckNull(SODs.Tables("Proposal").Rows(RowNum).Item("SerialNumber")) = False Then
            tmpSerialNumber = SODs.Tables("Proposal").Rows(RowNum).Item("SerialNumber")
        Else
            tmpSerialNumber = ""
        End If

        ' Serial numbers are stored joined by ":", so "A1:A2" shows as two lines under the stock
        ' and part numbers. Empty pieces, as in "A1::A2", show as blank lines. A field of only
        ' spaces shows no serial text.
        If Len(Trim(tmpSerialNumber)) > 0 Then
            ' Display the serial numbers in the picture box located on the serial number frame
            MyValues = tmpSerialNumber.Split(":")
            b = MyValues.GetUpperBound(0)
            GlobalS.SampleFrameDisplayInfo = "Stock # " & SODs.Tables("Proposal").Rows(RowNum).Item("StockNum") & Chr(13) & "Manf Part # " & SODs.Tables("Proposal").Rows(RowNum).Item("ManfPartNum")
            GlobalS.SampleFrameDisplayInfo &= vbCr & vbCr
            For i = 0 To b
                GlobalS.SampleFrameDisplayInfo &= MyValues(i) & vbCr
            Next
        End If

        ' The revision combo is hidden in both cases; only the text box is used here.
        If CheckNull(SODs.Tables("Proposal").Rows(RowNum).Item("RevNum")) = False Then
            RevNumTxt.Text = SODs.Tables("Proposal").Rows(RowNum).Item("RevNum")
            PartRevCmb.Visible = False
            RevNumTxt.Visible = True
        Else
            RevNumTxt.Text = ""
            PartRevCmb.Visible = False
            RevNumTxt.Visible = True
        End If

        If CheckNull(SODs.Tables("Proposal").Rows(RowNum).Item("BatchCode")) = False Then
            BatchCodeTxt.Text = SODs.Tables("Proposal").Rows(RowNum).Item("BatchCode")
        Else
            BatchCodeTxt.Text = ""
        End If

        If CheckNull(SODs.Tables("Proposal").Rows(RowNum).Item("SalesOrderNum")) = False Then
            SalesOrderTxt.Text = SODs.Tables("Proposal").Rows(RowNum).Item("SalesOrderNum")
        Else
            SalesOrderTxt.Text = ""
        End If

        If CheckNull(SODs.Tables("Proposal").Rows(RowNum).Item("CustomerName")) = False Then
            CustomerNameCmb.Text = SODs.Tables("Proposal").Rows(RowNum).Item("CustomerName")
            ' If the combo did not take the text because the name is not among its items, the name
            ' is added to the list and set again so the saved customer still shows.
            If CustomerNameCmb.Text <> SODs.Tables("Proposal").Rows(RowNum).Item("CustomerName") Then
                CustomerNameCmb.Items.Add(SODs.Tables("Proposal").Rows(RowNum).Item("CustomerName"))
                CustomerNameCmb.Text = SODs.Tables("Proposal").Rows(RowNum).Item("CustomerName")
            End If
        End If

        If CheckNull(SODs.Tables("Proposal").Rows(RowNum).Item("CustomerOrderNum")) = False Then
            CustomerOrderTxt.Text = SODs.Tables("Proposal").Rows(RowNum).Item("CustomerOrderNum")
        Else
            CustomerOrderTxt.Text = ""
        End If

        If CheckNull(SODs.Tables("Proposal").Rows(RowNum).Item("SODate")) = False Then
            DateTxt.Text = VB.Format(SODs.Tables("Proposal").Rows(RowNum).Item("SODate"), ComputerDateFormat)
        Else
            DateTxt.Text = ""
        End If

        If CheckNull(SODs.Tables("Proposal").Rows(RowNum).Item("StockNum")) = False Then
            StockNumTxt.Text = SODs.Tables("Proposal").Rows(RowNum).Item("StockNum")
        Else
            StockNumTxt.Text = ""
        End If

        GlobalS.PictureFilename = StockNumTxt.Text
        Image.FindImage(Picture1, GlobalS.PictureFilename)

        If CheckNull(SODs.Tables("Proposal").Rows(RowNum).Item("SalesPerson")) = False Then
            SalesPersonCmb.Text = SODs.Tables("Proposal").Rows(RowNum).Item("SalesPerson")
            ' As with the customer, a salesperson no longer in the list is added so the saved
            ' value is shown.
            If SalesPersonCmb.Text <> SODs.Tables("Proposal").Rows(RowNum).Item("SalesPerson") Then
                SalesPersonCmb.Items.Add(SODs.Tables("Proposal").Rows(RowNum).Item("SalesPerson"))
                SalesPersonCmb.Text = SODs.Tables("Proposal").Rows(RowNum).Item("SalesPerson")
            End If
        End If

        If CheckNull(SODs.Tables("Proposal").Rows(RowNum).Item("Service")) = False Then
            ServiceCmb.Text = SODs.Tables("Proposal").Rows(RowNum).Item("Service")
        Else
            ServiceCmb.Text = ""
        End If

        If CheckNull(SODs.Tables("Proposal").Rows(RowNum).Item("ShipVia")) = False Then
            ShipViaCmb.Text = SODs.Tables("Proposal").Rows(RowNum).Item("ShipVia")
        Else
            ShipViaCmb.Text = ""
        End If

        If CheckNull(SODs.Tables("Proposal").Rows(RowNum).Item("FobPoint")) = False Then
            FobPointCmb.Text = SODs.Tables("Proposal").Rows(RowNum).Item("FobPoint")
        Else
            FobPointCmb.Text = ""
        End If

        If CheckNull(SODs.Tables("Proposal").Rows(RowNum).Item("Terms")) = False Then
            TermsCmb.Text = SODs.Tables("Proposal").Rows(RowNum).Item("Terms")
        Else
            TermsCmb.Text = ""
        End If

        If CheckNull(SODs.Tables("Proposal").Rows(RowNum).Item("PartDescription")) = False Then
            PartDescriptionLbl.Text = SODs.Tables("Proposal").Rows(RowNum).Item("PartDescription")
        Else
            PartDescriptionLbl.Text = ""
        End If
        If CheckNull(SODs.Tables("Proposal").Rows(RowNum).Item("ManfPartNum")) = False Then
            ManfPartNumTxt.Text = SODs.Tables("Proposal").Rows(RowNum).Item("ManfPartNum")
        Else
            ManfPartNumTxt.Text = ""
        End If

        If CheckNull(SODs.Tables("Proposal").Rows(RowNum).Item("Comment")) = False Then
            CommentsRTxt.Text = SODs.Tables("Proposal").Rows(RowNum).Item("Comment")
        Else
            CommentsRTxt.Text = ""
        End If

        ' The card number and its "Credit Card #" label appear only when the row holds a number.
        ' The check-terms test below may still override this.
        If CheckNull(SODs.Tables("Proposal").Rows(RowNum).Item("CreditCardNum")) = False Then
            CreditCardNumTxt.Visible = True
            CreditCardNumTxt.Text = Trim(SODs.Tables("Proposal").Rows(RowNum).Item("CreditCardNum"))
            TextLbl1.Text = "Credit Card #"
        Else
            CreditCardNumTxt.Visible = False
            CreditCardNumTxt.Text = ""
            TextLbl1.Text = ""
        End If

        If CheckNull(SODs.Tables("Proposal").Rows(RowNum).Item("CreditCardExp")) = False Then
            CreditCardExpTxt.Visible = True
            CreditCardExpTxt.Text = Trim(SODs.Tables("Proposal").Rows(RowNum).Item("CreditCardExp"))
        Else
            CreditCardExpTxt.Visible = False
            CreditCardExpTxt.Text = ""
        End If

        If CheckNull(SODs.Tables("Proposal").Rows(RowNum).Item("CustomerInternalPartNum")) = False Then
            CustomerInternalStockNumTxt.Text = SODs.Tables("Proposal").Rows(RowNum).Item("CustomerInternalPartNum")
        Else
            CustomerInternalStockNumTxt.Text = ""
        End If

        If CheckNull(SODs.Tables("Proposal").Rows(RowNum).Item("CheckNum")) = False Then
            CheckNumTxt.Text = SODs.Tables("Proposal").Rows(RowNum).Item("CheckNum")
        Else
            CheckNumTxt.Text = ""
        End If

        If CheckNull(SODs.Tables("Proposal").Rows(RowNum).Item("ShippingAccountNum")) = False Then
            ShippingAccountNumTxt.Text = SODs.Tables("Proposal").Rows(RowNum).Item("ShippingAccountNum")
        Else
            ShippingAccountNumTxt.Text = ""
        End If

        ' This is set straight from the row with no null test, unlike the text fields around it.
        BilltoDifferentAccountChk.Checked = SODs.Tables("Proposal").Rows(RowNum).Item("ShipOnDifferentAccount")

        ' This must come after the credit card block and after TermsCmb is filled. For the three
        ' check terms it hides the card number and replaces its label with "Check #". The match is
        ' exact, so any other spelling of these terms keeps the card layout. CheckNumTxt is shown
        ' by terms alone, even when CheckNum was empty.
        If TermsCmb.Text = "COD Company Check" Or TermsCmb.Text = "COD Cashiers Check" Or TermsCmb.Text = "Check" Then
            CreditCardNumTxt.Visible = False
            CheckNumTxt.Visible = True
            TextLbl1.Text = "Check #"
        Else
            CheckNumTxt.Visible = False
        End If

        WePayShippingChk.Checked = SODs.Tables("Proposal").Rows(RowNum).Item("WePayShipping")

        ' Other ship methods leave the shipping company fields as visible or hidden as they
        ' already were.
        If ShipViaCmb.Text = "Truck" Then
            ShippingCompanyLbl.Visible = True
            ShippingCompanyTxt.Visible = True
        Else

        End If

        If SODs.Tables("Proposal").Rows(RowNum).Item("DropShipItem") = True Then
            DropShipChk.Checked = True
            ShipToRTxt.Text = ""
            If CheckNull(SODs.Tables("Proposal").Rows(RowNum).Item("DropShipAddress")) = False Then
                ShipToRTxt.Text = SODs.Tables("Proposal").Rows(RowNum).Item("DropShipAddress")
            Else
                ShipToRTxt.Text = ""
            End If
            ShipToRTxt.Visible = True
            ShipToLbl.Visible = True
        Else
            ' The ship-to box is hidden here but keeps its previous text.
            ShipToRTxt.Visible = False
            ShipToLbl.Visible = False
            DropShipChk.Checked = False
        End If

        If CheckNull(SODs.Tables("Proposal").Rows(RowNum).Item("ShippingCompany")) = False Then
            ShippingCompanyTxt.Text = SODs.Tables("Proposal").Rows(RowNum).Item("ShippingCompany")
        Else
            ShippingCompanyTxt.Text = ""
        End If

        ' The quantity is shown as a whole number with no separator, so 1500 shows as "1500".
        QtyTxt.Text = VB.Format(SODs.Tables("Proposal").Rows(RowNum).Item("Qty"), "##########0")


        ' Only 2, 3 or 4 decimal places are handled; any other setting leaves UnitPriceTxt with
        ' its previous text. With 3 places, 1234.5 shows as "1,234.500".
        If GlobalS.UnitCostDecimalPlaces = 2 Then
            UnitPriceTxt.Text = VB6.Format(SODs.Tables("Proposal").Rows(RowNum).Item("UnitPrice"), "##,###,##0.00")
        End If
        If GlobalS.UnitCostDecimalPlaces = 3 Then
            UnitPriceTxt.Text = VB6.Format(SODs.Tables("Proposal").Rows(RowNum).Item("UnitPrice"), "##,###,##0.000")
        End If
        If GlobalS.UnitCostDecimalPlaces = 4 Then
            UnitPriceTxt.Text = VB6.Format(SODs.Tables("Proposal").Rows(RowNum).Item("UnitPrice"), "##,###,##0.0000")
        End If

        ' Shipping cost and line total always use two decimals, whatever the unit cost setting.
        ShippingCostTxt.Text = VB.Format(SODs.Tables("Proposal").Rows(RowNum).Item("ShippingCost"), "##,###,##0.00")

        TotalPriceTxt.Text = VB.Format(SODs.Tables("Proposal").Rows(RowNum).Item("TotalPrice"), "##,###,##0.00")

        If CheckNull(SODs.Tables("Proposal").Rows(RowNum).Item("DateDue")) = False Then
            DateDueTxt.Text = VB.Format(SODs.Tables("Proposal").Rows(RowNum).Item("DateDue"), ComputerDateFormat)
        Else
            DateDueTxt.Text = ""
        End If

        If CheckNull(SODs.Tables("Proposal").Rows(RowNum).Item("TrackingNum")) = False Then
            TrackingNumTxt.Text = SODs.Tables("Proposal").Rows(RowNum).Item("TrackingNum")
        Else
            TrackingNumTxt.Text = ""
        End If

        ' ******************************************************
        ' Check for use of sales tax
        ' ******************************************************
        If GlobalS.UseSalesTaxFlag = 1 Then
            ' When sales tax is not in use, the checkbox is left as it was.
            If SODs.Tables("Proposal").Rows(RowNum).Item("Taxable") = True Then
                TaxableChk.Checked = True
            Else
                TaxableChk.Checked = False
            End If
        End If


        '*** TO GET UNIT COST
        PurReq_ds = TmpQuerySO.GetLastPurchaseInfo(StockNumTxt.Text)

        ' Row 0 of the result is taken as the last purchase for the stock number just put in
        ' StockNumTxt.
        If PurReq_ds.Tables("Purchase").Rows.Count > 0 Then

            ' See if item is an assembly or not
            If PurReq_ds.Tables("Purchase").Rows(0).Item("PONum") = "Assembly" Then
                ' The assembly cost is TotalCost from the purchase row and is labelled as
                ' including labor. Other items take GetItemCost instead.
                If GlobalS.UnitCostDecimalPlaces = 2 Then
                    UnitCostLbl.Text = VB.Format(PurReq_ds.Tables("Purchase").Rows(0).Item("TotalCost"), "##,###,##0.00")
                End If
                If GlobalS.UnitCostDecimalPlaces = 3 Then
                    UnitCostLbl.Text = VB.Format(PurReq_ds.Tables("Purchase").Rows(0).Item("TotalCost"), "##,###,##0.000")
                End If
                If GlobalS.UnitCostDecimalPlaces = 4 Then
                    UnitCostLbl.Text = VB.Format(PurReq_ds.Tables("Purchase").Rows(0).Item("TotalCost"), "##,###,##0.0000")
                End If
                Label27.Text = "Unit Cost W/Labor"
            Else

                If GlobalS.UnitCostDecimalPlaces = 2 Then
                    UnitCostLbl.Text = VB6.Format(TmpQuerySO.GetItemCost(StockNumTxt.Text), "##,###,##0.00")
                End If
                If GlobalS.UnitCostDecimalPlaces = 3 Then
                    UnitCostLbl.Text = VB6.Format(TmpQuerySO.GetItemCost(StockNumTxt.Text), "##,###,##0.000")
                End If
                If GlobalS.UnitCostDecimalPlaces = 4 Then
                    UnitCostLbl.Text = VB6.Format(TmpQuerySO.GetItemCost(StockNumTxt.Text), "##,###,##0.0000")
                End If
                Label27.Text = "Unit Cost"
            End If
            ' These are kept in form fields for later steps. With no purchase record, the date is
            ' today and the shipping cost is 0.
            TmpPurchaseDateShip = VB.Format(PurReq_ds.Tables("Purchase").Rows(0).Item("DateShip"), ComputerDateFormat)
            TmpPurchaseShippingCost = PurReq_ds.Tables("Purchase").Rows(0).Item("ShippingCost")
        Else
            ' ****** there was no unit cost for a given item
            If GlobalS.UnitCostDecimalPlaces = 2 Then
                ' Zero is shown with the same number of decimals as a real cost would be.
                UnitCostLbl.Text = "0.00"
            End If
            If GlobalS.UnitCostDecimalPlaces = 3 Then
                UnitCostLbl.Text = "0.000"
            End If
            If GlobalS.UnitCostDecimalPlaces = 4 Then
                UnitCostLbl.Text = "0.0000"
            End If
            TmpPurchaseDateShip = VB.Format(VB.Now, ComputerDateFormat)
            TmpPurchaseShippingCost = 0.0#
        End If

        TmpSalesLastItemNum = PItem.GetProposalLastItemNumInfo(SalesOrderTxt.Text)
        If TmpSalesLastItemNum.Tables("ProposalLastItemNum").Rows.Count > 0 Then
            TotalSalesCostLbl.Text = VB.Format(TmpSalesLastItemNum.Tables("ProposalLastItemNum").Rows(0).Item("SalesOrderTotalCost"), "##,###,##0.00")
            ' A proposal already turned into a sales order shows that order's number.
            If CheckNull(TmpSalesLastItemNum.Tables("ProposalLastItemNum").Rows(0).Item("CreatedSoNum")) = False Then
                SalesOrderNumberLbl.Text = TmpSalesLastItemNum.Tables("ProposalLastItemNum").Rows(0).Item("CreatedSoNum")
                SalesOrderFrame.Visible = True
            Else
                SalesOrderNumberLbl.Text = ""
                SalesOrderFrame.Visible = False
            End If
        Else
            TotalSalesCostLbl.Text = "0.00"
            SalesOrderNumberLbl.Text = ""
            SalesOrderFrame.Visible = False
        End If

        If GlobalS.UseSalesTaxFlag = 1 Then
            TotalSalesTaxLbl.Text = VB.Format(PItem.GetProposalTotalSalesTax(SalesOrderTxt.Text), "########0.00")
        Else
            TotalSalesTaxLbl.Text = "0.00"
        End If

        If GlobalS.WebShoppingCartFlag = 1 And GlobalS.CartBarcodeReqMode = 0 Then
            AccountNumLbl.Visible = True
            AccountNumLbl1.Visible = True
            If CheckNull(SODs.Tables("Proposal").Rows(RowNum).Item("AccountNumber")) = False Then
                AccountNumLbl.Text = SODs.Tables("Proposal").Rows(RowNum).Item("AccountNumber")
            Else
                AccountNumLbl.Text = ""
            End If
        End If

        NeedToClearFlag = True
        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

End Class
