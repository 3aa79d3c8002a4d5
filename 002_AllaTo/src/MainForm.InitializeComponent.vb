Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.ExitMnu = New System.Windows.Forms.MenuItem()
        Me.ItemMasterMnu = New System.Windows.Forms.MenuItem()
        Me.SalesMenu = New System.Windows.Forms.MenuItem()
        Me.ScanSalesMnu = New System.Windows.Forms.MenuItem()
        Me.PackingListMnu = New System.Windows.Forms.MenuItem()
        Me.SalesReport = New System.Windows.Forms.MenuItem()
        Me.GrossProfitMnu = New System.Windows.Forms.MenuItem()
        Me.SalesReportsMnu = New System.Windows.Forms.MenuItem()
        Me.ProposalReportsMnu = New System.Windows.Forms.MenuItem()
        Me.SalesWithPackingListMnu = New System.Windows.Forms.MenuItem()
        Me.SalesOrderTemplateMnu = New System.Windows.Forms.MenuItem()
        Me.PendingOrdersMnu = New System.Windows.Forms.MenuItem()
        Me.ProposalMnu = New System.Windows.Forms.MenuItem()
        Me.PurchaseMnu = New System.Windows.Forms.MenuItem()
        Me.ScanPurchaseMnu = New System.Windows.Forms.MenuItem()
        Me.SpeedPurchaseMnu = New System.Windows.Forms.MenuItem()
        Me.PurchaseReportMnu = New System.Windows.Forms.MenuItem()
        Me.PurchaseReportMnu1 = New System.Windows.Forms.MenuItem()
        Me.ReceivingReportMnu = New System.Windows.Forms.MenuItem()
        Me.QuotationMnu = New System.Windows.Forms.MenuItem()
        Me.ViewEnterUnitsMnu = New System.Windows.Forms.MenuItem()
        Me.CustomerMnu = New System.Windows.Forms.MenuItem()
        Me.ScanCustomerMnu = New System.Windows.Forms.MenuItem()
        Me.SupplierMnu = New System.Windows.Forms.MenuItem()
        Me.ScanSupplierMnu = New System.Windows.Forms.MenuItem()
        Me.VendorReportMnu = New System.Windows.Forms.MenuItem()
        Me.EmployeeMnu = New System.Windows.Forms.MenuItem()
        Me.EmployeeViewEditMnu = New System.Windows.Forms.MenuItem()
        Me.GenerateEmployeeBarcodeMnu = New System.Windows.Forms.MenuItem()
        Me.EmployeeBarcode_Labelright_ZebraMnu = New System.Windows.Forms.MenuItem()
        Me.EmployeeBarcodeCrystalReports = New System.Windows.Forms.MenuItem()
        Me.CategoryMnu = New System.Windows.Forms.MenuItem()
        Me.BarcoderReqMnu = New System.Windows.Forms.MenuItem()
        Me.StkRoomReqMnu = New System.Windows.Forms.MenuItem()
        Me.UploadRemoteDataMnu = New System.Windows.Forms.MenuItem()
        Me.AssemblyMnu = New System.Windows.Forms.MenuItem()
        Me.AssyVewMnu = New System.Windows.Forms.MenuItem()
        Me.WorkOrderMnu = New System.Windows.Forms.MenuItem()
        Me.ViewEnterWorkOrderMnu = New System.Windows.Forms.MenuItem()
        Me.ViewQtyInWipMnu = New System.Windows.Forms.MenuItem()
        Me.ViewWipShortageMnu = New System.Windows.Forms.MenuItem()
        Me.WorkOrderReportMnu = New System.Windows.Forms.MenuItem()
        Me.PlanMnu = New System.Windows.Forms.MenuItem()
        Me.DisplayBurdenCostMnu = New System.Windows.Forms.MenuItem()
        Me.AssemblyReleaseMnu = New System.Windows.Forms.MenuItem()
        Me.ECOMnu = New System.Windows.Forms.MenuItem()
        Me.EcoViewEnterMnu = New System.Windows.Forms.MenuItem()
        Me.EcoReportMnu = New System.Windows.Forms.MenuItem()
        Me.BuildOrdersMnu = New System.Windows.Forms.MenuItem()
        Me.CreateEditAyyemblyTemplateMnu = New System.Windows.Forms.MenuItem()
        Me.AccountMnu = New System.Windows.Forms.MenuItem()
        Me.AddReqnamesMnu = New System.Windows.Forms.MenuItem()
        Me.GenerateAccountBarcodeMnu = New System.Windows.Forms.MenuItem()
        Me.AccountLabelsLabelRIGHT = New System.Windows.Forms.MenuItem()
        Me.AccountLabelsCrystal = New System.Windows.Forms.MenuItem()
        Me.CostCodeMenu1 = New System.Windows.Forms.MenuItem()
        Me.CostCodesMnu = New System.Windows.Forms.MenuItem()
        Me.WorkOrderTravelerMnu = New System.Windows.Forms.MenuItem()
        Me.ViewEnterWorkOrderTravelerMnu = New System.Windows.Forms.MenuItem()
        Me.OperationsMnu = New System.Windows.Forms.MenuItem()
        Me.AddEditOperationsMnu = New System.Windows.Forms.MenuItem()
        Me.ViewEnterOperationsTemplate = New System.Windows.Forms.MenuItem()
        Me.ProcessSignOffMnu = New System.Windows.Forms.MenuItem()
        Me.AddEditProcessSignoffMnu = New System.Windows.Forms.MenuItem()
        Me.ViewEnterProcessSignoffTemplateMnu = New System.Windows.Forms.MenuItem()
        Me.WorkOrderFooterMnu = New System.Windows.Forms.MenuItem()
        Me.TravelerListViewMnu = New System.Windows.Forms.MenuItem()
        Me.TravelerInformationBox = New System.Windows.Forms.MenuItem()
        Me.RMAMainMenu = New System.Windows.Forms.MenuItem()
        Me.RMAViewEnterMnu = New System.Windows.Forms.MenuItem()
        Me.InventoryMnu = New System.Windows.Forms.MenuItem()
        Me.ScanInventory = New System.Windows.Forms.MenuItem()
        Me.FindWhereUsedMnu = New System.Windows.Forms.MenuItem()
        Me.ViewOrdersMnu = New System.Windows.Forms.MenuItem()
        Me.ViewRequisitionInfoMnu = New System.Windows.Forms.MenuItem()
        Me.ViewPartsToReorderMnu = New System.Windows.Forms.MenuItem()
        Me.ViewInvAdjustment = New System.Windows.Forms.MenuItem()
        Me.CacInventoryCostMnu = New System.Windows.Forms.MenuItem()
        Me.InventoryReoprtMenu = New System.Windows.Forms.MenuItem()
        Me.ResizeAndUploadImageMnu = New System.Windows.Forms.MenuItem()
        Me.PrintLabelMnu = New System.Windows.Forms.MenuItem()
        Me.PrintInvLabels1Mnu = New System.Windows.Forms.MenuItem()
        Me.PrintInvLabelsCrystal = New System.Windows.Forms.MenuItem()
        Me.RequisitionMnu = New System.Windows.Forms.MenuItem()
        Me.SerialNumbersMnu = New System.Windows.Forms.MenuItem()
        Me.ViewAllSerialNumbersMnu = New System.Windows.Forms.MenuItem()
        Me.FindSerialNumberUsageMnu = New System.Windows.Forms.MenuItem()
        Me.PrintBarcodeSerialNumbersMnu = New System.Windows.Forms.MenuItem()
        Me.PrintSerialNumbersLabelRight_Zebra = New System.Windows.Forms.MenuItem()
        Me.PrintSerialNumbers_Crystal = New System.Windows.Forms.MenuItem()
        Me.BackOrderMnu = New System.Windows.Forms.MenuItem()
        Me.AddStockroomOrdersMnu = New System.Windows.Forms.MenuItem()
        Me.AddWarehouseMnu = New System.Windows.Forms.MenuItem()
        Me.WarehouseTransferMnu = New System.Windows.Forms.MenuItem()
        Me.UsageReportMnu = New System.Windows.Forms.MenuItem()
        Me.UtilitiesMnu = New System.Windows.Forms.MenuItem()
        Me.ConfigMnu = New System.Windows.Forms.MenuItem()
        Me.Configure_2Mnu = New System.Windows.Forms.MenuItem()
        Me.PasswordMnu = New System.Windows.Forms.MenuItem()
        Me.ChangeBarcodePromptMnu = New System.Windows.Forms.MenuItem()
        Me.ChangeLastPoNumMnu = New System.Windows.Forms.MenuItem()
        Me.ChangeLastSoNumMnu = New System.Windows.Forms.MenuItem()
        Me.ChangeLstProposalMnu = New System.Windows.Forms.MenuItem()
        Me.ChangLastStockNumMnu = New System.Windows.Forms.MenuItem()
        Me.ChangeLastWOMnu = New System.Windows.Forms.MenuItem()
        Me.ChangeLastEcoNumMnu = New System.Windows.Forms.MenuItem()
        Me.ChangeLastQuoteNumMnu = New System.Windows.Forms.MenuItem()
        Me.ChangeLastCartNumMnu = New System.Windows.Forms.MenuItem()
        Me.ChangeLastRMANumMnu = New System.Windows.Forms.MenuItem()
        Me.ChangeAssyNumMnu = New System.Windows.Forms.MenuItem()
        Me.ChangeInventoryMnu = New System.Windows.Forms.MenuItem()
        Me.SerialNumberConditionsMnu = New System.Windows.Forms.MenuItem()
        Me.ChangeBurdenCostMnu = New System.Windows.Forms.MenuItem()
        Me.ChangeDefaultWarehouseMnu = New System.Windows.Forms.MenuItem()
        Me.PrintFunctionBarcodesMnu = New System.Windows.Forms.MenuItem()
        Me.PrintFunctionBarcodes_LabelRight_Zebra = New System.Windows.Forms.MenuItem()
        Me.PrintFunctionBarcodesCrystal = New System.Windows.Forms.MenuItem()
        Me.ShippingAccountNumMnu = New System.Windows.Forms.MenuItem()
        Me.TransferSingle_MultiInventoryMnu = New System.Windows.Forms.MenuItem()
        Me.ImportPendingOrdersMnu = New System.Windows.Forms.MenuItem()
        Me.ChangeAlternatingBackColorMnu = New System.Windows.Forms.MenuItem()
        Me.VersionMnu = New System.Windows.Forms.MenuItem()
        Me.ConFigQuickBooksMnu = New System.Windows.Forms.MenuItem()
        Me.QuickBooksExportPurchaseMnu = New System.Windows.Forms.MenuItem()
        Me.QuickBooksExportSalesMnu = New System.Windows.Forms.MenuItem()
        Me.SynchronizeVicPOMnu = New System.Windows.Forms.MenuItem()
        Me.SynchronizeVicSOMnu = New System.Windows.Forms.MenuItem()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.UserNameLbl = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DatabaseDirLbl = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.TorbeLixSpanishLabel1 = New System.Windows.Forms.Label()
        Me.TorbeLixLogo = New System.Windows.Forms.PictureBox()
        Me.DateLbl = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TorbeLixLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ExitMnu, Me.ItemMasterMnu, Me.SalesMenu, Me.PurchaseMnu, Me.CustomerMnu, Me.SupplierMnu, Me.EmployeeMnu, Me.CategoryMnu, Me.BarcoderReqMnu, Me.AssemblyMnu, Me.AccountMnu, Me.CostCodeMenu1, Me.WorkOrderTravelerMnu, Me.RMAMainMenu, Me.InventoryMnu, Me.UtilitiesMnu})
        '
        'ExitMnu
        '
        Me.ExitMnu.Index = 0
        resources.ApplyResources(Me.ExitMnu, "ExitMnu")
        '
        'ItemMasterMnu
        '
        Me.ItemMasterMnu.Index = 1
        resources.ApplyResources(Me.ItemMasterMnu, "ItemMasterMnu")
        '
        'SalesMenu
        '
        Me.SalesMenu.Index = 2
        Me.SalesMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ScanSalesMnu, Me.PackingListMnu, Me.SalesReport, Me.SalesOrderTemplateMnu, Me.PendingOrdersMnu, Me.ProposalMnu})
        resources.ApplyResources(Me.SalesMenu, "SalesMenu")
        '
        'ScanSalesMnu
        '
        Me.ScanSalesMnu.Index = 0
        resources.ApplyResources(Me.ScanSalesMnu, "ScanSalesMnu")
        '
        'PackingListMnu
        '
        Me.PackingListMnu.Index = 1
        resources.ApplyResources(Me.PackingListMnu, "PackingListMnu")
        '
        'SalesReport
        '
        Me.SalesReport.Index = 2
        Me.SalesReport.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.GrossProfitMnu, Me.SalesReportsMnu, Me.ProposalReportsMnu, Me.SalesWithPackingListMnu})
        resources.ApplyResources(Me.SalesReport, "SalesReport")
        '
        'GrossProfitMnu
        '
        Me.GrossProfitMnu.Index = 0
        resources.ApplyResources(Me.GrossProfitMnu, "GrossProfitMnu")
        '
        'SalesReportsMnu
        '
        Me.SalesReportsMnu.Index = 1
        resources.ApplyResources(Me.SalesReportsMnu, "SalesReportsMnu")
        '
        'ProposalReportsMnu
        '
        Me.ProposalReportsMnu.Index = 2
        resources.ApplyResources(Me.ProposalReportsMnu, "ProposalReportsMnu")
        '
        'SalesWithPackingListMnu
        '
        Me.SalesWithPackingListMnu.Index = 3
        resources.ApplyResources(Me.SalesWithPackingListMnu, "SalesWithPackingListMnu")
        '
        'SalesOrderTemplateMnu
        '
        Me.SalesOrderTemplateMnu.Index = 3
        resources.ApplyResources(Me.SalesOrderTemplateMnu, "SalesOrderTemplateMnu")
        '
        'PendingOrdersMnu
        '
        Me.PendingOrdersMnu.Index = 4
        resources.ApplyResources(Me.PendingOrdersMnu, "PendingOrdersMnu")
        '
        'ProposalMnu
        '
        Me.ProposalMnu.Index = 5
        resources.ApplyResources(Me.ProposalMnu, "ProposalMnu")
        '
        'PurchaseMnu
        '
        Me.PurchaseMnu.Index = 3
        Me.PurchaseMnu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ScanPurchaseMnu, Me.SpeedPurchaseMnu, Me.PurchaseReportMnu, Me.QuotationMnu, Me.ViewEnterUnitsMnu})
        resources.ApplyResources(Me.PurchaseMnu, "PurchaseMnu")
        '
        'ScanPurchaseMnu
        '
        Me.ScanPurchaseMnu.Index = 0
        resources.ApplyResources(Me.ScanPurchaseMnu, "ScanPurchaseMnu")
        '
        'SpeedPurchaseMnu
        '
        Me.SpeedPurchaseMnu.Index = 1
        resources.ApplyResources(Me.SpeedPurchaseMnu, "SpeedPurchaseMnu")
        '
        'PurchaseReportMnu
        '
        Me.PurchaseReportMnu.Index = 2
        Me.PurchaseReportMnu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.PurchaseReportMnu1, Me.ReceivingReportMnu})
        resources.ApplyResources(Me.PurchaseReportMnu, "PurchaseReportMnu")
        '
        'PurchaseReportMnu1
        '
        Me.PurchaseReportMnu1.Index = 0
        resources.ApplyResources(Me.PurchaseReportMnu1, "PurchaseReportMnu1")
        '
        'ReceivingReportMnu
        '
        Me.ReceivingReportMnu.Index = 1
        resources.ApplyResources(Me.ReceivingReportMnu, "ReceivingReportMnu")
        '
        'QuotationMnu
        '
        Me.QuotationMnu.Index = 3
        resources.ApplyResources(Me.QuotationMnu, "QuotationMnu")
        '
        'ViewEnterUnitsMnu
        '
        Me.ViewEnterUnitsMnu.Index = 4
        resources.ApplyResources(Me.ViewEnterUnitsMnu, "ViewEnterUnitsMnu")
        '
        'CustomerMnu
        '
        Me.CustomerMnu.Index = 4
        Me.CustomerMnu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ScanCustomerMnu})
        resources.ApplyResources(Me.CustomerMnu, "CustomerMnu")
        '
        'ScanCustomerMnu
        '
        Me.ScanCustomerMnu.Index = 0
        resources.ApplyResources(Me.ScanCustomerMnu, "ScanCustomerMnu")
        '
        'SupplierMnu
        '
        Me.SupplierMnu.Index = 5
        Me.SupplierMnu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ScanSupplierMnu, Me.VendorReportMnu})
        resources.ApplyResources(Me.SupplierMnu, "SupplierMnu")
        '
        'ScanSupplierMnu
        '
        Me.ScanSupplierMnu.Index = 0
        resources.ApplyResources(Me.ScanSupplierMnu, "ScanSupplierMnu")
        '
        'VendorReportMnu
        '
        Me.VendorReportMnu.Index = 1
        resources.ApplyResources(Me.VendorReportMnu, "VendorReportMnu")
        '
        'EmployeeMnu
        '
        Me.EmployeeMnu.Index = 6
        Me.EmployeeMnu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.EmployeeViewEditMnu, Me.GenerateEmployeeBarcodeMnu})
        resources.ApplyResources(Me.EmployeeMnu, "EmployeeMnu")
        '
        'EmployeeViewEditMnu
        '
        Me.EmployeeViewEditMnu.Index = 0
        resources.ApplyResources(Me.EmployeeViewEditMnu, "EmployeeViewEditMnu")
        '
        'GenerateEmployeeBarcodeMnu
        '
        Me.GenerateEmployeeBarcodeMnu.Index = 1
        Me.GenerateEmployeeBarcodeMnu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.EmployeeBarcode_Labelright_ZebraMnu, Me.EmployeeBarcodeCrystalReports})
        resources.ApplyResources(Me.GenerateEmployeeBarcodeMnu, "GenerateEmployeeBarcodeMnu")
        '
        'EmployeeBarcode_Labelright_ZebraMnu
        '
        Me.EmployeeBarcode_Labelright_ZebraMnu.Index = 0
        resources.ApplyResources(Me.EmployeeBarcode_Labelright_ZebraMnu, "EmployeeBarcode_Labelright_ZebraMnu")
        '
        'EmployeeBarcodeCrystalReports
        '
        Me.EmployeeBarcodeCrystalReports.Index = 1
        resources.ApplyResources(Me.EmployeeBarcodeCrystalReports, "EmployeeBarcodeCrystalReports")
        '
        'CategoryMnu
        '
        Me.CategoryMnu.Index = 7
        resources.ApplyResources(Me.CategoryMnu, "CategoryMnu")
        '
        'BarcoderReqMnu
        '
        Me.BarcoderReqMnu.Index = 8
        Me.BarcoderReqMnu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.StkRoomReqMnu, Me.UploadRemoteDataMnu})
        resources.ApplyResources(Me.BarcoderReqMnu, "BarcoderReqMnu")
        '
        'StkRoomReqMnu
        '
        Me.StkRoomReqMnu.Index = 0
        resources.ApplyResources(Me.StkRoomReqMnu, "StkRoomReqMnu")
        '
        'UploadRemoteDataMnu
        '
        Me.UploadRemoteDataMnu.Index = 1
        resources.ApplyResources(Me.UploadRemoteDataMnu, "UploadRemoteDataMnu")
        '
        'AssemblyMnu
        '
        Me.AssemblyMnu.Index = 9
        Me.AssemblyMnu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.AssyVewMnu, Me.WorkOrderMnu, Me.PlanMnu, Me.DisplayBurdenCostMnu, Me.AssemblyReleaseMnu, Me.ECOMnu, Me.BuildOrdersMnu, Me.CreateEditAyyemblyTemplateMnu})
        resources.ApplyResources(Me.AssemblyMnu, "AssemblyMnu")
        '
        'AssyVewMnu
        '
        Me.AssyVewMnu.Index = 0
        resources.ApplyResources(Me.AssyVewMnu, "AssyVewMnu")
        '
        'WorkOrderMnu
        '
        Me.WorkOrderMnu.Index = 1
        Me.WorkOrderMnu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ViewEnterWorkOrderMnu, Me.ViewQtyInWipMnu, Me.ViewWipShortageMnu, Me.WorkOrderReportMnu})
        resources.ApplyResources(Me.WorkOrderMnu, "WorkOrderMnu")
        '
        'ViewEnterWorkOrderMnu
        '
        Me.ViewEnterWorkOrderMnu.Index = 0
        resources.ApplyResources(Me.ViewEnterWorkOrderMnu, "ViewEnterWorkOrderMnu")
        '
        'ViewQtyInWipMnu
        '
        Me.ViewQtyInWipMnu.Index = 1
        resources.ApplyResources(Me.ViewQtyInWipMnu, "ViewQtyInWipMnu")
        '
        'ViewWipShortageMnu
        '
        Me.ViewWipShortageMnu.Index = 2
        resources.ApplyResources(Me.ViewWipShortageMnu, "ViewWipShortageMnu")
        '
        'WorkOrderReportMnu
        '
        Me.WorkOrderReportMnu.Index = 3
        resources.ApplyResources(Me.WorkOrderReportMnu, "WorkOrderReportMnu")
        '
        'PlanMnu
        '
        Me.PlanMnu.Index = 2
        resources.ApplyResources(Me.PlanMnu, "PlanMnu")
        '
        'DisplayBurdenCostMnu
        '
        Me.DisplayBurdenCostMnu.Index = 3
        resources.ApplyResources(Me.DisplayBurdenCostMnu, "DisplayBurdenCostMnu")
        '
        'AssemblyReleaseMnu
        '
        Me.AssemblyReleaseMnu.Index = 4
        resources.ApplyResources(Me.AssemblyReleaseMnu, "AssemblyReleaseMnu")
        '
        'ECOMnu
        '
        Me.ECOMnu.Index = 5
        Me.ECOMnu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.EcoViewEnterMnu, Me.EcoReportMnu})
        resources.ApplyResources(Me.ECOMnu, "ECOMnu")
        '
        'EcoViewEnterMnu
        '
        Me.EcoViewEnterMnu.Index = 0
        resources.ApplyResources(Me.EcoViewEnterMnu, "EcoViewEnterMnu")
        '
        'EcoReportMnu
        '
        Me.EcoReportMnu.Index = 1
        resources.ApplyResources(Me.EcoReportMnu, "EcoReportMnu")
        '
        'BuildOrdersMnu
        '
        Me.BuildOrdersMnu.Index = 6
        resources.ApplyResources(Me.BuildOrdersMnu, "BuildOrdersMnu")
        '
        'CreateEditAyyemblyTemplateMnu
        '
        Me.CreateEditAyyemblyTemplateMnu.Index = 7
        resources.ApplyResources(Me.CreateEditAyyemblyTemplateMnu, "CreateEditAyyemblyTemplateMnu")
        '
        'AccountMnu
        '
        Me.AccountMnu.Index = 10
        Me.AccountMnu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.AddReqnamesMnu, Me.GenerateAccountBarcodeMnu})
        resources.ApplyResources(Me.AccountMnu, "AccountMnu")
        '
        'AddReqnamesMnu
        '
        Me.AddReqnamesMnu.Index = 0
        resources.ApplyResources(Me.AddReqnamesMnu, "AddReqnamesMnu")
        '
        'GenerateAccountBarcodeMnu
        '
        Me.GenerateAccountBarcodeMnu.Index = 1
        Me.GenerateAccountBarcodeMnu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.AccountLabelsLabelRIGHT, Me.AccountLabelsCrystal})
        resources.ApplyResources(Me.GenerateAccountBarcodeMnu, "GenerateAccountBarcodeMnu")
        '
        'AccountLabelsLabelRIGHT
        '
        Me.AccountLabelsLabelRIGHT.Index = 0
        resources.ApplyResources(Me.AccountLabelsLabelRIGHT, "AccountLabelsLabelRIGHT")
        '
        'AccountLabelsCrystal
        '
        Me.AccountLabelsCrystal.Index = 1
        resources.ApplyResources(Me.AccountLabelsCrystal, "AccountLabelsCrystal")
        '
        'CostCodeMenu1
        '
        Me.CostCodeMenu1.Index = 11
        Me.CostCodeMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.CostCodesMnu})
        resources.ApplyResources(Me.CostCodeMenu1, "CostCodeMenu1")
        '
        'CostCodesMnu
        '
        Me.CostCodesMnu.Index = 0
        resources.ApplyResources(Me.CostCodesMnu, "CostCodesMnu")
        '
        'WorkOrderTravelerMnu
        '
        Me.WorkOrderTravelerMnu.Index = 12
        Me.WorkOrderTravelerMnu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ViewEnterWorkOrderTravelerMnu, Me.OperationsMnu, Me.ProcessSignOffMnu, Me.WorkOrderFooterMnu, Me.TravelerListViewMnu, Me.TravelerInformationBox})
        resources.ApplyResources(Me.WorkOrderTravelerMnu, "WorkOrderTravelerMnu")
        '
        'ViewEnterWorkOrderTravelerMnu
        '
        Me.ViewEnterWorkOrderTravelerMnu.Index = 0
        resources.ApplyResources(Me.ViewEnterWorkOrderTravelerMnu, "ViewEnterWorkOrderTravelerMnu")
        '
        'OperationsMnu
        '
        Me.OperationsMnu.Index = 1
        Me.OperationsMnu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.AddEditOperationsMnu, Me.ViewEnterOperationsTemplate})
        resources.ApplyResources(Me.OperationsMnu, "OperationsMnu")
        '
        'AddEditOperationsMnu
        '
        Me.AddEditOperationsMnu.Index = 0
        resources.ApplyResources(Me.AddEditOperationsMnu, "AddEditOperationsMnu")
        '
        'ViewEnterOperationsTemplate
        '
        Me.ViewEnterOperationsTemplate.Index = 1
        resources.ApplyResources(Me.ViewEnterOperationsTemplate, "ViewEnterOperationsTemplate")
        '
        'ProcessSignOffMnu
        '
        Me.ProcessSignOffMnu.Index = 2
        Me.ProcessSignOffMnu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.AddEditProcessSignoffMnu, Me.ViewEnterProcessSignoffTemplateMnu})
        resources.ApplyResources(Me.ProcessSignOffMnu, "ProcessSignOffMnu")
        '
        'AddEditProcessSignoffMnu
        '
        Me.AddEditProcessSignoffMnu.Index = 0
        resources.ApplyResources(Me.AddEditProcessSignoffMnu, "AddEditProcessSignoffMnu")
        '
        'ViewEnterProcessSignoffTemplateMnu
        '
        Me.ViewEnterProcessSignoffTemplateMnu.Index = 1
        resources.ApplyResources(Me.ViewEnterProcessSignoffTemplateMnu, "ViewEnterProcessSignoffTemplateMnu")
        '
        'WorkOrderFooterMnu
        '
        Me.WorkOrderFooterMnu.Index = 3
        resources.ApplyResources(Me.WorkOrderFooterMnu, "WorkOrderFooterMnu")
        '
        'TravelerListViewMnu
        '
        Me.TravelerListViewMnu.Index = 4
        resources.ApplyResources(Me.TravelerListViewMnu, "TravelerListViewMnu")
        '
        'TravelerInformationBox
        '
        Me.TravelerInformationBox.Index = 5
        resources.ApplyResources(Me.TravelerInformationBox, "TravelerInformationBox")
        '
        'RMAMainMenu
        '
        Me.RMAMainMenu.Index = 13
        Me.RMAMainMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.RMAViewEnterMnu})
        resources.ApplyResources(Me.RMAMainMenu, "RMAMainMenu")
        '
        'RMAViewEnterMnu
        '
        Me.RMAViewEnterMnu.Index = 0
        resources.ApplyResources(Me.RMAViewEnterMnu, "RMAViewEnterMnu")
        '
        'InventoryMnu
        '
        Me.InventoryMnu.Index = 14
        Me.InventoryMnu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ScanInventory, Me.FindWhereUsedMnu, Me.ViewOrdersMnu, Me.ViewRequisitionInfoMnu, Me.ViewPartsToReorderMnu, Me.ViewInvAdjustment, Me.CacInventoryCostMnu, Me.InventoryReoprtMenu, Me.ResizeAndUploadImageMnu, Me.PrintLabelMnu, Me.RequisitionMnu, Me.SerialNumbersMnu, Me.BackOrderMnu, Me.AddStockroomOrdersMnu, Me.AddWarehouseMnu, Me.WarehouseTransferMnu, Me.UsageReportMnu})
        resources.ApplyResources(Me.InventoryMnu, "InventoryMnu")
        '
        'ScanInventory
        '
        Me.ScanInventory.Index = 0
        resources.ApplyResources(Me.ScanInventory, "ScanInventory")
        '
        'FindWhereUsedMnu
        '
        Me.FindWhereUsedMnu.Index = 1
        resources.ApplyResources(Me.FindWhereUsedMnu, "FindWhereUsedMnu")
        '
        'ViewOrdersMnu
        '
        Me.ViewOrdersMnu.Index = 2
        resources.ApplyResources(Me.ViewOrdersMnu, "ViewOrdersMnu")
        '
        'ViewRequisitionInfoMnu
        '
        Me.ViewRequisitionInfoMnu.Index = 3
        resources.ApplyResources(Me.ViewRequisitionInfoMnu, "ViewRequisitionInfoMnu")
        '
        'ViewPartsToReorderMnu
        '
        Me.ViewPartsToReorderMnu.Index = 4
        resources.ApplyResources(Me.ViewPartsToReorderMnu, "ViewPartsToReorderMnu")
        '
        'ViewInvAdjustment
        '
        Me.ViewInvAdjustment.Index = 5
        resources.ApplyResources(Me.ViewInvAdjustment, "ViewInvAdjustment")
        '
        'CacInventoryCostMnu
        '
        Me.CacInventoryCostMnu.Index = 6
        resources.ApplyResources(Me.CacInventoryCostMnu, "CacInventoryCostMnu")
        '
        'InventoryReoprtMenu
        '
        Me.InventoryReoprtMenu.Index = 7
        resources.ApplyResources(Me.InventoryReoprtMenu, "InventoryReoprtMenu")
        '
        'ResizeAndUploadImageMnu
        '
        Me.ResizeAndUploadImageMnu.Index = 8
        resources.ApplyResources(Me.ResizeAndUploadImageMnu, "ResizeAndUploadImageMnu")
        '
        'PrintLabelMnu
        '
        Me.PrintLabelMnu.Index = 9
        Me.PrintLabelMnu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.PrintInvLabels1Mnu, Me.PrintInvLabelsCrystal})
        resources.ApplyResources(Me.PrintLabelMnu, "PrintLabelMnu")
        '
        'PrintInvLabels1Mnu
        '
        Me.PrintInvLabels1Mnu.Index = 0
        resources.ApplyResources(Me.PrintInvLabels1Mnu, "PrintInvLabels1Mnu")
        '
        'PrintInvLabelsCrystal
        '
        Me.PrintInvLabelsCrystal.Index = 1
        resources.ApplyResources(Me.PrintInvLabelsCrystal, "PrintInvLabelsCrystal")
        '
        'RequisitionMnu
        '
        Me.RequisitionMnu.Index = 10
        resources.ApplyResources(Me.RequisitionMnu, "RequisitionMnu")
        '
        'SerialNumbersMnu
        '
        Me.SerialNumbersMnu.Index = 11
        Me.SerialNumbersMnu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ViewAllSerialNumbersMnu, Me.FindSerialNumberUsageMnu, Me.PrintBarcodeSerialNumbersMnu})
        resources.ApplyResources(Me.SerialNumbersMnu, "SerialNumbersMnu")
        '
        'ViewAllSerialNumbersMnu
        '
        Me.ViewAllSerialNumbersMnu.Index = 0
        resources.ApplyResources(Me.ViewAllSerialNumbersMnu, "ViewAllSerialNumbersMnu")
        '
        'FindSerialNumberUsageMnu
        '
        Me.FindSerialNumberUsageMnu.Index = 1
        resources.ApplyResources(Me.FindSerialNumberUsageMnu, "FindSerialNumberUsageMnu")
        '
        'PrintBarcodeSerialNumbersMnu
        '
        Me.PrintBarcodeSerialNumbersMnu.Index = 2
        Me.PrintBarcodeSerialNumbersMnu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.PrintSerialNumbersLabelRight_Zebra, Me.PrintSerialNumbers_Crystal})
        resources.ApplyResources(Me.PrintBarcodeSerialNumbersMnu, "PrintBarcodeSerialNumbersMnu")
        '
        'PrintSerialNumbersLabelRight_Zebra
        '
        Me.PrintSerialNumbersLabelRight_Zebra.Index = 0
        resources.ApplyResources(Me.PrintSerialNumbersLabelRight_Zebra, "PrintSerialNumbersLabelRight_Zebra")
        '
        'PrintSerialNumbers_Crystal
        '
        Me.PrintSerialNumbers_Crystal.Index = 1
        resources.ApplyResources(Me.PrintSerialNumbers_Crystal, "PrintSerialNumbers_Crystal")
        '
        'BackOrderMnu
        '
        Me.BackOrderMnu.Index = 12
        resources.ApplyResources(Me.BackOrderMnu, "BackOrderMnu")
        '
        'AddStockroomOrdersMnu
        '
        Me.AddStockroomOrdersMnu.Index = 13
        resources.ApplyResources(Me.AddStockroomOrdersMnu, "AddStockroomOrdersMnu")
        '
        'AddWarehouseMnu
        '
        Me.AddWarehouseMnu.Index = 14
        resources.ApplyResources(Me.AddWarehouseMnu, "AddWarehouseMnu")
        '
        'WarehouseTransferMnu
        '
        Me.WarehouseTransferMnu.Index = 15
        resources.ApplyResources(Me.WarehouseTransferMnu, "WarehouseTransferMnu")
        '
        'UsageReportMnu
        '
        Me.UsageReportMnu.Index = 16
        resources.ApplyResources(Me.UsageReportMnu, "UsageReportMnu")
        '
        'UtilitiesMnu
        '
        Me.UtilitiesMnu.Index = 15
        Me.UtilitiesMnu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.ConfigMnu, Me.Configure_2Mnu, Me.PasswordMnu, Me.ChangeBarcodePromptMnu, Me.ChangeLastPoNumMnu, Me.ChangeLastSoNumMnu, Me.ChangeLstProposalMnu, Me.ChangLastStockNumMnu, Me.ChangeLastWOMnu, Me.ChangeLastEcoNumMnu, Me.ChangeLastQuoteNumMnu, Me.ChangeLastCartNumMnu, Me.ChangeLastRMANumMnu, Me.ChangeAssyNumMnu, Me.ChangeInventoryMnu, Me.SerialNumberConditionsMnu, Me.ChangeBurdenCostMnu, Me.ChangeDefaultWarehouseMnu, Me.PrintFunctionBarcodesMnu, Me.ShippingAccountNumMnu, Me.TransferSingle_MultiInventoryMnu, Me.ImportPendingOrdersMnu, Me.ChangeAlternatingBackColorMnu, Me.VersionMnu, Me.ConFigQuickBooksMnu, Me.QuickBooksExportPurchaseMnu, Me.QuickBooksExportSalesMnu, Me.SynchronizeVicPOMnu, Me.SynchronizeVicSOMnu})
        resources.ApplyResources(Me.UtilitiesMnu, "UtilitiesMnu")
        '
        'ConfigMnu
        '
        Me.ConfigMnu.Index = 0
        resources.ApplyResources(Me.ConfigMnu, "ConfigMnu")
        '
        'Configure_2Mnu
        '
        Me.Configure_2Mnu.Index = 1
        resources.ApplyResources(Me.Configure_2Mnu, "Configure_2Mnu")
        '
        'PasswordMnu
        '
        Me.PasswordMnu.Index = 2
        resources.ApplyResources(Me.PasswordMnu, "PasswordMnu")
        '
        'ChangeBarcodePromptMnu
        '
        Me.ChangeBarcodePromptMnu.Index = 3
        resources.ApplyResources(Me.ChangeBarcodePromptMnu, "ChangeBarcodePromptMnu")
        '
        'ChangeLastPoNumMnu
        '
        Me.ChangeLastPoNumMnu.Index = 4
        resources.ApplyResources(Me.ChangeLastPoNumMnu, "ChangeLastPoNumMnu")
        '
        'ChangeLastSoNumMnu
        '
        Me.ChangeLastSoNumMnu.Index = 5
        resources.ApplyResources(Me.ChangeLastSoNumMnu, "ChangeLastSoNumMnu")
        '
        'ChangeLstProposalMnu
        '
        Me.ChangeLstProposalMnu.Index = 6
        resources.ApplyResources(Me.ChangeLstProposalMnu, "ChangeLstProposalMnu")
        '
        'ChangLastStockNumMnu
        '
        Me.ChangLastStockNumMnu.Index = 7
        resources.ApplyResources(Me.ChangLastStockNumMnu, "ChangLastStockNumMnu")
        '
        'ChangeLastWOMnu
        '
        Me.ChangeLastWOMnu.Index = 8
        resources.ApplyResources(Me.ChangeLastWOMnu, "ChangeLastWOMnu")
        '
        'ChangeLastEcoNumMnu
        '
        Me.ChangeLastEcoNumMnu.Index = 9
        resources.ApplyResources(Me.ChangeLastEcoNumMnu, "ChangeLastEcoNumMnu")
        '
        'ChangeLastQuoteNumMnu
        '
        Me.ChangeLastQuoteNumMnu.Index = 10
        resources.ApplyResources(Me.ChangeLastQuoteNumMnu, "ChangeLastQuoteNumMnu")
        '
        'ChangeLastCartNumMnu
        '
        Me.ChangeLastCartNumMnu.Index = 11
        resources.ApplyResources(Me.ChangeLastCartNumMnu, "ChangeLastCartNumMnu")
        '
        'ChangeLastRMANumMnu
        '
        Me.ChangeLastRMANumMnu.Index = 12
        resources.ApplyResources(Me.ChangeLastRMANumMnu, "ChangeLastRMANumMnu")
        '
        'ChangeAssyNumMnu
        '
        Me.ChangeAssyNumMnu.Index = 13
        resources.ApplyResources(Me.ChangeAssyNumMnu, "ChangeAssyNumMnu")
        '
        'ChangeInventoryMnu
        '
        Me.ChangeInventoryMnu.Index = 14
        resources.ApplyResources(Me.ChangeInventoryMnu, "ChangeInventoryMnu")
        '
        'SerialNumberConditionsMnu
        '
        Me.SerialNumberConditionsMnu.Index = 15
        resources.ApplyResources(Me.SerialNumberConditionsMnu, "SerialNumberConditionsMnu")
        '
        'ChangeBurdenCostMnu
        '
        Me.ChangeBurdenCostMnu.Index = 16
        resources.ApplyResources(Me.ChangeBurdenCostMnu, "ChangeBurdenCostMnu")
        '
        'ChangeDefaultWarehouseMnu
        '
        Me.ChangeDefaultWarehouseMnu.Index = 17
        resources.ApplyResources(Me.ChangeDefaultWarehouseMnu, "ChangeDefaultWarehouseMnu")
        '
        'PrintFunctionBarcodesMnu
        '
        Me.PrintFunctionBarcodesMnu.Index = 18
        Me.PrintFunctionBarcodesMnu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.PrintFunctionBarcodes_LabelRight_Zebra, Me.PrintFunctionBarcodesCrystal})
        resources.ApplyResources(Me.PrintFunctionBarcodesMnu, "PrintFunctionBarcodesMnu")
        '
        'PrintFunctionBarcodes_LabelRight_Zebra
        '
        Me.PrintFunctionBarcodes_LabelRight_Zebra.Index = 0
        resources.ApplyResources(Me.PrintFunctionBarcodes_LabelRight_Zebra, "PrintFunctionBarcodes_LabelRight_Zebra")
        '
        'PrintFunctionBarcodesCrystal
        '
        Me.PrintFunctionBarcodesCrystal.Index = 1
        resources.ApplyResources(Me.PrintFunctionBarcodesCrystal, "PrintFunctionBarcodesCrystal")
        '
        'ShippingAccountNumMnu
        '
        Me.ShippingAccountNumMnu.Index = 19
        resources.ApplyResources(Me.ShippingAccountNumMnu, "ShippingAccountNumMnu")
        '
        'TransferSingle_MultiInventoryMnu
        '
        Me.TransferSingle_MultiInventoryMnu.Index = 20
        resources.ApplyResources(Me.TransferSingle_MultiInventoryMnu, "TransferSingle_MultiInventoryMnu")
        '
        'ImportPendingOrdersMnu
        '
        Me.ImportPendingOrdersMnu.Index = 21
        resources.ApplyResources(Me.ImportPendingOrdersMnu, "ImportPendingOrdersMnu")
        '
        'ChangeAlternatingBackColorMnu
        '
        Me.ChangeAlternatingBackColorMnu.Index = 22
        resources.ApplyResources(Me.ChangeAlternatingBackColorMnu, "ChangeAlternatingBackColorMnu")
        '
        'VersionMnu
        '
        Me.VersionMnu.Index = 23
        resources.ApplyResources(Me.VersionMnu, "VersionMnu")
        '
        'ConFigQuickBooksMnu
        '
        Me.ConFigQuickBooksMnu.Index = 24
        resources.ApplyResources(Me.ConFigQuickBooksMnu, "ConFigQuickBooksMnu")
        '
        'QuickBooksExportPurchaseMnu
        '
        Me.QuickBooksExportPurchaseMnu.Index = 25
        resources.ApplyResources(Me.QuickBooksExportPurchaseMnu, "QuickBooksExportPurchaseMnu")
        '
        'QuickBooksExportSalesMnu
        '
        Me.QuickBooksExportSalesMnu.Index = 26
        resources.ApplyResources(Me.QuickBooksExportSalesMnu, "QuickBooksExportSalesMnu")
        '
        'SynchronizeVicPOMnu
        '
        Me.SynchronizeVicPOMnu.Index = 27
        resources.ApplyResources(Me.SynchronizeVicPOMnu, "SynchronizeVicPOMnu")
        '
        'SynchronizeVicSOMnu
        '
        Me.SynchronizeVicSOMnu.Index = 28
        resources.ApplyResources(Me.SynchronizeVicSOMnu, "SynchronizeVicSOMnu")
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'UserNameLbl
        '
        Me.UserNameLbl.ForeColor = System.Drawing.Color.Blue
        resources.ApplyResources(Me.UserNameLbl, "UserNameLbl")
        Me.UserNameLbl.Name = "UserNameLbl"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'DatabaseDirLbl
        '
        Me.DatabaseDirLbl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.DatabaseDirLbl, "DatabaseDirLbl")
        Me.DatabaseDirLbl.Name = "DatabaseDirLbl"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Name = "Label3"
        '
        'PictureBox2
        '
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'ProgressBar1
        '
        resources.ApplyResources(Me.ProgressBar1, "ProgressBar1")
        Me.ProgressBar1.Name = "ProgressBar1"
        '
        'ProgressBar2
        '
        resources.ApplyResources(Me.ProgressBar2, "ProgressBar2")
        Me.ProgressBar2.Name = "ProgressBar2"
        '
        'TorbeLixSpanishLabel1
        '
        resources.ApplyResources(Me.TorbeLixSpanishLabel1, "TorbeLixSpanishLabel1")
        Me.TorbeLixSpanishLabel1.Name = "TorbeLixSpanishLabel1"
        '
        'TorbeLixLogo
        '
        resources.ApplyResources(Me.TorbeLixLogo, "TorbeLixLogo")
        Me.TorbeLixLogo.Name = "TorbeLixLogo"
        Me.TorbeLixLogo.TabStop = False
        '
        'DateLbl
        '
        resources.ApplyResources(Me.DateLbl, "DateLbl")
        Me.DateLbl.Name = "DateLbl"
        '
        'MainForm
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.DateLbl)
        Me.Controls.Add(Me.TorbeLixLogo)
        Me.Controls.Add(Me.TorbeLixSpanishLabel1)
        Me.Controls.Add(Me.ProgressBar2)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DatabaseDirLbl)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.UserNameLbl)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Menu = Me.MainMenu1
        Me.Name = "MainForm"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TorbeLixLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
