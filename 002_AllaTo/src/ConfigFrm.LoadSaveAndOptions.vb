Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports AllaTo.PRIDANIA

Partial Friend Class ConfigFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Asks for the system password. True when it matches SP (case ignored); a wrong entry gets the
    ''' usual message and Cancel none.
    ''' </summary>
    Private Function SystemPasswordOK() As Boolean
        Dim PasswordForm As New SystemPasswordFrm
        Dim MsgBoxResult As MsgBoxResult
        Cursor = Cursors.WaitCursor
        Try
            PasswordForm.ShowDialog()
        Catch excep As Exception
            PasswordForm = New SystemPasswordFrm
            PasswordForm.ShowDialog()
        End Try
        PasswordForm.Dispose()
        PasswordForm = Nothing
        Cursor = Cursors.Default
        If UCase(SystemPasswordEntered) = UCase(SP) Then Return True
        If SystemPasswordEntered <> "Cancel" Then
            If LanguageFlag = 0 Then MsgBoxResult = MsgBox("Incorrect System Password", MsgBoxStyle.Exclamation, "No Action Taken")
            If LanguageFlag = 1 Then MsgBoxResult = MsgBox("incorrecta Sistema contraseña", MsgBoxStyle.Exclamation, "Información Incorrecta")
        End If
        Return False
    End Function

    ''' <summary>
    ''' Shows the settings now in force: shared settings, workstation setup, connection strings,
    ''' company information, shopping cart setup and document prefixes.
    ''' </summary>
    Private Sub ConfigFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim CS As New ConnectionStrings
        Dim Cart As New ShoppingCartInfo
        Dim CartDs As DataSet
        IsInitializing = True
        CS.ReadConfig()

        QuotationScreenChk.CheckState = QuotationScreenFlag
        UseSalesTaxChk.CheckState = UseSalesTaxFlag
        SerializedInvChk.CheckState = SerializedInvFlag
        SpeedPurchaseChk.CheckState = SpeedPurchaseFlag
        NegativeInvChk.CheckState = NegativeInvFlag
        AutoQuoteChk.CheckState = AutoQuoteFlag
        AutoEcoNumChk.CheckState = AutoEcoNum
        AutoSoNumChk.CheckState = AutoSoNum
        BackOrderChk.CheckState = BackOrderFlag
        AutoReceiveChk.CheckState = AutoReceive
        AutoPoNumChk.CheckState = AutoPoNum
        IncludePOShippingInfoChk.CheckState = IncludePOShippingInfo
        ItemMasterChk.CheckState = ItemMasterFlag
        AutoAsemblyNum.CheckState = AutoAssyNum
        AutoWONumChk.CheckState = AutoWorkOrderNum
        SmartCmbSearchChk.Checked = SmartCMBFlag
        EnableMMAChk.CheckState = EnableMMAFlag
        CloseWorkorderWithoutTransferChk.CheckState = CloseWorkorderWithoutTransferFlag
        PromptForPOPrefixChk.CheckState = PromptForPOPrefixFlag
        WorkOrderTravelerChk.CheckState = WorkOrderTravelerFlag
        AddSublevelOffsetdaysChk.CheckState = AddSublevelOffsetdaysFlag
        WorkOrderPromptForCostCodeChk.CheckState = WorkOrderPromptForCostCodeFlag
        WorkOrderPromptForAccountNumChk.CheckState = WorkOrderPromptforAccountNumberFlag
        AssyTemplatePromptForCostCodeChk.CheckState = AssyTemplatePromptForCostCodeFlag
        AssyTemplatePromptForAccountNumChk.CheckState = AssyTemplatePromptforAccountNumberFlag
        PromptForTransferAllChk.CheckState = PromptForTransferAllFlag
        SalesOrderAutoItemNumChk.CheckState = SalesOrderAutoItemNum
        SalesOrderDecreaseInvQtyChk.CheckState = SalesOrderDecreaseInvQty
        AutoWorkOrderTravelerNumChk.CheckState = AutoWorkOrdertravelerNumFlag
        PromptForTravelerPrefixChk.CheckState = PromptforTravelerPrefixFlag
        OperationStartStopEnableChk.CheckState = OperationStartStopEnable
        TravelerCreateSalesOrderChk.CheckState = TravelerCreateSalesOrderFlag
        ProposalScreenChk.CheckState = ProposalScreenFlag
        AutoProposalChk.CheckState = AutoProposalFlag
        QuickBooksChk.CheckState = QuickBooksFlag
        PromptForProposalPrefixChk.CheckState = PromptforProposalPrefixFlag
        PromptForSalesOrderPrefixChk.CheckState = PromptforSalesPrefixFlag
        EnableTravelerPasswordsChk.CheckState = EnableTravelerPasswordsFlag
        PromptReturnToServiceChk.CheckState = PromptReturnToServiceFlag
        AutoRMAChk.CheckState = AutoRMAFlag
        PromptForRMAPrefixChk.CheckState = PromptforRMAPrefixFlag
        RMAScreenChk.CheckState = RMAScreenFlag
        ReceivingAndInspectionLogOpt.CheckState = ReceivingAndInspectionLogFlag
        PackingListCountryCodesChk.CheckState = PackingListCountryCodesFlag
        SerialNumberConditionChk.CheckState = SerialNumberConditionFlag
        ForceRevChangeChk.CheckState = ForceRevChangeFlag
        DonationChk.CheckState = DonationModeFlag
        EnableCartChk.CheckState = WebShoppingCartFlag
        SerializedAssembliesChk.CheckState = SerializedAssemblyFlag
        VendorTrackingOpt.CheckState = TrackSupplierFlag
        AddSubAssembliesChk.CheckState = WorkorderIncludeSubLevels
        EcoEnableChk.CheckState = EcoControlFlag
        EcoAutoRevUpChk.CheckState = EcoControlRevUpperLevelsFlag
        SuppressPromptChk.CheckState = SupressBarcodePromptsFlag
        AskLabelQtyChk.CheckState = AskForNumberOfLabelsFlag
        ShowPrinterDialogChk.CheckState = UsePrinterDialog
        ScanWebChk.CheckState = ScanWebForUpcCodeFlag
        PrintCommentsChk.CheckState = PrintPoCommentsFlag
        BuildOrderIncludeNonInventoryChk.CheckState = IncludeNonInventoryInBuildOrderFlag
        CheckInvQtyChk.CheckState = SalesOrderCheckInventoryFlag
        EnableFAA8130Chk.CheckState = FAA8130FormFlag
        EnableLeadDaysChk.CheckState = TravelerLeadDaysFlag
        FilterBlankSpacesChk.CheckState = PoPrefixFilterBlankSpaces
        IncludeSellPriceOpt.CheckState = IncludeRetailSellPrice
        UsePercentagePrice1Chk.CheckState = UsePercentagePrice1
        UsePercentagePrice2Chk.CheckState = UsePercentagePrice2
        UsePercentagePrice3Chk.CheckState = UsePercentagePrice3
        UsePercentagePrice4Chk.CheckState = UsePercentagePrice4
        UsePercentagePrice5Chk.CheckState = UsePercentagePrice5
        UsePercentagePrice6Chk.CheckState = UsePercentagePrice6
        TxtField1UseChk.CheckState = GlobalUseTextField1
        TxtField2UseChk.CheckState = GlobalUseTextField2
        TxtField3UseChk.CheckState = GlobalUseTextField3
        TxtField4UseChk.CheckState = GlobalUseTextField4
        TxtField5UseChk.CheckState = GlobalUseTextField5
        SearchableTextField1Chk.CheckState = GlobalSearchableTextField1
        SearchableTextField2Chk.CheckState = GlobalSearchableTextField2
        SearchableTextField3Chk.CheckState = GlobalSearchableTextField3
        SearchableTextField4Chk.CheckState = GlobalSearchableTextField4
        SearchableTextField5Chk.CheckState = GlobalSearchableTextField5
        PurchaseTxtField1UseChk.CheckState = UsePurchaseTextField1
        PurchaseTxtField2UseChk.CheckState = UsePurchaseTextField2
        PurchaseTxtField3UseChk.CheckState = UsePurchaseTextField3
        PurchaseTxtField4UseChk.CheckState = UsePurchaseTextField4
        PurchaseLineItemTxtField1UseChk.CheckState = UsePurchaseLineItemTextField1
        PurchaseLineItemTxtField2UseChk.CheckState = UsePurchaseLineItemTextField2
        PurchaseLineItemTxtField3UseChk.CheckState = UsePurchaseLineItemTextField3
        PurchaseLineItemTxtField4UseChk.CheckState = UsePurchaseLineItemTextField4
        DWGFileViewerTxt.Text = DWGFileViewer
        DSNFileViewerTxt.Text = DSNFileViewer
        DocFileViewerTxt.Text = DocFileViewer
        MAXFileViewerTxt.Text = MAXFileViewer
        JPGFileViewerTxt.Text = JPGFileViewer
        BMPFileViewerTxt.Text = BMPFileViewer
        XLSFileViewerTxt.Text = XLSFileViewer
        PDFFileViewerTxt.Text = PDFFileViewer
        DXFFileViewerTxt.Text = DXFFileViewer
        DataBaseDirTxt.Text = SystemBaseDir
        BitmapDirTxt.Text = SystemImageDir
        LabelsDirTxt.Text = SystemLabelDir
        ReportsDirTxt.Text = SystemReportDir
        BarcodeLabelDirTxt.Text = SystemBarcodeImageDir
        ClosedWorkOrdersDirTxt.Text = SystemClosedWOPath
        CompanyNameTxt.Text = CompanyName1
        StreetAddressTxt.Text = CompanyStreet
        CityTxt.Text = CompanyCity
        StateTxt.Text = CompanyState
        ZipTxt.Text = CompanyZip
        PhoneTxt.Text = CompanyPhone
        FaxTxt.Text = CompanyFax
        LogoTxt.Text = CompanyLogo
        EmailServerTxt.Text = EmailServer
        EmailSubjectTxt.Text = EmailPurchaseSubject
        EmailBodyTxt.Text = EmailPurchaseBody
        AuthenticationNameTxt.Text = AuthenticationName
        AuthenticationPasswordTxt.Text = AuthenticationPassword
        POFooterRichTxt.Text = POFooterMemo
        SalesFooterRichTxt.Text = SalesFooterMemo
        PriceField1Txt.Text = GlobalPriceField1Title
        PriceField2Txt.Text = GlobalPriceField2Title
        PriceField3Txt.Text = GlobalPriceField3Title
        PriceField4Txt.Text = GlobalPriceField4Title
        PriceField5Txt.Text = GlobalPriceField5Title
        PriceField6Txt.Text = GlobalPriceField6Title
        TxtField1LabelTxt.Text = GlobalTextField1Title
        TxtField2LabelTxt.Text = GlobalTextField2Title
        TxtField3LabelTxt.Text = GlobalTextField3Title
        TxtField4LabelTxt.Text = GlobalTextField4Title
        TxtField5LabelTxt.Text = GlobalTextField5Title
        PurchaseTxtField1Txt.Text = GlobalPurchaseTextField1Title
        PurchaseTxtField2Txt.Text = GlobalPurchaseTextField2Title
        PurchaseTxtField3Txt.Text = GlobalPurchaseTextField3Title
        PurchaseTxtField4Txt.Text = GlobalPurchaseTextField4Title
        PurchaseLineItemTxtField1Txt.Text = GlobalPurchaseLineItemTextField1Title
        PurchaseLineItemTxtField2Txt.Text = GlobalPurchaseLineItemTextField2Title
        PurchaseLineItemTxtField3Txt.Text = GlobalPurchaseLineItemTextField3Title
        PurchaseLineItemTxtField4Txt.Text = GlobalPurchaseLineItemTextField4Title
        MarkUpPercentTxt.Text = SalesMarkUpPercent
        InventoryOpt.Checked = (ProgramType = "Inventory")
        InvSalesOpt.Checked = (ProgramType = "Inventory/Sales")
        InvSalesMRPOpt.Checked = (ProgramType = "Inventory/Sales/MRP")
        FIFOOpt.Checked = (CostCaculationMode = 1)
        LIFOOpt.Checked = (CostCaculationMode = 2)
        WeightedaverageOpt.Checked = (CostCaculationMode = 3)
        LastPurchaseCostOpt.Checked = (CostCaculationMode = 0)
        KbdWedgeOpt.Checked = (BarcoderType = "KBD Wedge")
        SerialOpt.Checked = (BarcoderType = "Serial")
        WirelessOpt.Checked = (BarcoderType = "Wireless")
        SymbolP360Opt.Checked = (BarcoderType = "Symbol P360")
        WIFIOpt.Checked = (BarcoderType = "WIFI")
        Comm1Opt.Checked = (SerialPortNum = "1")
        Comm2Opt.Checked = (SerialPortNum = "2")
        Comm3Opt.Checked = (SerialPortNum = "3")
        Comm4Opt.Checked = (SerialPortNum = "4")
        ZebraComm1.Checked = (ZebraCommPort = "1")
        ZebraComm2.Checked = (ZebraCommPort = "2")
        ZebraComm3.Checked = (ZebraCommPort = "3")
        ZebraComm4.Checked = (ZebraCommPort = "4")
        SPComm1Opt.Checked = (SpeedPurchaseComport = "1")
        SPComm2Opt.Checked = (SpeedPurchaseComport = "2")
        SPComm3Opt.Checked = (SpeedPurchaseComport = "3")
        SPComm4Opt.Checked = (SpeedPurchaseComport = "4")
        StandardPrinterOpt.Checked = (LabelPrinterType = "Standard Printer")
        ZebraBarcodeOpt.Checked = (LabelPrinterType = "Zebra Barcode")
        BarcodeLowResOpt.Checked = (LabelRIGHTBarcodeRes = "Low")
        BarcodeMedResOpt.Checked = (LabelRIGHTBarcodeRes = "Medium")
        BarcodeHighResOpt.Checked = (LabelRIGHTBarcodeRes = "High")
        Size1Opt.Checked = (BarcodeLabelSize = "Size1")
        Size2Opt.Checked = (BarcodeLabelSize = "Size2")
        PictureJPGopt.Checked = (PictureType = ".JPG")
        PictureBMPopt.Checked = (PictureType = ".BMP")
        PictureGIFPopt.Checked = (PictureType = ".GIF")
        PictureWMFopt.Checked = (PictureType = ".WMF")
        MultiWHOnOpt.Checked = (MultiWarehouseFlag = 1)
        MultiWHOffOpt.Checked = (MultiWarehouseFlag = 0)
        EcoAutoNumOpt.Checked = (EcoControlRevType = 1)
        EcoAlphaRevOpt.Checked = (EcoControlRevType = 2)
        BomFormat1Opt.Checked = (BomImportFormat = 0)
        BomFormat2Opt.Checked = (BomImportFormat = 1)
        BomFormat3Opt.Checked = (BomImportFormat = 2)
        BomFormat4Opt.Checked = (BomImportFormat = 3)
        UnitCostTwoOpt.Checked = (UnitCostDecimalPlaces = 2)
        UnitCostThreeOpt.Checked = (UnitCostDecimalPlaces = 3)
        UnitCostFourOpt.Checked = (UnitCostDecimalPlaces = 4)
        CartReqAccountNumModeOpt.Checked = (CartBarcodeReqMode = 0)
        CartReqCustomerOrderNumModeOpt.Checked = (CartBarcodeReqMode = 1)
        EnglishOpt.Checked = (LanguageFlag = 0)
        SpanishOpt.Checked = (LanguageFlag = 1)
        UseSellPriceOpt.Checked = (RequisitionSellPriceLogging = 0)
        UseMarkedUpPriceOpt.Checked = (RequisitionSellPriceLogging = 1)

        SalesOrderPrefixTxt.Text = CS.ReadSalesOrderPrefix()
        PurchaseOrderPrefixTxt.Text = CS.ReadPurchaseOrderPrefix()
        ProposalPrefixTxt.Text = CS.ReadProposalOrderPrefix()
        TravelerPrefixTxt.Text = CS.ReadWorkOrderTravelerPrefix()
        RMAPrefixTxt.Text = CS.ReadRMAPrefix()
        UseAuthentication.Checked = UseAuthenticationBol
        UserAuthentication.Checked = UserAuthenticationBol
        SystemAuthentication.Checked = SystemAuthenticationBol
        MSAccessOpt.Checked = (SystemDatabaseType = "Access")
        SQLOpt.Checked = (SystemDatabaseType = "SQL")
        DatabaseTypeLbl.Text = SystemDatabaseType
        ConnStr1.Text = ConnectionString1
        ConnStr2.Text = ConnectionString2
        ConnStr3.Text = ConnectionString3
        ConnStr4.Text = ConnectionString4
        ConnStr5.Text = ConnectionString5
        CartDs = Cart.GetCartSetupInfo()
        Try
            With CartDs.Tables("CartConfig").Rows(0)
                StockNumOpt.Checked = (.Item("CartDisplays") = 1)
                ManfPartNumOpt.Checked = (.Item("CartDisplays") <> 1)
                IncludeQtyInstockChk.Checked = .Item("IncludeQtyInStock")
                UsePasswordChk.Checked = .Item("UsePassword")
                EmailPendingChk.Checked = .Item("EmailPending")
                EmailAddressTxt.Text = .Item("EmailAddr") & ""
                CartHasSizeChk.Checked = .Item("HasSize")
                CartHasColorChk.Checked = .Item("HasColor")
                CartHasStyleChk.Checked = .Item("HasStyle")
                SearchManfPartNum.Checked = .Item("SearchByManfPartNum")
                SearchStockNum.Checked = .Item("SearchByStockNum")
                SearchDescription.Checked = .Item("SearchByDescription")
                SearchCategory.Checked = .Item("SearchByCategory")
                SearchSupplierPartNum.Checked = .Item("SearchBySupplierNum")
                SearchSupplierName.Checked = .Item("SearchBySupplierName")
                IncludeUnitCost.Checked = .Item("IncludeCost")
                IncludeSellPrice.Checked = .Item("IncludePrice")
                IncludeExtDescription.Checked = .Item("IncludeExtDescription")
                SearchByProductID.Checked = .Item("SearchByProductID")
                StartAtLoginScreenChk.Checked = .Item("StartAtLogin")
                SalesTaxPercentTxt.Text = .Item("SalesTaxPercent")
                CartEnableSalesTax.Checked = .Item("UseSalesTax")
                EmailAddressTxt2.Text = .Item("EmailAddr2") & ""
                CheckBackOrderQtyChk.Checked = .Item("CheckBackOrderQty")
            End With
        Catch ex As Exception
            ' No cart setup saved yet: the boxes keep their defaults.
        End Try
        ' The settings below follow the boxes; the frames are unlocked by a double-click.
        Frame8.Enabled = False
        Frame28.Enabled = False
        SpeedPurchaseComPortFrame.Visible = SpeedPurchaseChk.Checked
        EcoControlFrame.Visible = EcoEnableChk.Checked
        ShoppingcartFrame.Visible = EnableCartChk.Checked
        BarCodeCommFrame.Visible = SerialOpt.Checked Or SymbolP360Opt.Checked
        ZebraCommFrame.Visible = ZebraBarcodeOpt.Checked
        EmailAddressTxt.Visible = EmailPendingChk.Checked
        EmailAddrLbl.Visible = EmailPendingChk.Checked
        SalesTaxPercentTxt.Visible = CartEnableSalesTax.Checked
        SalesTaxPercentLbl.Visible = CartEnableSalesTax.Checked
        TravelerPrefixFrame.Visible = WorkOrderTravelerChk.Checked
        FAA8130DefailtsFrame.Visible = EnableFAA8130Chk.Checked
        RMAPrefixFrame.Visible = RMAScreenChk.Checked
        ProposalPrefixFrame.Visible = ProposalScreenChk.Checked
        ReturnToServiceFrame.Visible = PromptReturnToServiceChk.Checked
        CheckBackOrderQtyChk.Visible = BackOrderChk.Checked
        IsInitializing = False
    End Sub

    Private Sub ConfigFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' The shared reference would otherwise keep this closed form alive.
        If DefInstance Is Me Then DefInstance = Nothing
    End Sub

    ''' <summary>
    ''' Saves every setting on the screen after the system password: the shared settings, the
    ''' workstation setup, the program type and the shopping cart setup.
    ''' </summary>
    Private Sub SaveCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveCmd.Click
        Dim CS As New ConnectionStrings
        Dim Cart As New ShoppingCartInfo
        If Not SystemPasswordOK() Then Exit Sub
        Cursor = Cursors.WaitCursor

        QuotationScreenFlag = QuotationScreenChk.CheckState
        UseSalesTaxFlag = UseSalesTaxChk.CheckState
        SerializedInvFlag = SerializedInvChk.CheckState
        SpeedPurchaseFlag = SpeedPurchaseChk.CheckState
        NegativeInvFlag = NegativeInvChk.CheckState
        AutoQuoteFlag = AutoQuoteChk.CheckState
        AutoEcoNum = AutoEcoNumChk.CheckState
        AutoSoNum = AutoSoNumChk.CheckState
        BackOrderFlag = BackOrderChk.CheckState
        AutoReceive = AutoReceiveChk.CheckState
        AutoPoNum = AutoPoNumChk.CheckState
        IncludePOShippingInfo = IncludePOShippingInfoChk.CheckState
        ItemMasterFlag = ItemMasterChk.CheckState
        AutoAssyNum = AutoAsemblyNum.CheckState
        AutoWorkOrderNum = AutoWONumChk.CheckState
        SmartCMBFlag = SmartCmbSearchChk.Checked
        EnableMMAFlag = EnableMMAChk.CheckState
        CloseWorkorderWithoutTransferFlag = CloseWorkorderWithoutTransferChk.CheckState
        PromptForPOPrefixFlag = PromptForPOPrefixChk.CheckState
        WorkOrderTravelerFlag = WorkOrderTravelerChk.CheckState
        AddSublevelOffsetdaysFlag = AddSublevelOffsetdaysChk.CheckState
        WorkOrderPromptForCostCodeFlag = WorkOrderPromptForCostCodeChk.CheckState
        WorkOrderPromptforAccountNumberFlag = WorkOrderPromptForAccountNumChk.CheckState
        AssyTemplatePromptForCostCodeFlag = AssyTemplatePromptForCostCodeChk.CheckState
        AssyTemplatePromptforAccountNumberFlag = AssyTemplatePromptForAccountNumChk.CheckState
        PromptForTransferAllFlag = PromptForTransferAllChk.CheckState
        SalesOrderAutoItemNum = SalesOrderAutoItemNumChk.CheckState
        SalesOrderDecreaseInvQty = SalesOrderDecreaseInvQtyChk.CheckState
        AutoWorkOrdertravelerNumFlag = AutoWorkOrderTravelerNumChk.CheckState
        PromptforTravelerPrefixFlag = PromptForTravelerPrefixChk.CheckState
        OperationStartStopEnable = OperationStartStopEnableChk.CheckState
        TravelerCreateSalesOrderFlag = TravelerCreateSalesOrderChk.CheckState
        ProposalScreenFlag = ProposalScreenChk.CheckState
        AutoProposalFlag = AutoProposalChk.CheckState
        QuickBooksFlag = QuickBooksChk.CheckState
        PromptforProposalPrefixFlag = PromptForProposalPrefixChk.CheckState
        PromptforSalesPrefixFlag = PromptForSalesOrderPrefixChk.CheckState
        EnableTravelerPasswordsFlag = EnableTravelerPasswordsChk.CheckState
        PromptReturnToServiceFlag = PromptReturnToServiceChk.CheckState
        AutoRMAFlag = AutoRMAChk.CheckState
        PromptforRMAPrefixFlag = PromptForRMAPrefixChk.CheckState
        RMAScreenFlag = RMAScreenChk.CheckState
        ReceivingAndInspectionLogFlag = ReceivingAndInspectionLogOpt.CheckState
        PackingListCountryCodesFlag = PackingListCountryCodesChk.CheckState
        SerialNumberConditionFlag = SerialNumberConditionChk.CheckState
        ForceRevChangeFlag = ForceRevChangeChk.CheckState
        DonationModeFlag = DonationChk.CheckState
        WebShoppingCartFlag = EnableCartChk.CheckState
        SerializedAssemblyFlag = SerializedAssembliesChk.CheckState
        TrackSupplierFlag = VendorTrackingOpt.CheckState
        WorkorderIncludeSubLevels = AddSubAssembliesChk.CheckState
        EcoControlFlag = EcoEnableChk.CheckState
        EcoControlRevUpperLevelsFlag = EcoAutoRevUpChk.CheckState
        SupressBarcodePromptsFlag = SuppressPromptChk.CheckState
        AskForNumberOfLabelsFlag = AskLabelQtyChk.CheckState
        UsePrinterDialog = ShowPrinterDialogChk.CheckState
        ScanWebForUpcCodeFlag = ScanWebChk.CheckState
        PrintPoCommentsFlag = PrintCommentsChk.CheckState
        IncludeNonInventoryInBuildOrderFlag = BuildOrderIncludeNonInventoryChk.CheckState
        SalesOrderCheckInventoryFlag = CheckInvQtyChk.CheckState
        FAA8130FormFlag = EnableFAA8130Chk.CheckState
        TravelerLeadDaysFlag = EnableLeadDaysChk.CheckState
        PoPrefixFilterBlankSpaces = FilterBlankSpacesChk.CheckState
        IncludeRetailSellPrice = IncludeSellPriceOpt.CheckState
        UsePercentagePrice1 = UsePercentagePrice1Chk.CheckState
        UsePercentagePrice2 = UsePercentagePrice2Chk.CheckState
        UsePercentagePrice3 = UsePercentagePrice3Chk.CheckState
        UsePercentagePrice4 = UsePercentagePrice4Chk.CheckState
        UsePercentagePrice5 = UsePercentagePrice5Chk.CheckState
        UsePercentagePrice6 = UsePercentagePrice6Chk.CheckState
        GlobalUseTextField1 = TxtField1UseChk.CheckState
        GlobalUseTextField2 = TxtField2UseChk.CheckState
        GlobalUseTextField3 = TxtField3UseChk.CheckState
        GlobalUseTextField4 = TxtField4UseChk.CheckState
        GlobalUseTextField5 = TxtField5UseChk.CheckState
        GlobalSearchableTextField1 = SearchableTextField1Chk.CheckState
        GlobalSearchableTextField2 = SearchableTextField2Chk.CheckState
        GlobalSearchableTextField3 = SearchableTextField3Chk.CheckState
        GlobalSearchableTextField4 = SearchableTextField4Chk.CheckState
        GlobalSearchableTextField5 = SearchableTextField5Chk.CheckState
        UsePurchaseTextField1 = PurchaseTxtField1UseChk.CheckState
        UsePurchaseTextField2 = PurchaseTxtField2UseChk.CheckState
        UsePurchaseTextField3 = PurchaseTxtField3UseChk.CheckState
        UsePurchaseTextField4 = PurchaseTxtField4UseChk.CheckState
        UsePurchaseLineItemTextField1 = PurchaseLineItemTxtField1UseChk.CheckState
        UsePurchaseLineItemTextField2 = PurchaseLineItemTxtField2UseChk.CheckState
        UsePurchaseLineItemTextField3 = PurchaseLineItemTxtField3UseChk.CheckState
        UsePurchaseLineItemTextField4 = PurchaseLineItemTxtField4UseChk.CheckState
        DWGFileViewer = DWGFileViewerTxt.Text
        DSNFileViewer = DSNFileViewerTxt.Text
        DocFileViewer = DocFileViewerTxt.Text
        MAXFileViewer = MAXFileViewerTxt.Text
        JPGFileViewer = JPGFileViewerTxt.Text
        BMPFileViewer = BMPFileViewerTxt.Text
        XLSFileViewer = XLSFileViewerTxt.Text
        PDFFileViewer = PDFFileViewerTxt.Text
        DXFFileViewer = DXFFileViewerTxt.Text
        SystemBaseDir = DataBaseDirTxt.Text
        SystemImageDir = BitmapDirTxt.Text
        SystemLabelDir = LabelsDirTxt.Text
        SystemReportDir = ReportsDirTxt.Text
        SystemBarcodeImageDir = BarcodeLabelDirTxt.Text
        SystemClosedWOPath = ClosedWorkOrdersDirTxt.Text
        CompanyName1 = CompanyNameTxt.Text
        CompanyStreet = StreetAddressTxt.Text
        CompanyCity = CityTxt.Text
        CompanyState = StateTxt.Text
        CompanyZip = ZipTxt.Text
        CompanyPhone = PhoneTxt.Text
        CompanyFax = FaxTxt.Text
        CompanyLogo = LogoTxt.Text
        EmailServer = EmailServerTxt.Text
        EmailPurchaseSubject = EmailSubjectTxt.Text
        EmailPurchaseBody = EmailBodyTxt.Text
        AuthenticationName = AuthenticationNameTxt.Text
        AuthenticationPassword = AuthenticationPasswordTxt.Text
        POFooterMemo = POFooterRichTxt.Text
        SalesFooterMemo = SalesFooterRichTxt.Text
        GlobalPriceField1Title = PriceField1Txt.Text
        GlobalPriceField2Title = PriceField2Txt.Text
        GlobalPriceField3Title = PriceField3Txt.Text
        GlobalPriceField4Title = PriceField4Txt.Text
        GlobalPriceField5Title = PriceField5Txt.Text
        GlobalPriceField6Title = PriceField6Txt.Text
        GlobalTextField1Title = TxtField1LabelTxt.Text
        GlobalTextField2Title = TxtField2LabelTxt.Text
        GlobalTextField3Title = TxtField3LabelTxt.Text
        GlobalTextField4Title = TxtField4LabelTxt.Text
        GlobalTextField5Title = TxtField5LabelTxt.Text
        GlobalPurchaseTextField1Title = PurchaseTxtField1Txt.Text
        GlobalPurchaseTextField2Title = PurchaseTxtField2Txt.Text
        GlobalPurchaseTextField3Title = PurchaseTxtField3Txt.Text
        GlobalPurchaseTextField4Title = PurchaseTxtField4Txt.Text
        GlobalPurchaseLineItemTextField1Title = PurchaseLineItemTxtField1Txt.Text
        GlobalPurchaseLineItemTextField2Title = PurchaseLineItemTxtField2Txt.Text
        GlobalPurchaseLineItemTextField3Title = PurchaseLineItemTxtField3Txt.Text
        GlobalPurchaseLineItemTextField4Title = PurchaseLineItemTxtField4Txt.Text
        SalesMarkUpPercent = MarkUpPercentTxt.Text
        If InventoryOpt.Checked Then ProgramType = "Inventory"
        If InvSalesOpt.Checked Then ProgramType = "Inventory/Sales"
        If InvSalesMRPOpt.Checked Then ProgramType = "Inventory/Sales/MRP"
        If FIFOOpt.Checked Then CostCaculationMode = 1
        If LIFOOpt.Checked Then CostCaculationMode = 2
        If WeightedaverageOpt.Checked Then CostCaculationMode = 3
        If LastPurchaseCostOpt.Checked Then CostCaculationMode = 0
        If KbdWedgeOpt.Checked Then BarcoderType = "KBD Wedge"
        If SerialOpt.Checked Then BarcoderType = "Serial"
        If WirelessOpt.Checked Then BarcoderType = "Wireless"
        If SymbolP360Opt.Checked Then BarcoderType = "Symbol P360"
        If WIFIOpt.Checked Then BarcoderType = "WIFI"
        If Comm1Opt.Checked Then SerialPortNum = "1"
        If Comm2Opt.Checked Then SerialPortNum = "2"
        If Comm3Opt.Checked Then SerialPortNum = "3"
        If Comm4Opt.Checked Then SerialPortNum = "4"
        If ZebraComm1.Checked Then ZebraCommPort = "1"
        If ZebraComm2.Checked Then ZebraCommPort = "2"
        If ZebraComm3.Checked Then ZebraCommPort = "3"
        If ZebraComm4.Checked Then ZebraCommPort = "4"
        If SPComm1Opt.Checked Then SpeedPurchaseComport = "1"
        If SPComm2Opt.Checked Then SpeedPurchaseComport = "2"
        If SPComm3Opt.Checked Then SpeedPurchaseComport = "3"
        If SPComm4Opt.Checked Then SpeedPurchaseComport = "4"
        If StandardPrinterOpt.Checked Then LabelPrinterType = "Standard Printer"
        If ZebraBarcodeOpt.Checked Then LabelPrinterType = "Zebra Barcode"
        If BarcodeLowResOpt.Checked Then LabelRIGHTBarcodeRes = "Low"
        If BarcodeMedResOpt.Checked Then LabelRIGHTBarcodeRes = "Medium"
        If BarcodeHighResOpt.Checked Then LabelRIGHTBarcodeRes = "High"
        If Size1Opt.Checked Then BarcodeLabelSize = "Size1"
        If Size2Opt.Checked Then BarcodeLabelSize = "Size2"
        If PictureJPGopt.Checked Then PictureType = ".JPG"
        If PictureBMPopt.Checked Then PictureType = ".BMP"
        If PictureGIFPopt.Checked Then PictureType = ".GIF"
        If PictureWMFopt.Checked Then PictureType = ".WMF"
        If MultiWHOnOpt.Checked Then MultiWarehouseFlag = 1
        If MultiWHOffOpt.Checked Then MultiWarehouseFlag = 0
        If EcoAutoNumOpt.Checked Then EcoControlRevType = 1
        If EcoAlphaRevOpt.Checked Then EcoControlRevType = 2
        If BomFormat1Opt.Checked Then BomImportFormat = 0
        If BomFormat2Opt.Checked Then BomImportFormat = 1
        If BomFormat3Opt.Checked Then BomImportFormat = 2
        If BomFormat4Opt.Checked Then BomImportFormat = 3
        If UnitCostTwoOpt.Checked Then UnitCostDecimalPlaces = 2
        If UnitCostThreeOpt.Checked Then UnitCostDecimalPlaces = 3
        If UnitCostFourOpt.Checked Then UnitCostDecimalPlaces = 4
        If CartReqAccountNumModeOpt.Checked Then CartBarcodeReqMode = 0
        If CartReqCustomerOrderNumModeOpt.Checked Then CartBarcodeReqMode = 1
        If EnglishOpt.Checked Then LanguageFlag = 0
        If SpanishOpt.Checked Then LanguageFlag = 1
        If UseSellPriceOpt.Checked Then RequisitionSellPriceLogging = 0
        If UseMarkedUpPriceOpt.Checked Then RequisitionSellPriceLogging = 1

        UseAuthenticationBol = UseAuthentication.Checked
        UserAuthenticationBol = UserAuthentication.Checked
        SystemAuthenticationBol = SystemAuthentication.Checked
        CS.SaveConfig()
        CS.SaveCustomFieldTitlesConfig()
        CS.SaveCustomPurchaseFieldTitlesConfig()
        CS.SaveProgramTypeConfig()
        CS.SaveSetup()
        If EnableCartChk.Checked Then
            Cart.ChangeCartSetupInfo(IIf(StockNumOpt.Checked, 1, 0), IncludeQtyInstockChk.Checked, UsePasswordChk.Checked, EmailPendingChk.Checked, EmailAddressTxt.Text, CartHasSizeChk.Checked, CartHasColorChk.Checked, CartHasStyleChk.Checked, SearchManfPartNum.Checked, SearchStockNum.Checked, SearchDescription.Checked, SearchCategory.Checked, SearchSupplierPartNum.Checked, SearchSupplierName.Checked, IncludeUnitCost.Checked, IncludeSellPrice.Checked, IncludeExtDescription.Checked, SearchByProductID.Checked, StartAtLoginScreenChk.Checked, Val(SalesTaxPercentTxt.Text), CartEnableSalesTax.Checked, EmailAddressTxt2.Text, CheckBackOrderQtyChk.Checked)
        End If
        Cursor = Cursors.Default
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves the system folders typed on the screen into the workstation setup.
    ''' </summary>
    Private Sub SaveSystemSetupCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveSystemSetupCmd.Click
        Dim CS As New ConnectionStrings
        If Not SystemPasswordOK() Then Exit Sub
        SystemBaseDir = DataBaseDirTxt.Text
        SystemImageDir = BitmapDirTxt.Text
        SystemLabelDir = LabelsDirTxt.Text
        SystemReportDir = ReportsDirTxt.Text
        SystemBarcodeImageDir = BarcodeLabelDirTxt.Text
        SystemClosedWOPath = ClosedWorkOrdersDirTxt.Text
        CS.SaveSetup()
    End Sub

    Private Sub EditSystemFoldersCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditSystemFoldersCmd.Click
        If Not SystemPasswordOK() Then Exit Sub
        DataBaseDirTxt.ReadOnly = False
        BitmapDirTxt.ReadOnly = False
        LabelsDirTxt.ReadOnly = False
        ReportsDirTxt.ReadOnly = False
        BarcodeLabelDirTxt.ReadOnly = False
        ClosedWorkOrdersDirTxt.ReadOnly = False
        DataBaseDirTxt.Focus()
    End Sub

    Private Sub EditDocViewers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditDocViewers.Click
        Dim CS As New ConnectionStrings
        BMPFileViewer = BMPFileViewerTxt.Text
        JPGFileViewer = JPGFileViewerTxt.Text
        DocFileViewer = DocFileViewerTxt.Text
        XLSFileViewer = XLSFileViewerTxt.Text
        DWGFileViewer = DWGFileViewerTxt.Text
        DXFFileViewer = DXFFileViewerTxt.Text
        DSNFileViewer = DSNFileViewerTxt.Text
        MAXFileViewer = MAXFileViewerTxt.Text
        PDFFileViewer = PDFFileViewerTxt.Text
        CS.SaveSetup()
    End Sub

    ''' <summary>
    ''' Saves the company information typed on the screen after the system password.
    ''' </summary>
    Private Sub EditCompanyInfoCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditCompanyInfoCmd.Click
        Dim CI As New CompanyInformation
        If Not SystemPasswordOK() Then Exit Sub
        CompanyName1 = CompanyNameTxt.Text
        CompanyStreet = StreetAddressTxt.Text
        CompanyCity = CityTxt.Text
        CompanyState = StateTxt.Text
        CompanyZip = ZipTxt.Text
        CompanyPhone = PhoneTxt.Text
        CompanyFax = FaxTxt.Text
        CompanyLogo = LogoTxt.Text
        EmailServer = EmailServerTxt.Text
        EmailPurchaseSubject = EmailSubjectTxt.Text
        EmailPurchaseBody = EmailBodyTxt.Text
        AuthenticationName = AuthenticationNameTxt.Text
        AuthenticationPassword = AuthenticationPasswordTxt.Text
        UseAuthenticationBol = UseAuthentication.Checked
        UserAuthenticationBol = UserAuthentication.Checked
        SystemAuthenticationBol = SystemAuthentication.Checked
        Call CI.UpdateInfo(CompanyName1, CompanyStreet, CompanyCity, CompanyState, CompanyZip, CompanyPhone, CompanyFax, CompanyLogo, PoFooterMemo, EmailServer, EmailPurchaseSubject, EmailPurchaseBody, UseAuthentication.Checked, UserAuthentication.Checked, SystemAuthentication.Checked, AuthenticationNameTxt.Text, AuthenticationPasswordTxt.Text, SalesFooterMemo)
    End Sub

    Private Sub CompanyNameTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CompanyNameTxt.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = CheckAndFixSQLChar(KeyAscii)
        If KeyAscii = 0 Then e.Handled = True
    End Sub

    Private Sub LogoTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles LogoTxt.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = CheckAndFixSQLChar(KeyAscii)
        If KeyAscii = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Shows the logo file named in the box, when there is one.
    ''' </summary>
    Private Sub LogoTxt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogoTxt.TextChanged
        Try
            If System.IO.File.Exists(LogoTxt.Text) Then
                PictureBox1.Image = System.Drawing.Image.FromFile(LogoTxt.Text)
            Else
                PictureBox1.Image = Nothing
            End If
        Catch ex As Exception
            PictureBox1.Image = Nothing
        End Try
    End Sub

    Private Sub SalesTaxPercentTxt_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles SalesTaxPercentTxt.Leave
        If Not IsNumeric(SalesTaxPercentTxt.Text) Then SalesTaxPercentTxt.Text = "0"
    End Sub

    ''' <summary>
    ''' Shows the connection strings saved for the chosen database type.
    ''' </summary>
    Private Sub MSAccessOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MSAccessOpt.CheckedChanged, SQLOpt.CheckedChanged
        Dim CS As New ConnectionStrings
        Dim ConnStrArray As Array
        If IsInitializing Then Exit Sub
        If Not CType(sender, RadioButton).Checked Then Exit Sub
        If MSAccessOpt.Checked Then
            ConnStrArray = CS.ReadAccessConnectionStrings()
        Else
            ConnStrArray = CS.ReadSQLConnectionStrings()
        End If
        ConnStr1.Text = ConnStrArray(1)
        ConnStr2.Text = ConnStrArray(2)
        ConnStr3.Text = ConnStrArray(3)
        ConnStr4.Text = ConnStrArray(4)
        ConnStr5.Text = ConnStrArray(5)
    End Sub

    ''' <summary>
    ''' Puts the default connection strings of the chosen database type in the boxes: items 1 to 5
    ''' are the Access ones, 6 to 10 the SQL Server ones.
    ''' </summary>
    Private Sub RestoreDefaulsConnectionStringsCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreDefaulsConnectionStringsCmd.Click
        Dim CS As New ConnectionStrings
        Dim ConnStrArray As Array
        Dim Offset As Integer
        ConnStrArray = CS.ReadDefaultConnectionStrings()
        If SQLOpt.Checked Then Offset = 5
        ConnStr1.Text = ConnStrArray(1 + Offset)
        ConnStr2.Text = ConnStrArray(2 + Offset)
        ConnStr3.Text = ConnStrArray(3 + Offset)
        ConnStr4.Text = ConnStrArray(4 + Offset)
        ConnStr5.Text = ConnStrArray(5 + Offset)
    End Sub

    ''' <summary>
    ''' Opens each of the five connections; when all open, saves them as the active strings and as
    ''' the strings of the chosen database type.
    ''' </summary>
    Private Sub TestAndSaveCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TestAndSaveCmd.Click
        Dim CS As New ConnectionStrings
        Dim Box As TextBox
        Dim DatabaseType As String = IIf(SQLOpt.Checked, "SQL", "Access")
        Dim MsgBoxResult As MsgBoxResult
        If Not SystemPasswordOK() Then Exit Sub
        Cursor = Cursors.WaitCursor
        For Each Box In New TextBox() {ConnStr1, ConnStr2, ConnStr3, ConnStr4, ConnStr5}
            Try
                If DatabaseType = "SQL" Then
                    Dim SqlConn As New SqlConnection(Box.Text)
                    SqlConn.Open()
                    SqlConn.Close()
                Else
                    Dim OleConn As New OleDbConnection(Box.Text)
                    OleConn.Open()
                    OleConn.Close()
                End If
            Catch ex As Exception
                Cursor = Cursors.Default
                MsgBoxResult = MsgBox("Unable to Connect:" & vbCr & Box.Text & vbCr & ex.Message, MsgBoxStyle.Critical, "Connection Strings NOT Saved")
                Exit Sub
            End Try
        Next
        If DatabaseType = "SQL" Then
            CS.WriteSQLConnectionStrings(ConnStr1.Text, ConnStr2.Text, ConnStr3.Text, ConnStr4.Text, ConnStr5.Text)
        Else
            CS.WriteAccessConnectionStrings(ConnStr1.Text, ConnStr2.Text, ConnStr3.Text, ConnStr4.Text, ConnStr5.Text)
        End If
        CS.WriteActiveConnectionStrings(ConnStr1.Text, ConnStr2.Text, ConnStr3.Text, ConnStr4.Text, ConnStr5.Text, DatabaseType)
        CS.WriteDataBaseType(DatabaseType)
        CS.ReadActiveConnectionStrings()
        DatabaseTypeLbl.Text = SystemDatabaseType
        Cursor = Cursors.Default
        MsgBoxResult = MsgBox("Connection Strings Saved", MsgBoxStyle.Information, "Connection Strings")
    End Sub

    Private Sub DbOwnerConnectionStringsCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DbOwnerConnectionStringsCmd.Click
        Dim TempForm As New DbOwnerConnectionFrm
        If Not SystemPasswordOK() Then Exit Sub
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New DbOwnerConnectionFrm
            TempForm.ShowDialog()
        End Try
        TempForm = Nothing
    End Sub

    ''' <summary>
    ''' Creates the missing tables and adds the missing fields of the active database type, one
    ''' check at a time in the order the schema listing uses.
    ''' </summary>
    Private Sub CheckForTablesAndFieldsCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForTablesAndFieldsCmd.Click
        Dim CS As New ConnectionStrings
        ' The checks and report of Display Schema, which create what is missing when this button sent them.
        DisplaySchemaCmd_Click(sender, e)
        CS.SetNeedToUpgrade_False()
        NeedToCheckForFields = False
    End Sub

    ''' <summary>
    ''' The program type and cost method frames open for changes only after the system password.
    ''' </summary>
    Private Sub Frame8_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Frame8.DoubleClick
        If SystemPasswordOK() Then Frame8.Enabled = True
    End Sub

    Private Sub Frame28_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Frame28.DoubleClick
        If SystemPasswordOK() Then Frame28.Enabled = True
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ProgressBar1.Visible = False
    End Sub

    Private Sub SpeedPurchaseChk_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SpeedPurchaseChk.CheckStateChanged
        SpeedPurchaseComPortFrame.Visible = SpeedPurchaseChk.Checked
    End Sub

    Private Sub EcoEnableChk_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EcoEnableChk.CheckStateChanged
        EcoControlFrame.Visible = EcoEnableChk.Checked
        If Not EcoEnableChk.Checked Then EcoAutoRevUpChk.Checked = False
    End Sub

    Private Sub EcoAutoRevUpChk_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EcoAutoRevUpChk.CheckStateChanged
        If IsInitializing Then Exit Sub
        EcoControlRevUpperLevelsFlag = EcoAutoRevUpChk.CheckState
    End Sub

    Private Sub EnableCartChk_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnableCartChk.CheckStateChanged
        ShoppingcartFrame.Visible = EnableCartChk.Checked
    End Sub

    Private Sub EmailPendingChk_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EmailPendingChk.CheckStateChanged
        EmailAddressTxt.Visible = EmailPendingChk.Checked
        EmailAddrLbl.Visible = EmailPendingChk.Checked
    End Sub

    Private Sub CartEnableSalesTax_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CartEnableSalesTax.CheckStateChanged
        SalesTaxPercentTxt.Visible = CartEnableSalesTax.Checked
        SalesTaxPercentLbl.Visible = CartEnableSalesTax.Checked
    End Sub

    ''' <summary>
    ''' The shopping cart search needs at least one way to search: unchecking the last one is undone.
    ''' </summary>
    Private Sub SearchStockNum_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchStockNum.CheckStateChanged, SearchManfPartNum.CheckStateChanged, SearchSupplierName.CheckStateChanged, SearchSupplierPartNum.CheckStateChanged, SearchByProductID.CheckStateChanged
        If IsInitializing Then Exit Sub
        If Not (SearchStockNum.Checked Or SearchManfPartNum.Checked Or SearchSupplierName.Checked Or SearchSupplierPartNum.Checked Or SearchByProductID.Checked Or SearchDescription.Checked Or SearchCategory.Checked) Then
            CType(sender, CheckBox).Checked = True
        End If
    End Sub

    Private Sub UsePasswordChk_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UsePasswordChk.CheckStateChanged, StartAtLoginScreenChk.CheckStateChanged
        ' A login screen without passwords has nothing to check.
        If IsInitializing Then Exit Sub
        If sender Is StartAtLoginScreenChk AndAlso StartAtLoginScreenChk.Checked Then UsePasswordChk.Checked = True
        If sender Is UsePasswordChk AndAlso Not UsePasswordChk.Checked Then StartAtLoginScreenChk.Checked = False
    End Sub

    Private Sub DonationChk_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DonationChk.CheckStateChanged
        If IsInitializing Then Exit Sub
        DonationModeFlag = DonationChk.CheckState
    End Sub

    Private Sub QuotationScreenChk_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles QuotationScreenChk.CheckStateChanged
        If IsInitializing Then Exit Sub
        QuotationScreenFlag = QuotationScreenChk.CheckState
    End Sub

    Private Sub IncludeSellPriceOpt_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IncludeSellPriceOpt.CheckStateChanged
        If IsInitializing Then Exit Sub
        IncludeRetailSellPrice = IncludeSellPriceOpt.CheckState
    End Sub

    Private Sub SerialNumberConditionChk_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SerialNumberConditionChk.CheckStateChanged
        If IsInitializing Then Exit Sub
        SerialNumberConditionFlag = SerialNumberConditionChk.CheckState
    End Sub

    Private Sub SerializedAssembliesChk_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SerializedAssembliesChk.CheckStateChanged
        If IsInitializing Then Exit Sub
        SerializedAssemblyFlag = SerializedAssembliesChk.CheckState
    End Sub

    Private Sub SerializedInvChk_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SerializedInvChk.CheckStateChanged
        If IsInitializing Then Exit Sub
        SerializedInvFlag = SerializedInvChk.CheckState
    End Sub

    Private Sub UseSalesTaxChk_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UseSalesTaxChk.CheckStateChanged
        If IsInitializing Then Exit Sub
        UseSalesTaxFlag = UseSalesTaxChk.CheckState
    End Sub

    Private Sub InventoryOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InventoryOpt.CheckedChanged, InvSalesOpt.CheckedChanged, InvSalesMRPOpt.CheckedChanged
        If IsInitializing Then Exit Sub
        If InventoryOpt.Checked Then ProgramType = "Inventory"
        If InvSalesOpt.Checked Then ProgramType = "Inventory/Sales"
        If InvSalesMRPOpt.Checked Then ProgramType = "Inventory/Sales/MRP"
    End Sub

    Private Sub FIFOOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FIFOOpt.CheckedChanged, LIFOOpt.CheckedChanged, WeightedaverageOpt.CheckedChanged, LastPurchaseCostOpt.CheckedChanged
        If IsInitializing Then Exit Sub
        If FIFOOpt.Checked Then CostCaculationMode = 1
        If LIFOOpt.Checked Then CostCaculationMode = 2
        If WeightedaverageOpt.Checked Then CostCaculationMode = 3
        If LastPurchaseCostOpt.Checked Then CostCaculationMode = 0
    End Sub

    Private Sub SerialOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KbdWedgeOpt.CheckedChanged, SerialOpt.CheckedChanged, WirelessOpt.CheckedChanged, SymbolP360Opt.CheckedChanged, WIFIOpt.CheckedChanged
        BarCodeCommFrame.Visible = SerialOpt.Checked Or SymbolP360Opt.Checked
        If IsInitializing Then Exit Sub
        If KbdWedgeOpt.Checked Then BarcoderType = "KBD Wedge"
        If SerialOpt.Checked Then BarcoderType = "Serial"
        If WirelessOpt.Checked Then BarcoderType = "Wireless"
        If SymbolP360Opt.Checked Then BarcoderType = "Symbol P360"
        If WIFIOpt.Checked Then BarcoderType = "WIFI"
    End Sub

    Private Sub Comm1Opt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Comm1Opt.CheckedChanged, Comm2Opt.CheckedChanged, Comm3Opt.CheckedChanged, Comm4Opt.CheckedChanged
        If IsInitializing Then Exit Sub
        If Comm1Opt.Checked Then SerialPortNum = "1"
        If Comm2Opt.Checked Then SerialPortNum = "2"
        If Comm3Opt.Checked Then SerialPortNum = "3"
        If Comm4Opt.Checked Then SerialPortNum = "4"
    End Sub

    Private Sub ZebraComm1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZebraComm1.CheckedChanged, ZebraComm2.CheckedChanged, ZebraComm3.CheckedChanged, ZebraComm4.CheckedChanged
        If IsInitializing Then Exit Sub
        If ZebraComm1.Checked Then ZebraCommPort = "1"
        If ZebraComm2.Checked Then ZebraCommPort = "2"
        If ZebraComm3.Checked Then ZebraCommPort = "3"
        If ZebraComm4.Checked Then ZebraCommPort = "4"
    End Sub

    Private Sub StandardPrinterOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StandardPrinterOpt.CheckedChanged, ZebraBarcodeOpt.CheckedChanged
        ZebraCommFrame.Visible = ZebraBarcodeOpt.Checked
        If IsInitializing Then Exit Sub
        If StandardPrinterOpt.Checked Then LabelPrinterType = "Standard Printer"
        If ZebraBarcodeOpt.Checked Then LabelPrinterType = "Zebra Barcode"
    End Sub

    Private Sub Size1Opt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Size1Opt.CheckedChanged, Size2Opt.CheckedChanged
        If IsInitializing Then Exit Sub
        If Size1Opt.Checked Then BarcodeLabelSize = "Size1"
        If Size2Opt.Checked Then BarcodeLabelSize = "Size2"
    End Sub

    Private Sub EcoAlphaRevOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EcoAlphaRevOpt.CheckedChanged
        If IsInitializing Then Exit Sub
        If EcoAlphaRevOpt.Checked Then EcoControlRevType = 2
    End Sub

End Class
