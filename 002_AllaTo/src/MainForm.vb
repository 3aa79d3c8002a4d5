' Builds the application's main window. The constructor chooses the thread's culture from a
' language setting before the controls are created, and Dispose releases the component container
' that the form owns. The rest of the class declares the form's menu tree, labels, picture boxes
' and progress bars as WithEvents fields. That lets handlers elsewhere in the partial class attach
' to them through Handles clauses. Inside the constructor the order is fixed: the language setup
' is read first, then the culture is set, and only then are the controls initialized.
#Region "Imports"

Imports System.Data.SqlClient
Imports AllaTo.PRIDANIA
Imports AllaTo.IniUtils
Imports AMS.Profile

#End Region

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Applies the language choice once per form instance. When the flag is anything other than 1,
    ''' the thread keeps whatever cultures it already had, and nothing is forced back to a default.
    ''' </summary>
    Public Sub New()
        ' The ConnectionStrings instance is created only to call ReadLanguageSetup. It is not kept
        ' in a field and goes out of scope when the constructor ends.
        Dim connStrings As New ConnectionStrings
        connStrings.ReadLanguageSetup()
        ' The flag is tested right after ReadLanguageSetup, so that call has to come first for its
        ' effect to be seen here. Only the value 1 switches the language; a value such as 0 or 2
        ' leaves both cultures untouched.
        If GlobalS.LanguageFlag = 1 Then
            ' CurrentCulture controls number, date and currency formatting and parsing on this
            ' thread, such as which decimal and group separators appear in displayed amounts.
            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("es-AR")
            ' The .NET resource manager uses CurrentUICulture to pick localized strings. Setting
            ' it before InitializeComponent means localized resources loaded while the controls
            ' are built come from the es-AR set. Both cultures change for the calling thread only,
            ' and other threads keep their own.
            System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("es-AR")
        End If
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Disposes the component container only when disposing is True, meaning the call came from
    ''' Dispose() and not from the finalizer. MyBase.Dispose runs in both cases, so the base form
    ''' can still release its own resources.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can be Nothing if no component needing the container was added, so it is
        ' checked before disposal.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Holds non-control components owned by this form. Their lifetime ends when the container is
    ''' disposed in Dispose.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A WithEvents field lets a method declare Handles Field.Event. If the field is reassigned,
    ''' those handlers are detached from the old object and attached to the new one. The menu items
    ''' that follow are grouped by area, such as sales, purchasing, customers, suppliers,
    ''' assemblies, inventory, requisitions and utilities.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents ExitMnu As System.Windows.Forms.MenuItem
    Friend WithEvents SalesMenu As System.Windows.Forms.MenuItem
    Friend WithEvents ScanSalesMnu As System.Windows.Forms.MenuItem
    Friend WithEvents SalesReport As System.Windows.Forms.MenuItem
    Friend WithEvents GrossProfitMnu As System.Windows.Forms.MenuItem
    Friend WithEvents SalesReportsMnu As System.Windows.Forms.MenuItem
    Friend WithEvents SalesOrderTemplateMnu As System.Windows.Forms.MenuItem
    Friend WithEvents PackingListMnu As System.Windows.Forms.MenuItem
    Friend WithEvents PendingOrdersMnu As System.Windows.Forms.MenuItem
    Friend WithEvents PurchaseMnu As System.Windows.Forms.MenuItem
    Friend WithEvents ScanPurchaseMnu As System.Windows.Forms.MenuItem
    Friend WithEvents SpeedPurchaseMnu As System.Windows.Forms.MenuItem
    Friend WithEvents PurchaseReportMnu As System.Windows.Forms.MenuItem
    Friend WithEvents CustomerMnu As System.Windows.Forms.MenuItem
    Friend WithEvents ScanCustomerMnu As System.Windows.Forms.MenuItem
    Friend WithEvents SupplierMnu As System.Windows.Forms.MenuItem
    Friend WithEvents ScanSupplierMnu As System.Windows.Forms.MenuItem
    Friend WithEvents VendorReportMnu As System.Windows.Forms.MenuItem
    Friend WithEvents EmployeeMnu As System.Windows.Forms.MenuItem
    Friend WithEvents EmployeeViewEditMnu As System.Windows.Forms.MenuItem
    Friend WithEvents GenerateEmployeeBarcodeMnu As System.Windows.Forms.MenuItem
    Friend WithEvents CategoryMnu As System.Windows.Forms.MenuItem
    Friend WithEvents StkRoomReqMnu As System.Windows.Forms.MenuItem
    Friend WithEvents UploadRemoteDataMnu As System.Windows.Forms.MenuItem
    Friend WithEvents AssemblyMnu As System.Windows.Forms.MenuItem
    Friend WithEvents AssyVewMnu As System.Windows.Forms.MenuItem
    Friend WithEvents WorkOrderMnu As System.Windows.Forms.MenuItem
    Friend WithEvents PlanMnu As System.Windows.Forms.MenuItem
    Friend WithEvents DisplayBurdenCostMnu As System.Windows.Forms.MenuItem
    Friend WithEvents AssemblyReleaseMnu As System.Windows.Forms.MenuItem
    Friend WithEvents ECOMnu As System.Windows.Forms.MenuItem
    Friend WithEvents EcoViewEnterMnu As System.Windows.Forms.MenuItem
    Friend WithEvents EcoReportMnu As System.Windows.Forms.MenuItem
    Friend WithEvents AccountMnu As System.Windows.Forms.MenuItem
    Friend WithEvents AddReqnamesMnu As System.Windows.Forms.MenuItem
    Friend WithEvents GenerateAccountBarcodeMnu As System.Windows.Forms.MenuItem
    Friend WithEvents InventoryMnu As System.Windows.Forms.MenuItem
    Friend WithEvents ScanInventory As System.Windows.Forms.MenuItem
    Friend WithEvents ViewOrdersMnu As System.Windows.Forms.MenuItem
    Friend WithEvents ViewRequisitionInfoMnu As System.Windows.Forms.MenuItem
    Friend WithEvents ViewPartsToReorderMnu As System.Windows.Forms.MenuItem
    Friend WithEvents ViewInvAdjustment As System.Windows.Forms.MenuItem
    Friend WithEvents CacInventoryCostMnu As System.Windows.Forms.MenuItem
    Friend WithEvents InventoryReoprtMenu As System.Windows.Forms.MenuItem
    Friend WithEvents PrintLabelMnu As System.Windows.Forms.MenuItem
    Friend WithEvents RequisitionMnu As System.Windows.Forms.MenuItem
    Friend WithEvents BackOrderMnu As System.Windows.Forms.MenuItem
    Friend WithEvents AddStockroomOrdersMnu As System.Windows.Forms.MenuItem
    Friend WithEvents AddWarehouseMnu As System.Windows.Forms.MenuItem
    Friend WithEvents WarehouseTransferMnu As System.Windows.Forms.MenuItem
    Friend WithEvents UtilitiesMnu As System.Windows.Forms.MenuItem
    Friend WithEvents ConfigMnu As System.Windows.Forms.MenuItem
    Friend WithEvents PasswordMnu As System.Windows.Forms.MenuItem
    Friend WithEvents ChangeBarcodePromptMnu As System.Windows.Forms.MenuItem
    Friend WithEvents ChangeLastPoNumMnu As System.Windows.Forms.MenuItem
    Friend WithEvents ChangeLastSoNumMnu As System.Windows.Forms.MenuItem
    Friend WithEvents ChangLastStockNumMnu As System.Windows.Forms.MenuItem
    Friend WithEvents ChangeLastWOMnu As System.Windows.Forms.MenuItem

    ''' <summary>
    ''' These items sit in the same utilities group as the other ChangeLast fields above. Their
    ''' handlers bind to them by field name, so renaming a field means updating every Handles clause
    ''' that refers to it.
    ''' </summary>
    Friend WithEvents ChangeLastEcoNumMnu As System.Windows.Forms.MenuItem
    Friend WithEvents ChangeLastCartNumMnu As System.Windows.Forms.MenuItem
    Friend WithEvents ChangeAssyNumMnu As System.Windows.Forms.MenuItem
    Friend WithEvents ChangeInventoryMnu As System.Windows.Forms.MenuItem
    Friend WithEvents ChangeBurdenCostMnu As System.Windows.Forms.MenuItem
    Friend WithEvents ChangeDefaultWarehouseMnu As System.Windows.Forms.MenuItem

    Friend WithEvents PrintFunctionBarcodesMnu As System.Windows.Forms.MenuItem
    Friend WithEvents ShippingAccountNumMnu As System.Windows.Forms.MenuItem
    Friend WithEvents TransferSingle_MultiInventoryMnu As System.Windows.Forms.MenuItem
    Friend WithEvents ImportPendingOrdersMnu As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Non-menu controls are declared here too. As Friend fields, code anywhere in the same
    ''' assembly can reach them through a form instance, not only code in this class.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents UserNameLbl As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DatabaseDirLbl As System.Windows.Forms.Label
    Friend WithEvents BarcoderReqMnu As System.Windows.Forms.MenuItem
    Friend WithEvents EmployeeBarcode_Labelright_ZebraMnu As System.Windows.Forms.MenuItem
    Friend WithEvents EmployeeBarcodeCrystalReports As System.Windows.Forms.MenuItem
    Friend WithEvents PrintInvLabels1Mnu As System.Windows.Forms.MenuItem
    Friend WithEvents PrintInvLabelsCrystal As System.Windows.Forms.MenuItem
    Friend WithEvents ResizeAndUploadImageMnu As System.Windows.Forms.MenuItem
    Friend WithEvents PrintFunctionBarcodes_LabelRight_Zebra As System.Windows.Forms.MenuItem
    Friend WithEvents PrintFunctionBarcodesCrystal As System.Windows.Forms.MenuItem
    Friend WithEvents UsageReportMnu As System.Windows.Forms.MenuItem
    Friend WithEvents AccountLabelsLabelRIGHT As System.Windows.Forms.MenuItem
    Friend WithEvents AccountLabelsCrystal As System.Windows.Forms.MenuItem
    Friend WithEvents CostCodesMnu As System.Windows.Forms.MenuItem
    Friend WithEvents QuotationMnu As System.Windows.Forms.MenuItem
    Friend WithEvents ChangeLastQuoteNumMnu As System.Windows.Forms.MenuItem
    Friend WithEvents BuildOrdersMnu As System.Windows.Forms.MenuItem
    Friend WithEvents FindWhereUsedMnu As System.Windows.Forms.MenuItem
    Friend WithEvents VersionMnu As System.Windows.Forms.MenuItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ViewEnterUnitsMnu As System.Windows.Forms.MenuItem
    Friend WithEvents ChangeAlternatingBackColorMnu As System.Windows.Forms.MenuItem
    Friend WithEvents ItemMasterMnu As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' Two separate progress bars are declared. Code that reports progress must pick the right one
    ''' by name, because nothing in these declarations ties either bar to a specific task.
    ''' </summary>
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents WorkOrderTravelerMnu As System.Windows.Forms.MenuItem

    ''' <summary>
    ''' Operations and process sign-off entries are declared as plain menu items like the rest.
    ''' Nothing in the field type tells apart a top-level menu, a submenu and a leaf command; only
    ''' the menu structure built for the form does that.
    ''' </summary>
    Friend WithEvents OperationsMnu As System.Windows.Forms.MenuItem

    Friend WithEvents ProcessSignOffMnu As System.Windows.Forms.MenuItem
    Friend WithEvents AddEditOperationsMnu As System.Windows.Forms.MenuItem
    Friend WithEvents ViewEnterOperationsTemplate As System.Windows.Forms.MenuItem

    Friend WithEvents AddEditProcessSignoffMnu As System.Windows.Forms.MenuItem
    Friend WithEvents ViewEnterProcessSignoffTemplateMnu As System.Windows.Forms.MenuItem
    Friend WithEvents WorkOrderFooterMnu As System.Windows.Forms.MenuItem

    Friend WithEvents ViewEnterWorkOrderTravelerMnu As System.Windows.Forms.MenuItem
    Friend WithEvents ViewEnterWorkOrderMnu As System.Windows.Forms.MenuItem

    Friend WithEvents CreateEditAyyemblyTemplateMnu As System.Windows.Forms.MenuItem
    Friend WithEvents ViewQtyInWipMnu As System.Windows.Forms.MenuItem

    Friend WithEvents ViewWipShortageMnu As System.Windows.Forms.MenuItem
    Friend WithEvents SalesWithPackingListMnu As System.Windows.Forms.MenuItem

    Friend WithEvents WorkOrderReportMnu As System.Windows.Forms.MenuItem

    Friend WithEvents QuickBooksExportPurchaseMnu As System.Windows.Forms.MenuItem

    Friend WithEvents ConFigQuickBooksMnu As System.Windows.Forms.MenuItem
    Friend WithEvents TravelerListViewMnu As System.Windows.Forms.MenuItem
    Friend WithEvents QuickBooksExportSalesMnu As System.Windows.Forms.MenuItem
    Friend WithEvents SynchronizeVicPOMnu As System.Windows.Forms.MenuItem
    Friend WithEvents PurchaseReportMnu1 As System.Windows.Forms.MenuItem
    Friend WithEvents ReceivingReportMnu As System.Windows.Forms.MenuItem

    ''' <summary>
    ''' Last of the menu fields. A new menu item needs its own WithEvents field like these before a
    ''' handler can name it in a Handles clause.
    ''' </summary>
    Friend WithEvents ChangeLstProposalMnu As System.Windows.Forms.MenuItem
#End Region

End Class
