<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConfigFrm
    Inherits System.Windows.Forms.Form
    'Plain layout: each group box lists its controls from top to bottom; the tab pages scroll.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.QuotationScreenChk = New System.Windows.Forms.CheckBox
        Me.Frame31 = New System.Windows.Forms.GroupBox
        Me.MarkUpPercentTxt = New System.Windows.Forms.TextBox
        Me.UseMarkedUpPriceOpt = New System.Windows.Forms.RadioButton
        Me.UseSellPriceOpt = New System.Windows.Forms.RadioButton
        Me.Label15 = New System.Windows.Forms.Label
        Me.Frame30 = New System.Windows.Forms.GroupBox
        Me.Frame27 = New System.Windows.Forms.GroupBox
        Me.DonationChk = New System.Windows.Forms.CheckBox
        Me.Frame26 = New System.Windows.Forms.GroupBox
        Me.BomFormat3Opt = New System.Windows.Forms.RadioButton
        Me.BomFormat2Opt = New System.Windows.Forms.RadioButton
        Me.BomFormat1Opt = New System.Windows.Forms.RadioButton
        Me.BomImportFrame = New System.Windows.Forms.GroupBox
        Me.EnableCartChk = New System.Windows.Forms.CheckBox
        Me.UseSalesTaxChk = New System.Windows.Forms.CheckBox
        Me.Frame25 = New System.Windows.Forms.GroupBox
        Me.IncludeQtyInstockChk = New System.Windows.Forms.CheckBox
        Me.ManfPartNumOpt = New System.Windows.Forms.RadioButton
        Me.StockNumOpt = New System.Windows.Forms.RadioButton
        Me.Frame29 = New System.Windows.Forms.GroupBox
        Me.SalesTaxPercentTxt = New System.Windows.Forms.TextBox
        Me.CartEnableSalesTax = New System.Windows.Forms.CheckBox
        Me.SalesTaxPercentLbl = New System.Windows.Forms.Label
        Me.Frame22 = New System.Windows.Forms.GroupBox
        Me.StartAtLoginScreenChk = New System.Windows.Forms.CheckBox
        Me.IncludeExtDescription = New System.Windows.Forms.CheckBox
        Me.IncludeSellPrice = New System.Windows.Forms.CheckBox
        Me.IncludeUnitCost = New System.Windows.Forms.CheckBox
        Me.SearchByProductID = New System.Windows.Forms.CheckBox
        Me.SearchSupplierName = New System.Windows.Forms.CheckBox
        Me.SearchSupplierPartNum = New System.Windows.Forms.CheckBox
        Me.SearchCategory = New System.Windows.Forms.CheckBox
        Me.SearchDescription = New System.Windows.Forms.CheckBox
        Me.SearchStockNum = New System.Windows.Forms.CheckBox
        Me.SearchManfPartNum = New System.Windows.Forms.CheckBox
        Me.Frame24 = New System.Windows.Forms.GroupBox
        Me.EmailAddressTxt = New System.Windows.Forms.TextBox
        Me.EmailPendingChk = New System.Windows.Forms.CheckBox
        Me.CartHasStyleChk = New System.Windows.Forms.CheckBox
        Me.CartHasColorChk = New System.Windows.Forms.CheckBox
        Me.CartHasSizeChk = New System.Windows.Forms.CheckBox
        Me.Frame23 = New System.Windows.Forms.GroupBox
        Me.UsePasswordChk = New System.Windows.Forms.CheckBox
        Me.EmailAddrLbl = New System.Windows.Forms.Label
        Me.ShoppingcartFrame = New System.Windows.Forms.GroupBox
        Me.VendorTrackingOpt = New System.Windows.Forms.CheckBox
        Me.Frame19 = New System.Windows.Forms.GroupBox
        Me.AddSubAssembliesChk = New System.Windows.Forms.CheckBox
        Me.Frame17 = New System.Windows.Forms.GroupBox
        Me.SerializedAssembliesChk = New System.Windows.Forms.CheckBox
        Me.SerializedInvChk = New System.Windows.Forms.CheckBox
        Me.Frame16 = New System.Windows.Forms.GroupBox
        Me.SPComm4Opt = New System.Windows.Forms.RadioButton
        Me.SPComm3Opt = New System.Windows.Forms.RadioButton
        Me.SPComm2Opt = New System.Windows.Forms.RadioButton
        Me.SPComm1Opt = New System.Windows.Forms.RadioButton
        Me.SpeedPurchaseComPortFrame = New System.Windows.Forms.GroupBox
        Me.SpeedPurchaseChk = New System.Windows.Forms.CheckBox
        Me.Frame15 = New System.Windows.Forms.GroupBox
        Me.EcoAutoRevUpChk = New System.Windows.Forms.CheckBox
        Me.EcoAlphaRevOpt = New System.Windows.Forms.RadioButton
        Me.EcoAutoNumOpt = New System.Windows.Forms.RadioButton
        Me.EcoControlFrame = New System.Windows.Forms.GroupBox
        Me.EcoEnableChk = New System.Windows.Forms.CheckBox
        Me.Frame14 = New System.Windows.Forms.GroupBox
        Me.NegativeInvChk = New System.Windows.Forms.CheckBox
        Me.Frame12 = New System.Windows.Forms.GroupBox
        Me.MultiWHOffOpt = New System.Windows.Forms.RadioButton
        Me.MultiWHOnOpt = New System.Windows.Forms.RadioButton
        Me.Frame11 = New System.Windows.Forms.GroupBox
        Me.SuppressPromptChk = New System.Windows.Forms.CheckBox
        Me.BarcodePromptFrame = New System.Windows.Forms.GroupBox
        Me.Size2Opt = New System.Windows.Forms.RadioButton
        Me.Size1Opt = New System.Windows.Forms.RadioButton
        Me.LabelSizeFrame = New System.Windows.Forms.GroupBox
        Me.AutoQuoteChk = New System.Windows.Forms.CheckBox
        Me.IncludeSellPriceOpt = New System.Windows.Forms.CheckBox
        Me.AutoEcoNumChk = New System.Windows.Forms.CheckBox
        Me.AutoSoNumChk = New System.Windows.Forms.CheckBox
        Me.BackOrderChk = New System.Windows.Forms.CheckBox
        Me.AutoAsemblyNum = New System.Windows.Forms.CheckBox
        Me.AutoWONumChk = New System.Windows.Forms.CheckBox
        Me.AutoReceiveChk = New System.Windows.Forms.CheckBox
        Me.AutoPoNumChk = New System.Windows.Forms.CheckBox
        Me.IncludePOShippingInfoChk = New System.Windows.Forms.CheckBox
        Me.ProgramOptionsFrame = New System.Windows.Forms.GroupBox
        Me.InvSalesMRPOpt = New System.Windows.Forms.RadioButton
        Me.InvSalesOpt = New System.Windows.Forms.RadioButton
        Me.InventoryOpt = New System.Windows.Forms.RadioButton
        Me.Frame8 = New System.Windows.Forms.GroupBox
        Me.ZebraComm1 = New System.Windows.Forms.RadioButton
        Me.ZebraComm2 = New System.Windows.Forms.RadioButton
        Me.ZebraComm3 = New System.Windows.Forms.RadioButton
        Me.ZebraComm4 = New System.Windows.Forms.RadioButton
        Me.ZebraCommFrame = New System.Windows.Forms.GroupBox
        Me.BarcodeLowResOpt = New System.Windows.Forms.RadioButton
        Me.BarcodeHighResOpt = New System.Windows.Forms.RadioButton
        Me.BarcodeMedResOpt = New System.Windows.Forms.RadioButton
        Me.BarcodeResFrame = New System.Windows.Forms.GroupBox
        Me.AskLabelQtyChk = New System.Windows.Forms.CheckBox
        Me.ZebraBarcodeOpt = New System.Windows.Forms.RadioButton
        Me.StandardPrinterOpt = New System.Windows.Forms.RadioButton
        Me.Frame6 = New System.Windows.Forms.GroupBox
        Me.SmartCmbSearchChk = New System.Windows.Forms.CheckBox
        Me.Frame5 = New System.Windows.Forms.GroupBox
        Me.ShowPrinterDialogChk = New System.Windows.Forms.CheckBox
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.PictureWMFopt = New System.Windows.Forms.RadioButton
        Me.PictureJPGopt = New System.Windows.Forms.RadioButton
        Me.PictureGIFPopt = New System.Windows.Forms.RadioButton
        Me.PictureBMPopt = New System.Windows.Forms.RadioButton
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.Comm4Opt = New System.Windows.Forms.RadioButton
        Me.Comm3Opt = New System.Windows.Forms.RadioButton
        Me.Comm2Opt = New System.Windows.Forms.RadioButton
        Me.Comm1Opt = New System.Windows.Forms.RadioButton
        Me.BarCodeCommFrame = New System.Windows.Forms.GroupBox
        Me.SymbolP360Opt = New System.Windows.Forms.RadioButton
        Me.KbdWedgeOpt = New System.Windows.Forms.RadioButton
        Me.WirelessOpt = New System.Windows.Forms.RadioButton
        Me.SerialOpt = New System.Windows.Forms.RadioButton
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.WeightedaverageOpt = New System.Windows.Forms.RadioButton
        Me.LIFOOpt = New System.Windows.Forms.RadioButton
        Me.FIFOOpt = New System.Windows.Forms.RadioButton
        Me.LastPurchaseCostOpt = New System.Windows.Forms.RadioButton
        Me.Frame28 = New System.Windows.Forms.GroupBox
        Me.WIFIOpt = New System.Windows.Forms.RadioButton
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.BitmapDirTxt = New System.Windows.Forms.TextBox
        Me.DataBaseDirTxt = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.DWGFileViewerTxt = New System.Windows.Forms.TextBox
        Me.DSNFileViewerTxt = New System.Windows.Forms.TextBox
        Me.DocFileViewerTxt = New System.Windows.Forms.TextBox
        Me.MAXFileViewerTxt = New System.Windows.Forms.TextBox
        Me.JPGFileViewerTxt = New System.Windows.Forms.TextBox
        Me.BMPFileViewerTxt = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.XLSFileViewerTxt = New System.Windows.Forms.TextBox
        Me.PDFFileViewerTxt = New System.Windows.Forms.TextBox
        Me.DXFFileViewerTxt = New System.Windows.Forms.TextBox
        Me.EditDocViewers = New System.Windows.Forms.Button
        Me.TestAndSaveCmd = New System.Windows.Forms.Button
        Me.ConnStr5 = New System.Windows.Forms.TextBox
        Me.ConnStr4 = New System.Windows.Forms.TextBox
        Me.ConnStr3 = New System.Windows.Forms.TextBox
        Me.ConnStr2 = New System.Windows.Forms.TextBox
        Me.ConnStr1 = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.SaveCmd = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.CheckForTablesAndFieldsCmd = New System.Windows.Forms.Button
        Me.RestoreDefaulsConnectionStringsCmd = New System.Windows.Forms.Button
        Me.SQLOpt = New System.Windows.Forms.RadioButton
        Me.MSAccessOpt = New System.Windows.Forms.RadioButton
        Me.DataBaseTypeGroup = New System.Windows.Forms.GroupBox
        Me.ConnStrLbl5 = New System.Windows.Forms.Label
        Me.ConnStrLbl4 = New System.Windows.Forms.Label
        Me.ConnStrLbl3 = New System.Windows.Forms.Label
        Me.ConnStrLbl2 = New System.Windows.Forms.Label
        Me.ConnStrLbl1 = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.EditSystemFoldersCmd = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.ClosedWorkOrdersDirTxt = New System.Windows.Forms.TextBox
        Me.BarcodeLabelDirTxt = New System.Windows.Forms.TextBox
        Me.ReportsDirTxt = New System.Windows.Forms.TextBox
        Me.LabelsDirTxt = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.SaveSystemSetupCmd = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.EnableMMAChk = New System.Windows.Forms.CheckBox
        Me.ScanWebChk = New System.Windows.Forms.CheckBox
        Me.DbOwnerConnectionStringsCmd = New System.Windows.Forms.Button
        Me.DatabaseTypeLbl = New System.Windows.Forms.Label
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar
        Me.DisplaySchemaCmd = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.CartReqAccountNumModeOpt = New System.Windows.Forms.RadioButton
        Me.CartReqCustomerOrderNumModeOpt = New System.Windows.Forms.RadioButton
        Me.CheckingWhatLbl = New System.Windows.Forms.Label
        Me.ItemMasterChk = New System.Windows.Forms.CheckBox
        Me.CloseWorkorderWithoutTransferChk = New System.Windows.Forms.CheckBox
        Me.PromptForPOPrefixChk = New System.Windows.Forms.CheckBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.EmailSubjectTxt = New System.Windows.Forms.TextBox
        Me.EmailBodyTxt = New System.Windows.Forms.RichTextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.EmailServerTxt = New System.Windows.Forms.TextBox
        Me.EditCompanyInfoCmd = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.LogoTxt = New System.Windows.Forms.TextBox
        Me.FaxTxt = New System.Windows.Forms.TextBox
        Me.PhoneTxt = New System.Windows.Forms.TextBox
        Me.ZipTxt = New System.Windows.Forms.TextBox
        Me.StateTxt = New System.Windows.Forms.TextBox
        Me.CityTxt = New System.Windows.Forms.TextBox
        Me.StreetAddressTxt = New System.Windows.Forms.TextBox
        Me.CompanyNameTxt = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.AuthenticationPasswordTxt = New System.Windows.Forms.TextBox
        Me.AuthenticationPasswordLbl = New System.Windows.Forms.Label
        Me.AuthenticationNameTxt = New System.Windows.Forms.TextBox
        Me.AuthenticationNameLbl = New System.Windows.Forms.Label
        Me.UseAuthentication = New System.Windows.Forms.CheckBox
        Me.UserAuthentication = New System.Windows.Forms.RadioButton
        Me.SystemAuthentication = New System.Windows.Forms.RadioButton
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.PrintCommentsChk = New System.Windows.Forms.CheckBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.WorkOrderTravelerChk = New System.Windows.Forms.CheckBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.BuildOrderIncludeNonInventoryChk = New System.Windows.Forms.CheckBox
        Me.AddSublevelOffsetdaysChk = New System.Windows.Forms.CheckBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.CheckInvQtyChk = New System.Windows.Forms.CheckBox
        Me.WorkOrderPromptForCostCodeChk = New System.Windows.Forms.CheckBox
        Me.BomFormat4Opt = New System.Windows.Forms.RadioButton
        Me.Label33 = New System.Windows.Forms.Label
        Me.EditCustomFields = New System.Windows.Forms.Button
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.PriceField1Txt = New System.Windows.Forms.TextBox
        Me.PriceField2Txt = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.PriceField3Txt = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.UpgradeInfoTxt = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.UnitCostFourOpt = New System.Windows.Forms.RadioButton
        Me.UnitCostThreeOpt = New System.Windows.Forms.RadioButton
        Me.UnitCostTwoOpt = New System.Windows.Forms.RadioButton
        Me.PromptForTransferAllChk = New System.Windows.Forms.CheckBox
        Me.PurchaseAutoPoNumFrame = New System.Windows.Forms.GroupBox
        Me.FilterBlankSpacesChk = New System.Windows.Forms.CheckBox
        Me.SalesOrderAutoItemNumChk = New System.Windows.Forms.CheckBox
        Me.SalesOrderDecreaseInvQtyChk = New System.Windows.Forms.CheckBox
        Me.PriceField6Txt = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.PriceField5Txt = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.PriceField4Txt = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.PoFooter = New System.Windows.Forms.TabPage
        Me.SalesFooter = New System.Windows.Forms.TabPage
        Me.POFooterRichTxt = New System.Windows.Forms.TextBox
        Me.EditPoFooterCmd = New System.Windows.Forms.Button
        Me.SalesFooterRichTxt = New System.Windows.Forms.TextBox
        Me.EditSalesFooterCmd = New System.Windows.Forms.Button
        Me.TravelerPrefixTxt = New System.Windows.Forms.TextBox
        Me.TravelerPrefixEditCmd = New System.Windows.Forms.Button
        Me.AutoWorkOrderTravelerNumChk = New System.Windows.Forms.CheckBox
        Me.PromptForTravelerPrefixChk = New System.Windows.Forms.CheckBox
        Me.WorkOrderPromptForAccountNumChk = New System.Windows.Forms.CheckBox
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.AssyTemplatePromptForAccountNumChk = New System.Windows.Forms.CheckBox
        Me.AssyTemplatePromptForCostCodeChk = New System.Windows.Forms.CheckBox
        Me.OperationStartStopEnableChk = New System.Windows.Forms.CheckBox
        Me.EnableFAA8130Chk = New System.Windows.Forms.CheckBox
        Me.TravelerPrefixFrame = New System.Windows.Forms.GroupBox
        Me.EnableLeadDaysChk = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.TxtField1LabelTxt = New System.Windows.Forms.TextBox
        Me.TxtField2LabelTxt = New System.Windows.Forms.TextBox
        Me.TxtField3LabelTxt = New System.Windows.Forms.TextBox
        Me.TxtField4LabelTxt = New System.Windows.Forms.TextBox
        Me.TxtField5LabelTxt = New System.Windows.Forms.TextBox
        Me.TxtField5UseChk = New System.Windows.Forms.CheckBox
        Me.TxtField4UseChk = New System.Windows.Forms.CheckBox
        Me.TxtField3UseChk = New System.Windows.Forms.CheckBox
        Me.TxtField1UseChk = New System.Windows.Forms.CheckBox
        Me.TxtField2UseChk = New System.Windows.Forms.CheckBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.SearchableTextField1Chk = New System.Windows.Forms.CheckBox
        Me.SearchableTextField2Chk = New System.Windows.Forms.CheckBox
        Me.SearchableTextField3Chk = New System.Windows.Forms.CheckBox
        Me.SearchableTextField4Chk = New System.Windows.Forms.CheckBox
        Me.SearchableTextField5Chk = New System.Windows.Forms.CheckBox
        Me.ProgressBar3 = New System.Windows.Forms.ProgressBar
        Me.TravelerCreateSalesOrderChk = New System.Windows.Forms.CheckBox
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.ProposalScreenChk = New System.Windows.Forms.CheckBox
        Me.AutoProposalChk = New System.Windows.Forms.CheckBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.QuickBooksChk = New System.Windows.Forms.CheckBox
        Me.SalesPrefixEditCmd = New System.Windows.Forms.Button
        Me.SalesOrderPrefixTxt = New System.Windows.Forms.TextBox
        Me.ProposalPrefixEditCmd = New System.Windows.Forms.Button
        Me.ProposalPrefixTxt = New System.Windows.Forms.TextBox
        Me.PromptForProposalPrefixChk = New System.Windows.Forms.CheckBox
        Me.PurchasePrefixEditCmd = New System.Windows.Forms.Button
        Me.PurchaseOrderPrefixTxt = New System.Windows.Forms.TextBox
        Me.PromptForSalesOrderPrefixChk = New System.Windows.Forms.CheckBox
        Me.PurchasePrefixFrame = New System.Windows.Forms.GroupBox
        Me.ProposalPrefixFrame = New System.Windows.Forms.GroupBox
        Me.SlaesPrefixFrame = New System.Windows.Forms.GroupBox
        Me.EnableTravelerPasswordsChk = New System.Windows.Forms.CheckBox
        Me.PromptReturnToServiceChk = New System.Windows.Forms.CheckBox
        Me.Custom2 = New System.Windows.Forms.TabPage
        Me.FAA8130DefailtsFrame = New System.Windows.Forms.GroupBox
        Me.EditFAA8130DefaultsCmd = New System.Windows.Forms.Button
        Me.ReturnToServiceFrame = New System.Windows.Forms.GroupBox
        Me.EditReturnToServicePromptsCmd = New System.Windows.Forms.Button
        Me.Custom1 = New System.Windows.Forms.TabPage
        Me.AutoRMAChk = New System.Windows.Forms.CheckBox
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.RMAPrefixEditCmd = New System.Windows.Forms.Button
        Me.RMAPrefixTxt = New System.Windows.Forms.TextBox
        Me.RMAPrefixFrame = New System.Windows.Forms.GroupBox
        Me.PromptForRMAPrefixChk = New System.Windows.Forms.CheckBox
        Me.RMAScreenChk = New System.Windows.Forms.CheckBox
        Me.EmailAddressTxt2 = New System.Windows.Forms.TextBox
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.ReceivingAndInspectionLogOpt = New System.Windows.Forms.CheckBox
        Me.PackingListCountryCodesChk = New System.Windows.Forms.CheckBox
        Me.CheckBackOrderQtyChk = New System.Windows.Forms.CheckBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.EnglishOpt = New System.Windows.Forms.RadioButton
        Me.SpanishOpt = New System.Windows.Forms.RadioButton
        Me.Label45 = New System.Windows.Forms.Label
        Me.UsePercentagePrice1Chk = New System.Windows.Forms.CheckBox
        Me.UsePercentagePrice2Chk = New System.Windows.Forms.CheckBox
        Me.UsePercentagePrice3Chk = New System.Windows.Forms.CheckBox
        Me.UsePercentagePrice4Chk = New System.Windows.Forms.CheckBox
        Me.UsePercentagePrice5Chk = New System.Windows.Forms.CheckBox
        Me.UsePercentagePrice6Chk = New System.Windows.Forms.CheckBox
        Me.PercentageLbl1 = New System.Windows.Forms.Label
        Me.PercentageLbl2 = New System.Windows.Forms.Label
        Me.PercentageLbl3 = New System.Windows.Forms.Label
        Me.PercentageLbl4 = New System.Windows.Forms.Label
        Me.PercentageLbl5 = New System.Windows.Forms.Label
        Me.PercentageLbl6 = New System.Windows.Forms.Label
        Me.PrecentagePrice6Txt = New System.Windows.Forms.TextBox
        Me.PrecentagePrice5Txt = New System.Windows.Forms.TextBox
        Me.PrecentagePrice4Txt = New System.Windows.Forms.TextBox
        Me.PrecentagePrice3Txt = New System.Windows.Forms.TextBox
        Me.PrecentagePrice2Txt = New System.Windows.Forms.TextBox
        Me.PrecentagePrice1Txt = New System.Windows.Forms.TextBox
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.PurchaseTxtField4UseChk = New System.Windows.Forms.CheckBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.PurchaseTxtField3UseChk = New System.Windows.Forms.CheckBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.PurchaseTxtField2UseChk = New System.Windows.Forms.CheckBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.PurchaseTxtField4Txt = New System.Windows.Forms.TextBox
        Me.PurchaseTxtField3Txt = New System.Windows.Forms.TextBox
        Me.PurchaseTxtField2Txt = New System.Windows.Forms.TextBox
        Me.PurchaseTxtField1Txt = New System.Windows.Forms.TextBox
        Me.PurchaseLineItemTxtField4Txt = New System.Windows.Forms.TextBox
        Me.PurchaseLineItemTxtField4UseChk = New System.Windows.Forms.CheckBox
        Me.PurchaseLineItemTxtField3Txt = New System.Windows.Forms.TextBox
        Me.PurchaseLineItemTxtField3UseChk = New System.Windows.Forms.CheckBox
        Me.PurchaseLineItemTxtField2Txt = New System.Windows.Forms.TextBox
        Me.PurchaseLineItemTxtField2UseChk = New System.Windows.Forms.CheckBox
        Me.PurchaseLineItemTxtField1Txt = New System.Windows.Forms.TextBox
        Me.PurchaseLineItemTxtField1UseChk = New System.Windows.Forms.CheckBox
        Me.EditPurchaseTxtFields = New System.Windows.Forms.Button
        Me.PurchaseTxtField1UseChk = New System.Windows.Forms.CheckBox
        Me.SerialNumberConditionChk = New System.Windows.Forms.CheckBox
        Me.ForceRevChangeChk = New System.Windows.Forms.CheckBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.SuspendLayout()
        Me.QuotationScreenChk.Location = New System.Drawing.Point(8, 20)
        Me.QuotationScreenChk.Size = New System.Drawing.Size(290, 20)
        Me.QuotationScreenChk.Name = "QuotationScreenChk"
        Me.QuotationScreenChk.TabIndex = 0
        Me.QuotationScreenChk.Text = "Quotation Screen"
        Me.Frame31.Controls.Add(Me.QuotationScreenChk)
        Me.Frame31.Location = New System.Drawing.Point(6, 6)
        Me.Frame31.Size = New System.Drawing.Size(306, 48)
        Me.Frame31.Name = "Frame31"
        Me.Frame31.Text = "Quotations"
        Me.Frame31.TabIndex = 0
        Me.TabPage1.Controls.Add(Me.Frame31)
        Me.MarkUpPercentTxt.Location = New System.Drawing.Point(116, 20)
        Me.MarkUpPercentTxt.Size = New System.Drawing.Size(80, 20)
        Me.MarkUpPercentTxt.Name = "MarkUpPercentTxt"
        Me.MarkUpPercentTxt.TabIndex = 1
        Me.Frame30.Controls.Add(Me.MarkUpPercentTxt)
        Me.UseMarkedUpPriceOpt.Location = New System.Drawing.Point(8, 46)
        Me.UseMarkedUpPriceOpt.Size = New System.Drawing.Size(290, 20)
        Me.UseMarkedUpPriceOpt.Name = "UseMarkedUpPriceOpt"
        Me.UseMarkedUpPriceOpt.TabIndex = 2
        Me.UseMarkedUpPriceOpt.Text = "Use Marked Up Price"
        Me.Frame30.Controls.Add(Me.UseMarkedUpPriceOpt)
        Me.UseSellPriceOpt.Location = New System.Drawing.Point(8, 72)
        Me.UseSellPriceOpt.Size = New System.Drawing.Size(290, 20)
        Me.UseSellPriceOpt.Name = "UseSellPriceOpt"
        Me.UseSellPriceOpt.TabIndex = 3
        Me.UseSellPriceOpt.Text = "Use Sell Price"
        Me.Frame30.Controls.Add(Me.UseSellPriceOpt)
        Me.Label15.Location = New System.Drawing.Point(8, 22)
        Me.Label15.Size = New System.Drawing.Size(102, 18)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Mark Up Percent"
        Me.Frame30.Controls.Add(Me.Label15)
        Me.Frame30.Location = New System.Drawing.Point(6, 60)
        Me.Frame30.Size = New System.Drawing.Size(306, 100)
        Me.Frame30.Name = "Frame30"
        Me.Frame30.Text = "Sell Price and Mark Up"
        Me.Frame30.TabIndex = 1
        Me.TabPage1.Controls.Add(Me.Frame30)
        Me.Frame27.Location = New System.Drawing.Point(6, 166)
        Me.Frame27.Size = New System.Drawing.Size(306, 40)
        Me.Frame27.Name = "Frame27"
        Me.Frame27.Text = ""
        Me.Frame27.TabIndex = 2
        Me.TabPage1.Controls.Add(Me.Frame27)
        Me.DonationChk.Location = New System.Drawing.Point(8, 20)
        Me.DonationChk.Size = New System.Drawing.Size(290, 20)
        Me.DonationChk.Name = "DonationChk"
        Me.DonationChk.TabIndex = 0
        Me.DonationChk.Text = "Donation"
        Me.Frame26.Controls.Add(Me.DonationChk)
        Me.Frame26.Location = New System.Drawing.Point(6, 212)
        Me.Frame26.Size = New System.Drawing.Size(306, 48)
        Me.Frame26.Name = "Frame26"
        Me.Frame26.Text = "Donation Mode"
        Me.Frame26.TabIndex = 3
        Me.TabPage1.Controls.Add(Me.Frame26)
        Me.BomFormat3Opt.Location = New System.Drawing.Point(8, 20)
        Me.BomFormat3Opt.Size = New System.Drawing.Size(290, 20)
        Me.BomFormat3Opt.Name = "BomFormat3Opt"
        Me.BomFormat3Opt.TabIndex = 0
        Me.BomFormat3Opt.Text = "Bom Format3"
        Me.BomImportFrame.Controls.Add(Me.BomFormat3Opt)
        Me.BomFormat2Opt.Location = New System.Drawing.Point(8, 46)
        Me.BomFormat2Opt.Size = New System.Drawing.Size(290, 20)
        Me.BomFormat2Opt.Name = "BomFormat2Opt"
        Me.BomFormat2Opt.TabIndex = 1
        Me.BomFormat2Opt.Text = "Bom Format2"
        Me.BomImportFrame.Controls.Add(Me.BomFormat2Opt)
        Me.BomFormat1Opt.Location = New System.Drawing.Point(8, 72)
        Me.BomFormat1Opt.Size = New System.Drawing.Size(290, 20)
        Me.BomFormat1Opt.Name = "BomFormat1Opt"
        Me.BomFormat1Opt.TabIndex = 2
        Me.BomFormat1Opt.Text = "Bom Format1"
        Me.BomImportFrame.Controls.Add(Me.BomFormat1Opt)
        Me.BomFormat4Opt.Location = New System.Drawing.Point(8, 98)
        Me.BomFormat4Opt.Size = New System.Drawing.Size(290, 20)
        Me.BomFormat4Opt.Name = "BomFormat4Opt"
        Me.BomFormat4Opt.TabIndex = 3
        Me.BomFormat4Opt.Text = "Bom Format4"
        Me.BomImportFrame.Controls.Add(Me.BomFormat4Opt)
        Me.BomImportFrame.Location = New System.Drawing.Point(6, 266)
        Me.BomImportFrame.Size = New System.Drawing.Size(306, 126)
        Me.BomImportFrame.Name = "BomImportFrame"
        Me.BomImportFrame.Text = "Bom Import"
        Me.BomImportFrame.TabIndex = 4
        Me.TabPage1.Controls.Add(Me.BomImportFrame)
        Me.EnableCartChk.Location = New System.Drawing.Point(8, 20)
        Me.EnableCartChk.Size = New System.Drawing.Size(290, 20)
        Me.EnableCartChk.Name = "EnableCartChk"
        Me.EnableCartChk.TabIndex = 0
        Me.EnableCartChk.Text = "Enable Cart"
        Me.Frame25.Controls.Add(Me.EnableCartChk)
        Me.UseSalesTaxChk.Location = New System.Drawing.Point(8, 46)
        Me.UseSalesTaxChk.Size = New System.Drawing.Size(290, 20)
        Me.UseSalesTaxChk.Name = "UseSalesTaxChk"
        Me.UseSalesTaxChk.TabIndex = 1
        Me.UseSalesTaxChk.Text = "Use Sales Tax"
        Me.Frame25.Controls.Add(Me.UseSalesTaxChk)
        Me.Frame25.Location = New System.Drawing.Point(6, 398)
        Me.Frame25.Size = New System.Drawing.Size(306, 74)
        Me.Frame25.Name = "Frame25"
        Me.Frame25.Text = "Shopping Cart and Sales Tax"
        Me.Frame25.TabIndex = 5
        Me.TabPage1.Controls.Add(Me.Frame25)
        Me.IncludeQtyInstockChk.Location = New System.Drawing.Point(8, 20)
        Me.IncludeQtyInstockChk.Size = New System.Drawing.Size(290, 20)
        Me.IncludeQtyInstockChk.Name = "IncludeQtyInstockChk"
        Me.IncludeQtyInstockChk.TabIndex = 0
        Me.IncludeQtyInstockChk.Text = "Include Qty Instock"
        Me.Frame29.Controls.Add(Me.IncludeQtyInstockChk)
        Me.ManfPartNumOpt.Location = New System.Drawing.Point(8, 46)
        Me.ManfPartNumOpt.Size = New System.Drawing.Size(290, 20)
        Me.ManfPartNumOpt.Name = "ManfPartNumOpt"
        Me.ManfPartNumOpt.TabIndex = 1
        Me.ManfPartNumOpt.Text = "Manf Part Num"
        Me.Frame29.Controls.Add(Me.ManfPartNumOpt)
        Me.StockNumOpt.Location = New System.Drawing.Point(8, 72)
        Me.StockNumOpt.Size = New System.Drawing.Size(290, 20)
        Me.StockNumOpt.Name = "StockNumOpt"
        Me.StockNumOpt.TabIndex = 2
        Me.StockNumOpt.Text = "Stock Num"
        Me.Frame29.Controls.Add(Me.StockNumOpt)
        Me.Frame29.Location = New System.Drawing.Point(328, 6)
        Me.Frame29.Size = New System.Drawing.Size(306, 100)
        Me.Frame29.Name = "Frame29"
        Me.Frame29.Text = "Cart Displays"
        Me.Frame29.TabIndex = 6
        Me.TabPage1.Controls.Add(Me.Frame29)
        Me.SalesTaxPercentTxt.Location = New System.Drawing.Point(124, 46)
        Me.SalesTaxPercentTxt.Size = New System.Drawing.Size(80, 20)
        Me.SalesTaxPercentTxt.Name = "SalesTaxPercentTxt"
        Me.SalesTaxPercentTxt.TabIndex = 2
        Me.Frame22.Controls.Add(Me.SalesTaxPercentTxt)
        Me.CartEnableSalesTax.Location = New System.Drawing.Point(8, 20)
        Me.CartEnableSalesTax.Size = New System.Drawing.Size(290, 20)
        Me.CartEnableSalesTax.Name = "CartEnableSalesTax"
        Me.CartEnableSalesTax.TabIndex = 0
        Me.CartEnableSalesTax.Text = "Cart Enable Sales Tax"
        Me.Frame22.Controls.Add(Me.CartEnableSalesTax)
        Me.SalesTaxPercentLbl.Location = New System.Drawing.Point(8, 48)
        Me.SalesTaxPercentLbl.Size = New System.Drawing.Size(110, 18)
        Me.SalesTaxPercentLbl.Name = "SalesTaxPercentLbl"
        Me.SalesTaxPercentLbl.TabIndex = 1
        Me.SalesTaxPercentLbl.Text = "Sales Tax Percent"
        Me.Frame22.Controls.Add(Me.SalesTaxPercentLbl)
        Me.Frame22.Location = New System.Drawing.Point(328, 112)
        Me.Frame22.Size = New System.Drawing.Size(306, 74)
        Me.Frame22.Name = "Frame22"
        Me.Frame22.Text = "Cart Sales Tax Percent"
        Me.Frame22.TabIndex = 7
        Me.TabPage1.Controls.Add(Me.Frame22)
        Me.StartAtLoginScreenChk.Location = New System.Drawing.Point(8, 20)
        Me.StartAtLoginScreenChk.Size = New System.Drawing.Size(290, 20)
        Me.StartAtLoginScreenChk.Name = "StartAtLoginScreenChk"
        Me.StartAtLoginScreenChk.TabIndex = 0
        Me.StartAtLoginScreenChk.Text = "Start At Login Screen"
        Me.Frame24.Controls.Add(Me.StartAtLoginScreenChk)
        Me.IncludeExtDescription.Location = New System.Drawing.Point(8, 46)
        Me.IncludeExtDescription.Size = New System.Drawing.Size(290, 20)
        Me.IncludeExtDescription.Name = "IncludeExtDescription"
        Me.IncludeExtDescription.TabIndex = 1
        Me.IncludeExtDescription.Text = "Include Ext Description"
        Me.Frame24.Controls.Add(Me.IncludeExtDescription)
        Me.IncludeSellPrice.Location = New System.Drawing.Point(8, 72)
        Me.IncludeSellPrice.Size = New System.Drawing.Size(290, 20)
        Me.IncludeSellPrice.Name = "IncludeSellPrice"
        Me.IncludeSellPrice.TabIndex = 2
        Me.IncludeSellPrice.Text = "Include Sell Price"
        Me.Frame24.Controls.Add(Me.IncludeSellPrice)
        Me.IncludeUnitCost.Location = New System.Drawing.Point(8, 98)
        Me.IncludeUnitCost.Size = New System.Drawing.Size(290, 20)
        Me.IncludeUnitCost.Name = "IncludeUnitCost"
        Me.IncludeUnitCost.TabIndex = 3
        Me.IncludeUnitCost.Text = "Include Unit Cost"
        Me.Frame24.Controls.Add(Me.IncludeUnitCost)
        Me.SearchByProductID.Location = New System.Drawing.Point(8, 124)
        Me.SearchByProductID.Size = New System.Drawing.Size(290, 20)
        Me.SearchByProductID.Name = "SearchByProductID"
        Me.SearchByProductID.TabIndex = 4
        Me.SearchByProductID.Text = "Search By Product ID"
        Me.Frame24.Controls.Add(Me.SearchByProductID)
        Me.SearchSupplierName.Location = New System.Drawing.Point(8, 150)
        Me.SearchSupplierName.Size = New System.Drawing.Size(290, 20)
        Me.SearchSupplierName.Name = "SearchSupplierName"
        Me.SearchSupplierName.TabIndex = 5
        Me.SearchSupplierName.Text = "Search Supplier Name"
        Me.Frame24.Controls.Add(Me.SearchSupplierName)
        Me.SearchSupplierPartNum.Location = New System.Drawing.Point(8, 176)
        Me.SearchSupplierPartNum.Size = New System.Drawing.Size(290, 20)
        Me.SearchSupplierPartNum.Name = "SearchSupplierPartNum"
        Me.SearchSupplierPartNum.TabIndex = 6
        Me.SearchSupplierPartNum.Text = "Search Supplier Part Num"
        Me.Frame24.Controls.Add(Me.SearchSupplierPartNum)
        Me.SearchCategory.Location = New System.Drawing.Point(8, 202)
        Me.SearchCategory.Size = New System.Drawing.Size(290, 20)
        Me.SearchCategory.Name = "SearchCategory"
        Me.SearchCategory.TabIndex = 7
        Me.SearchCategory.Text = "Search Category"
        Me.Frame24.Controls.Add(Me.SearchCategory)
        Me.SearchDescription.Location = New System.Drawing.Point(8, 228)
        Me.SearchDescription.Size = New System.Drawing.Size(290, 20)
        Me.SearchDescription.Name = "SearchDescription"
        Me.SearchDescription.TabIndex = 8
        Me.SearchDescription.Text = "Search Description"
        Me.Frame24.Controls.Add(Me.SearchDescription)
        Me.SearchStockNum.Location = New System.Drawing.Point(8, 254)
        Me.SearchStockNum.Size = New System.Drawing.Size(290, 20)
        Me.SearchStockNum.Name = "SearchStockNum"
        Me.SearchStockNum.TabIndex = 9
        Me.SearchStockNum.Text = "Search Stock Num"
        Me.Frame24.Controls.Add(Me.SearchStockNum)
        Me.SearchManfPartNum.Location = New System.Drawing.Point(8, 280)
        Me.SearchManfPartNum.Size = New System.Drawing.Size(290, 20)
        Me.SearchManfPartNum.Name = "SearchManfPartNum"
        Me.SearchManfPartNum.TabIndex = 10
        Me.SearchManfPartNum.Text = "Search Manf Part Num"
        Me.Frame24.Controls.Add(Me.SearchManfPartNum)
        Me.Frame24.Location = New System.Drawing.Point(328, 192)
        Me.Frame24.Size = New System.Drawing.Size(306, 308)
        Me.Frame24.Name = "Frame24"
        Me.Frame24.Text = "Cart Login, Display and Search"
        Me.Frame24.TabIndex = 8
        Me.TabPage1.Controls.Add(Me.Frame24)
        Me.EmailAddressTxt.Location = New System.Drawing.Point(8, 20)
        Me.EmailAddressTxt.Size = New System.Drawing.Size(280, 20)
        Me.EmailAddressTxt.Name = "EmailAddressTxt"
        Me.EmailAddressTxt.TabIndex = 0
        Me.Frame23.Controls.Add(Me.EmailAddressTxt)
        Me.EmailPendingChk.Location = New System.Drawing.Point(8, 46)
        Me.EmailPendingChk.Size = New System.Drawing.Size(290, 20)
        Me.EmailPendingChk.Name = "EmailPendingChk"
        Me.EmailPendingChk.TabIndex = 1
        Me.EmailPendingChk.Text = "Email Pending"
        Me.Frame23.Controls.Add(Me.EmailPendingChk)
        Me.CartHasStyleChk.Location = New System.Drawing.Point(8, 72)
        Me.CartHasStyleChk.Size = New System.Drawing.Size(290, 20)
        Me.CartHasStyleChk.Name = "CartHasStyleChk"
        Me.CartHasStyleChk.TabIndex = 2
        Me.CartHasStyleChk.Text = "Cart Has Style"
        Me.Frame23.Controls.Add(Me.CartHasStyleChk)
        Me.CartHasColorChk.Location = New System.Drawing.Point(8, 98)
        Me.CartHasColorChk.Size = New System.Drawing.Size(290, 20)
        Me.CartHasColorChk.Name = "CartHasColorChk"
        Me.CartHasColorChk.TabIndex = 3
        Me.CartHasColorChk.Text = "Cart Has Color"
        Me.Frame23.Controls.Add(Me.CartHasColorChk)
        Me.CartHasSizeChk.Location = New System.Drawing.Point(8, 124)
        Me.CartHasSizeChk.Size = New System.Drawing.Size(290, 20)
        Me.CartHasSizeChk.Name = "CartHasSizeChk"
        Me.CartHasSizeChk.TabIndex = 4
        Me.CartHasSizeChk.Text = "Cart Has Size"
        Me.Frame23.Controls.Add(Me.CartHasSizeChk)
        Me.Frame23.Location = New System.Drawing.Point(650, 84)
        Me.Frame23.Size = New System.Drawing.Size(306, 152)
        Me.Frame23.Name = "Frame23"
        Me.Frame23.Text = "Cart E-mail and Item Options"
        Me.Frame23.TabIndex = 10
        Me.TabPage1.Controls.Add(Me.Frame23)
        Me.UsePasswordChk.Location = New System.Drawing.Point(8, 20)
        Me.UsePasswordChk.Size = New System.Drawing.Size(290, 20)
        Me.UsePasswordChk.Name = "UsePasswordChk"
        Me.UsePasswordChk.TabIndex = 0
        Me.UsePasswordChk.Text = "Use Password"
        Me.ShoppingcartFrame.Controls.Add(Me.UsePasswordChk)
        Me.EmailAddrLbl.Location = New System.Drawing.Point(8, 46)
        Me.EmailAddrLbl.Size = New System.Drawing.Size(280, 18)
        Me.EmailAddrLbl.Name = "EmailAddrLbl"
        Me.EmailAddrLbl.TabIndex = 1
        Me.EmailAddrLbl.Text = "Email Addr"
        Me.ShoppingcartFrame.Controls.Add(Me.EmailAddrLbl)
        Me.ShoppingcartFrame.Location = New System.Drawing.Point(650, 6)
        Me.ShoppingcartFrame.Size = New System.Drawing.Size(306, 72)
        Me.ShoppingcartFrame.Name = "ShoppingcartFrame"
        Me.ShoppingcartFrame.Text = "Shoppingcart"
        Me.ShoppingcartFrame.TabIndex = 9
        Me.TabPage1.Controls.Add(Me.ShoppingcartFrame)
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "System"
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.VendorTrackingOpt.Location = New System.Drawing.Point(8, 18)
        Me.VendorTrackingOpt.Size = New System.Drawing.Size(290, 20)
        Me.VendorTrackingOpt.Name = "VendorTrackingOpt"
        Me.VendorTrackingOpt.TabIndex = 48
        Me.VendorTrackingOpt.Text = "Vendor Tracking"
        Me.Frame19.Controls.Add(Me.VendorTrackingOpt)
        Me.Frame19.Location = New System.Drawing.Point(6, 6)
        Me.Frame19.Size = New System.Drawing.Size(306, 48)
        Me.Frame19.Name = "Frame19"
        Me.Frame19.Text = "Supplier Tracking"
        Me.Frame19.TabIndex = 49
        Me.TabPage2.Controls.Add(Me.Frame19)
        Me.AddSubAssembliesChk.Location = New System.Drawing.Point(8, 18)
        Me.AddSubAssembliesChk.Size = New System.Drawing.Size(290, 20)
        Me.AddSubAssembliesChk.Name = "AddSubAssembliesChk"
        Me.AddSubAssembliesChk.TabIndex = 50
        Me.AddSubAssembliesChk.Text = "Add Sub Assemblies"
        Me.Frame17.Controls.Add(Me.AddSubAssembliesChk)
        Me.Frame17.Location = New System.Drawing.Point(6, 60)
        Me.Frame17.Size = New System.Drawing.Size(306, 48)
        Me.Frame17.Name = "Frame17"
        Me.Frame17.Text = "Work Order Sub Assemblies"
        Me.Frame17.TabIndex = 51
        Me.TabPage2.Controls.Add(Me.Frame17)
        Me.SerializedAssembliesChk.Location = New System.Drawing.Point(8, 18)
        Me.SerializedAssembliesChk.Size = New System.Drawing.Size(290, 20)
        Me.SerializedAssembliesChk.Name = "SerializedAssembliesChk"
        Me.SerializedAssembliesChk.TabIndex = 52
        Me.SerializedAssembliesChk.Text = "Serialized Assemblies"
        Me.Frame16.Controls.Add(Me.SerializedAssembliesChk)
        Me.SerializedInvChk.Location = New System.Drawing.Point(8, 42)
        Me.SerializedInvChk.Size = New System.Drawing.Size(290, 20)
        Me.SerializedInvChk.Name = "SerializedInvChk"
        Me.SerializedInvChk.TabIndex = 53
        Me.SerializedInvChk.Text = "Serialized Inv"
        Me.Frame16.Controls.Add(Me.SerializedInvChk)
        Me.Frame16.Location = New System.Drawing.Point(6, 114)
        Me.Frame16.Size = New System.Drawing.Size(306, 72)
        Me.Frame16.Name = "Frame16"
        Me.Frame16.Text = "Serial Numbers"
        Me.Frame16.TabIndex = 54
        Me.TabPage2.Controls.Add(Me.Frame16)
        Me.SPComm4Opt.Location = New System.Drawing.Point(8, 18)
        Me.SPComm4Opt.Size = New System.Drawing.Size(290, 20)
        Me.SPComm4Opt.Name = "SPComm4Opt"
        Me.SPComm4Opt.TabIndex = 55
        Me.SPComm4Opt.Text = "SPComm4"
        Me.SpeedPurchaseComPortFrame.Controls.Add(Me.SPComm4Opt)
        Me.SPComm3Opt.Location = New System.Drawing.Point(8, 42)
        Me.SPComm3Opt.Size = New System.Drawing.Size(290, 20)
        Me.SPComm3Opt.Name = "SPComm3Opt"
        Me.SPComm3Opt.TabIndex = 56
        Me.SPComm3Opt.Text = "SPComm3"
        Me.SpeedPurchaseComPortFrame.Controls.Add(Me.SPComm3Opt)
        Me.SPComm2Opt.Location = New System.Drawing.Point(8, 66)
        Me.SPComm2Opt.Size = New System.Drawing.Size(290, 20)
        Me.SPComm2Opt.Name = "SPComm2Opt"
        Me.SPComm2Opt.TabIndex = 57
        Me.SPComm2Opt.Text = "SPComm2"
        Me.SpeedPurchaseComPortFrame.Controls.Add(Me.SPComm2Opt)
        Me.SPComm1Opt.Location = New System.Drawing.Point(8, 90)
        Me.SPComm1Opt.Size = New System.Drawing.Size(290, 20)
        Me.SPComm1Opt.Name = "SPComm1Opt"
        Me.SPComm1Opt.TabIndex = 58
        Me.SPComm1Opt.Text = "SPComm1"
        Me.SpeedPurchaseComPortFrame.Controls.Add(Me.SPComm1Opt)
        Me.SpeedPurchaseComPortFrame.Location = New System.Drawing.Point(6, 192)
        Me.SpeedPurchaseComPortFrame.Size = New System.Drawing.Size(306, 120)
        Me.SpeedPurchaseComPortFrame.Name = "SpeedPurchaseComPortFrame"
        Me.SpeedPurchaseComPortFrame.Text = "Speed Purchase Com Port"
        Me.SpeedPurchaseComPortFrame.TabIndex = 59
        Me.TabPage2.Controls.Add(Me.SpeedPurchaseComPortFrame)
        Me.SpeedPurchaseChk.Location = New System.Drawing.Point(8, 18)
        Me.SpeedPurchaseChk.Size = New System.Drawing.Size(290, 20)
        Me.SpeedPurchaseChk.Name = "SpeedPurchaseChk"
        Me.SpeedPurchaseChk.TabIndex = 60
        Me.SpeedPurchaseChk.Text = "Speed Purchase"
        Me.Frame15.Controls.Add(Me.SpeedPurchaseChk)
        Me.Frame15.Location = New System.Drawing.Point(6, 318)
        Me.Frame15.Size = New System.Drawing.Size(306, 48)
        Me.Frame15.Name = "Frame15"
        Me.Frame15.Text = "Speed Purchase"
        Me.Frame15.TabIndex = 61
        Me.TabPage2.Controls.Add(Me.Frame15)
        Me.EcoAutoRevUpChk.Location = New System.Drawing.Point(8, 18)
        Me.EcoAutoRevUpChk.Size = New System.Drawing.Size(290, 20)
        Me.EcoAutoRevUpChk.Name = "EcoAutoRevUpChk"
        Me.EcoAutoRevUpChk.TabIndex = 62
        Me.EcoAutoRevUpChk.Text = "Eco Auto Rev Up"
        Me.EcoControlFrame.Controls.Add(Me.EcoAutoRevUpChk)
        Me.EcoAlphaRevOpt.Location = New System.Drawing.Point(8, 42)
        Me.EcoAlphaRevOpt.Size = New System.Drawing.Size(290, 20)
        Me.EcoAlphaRevOpt.Name = "EcoAlphaRevOpt"
        Me.EcoAlphaRevOpt.TabIndex = 63
        Me.EcoAlphaRevOpt.Text = "Eco Alpha Rev"
        Me.EcoControlFrame.Controls.Add(Me.EcoAlphaRevOpt)
        Me.EcoAutoNumOpt.Location = New System.Drawing.Point(8, 66)
        Me.EcoAutoNumOpt.Size = New System.Drawing.Size(290, 20)
        Me.EcoAutoNumOpt.Name = "EcoAutoNumOpt"
        Me.EcoAutoNumOpt.TabIndex = 64
        Me.EcoAutoNumOpt.Text = "Eco Auto Num"
        Me.EcoControlFrame.Controls.Add(Me.EcoAutoNumOpt)
        Me.EcoControlFrame.Location = New System.Drawing.Point(6, 372)
        Me.EcoControlFrame.Size = New System.Drawing.Size(306, 96)
        Me.EcoControlFrame.Name = "EcoControlFrame"
        Me.EcoControlFrame.Text = "Eco Control"
        Me.EcoControlFrame.TabIndex = 65
        Me.TabPage2.Controls.Add(Me.EcoControlFrame)
        Me.EcoEnableChk.Location = New System.Drawing.Point(8, 18)
        Me.EcoEnableChk.Size = New System.Drawing.Size(290, 20)
        Me.EcoEnableChk.Name = "EcoEnableChk"
        Me.EcoEnableChk.TabIndex = 66
        Me.EcoEnableChk.Text = "Eco Enable"
        Me.Frame14.Controls.Add(Me.EcoEnableChk)
        Me.Frame14.Location = New System.Drawing.Point(6, 474)
        Me.Frame14.Size = New System.Drawing.Size(306, 48)
        Me.Frame14.Name = "Frame14"
        Me.Frame14.Text = "E.C.O. Control"
        Me.Frame14.TabIndex = 67
        Me.TabPage2.Controls.Add(Me.Frame14)
        Me.NegativeInvChk.Location = New System.Drawing.Point(8, 18)
        Me.NegativeInvChk.Size = New System.Drawing.Size(290, 20)
        Me.NegativeInvChk.Name = "NegativeInvChk"
        Me.NegativeInvChk.TabIndex = 68
        Me.NegativeInvChk.Text = "Negative Inv"
        Me.Frame12.Controls.Add(Me.NegativeInvChk)
        Me.Frame12.Location = New System.Drawing.Point(322, 6)
        Me.Frame12.Size = New System.Drawing.Size(306, 48)
        Me.Frame12.Name = "Frame12"
        Me.Frame12.Text = "Negative Inventory"
        Me.Frame12.TabIndex = 69
        Me.TabPage2.Controls.Add(Me.Frame12)
        Me.MultiWHOffOpt.Location = New System.Drawing.Point(8, 18)
        Me.MultiWHOffOpt.Size = New System.Drawing.Size(290, 20)
        Me.MultiWHOffOpt.Name = "MultiWHOffOpt"
        Me.MultiWHOffOpt.TabIndex = 70
        Me.MultiWHOffOpt.Text = "Multi WHOff"
        Me.Frame11.Controls.Add(Me.MultiWHOffOpt)
        Me.MultiWHOnOpt.Location = New System.Drawing.Point(8, 42)
        Me.MultiWHOnOpt.Size = New System.Drawing.Size(290, 20)
        Me.MultiWHOnOpt.Name = "MultiWHOnOpt"
        Me.MultiWHOnOpt.TabIndex = 71
        Me.MultiWHOnOpt.Text = "Multi WHOn"
        Me.Frame11.Controls.Add(Me.MultiWHOnOpt)
        Me.Frame11.Location = New System.Drawing.Point(322, 60)
        Me.Frame11.Size = New System.Drawing.Size(306, 72)
        Me.Frame11.Name = "Frame11"
        Me.Frame11.Text = "Multiple Warehouses"
        Me.Frame11.TabIndex = 72
        Me.TabPage2.Controls.Add(Me.Frame11)
        Me.SuppressPromptChk.Location = New System.Drawing.Point(8, 18)
        Me.SuppressPromptChk.Size = New System.Drawing.Size(290, 20)
        Me.SuppressPromptChk.Name = "SuppressPromptChk"
        Me.SuppressPromptChk.TabIndex = 73
        Me.SuppressPromptChk.Text = "Suppress Prompt"
        Me.BarcodePromptFrame.Controls.Add(Me.SuppressPromptChk)
        Me.BarcodePromptFrame.Location = New System.Drawing.Point(322, 138)
        Me.BarcodePromptFrame.Size = New System.Drawing.Size(306, 48)
        Me.BarcodePromptFrame.Name = "BarcodePromptFrame"
        Me.BarcodePromptFrame.Text = "Barcode Prompt"
        Me.BarcodePromptFrame.TabIndex = 74
        Me.TabPage2.Controls.Add(Me.BarcodePromptFrame)
        Me.Size1Opt.Location = New System.Drawing.Point(8, 18)
        Me.Size1Opt.Size = New System.Drawing.Size(290, 20)
        Me.Size1Opt.Name = "Size1Opt"
        Me.Size1Opt.TabIndex = 75
        Me.Size1Opt.Text = "Size1"
        Me.LabelSizeFrame.Controls.Add(Me.Size1Opt)
        Me.LabelSizeFrame.Location = New System.Drawing.Point(322, 192)
        Me.LabelSizeFrame.Size = New System.Drawing.Size(306, 48)
        Me.LabelSizeFrame.Name = "LabelSizeFrame"
        Me.LabelSizeFrame.Text = "Label Size"
        Me.LabelSizeFrame.TabIndex = 76
        Me.TabPage2.Controls.Add(Me.LabelSizeFrame)
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "Barcode"
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.AutoQuoteChk.Location = New System.Drawing.Point(8, 18)
        Me.AutoQuoteChk.Size = New System.Drawing.Size(290, 20)
        Me.AutoQuoteChk.Name = "AutoQuoteChk"
        Me.AutoQuoteChk.TabIndex = 77
        Me.AutoQuoteChk.Text = "Auto Quote"
        Me.ProgramOptionsFrame.Controls.Add(Me.AutoQuoteChk)
        Me.IncludeSellPriceOpt.Location = New System.Drawing.Point(8, 42)
        Me.IncludeSellPriceOpt.Size = New System.Drawing.Size(290, 20)
        Me.IncludeSellPriceOpt.Name = "IncludeSellPriceOpt"
        Me.IncludeSellPriceOpt.TabIndex = 78
        Me.IncludeSellPriceOpt.Text = "Include Sell Price"
        Me.ProgramOptionsFrame.Controls.Add(Me.IncludeSellPriceOpt)
        Me.AutoEcoNumChk.Location = New System.Drawing.Point(8, 66)
        Me.AutoEcoNumChk.Size = New System.Drawing.Size(290, 20)
        Me.AutoEcoNumChk.Name = "AutoEcoNumChk"
        Me.AutoEcoNumChk.TabIndex = 79
        Me.AutoEcoNumChk.Text = "Auto Eco Num"
        Me.ProgramOptionsFrame.Controls.Add(Me.AutoEcoNumChk)
        Me.AutoSoNumChk.Location = New System.Drawing.Point(8, 90)
        Me.AutoSoNumChk.Size = New System.Drawing.Size(290, 20)
        Me.AutoSoNumChk.Name = "AutoSoNumChk"
        Me.AutoSoNumChk.TabIndex = 80
        Me.AutoSoNumChk.Text = "Auto So Num"
        Me.ProgramOptionsFrame.Controls.Add(Me.AutoSoNumChk)
        Me.BackOrderChk.Location = New System.Drawing.Point(8, 114)
        Me.BackOrderChk.Size = New System.Drawing.Size(290, 20)
        Me.BackOrderChk.Name = "BackOrderChk"
        Me.BackOrderChk.TabIndex = 81
        Me.BackOrderChk.Text = "Back Order"
        Me.ProgramOptionsFrame.Controls.Add(Me.BackOrderChk)
        Me.AutoAsemblyNum.Location = New System.Drawing.Point(8, 138)
        Me.AutoAsemblyNum.Size = New System.Drawing.Size(290, 20)
        Me.AutoAsemblyNum.Name = "AutoAsemblyNum"
        Me.AutoAsemblyNum.TabIndex = 82
        Me.AutoAsemblyNum.Text = "Auto Asembly Num"
        Me.ProgramOptionsFrame.Controls.Add(Me.AutoAsemblyNum)
        Me.AutoWONumChk.Location = New System.Drawing.Point(8, 162)
        Me.AutoWONumChk.Size = New System.Drawing.Size(290, 20)
        Me.AutoWONumChk.Name = "AutoWONumChk"
        Me.AutoWONumChk.TabIndex = 83
        Me.AutoWONumChk.Text = "Auto WONum"
        Me.ProgramOptionsFrame.Controls.Add(Me.AutoWONumChk)
        Me.AutoReceiveChk.Location = New System.Drawing.Point(8, 186)
        Me.AutoReceiveChk.Size = New System.Drawing.Size(290, 20)
        Me.AutoReceiveChk.Name = "AutoReceiveChk"
        Me.AutoReceiveChk.TabIndex = 84
        Me.AutoReceiveChk.Text = "Auto Receive"
        Me.ProgramOptionsFrame.Controls.Add(Me.AutoReceiveChk)
        Me.AutoPoNumChk.Location = New System.Drawing.Point(8, 210)
        Me.AutoPoNumChk.Size = New System.Drawing.Size(290, 20)
        Me.AutoPoNumChk.Name = "AutoPoNumChk"
        Me.AutoPoNumChk.TabIndex = 85
        Me.AutoPoNumChk.Text = "Auto Po Num"
        Me.ProgramOptionsFrame.Controls.Add(Me.AutoPoNumChk)
        Me.IncludePOShippingInfoChk.Location = New System.Drawing.Point(8, 234)
        Me.IncludePOShippingInfoChk.Size = New System.Drawing.Size(290, 20)
        Me.IncludePOShippingInfoChk.Name = "IncludePOShippingInfoChk"
        Me.IncludePOShippingInfoChk.TabIndex = 86
        Me.IncludePOShippingInfoChk.Text = "Include POShipping Info"
        Me.ProgramOptionsFrame.Controls.Add(Me.IncludePOShippingInfoChk)
        Me.ProgramOptionsFrame.Location = New System.Drawing.Point(6, 6)
        Me.ProgramOptionsFrame.Size = New System.Drawing.Size(306, 264)
        Me.ProgramOptionsFrame.Name = "ProgramOptionsFrame"
        Me.ProgramOptionsFrame.Text = "Program Options"
        Me.ProgramOptionsFrame.TabIndex = 87
        Me.TabPage3.Controls.Add(Me.ProgramOptionsFrame)
        Me.InvSalesMRPOpt.Location = New System.Drawing.Point(8, 18)
        Me.InvSalesMRPOpt.Size = New System.Drawing.Size(290, 20)
        Me.InvSalesMRPOpt.Name = "InvSalesMRPOpt"
        Me.InvSalesMRPOpt.TabIndex = 88
        Me.InvSalesMRPOpt.Text = "Inv Sales MRP"
        Me.Frame8.Controls.Add(Me.InvSalesMRPOpt)
        Me.InvSalesOpt.Location = New System.Drawing.Point(8, 42)
        Me.InvSalesOpt.Size = New System.Drawing.Size(290, 20)
        Me.InvSalesOpt.Name = "InvSalesOpt"
        Me.InvSalesOpt.TabIndex = 89
        Me.InvSalesOpt.Text = "Inv Sales"
        Me.Frame8.Controls.Add(Me.InvSalesOpt)
        Me.InventoryOpt.Location = New System.Drawing.Point(8, 66)
        Me.InventoryOpt.Size = New System.Drawing.Size(290, 20)
        Me.InventoryOpt.Name = "InventoryOpt"
        Me.InventoryOpt.TabIndex = 90
        Me.InventoryOpt.Text = "Inventory"
        Me.Frame8.Controls.Add(Me.InventoryOpt)
        Me.Frame8.Location = New System.Drawing.Point(6, 276)
        Me.Frame8.Size = New System.Drawing.Size(306, 96)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.Text = "Program Type (double-click to change)"
        Me.Frame8.TabIndex = 91
        Me.TabPage3.Controls.Add(Me.Frame8)
        Me.ZebraComm1.Location = New System.Drawing.Point(8, 18)
        Me.ZebraComm1.Size = New System.Drawing.Size(290, 20)
        Me.ZebraComm1.Name = "ZebraComm1"
        Me.ZebraComm1.TabIndex = 92
        Me.ZebraComm1.Text = "Zebra Comm1"
        Me.ZebraCommFrame.Controls.Add(Me.ZebraComm1)
        Me.ZebraComm2.Location = New System.Drawing.Point(8, 42)
        Me.ZebraComm2.Size = New System.Drawing.Size(290, 20)
        Me.ZebraComm2.Name = "ZebraComm2"
        Me.ZebraComm2.TabIndex = 93
        Me.ZebraComm2.Text = "Zebra Comm2"
        Me.ZebraCommFrame.Controls.Add(Me.ZebraComm2)
        Me.ZebraComm3.Location = New System.Drawing.Point(8, 66)
        Me.ZebraComm3.Size = New System.Drawing.Size(290, 20)
        Me.ZebraComm3.Name = "ZebraComm3"
        Me.ZebraComm3.TabIndex = 94
        Me.ZebraComm3.Text = "Zebra Comm3"
        Me.ZebraCommFrame.Controls.Add(Me.ZebraComm3)
        Me.ZebraComm4.Location = New System.Drawing.Point(8, 90)
        Me.ZebraComm4.Size = New System.Drawing.Size(290, 20)
        Me.ZebraComm4.Name = "ZebraComm4"
        Me.ZebraComm4.TabIndex = 95
        Me.ZebraComm4.Text = "Zebra Comm4"
        Me.ZebraCommFrame.Controls.Add(Me.ZebraComm4)
        Me.ZebraCommFrame.Location = New System.Drawing.Point(6, 378)
        Me.ZebraCommFrame.Size = New System.Drawing.Size(306, 120)
        Me.ZebraCommFrame.Name = "ZebraCommFrame"
        Me.ZebraCommFrame.Text = "Zebra Comm"
        Me.ZebraCommFrame.TabIndex = 96
        Me.TabPage3.Controls.Add(Me.ZebraCommFrame)
        Me.BarcodeLowResOpt.Location = New System.Drawing.Point(8, 18)
        Me.BarcodeLowResOpt.Size = New System.Drawing.Size(290, 20)
        Me.BarcodeLowResOpt.Name = "BarcodeLowResOpt"
        Me.BarcodeLowResOpt.TabIndex = 97
        Me.BarcodeLowResOpt.Text = "Barcode Low Res"
        Me.BarcodeResFrame.Controls.Add(Me.BarcodeLowResOpt)
        Me.BarcodeHighResOpt.Location = New System.Drawing.Point(8, 42)
        Me.BarcodeHighResOpt.Size = New System.Drawing.Size(290, 20)
        Me.BarcodeHighResOpt.Name = "BarcodeHighResOpt"
        Me.BarcodeHighResOpt.TabIndex = 98
        Me.BarcodeHighResOpt.Text = "Barcode High Res"
        Me.BarcodeResFrame.Controls.Add(Me.BarcodeHighResOpt)
        Me.BarcodeMedResOpt.Location = New System.Drawing.Point(8, 66)
        Me.BarcodeMedResOpt.Size = New System.Drawing.Size(290, 20)
        Me.BarcodeMedResOpt.Name = "BarcodeMedResOpt"
        Me.BarcodeMedResOpt.TabIndex = 99
        Me.BarcodeMedResOpt.Text = "Barcode Med Res"
        Me.BarcodeResFrame.Controls.Add(Me.BarcodeMedResOpt)
        Me.BarcodeResFrame.Location = New System.Drawing.Point(322, 6)
        Me.BarcodeResFrame.Size = New System.Drawing.Size(306, 96)
        Me.BarcodeResFrame.Name = "BarcodeResFrame"
        Me.BarcodeResFrame.Text = "Barcode Res"
        Me.BarcodeResFrame.TabIndex = 100
        Me.TabPage3.Controls.Add(Me.BarcodeResFrame)
        Me.AskLabelQtyChk.Location = New System.Drawing.Point(8, 18)
        Me.AskLabelQtyChk.Size = New System.Drawing.Size(290, 20)
        Me.AskLabelQtyChk.Name = "AskLabelQtyChk"
        Me.AskLabelQtyChk.TabIndex = 101
        Me.AskLabelQtyChk.Text = "Ask Label Qty"
        Me.Frame6.Controls.Add(Me.AskLabelQtyChk)
        Me.ZebraBarcodeOpt.Location = New System.Drawing.Point(8, 42)
        Me.ZebraBarcodeOpt.Size = New System.Drawing.Size(290, 20)
        Me.ZebraBarcodeOpt.Name = "ZebraBarcodeOpt"
        Me.ZebraBarcodeOpt.TabIndex = 102
        Me.ZebraBarcodeOpt.Text = "Zebra Barcode"
        Me.Frame6.Controls.Add(Me.ZebraBarcodeOpt)
        Me.StandardPrinterOpt.Location = New System.Drawing.Point(8, 66)
        Me.StandardPrinterOpt.Size = New System.Drawing.Size(290, 20)
        Me.StandardPrinterOpt.Name = "StandardPrinterOpt"
        Me.StandardPrinterOpt.TabIndex = 103
        Me.StandardPrinterOpt.Text = "Standard Printer"
        Me.Frame6.Controls.Add(Me.StandardPrinterOpt)
        Me.Frame6.Location = New System.Drawing.Point(322, 108)
        Me.Frame6.Size = New System.Drawing.Size(306, 96)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.Text = "Label Printer"
        Me.Frame6.TabIndex = 104
        Me.TabPage3.Controls.Add(Me.Frame6)
        Me.SmartCmbSearchChk.Location = New System.Drawing.Point(8, 18)
        Me.SmartCmbSearchChk.Size = New System.Drawing.Size(290, 20)
        Me.SmartCmbSearchChk.Name = "SmartCmbSearchChk"
        Me.SmartCmbSearchChk.TabIndex = 105
        Me.SmartCmbSearchChk.Text = "Smart Cmb Search"
        Me.Frame5.Controls.Add(Me.SmartCmbSearchChk)
        Me.Frame5.Location = New System.Drawing.Point(322, 210)
        Me.Frame5.Size = New System.Drawing.Size(306, 48)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Text = "Part Search"
        Me.Frame5.TabIndex = 106
        Me.TabPage3.Controls.Add(Me.Frame5)
        Me.ShowPrinterDialogChk.Location = New System.Drawing.Point(8, 18)
        Me.ShowPrinterDialogChk.Size = New System.Drawing.Size(290, 20)
        Me.ShowPrinterDialogChk.Name = "ShowPrinterDialogChk"
        Me.ShowPrinterDialogChk.TabIndex = 107
        Me.ShowPrinterDialogChk.Text = "Show Printer Dialog"
        Me.Frame4.Controls.Add(Me.ShowPrinterDialogChk)
        Me.Frame4.Location = New System.Drawing.Point(322, 264)
        Me.Frame4.Size = New System.Drawing.Size(306, 48)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Text = "Printer Dialog"
        Me.Frame4.TabIndex = 108
        Me.TabPage3.Controls.Add(Me.Frame4)
        Me.PictureWMFopt.Location = New System.Drawing.Point(8, 18)
        Me.PictureWMFopt.Size = New System.Drawing.Size(290, 20)
        Me.PictureWMFopt.Name = "PictureWMFopt"
        Me.PictureWMFopt.TabIndex = 109
        Me.PictureWMFopt.Text = ".WMF"
        Me.Frame3.Controls.Add(Me.PictureWMFopt)
        Me.PictureJPGopt.Location = New System.Drawing.Point(8, 42)
        Me.PictureJPGopt.Size = New System.Drawing.Size(290, 20)
        Me.PictureJPGopt.Name = "PictureJPGopt"
        Me.PictureJPGopt.TabIndex = 110
        Me.PictureJPGopt.Text = ".JPG"
        Me.Frame3.Controls.Add(Me.PictureJPGopt)
        Me.PictureGIFPopt.Location = New System.Drawing.Point(8, 66)
        Me.PictureGIFPopt.Size = New System.Drawing.Size(290, 20)
        Me.PictureGIFPopt.Name = "PictureGIFPopt"
        Me.PictureGIFPopt.TabIndex = 111
        Me.PictureGIFPopt.Text = ".GIF"
        Me.Frame3.Controls.Add(Me.PictureGIFPopt)
        Me.PictureBMPopt.Location = New System.Drawing.Point(8, 90)
        Me.PictureBMPopt.Size = New System.Drawing.Size(290, 20)
        Me.PictureBMPopt.Name = "PictureBMPopt"
        Me.PictureBMPopt.TabIndex = 112
        Me.PictureBMPopt.Text = ".BMP"
        Me.Frame3.Controls.Add(Me.PictureBMPopt)
        Me.Frame3.Location = New System.Drawing.Point(322, 318)
        Me.Frame3.Size = New System.Drawing.Size(306, 120)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Text = "Picture File Type"
        Me.Frame3.TabIndex = 113
        Me.TabPage3.Controls.Add(Me.Frame3)
        Me.Comm4Opt.Location = New System.Drawing.Point(8, 18)
        Me.Comm4Opt.Size = New System.Drawing.Size(290, 20)
        Me.Comm4Opt.Name = "Comm4Opt"
        Me.Comm4Opt.TabIndex = 114
        Me.Comm4Opt.Text = "Comm4"
        Me.BarCodeCommFrame.Controls.Add(Me.Comm4Opt)
        Me.Comm3Opt.Location = New System.Drawing.Point(8, 42)
        Me.Comm3Opt.Size = New System.Drawing.Size(290, 20)
        Me.Comm3Opt.Name = "Comm3Opt"
        Me.Comm3Opt.TabIndex = 115
        Me.Comm3Opt.Text = "Comm3"
        Me.BarCodeCommFrame.Controls.Add(Me.Comm3Opt)
        Me.Comm2Opt.Location = New System.Drawing.Point(8, 66)
        Me.Comm2Opt.Size = New System.Drawing.Size(290, 20)
        Me.Comm2Opt.Name = "Comm2Opt"
        Me.Comm2Opt.TabIndex = 116
        Me.Comm2Opt.Text = "Comm2"
        Me.BarCodeCommFrame.Controls.Add(Me.Comm2Opt)
        Me.Comm1Opt.Location = New System.Drawing.Point(8, 90)
        Me.Comm1Opt.Size = New System.Drawing.Size(290, 20)
        Me.Comm1Opt.Name = "Comm1Opt"
        Me.Comm1Opt.TabIndex = 117
        Me.Comm1Opt.Text = "Comm1"
        Me.BarCodeCommFrame.Controls.Add(Me.Comm1Opt)
        Me.BarCodeCommFrame.Location = New System.Drawing.Point(638, 6)
        Me.BarCodeCommFrame.Size = New System.Drawing.Size(306, 120)
        Me.BarCodeCommFrame.Name = "BarCodeCommFrame"
        Me.BarCodeCommFrame.Text = "Bar Code Comm"
        Me.BarCodeCommFrame.TabIndex = 118
        Me.TabPage3.Controls.Add(Me.BarCodeCommFrame)
        Me.SymbolP360Opt.Location = New System.Drawing.Point(8, 18)
        Me.SymbolP360Opt.Size = New System.Drawing.Size(290, 20)
        Me.SymbolP360Opt.Name = "SymbolP360Opt"
        Me.SymbolP360Opt.TabIndex = 119
        Me.SymbolP360Opt.Text = "Symbol P360"
        Me.Frame1.Controls.Add(Me.SymbolP360Opt)
        Me.KbdWedgeOpt.Location = New System.Drawing.Point(8, 42)
        Me.KbdWedgeOpt.Size = New System.Drawing.Size(290, 20)
        Me.KbdWedgeOpt.Name = "KbdWedgeOpt"
        Me.KbdWedgeOpt.TabIndex = 120
        Me.KbdWedgeOpt.Text = "Kbd Wedge"
        Me.Frame1.Controls.Add(Me.KbdWedgeOpt)
        Me.WirelessOpt.Location = New System.Drawing.Point(8, 66)
        Me.WirelessOpt.Size = New System.Drawing.Size(290, 20)
        Me.WirelessOpt.Name = "WirelessOpt"
        Me.WirelessOpt.TabIndex = 121
        Me.WirelessOpt.Text = "Wireless"
        Me.Frame1.Controls.Add(Me.WirelessOpt)
        Me.SerialOpt.Location = New System.Drawing.Point(8, 90)
        Me.SerialOpt.Size = New System.Drawing.Size(290, 20)
        Me.SerialOpt.Name = "SerialOpt"
        Me.SerialOpt.TabIndex = 122
        Me.SerialOpt.Text = "Serial"
        Me.Frame1.Controls.Add(Me.SerialOpt)
        Me.WIFIOpt.Location = New System.Drawing.Point(8, 114)
        Me.WIFIOpt.Size = New System.Drawing.Size(290, 20)
        Me.WIFIOpt.Name = "WIFIOpt"
        Me.WIFIOpt.TabIndex = 123
        Me.WIFIOpt.Text = "WIFI"
        Me.Frame1.Controls.Add(Me.WIFIOpt)
        Me.Frame1.Location = New System.Drawing.Point(638, 132)
        Me.Frame1.Size = New System.Drawing.Size(306, 144)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Text = "Barcode Scanner"
        Me.Frame1.TabIndex = 124
        Me.TabPage3.Controls.Add(Me.Frame1)
        Me.WeightedaverageOpt.Location = New System.Drawing.Point(8, 18)
        Me.WeightedaverageOpt.Size = New System.Drawing.Size(290, 20)
        Me.WeightedaverageOpt.Name = "WeightedaverageOpt"
        Me.WeightedaverageOpt.TabIndex = 125
        Me.WeightedaverageOpt.Text = "Weightedaverage"
        Me.Frame28.Controls.Add(Me.WeightedaverageOpt)
        Me.LIFOOpt.Location = New System.Drawing.Point(8, 42)
        Me.LIFOOpt.Size = New System.Drawing.Size(290, 20)
        Me.LIFOOpt.Name = "LIFOOpt"
        Me.LIFOOpt.TabIndex = 126
        Me.LIFOOpt.Text = "LIFO"
        Me.Frame28.Controls.Add(Me.LIFOOpt)
        Me.FIFOOpt.Location = New System.Drawing.Point(8, 66)
        Me.FIFOOpt.Size = New System.Drawing.Size(290, 20)
        Me.FIFOOpt.Name = "FIFOOpt"
        Me.FIFOOpt.TabIndex = 127
        Me.FIFOOpt.Text = "FIFO"
        Me.Frame28.Controls.Add(Me.FIFOOpt)
        Me.LastPurchaseCostOpt.Location = New System.Drawing.Point(8, 90)
        Me.LastPurchaseCostOpt.Size = New System.Drawing.Size(290, 20)
        Me.LastPurchaseCostOpt.Name = "LastPurchaseCostOpt"
        Me.LastPurchaseCostOpt.TabIndex = 128
        Me.LastPurchaseCostOpt.Text = "Last Purchase Cost"
        Me.Frame28.Controls.Add(Me.LastPurchaseCostOpt)
        Me.Frame28.Location = New System.Drawing.Point(638, 282)
        Me.Frame28.Size = New System.Drawing.Size(306, 120)
        Me.Frame28.Name = "Frame28"
        Me.Frame28.Text = "Cost Method (double-click to change)"
        Me.Frame28.TabIndex = 129
        Me.TabPage3.Controls.Add(Me.Frame28)
        Me.TabPage3.AutoScroll = True
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "Database"
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TravelerPrefixTxt.Location = New System.Drawing.Point(8, 18)
        Me.TravelerPrefixTxt.Size = New System.Drawing.Size(280, 20)
        Me.TravelerPrefixTxt.Name = "TravelerPrefixTxt"
        Me.TravelerPrefixTxt.TabIndex = 130
        Me.TravelerPrefixFrame.Controls.Add(Me.TravelerPrefixTxt)
        Me.TravelerPrefixEditCmd.Location = New System.Drawing.Point(8, 42)
        Me.TravelerPrefixEditCmd.Size = New System.Drawing.Size(160, 24)
        Me.TravelerPrefixEditCmd.Name = "TravelerPrefixEditCmd"
        Me.TravelerPrefixEditCmd.TabIndex = 131
        Me.TravelerPrefixEditCmd.Text = "Traveler Prefix Edit"
        Me.TravelerPrefixFrame.Controls.Add(Me.TravelerPrefixEditCmd)
        Me.PromptForTravelerPrefixChk.Location = New System.Drawing.Point(8, 70)
        Me.PromptForTravelerPrefixChk.Size = New System.Drawing.Size(290, 20)
        Me.PromptForTravelerPrefixChk.Name = "PromptForTravelerPrefixChk"
        Me.PromptForTravelerPrefixChk.TabIndex = 132
        Me.PromptForTravelerPrefixChk.Text = "Prompt For Traveler Prefix"
        Me.TravelerPrefixFrame.Controls.Add(Me.PromptForTravelerPrefixChk)
        Me.AutoWorkOrderTravelerNumChk.Location = New System.Drawing.Point(8, 94)
        Me.AutoWorkOrderTravelerNumChk.Size = New System.Drawing.Size(290, 20)
        Me.AutoWorkOrderTravelerNumChk.Name = "AutoWorkOrderTravelerNumChk"
        Me.AutoWorkOrderTravelerNumChk.TabIndex = 133
        Me.AutoWorkOrderTravelerNumChk.Text = "Auto Work Order Traveler Num"
        Me.TravelerPrefixFrame.Controls.Add(Me.AutoWorkOrderTravelerNumChk)
        Me.TravelerPrefixFrame.Location = New System.Drawing.Point(6, 6)
        Me.TravelerPrefixFrame.Size = New System.Drawing.Size(306, 124)
        Me.TravelerPrefixFrame.Name = "TravelerPrefixFrame"
        Me.TravelerPrefixFrame.Text = "Traveler Prefix"
        Me.TravelerPrefixFrame.TabIndex = 134
        Me.TabPage4.Controls.Add(Me.TravelerPrefixFrame)
        Me.EditFAA8130DefaultsCmd.Location = New System.Drawing.Point(8, 18)
        Me.EditFAA8130DefaultsCmd.Size = New System.Drawing.Size(160, 24)
        Me.EditFAA8130DefaultsCmd.Name = "EditFAA8130DefaultsCmd"
        Me.EditFAA8130DefaultsCmd.TabIndex = 135
        Me.EditFAA8130DefaultsCmd.Text = "Edit Defaults"
        Me.FAA8130DefailtsFrame.Controls.Add(Me.EditFAA8130DefaultsCmd)
        Me.FAA8130DefailtsFrame.Location = New System.Drawing.Point(6, 136)
        Me.FAA8130DefailtsFrame.Size = New System.Drawing.Size(306, 52)
        Me.FAA8130DefailtsFrame.Name = "FAA8130DefailtsFrame"
        Me.FAA8130DefailtsFrame.Text = "FAA8130 Defailts"
        Me.FAA8130DefailtsFrame.TabIndex = 136
        Me.TabPage4.Controls.Add(Me.FAA8130DefailtsFrame)
        Me.EditReturnToServicePromptsCmd.Location = New System.Drawing.Point(8, 18)
        Me.EditReturnToServicePromptsCmd.Size = New System.Drawing.Size(160, 24)
        Me.EditReturnToServicePromptsCmd.Name = "EditReturnToServicePromptsCmd"
        Me.EditReturnToServicePromptsCmd.TabIndex = 137
        Me.EditReturnToServicePromptsCmd.Text = "Edit"
        Me.ReturnToServiceFrame.Controls.Add(Me.EditReturnToServicePromptsCmd)
        Me.ReturnToServiceFrame.Location = New System.Drawing.Point(6, 194)
        Me.ReturnToServiceFrame.Size = New System.Drawing.Size(306, 52)
        Me.ReturnToServiceFrame.Name = "ReturnToServiceFrame"
        Me.ReturnToServiceFrame.Text = "Return To Service"
        Me.ReturnToServiceFrame.TabIndex = 138
        Me.TabPage4.Controls.Add(Me.ReturnToServiceFrame)
        Me.RMAPrefixTxt.Location = New System.Drawing.Point(8, 18)
        Me.RMAPrefixTxt.Size = New System.Drawing.Size(280, 20)
        Me.RMAPrefixTxt.Name = "RMAPrefixTxt"
        Me.RMAPrefixTxt.TabIndex = 139
        Me.RMAPrefixFrame.Controls.Add(Me.RMAPrefixTxt)
        Me.RMAPrefixEditCmd.Location = New System.Drawing.Point(8, 42)
        Me.RMAPrefixEditCmd.Size = New System.Drawing.Size(160, 24)
        Me.RMAPrefixEditCmd.Name = "RMAPrefixEditCmd"
        Me.RMAPrefixEditCmd.TabIndex = 140
        Me.RMAPrefixEditCmd.Text = "RMAPrefix Edit"
        Me.RMAPrefixFrame.Controls.Add(Me.RMAPrefixEditCmd)
        Me.PromptForRMAPrefixChk.Location = New System.Drawing.Point(8, 70)
        Me.PromptForRMAPrefixChk.Size = New System.Drawing.Size(290, 20)
        Me.PromptForRMAPrefixChk.Name = "PromptForRMAPrefixChk"
        Me.PromptForRMAPrefixChk.TabIndex = 141
        Me.PromptForRMAPrefixChk.Text = "Prompt For RMAPrefix"
        Me.RMAPrefixFrame.Controls.Add(Me.PromptForRMAPrefixChk)
        Me.RMAPrefixFrame.Location = New System.Drawing.Point(6, 252)
        Me.RMAPrefixFrame.Size = New System.Drawing.Size(306, 100)
        Me.RMAPrefixFrame.Name = "RMAPrefixFrame"
        Me.RMAPrefixFrame.Text = "RMAPrefix"
        Me.RMAPrefixFrame.TabIndex = 142
        Me.TabPage4.Controls.Add(Me.RMAPrefixFrame)
        Me.ProposalPrefixTxt.Location = New System.Drawing.Point(8, 18)
        Me.ProposalPrefixTxt.Size = New System.Drawing.Size(280, 20)
        Me.ProposalPrefixTxt.Name = "ProposalPrefixTxt"
        Me.ProposalPrefixTxt.TabIndex = 143
        Me.ProposalPrefixFrame.Controls.Add(Me.ProposalPrefixTxt)
        Me.ProposalPrefixEditCmd.Location = New System.Drawing.Point(8, 42)
        Me.ProposalPrefixEditCmd.Size = New System.Drawing.Size(160, 24)
        Me.ProposalPrefixEditCmd.Name = "ProposalPrefixEditCmd"
        Me.ProposalPrefixEditCmd.TabIndex = 144
        Me.ProposalPrefixEditCmd.Text = "Proposal Prefix Edit"
        Me.ProposalPrefixFrame.Controls.Add(Me.ProposalPrefixEditCmd)
        Me.PromptForProposalPrefixChk.Location = New System.Drawing.Point(8, 70)
        Me.PromptForProposalPrefixChk.Size = New System.Drawing.Size(290, 20)
        Me.PromptForProposalPrefixChk.Name = "PromptForProposalPrefixChk"
        Me.PromptForProposalPrefixChk.TabIndex = 145
        Me.PromptForProposalPrefixChk.Text = "Prompt For Proposal Prefix"
        Me.ProposalPrefixFrame.Controls.Add(Me.PromptForProposalPrefixChk)
        Me.ProposalPrefixFrame.Location = New System.Drawing.Point(6, 358)
        Me.ProposalPrefixFrame.Size = New System.Drawing.Size(306, 100)
        Me.ProposalPrefixFrame.Name = "ProposalPrefixFrame"
        Me.ProposalPrefixFrame.Text = "Proposal Prefix"
        Me.ProposalPrefixFrame.TabIndex = 146
        Me.TabPage4.Controls.Add(Me.ProposalPrefixFrame)
        Me.PurchaseOrderPrefixTxt.Location = New System.Drawing.Point(8, 18)
        Me.PurchaseOrderPrefixTxt.Size = New System.Drawing.Size(280, 20)
        Me.PurchaseOrderPrefixTxt.Name = "PurchaseOrderPrefixTxt"
        Me.PurchaseOrderPrefixTxt.TabIndex = 147
        Me.PurchasePrefixFrame.Controls.Add(Me.PurchaseOrderPrefixTxt)
        Me.PurchasePrefixEditCmd.Location = New System.Drawing.Point(8, 42)
        Me.PurchasePrefixEditCmd.Size = New System.Drawing.Size(160, 24)
        Me.PurchasePrefixEditCmd.Name = "PurchasePrefixEditCmd"
        Me.PurchasePrefixEditCmd.TabIndex = 148
        Me.PurchasePrefixEditCmd.Text = "Purchase Prefix Edit"
        Me.PurchasePrefixFrame.Controls.Add(Me.PurchasePrefixEditCmd)
        Me.PromptForPOPrefixChk.Location = New System.Drawing.Point(8, 70)
        Me.PromptForPOPrefixChk.Size = New System.Drawing.Size(290, 20)
        Me.PromptForPOPrefixChk.Name = "PromptForPOPrefixChk"
        Me.PromptForPOPrefixChk.TabIndex = 149
        Me.PromptForPOPrefixChk.Text = "Prompt For POPrefix"
        Me.PurchasePrefixFrame.Controls.Add(Me.PromptForPOPrefixChk)
        Me.FilterBlankSpacesChk.Location = New System.Drawing.Point(8, 94)
        Me.FilterBlankSpacesChk.Size = New System.Drawing.Size(290, 20)
        Me.FilterBlankSpacesChk.Name = "FilterBlankSpacesChk"
        Me.FilterBlankSpacesChk.TabIndex = 150
        Me.FilterBlankSpacesChk.Text = "Filter Blank Spaces"
        Me.PurchasePrefixFrame.Controls.Add(Me.FilterBlankSpacesChk)
        Me.PurchasePrefixFrame.Location = New System.Drawing.Point(322, 6)
        Me.PurchasePrefixFrame.Size = New System.Drawing.Size(306, 124)
        Me.PurchasePrefixFrame.Name = "PurchasePrefixFrame"
        Me.PurchasePrefixFrame.Text = "Purchase Prefix"
        Me.PurchasePrefixFrame.TabIndex = 151
        Me.TabPage4.Controls.Add(Me.PurchasePrefixFrame)
        Me.SalesOrderPrefixTxt.Location = New System.Drawing.Point(8, 18)
        Me.SalesOrderPrefixTxt.Size = New System.Drawing.Size(280, 20)
        Me.SalesOrderPrefixTxt.Name = "SalesOrderPrefixTxt"
        Me.SalesOrderPrefixTxt.TabIndex = 152
        Me.SlaesPrefixFrame.Controls.Add(Me.SalesOrderPrefixTxt)
        Me.SalesPrefixEditCmd.Location = New System.Drawing.Point(8, 42)
        Me.SalesPrefixEditCmd.Size = New System.Drawing.Size(160, 24)
        Me.SalesPrefixEditCmd.Name = "SalesPrefixEditCmd"
        Me.SalesPrefixEditCmd.TabIndex = 153
        Me.SalesPrefixEditCmd.Text = "Sales Prefix Edit"
        Me.SlaesPrefixFrame.Controls.Add(Me.SalesPrefixEditCmd)
        Me.PromptForSalesOrderPrefixChk.Location = New System.Drawing.Point(8, 70)
        Me.PromptForSalesOrderPrefixChk.Size = New System.Drawing.Size(290, 20)
        Me.PromptForSalesOrderPrefixChk.Name = "PromptForSalesOrderPrefixChk"
        Me.PromptForSalesOrderPrefixChk.TabIndex = 154
        Me.PromptForSalesOrderPrefixChk.Text = "Prompt For Sales Order Prefix"
        Me.SlaesPrefixFrame.Controls.Add(Me.PromptForSalesOrderPrefixChk)
        Me.SlaesPrefixFrame.Location = New System.Drawing.Point(322, 136)
        Me.SlaesPrefixFrame.Size = New System.Drawing.Size(306, 100)
        Me.SlaesPrefixFrame.Name = "SlaesPrefixFrame"
        Me.SlaesPrefixFrame.Text = "Slaes Prefix"
        Me.SlaesPrefixFrame.TabIndex = 155
        Me.TabPage4.Controls.Add(Me.SlaesPrefixFrame)
        Me.MSAccessOpt.Location = New System.Drawing.Point(8, 18)
        Me.MSAccessOpt.Size = New System.Drawing.Size(290, 20)
        Me.MSAccessOpt.Name = "MSAccessOpt"
        Me.MSAccessOpt.TabIndex = 156
        Me.MSAccessOpt.Text = "MSAccess"
        Me.DataBaseTypeGroup.Controls.Add(Me.MSAccessOpt)
        Me.SQLOpt.Location = New System.Drawing.Point(8, 42)
        Me.SQLOpt.Size = New System.Drawing.Size(290, 20)
        Me.SQLOpt.Name = "SQLOpt"
        Me.SQLOpt.TabIndex = 157
        Me.SQLOpt.Text = "SQL"
        Me.DataBaseTypeGroup.Controls.Add(Me.SQLOpt)
        Me.DataBaseTypeGroup.Location = New System.Drawing.Point(322, 242)
        Me.DataBaseTypeGroup.Size = New System.Drawing.Size(306, 72)
        Me.DataBaseTypeGroup.Name = "DataBaseTypeGroup"
        Me.DataBaseTypeGroup.Text = "Data Base Type Group"
        Me.DataBaseTypeGroup.TabIndex = 158
        Me.TabPage4.Controls.Add(Me.DataBaseTypeGroup)
        Me.UseAuthentication.Location = New System.Drawing.Point(8, 18)
        Me.UseAuthentication.Size = New System.Drawing.Size(290, 20)
        Me.UseAuthentication.Name = "UseAuthentication"
        Me.UseAuthentication.TabIndex = 159
        Me.UseAuthentication.Text = "Use Authentication"
        Me.GroupBox5.Controls.Add(Me.UseAuthentication)
        Me.UserAuthentication.Location = New System.Drawing.Point(8, 42)
        Me.UserAuthentication.Size = New System.Drawing.Size(290, 20)
        Me.UserAuthentication.Name = "UserAuthentication"
        Me.UserAuthentication.TabIndex = 160
        Me.UserAuthentication.Text = "User Authentication"
        Me.GroupBox5.Controls.Add(Me.UserAuthentication)
        Me.SystemAuthentication.Location = New System.Drawing.Point(8, 66)
        Me.SystemAuthentication.Size = New System.Drawing.Size(290, 20)
        Me.SystemAuthentication.Name = "SystemAuthentication"
        Me.SystemAuthentication.TabIndex = 161
        Me.SystemAuthentication.Text = "System Authentication"
        Me.GroupBox5.Controls.Add(Me.SystemAuthentication)
        Me.AuthenticationNameLbl.Location = New System.Drawing.Point(8, 90)
        Me.AuthenticationNameLbl.Size = New System.Drawing.Size(280, 18)
        Me.AuthenticationNameLbl.Name = "AuthenticationNameLbl"
        Me.AuthenticationNameLbl.TabIndex = 162
        Me.AuthenticationNameLbl.Text = "Authentication Name"
        Me.GroupBox5.Controls.Add(Me.AuthenticationNameLbl)
        Me.AuthenticationNameTxt.Location = New System.Drawing.Point(8, 112)
        Me.AuthenticationNameTxt.Size = New System.Drawing.Size(280, 20)
        Me.AuthenticationNameTxt.Name = "AuthenticationNameTxt"
        Me.AuthenticationNameTxt.TabIndex = 163
        Me.GroupBox5.Controls.Add(Me.AuthenticationNameTxt)
        Me.AuthenticationPasswordLbl.Location = New System.Drawing.Point(8, 136)
        Me.AuthenticationPasswordLbl.Size = New System.Drawing.Size(280, 18)
        Me.AuthenticationPasswordLbl.Name = "AuthenticationPasswordLbl"
        Me.AuthenticationPasswordLbl.TabIndex = 164
        Me.AuthenticationPasswordLbl.Text = "Authentication Password"
        Me.GroupBox5.Controls.Add(Me.AuthenticationPasswordLbl)
        Me.AuthenticationPasswordTxt.Location = New System.Drawing.Point(8, 158)
        Me.AuthenticationPasswordTxt.Size = New System.Drawing.Size(280, 20)
        Me.AuthenticationPasswordTxt.Name = "AuthenticationPasswordTxt"
        Me.AuthenticationPasswordTxt.TabIndex = 165
        Me.GroupBox5.Controls.Add(Me.AuthenticationPasswordTxt)
        Me.GroupBox5.Location = New System.Drawing.Point(322, 320)
        Me.GroupBox5.Size = New System.Drawing.Size(306, 188)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Text = "E-mail Server Sign-In"
        Me.GroupBox5.TabIndex = 166
        Me.TabPage4.Controls.Add(Me.GroupBox5)
        Me.CartReqAccountNumModeOpt.Location = New System.Drawing.Point(8, 18)
        Me.CartReqAccountNumModeOpt.Size = New System.Drawing.Size(290, 20)
        Me.CartReqAccountNumModeOpt.Name = "CartReqAccountNumModeOpt"
        Me.CartReqAccountNumModeOpt.TabIndex = 167
        Me.CartReqAccountNumModeOpt.Text = "Cart Req Account Num Mode"
        Me.GroupBox3.Controls.Add(Me.CartReqAccountNumModeOpt)
        Me.CartReqCustomerOrderNumModeOpt.Location = New System.Drawing.Point(8, 42)
        Me.CartReqCustomerOrderNumModeOpt.Size = New System.Drawing.Size(290, 20)
        Me.CartReqCustomerOrderNumModeOpt.Name = "CartReqCustomerOrderNumModeOpt"
        Me.CartReqCustomerOrderNumModeOpt.TabIndex = 168
        Me.CartReqCustomerOrderNumModeOpt.Text = "Cart Req Customer Order Num Mode"
        Me.GroupBox3.Controls.Add(Me.CartReqCustomerOrderNumModeOpt)
        Me.GroupBox3.Location = New System.Drawing.Point(638, 6)
        Me.GroupBox3.Size = New System.Drawing.Size(306, 72)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Text = "Cart Requisition Number"
        Me.GroupBox3.TabIndex = 169
        Me.TabPage4.Controls.Add(Me.GroupBox3)
        Me.UnitCostTwoOpt.Location = New System.Drawing.Point(8, 18)
        Me.UnitCostTwoOpt.Size = New System.Drawing.Size(290, 20)
        Me.UnitCostTwoOpt.Name = "UnitCostTwoOpt"
        Me.UnitCostTwoOpt.TabIndex = 170
        Me.UnitCostTwoOpt.Text = "Unit Cost Two"
        Me.GroupBox11.Controls.Add(Me.UnitCostTwoOpt)
        Me.UnitCostThreeOpt.Location = New System.Drawing.Point(8, 42)
        Me.UnitCostThreeOpt.Size = New System.Drawing.Size(290, 20)
        Me.UnitCostThreeOpt.Name = "UnitCostThreeOpt"
        Me.UnitCostThreeOpt.TabIndex = 171
        Me.UnitCostThreeOpt.Text = "Unit Cost Three"
        Me.GroupBox11.Controls.Add(Me.UnitCostThreeOpt)
        Me.UnitCostFourOpt.Location = New System.Drawing.Point(8, 66)
        Me.UnitCostFourOpt.Size = New System.Drawing.Size(290, 20)
        Me.UnitCostFourOpt.Name = "UnitCostFourOpt"
        Me.UnitCostFourOpt.TabIndex = 172
        Me.UnitCostFourOpt.Text = "Unit Cost Four"
        Me.GroupBox11.Controls.Add(Me.UnitCostFourOpt)
        Me.GroupBox11.Location = New System.Drawing.Point(638, 84)
        Me.GroupBox11.Size = New System.Drawing.Size(306, 96)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Text = "Unit Cost Decimal Places"
        Me.GroupBox11.TabIndex = 173
        Me.TabPage4.Controls.Add(Me.GroupBox11)
        Me.TabPage4.AutoScroll = True
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Text = "Inventory"
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.EnglishOpt.Location = New System.Drawing.Point(8, 18)
        Me.EnglishOpt.Size = New System.Drawing.Size(290, 20)
        Me.EnglishOpt.Name = "EnglishOpt"
        Me.EnglishOpt.TabIndex = 174
        Me.EnglishOpt.Text = "English"
        Me.GroupBox16.Controls.Add(Me.EnglishOpt)
        Me.SpanishOpt.Location = New System.Drawing.Point(8, 42)
        Me.SpanishOpt.Size = New System.Drawing.Size(290, 20)
        Me.SpanishOpt.Name = "SpanishOpt"
        Me.SpanishOpt.TabIndex = 175
        Me.SpanishOpt.Text = "Spanish"
        Me.GroupBox16.Controls.Add(Me.SpanishOpt)
        Me.GroupBox16.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox16.Size = New System.Drawing.Size(306, 72)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Text = "Language"
        Me.GroupBox16.TabIndex = 176
        Me.TabPage5.Controls.Add(Me.GroupBox16)
        Me.Label22.Location = New System.Drawing.Point(8, 18)
        Me.Label22.Size = New System.Drawing.Size(280, 18)
        Me.Label22.Name = "Label22"
        Me.Label22.TabIndex = 177
        Me.Label22.Text = "Double-click this box to import data:"
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.Label32.Location = New System.Drawing.Point(8, 40)
        Me.Label32.Size = New System.Drawing.Size(280, 18)
        Me.Label32.Name = "Label32"
        Me.Label32.TabIndex = 178
        Me.Label32.Text = "suppliers, customers, orders, SQL tables"
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 84)
        Me.GroupBox2.Size = New System.Drawing.Size(306, 68)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Text = "Import Tools"
        Me.GroupBox2.TabIndex = 179
        Me.TabPage5.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 158)
        Me.GroupBox1.Size = New System.Drawing.Size(306, 40)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Text = ""
        Me.GroupBox1.TabIndex = 180
        Me.TabPage5.Controls.Add(Me.GroupBox1)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 204)
        Me.GroupBox6.Size = New System.Drawing.Size(306, 40)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Text = ""
        Me.GroupBox6.TabIndex = 181
        Me.TabPage5.Controls.Add(Me.GroupBox6)
        Me.GroupBox7.Location = New System.Drawing.Point(6, 250)
        Me.GroupBox7.Size = New System.Drawing.Size(306, 40)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Text = ""
        Me.GroupBox7.TabIndex = 182
        Me.TabPage5.Controls.Add(Me.GroupBox7)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 296)
        Me.GroupBox8.Size = New System.Drawing.Size(306, 40)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Text = ""
        Me.GroupBox8.TabIndex = 183
        Me.TabPage5.Controls.Add(Me.GroupBox8)
        Me.GroupBox9.Location = New System.Drawing.Point(6, 342)
        Me.GroupBox9.Size = New System.Drawing.Size(306, 40)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Text = ""
        Me.GroupBox9.TabIndex = 184
        Me.TabPage5.Controls.Add(Me.GroupBox9)
        Me.PurchaseAutoPoNumFrame.Location = New System.Drawing.Point(6, 388)
        Me.PurchaseAutoPoNumFrame.Size = New System.Drawing.Size(306, 40)
        Me.PurchaseAutoPoNumFrame.Name = "PurchaseAutoPoNumFrame"
        Me.PurchaseAutoPoNumFrame.Text = "Purchase Auto Po Num"
        Me.PurchaseAutoPoNumFrame.TabIndex = 185
        Me.TabPage5.Controls.Add(Me.PurchaseAutoPoNumFrame)
        Me.GroupBox12.Location = New System.Drawing.Point(6, 434)
        Me.GroupBox12.Size = New System.Drawing.Size(306, 40)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Text = ""
        Me.GroupBox12.TabIndex = 186
        Me.TabPage5.Controls.Add(Me.GroupBox12)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 480)
        Me.GroupBox4.Size = New System.Drawing.Size(306, 40)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Text = ""
        Me.GroupBox4.TabIndex = 187
        Me.TabPage5.Controls.Add(Me.GroupBox4)
        Me.GroupBox13.Location = New System.Drawing.Point(6, 526)
        Me.GroupBox13.Size = New System.Drawing.Size(306, 40)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Text = ""
        Me.GroupBox13.TabIndex = 188
        Me.TabPage5.Controls.Add(Me.GroupBox13)
        Me.TabPage5.AutoScroll = True
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Text = "Sales"
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.GroupBox10.Location = New System.Drawing.Point(731, 430)
        Me.GroupBox10.Size = New System.Drawing.Size(306, 40)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Text = ""
        Me.GroupBox10.TabIndex = 59
        Me.TabPage6.Controls.Add(Me.GroupBox10)
        Me.GroupBox14.Location = New System.Drawing.Point(731, 476)
        Me.GroupBox14.Size = New System.Drawing.Size(306, 40)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Text = ""
        Me.GroupBox14.TabIndex = 60
        Me.TabPage6.Controls.Add(Me.GroupBox14)
        Me.GroupBox15.Location = New System.Drawing.Point(731, 522)
        Me.GroupBox15.Size = New System.Drawing.Size(306, 40)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Text = ""
        Me.GroupBox15.TabIndex = 61
        Me.TabPage6.Controls.Add(Me.GroupBox15)
        Me.GroupBox17.Location = New System.Drawing.Point(731, 568)
        Me.GroupBox17.Size = New System.Drawing.Size(306, 40)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Text = ""
        Me.GroupBox17.TabIndex = 62
        Me.TabPage6.Controls.Add(Me.GroupBox17)
        Me.GroupBox18.Location = New System.Drawing.Point(731, 614)
        Me.GroupBox18.Size = New System.Drawing.Size(306, 40)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Text = ""
        Me.GroupBox18.TabIndex = 63
        Me.TabPage6.Controls.Add(Me.GroupBox18)
        Me.Label17.Location = New System.Drawing.Point(6, 304)
        Me.Label17.Size = New System.Drawing.Size(233, 18)
        Me.Label17.Name = "Label17"
        Me.Label17.TabIndex = 20
        Me.Label17.Text = "Pictures Folder"
        Me.TabPage6.Controls.Add(Me.Label17)
        Me.Label16.Location = New System.Drawing.Point(6, 278)
        Me.Label16.Size = New System.Drawing.Size(233, 18)
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 18
        Me.Label16.Text = "Database Folder"
        Me.TabPage6.Controls.Add(Me.Label16)
        Me.BitmapDirTxt.Location = New System.Drawing.Point(245, 302)
        Me.BitmapDirTxt.Size = New System.Drawing.Size(470, 20)
        Me.BitmapDirTxt.Name = "BitmapDirTxt"
        Me.BitmapDirTxt.TabIndex = 21
        Me.TabPage6.Controls.Add(Me.BitmapDirTxt)
        Me.DataBaseDirTxt.Location = New System.Drawing.Point(245, 276)
        Me.DataBaseDirTxt.Size = New System.Drawing.Size(470, 20)
        Me.DataBaseDirTxt.Name = "DataBaseDirTxt"
        Me.DataBaseDirTxt.TabIndex = 19
        Me.TabPage6.Controls.Add(Me.DataBaseDirTxt)
        Me.Label2.Location = New System.Drawing.Point(731, 32)
        Me.Label2.Size = New System.Drawing.Size(82, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "DWG Viewer"
        Me.TabPage6.Controls.Add(Me.Label2)
        Me.Label1.Location = New System.Drawing.Point(731, 58)
        Me.Label1.Size = New System.Drawing.Size(82, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "DSN Viewer"
        Me.TabPage6.Controls.Add(Me.Label1)
        Me.Label23.Location = New System.Drawing.Point(731, 84)
        Me.Label23.Size = New System.Drawing.Size(82, 18)
        Me.Label23.Name = "Label23"
        Me.Label23.TabIndex = 39
        Me.Label23.Text = "DOC Viewer"
        Me.TabPage6.Controls.Add(Me.Label23)
        Me.Label24.Location = New System.Drawing.Point(731, 110)
        Me.Label24.Size = New System.Drawing.Size(82, 18)
        Me.Label24.Name = "Label24"
        Me.Label24.TabIndex = 41
        Me.Label24.Text = "MAX Viewer"
        Me.TabPage6.Controls.Add(Me.Label24)
        Me.Label25.Location = New System.Drawing.Point(731, 136)
        Me.Label25.Size = New System.Drawing.Size(82, 18)
        Me.Label25.Name = "Label25"
        Me.Label25.TabIndex = 43
        Me.Label25.Text = "JPG Viewer"
        Me.TabPage6.Controls.Add(Me.Label25)
        Me.Label26.Location = New System.Drawing.Point(731, 162)
        Me.Label26.Size = New System.Drawing.Size(82, 18)
        Me.Label26.Name = "Label26"
        Me.Label26.TabIndex = 45
        Me.Label26.Text = "BMP Viewer"
        Me.TabPage6.Controls.Add(Me.Label26)
        Me.Label27.Location = New System.Drawing.Point(731, 6)
        Me.Label27.Size = New System.Drawing.Size(280, 18)
        Me.Label27.Name = "Label27"
        Me.Label27.TabIndex = 34
        Me.Label27.Text = "Viewer Programs by File Type"
        Me.TabPage6.Controls.Add(Me.Label27)
        Me.DWGFileViewerTxt.Location = New System.Drawing.Point(819, 30)
        Me.DWGFileViewerTxt.Size = New System.Drawing.Size(280, 20)
        Me.DWGFileViewerTxt.Name = "DWGFileViewerTxt"
        Me.DWGFileViewerTxt.TabIndex = 36
        Me.TabPage6.Controls.Add(Me.DWGFileViewerTxt)
        Me.DSNFileViewerTxt.Location = New System.Drawing.Point(819, 56)
        Me.DSNFileViewerTxt.Size = New System.Drawing.Size(280, 20)
        Me.DSNFileViewerTxt.Name = "DSNFileViewerTxt"
        Me.DSNFileViewerTxt.TabIndex = 38
        Me.TabPage6.Controls.Add(Me.DSNFileViewerTxt)
        Me.DocFileViewerTxt.Location = New System.Drawing.Point(819, 82)
        Me.DocFileViewerTxt.Size = New System.Drawing.Size(280, 20)
        Me.DocFileViewerTxt.Name = "DocFileViewerTxt"
        Me.DocFileViewerTxt.TabIndex = 40
        Me.TabPage6.Controls.Add(Me.DocFileViewerTxt)
        Me.MAXFileViewerTxt.Location = New System.Drawing.Point(819, 108)
        Me.MAXFileViewerTxt.Size = New System.Drawing.Size(280, 20)
        Me.MAXFileViewerTxt.Name = "MAXFileViewerTxt"
        Me.MAXFileViewerTxt.TabIndex = 42
        Me.TabPage6.Controls.Add(Me.MAXFileViewerTxt)
        Me.JPGFileViewerTxt.Location = New System.Drawing.Point(819, 134)
        Me.JPGFileViewerTxt.Size = New System.Drawing.Size(280, 20)
        Me.JPGFileViewerTxt.Name = "JPGFileViewerTxt"
        Me.JPGFileViewerTxt.TabIndex = 44
        Me.TabPage6.Controls.Add(Me.JPGFileViewerTxt)
        Me.BMPFileViewerTxt.Location = New System.Drawing.Point(819, 160)
        Me.BMPFileViewerTxt.Size = New System.Drawing.Size(280, 20)
        Me.BMPFileViewerTxt.Name = "BMPFileViewerTxt"
        Me.BMPFileViewerTxt.TabIndex = 46
        Me.TabPage6.Controls.Add(Me.BMPFileViewerTxt)
        Me.Label28.Location = New System.Drawing.Point(731, 212)
        Me.Label28.Size = New System.Drawing.Size(82, 18)
        Me.Label28.Name = "Label28"
        Me.Label28.TabIndex = 48
        Me.Label28.Text = "XLS Viewer"
        Me.TabPage6.Controls.Add(Me.Label28)
        Me.Label29.Location = New System.Drawing.Point(731, 238)
        Me.Label29.Size = New System.Drawing.Size(82, 18)
        Me.Label29.Name = "Label29"
        Me.Label29.TabIndex = 50
        Me.Label29.Text = "PDF Viewer"
        Me.TabPage6.Controls.Add(Me.Label29)
        Me.Label30.Location = New System.Drawing.Point(731, 264)
        Me.Label30.Size = New System.Drawing.Size(82, 18)
        Me.Label30.Name = "Label30"
        Me.Label30.TabIndex = 52
        Me.Label30.Text = "DXF Viewer"
        Me.TabPage6.Controls.Add(Me.Label30)
        Me.Label31.Location = New System.Drawing.Point(731, 186)
        Me.Label31.Size = New System.Drawing.Size(280, 18)
        Me.Label31.Name = "Label31"
        Me.Label31.TabIndex = 47
        Me.Label31.Text = "XLS, PDF, DXF Viewers; Edit saves all"
        Me.TabPage6.Controls.Add(Me.Label31)
        Me.XLSFileViewerTxt.Location = New System.Drawing.Point(819, 210)
        Me.XLSFileViewerTxt.Size = New System.Drawing.Size(280, 20)
        Me.XLSFileViewerTxt.Name = "XLSFileViewerTxt"
        Me.XLSFileViewerTxt.TabIndex = 49
        Me.TabPage6.Controls.Add(Me.XLSFileViewerTxt)
        Me.PDFFileViewerTxt.Location = New System.Drawing.Point(819, 236)
        Me.PDFFileViewerTxt.Size = New System.Drawing.Size(280, 20)
        Me.PDFFileViewerTxt.Name = "PDFFileViewerTxt"
        Me.PDFFileViewerTxt.TabIndex = 51
        Me.TabPage6.Controls.Add(Me.PDFFileViewerTxt)
        Me.DXFFileViewerTxt.Location = New System.Drawing.Point(819, 262)
        Me.DXFFileViewerTxt.Size = New System.Drawing.Size(280, 20)
        Me.DXFFileViewerTxt.Name = "DXFFileViewerTxt"
        Me.DXFFileViewerTxt.TabIndex = 53
        Me.TabPage6.Controls.Add(Me.DXFFileViewerTxt)
        Me.EditDocViewers.Location = New System.Drawing.Point(731, 288)
        Me.EditDocViewers.Size = New System.Drawing.Size(160, 24)
        Me.EditDocViewers.Name = "EditDocViewers"
        Me.EditDocViewers.TabIndex = 54
        Me.EditDocViewers.Text = "Edit"
        Me.TabPage6.Controls.Add(Me.EditDocViewers)
        Me.TestAndSaveCmd.Location = New System.Drawing.Point(6, 206)
        Me.TestAndSaveCmd.Size = New System.Drawing.Size(160, 24)
        Me.TestAndSaveCmd.Name = "TestAndSaveCmd"
        Me.TestAndSaveCmd.TabIndex = 13
        Me.TestAndSaveCmd.Text = "Test And Save"
        Me.TabPage6.Controls.Add(Me.TestAndSaveCmd)
        Me.ConnStr5.Location = New System.Drawing.Point(226, 134)
        Me.ConnStr5.Size = New System.Drawing.Size(470, 20)
        Me.ConnStr5.Name = "ConnStr5"
        Me.ConnStr5.TabIndex = 10
        Me.TabPage6.Controls.Add(Me.ConnStr5)
        Me.ConnStr4.Location = New System.Drawing.Point(226, 108)
        Me.ConnStr4.Size = New System.Drawing.Size(470, 20)
        Me.ConnStr4.Name = "ConnStr4"
        Me.ConnStr4.TabIndex = 8
        Me.TabPage6.Controls.Add(Me.ConnStr4)
        Me.ConnStr3.Location = New System.Drawing.Point(226, 82)
        Me.ConnStr3.Size = New System.Drawing.Size(470, 20)
        Me.ConnStr3.Name = "ConnStr3"
        Me.ConnStr3.TabIndex = 6
        Me.TabPage6.Controls.Add(Me.ConnStr3)
        Me.ConnStr2.Location = New System.Drawing.Point(226, 56)
        Me.ConnStr2.Size = New System.Drawing.Size(470, 20)
        Me.ConnStr2.Name = "ConnStr2"
        Me.ConnStr2.TabIndex = 4
        Me.TabPage6.Controls.Add(Me.ConnStr2)
        Me.ConnStr1.Location = New System.Drawing.Point(226, 30)
        Me.ConnStr1.Size = New System.Drawing.Size(470, 20)
        Me.ConnStr1.Name = "ConnStr1"
        Me.ConnStr1.TabIndex = 2
        Me.TabPage6.Controls.Add(Me.ConnStr1)
        Me.CheckForTablesAndFieldsCmd.Location = New System.Drawing.Point(6, 236)
        Me.CheckForTablesAndFieldsCmd.Size = New System.Drawing.Size(200, 24)
        Me.CheckForTablesAndFieldsCmd.Name = "CheckForTablesAndFieldsCmd"
        Me.CheckForTablesAndFieldsCmd.TabIndex = 16
        Me.CheckForTablesAndFieldsCmd.Text = "Check For Tables And Fields"
        Me.TabPage6.Controls.Add(Me.CheckForTablesAndFieldsCmd)
        Me.RestoreDefaulsConnectionStringsCmd.Location = New System.Drawing.Point(172, 206)
        Me.RestoreDefaulsConnectionStringsCmd.Size = New System.Drawing.Size(220, 24)
        Me.RestoreDefaulsConnectionStringsCmd.Name = "RestoreDefaulsConnectionStringsCmd"
        Me.RestoreDefaulsConnectionStringsCmd.TabIndex = 14
        Me.RestoreDefaulsConnectionStringsCmd.Text = "Restore Defauls Connection Strings"
        Me.TabPage6.Controls.Add(Me.RestoreDefaulsConnectionStringsCmd)
        Me.ConnStrLbl5.Location = New System.Drawing.Point(6, 136)
        Me.ConnStrLbl5.Size = New System.Drawing.Size(214, 18)
        Me.ConnStrLbl5.Name = "ConnStrLbl5"
        Me.ConnStrLbl5.TabIndex = 9
        Me.ConnStrLbl5.Text = "Connection String 5: Pending Orders"
        Me.TabPage6.Controls.Add(Me.ConnStrLbl5)
        Me.ConnStrLbl4.Location = New System.Drawing.Point(6, 110)
        Me.ConnStrLbl4.Size = New System.Drawing.Size(214, 18)
        Me.ConnStrLbl4.Name = "ConnStrLbl4"
        Me.ConnStrLbl4.TabIndex = 7
        Me.ConnStrLbl4.Text = "Connection String 4: Drawings"
        Me.TabPage6.Controls.Add(Me.ConnStrLbl4)
        Me.ConnStrLbl3.Location = New System.Drawing.Point(6, 84)
        Me.ConnStrLbl3.Size = New System.Drawing.Size(214, 18)
        Me.ConnStrLbl3.Name = "ConnStrLbl3"
        Me.ConnStrLbl3.TabIndex = 5
        Me.ConnStrLbl3.Text = "Connection String 3: Assembly"
        Me.TabPage6.Controls.Add(Me.ConnStrLbl3)
        Me.ConnStrLbl2.Location = New System.Drawing.Point(6, 58)
        Me.ConnStrLbl2.Size = New System.Drawing.Size(214, 18)
        Me.ConnStrLbl2.Name = "ConnStrLbl2"
        Me.ConnStrLbl2.TabIndex = 3
        Me.ConnStrLbl2.Text = "Connection String 2: Requisitions"
        Me.TabPage6.Controls.Add(Me.ConnStrLbl2)
        Me.ConnStrLbl1.Location = New System.Drawing.Point(6, 32)
        Me.ConnStrLbl1.Size = New System.Drawing.Size(214, 18)
        Me.ConnStrLbl1.Name = "ConnStrLbl1"
        Me.ConnStrLbl1.TabIndex = 1
        Me.ConnStrLbl1.Text = "Connection String 1: Wholesale"
        Me.TabPage6.Controls.Add(Me.ConnStrLbl1)
        Me.ProgressBar1.Location = New System.Drawing.Point(226, 161)
        Me.ProgressBar1.Size = New System.Drawing.Size(470, 16)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.TabIndex = 12
        Me.TabPage6.Controls.Add(Me.ProgressBar1)
        Me.EditSystemFoldersCmd.Location = New System.Drawing.Point(6, 380)
        Me.EditSystemFoldersCmd.Size = New System.Drawing.Size(160, 24)
        Me.EditSystemFoldersCmd.Name = "EditSystemFoldersCmd"
        Me.EditSystemFoldersCmd.TabIndex = 28
        Me.EditSystemFoldersCmd.Text = "Edit"
        Me.TabPage6.Controls.Add(Me.EditSystemFoldersCmd)
        Me.Label5.Location = New System.Drawing.Point(6, 330)
        Me.Label5.Size = New System.Drawing.Size(233, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "Closed W.O. and Barcode Image Folders"
        Me.TabPage6.Controls.Add(Me.Label5)
        Me.ClosedWorkOrdersDirTxt.Location = New System.Drawing.Point(245, 328)
        Me.ClosedWorkOrdersDirTxt.Size = New System.Drawing.Size(232, 20)
        Me.ClosedWorkOrdersDirTxt.Name = "ClosedWorkOrdersDirTxt"
        Me.ClosedWorkOrdersDirTxt.TabIndex = 23
        Me.TabPage6.Controls.Add(Me.ClosedWorkOrdersDirTxt)
        Me.BarcodeLabelDirTxt.Location = New System.Drawing.Point(483, 328)
        Me.BarcodeLabelDirTxt.Size = New System.Drawing.Size(232, 20)
        Me.BarcodeLabelDirTxt.Name = "BarcodeLabelDirTxt"
        Me.BarcodeLabelDirTxt.TabIndex = 24
        Me.TabPage6.Controls.Add(Me.BarcodeLabelDirTxt)
        Me.ReportsDirTxt.Location = New System.Drawing.Point(245, 354)
        Me.ReportsDirTxt.Size = New System.Drawing.Size(232, 20)
        Me.ReportsDirTxt.Name = "ReportsDirTxt"
        Me.ReportsDirTxt.TabIndex = 26
        Me.TabPage6.Controls.Add(Me.ReportsDirTxt)
        Me.LabelsDirTxt.Location = New System.Drawing.Point(483, 354)
        Me.LabelsDirTxt.Size = New System.Drawing.Size(232, 20)
        Me.LabelsDirTxt.Name = "LabelsDirTxt"
        Me.LabelsDirTxt.TabIndex = 27
        Me.TabPage6.Controls.Add(Me.LabelsDirTxt)
        Me.Label3.Location = New System.Drawing.Point(6, 356)
        Me.Label3.Size = New System.Drawing.Size(233, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "Report and Label Folders"
        Me.TabPage6.Controls.Add(Me.Label3)
        Me.SaveSystemSetupCmd.Location = New System.Drawing.Point(172, 380)
        Me.SaveSystemSetupCmd.Size = New System.Drawing.Size(160, 24)
        Me.SaveSystemSetupCmd.Name = "SaveSystemSetupCmd"
        Me.SaveSystemSetupCmd.TabIndex = 29
        Me.SaveSystemSetupCmd.Text = "Save System Setup"
        Me.TabPage6.Controls.Add(Me.SaveSystemSetupCmd)
        Me.EnableMMAChk.Location = New System.Drawing.Point(6, 420)
        Me.EnableMMAChk.Size = New System.Drawing.Size(120, 20)
        Me.EnableMMAChk.Name = "EnableMMAChk"
        Me.EnableMMAChk.TabIndex = 30
        Me.EnableMMAChk.Text = "Enable MMA"
        Me.TabPage6.Controls.Add(Me.EnableMMAChk)
        Me.ScanWebChk.Location = New System.Drawing.Point(132, 420)
        Me.ScanWebChk.Size = New System.Drawing.Size(120, 20)
        Me.ScanWebChk.Name = "ScanWebChk"
        Me.ScanWebChk.TabIndex = 31
        Me.ScanWebChk.Text = "Scan Web"
        Me.TabPage6.Controls.Add(Me.ScanWebChk)
        Me.DbOwnerConnectionStringsCmd.Location = New System.Drawing.Point(398, 206)
        Me.DbOwnerConnectionStringsCmd.Size = New System.Drawing.Size(200, 24)
        Me.DbOwnerConnectionStringsCmd.Name = "DbOwnerConnectionStringsCmd"
        Me.DbOwnerConnectionStringsCmd.TabIndex = 15
        Me.DbOwnerConnectionStringsCmd.Text = "Db Owner Connection Strings"
        Me.TabPage6.Controls.Add(Me.DbOwnerConnectionStringsCmd)
        Me.DatabaseTypeLbl.Location = New System.Drawing.Point(6, 6)
        Me.DatabaseTypeLbl.Size = New System.Drawing.Size(280, 18)
        Me.DatabaseTypeLbl.Name = "DatabaseTypeLbl"
        Me.DatabaseTypeLbl.TabIndex = 0
        Me.DatabaseTypeLbl.Text = "Database Type"
        Me.TabPage6.Controls.Add(Me.DatabaseTypeLbl)
        Me.ProgressBar2.Location = New System.Drawing.Point(226, 182)
        Me.ProgressBar2.Size = New System.Drawing.Size(470, 16)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.TabIndex = 64
        Me.TabPage6.Controls.Add(Me.ProgressBar2)
        Me.DisplaySchemaCmd.Location = New System.Drawing.Point(212, 236)
        Me.DisplaySchemaCmd.Size = New System.Drawing.Size(160, 24)
        Me.DisplaySchemaCmd.Name = "DisplaySchemaCmd"
        Me.DisplaySchemaCmd.TabIndex = 17
        Me.DisplaySchemaCmd.Text = "Display Schema"
        Me.TabPage6.Controls.Add(Me.DisplaySchemaCmd)
        Me.CheckingWhatLbl.Location = New System.Drawing.Point(6, 160)
        Me.CheckingWhatLbl.Size = New System.Drawing.Size(214, 18)
        Me.CheckingWhatLbl.Name = "CheckingWhatLbl"
        Me.CheckingWhatLbl.TabIndex = 11
        Me.CheckingWhatLbl.Text = "Checking What"
        Me.TabPage6.Controls.Add(Me.CheckingWhatLbl)
        Me.ItemMasterChk.Location = New System.Drawing.Point(258, 420)
        Me.ItemMasterChk.Size = New System.Drawing.Size(120, 20)
        Me.ItemMasterChk.Name = "ItemMasterChk"
        Me.ItemMasterChk.TabIndex = 32
        Me.ItemMasterChk.Text = "Item Master"
        Me.TabPage6.Controls.Add(Me.ItemMasterChk)
        Me.CloseWorkorderWithoutTransferChk.Location = New System.Drawing.Point(384, 420)
        Me.CloseWorkorderWithoutTransferChk.Size = New System.Drawing.Size(240, 20)
        Me.CloseWorkorderWithoutTransferChk.Name = "CloseWorkorderWithoutTransferChk"
        Me.CloseWorkorderWithoutTransferChk.TabIndex = 33
        Me.CloseWorkorderWithoutTransferChk.Text = "Close Workorder Without Transfer"
        Me.TabPage6.Controls.Add(Me.CloseWorkorderWithoutTransferChk)
        Me.Label21.Location = New System.Drawing.Point(731, 330)
        Me.Label21.Size = New System.Drawing.Size(100, 18)
        Me.Label21.Name = "Label21"
        Me.Label21.TabIndex = 55
        Me.Label21.Text = "E-mail Subject"
        Me.TabPage6.Controls.Add(Me.Label21)
        Me.Label20.Location = New System.Drawing.Point(731, 357)
        Me.Label20.Size = New System.Drawing.Size(100, 18)
        Me.Label20.Name = "Label20"
        Me.Label20.TabIndex = 57
        Me.Label20.Text = "E-mail Message"
        Me.TabPage6.Controls.Add(Me.Label20)
        Me.EmailSubjectTxt.Location = New System.Drawing.Point(837, 328)
        Me.EmailSubjectTxt.Size = New System.Drawing.Size(280, 20)
        Me.EmailSubjectTxt.Name = "EmailSubjectTxt"
        Me.EmailSubjectTxt.TabIndex = 56
        Me.TabPage6.Controls.Add(Me.EmailSubjectTxt)
        Me.EmailBodyTxt.Location = New System.Drawing.Point(837, 354)
        Me.EmailBodyTxt.Size = New System.Drawing.Size(280, 60)
        Me.EmailBodyTxt.Name = "EmailBodyTxt"
        Me.EmailBodyTxt.TabIndex = 58
        Me.EmailBodyTxt.Multiline = True
        Me.EmailBodyTxt.Size = New System.Drawing.Size(280, 60)
        Me.TabPage6.Controls.Add(Me.EmailBodyTxt)
        Me.TabPage6.AutoScroll = True
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Text = "Purchase"
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.Label19.Location = New System.Drawing.Point(6, 216)
        Me.Label19.Size = New System.Drawing.Size(103, 18)
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 16
        Me.Label19.Text = "E-mail Server"
        Me.Custom1.Controls.Add(Me.Label19)
        Me.EmailServerTxt.Location = New System.Drawing.Point(115, 214)
        Me.EmailServerTxt.Size = New System.Drawing.Size(280, 20)
        Me.EmailServerTxt.Name = "EmailServerTxt"
        Me.EmailServerTxt.TabIndex = 17
        Me.Custom1.Controls.Add(Me.EmailServerTxt)
        Me.EditCompanyInfoCmd.Location = New System.Drawing.Point(6, 240)
        Me.EditCompanyInfoCmd.Size = New System.Drawing.Size(160, 24)
        Me.EditCompanyInfoCmd.Name = "EditCompanyInfoCmd"
        Me.EditCompanyInfoCmd.TabIndex = 18
        Me.EditCompanyInfoCmd.Text = "Edit"
        Me.Custom1.Controls.Add(Me.EditCompanyInfoCmd)
        Me.PictureBox1.Location = New System.Drawing.Point(172, 240)
        Me.PictureBox1.Size = New System.Drawing.Size(100, 60)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabIndex = 19
        Me.Custom1.Controls.Add(Me.PictureBox1)
        Me.LogoTxt.Location = New System.Drawing.Point(115, 188)
        Me.LogoTxt.Size = New System.Drawing.Size(280, 20)
        Me.LogoTxt.Name = "LogoTxt"
        Me.LogoTxt.TabIndex = 15
        Me.Custom1.Controls.Add(Me.LogoTxt)
        Me.FaxTxt.Location = New System.Drawing.Point(115, 162)
        Me.FaxTxt.Size = New System.Drawing.Size(280, 20)
        Me.FaxTxt.Name = "FaxTxt"
        Me.FaxTxt.TabIndex = 13
        Me.Custom1.Controls.Add(Me.FaxTxt)
        Me.PhoneTxt.Location = New System.Drawing.Point(115, 136)
        Me.PhoneTxt.Size = New System.Drawing.Size(280, 20)
        Me.PhoneTxt.Name = "PhoneTxt"
        Me.PhoneTxt.TabIndex = 11
        Me.Custom1.Controls.Add(Me.PhoneTxt)
        Me.ZipTxt.Location = New System.Drawing.Point(115, 110)
        Me.ZipTxt.Size = New System.Drawing.Size(280, 20)
        Me.ZipTxt.Name = "ZipTxt"
        Me.ZipTxt.TabIndex = 9
        Me.Custom1.Controls.Add(Me.ZipTxt)
        Me.StateTxt.Location = New System.Drawing.Point(115, 84)
        Me.StateTxt.Size = New System.Drawing.Size(280, 20)
        Me.StateTxt.Name = "StateTxt"
        Me.StateTxt.TabIndex = 7
        Me.Custom1.Controls.Add(Me.StateTxt)
        Me.CityTxt.Location = New System.Drawing.Point(115, 58)
        Me.CityTxt.Size = New System.Drawing.Size(280, 20)
        Me.CityTxt.Name = "CityTxt"
        Me.CityTxt.TabIndex = 5
        Me.Custom1.Controls.Add(Me.CityTxt)
        Me.StreetAddressTxt.Location = New System.Drawing.Point(115, 32)
        Me.StreetAddressTxt.Size = New System.Drawing.Size(280, 20)
        Me.StreetAddressTxt.Name = "StreetAddressTxt"
        Me.StreetAddressTxt.TabIndex = 3
        Me.Custom1.Controls.Add(Me.StreetAddressTxt)
        Me.CompanyNameTxt.Location = New System.Drawing.Point(115, 6)
        Me.CompanyNameTxt.Size = New System.Drawing.Size(280, 20)
        Me.CompanyNameTxt.Name = "CompanyNameTxt"
        Me.CompanyNameTxt.TabIndex = 1
        Me.Custom1.Controls.Add(Me.CompanyNameTxt)
        Me.Label12.Location = New System.Drawing.Point(6, 8)
        Me.Label12.Size = New System.Drawing.Size(103, 18)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Company Name"
        Me.Custom1.Controls.Add(Me.Label12)
        Me.Label11.Location = New System.Drawing.Point(6, 34)
        Me.Label11.Size = New System.Drawing.Size(103, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Street Address"
        Me.Custom1.Controls.Add(Me.Label11)
        Me.Label10.Location = New System.Drawing.Point(6, 60)
        Me.Label10.Size = New System.Drawing.Size(103, 18)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "City"
        Me.Custom1.Controls.Add(Me.Label10)
        Me.Label9.Location = New System.Drawing.Point(6, 86)
        Me.Label9.Size = New System.Drawing.Size(103, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "State"
        Me.Custom1.Controls.Add(Me.Label9)
        Me.Label8.Location = New System.Drawing.Point(6, 112)
        Me.Label8.Size = New System.Drawing.Size(103, 18)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Zip"
        Me.Custom1.Controls.Add(Me.Label8)
        Me.Label7.Location = New System.Drawing.Point(6, 138)
        Me.Label7.Size = New System.Drawing.Size(103, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Phone"
        Me.Custom1.Controls.Add(Me.Label7)
        Me.Label6.Location = New System.Drawing.Point(6, 164)
        Me.Label6.Size = New System.Drawing.Size(103, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Fax"
        Me.Custom1.Controls.Add(Me.Label6)
        Me.Label4.Location = New System.Drawing.Point(6, 190)
        Me.Label4.Size = New System.Drawing.Size(103, 18)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Logo File"
        Me.Custom1.Controls.Add(Me.Label4)
        Me.PrintCommentsChk.Location = New System.Drawing.Point(814, 6)
        Me.PrintCommentsChk.Size = New System.Drawing.Size(290, 20)
        Me.PrintCommentsChk.Name = "PrintCommentsChk"
        Me.PrintCommentsChk.TabIndex = 83
        Me.PrintCommentsChk.Text = "Print Comments"
        Me.Custom1.Controls.Add(Me.PrintCommentsChk)
        Me.WorkOrderTravelerChk.Location = New System.Drawing.Point(814, 32)
        Me.WorkOrderTravelerChk.Size = New System.Drawing.Size(290, 20)
        Me.WorkOrderTravelerChk.Name = "WorkOrderTravelerChk"
        Me.WorkOrderTravelerChk.TabIndex = 84
        Me.WorkOrderTravelerChk.Text = "Work Order Traveler"
        Me.Custom1.Controls.Add(Me.WorkOrderTravelerChk)
        Me.BuildOrderIncludeNonInventoryChk.Location = New System.Drawing.Point(814, 58)
        Me.BuildOrderIncludeNonInventoryChk.Size = New System.Drawing.Size(290, 20)
        Me.BuildOrderIncludeNonInventoryChk.Name = "BuildOrderIncludeNonInventoryChk"
        Me.BuildOrderIncludeNonInventoryChk.TabIndex = 85
        Me.BuildOrderIncludeNonInventoryChk.Text = "Build Order Include Non Inventory"
        Me.Custom1.Controls.Add(Me.BuildOrderIncludeNonInventoryChk)
        Me.AddSublevelOffsetdaysChk.Location = New System.Drawing.Point(814, 84)
        Me.AddSublevelOffsetdaysChk.Size = New System.Drawing.Size(290, 20)
        Me.AddSublevelOffsetdaysChk.Name = "AddSublevelOffsetdaysChk"
        Me.AddSublevelOffsetdaysChk.TabIndex = 86
        Me.AddSublevelOffsetdaysChk.Text = "Add Sublevel Offsetdays"
        Me.Custom1.Controls.Add(Me.AddSublevelOffsetdaysChk)
        Me.CheckInvQtyChk.Location = New System.Drawing.Point(814, 110)
        Me.CheckInvQtyChk.Size = New System.Drawing.Size(290, 20)
        Me.CheckInvQtyChk.Name = "CheckInvQtyChk"
        Me.CheckInvQtyChk.TabIndex = 87
        Me.CheckInvQtyChk.Text = "Check Inv Qty"
        Me.Custom1.Controls.Add(Me.CheckInvQtyChk)
        Me.WorkOrderPromptForCostCodeChk.Location = New System.Drawing.Point(6, 366)
        Me.WorkOrderPromptForCostCodeChk.Size = New System.Drawing.Size(290, 20)
        Me.WorkOrderPromptForCostCodeChk.Name = "WorkOrderPromptForCostCodeChk"
        Me.WorkOrderPromptForCostCodeChk.TabIndex = 22
        Me.WorkOrderPromptForCostCodeChk.Text = "Work Order Prompt For Cost Code"
        Me.Custom1.Controls.Add(Me.WorkOrderPromptForCostCodeChk)
        Me.Label33.Location = New System.Drawing.Point(411, 9)
        Me.Label33.Size = New System.Drawing.Size(221, 18)
        Me.Label33.Name = "Label33"
        Me.Label33.TabIndex = 29
        Me.Label33.Text = "Custom Field Titles and Percent Prices"
        Me.Custom1.Controls.Add(Me.Label33)
        Me.EditCustomFields.Location = New System.Drawing.Point(638, 6)
        Me.EditCustomFields.Size = New System.Drawing.Size(160, 24)
        Me.EditCustomFields.Name = "EditCustomFields"
        Me.EditCustomFields.TabIndex = 30
        Me.EditCustomFields.Text = "Edit"
        Me.Custom1.Controls.Add(Me.EditCustomFields)
        Me.Label34.Location = New System.Drawing.Point(411, 38)
        Me.Label34.Size = New System.Drawing.Size(146, 18)
        Me.Label34.Name = "Label34"
        Me.Label34.TabIndex = 31
        Me.Label34.Text = "Price 1 and Price 2 Titles"
        Me.Custom1.Controls.Add(Me.Label34)
        Me.PriceField1Txt.Location = New System.Drawing.Point(563, 36)
        Me.PriceField1Txt.Size = New System.Drawing.Size(100, 20)
        Me.PriceField1Txt.Name = "PriceField1Txt"
        Me.PriceField1Txt.TabIndex = 32
        Me.Custom1.Controls.Add(Me.PriceField1Txt)
        Me.PriceField2Txt.Location = New System.Drawing.Point(669, 36)
        Me.PriceField2Txt.Size = New System.Drawing.Size(100, 20)
        Me.PriceField2Txt.Name = "PriceField2Txt"
        Me.PriceField2Txt.TabIndex = 33
        Me.Custom1.Controls.Add(Me.PriceField2Txt)
        Me.Label35.Location = New System.Drawing.Point(411, 64)
        Me.Label35.Size = New System.Drawing.Size(146, 18)
        Me.Label35.Name = "Label35"
        Me.Label35.TabIndex = 34
        Me.Label35.Text = "Price 3 Title"
        Me.Custom1.Controls.Add(Me.Label35)
        Me.PriceField3Txt.Location = New System.Drawing.Point(563, 62)
        Me.PriceField3Txt.Size = New System.Drawing.Size(100, 20)
        Me.PriceField3Txt.Name = "PriceField3Txt"
        Me.PriceField3Txt.TabIndex = 35
        Me.Custom1.Controls.Add(Me.PriceField3Txt)
        Me.Label36.Location = New System.Drawing.Point(6, 456)
        Me.Label36.Size = New System.Drawing.Size(85, 18)
        Me.Label36.Name = "Label36"
        Me.Label36.TabIndex = 25
        Me.Label36.Text = "Upgrade Info"
        Me.Custom1.Controls.Add(Me.Label36)
        Me.UpgradeInfoTxt.Location = New System.Drawing.Point(97, 454)
        Me.UpgradeInfoTxt.Size = New System.Drawing.Size(280, 20)
        Me.UpgradeInfoTxt.Name = "UpgradeInfoTxt"
        Me.UpgradeInfoTxt.TabIndex = 26
        Me.Custom1.Controls.Add(Me.UpgradeInfoTxt)
        Me.Label37.Location = New System.Drawing.Point(411, 142)
        Me.Label37.Size = New System.Drawing.Size(146, 18)
        Me.Label37.Name = "Label37"
        Me.Label37.TabIndex = 40
        Me.Label37.Text = "Price 6 Title"
        Me.Custom1.Controls.Add(Me.Label37)
        Me.PromptForTransferAllChk.Location = New System.Drawing.Point(814, 136)
        Me.PromptForTransferAllChk.Size = New System.Drawing.Size(290, 20)
        Me.PromptForTransferAllChk.Name = "PromptForTransferAllChk"
        Me.PromptForTransferAllChk.TabIndex = 88
        Me.PromptForTransferAllChk.Text = "Prompt For Transfer All"
        Me.Custom1.Controls.Add(Me.PromptForTransferAllChk)
        Me.SalesOrderAutoItemNumChk.Location = New System.Drawing.Point(814, 162)
        Me.SalesOrderAutoItemNumChk.Size = New System.Drawing.Size(290, 20)
        Me.SalesOrderAutoItemNumChk.Name = "SalesOrderAutoItemNumChk"
        Me.SalesOrderAutoItemNumChk.TabIndex = 89
        Me.SalesOrderAutoItemNumChk.Text = "Sales Order Auto Item Num"
        Me.Custom1.Controls.Add(Me.SalesOrderAutoItemNumChk)
        Me.SalesOrderDecreaseInvQtyChk.Location = New System.Drawing.Point(814, 188)
        Me.SalesOrderDecreaseInvQtyChk.Size = New System.Drawing.Size(290, 20)
        Me.SalesOrderDecreaseInvQtyChk.Name = "SalesOrderDecreaseInvQtyChk"
        Me.SalesOrderDecreaseInvQtyChk.TabIndex = 90
        Me.SalesOrderDecreaseInvQtyChk.Text = "Sales Order Decrease Inv Qty"
        Me.Custom1.Controls.Add(Me.SalesOrderDecreaseInvQtyChk)
        Me.PriceField6Txt.Location = New System.Drawing.Point(563, 140)
        Me.PriceField6Txt.Size = New System.Drawing.Size(100, 20)
        Me.PriceField6Txt.Name = "PriceField6Txt"
        Me.PriceField6Txt.TabIndex = 41
        Me.Custom1.Controls.Add(Me.PriceField6Txt)
        Me.Label13.Location = New System.Drawing.Point(411, 116)
        Me.Label13.Size = New System.Drawing.Size(146, 18)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 38
        Me.Label13.Text = "Price 5 Title"
        Me.Custom1.Controls.Add(Me.Label13)
        Me.PriceField5Txt.Location = New System.Drawing.Point(563, 114)
        Me.PriceField5Txt.Size = New System.Drawing.Size(100, 20)
        Me.PriceField5Txt.Name = "PriceField5Txt"
        Me.PriceField5Txt.TabIndex = 39
        Me.Custom1.Controls.Add(Me.PriceField5Txt)
        Me.Label14.Location = New System.Drawing.Point(411, 90)
        Me.Label14.Size = New System.Drawing.Size(146, 18)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 36
        Me.Label14.Text = "Price 4 Title"
        Me.Custom1.Controls.Add(Me.Label14)
        Me.PriceField4Txt.Location = New System.Drawing.Point(563, 88)
        Me.PriceField4Txt.Size = New System.Drawing.Size(100, 20)
        Me.PriceField4Txt.Name = "PriceField4Txt"
        Me.PriceField4Txt.TabIndex = 37
        Me.Custom1.Controls.Add(Me.PriceField4Txt)
        Me.Label38.Location = New System.Drawing.Point(6, 316)
        Me.Label38.Size = New System.Drawing.Size(280, 18)
        Me.Label38.Name = "Label38"
        Me.Label38.TabIndex = 20
        Me.Label38.Text = "Account # and Cost Code Prompts"
        Me.Custom1.Controls.Add(Me.Label38)
        Me.WorkOrderPromptForAccountNumChk.Location = New System.Drawing.Point(6, 340)
        Me.WorkOrderPromptForAccountNumChk.Size = New System.Drawing.Size(290, 20)
        Me.WorkOrderPromptForAccountNumChk.Name = "WorkOrderPromptForAccountNumChk"
        Me.WorkOrderPromptForAccountNumChk.TabIndex = 21
        Me.WorkOrderPromptForAccountNumChk.Text = "Work Order Prompt For Account Num"
        Me.Custom1.Controls.Add(Me.WorkOrderPromptForAccountNumChk)
        Me.AssyTemplatePromptForAccountNumChk.Location = New System.Drawing.Point(6, 392)
        Me.AssyTemplatePromptForAccountNumChk.Size = New System.Drawing.Size(290, 20)
        Me.AssyTemplatePromptForAccountNumChk.Name = "AssyTemplatePromptForAccountNumChk"
        Me.AssyTemplatePromptForAccountNumChk.TabIndex = 23
        Me.AssyTemplatePromptForAccountNumChk.Text = "Assy Template Prompt For Account Num"
        Me.Custom1.Controls.Add(Me.AssyTemplatePromptForAccountNumChk)
        Me.AssyTemplatePromptForCostCodeChk.Location = New System.Drawing.Point(6, 418)
        Me.AssyTemplatePromptForCostCodeChk.Size = New System.Drawing.Size(290, 20)
        Me.AssyTemplatePromptForCostCodeChk.Name = "AssyTemplatePromptForCostCodeChk"
        Me.AssyTemplatePromptForCostCodeChk.TabIndex = 24
        Me.AssyTemplatePromptForCostCodeChk.Text = "Assy Template Prompt For Cost Code"
        Me.Custom1.Controls.Add(Me.AssyTemplatePromptForCostCodeChk)
        Me.OperationStartStopEnableChk.Location = New System.Drawing.Point(814, 214)
        Me.OperationStartStopEnableChk.Size = New System.Drawing.Size(290, 20)
        Me.OperationStartStopEnableChk.Name = "OperationStartStopEnableChk"
        Me.OperationStartStopEnableChk.TabIndex = 91
        Me.OperationStartStopEnableChk.Text = "Operation Start Stop Enable"
        Me.Custom1.Controls.Add(Me.OperationStartStopEnableChk)
        Me.EnableFAA8130Chk.Location = New System.Drawing.Point(814, 240)
        Me.EnableFAA8130Chk.Size = New System.Drawing.Size(290, 20)
        Me.EnableFAA8130Chk.Name = "EnableFAA8130Chk"
        Me.EnableFAA8130Chk.TabIndex = 92
        Me.EnableFAA8130Chk.Text = "Enable FAA8130"
        Me.Custom1.Controls.Add(Me.EnableFAA8130Chk)
        Me.EnableLeadDaysChk.Location = New System.Drawing.Point(814, 266)
        Me.EnableLeadDaysChk.Size = New System.Drawing.Size(290, 20)
        Me.EnableLeadDaysChk.Name = "EnableLeadDaysChk"
        Me.EnableLeadDaysChk.TabIndex = 93
        Me.EnableLeadDaysChk.Text = "Enable Lead Days"
        Me.Custom1.Controls.Add(Me.EnableLeadDaysChk)
        Me.Label18.Location = New System.Drawing.Point(411, 366)
        Me.Label18.Size = New System.Drawing.Size(280, 18)
        Me.Label18.Name = "Label18"
        Me.Label18.TabIndex = 61
        Me.Label18.Text = "Item Master Text Field Titles"
        Me.Custom1.Controls.Add(Me.Label18)
        Me.Label39.Location = New System.Drawing.Point(411, 392)
        Me.Label39.Size = New System.Drawing.Size(102, 18)
        Me.Label39.Name = "Label39"
        Me.Label39.TabIndex = 62
        Me.Label39.Text = "Text Field 1 Title"
        Me.Custom1.Controls.Add(Me.Label39)
        Me.Label40.Location = New System.Drawing.Point(411, 418)
        Me.Label40.Size = New System.Drawing.Size(102, 18)
        Me.Label40.Name = "Label40"
        Me.Label40.TabIndex = 65
        Me.Label40.Text = "Text Field 2 Title"
        Me.Custom1.Controls.Add(Me.Label40)
        Me.Label41.Location = New System.Drawing.Point(411, 444)
        Me.Label41.Size = New System.Drawing.Size(102, 18)
        Me.Label41.Name = "Label41"
        Me.Label41.TabIndex = 68
        Me.Label41.Text = "Text Field 3 Title"
        Me.Custom1.Controls.Add(Me.Label41)
        Me.Label42.Location = New System.Drawing.Point(411, 470)
        Me.Label42.Size = New System.Drawing.Size(102, 18)
        Me.Label42.Name = "Label42"
        Me.Label42.TabIndex = 71
        Me.Label42.Text = "Text Field 4 Title"
        Me.Custom1.Controls.Add(Me.Label42)
        Me.Label43.Location = New System.Drawing.Point(411, 496)
        Me.Label43.Size = New System.Drawing.Size(102, 18)
        Me.Label43.Name = "Label43"
        Me.Label43.TabIndex = 74
        Me.Label43.Text = "Text Field 5 Title"
        Me.Custom1.Controls.Add(Me.Label43)
        Me.TxtField1LabelTxt.Location = New System.Drawing.Point(519, 390)
        Me.TxtField1LabelTxt.Size = New System.Drawing.Size(150, 20)
        Me.TxtField1LabelTxt.Name = "TxtField1LabelTxt"
        Me.TxtField1LabelTxt.TabIndex = 63
        Me.Custom1.Controls.Add(Me.TxtField1LabelTxt)
        Me.TxtField2LabelTxt.Location = New System.Drawing.Point(519, 416)
        Me.TxtField2LabelTxt.Size = New System.Drawing.Size(150, 20)
        Me.TxtField2LabelTxt.Name = "TxtField2LabelTxt"
        Me.TxtField2LabelTxt.TabIndex = 66
        Me.Custom1.Controls.Add(Me.TxtField2LabelTxt)
        Me.TxtField3LabelTxt.Location = New System.Drawing.Point(519, 442)
        Me.TxtField3LabelTxt.Size = New System.Drawing.Size(150, 20)
        Me.TxtField3LabelTxt.Name = "TxtField3LabelTxt"
        Me.TxtField3LabelTxt.TabIndex = 69
        Me.Custom1.Controls.Add(Me.TxtField3LabelTxt)
        Me.TxtField4LabelTxt.Location = New System.Drawing.Point(519, 468)
        Me.TxtField4LabelTxt.Size = New System.Drawing.Size(150, 20)
        Me.TxtField4LabelTxt.Name = "TxtField4LabelTxt"
        Me.TxtField4LabelTxt.TabIndex = 72
        Me.Custom1.Controls.Add(Me.TxtField4LabelTxt)
        Me.TxtField5LabelTxt.Location = New System.Drawing.Point(519, 494)
        Me.TxtField5LabelTxt.Size = New System.Drawing.Size(150, 20)
        Me.TxtField5LabelTxt.Name = "TxtField5LabelTxt"
        Me.TxtField5LabelTxt.TabIndex = 75
        Me.Custom1.Controls.Add(Me.TxtField5LabelTxt)
        Me.TxtField5UseChk.Location = New System.Drawing.Point(675, 494)
        Me.TxtField5UseChk.Size = New System.Drawing.Size(110, 20)
        Me.TxtField5UseChk.Name = "TxtField5UseChk"
        Me.TxtField5UseChk.TabIndex = 76
        Me.TxtField5UseChk.Text = "Txt Field5 Use"
        Me.Custom1.Controls.Add(Me.TxtField5UseChk)
        Me.TxtField4UseChk.Location = New System.Drawing.Point(675, 468)
        Me.TxtField4UseChk.Size = New System.Drawing.Size(110, 20)
        Me.TxtField4UseChk.Name = "TxtField4UseChk"
        Me.TxtField4UseChk.TabIndex = 73
        Me.TxtField4UseChk.Text = "Txt Field4 Use"
        Me.Custom1.Controls.Add(Me.TxtField4UseChk)
        Me.TxtField3UseChk.Location = New System.Drawing.Point(675, 442)
        Me.TxtField3UseChk.Size = New System.Drawing.Size(110, 20)
        Me.TxtField3UseChk.Name = "TxtField3UseChk"
        Me.TxtField3UseChk.TabIndex = 70
        Me.TxtField3UseChk.Text = "Txt Field3 Use"
        Me.Custom1.Controls.Add(Me.TxtField3UseChk)
        Me.TxtField1UseChk.Location = New System.Drawing.Point(675, 390)
        Me.TxtField1UseChk.Size = New System.Drawing.Size(110, 20)
        Me.TxtField1UseChk.Name = "TxtField1UseChk"
        Me.TxtField1UseChk.TabIndex = 64
        Me.TxtField1UseChk.Text = "Txt Field1 Use"
        Me.Custom1.Controls.Add(Me.TxtField1UseChk)
        Me.TxtField2UseChk.Location = New System.Drawing.Point(675, 416)
        Me.TxtField2UseChk.Size = New System.Drawing.Size(110, 20)
        Me.TxtField2UseChk.Name = "TxtField2UseChk"
        Me.TxtField2UseChk.TabIndex = 67
        Me.TxtField2UseChk.Text = "Txt Field2 Use"
        Me.Custom1.Controls.Add(Me.TxtField2UseChk)
        Me.Label44.Location = New System.Drawing.Point(411, 530)
        Me.Label44.Size = New System.Drawing.Size(280, 18)
        Me.Label44.Name = "Label44"
        Me.Label44.TabIndex = 77
        Me.Label44.Text = "Searchable Text Fields"
        Me.Custom1.Controls.Add(Me.Label44)
        Me.SearchableTextField1Chk.Location = New System.Drawing.Point(411, 554)
        Me.SearchableTextField1Chk.Size = New System.Drawing.Size(170, 20)
        Me.SearchableTextField1Chk.Name = "SearchableTextField1Chk"
        Me.SearchableTextField1Chk.TabIndex = 78
        Me.SearchableTextField1Chk.Text = "Searchable Text Field1"
        Me.Custom1.Controls.Add(Me.SearchableTextField1Chk)
        Me.SearchableTextField2Chk.Location = New System.Drawing.Point(597, 554)
        Me.SearchableTextField2Chk.Size = New System.Drawing.Size(170, 20)
        Me.SearchableTextField2Chk.Name = "SearchableTextField2Chk"
        Me.SearchableTextField2Chk.TabIndex = 79
        Me.SearchableTextField2Chk.Text = "Searchable Text Field2"
        Me.Custom1.Controls.Add(Me.SearchableTextField2Chk)
        Me.SearchableTextField3Chk.Location = New System.Drawing.Point(411, 580)
        Me.SearchableTextField3Chk.Size = New System.Drawing.Size(170, 20)
        Me.SearchableTextField3Chk.Name = "SearchableTextField3Chk"
        Me.SearchableTextField3Chk.TabIndex = 80
        Me.SearchableTextField3Chk.Text = "Searchable Text Field3"
        Me.Custom1.Controls.Add(Me.SearchableTextField3Chk)
        Me.SearchableTextField4Chk.Location = New System.Drawing.Point(597, 580)
        Me.SearchableTextField4Chk.Size = New System.Drawing.Size(170, 20)
        Me.SearchableTextField4Chk.Name = "SearchableTextField4Chk"
        Me.SearchableTextField4Chk.TabIndex = 81
        Me.SearchableTextField4Chk.Text = "Searchable Text Field4"
        Me.Custom1.Controls.Add(Me.SearchableTextField4Chk)
        Me.SearchableTextField5Chk.Location = New System.Drawing.Point(411, 606)
        Me.SearchableTextField5Chk.Size = New System.Drawing.Size(170, 20)
        Me.SearchableTextField5Chk.Name = "SearchableTextField5Chk"
        Me.SearchableTextField5Chk.TabIndex = 82
        Me.SearchableTextField5Chk.Text = "Searchable Text Field5"
        Me.Custom1.Controls.Add(Me.SearchableTextField5Chk)
        Me.ProgressBar3.Location = New System.Drawing.Point(97, 478)
        Me.ProgressBar3.Size = New System.Drawing.Size(280, 16)
        Me.ProgressBar3.Name = "ProgressBar3"
        Me.ProgressBar3.TabIndex = 109
        Me.Custom1.Controls.Add(Me.ProgressBar3)
        Me.TravelerCreateSalesOrderChk.Location = New System.Drawing.Point(814, 292)
        Me.TravelerCreateSalesOrderChk.Size = New System.Drawing.Size(290, 20)
        Me.TravelerCreateSalesOrderChk.Name = "TravelerCreateSalesOrderChk"
        Me.TravelerCreateSalesOrderChk.TabIndex = 94
        Me.TravelerCreateSalesOrderChk.Text = "Traveler Create Sales Order"
        Me.Custom1.Controls.Add(Me.TravelerCreateSalesOrderChk)
        Me.ProposalScreenChk.Location = New System.Drawing.Point(814, 318)
        Me.ProposalScreenChk.Size = New System.Drawing.Size(290, 20)
        Me.ProposalScreenChk.Name = "ProposalScreenChk"
        Me.ProposalScreenChk.TabIndex = 95
        Me.ProposalScreenChk.Text = "Proposal Screen"
        Me.Custom1.Controls.Add(Me.ProposalScreenChk)
        Me.AutoProposalChk.Location = New System.Drawing.Point(814, 344)
        Me.AutoProposalChk.Size = New System.Drawing.Size(290, 20)
        Me.AutoProposalChk.Name = "AutoProposalChk"
        Me.AutoProposalChk.TabIndex = 96
        Me.AutoProposalChk.Text = "Auto Proposal"
        Me.Custom1.Controls.Add(Me.AutoProposalChk)
        Me.QuickBooksChk.Location = New System.Drawing.Point(814, 370)
        Me.QuickBooksChk.Size = New System.Drawing.Size(290, 20)
        Me.QuickBooksChk.Name = "QuickBooksChk"
        Me.QuickBooksChk.TabIndex = 97
        Me.QuickBooksChk.Text = "Quick Books"
        Me.Custom1.Controls.Add(Me.QuickBooksChk)
        Me.EnableTravelerPasswordsChk.Location = New System.Drawing.Point(814, 396)
        Me.EnableTravelerPasswordsChk.Size = New System.Drawing.Size(290, 20)
        Me.EnableTravelerPasswordsChk.Name = "EnableTravelerPasswordsChk"
        Me.EnableTravelerPasswordsChk.TabIndex = 98
        Me.EnableTravelerPasswordsChk.Text = "Enable Traveler Passwords"
        Me.Custom1.Controls.Add(Me.EnableTravelerPasswordsChk)
        Me.PromptReturnToServiceChk.Location = New System.Drawing.Point(814, 422)
        Me.PromptReturnToServiceChk.Size = New System.Drawing.Size(290, 20)
        Me.PromptReturnToServiceChk.Name = "PromptReturnToServiceChk"
        Me.PromptReturnToServiceChk.TabIndex = 99
        Me.PromptReturnToServiceChk.Text = "Prompt Return To Service"
        Me.Custom1.Controls.Add(Me.PromptReturnToServiceChk)
        Me.AutoRMAChk.Location = New System.Drawing.Point(814, 448)
        Me.AutoRMAChk.Size = New System.Drawing.Size(290, 20)
        Me.AutoRMAChk.Name = "AutoRMAChk"
        Me.AutoRMAChk.TabIndex = 100
        Me.AutoRMAChk.Text = "Auto RMA"
        Me.Custom1.Controls.Add(Me.AutoRMAChk)
        Me.RMAScreenChk.Location = New System.Drawing.Point(814, 474)
        Me.RMAScreenChk.Size = New System.Drawing.Size(290, 20)
        Me.RMAScreenChk.Name = "RMAScreenChk"
        Me.RMAScreenChk.TabIndex = 101
        Me.RMAScreenChk.Text = "RMAScreen"
        Me.Custom1.Controls.Add(Me.RMAScreenChk)
        Me.EmailAddressTxt2.Location = New System.Drawing.Point(6, 512)
        Me.EmailAddressTxt2.Size = New System.Drawing.Size(280, 20)
        Me.EmailAddressTxt2.Name = "EmailAddressTxt2"
        Me.EmailAddressTxt2.TabIndex = 27
        Me.Custom1.Controls.Add(Me.EmailAddressTxt2)
        Me.ReceivingAndInspectionLogOpt.Location = New System.Drawing.Point(814, 500)
        Me.ReceivingAndInspectionLogOpt.Size = New System.Drawing.Size(290, 20)
        Me.ReceivingAndInspectionLogOpt.Name = "ReceivingAndInspectionLogOpt"
        Me.ReceivingAndInspectionLogOpt.TabIndex = 102
        Me.ReceivingAndInspectionLogOpt.Text = "Receiving And Inspection Log"
        Me.Custom1.Controls.Add(Me.ReceivingAndInspectionLogOpt)
        Me.PackingListCountryCodesChk.Location = New System.Drawing.Point(814, 526)
        Me.PackingListCountryCodesChk.Size = New System.Drawing.Size(290, 20)
        Me.PackingListCountryCodesChk.Name = "PackingListCountryCodesChk"
        Me.PackingListCountryCodesChk.TabIndex = 103
        Me.PackingListCountryCodesChk.Text = "Packing List Country Codes"
        Me.Custom1.Controls.Add(Me.PackingListCountryCodesChk)
        Me.CheckBackOrderQtyChk.Location = New System.Drawing.Point(814, 552)
        Me.CheckBackOrderQtyChk.Size = New System.Drawing.Size(290, 20)
        Me.CheckBackOrderQtyChk.Name = "CheckBackOrderQtyChk"
        Me.CheckBackOrderQtyChk.TabIndex = 104
        Me.CheckBackOrderQtyChk.Text = "Check Back Order Qty"
        Me.Custom1.Controls.Add(Me.CheckBackOrderQtyChk)
        Me.Button1.Location = New System.Drawing.Point(6, 538)
        Me.Button1.Size = New System.Drawing.Size(160, 24)
        Me.Button1.Name = "Button1"
        Me.Button1.TabIndex = 28
        Me.Button1.Text = "(not used)"
        Me.Custom1.Controls.Add(Me.Button1)
        Me.Label45.Location = New System.Drawing.Point(411, 176)
        Me.Label45.Size = New System.Drawing.Size(280, 18)
        Me.Label45.Name = "Label45"
        Me.Label45.TabIndex = 42
        Me.Label45.Text = "Prices Set as a Percent"
        Me.Custom1.Controls.Add(Me.Label45)
        Me.UsePercentagePrice1Chk.Location = New System.Drawing.Point(411, 200)
        Me.UsePercentagePrice1Chk.Size = New System.Drawing.Size(160, 20)
        Me.UsePercentagePrice1Chk.Name = "UsePercentagePrice1Chk"
        Me.UsePercentagePrice1Chk.TabIndex = 43
        Me.UsePercentagePrice1Chk.Text = "Use Percentage Price1"
        Me.Custom1.Controls.Add(Me.UsePercentagePrice1Chk)
        Me.UsePercentagePrice2Chk.Location = New System.Drawing.Point(411, 226)
        Me.UsePercentagePrice2Chk.Size = New System.Drawing.Size(160, 20)
        Me.UsePercentagePrice2Chk.Name = "UsePercentagePrice2Chk"
        Me.UsePercentagePrice2Chk.TabIndex = 46
        Me.UsePercentagePrice2Chk.Text = "Use Percentage Price2"
        Me.Custom1.Controls.Add(Me.UsePercentagePrice2Chk)
        Me.UsePercentagePrice3Chk.Location = New System.Drawing.Point(411, 252)
        Me.UsePercentagePrice3Chk.Size = New System.Drawing.Size(160, 20)
        Me.UsePercentagePrice3Chk.Name = "UsePercentagePrice3Chk"
        Me.UsePercentagePrice3Chk.TabIndex = 49
        Me.UsePercentagePrice3Chk.Text = "Use Percentage Price3"
        Me.Custom1.Controls.Add(Me.UsePercentagePrice3Chk)
        Me.UsePercentagePrice4Chk.Location = New System.Drawing.Point(411, 278)
        Me.UsePercentagePrice4Chk.Size = New System.Drawing.Size(160, 20)
        Me.UsePercentagePrice4Chk.Name = "UsePercentagePrice4Chk"
        Me.UsePercentagePrice4Chk.TabIndex = 52
        Me.UsePercentagePrice4Chk.Text = "Use Percentage Price4"
        Me.Custom1.Controls.Add(Me.UsePercentagePrice4Chk)
        Me.UsePercentagePrice5Chk.Location = New System.Drawing.Point(411, 304)
        Me.UsePercentagePrice5Chk.Size = New System.Drawing.Size(160, 20)
        Me.UsePercentagePrice5Chk.Name = "UsePercentagePrice5Chk"
        Me.UsePercentagePrice5Chk.TabIndex = 55
        Me.UsePercentagePrice5Chk.Text = "Use Percentage Price5"
        Me.Custom1.Controls.Add(Me.UsePercentagePrice5Chk)
        Me.UsePercentagePrice6Chk.Location = New System.Drawing.Point(411, 330)
        Me.UsePercentagePrice6Chk.Size = New System.Drawing.Size(160, 20)
        Me.UsePercentagePrice6Chk.Name = "UsePercentagePrice6Chk"
        Me.UsePercentagePrice6Chk.TabIndex = 58
        Me.UsePercentagePrice6Chk.Text = "Use Percentage Price6"
        Me.Custom1.Controls.Add(Me.UsePercentagePrice6Chk)
        Me.PercentageLbl1.Location = New System.Drawing.Point(587, 202)
        Me.PercentageLbl1.Size = New System.Drawing.Size(94, 18)
        Me.PercentageLbl1.Name = "PercentageLbl1"
        Me.PercentageLbl1.TabIndex = 44
        Me.PercentageLbl1.Text = "Price 1 Percent"
        Me.Custom1.Controls.Add(Me.PercentageLbl1)
        Me.PercentageLbl2.Location = New System.Drawing.Point(587, 228)
        Me.PercentageLbl2.Size = New System.Drawing.Size(94, 18)
        Me.PercentageLbl2.Name = "PercentageLbl2"
        Me.PercentageLbl2.TabIndex = 47
        Me.PercentageLbl2.Text = "Price 2 Percent"
        Me.Custom1.Controls.Add(Me.PercentageLbl2)
        Me.PercentageLbl3.Location = New System.Drawing.Point(587, 254)
        Me.PercentageLbl3.Size = New System.Drawing.Size(94, 18)
        Me.PercentageLbl3.Name = "PercentageLbl3"
        Me.PercentageLbl3.TabIndex = 50
        Me.PercentageLbl3.Text = "Price 3 Percent"
        Me.Custom1.Controls.Add(Me.PercentageLbl3)
        Me.PercentageLbl4.Location = New System.Drawing.Point(587, 280)
        Me.PercentageLbl4.Size = New System.Drawing.Size(94, 18)
        Me.PercentageLbl4.Name = "PercentageLbl4"
        Me.PercentageLbl4.TabIndex = 53
        Me.PercentageLbl4.Text = "Price 4 Percent"
        Me.Custom1.Controls.Add(Me.PercentageLbl4)
        Me.PercentageLbl5.Location = New System.Drawing.Point(587, 306)
        Me.PercentageLbl5.Size = New System.Drawing.Size(94, 18)
        Me.PercentageLbl5.Name = "PercentageLbl5"
        Me.PercentageLbl5.TabIndex = 56
        Me.PercentageLbl5.Text = "Price 5 Percent"
        Me.Custom1.Controls.Add(Me.PercentageLbl5)
        Me.PercentageLbl6.Location = New System.Drawing.Point(587, 332)
        Me.PercentageLbl6.Size = New System.Drawing.Size(94, 18)
        Me.PercentageLbl6.Name = "PercentageLbl6"
        Me.PercentageLbl6.TabIndex = 59
        Me.PercentageLbl6.Text = "Price 6 Percent"
        Me.Custom1.Controls.Add(Me.PercentageLbl6)
        Me.PrecentagePrice6Txt.Location = New System.Drawing.Point(687, 330)
        Me.PrecentagePrice6Txt.Size = New System.Drawing.Size(80, 20)
        Me.PrecentagePrice6Txt.Name = "PrecentagePrice6Txt"
        Me.PrecentagePrice6Txt.TabIndex = 60
        Me.Custom1.Controls.Add(Me.PrecentagePrice6Txt)
        Me.PrecentagePrice5Txt.Location = New System.Drawing.Point(687, 304)
        Me.PrecentagePrice5Txt.Size = New System.Drawing.Size(80, 20)
        Me.PrecentagePrice5Txt.Name = "PrecentagePrice5Txt"
        Me.PrecentagePrice5Txt.TabIndex = 57
        Me.Custom1.Controls.Add(Me.PrecentagePrice5Txt)
        Me.PrecentagePrice4Txt.Location = New System.Drawing.Point(687, 278)
        Me.PrecentagePrice4Txt.Size = New System.Drawing.Size(80, 20)
        Me.PrecentagePrice4Txt.Name = "PrecentagePrice4Txt"
        Me.PrecentagePrice4Txt.TabIndex = 54
        Me.Custom1.Controls.Add(Me.PrecentagePrice4Txt)
        Me.PrecentagePrice3Txt.Location = New System.Drawing.Point(687, 252)
        Me.PrecentagePrice3Txt.Size = New System.Drawing.Size(80, 20)
        Me.PrecentagePrice3Txt.Name = "PrecentagePrice3Txt"
        Me.PrecentagePrice3Txt.TabIndex = 51
        Me.Custom1.Controls.Add(Me.PrecentagePrice3Txt)
        Me.PrecentagePrice2Txt.Location = New System.Drawing.Point(687, 226)
        Me.PrecentagePrice2Txt.Size = New System.Drawing.Size(80, 20)
        Me.PrecentagePrice2Txt.Name = "PrecentagePrice2Txt"
        Me.PrecentagePrice2Txt.TabIndex = 48
        Me.Custom1.Controls.Add(Me.PrecentagePrice2Txt)
        Me.PrecentagePrice1Txt.Location = New System.Drawing.Point(687, 200)
        Me.PrecentagePrice1Txt.Size = New System.Drawing.Size(80, 20)
        Me.PrecentagePrice1Txt.Name = "PrecentagePrice1Txt"
        Me.PrecentagePrice1Txt.TabIndex = 45
        Me.Custom1.Controls.Add(Me.PrecentagePrice1Txt)
        Me.Label48.Location = New System.Drawing.Point(814, 590)
        Me.Label48.Size = New System.Drawing.Size(97, 18)
        Me.Label48.Name = "Label48"
        Me.Label48.TabIndex = 105
        Me.Label48.Text = "P.O. Text Field 4"
        Me.Custom1.Controls.Add(Me.Label48)
        Me.PurchaseTxtField4UseChk.Location = New System.Drawing.Point(917, 588)
        Me.PurchaseTxtField4UseChk.Size = New System.Drawing.Size(170, 20)
        Me.PurchaseTxtField4UseChk.Name = "PurchaseTxtField4UseChk"
        Me.PurchaseTxtField4UseChk.TabIndex = 106
        Me.PurchaseTxtField4UseChk.Text = "Purchase Txt Field4 Use"
        Me.Custom1.Controls.Add(Me.PurchaseTxtField4UseChk)
        Me.Label49.Location = New System.Drawing.Point(814, 616)
        Me.Label49.Size = New System.Drawing.Size(97, 18)
        Me.Label49.Name = "Label49"
        Me.Label49.TabIndex = 107
        Me.Label49.Text = "P.O. Text Field 3"
        Me.Custom1.Controls.Add(Me.Label49)
        Me.PurchaseTxtField3UseChk.Location = New System.Drawing.Point(917, 614)
        Me.PurchaseTxtField3UseChk.Size = New System.Drawing.Size(170, 20)
        Me.PurchaseTxtField3UseChk.Name = "PurchaseTxtField3UseChk"
        Me.PurchaseTxtField3UseChk.TabIndex = 108
        Me.PurchaseTxtField3UseChk.Text = "Purchase Txt Field3 Use"
        Me.Custom1.Controls.Add(Me.PurchaseTxtField3UseChk)
        Me.Custom1.AutoScroll = True
        Me.Custom1.Name = "Custom1"
        Me.Custom1.Text = "Custom 1"
        Me.TabControl1.Controls.Add(Me.Custom1)
        Me.Label50.Location = New System.Drawing.Point(6, 216)
        Me.Label50.Size = New System.Drawing.Size(97, 18)
        Me.Label50.Name = "Label50"
        Me.Label50.TabIndex = 19
        Me.Label50.Text = "P.O. Text Field 2"
        Me.Custom2.Controls.Add(Me.Label50)
        Me.PurchaseTxtField2UseChk.Location = New System.Drawing.Point(109, 214)
        Me.PurchaseTxtField2UseChk.Size = New System.Drawing.Size(170, 20)
        Me.PurchaseTxtField2UseChk.Name = "PurchaseTxtField2UseChk"
        Me.PurchaseTxtField2UseChk.TabIndex = 20
        Me.PurchaseTxtField2UseChk.Text = "Purchase Txt Field2 Use"
        Me.Custom2.Controls.Add(Me.PurchaseTxtField2UseChk)
        Me.Label51.Location = New System.Drawing.Point(6, 8)
        Me.Label51.Size = New System.Drawing.Size(170, 18)
        Me.Label51.Name = "Label51"
        Me.Label51.TabIndex = 0
        Me.Label51.Text = "P.O. Field 4 Title"
        Me.Custom2.Controls.Add(Me.Label51)
        Me.Label52.Location = New System.Drawing.Point(6, 34)
        Me.Label52.Size = New System.Drawing.Size(170, 18)
        Me.Label52.Name = "Label52"
        Me.Label52.TabIndex = 2
        Me.Label52.Text = "P.O. Field 3 Title"
        Me.Custom2.Controls.Add(Me.Label52)
        Me.Label46.Location = New System.Drawing.Point(6, 60)
        Me.Label46.Size = New System.Drawing.Size(170, 18)
        Me.Label46.Name = "Label46"
        Me.Label46.TabIndex = 4
        Me.Label46.Text = "P.O. Field 2 Title"
        Me.Custom2.Controls.Add(Me.Label46)
        Me.Label47.Location = New System.Drawing.Point(6, 86)
        Me.Label47.Size = New System.Drawing.Size(170, 18)
        Me.Label47.Name = "Label47"
        Me.Label47.TabIndex = 6
        Me.Label47.Text = "P.O. Field 1 Title"
        Me.Custom2.Controls.Add(Me.Label47)
        Me.Label53.Location = New System.Drawing.Point(6, 112)
        Me.Label53.Size = New System.Drawing.Size(170, 18)
        Me.Label53.Name = "Label53"
        Me.Label53.TabIndex = 8
        Me.Label53.Text = "P.O. Line Item Field 4 Title"
        Me.Custom2.Controls.Add(Me.Label53)
        Me.Label54.Location = New System.Drawing.Point(6, 138)
        Me.Label54.Size = New System.Drawing.Size(170, 18)
        Me.Label54.Name = "Label54"
        Me.Label54.TabIndex = 11
        Me.Label54.Text = "P.O. Line Item Field 3 Title"
        Me.Custom2.Controls.Add(Me.Label54)
        Me.Label55.Location = New System.Drawing.Point(6, 164)
        Me.Label55.Size = New System.Drawing.Size(170, 18)
        Me.Label55.Name = "Label55"
        Me.Label55.TabIndex = 14
        Me.Label55.Text = "P.O. Line Item Field 2, 1 Titles"
        Me.Custom2.Controls.Add(Me.Label55)
        Me.PurchaseTxtField4Txt.Location = New System.Drawing.Point(182, 6)
        Me.PurchaseTxtField4Txt.Size = New System.Drawing.Size(280, 20)
        Me.PurchaseTxtField4Txt.Name = "PurchaseTxtField4Txt"
        Me.PurchaseTxtField4Txt.TabIndex = 1
        Me.Custom2.Controls.Add(Me.PurchaseTxtField4Txt)
        Me.PurchaseTxtField3Txt.Location = New System.Drawing.Point(182, 32)
        Me.PurchaseTxtField3Txt.Size = New System.Drawing.Size(280, 20)
        Me.PurchaseTxtField3Txt.Name = "PurchaseTxtField3Txt"
        Me.PurchaseTxtField3Txt.TabIndex = 3
        Me.Custom2.Controls.Add(Me.PurchaseTxtField3Txt)
        Me.PurchaseTxtField2Txt.Location = New System.Drawing.Point(182, 58)
        Me.PurchaseTxtField2Txt.Size = New System.Drawing.Size(280, 20)
        Me.PurchaseTxtField2Txt.Name = "PurchaseTxtField2Txt"
        Me.PurchaseTxtField2Txt.TabIndex = 5
        Me.Custom2.Controls.Add(Me.PurchaseTxtField2Txt)
        Me.PurchaseTxtField1Txt.Location = New System.Drawing.Point(182, 84)
        Me.PurchaseTxtField1Txt.Size = New System.Drawing.Size(280, 20)
        Me.PurchaseTxtField1Txt.Name = "PurchaseTxtField1Txt"
        Me.PurchaseTxtField1Txt.TabIndex = 7
        Me.Custom2.Controls.Add(Me.PurchaseTxtField1Txt)
        Me.PurchaseLineItemTxtField4Txt.Location = New System.Drawing.Point(182, 110)
        Me.PurchaseLineItemTxtField4Txt.Size = New System.Drawing.Size(280, 20)
        Me.PurchaseLineItemTxtField4Txt.Name = "PurchaseLineItemTxtField4Txt"
        Me.PurchaseLineItemTxtField4Txt.TabIndex = 9
        Me.Custom2.Controls.Add(Me.PurchaseLineItemTxtField4Txt)
        Me.PurchaseLineItemTxtField4UseChk.Location = New System.Drawing.Point(468, 110)
        Me.PurchaseLineItemTxtField4UseChk.Size = New System.Drawing.Size(220, 20)
        Me.PurchaseLineItemTxtField4UseChk.Name = "PurchaseLineItemTxtField4UseChk"
        Me.PurchaseLineItemTxtField4UseChk.TabIndex = 10
        Me.PurchaseLineItemTxtField4UseChk.Text = "Purchase Line Item Txt Field4 Use"
        Me.Custom2.Controls.Add(Me.PurchaseLineItemTxtField4UseChk)
        Me.PurchaseLineItemTxtField3Txt.Location = New System.Drawing.Point(182, 136)
        Me.PurchaseLineItemTxtField3Txt.Size = New System.Drawing.Size(280, 20)
        Me.PurchaseLineItemTxtField3Txt.Name = "PurchaseLineItemTxtField3Txt"
        Me.PurchaseLineItemTxtField3Txt.TabIndex = 12
        Me.Custom2.Controls.Add(Me.PurchaseLineItemTxtField3Txt)
        Me.PurchaseLineItemTxtField3UseChk.Location = New System.Drawing.Point(468, 136)
        Me.PurchaseLineItemTxtField3UseChk.Size = New System.Drawing.Size(220, 20)
        Me.PurchaseLineItemTxtField3UseChk.Name = "PurchaseLineItemTxtField3UseChk"
        Me.PurchaseLineItemTxtField3UseChk.TabIndex = 13
        Me.PurchaseLineItemTxtField3UseChk.Text = "Purchase Line Item Txt Field3 Use"
        Me.Custom2.Controls.Add(Me.PurchaseLineItemTxtField3UseChk)
        Me.PurchaseLineItemTxtField2Txt.Location = New System.Drawing.Point(182, 162)
        Me.PurchaseLineItemTxtField2Txt.Size = New System.Drawing.Size(280, 20)
        Me.PurchaseLineItemTxtField2Txt.Name = "PurchaseLineItemTxtField2Txt"
        Me.PurchaseLineItemTxtField2Txt.TabIndex = 15
        Me.Custom2.Controls.Add(Me.PurchaseLineItemTxtField2Txt)
        Me.PurchaseLineItemTxtField2UseChk.Location = New System.Drawing.Point(468, 162)
        Me.PurchaseLineItemTxtField2UseChk.Size = New System.Drawing.Size(220, 20)
        Me.PurchaseLineItemTxtField2UseChk.Name = "PurchaseLineItemTxtField2UseChk"
        Me.PurchaseLineItemTxtField2UseChk.TabIndex = 16
        Me.PurchaseLineItemTxtField2UseChk.Text = "Purchase Line Item Txt Field2 Use"
        Me.Custom2.Controls.Add(Me.PurchaseLineItemTxtField2UseChk)
        Me.PurchaseLineItemTxtField1Txt.Location = New System.Drawing.Point(182, 188)
        Me.PurchaseLineItemTxtField1Txt.Size = New System.Drawing.Size(280, 20)
        Me.PurchaseLineItemTxtField1Txt.Name = "PurchaseLineItemTxtField1Txt"
        Me.PurchaseLineItemTxtField1Txt.TabIndex = 17
        Me.Custom2.Controls.Add(Me.PurchaseLineItemTxtField1Txt)
        Me.PurchaseLineItemTxtField1UseChk.Location = New System.Drawing.Point(468, 188)
        Me.PurchaseLineItemTxtField1UseChk.Size = New System.Drawing.Size(220, 20)
        Me.PurchaseLineItemTxtField1UseChk.Name = "PurchaseLineItemTxtField1UseChk"
        Me.PurchaseLineItemTxtField1UseChk.TabIndex = 18
        Me.PurchaseLineItemTxtField1UseChk.Text = "Purchase Line Item Txt Field1 Use"
        Me.Custom2.Controls.Add(Me.PurchaseLineItemTxtField1UseChk)
        Me.EditPurchaseTxtFields.Location = New System.Drawing.Point(6, 266)
        Me.EditPurchaseTxtFields.Size = New System.Drawing.Size(160, 24)
        Me.EditPurchaseTxtFields.Name = "EditPurchaseTxtFields"
        Me.EditPurchaseTxtFields.TabIndex = 22
        Me.EditPurchaseTxtFields.Text = "Edit"
        Me.Custom2.Controls.Add(Me.EditPurchaseTxtFields)
        Me.PurchaseTxtField1UseChk.Location = New System.Drawing.Point(109, 240)
        Me.PurchaseTxtField1UseChk.Size = New System.Drawing.Size(170, 20)
        Me.PurchaseTxtField1UseChk.Name = "PurchaseTxtField1UseChk"
        Me.PurchaseTxtField1UseChk.TabIndex = 21
        Me.PurchaseTxtField1UseChk.Text = "Purchase Txt Field1 Use"
        Me.Custom2.Controls.Add(Me.PurchaseTxtField1UseChk)
        Me.SerialNumberConditionChk.Location = New System.Drawing.Point(704, 6)
        Me.SerialNumberConditionChk.Size = New System.Drawing.Size(290, 20)
        Me.SerialNumberConditionChk.Name = "SerialNumberConditionChk"
        Me.SerialNumberConditionChk.TabIndex = 23
        Me.SerialNumberConditionChk.Text = "Serial Number Condition"
        Me.Custom2.Controls.Add(Me.SerialNumberConditionChk)
        Me.ForceRevChangeChk.Location = New System.Drawing.Point(704, 32)
        Me.ForceRevChangeChk.Size = New System.Drawing.Size(290, 20)
        Me.ForceRevChangeChk.Name = "ForceRevChangeChk"
        Me.ForceRevChangeChk.TabIndex = 24
        Me.ForceRevChangeChk.Text = "Force Rev Change"
        Me.Custom2.Controls.Add(Me.ForceRevChangeChk)
        Me.TabControl2.Location = New System.Drawing.Point(704, 58)
        Me.TabControl2.Size = New System.Drawing.Size(306, 130)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.TabIndex = 25
        Me.POFooterRichTxt.Location = New System.Drawing.Point(4, 4)
        Me.POFooterRichTxt.Size = New System.Drawing.Size(280, 20)
        Me.POFooterRichTxt.Name = "POFooterRichTxt"
        Me.POFooterRichTxt.TabIndex = 389
        Me.POFooterRichTxt.Multiline = True
        Me.POFooterRichTxt.Size = New System.Drawing.Size(280, 60)
        Me.PoFooter.Controls.Add(Me.POFooterRichTxt)
        Me.EditPoFooterCmd.Location = New System.Drawing.Point(4, 68)
        Me.EditPoFooterCmd.Size = New System.Drawing.Size(160, 24)
        Me.EditPoFooterCmd.Name = "EditPoFooterCmd"
        Me.EditPoFooterCmd.TabIndex = 390
        Me.EditPoFooterCmd.Text = "Edit"
        Me.PoFooter.Controls.Add(Me.EditPoFooterCmd)
        Me.PoFooter.Name = "PoFooter"
        Me.PoFooter.Text = "Po Footer"
        Me.TabControl2.Controls.Add(Me.PoFooter)
        Me.SalesFooterRichTxt.Location = New System.Drawing.Point(4, 4)
        Me.SalesFooterRichTxt.Size = New System.Drawing.Size(280, 20)
        Me.SalesFooterRichTxt.Name = "SalesFooterRichTxt"
        Me.SalesFooterRichTxt.TabIndex = 391
        Me.SalesFooterRichTxt.Multiline = True
        Me.SalesFooterRichTxt.Size = New System.Drawing.Size(280, 60)
        Me.SalesFooter.Controls.Add(Me.SalesFooterRichTxt)
        Me.EditSalesFooterCmd.Location = New System.Drawing.Point(4, 68)
        Me.EditSalesFooterCmd.Size = New System.Drawing.Size(160, 24)
        Me.EditSalesFooterCmd.Name = "EditSalesFooterCmd"
        Me.EditSalesFooterCmd.TabIndex = 392
        Me.EditSalesFooterCmd.Text = "Edit"
        Me.SalesFooter.Controls.Add(Me.EditSalesFooterCmd)
        Me.SalesFooter.Name = "SalesFooter"
        Me.SalesFooter.Text = "Sales Footer"
        Me.TabControl2.Controls.Add(Me.SalesFooter)
        Me.Custom2.Controls.Add(Me.TabControl2)
        Me.Custom2.AutoScroll = True
        Me.Custom2.Name = "Custom2"
        Me.Custom2.Text = "Custom 2"
        Me.TabControl1.Controls.Add(Me.Custom2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.SaveCmd.Location = New System.Drawing.Point(8, 6)
        Me.SaveCmd.Size = New System.Drawing.Size(160, 26)
        Me.SaveCmd.Name = "SaveCmd"
        Me.SaveCmd.Text = "Save"
        Me.Panel1.Controls.Add(Me.SaveCmd)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Size = New System.Drawing.Size(1000, 38)
        Me.Panel1.Name = "Panel1"
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.ClientSize = New System.Drawing.Size(1130, 724)
        Me.Name = "ConfigFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuration"
        Me.ResumeLayout(False)
    End Sub
End Class
