' Moves program settings between the GlobalS shared fields and two AMS.Profile files. The first is
' the workstation's Client_<product>.config beside the executable; the second is
' Server_AllaTo.Config under SystemBaseDir. SystemBaseDir must be set before any server-file
' method runs, and ReadSetup loads it from the client file before chaining to
' ReadActiveConnectionStrings and ReadDataBaseType. ReadConfig and the Save methods then load or
' store the shared business flags. Small Read/Save pairs handle prefixes, margins, accounting
' settings and form defaults through ByRef arguments or return values. A migration path turns an
' old WholeSale.ini into both files, and one routine rewrites an Inventory text column through
' OleDb.
Option Strict Off
Option Explicit On

Imports AMS.Profile
Imports Microsoft.Win32
Imports System
Imports System.Web.HttpUtility
Imports System.Xml
Imports System.IO

Namespace PRIDANIA
    ''' <summary>
    ''' Reads and writes two files. Server_AllaTo.Config sits under SystemBaseDir and is shared by
    ''' all workstations. Client_&lt;product&gt;.config sits in each workstation's startup folder.
    ''' Every method opens a new Config object, so nothing is cached and every call goes to the
    ''' file.
    ''' </summary>
    Public Class ConnectionStrings

        ''' <summary>
        ''' Loads the shared settings from Server_AllaTo.Config into GlobalS. Each GetValue call
        ''' passes a fallback, so a missing entry gives the third argument; most flags fall back to
        ''' "0", a few to other numbers or text. Because Option Strict is Off, the returned text is
        ''' converted at runtime into the type of each GlobalS field. A non-numeric entry read into
        ''' a numeric field throws on that line and leaves the later fields unread. SP falls back to
        ''' its own current value, so a missing SP entry keeps whatever SP already held.
        ''' </summary>
        Public Sub ReadConfig()
            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            ' The path is SystemBaseDir followed directly by the file name, so SystemBaseDir must
            ' already be set and end with a backslash. With "C:\Wholesale\" this opens
            ' "C:\Wholesale\Server_AllaTo.Config".
            ConfigFileName = GlobalS.SystemBaseDir & "Server_AllaTo.Config"
            ConfigFile.Name = ConfigFileName
            ' With no group name, the section names passed to GetValue below are used as they
            ' stand. Each Config in this class is set up the same way, so reads and writes address
            ' the same sections.
            ConfigFile.GroupName = Nothing
            'read all General Config
            GlobalS.SerialNumberConditionFlag = ConfigFile.GetValue("Config", "SerialNumberConditionFlag", "0")
            GlobalS.ForceRevChangeFlag = ConfigFile.GetValue("Config", "ForceRevChangeFlag", "0")
            GlobalS.SeperateTravelerFlag = ConfigFile.GetValue("Config", "SeperateTravelerFlag", "0")
            GlobalS.SalesShipToOtherLineItemFlag = ConfigFile.GetValue("Config", "SalesShipToOtherLineItemFlag", "0")
            GlobalS.AidMatrixFlag = ConfigFile.GetValue("Config", "AidMatrixFlag", "0")
            GlobalS.EmployeeDetailsFlag = ConfigFile.GetValue("Config", "EmployeeDetailsFlag", "0")
            GlobalS.WorkOrderDate_DueDateFlag = ConfigFile.GetValue("Config", "WorkOrderDate_DueDateFlag", "0")
            ' Entry names do not always match field names: PackingListCountryCodesFlag is stored
            ' as "PackingListCountryCodes", WorkorderIncludeSubLevels as "WorkorderSubLevels" and
            ' SerializedInvFlag as "SerializedInventory". SaveConfig and the ini migration use the
            ' same entry names, so a rename has to be made in all three places.
            GlobalS.PackingListCountryCodesFlag = ConfigFile.GetValue("Config", "PackingListCountryCodes", "0")
            GlobalS.SpeedPurchaseFlag = ConfigFile.GetValue("Config", "SpeedPurchaseFlag", "0")
            GlobalS.WorkorderIncludeSubLevels = ConfigFile.GetValue("Config", "WorkorderSubLevels", "0")
            GlobalS.SerializedInvFlag = ConfigFile.GetValue("Config", "SerializedInventory", "0")
            GlobalS.TrackSupplierFlag = ConfigFile.GetValue("Config", "TrackSupplierFlag", "0")
            GlobalS.EnableTravelerPasswordsFlag = ConfigFile.GetValue("Config", "EnableTravelerPasswordsFlag", "0")
            GlobalS.WebShoppingCartFlag = ConfigFile.GetValue("Config", "WebShoppingCartFlag", "0")
            GlobalS.UseDefaultShippingInfo = ConfigFile.GetValue("Config", "UseDefaultShippingInfo", "0")
            GlobalS.UseSalesTaxFlag = ConfigFile.GetValue("Config", "UseSalesTaxFlag", "0")
            GlobalS.SerializedAssemblyFlag = ConfigFile.GetValue("Config", "SerializedAssemblyFlag", "0")
            GlobalS.DonationModeFlag = ConfigFile.GetValue("Config", "DonationModeFlag", "0")
            GlobalS.RequisitionCostMethod = ConfigFile.GetValue("Config", "RequisitionCostMethod", "0")
            ' CostCaculationMode is spelled this way both here and in SaveConfig. Entry names are
            ' matched exactly, so changing the spelling on one side only would leave the stored
            ' value unreachable.
            GlobalS.CostCaculationMode = ConfigFile.GetValue("Config", "CostCaculationMode", "0")
            GlobalS.IncludeRetailSellPrice = ConfigFile.GetValue("Config", "IncludeRetailSellPrice", "0")
            GlobalS.RequisitionSellPriceLogging = ConfigFile.GetValue("Config", "RequisitionSellPriceLogging", "0")
            ' SalesMarkUpPercent falls back to "0.00" rather than "0". Unlike the PrecentagePrice
            ' entries below, it is stored and read without any scaling.
            GlobalS.SalesMarkUpPercent = ConfigFile.GetValue("Config", "SalesMarkUpPercent", "0.00")
            'figure out which system we are set up for
            GlobalS.SP = ConfigFile.GetValue("Config", "SP", GlobalS.SP)
            GlobalS.QuotationScreenFlag = ConfigFile.GetValue("Config", "QuotationScreenFlag", "0")
            GlobalS.ProposalScreenFlag = ConfigFile.GetValue("Config", "ProposalScreenFlag", "0")
            GlobalS.CartBarcodeReqMode = ConfigFile.GetValue("Config", "CartBarcodeReqMode", "0")
            GlobalS.AutoWorkOrdertravelerNumFlag = ConfigFile.GetValue("Config", "AutoWorkOrdertravelerNumFlag", "0")
            GlobalS.PromptforTravelerPrefixFlag = ConfigFile.GetValue("Config", "PromptforTravelerPrefixFlag", "0")
            GlobalS.PromptReturnToServiceFlag = ConfigFile.GetValue("Config", "PromptReturnToServiceFlag", "0")
            GlobalS.WorkOrderPromptForCostCodeFlag = ConfigFile.GetValue("Config", "WorkOrderPromptForCostCodeFlag", "0")
            GlobalS.WorkOrderPromptforAccountNumberFlag = ConfigFile.GetValue("Config", "WorkOrderPromptforAccountNumberFlag", "0")
            ' These two entry names end with a space, and SaveConfig writes them with the same
            ' trailing space, so the pair still matches. Trimming the name on one side only would
            ' make the flag read back as "0" every time.
            GlobalS.AssyTemplatePromptForCostCodeFlag = ConfigFile.GetValue("Config", "AssyTemplatePromptForCostCodeFlag ", "0")
            GlobalS.AssyTemplatePromptforAccountNumberFlag = ConfigFile.GetValue("Config", "AssyTemplatePromptforAccountNumberFlag ", "0")
            GlobalS.OperationStartStopEnable = ConfigFile.GetValue("Config", "OperationStartStopEnable", "0")
            GlobalS.FAA8130FormFlag = ConfigFile.GetValue("Config", "FAA8130FormFlag", "0")
            GlobalS.TravelerLeadDaysFlag = ConfigFile.GetValue("Config", "TravelerLeadDaysFlag", "0")
            GlobalS.TravelerCreateSalesOrderFlag = ConfigFile.GetValue("Config", "TravelerCreateSalesOrderFlag", "0")
            GlobalS.ReceivingAndInspectionLogFlag = ConfigFile.GetValue("Config", "ReceivingAndInspectionLogFlag", "0")
            ' The six UsePercentagePrice flags pair by number with the six PrecentagePrice values
            ' below and with the six price field titles read further down.
            GlobalS.UsePercentagePrice1 = ConfigFile.GetValue("Config", "UsePercentagePrice1", "0")
            GlobalS.UsePercentagePrice2 = ConfigFile.GetValue("Config", "UsePercentagePrice2", "0")
            GlobalS.UsePercentagePrice3 = ConfigFile.GetValue("Config", "UsePercentagePrice3", "0")
            GlobalS.UsePercentagePrice4 = ConfigFile.GetValue("Config", "UsePercentagePrice4", "0")
            GlobalS.UsePercentagePrice5 = ConfigFile.GetValue("Config", "UsePercentagePrice5", "0")
            GlobalS.UsePercentagePrice6 = ConfigFile.GetValue("Config", "UsePercentagePrice6", "0")
            ' The file holds each percentage as a whole number and the field holds it as a
            ' fraction. An entry of "15" is converted to 15 and multiplied by 0.01, giving 0.15.
            ' SaveConfig and SaveCustomFieldTitlesConfig divide by 0.01 to return to the stored
            ' form.
            GlobalS.PrecentagePrice1 = ConfigFile.GetValue("Config", "PrecentagePrice1", "0") * 0.01
            GlobalS.PrecentagePrice2 = ConfigFile.GetValue("Config", "PrecentagePrice2", "0") * 0.01
            GlobalS.PrecentagePrice3 = ConfigFile.GetValue("Config", "PrecentagePrice3", "0") * 0.01
            GlobalS.PrecentagePrice4 = ConfigFile.GetValue("Config", "PrecentagePrice4", "0") * 0.01
            GlobalS.PrecentagePrice5 = ConfigFile.GetValue("Config", "PrecentagePrice5", "0") * 0.01
            GlobalS.PrecentagePrice6 = ConfigFile.GetValue("Config", "PrecentagePrice6", "0") * 0.01
            ' The UsePurchase...Title entries hold on/off flags, not titles; the titles themselves
            ' are kept under the CustomFields section and read further down.
            ' SaveCustomPurchaseFieldTitlesConfig writes both groups together.
            GlobalS.UsePurchaseTextField1 = ConfigFile.GetValue("Config", "UsePurchaseTextField1Title", "0")
            GlobalS.UsePurchaseTextField2 = ConfigFile.GetValue("Config", "UsePurchaseTextField2Title", "0")
            GlobalS.UsePurchaseTextField3 = ConfigFile.GetValue("Config", "UsePurchaseTextField3Title", "0")
            GlobalS.UsePurchaseTextField4 = ConfigFile.GetValue("Config", "UsePurchaseTextField4Title", "0")
            GlobalS.UsePurchaseLineItemTextField1 = ConfigFile.GetValue("Config", "UsePurchaseLineItemTextField1Title", "0")
            GlobalS.UsePurchaseLineItemTextField2 = ConfigFile.GetValue("Config", "UsePurchaseLineItemTextField2Title", "0")
            GlobalS.UsePurchaseLineItemTextField3 = ConfigFile.GetValue("Config", "UsePurchaseLineItemTextField3Title", "0")
            GlobalS.UsePurchaseLineItemTextField4 = ConfigFile.GetValue("Config", "UsePurchaseLineItemTextField4Title", "0")
            GlobalS.SalesReportsCreatePurchaseFlag = ConfigFile.GetValue("Config", "SalesReportsCreatePurchaseFlag", "0")
            ' Unlike its neighbours, this flag falls back to "1", so a server file without the
            ' entry turns the option on.
            GlobalS.POCostCd_CustomerOrderNumFlag = ConfigFile.GetValue("Config", "POCostCd_CustomerOrderNumFlag", "1")

            GlobalS.AutoRMAFlag = ConfigFile.GetValue("Config", "AutoRMAFlag", "0")
            GlobalS.RMAScreenFlag = ConfigFile.GetValue("Config", "RMAScreenFlag", "0")
            GlobalS.PromptforRMAPrefixFlag = ConfigFile.GetValue("Config", "PromptforRMAPrefixFlag", "0")
            GlobalS.PromptForPOPrefixFlag = ConfigFile.GetValue("Config", "PromptForPOPrefixFlag", "0")
            GlobalS.CloseWorkorderWithoutTransferFlag = ConfigFile.GetValue("Config", "CloseWorkorderWithoutTransferFlag", "0")
            GlobalS.WorkOrderTravelerFlag = ConfigFile.GetValue("Config", "WorkOrderTravelerFlag", "0")
            GlobalS.IncludeNonInventoryInBuildOrderFlag = ConfigFile.GetValue("Config", "IncludeNonInventoryInBuildOrderFlag", "0")
            GlobalS.AddSublevelOffsetdaysFlag = ConfigFile.GetValue("Config", "AddSublevelOffsetdaysFlag", "0")
            GlobalS.SalesOrderCheckInventoryFlag = ConfigFile.GetValue("Config", "SalesOrderCheckInventoryFlag", "0")
            ' UnitCostDecimalPlaces falls back to 2; it is a count of places rather than an on/off
            ' flag.
            GlobalS.UnitCostDecimalPlaces = ConfigFile.GetValue("Config", "UnitCostDecimalPlaces", "2")
            GlobalS.PromptForTransferAllFlag = ConfigFile.GetValue("Config", "PromptForTransferAllFlag", "0")
            GlobalS.PoPrefixFilterBlankSpaces = ConfigFile.GetValue("Config", "PoPrefixFilterBlankSpaces", "0")
            GlobalS.PromptforProposalPrefixFlag = ConfigFile.GetValue("Config", "PromptforProposalPrefixFlag", "0")
            GlobalS.PromptforSalesPrefixFlag = ConfigFile.GetValue("Config", "PromptforSalesPrefixFlag", "0")
            GlobalS.SalesOrderAutoItemNum = ConfigFile.GetValue("Config", "SalesOrderAutoItemNum", "0")
            GlobalS.SalesOrderDecreaseInvQty = ConfigFile.GetValue("Config", "SalesOrderDecreaseInvQty", "0")
            GlobalS.TrackAllInventoryQtyMovementFlag = ConfigFile.GetValue("Config", "TrackAllInventoryQtyMovementFlag", "0")
            ' From here the entries come from sections other than Config: PictureType, QuickBooks,
            ' NegativeInventory, ProgramType and CartDefaultShipping, which SaveConfig writes back
            ' under the same names. PictureType is appended to file names, as in
            ' CreateMissingFolders. With the default ".JPG", the blank picture is named
            ' SCRATCH1.JPG.
            GlobalS.PictureType = ConfigFile.GetValue("PictureType", "PictureType", ".JPG")
            GlobalS.QuickBooksFlag = ConfigFile.GetValue("QuickBooks", "QuickBooksFlag", "0")
            GlobalS.NegativeInvFlag = ConfigFile.GetValue("NegativeInventory", "NegativeInvFlag", "0")
            GlobalS.ProgramType = ConfigFile.GetValue("ProgramType", "ProgramType", "Inventory/Sales/MRP")
            GlobalS.ItemMasterFlag = ConfigFile.GetValue("ProgramType", "ItemMasterFlag", "0")
            GlobalS.IncludePOShippingInfo = ConfigFile.GetValue("ProgramType", "IncludePOShippingInfo", "0")
            GlobalS.AutoPoNum = ConfigFile.GetValue("ProgramType", "AutoPoNum", "0")
            GlobalS.AutoSoNum = ConfigFile.GetValue("ProgramType", "AutoSoNum", "0")
            GlobalS.AutoReceive = ConfigFile.GetValue("ProgramType", "AutoReceive", "0")
            ' AutoStockNum falls back to "2", not "0"; the ini migration also sets it to 2 without
            ' reading the old file.
            GlobalS.AutoStockNum = ConfigFile.GetValue("ProgramType", "AutoStockNum", "2")
            GlobalS.AutoAssyNum = ConfigFile.GetValue("ProgramType", "AutoAssyNum", "0")
            GlobalS.AutoWorkOrderNum = ConfigFile.GetValue("ProgramType", "AutoWorkOrderNum", "0")
            GlobalS.AutoQuoteFlag = ConfigFile.GetValue("ProgramType", "AutoQuoteFlag", "0")
            GlobalS.AutoProposalFlag = ConfigFile.GetValue("ProgramType", "AutoProposalFlag", "0")
            GlobalS.BackOrderFlag = ConfigFile.GetValue("ProgramType", "BackOrderFlag", "0")
            GlobalS.MultiWarehouseFlag = ConfigFile.GetValue("ProgramType", "MultiWarehouseFlag", "0")
            GlobalS.EcoControlFlag = ConfigFile.GetValue("ProgramType", "EcoControlFlag", "0")
            ' EcoControlRevType falls back to "1", so an unset revision type is never 0.
            GlobalS.EcoControlRevType = ConfigFile.GetValue("ProgramType", "EcoControlRevType", "1")
            GlobalS.EcoControlRevUpperLevelsFlag = ConfigFile.GetValue("ProgramType", "EcoControlRevUpperLevelsFlag", "0")
            GlobalS.AutoEcoNum = ConfigFile.GetValue("ProgramType", "AutoEcoNum", "0")
            ' The cart shipping defaults store their Boolean-like values as the text "False" or
            ' "True". The rest are plain text with fallbacks such as "Ground", "UPS", "Origin" and
            ' "Net 30". SaveConfig writes them back without CStr.
            GlobalS.DefaultWePayShipping = ConfigFile.GetValue("CartDefaultShipping", "DefaultWePayShipping", "False")
            GlobalS.DefaultShippingCost = ConfigFile.GetValue("CartDefaultShipping", "DefaultShippingCost", "0")
            GlobalS.DefaulfShipOnDifferentAccount = ConfigFile.GetValue("CartDefaultShipping", "DefaulfShipOnDifferentAccount", "False")
            GlobalS.DefaultTrackingNum = ConfigFile.GetValue("CartDefaultShipping", "DefaultTrackingNum", "")
            GlobalS.DefaultCheckNum = ConfigFile.GetValue("CartDefaultShipping", "DefaultCheckNum", "")
            GlobalS.DefaultShippingAccountNum = ConfigFile.GetValue("CartDefaultShipping", "DefaultShippingAccountNum", "")
            GlobalS.DefaultDropShipItem = ConfigFile.GetValue("CartDefaultShipping", "DefaultDropShipItem", "False")
            GlobalS.DefaultDropShipAddress = ConfigFile.GetValue("CartDefaultShipping", "DefaultDropShipAddress", "")
            GlobalS.DefaultService = ConfigFile.GetValue("CartDefaultShipping", "DefaultService", "Ground")
            GlobalS.DefaultShippingCompany = ConfigFile.GetValue("CartDefaultShipping", "DefaultShippingCompany", "")
            GlobalS.DefaultShipVia = ConfigFile.GetValue("CartDefaultShipping", "DefaultShipVia", "UPS")
            GlobalS.DefaultFobPoint = ConfigFile.GetValue("CartDefaultShipping", "DefaultFobPoint", "Origin")
            GlobalS.DefaultTerms = ConfigFile.GetValue("CartDefaultShipping", "DefaultTerms", "Net 30")
            'get any custom fied titles they have set up
            GlobalS.GlobalPriceField1Title = ConfigFile.GetValue("CustomFields", "PriceField1Title", "Price #1")
            ' Price field titles fall back to "Price #1" through "Price #6", so an unset title
            ' still shows a label. The text field titles below fall back to an empty string. These
            ' CustomFields entries are written by SaveCustomFieldTitlesConfig, not by SaveConfig.
            GlobalS.GlobalPriceField2Title = ConfigFile.GetValue("CustomFields", "PriceField2Title", "Price #2")
            GlobalS.GlobalPriceField3Title = ConfigFile.GetValue("CustomFields", "PriceField3Title", "Price #3")
            GlobalS.GlobalPriceField4Title = ConfigFile.GetValue("CustomFields", "PriceField4Title", "Price #4")
            GlobalS.GlobalPriceField5Title = ConfigFile.GetValue("CustomFields", "PriceField5Title", "Price #5")
            GlobalS.GlobalPriceField6Title = ConfigFile.GetValue("CustomFields", "PriceField6Title", "Price #6")
            GlobalS.GlobalTextField1Title = ConfigFile.GetValue("CustomFields", "CustomTxtField1Title", "")
            GlobalS.GlobalTextField2Title = ConfigFile.GetValue("CustomFields", "CustomTxtField2Title", "")
            GlobalS.GlobalTextField3Title = ConfigFile.GetValue("CustomFields", "CustomTxtField3Title", "")
            GlobalS.GlobalTextField4Title = ConfigFile.GetValue("CustomFields", "CustomTxtField4Title", "")
            GlobalS.GlobalTextField5Title = ConfigFile.GetValue("CustomFields", "CustomTxtField5Title", "")
            ' TxtFieldNUse and SearchableTextFieldN pair by number with the text field titles
            ' above, so field N's title, use flag and searchable flag share the same digit.
            GlobalS.GlobalUseTextField1 = ConfigFile.GetValue("CustomFields", "TxtField1Use", "0")
            GlobalS.GlobalUseTextField2 = ConfigFile.GetValue("CustomFields", "TxtField2Use", "0")
            GlobalS.GlobalUseTextField3 = ConfigFile.GetValue("CustomFields", "TxtField3Use", "0")
            GlobalS.GlobalUseTextField4 = ConfigFile.GetValue("CustomFields", "TxtField4Use", "0")
            GlobalS.GlobalUseTextField5 = ConfigFile.GetValue("CustomFields", "TxtField5Use", "0")
            GlobalS.GlobalSearchableTextField1 = ConfigFile.GetValue("CustomFields", "SearchableTextField1", "0")
            GlobalS.GlobalSearchableTextField2 = ConfigFile.GetValue("CustomFields", "SearchableTextField2", "0")
            GlobalS.GlobalSearchableTextField3 = ConfigFile.GetValue("CustomFields", "SearchableTextField3", "0")
            GlobalS.GlobalSearchableTextField4 = ConfigFile.GetValue("CustomFields", "SearchableTextField4", "0")
            GlobalS.GlobalSearchableTextField5 = ConfigFile.GetValue("CustomFields", "SearchableTextField5", "0")

            'get any custom Purchase fied titles they have set up
            GlobalS.GlobalPurchaseTextField1Title = ConfigFile.GetValue("CustomFields", "PurchaseTextField1Title", "")
            ' Purchase and purchase line item titles are stored under CustomFields, while their
            ' use flags live under Config. SaveCustomPurchaseFieldTitlesConfig writes both halves.
            GlobalS.GlobalPurchaseTextField2Title = ConfigFile.GetValue("CustomFields", "PurchaseTextField2Title", "")
            GlobalS.GlobalPurchaseTextField3Title = ConfigFile.GetValue("CustomFields", "PurchaseTextField3Title", "")
            GlobalS.GlobalPurchaseTextField4Title = ConfigFile.GetValue("CustomFields", "PurchaseTextField4Title", "")
            GlobalS.GlobalPurchaseLineItemTextField1Title = ConfigFile.GetValue("CustomFields", "PurchaseLineItemTextField1Title", "")
            GlobalS.GlobalPurchaseLineItemTextField2Title = ConfigFile.GetValue("CustomFields", "PurchaseLineItemTextField2Title", "")
            GlobalS.GlobalPurchaseLineItemTextField3Title = ConfigFile.GetValue("CustomFields", "PurchaseLineItemTextField3Title", "")
            GlobalS.GlobalPurchaseLineItemTextField4Title = ConfigFile.GetValue("CustomFields", "PurchaseLineItemTextField4Title", "")

        End Sub
        ''' <summary>
        ''' Makes the folders that the program reads and writes when they are missing: the picture,
        ''' barcode picture, closed work order and label data folders and the Import folder of the base folder. The
        ''' blank picture SCRATCH1, printed where a part or the company has no picture, is put into
        ''' the picture folder when it is missing there.
        ''' </summary>
        Public Sub CreateMissingFolders()
            Dim FoundFile As Boolean
            ' The list mixes folders that ReadSetup reads from the client file (image, barcode
            ' image, closed work orders) with ClientLabelImportDir, which ReadSetup derives from
            ' the startup path. It also includes the Import folder under SystemBaseDir. All of
            ' these GlobalS fields must hold their paths before this runs.
            For Each Folder As String In New String() {GlobalS.SystemImageDir, GlobalS.SystemBarcodeImageDir, GlobalS.SystemClosedWOPath, GlobalS.ClientLabelImportDir, GlobalS.SystemBaseDir & "Import\"}
                FoundFile = System.IO.Directory.Exists(Folder)
                ' Directory.CreateDirectory also creates any missing parent folders, so a path
                ' such as "D:\Data\Bitmaps\" is made in one call even when "D:\Data\" does not
                ' exist yet.
                If Not FoundFile Then
                    Try
                        System.IO.Directory.CreateDirectory(Folder)
                    Catch ex As Exception
                        ' A failure is reported and the loop carries on, so each remaining folder
                        ' is still tried and several messages can appear in one run. The method
                        ' does not stop the program.
                        MsgBox("Unable to Create Folder " & Folder & Chr(13) & ex.Message, MsgBoxStyle.Critical, "Do NOT try to Use Program until the Folder is Created")
                    End Try
                End If
            Next
            ' The picture name is built from SystemImageDir and PictureType, so both must already
            ' hold their values, as set by ReadSetup and ReadConfig. With "C:\Wholesale\Bitmaps\"
            ' and ".JPG", the check is for "C:\Wholesale\Bitmaps\SCRATCH1.JPG".
            FoundFile = System.IO.File.Exists(GlobalS.SystemImageDir & "SCRATCH1" & GlobalS.PictureType)
            If Not FoundFile Then
                Try
                    ' The bytes come unchanged from the resource embedded in this assembly under
                    ' the name "SCRATCH1.jpg", and File.Create makes or overwrites the target.
                    ' Using closes both streams even if the copy throws. If the resource is
                    ' absent, GetManifestResourceStream returns Nothing and CopyTo throws; that
                    ' case and any write failure end in the message below.
                    Using Blank As Stream = GetType(ConnectionStrings).Assembly.GetManifestResourceStream("SCRATCH1.jpg"), Picture As Stream = File.Create(GlobalS.SystemImageDir & "SCRATCH1" & GlobalS.PictureType)
                        Blank.CopyTo(Picture)
                    End Using
                Catch ex As Exception
                    MsgBox("Unable to Create " & GlobalS.SystemImageDir & "SCRATCH1" & GlobalS.PictureType & Chr(13) & ex.Message, MsgBoxStyle.Critical, "Do NOT try to Use Program until the Picture is Created")
                End Try
            End If
        End Sub
        ''' <summary>
        ''' Writes the Config, PictureType, QuickBooks, NegativeInventory, ProgramType and
        ''' CartDefaultShipping entries back to Server_AllaTo.Config from GlobalS. It uses the
        ''' section and entry names ReadConfig reads; the CustomFields titles are left to the two
        ''' title-saving methods below. Numeric and Boolean fields go through CStr, and text fields
        ''' are passed as they are. The file sits under the shared base folder, so a save here
        ''' changes these settings for every workstation at its next ReadConfig.
        ''' </summary>
        Public Sub SaveConfig()
            'save the config file
            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            ConfigFileName = GlobalS.SystemBaseDir & "Server_AllaTo.Config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            'write all General Config
            ConfigFile.SetValue("Config", "SerialNumberConditionFlag", CStr(GlobalS.SerialNumberConditionFlag))
            ConfigFile.SetValue("Config", "ForceRevChangeFlag", CStr(GlobalS.ForceRevChangeFlag))
            ConfigFile.SetValue("Config", "SeperateTravelerFlag", CStr(GlobalS.SeperateTravelerFlag))
            ConfigFile.SetValue("Config", "SalesShipToOtherLineItemFlag", CStr(GlobalS.SalesShipToOtherLineItemFlag))
            ConfigFile.SetValue("Config", "AidMatrixFlag", CStr(GlobalS.AidMatrixFlag))
            ConfigFile.SetValue("Config", "WorkOrderDate_DueDateFlag", CStr(GlobalS.WorkOrderDate_DueDateFlag))
            ConfigFile.SetValue("Config", "EmployeeDetailsFlag", CStr(GlobalS.EmployeeDetailsFlag))
            ' The entry names here repeat ReadConfig's, including the ones that differ from the
            ' field names: PackingListCountryCodes, WorkorderSubLevels and SerializedInventory.
            ConfigFile.SetValue("Config", "PackingListCountryCodes", CStr(GlobalS.PackingListCountryCodesFlag))
            ConfigFile.SetValue("Config", "SpeedPurchaseFlag", CStr(GlobalS.SpeedPurchaseFlag))
            ConfigFile.SetValue("Config", "WorkorderSubLevels", CStr(GlobalS.WorkorderIncludeSubLevels))
            ConfigFile.SetValue("Config", "SerializedInventory", CStr(GlobalS.SerializedInvFlag))
            ConfigFile.SetValue("Config", "TrackSupplierFlag", CStr(GlobalS.TrackSupplierFlag))
            ConfigFile.SetValue("Config", "EnableTravelerPasswordsFlag", CStr(GlobalS.EnableTravelerPasswordsFlag))
            ConfigFile.SetValue("Config", "WebShoppingCartFlag", CStr(GlobalS.WebShoppingCartFlag))
            ConfigFile.SetValue("Config", "UseDefaultShippingInfo", CStr(GlobalS.UseDefaultShippingInfo))
            ConfigFile.SetValue("Config", "UseSalesTaxFlag", CStr(GlobalS.UseSalesTaxFlag))
            ConfigFile.SetValue("Config", "SerializedAssemblyFlag", CStr(GlobalS.SerializedAssemblyFlag))
            ConfigFile.SetValue("Config", "BomImportFormat", CStr(GlobalS.BomImportFormat))
            ConfigFile.SetValue("Config", "DonationModeFlag", CStr(GlobalS.DonationModeFlag))
            ConfigFile.SetValue("Config", "RequisitionCostMethod", CStr(GlobalS.RequisitionCostMethod))
            ConfigFile.SetValue("Config", "CostCaculationMode", CStr(GlobalS.CostCaculationMode))
            ConfigFile.SetValue("Config", "IncludeRetailSellPrice", CStr(GlobalS.IncludeRetailSellPrice))
            ConfigFile.SetValue("Config", "RequisitionSellPriceLogging", CStr(GlobalS.RequisitionSellPriceLogging))
            ConfigFile.SetValue("Config", "SalesMarkUpPercent", CStr(GlobalS.SalesMarkUpPercent))
            ' SP is passed without CStr; ReadConfig reads it back with its own current value as
            ' fallback.
            ConfigFile.SetValue("Config", "SP", GlobalS.SP)
            ConfigFile.SetValue("Config", "QuotationScreenFlag", CStr(GlobalS.QuotationScreenFlag))
            ConfigFile.SetValue("Config", "ProposalScreenFlag", CStr(GlobalS.ProposalScreenFlag))

            ConfigFile.SetValue("Config", "CartBarcodeReqMode", CStr(GlobalS.CartBarcodeReqMode))

            ConfigFile.SetValue("Config", "AutoWorkOrdertravelerNumFlag", CStr(GlobalS.AutoWorkOrdertravelerNumFlag))
            ConfigFile.SetValue("Config", "PromptforTravelerPrefixFlag", CStr(GlobalS.PromptforTravelerPrefixFlag))
            ConfigFile.SetValue("Config", "PromptReturnToServiceFlag", CStr(GlobalS.PromptReturnToServiceFlag))
            ConfigFile.SetValue("Config", "WorkOrderPromptForCostCodeFlag", CStr(GlobalS.WorkOrderPromptForCostCodeFlag))
            ConfigFile.SetValue("Config", "WorkOrderPromptforAccountNumberFlag", CStr(GlobalS.WorkOrderPromptforAccountNumberFlag))
            ConfigFile.SetValue("Config", "OperationStartStopEnable", CStr(GlobalS.OperationStartStopEnable))
            ConfigFile.SetValue("Config", "FAA8130FormFlag", CStr(GlobalS.FAA8130FormFlag))
            ConfigFile.SetValue("Config", "TravelerLeadDaysFlag", CStr(GlobalS.TravelerLeadDaysFlag))
            ConfigFile.SetValue("Config", "TravelerCreateSalesOrderFlag", CStr(GlobalS.TravelerCreateSalesOrderFlag))
            ConfigFile.SetValue("Config", "ReceivingAndInspectionLogFlag", CStr(GlobalS.ReceivingAndInspectionLogFlag))
            ConfigFile.SetValue("Config", "AutoRMAFlag", CStr(GlobalS.AutoRMAFlag))
            ConfigFile.SetValue("Config", "RMAScreenFlag", CStr(GlobalS.RMAScreenFlag))
            ConfigFile.SetValue("Config", "PromptforRMAPrefixFlag", CStr(GlobalS.PromptforRMAPrefixFlag))
            ' Same trailing-space entry names as in ReadConfig; the two sides must stay identical
            ' character for character.
            ConfigFile.SetValue("Config", "AssyTemplatePromptForCostCodeFlag ", CStr(GlobalS.AssyTemplatePromptForCostCodeFlag))
            ConfigFile.SetValue("Config", "AssyTemplatePromptforAccountNumberFlag ", CStr(GlobalS.AssyTemplatePromptforAccountNumberFlag))
            ConfigFile.SetValue("Config", "PromptForPOPrefixFlag", CStr(GlobalS.PromptForPOPrefixFlag))
            ConfigFile.SetValue("Config", "PromptforProposalPrefixFlag", CStr(GlobalS.PromptforProposalPrefixFlag))
            ConfigFile.SetValue("Config", "PromptforSalesPrefixFlag", CStr(GlobalS.PromptforSalesPrefixFlag))
            ConfigFile.SetValue("Config", "CloseWorkorderWithoutTransferFlag", CStr(GlobalS.CloseWorkorderWithoutTransferFlag))
            ConfigFile.SetValue("Config", "WorkOrderTravelerFlag", CStr(GlobalS.WorkOrderTravelerFlag))
            ConfigFile.SetValue("Config", "IncludeNonInventoryInBuildOrderFlag", CStr(GlobalS.IncludeNonInventoryInBuildOrderFlag))
            ConfigFile.SetValue("Config", "AddSublevelOffsetdaysFlag", CStr(GlobalS.AddSublevelOffsetdaysFlag))
            ConfigFile.SetValue("Config", "SalesOrderCheckInventoryFlag", CStr(GlobalS.SalesOrderCheckInventoryFlag))
            ConfigFile.SetValue("Config", "UnitCostDecimalPlaces", CStr(GlobalS.UnitCostDecimalPlaces))
            ConfigFile.SetValue("Config", "PromptForTransferAllFlag", CStr(GlobalS.PromptForTransferAllFlag))
            ConfigFile.SetValue("Config", "PoPrefixFilterBlankSpaces", CStr(GlobalS.PoPrefixFilterBlankSpaces))
            ConfigFile.SetValue("Config", "SalesOrderAutoItemNum", CStr(GlobalS.SalesOrderAutoItemNum))
            ConfigFile.SetValue("Config", "SalesOrderDecreaseInvQty", CStr(GlobalS.SalesOrderDecreaseInvQty))
            ConfigFile.SetValue("Config", "TrackAllInventoryQtyMovementFlag", CStr(GlobalS.TrackAllInventoryQtyMovementFlag))

            'write all use custom title flags
            ConfigFile.SetValue("Config", "UsePercentagePrice1", CStr(GlobalS.UsePercentagePrice1))
            ConfigFile.SetValue("Config", "UsePercentagePrice2", CStr(GlobalS.UsePercentagePrice2))
            ConfigFile.SetValue("Config", "UsePercentagePrice3", CStr(GlobalS.UsePercentagePrice3))
            ConfigFile.SetValue("Config", "UsePercentagePrice4", CStr(GlobalS.UsePercentagePrice4))
            ConfigFile.SetValue("Config", "UsePercentagePrice5", CStr(GlobalS.UsePercentagePrice5))
            ConfigFile.SetValue("Config", "UsePercentagePrice6", CStr(GlobalS.UsePercentagePrice6))

            ' Undoes the scaling in ReadConfig. Dividing the fraction in the field by 0.01 keeps
            ' the file in whole-number percentage form, so a field value of 0.15 corresponds to a
            ' stored 15.
            ConfigFile.SetValue("Config", "PrecentagePrice1", CStr(GlobalS.PrecentagePrice1 / 0.01))
            ConfigFile.SetValue("Config", "PrecentagePrice2", CStr(GlobalS.PrecentagePrice2 / 0.01))
            ConfigFile.SetValue("Config", "PrecentagePrice3", CStr(GlobalS.PrecentagePrice3 / 0.01))
            ConfigFile.SetValue("Config", "PrecentagePrice4", CStr(GlobalS.PrecentagePrice4 / 0.01))
            ConfigFile.SetValue("Config", "PrecentagePrice5", CStr(GlobalS.PrecentagePrice5 / 0.01))
            ConfigFile.SetValue("Config", "PrecentagePrice6", CStr(GlobalS.PrecentagePrice6 / 0.01))

            ' The purchase use flags are written under their ...Title entry names, the same names
            ' ReadConfig reads them from.
            ConfigFile.SetValue("Config", "UsePurchaseTextField1Title", CStr(GlobalS.UsePurchaseTextField1))
            ConfigFile.SetValue("Config", "UsePurchaseTextField2Title", CStr(GlobalS.UsePurchaseTextField2))
            ConfigFile.SetValue("Config", "UsePurchaseTextField3Title", CStr(GlobalS.UsePurchaseTextField3))
            ConfigFile.SetValue("Config", "UsePurchaseTextField4Title", CStr(GlobalS.UsePurchaseTextField4))
            ConfigFile.SetValue("Config", "UsePurchaseLineItemTextField1Title", CStr(GlobalS.UsePurchaseLineItemTextField1))
            ConfigFile.SetValue("Config", "UsePurchaseLineItemTextField2Title", CStr(GlobalS.UsePurchaseLineItemTextField2))
            ConfigFile.SetValue("Config", "UsePurchaseLineItemTextField3Title", CStr(GlobalS.UsePurchaseLineItemTextField3))
            ConfigFile.SetValue("Config", "UsePurchaseLineItemTextField4Title", CStr(GlobalS.UsePurchaseLineItemTextField4))
            ConfigFile.SetValue("Config", "SalesReportsCreatePurchaseFlag", CStr(GlobalS.SalesReportsCreatePurchaseFlag))
            ConfigFile.SetValue("Config", "POCostCd_CustomerOrderNumFlag", CStr(GlobalS.POCostCd_CustomerOrderNumFlag))

            ' The remaining entries go to their own sections. ProgramType is also written on its
            ' own by SaveProgramTypeConfig and SaveProgramTypeConfigFirstTime.
            ConfigFile.SetValue("PictureType", "PictureType", GlobalS.PictureType)
            ConfigFile.SetValue("QuickBooks", "QuickBooksFlag", CStr(GlobalS.QuickBooksFlag))
            ConfigFile.SetValue("NegativeInventory", "NegativeInvFlag", CStr(GlobalS.NegativeInvFlag))

            ConfigFile.SetValue("ProgramType", "BackOrderFlag", CStr(GlobalS.BackOrderFlag))
            ConfigFile.SetValue("ProgramType", "MultiWarehouseFlag", CStr(GlobalS.MultiWarehouseFlag))
            ConfigFile.SetValue("ProgramType", "EcoControlFlag", CStr(GlobalS.EcoControlFlag))
            ConfigFile.SetValue("ProgramType", "EcoControlRevType", CStr(GlobalS.EcoControlRevType))
            ConfigFile.SetValue("ProgramType", "EcoControlRevUpperLevelsFlag", CStr(GlobalS.EcoControlRevUpperLevelsFlag))
            ConfigFile.SetValue("ProgramType", "AutoEcoNum", CStr(GlobalS.AutoEcoNum))
            ConfigFile.SetValue("ProgramType", "ProgramType", GlobalS.ProgramType)
            ConfigFile.SetValue("ProgramType", "ItemMasterFlag", CStr(GlobalS.ItemMasterFlag))
            ConfigFile.SetValue("ProgramType", "IncludePOShippingInfo", CStr(GlobalS.IncludePOShippingInfo))
            ConfigFile.SetValue("ProgramType", "AutoPoNum", CStr(GlobalS.AutoPoNum))
            ConfigFile.SetValue("ProgramType", "AutoSoNum", CStr(GlobalS.AutoSoNum))
            ConfigFile.SetValue("ProgramType", "AutoReceive", CStr(GlobalS.AutoReceive))
            ConfigFile.SetValue("ProgramType", "AutoStockNum", CStr(GlobalS.AutoStockNum))
            ConfigFile.SetValue("ProgramType", "AutoAssyNum", CStr(GlobalS.AutoAssyNum))
            ConfigFile.SetValue("ProgramType", "AutoWorkOrderNum", CStr(GlobalS.AutoWorkOrderNum))
            ConfigFile.SetValue("ProgramType", "AutoQuoteFlag", CStr(GlobalS.AutoQuoteFlag))
            ConfigFile.SetValue("ProgramType", "AutoProposalFlag", CStr(GlobalS.AutoProposalFlag))
            'cart default shipping
            ConfigFile.SetValue("CartDefaultShipping", "DefaultShippingCost", GlobalS.DefaultShippingCost)
            ' The cart shipping values are passed without CStr, so they reach SetValue as whatever
            ' type the GlobalS field has.
            ConfigFile.SetValue("CartDefaultShipping", "DefaulfShipOnDifferentAccount", GlobalS.DefaulfShipOnDifferentAccount)
            ConfigFile.SetValue("CartDefaultShipping", "DefaultWePayShipping", GlobalS.DefaultWePayShipping)
            ConfigFile.SetValue("CartDefaultShipping", "DefaultTrackingNum", GlobalS.DefaultTrackingNum)
            ConfigFile.SetValue("CartDefaultShipping", "DefaultCheckNum", GlobalS.DefaultCheckNum)
            ConfigFile.SetValue("CartDefaultShipping", "DefaultShippingAccountNum", GlobalS.DefaultShippingAccountNum)
            ConfigFile.SetValue("CartDefaultShipping", "DefaultDropShipItem", GlobalS.DefaultDropShipItem)
            ConfigFile.SetValue("CartDefaultShipping", "DefaultDropShipAddress", GlobalS.DefaultDropShipAddress)
            ConfigFile.SetValue("CartDefaultShipping", "DefaultService", GlobalS.DefaultService)
            ConfigFile.SetValue("CartDefaultShipping", "DefaultShippingCompany", GlobalS.DefaultShippingCompany)
            ConfigFile.SetValue("CartDefaultShipping", "DefaultShipVia", GlobalS.DefaultShipVia)
            ConfigFile.SetValue("CartDefaultShipping", "DefaultFobPoint", GlobalS.DefaultFobPoint)
            ConfigFile.SetValue("CartDefaultShipping", "DefaultTerms", GlobalS.DefaultTerms)
        End Sub
        ''' <summary>
        ''' Writes the custom price and text field titles with their use and searchable flags, plus
        ''' the percentage price settings. The UsePercentagePrice and PrecentagePrice entries are
        ''' the same ones SaveConfig writes, with the same 0.01 scaling, so whichever of the two
        ''' runs last decides what is stored.
        ''' </summary>
        Public Sub SaveCustomFieldTitlesConfig()
            'save the config file
            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            ConfigFileName = GlobalS.SystemBaseDir & "Server_AllaTo.Config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            'write all custom fied titles they have set up
            ConfigFile.SetValue("CustomFields", "PriceField1Title", GlobalS.GlobalPriceField1Title)
            ' Titles are written as given, and an empty title is stored as empty. ReadConfig only
            ' substitutes "Price #n" when the entry is missing altogether.
            ConfigFile.SetValue("CustomFields", "PriceField2Title", GlobalS.GlobalPriceField2Title)
            ConfigFile.SetValue("CustomFields", "PriceField3Title", GlobalS.GlobalPriceField3Title)
            ConfigFile.SetValue("CustomFields", "PriceField4Title", GlobalS.GlobalPriceField4Title)
            ConfigFile.SetValue("CustomFields", "PriceField5Title", GlobalS.GlobalPriceField5Title)
            ConfigFile.SetValue("CustomFields", "PriceField6Title", GlobalS.GlobalPriceField6Title)

            ConfigFile.SetValue("CustomFields", "CustomTxtField1Title", GlobalS.GlobalTextField1Title)
            ConfigFile.SetValue("CustomFields", "CustomTxtField2Title", GlobalS.GlobalTextField2Title)
            ConfigFile.SetValue("CustomFields", "CustomTxtField3Title", GlobalS.GlobalTextField3Title)
            ConfigFile.SetValue("CustomFields", "CustomTxtField4Title", GlobalS.GlobalTextField4Title)
            ConfigFile.SetValue("CustomFields", "CustomTxtField5Title", GlobalS.GlobalTextField5Title)

            ' Use and searchable flags are written as text through CStr; ReadConfig reads them
            ' back with "0" as fallback.
            ConfigFile.SetValue("CustomFields", "TxtField1Use", CStr(GlobalS.GlobalUseTextField1))
            ConfigFile.SetValue("CustomFields", "TxtField2Use", CStr(GlobalS.GlobalUseTextField2))
            ConfigFile.SetValue("CustomFields", "TxtField3Use", CStr(GlobalS.GlobalUseTextField3))
            ConfigFile.SetValue("CustomFields", "TxtField4Use", CStr(GlobalS.GlobalUseTextField4))
            ConfigFile.SetValue("CustomFields", "TxtField5Use", CStr(GlobalS.GlobalUseTextField5))

            ConfigFile.SetValue("CustomFields", "SearchableTextField1", CStr(GlobalS.GlobalSearchableTextField1))
            ConfigFile.SetValue("CustomFields", "SearchableTextField2", CStr(GlobalS.GlobalSearchableTextField2))
            ConfigFile.SetValue("CustomFields", "SearchableTextField3", CStr(GlobalS.GlobalSearchableTextField3))
            ConfigFile.SetValue("CustomFields", "SearchableTextField4", CStr(GlobalS.GlobalSearchableTextField4))
            ConfigFile.SetValue("CustomFields", "SearchableTextField5", CStr(GlobalS.GlobalSearchableTextField5))

            'write all use custom title flags
            ConfigFile.SetValue("Config", "UsePercentagePrice1", CStr(GlobalS.UsePercentagePrice1))
            ' Same Config entries as in SaveConfig. Changing an entry name or the scaling here
            ' means changing it there and in ReadConfig as well.
            ConfigFile.SetValue("Config", "UsePercentagePrice2", CStr(GlobalS.UsePercentagePrice2))
            ConfigFile.SetValue("Config", "UsePercentagePrice3", CStr(GlobalS.UsePercentagePrice3))
            ConfigFile.SetValue("Config", "UsePercentagePrice4", CStr(GlobalS.UsePercentagePrice4))
            ConfigFile.SetValue("Config", "UsePercentagePrice5", CStr(GlobalS.UsePercentagePrice5))
            ConfigFile.SetValue("Config", "UsePercentagePrice6", CStr(GlobalS.UsePercentagePrice6))

            ' A fraction of 0.15 in the field corresponds to a stored 15, matching the
            ' multiplication by 0.01 in ReadConfig.
            ConfigFile.SetValue("Config", "PrecentagePrice1", CStr(GlobalS.PrecentagePrice1 / 0.01))
            ConfigFile.SetValue("Config", "PrecentagePrice2", CStr(GlobalS.PrecentagePrice2 / 0.01))
            ConfigFile.SetValue("Config", "PrecentagePrice3", CStr(GlobalS.PrecentagePrice3 / 0.01))
            ConfigFile.SetValue("Config", "PrecentagePrice4", CStr(GlobalS.PrecentagePrice4 / 0.01))
            ConfigFile.SetValue("Config", "PrecentagePrice5", CStr(GlobalS.PrecentagePrice5 / 0.01))
            ConfigFile.SetValue("Config", "PrecentagePrice6", CStr(GlobalS.PrecentagePrice6 / 0.01))
        End Sub
        ''' <summary>
        ''' Writes the four purchase titles and four purchase line item titles under CustomFields,
        ''' and their use flags under Config. This is the same split ReadConfig reads.
        ''' </summary>
        Public Sub SaveCustomPurchaseFieldTitlesConfig()
            'save the config file
            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            ConfigFileName = GlobalS.SystemBaseDir & "Server_AllaTo.Config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            'write all custom Purchase fied titles they have set up
            ConfigFile.SetValue("CustomFields", "PurchaseTextField1Title", GlobalS.GlobalPurchaseTextField1Title)
            ConfigFile.SetValue("CustomFields", "PurchaseTextField2Title", GlobalS.GlobalPurchaseTextField2Title)
            ConfigFile.SetValue("CustomFields", "PurchaseTextField3Title", GlobalS.GlobalPurchaseTextField3Title)
            ConfigFile.SetValue("CustomFields", "PurchaseTextField4Title", GlobalS.GlobalPurchaseTextField4Title)

            ' Line item titles share the CustomFields section with the header titles but use their
            ' own PurchaseLineItem... entry names.
            ConfigFile.SetValue("CustomFields", "PurchaseLineItemTextField1Title", GlobalS.GlobalPurchaseLineItemTextField1Title)
            ConfigFile.SetValue("CustomFields", "PurchaseLineItemTextField2Title", GlobalS.GlobalPurchaseLineItemTextField2Title)
            ConfigFile.SetValue("CustomFields", "PurchaseLineItemTextField3Title", GlobalS.GlobalPurchaseLineItemTextField3Title)
            ConfigFile.SetValue("CustomFields", "PurchaseLineItemTextField4Title", GlobalS.GlobalPurchaseLineItemTextField4Title)
            'write all use custom title flags
            ConfigFile.SetValue("Config", "UsePurchaseTextField1Title", CStr(GlobalS.UsePurchaseTextField1))
            ' The use flags keep the ...Title suffix in their entry names, matching ReadConfig and
            ' SaveConfig.
            ConfigFile.SetValue("Config", "UsePurchaseTextField2Title", CStr(GlobalS.UsePurchaseTextField2))
            ConfigFile.SetValue("Config", "UsePurchaseTextField3Title", CStr(GlobalS.UsePurchaseTextField3))
            ConfigFile.SetValue("Config", "UsePurchaseTextField4Title", CStr(GlobalS.UsePurchaseTextField4))
            ConfigFile.SetValue("Config", "UsePurchaseLineItemTextField1Title", CStr(GlobalS.UsePurchaseLineItemTextField1))
            ConfigFile.SetValue("Config", "UsePurchaseLineItemTextField2Title", CStr(GlobalS.UsePurchaseLineItemTextField2))
            ConfigFile.SetValue("Config", "UsePurchaseLineItemTextField3Title", CStr(GlobalS.UsePurchaseLineItemTextField3))
            ConfigFile.SetValue("Config", "UsePurchaseLineItemTextField4Title", CStr(GlobalS.UsePurchaseLineItemTextField4))

        End Sub
        ''' <summary>
        ''' Stores only ProgramType in the server file under SystemBaseDir, leaving every other
        ''' entry as it is.
        ''' </summary>
        Public Sub SaveProgramTypeConfig()
            'save the config file
            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            ConfigFileName = GlobalS.SystemBaseDir & "Server_AllaTo.Config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            ConfigFile.SetValue("ProgramType", "ProgramType", GlobalS.ProgramType)
        End Sub

        ''' <summary>
        ''' Same write as SaveProgramTypeConfig but to a fixed path, so it does not depend on
        ''' SystemBaseDir having been set.
        ''' </summary>
        Public Sub SaveProgramTypeConfigFirstTime()
            'save the config file
            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            ' With any base folder other than C:\Wholesale\, this entry lands in C:\Wholesale and
            ' not in the file ReadConfig opens.
            ConfigFileName = "C:\Wholesale\Server_AllaTo.Config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            ConfigFile.SetValue("ProgramType", "ProgramType", GlobalS.ProgramType)
        End Sub

        'read the connection strings from the client config file
        Public Sub ReadActiveConnectionStrings()
            Dim tem As String
            Dim ConfigFileName As String
            Dim ConfigFile As Config
            Dim strProductName As String
            ConfigFile = New Config
            ' The client file sits beside the executable and is named from the product name. A
            ' product named "Demo" started from "C:\Wholesale\bin" uses
            ' "C:\Wholesale\bin\Client_Demo.config".
            tem = Application.StartupPath
            strProductName = Application.ProductName
            ConfigFileName = tem & "\Client_" & strProductName & ".config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            ' Each of the five active connection strings falls back to a Jet OLE DB string for an
            ' .mdb file in SystemBaseDir. SystemBaseDir must therefore be set before this call, as
            ' ReadSetup does just before calling it. Index 1 is the main Wholesale database, which
            ' CheckForValidSQLInCustomFields opens.
            GlobalS.ConnectionString1 = ConfigFile.GetValue("appSettings", "ConnectionString1", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GlobalS.SystemBaseDir & "Wholesale.mdb")
            GlobalS.ConnectionString2 = ConfigFile.GetValue("appSettings", "ConnectionString2", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GlobalS.SystemBaseDir & "WholesaleRequisitions.mdb")
            GlobalS.ConnectionString3 = ConfigFile.GetValue("appSettings", "ConnectionString3", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GlobalS.SystemBaseDir & "Assembly.mdb")
            GlobalS.ConnectionString4 = ConfigFile.GetValue("appSettings", "ConnectionString4", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GlobalS.SystemBaseDir & "Drawings.mdb")
            GlobalS.ConnectionString5 = ConfigFile.GetValue("appSettings", "ConnectionString5", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GlobalS.SystemBaseDir & "PendingOrdersDownload.mdb")
            ' The database type is read from the server file, not the client file, so it is shared
            ' by every workstation using the same SystemBaseDir.
            ReadDataBaseType()
        End Sub
        'write these connection strings to the correct file
        Public Sub WriteActiveConnectionStrings(ByVal Str1 As String, ByVal Str2 As String, ByVal Str3 As String, ByVal Str4 As String, ByVal Str5 As String, ByVal DatabaseType As String)
            Dim ConfigFileName As String
            Dim tem As String
            Dim strProductName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            tem = Application.StartupPath
            strProductName = Application.ProductName
            ConfigFileName = tem & "\Client_" & strProductName & ".config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            ' The five strings go to the client file under the active ConnectionString entries,
            ' the ones ReadActiveConnectionStrings reads at the next startup.
            ConfigFile.SetValue("appSettings", "ConnectionString1", Str1)
            ConfigFile.SetValue("appSettings", "ConnectionString2", Str2)
            ConfigFile.SetValue("appSettings", "ConnectionString3", Str3)
            ConfigFile.SetValue("appSettings", "ConnectionString4", Str4)
            ConfigFile.SetValue("appSettings", "ConnectionString5", Str5)
            ' GlobalS is updated at once, so code running after this call uses the new strings
            ' without rereading the file.
            GlobalS.ConnectionString1 = Str1
            GlobalS.ConnectionString2 = Str2
            GlobalS.ConnectionString3 = Str3
            GlobalS.ConnectionString4 = Str4
            GlobalS.ConnectionString5 = Str5
            ' The type goes to the shared server file through WriteDataBaseType, which also sets
            ' SystemDatabaseType. Other workstations see the new type at their next
            ' ReadDataBaseType, while their connection strings stay as in their own client files.
            WriteDataBaseType(DatabaseType)


        End Sub
        'read the SQL connection strings from the client config file
        Public Function ReadSQLConnectionStrings() As Array
            Dim tem As String
            Dim ConfigFileName As String
            ' The array has eleven slots, 0 to 10, and only 1 to 5 are filled, so callers index
            ' from 1 and the other slots stay Nothing. It is returned as Array, so callers index
            ' it late-bound under Option Strict Off.
            Dim ConnStrArray(10) As String
            Dim ConfigFile As Config
            Dim strProductName As String

            ConfigFile = New Config
            tem = Application.StartupPath
            strProductName = Application.ProductName
            ConfigFileName = tem & "\Client_" & strProductName & ".config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            ' The SQL Server fallbacks use Windows integrated security against localhost, one
            ' database per Access file, in the same order as active strings 1 to 5.
            ConnStrArray(1) = ConfigFile.GetValue("appSettings", "SqlConnectionString1", "server=localhost;Trusted_Connection=true;database=Wholesale_Sql")
            ConnStrArray(2) = ConfigFile.GetValue("appSettings", "SqlConnectionString2", "server=localhost;Trusted_Connection=true;database=WholesaleRequisitions_Sql")
            ConnStrArray(3) = ConfigFile.GetValue("appSettings", "SqlConnectionString3", "server=localhost;Trusted_Connection=true;database=Assembly_Sql")
            ConnStrArray(4) = ConfigFile.GetValue("appSettings", "SqlConnectionString4", "server=localhost;Trusted_Connection=true;database=Drawings_Sql")
            ConnStrArray(5) = ConfigFile.GetValue("appSettings", "SqlConnectionString5", "server=localhost;Trusted_Connection=true;database=PendingOrdersDownload_Sql")

            Return ConnStrArray
        End Function
        ''' <summary>
        ''' Stores the five SQL Server strings in the client file only. Unlike
        ''' WriteActiveConnectionStrings, it leaves GlobalS and the database type unchanged, so the
        ''' active strings stay as they were.
        ''' </summary>
        Public Sub WriteSQLConnectionStrings(ByVal Str1 As String, ByVal Str2 As String, ByVal Str3 As String, ByVal Str4 As String, ByVal Str5 As String)
            Dim ConfigFileName As String
            Dim tem As String
            Dim strProductName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            tem = Application.StartupPath
            strProductName = Application.ProductName
            ConfigFileName = tem & "\Client_" & strProductName & ".config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            ConfigFile.SetValue("appSettings", "SqlConnectionString1", Str1)
            ConfigFile.SetValue("appSettings", "SqlConnectionString2", Str2)
            ConfigFile.SetValue("appSettings", "SqlConnectionString3", Str3)
            ConfigFile.SetValue("appSettings", "SqlConnectionString4", Str4)
            ConfigFile.SetValue("appSettings", "SqlConnectionString5", Str5)

        End Sub
        'read the Sql DBOWNER connection strings from the server config file
        Public Function ReadSQLDBOwnerConnectionStrings() As Array
            Dim ConfigFileName As String
            ' Same eleven-slot layout as ReadSQLConnectionStrings, with slots 1 to 5 filled, but
            ' read from the DbOwner section of the shared server file.
            Dim ConnStrArray(10) As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            ConfigFileName = GlobalS.SystemBaseDir & "Server_AllaTo.Config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            ' DbOwner entries reuse the SqlConnectionStringN names of the client file; only the
            ' section and the file differ, so the two sets never overwrite each other.
            ConnStrArray(1) = ConfigFile.GetValue("DbOwner", "SqlConnectionString1", "server=localhost;Trusted_Connection=true;database=Wholesale_Sql")
            ConnStrArray(2) = ConfigFile.GetValue("DbOwner", "SqlConnectionString2", "server=localhost;Trusted_Connection=true;database=WholesaleRequisitions_Sql")
            ConnStrArray(3) = ConfigFile.GetValue("DbOwner", "SqlConnectionString3", "server=localhost;Trusted_Connection=true;database=Assembly_Sql")
            ConnStrArray(4) = ConfigFile.GetValue("DbOwner", "SqlConnectionString4", "server=localhost;Trusted_Connection=true;database=Drawings_Sql")
            ConnStrArray(5) = ConfigFile.GetValue("DbOwner", "SqlConnectionString5", "server=localhost;Trusted_Connection=true;database=PendingOrdersDownload_Sql")

            Return ConnStrArray
        End Function
        ''' <summary>
        ''' Writes the DbOwner SQL strings to the server file, where every workstation using the
        ''' same SystemBaseDir reads them. GlobalS is not changed.
        ''' </summary>
        Public Sub WriteSQLDBOwnerConnectionStrings(ByVal Str1 As String, ByVal Str2 As String, ByVal Str3 As String, ByVal Str4 As String, ByVal Str5 As String)
            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            ConfigFileName = GlobalS.SystemBaseDir & "Server_AllaTo.Config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            ConfigFile.SetValue("DbOwner", "SqlConnectionString1", Str1)
            ConfigFile.SetValue("DbOwner", "SqlConnectionString2", Str2)
            ConfigFile.SetValue("DbOwner", "SqlConnectionString3", Str3)
            ConfigFile.SetValue("DbOwner", "SqlConnectionString4", Str4)
            ConfigFile.SetValue("DbOwner", "SqlConnectionString5", Str5)

        End Sub
        ''' <summary>
        ''' Stores the database type in the server file and in GlobalS.SystemDatabaseType together,
        ''' keeping the two in step for this workstation.
        ''' </summary>
        Public Sub WriteDataBaseType(ByVal DataBaseType As String)
            'save the config file
            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            ConfigFileName = GlobalS.SystemBaseDir & "Server_AllaTo.Config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            ConfigFile.SetValue("Config", "DatabaseType", DataBaseType)
            GlobalS.SystemDatabaseType = DataBaseType
        End Sub
        ''' <summary>
        ''' Loads SystemDatabaseType from the server file, falling back to "Access" when the entry
        ''' is missing; ReadActiveConnectionStrings calls it as its last step.
        ''' </summary>
        Public Sub ReadDataBaseType()
            'read the DB Type
            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            ConfigFileName = GlobalS.SystemBaseDir & "Server_AllaTo.Config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            GlobalS.SystemDatabaseType = ConfigFile.GetValue("Config", "DatabaseType", "Access")
        End Sub

        'read the Access connection strings from the client config file
        Public Function ReadAccessConnectionStrings() As Array
            Dim tem As String
            Dim ConfigFileName As String
            ' Slots 1 to 5 hold the workstation's saved Access strings, using the same .mdb
            ' fallbacks that ReadActiveConnectionStrings uses for the active strings.
            Dim ConnStrArray(10) As String
            Dim ConfigFile As Config
            Dim strProductName As String
            'read the access strings

            ConfigFile = New Config
            tem = Application.StartupPath
            strProductName = Application.ProductName
            ConfigFileName = tem & "\Client_" & strProductName & ".config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            ' AccessConnectionStringN entries are separate from the active ConnectionStringN
            ' entries, so a saved Access set survives while SQL Server strings are active.
            ConnStrArray(1) = ConfigFile.GetValue("appSettings", "AccessConnectionString1", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GlobalS.SystemBaseDir & "Wholesale.mdb")
            ConnStrArray(2) = ConfigFile.GetValue("appSettings", "AccessConnectionString2", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GlobalS.SystemBaseDir & "WholesaleRequisitions.mdb")
            ConnStrArray(3) = ConfigFile.GetValue("appSettings", "AccessConnectionString3", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GlobalS.SystemBaseDir & "Assembly.mdb")
            ConnStrArray(4) = ConfigFile.GetValue("appSettings", "AccessConnectionString4", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GlobalS.SystemBaseDir & "Drawings.mdb")
            ConnStrArray(5) = ConfigFile.GetValue("appSettings", "AccessConnectionString5", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GlobalS.SystemBaseDir & "PendingOrdersDownload.mdb")
            Return ConnStrArray
        End Function
        ''' <summary>
        ''' Stores the Access strings under their own entries in the client file; the active
        ''' ConnectionString entries and GlobalS are left alone.
        ''' </summary>
        Public Sub WriteAccessConnectionStrings(ByVal Str1 As String, ByVal Str2 As String, ByVal Str3 As String, ByVal Str4 As String, ByVal Str5 As String)
            Dim ConfigFileName As String
            Dim tem As String
            Dim strProductName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            tem = Application.StartupPath
            strProductName = Application.ProductName
            ConfigFileName = tem & "\Client_" & strProductName & ".config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            ConfigFile.SetValue("appSettings", "AccessConnectionString1", Str1)
            ConfigFile.SetValue("appSettings", "AccessConnectionString2", Str2)
            ConfigFile.SetValue("appSettings", "AccessConnectionString3", Str3)
            ConfigFile.SetValue("appSettings", "AccessConnectionString4", Str4)
            ConfigFile.SetValue("appSettings", "AccessConnectionString5", Str5)

        End Sub
        'read the Access DBOWNER connection strings from the server config file
        Public Function ReadAccessDBOwnerConnectionStrings() As Array
            Dim ConfigFileName As String
            Dim ConnStrArray(10) As String
            Dim ConfigFile As Config
            'read the access strings
            ConfigFile = New Config
            ConfigFileName = GlobalS.SystemBaseDir & "Server_AllaTo.Config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            ' Server-side DbOwner Access strings, with the same .mdb fallbacks and slot layout as
            ' ReadAccessConnectionStrings.
            ConnStrArray(1) = ConfigFile.GetValue("DbOwner", "AccessConnectionString1", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GlobalS.SystemBaseDir & "Wholesale.mdb")
            ConnStrArray(2) = ConfigFile.GetValue("DbOwner", "AccessConnectionString2", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GlobalS.SystemBaseDir & "WholesaleRequisitions.mdb")
            ConnStrArray(3) = ConfigFile.GetValue("DbOwner", "AccessConnectionString3", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GlobalS.SystemBaseDir & "Assembly.mdb")
            ConnStrArray(4) = ConfigFile.GetValue("DbOwner", "AccessConnectionString4", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GlobalS.SystemBaseDir & "Drawings.mdb")
            ConnStrArray(5) = ConfigFile.GetValue("DbOwner", "AccessConnectionString5", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GlobalS.SystemBaseDir & "PendingOrdersDownload.mdb")
            Return ConnStrArray
        End Function
        ''' <summary>
        ''' Writes the DbOwner Access strings to the shared server file without touching GlobalS.
        ''' </summary>
        Public Sub WriteAccessDBOwnerConnectionStrings(ByVal Str1 As String, ByVal Str2 As String, ByVal Str3 As String, ByVal Str4 As String, ByVal Str5 As String)
            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            ConfigFileName = GlobalS.SystemBaseDir & "Server_AllaTo.Config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            ConfigFile.SetValue("DbOwner", "AccessConnectionString1", Str1)
            ConfigFile.SetValue("DbOwner", "AccessConnectionString2", Str2)
            ConfigFile.SetValue("DbOwner", "AccessConnectionString3", Str3)
            ConfigFile.SetValue("DbOwner", "AccessConnectionString4", Str4)
            ConfigFile.SetValue("DbOwner", "AccessConnectionString5", Str5)

        End Sub
        'read the default connection strings from the client config file
        Public Function ReadDefaultConnectionStrings() As Array
            Dim tem As String
            Dim ConfigFileName As String
            ' Ten of the eleven slots are used here. Slots 1 to 5 are the default Access strings
            ' and 6 to 10 the default SQL Server strings, so slot 6 pairs with slot 1 (Wholesale),
            ' 7 with 2, and so on up to 10 with 5.
            Dim ConnStrArray(10) As String
            Dim ConfigFile As Config
            Dim strProductName As String

            ConfigFile = New Config
            tem = Application.StartupPath
            strProductName = Application.ProductName
            ConfigFileName = tem & "\Client_" & strProductName & ".config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            ConnStrArray(1) = ConfigFile.GetValue("appSettings", "DefaultAccessConnectionString1", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GlobalS.SystemBaseDir & "Wholesale.mdb")
            ConnStrArray(2) = ConfigFile.GetValue("appSettings", "DefaultAccessConnectionString2", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GlobalS.SystemBaseDir & "WholesaleRequisitions.mdb")
            ConnStrArray(3) = ConfigFile.GetValue("appSettings", "DefaultAccessConnectionString3", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GlobalS.SystemBaseDir & "Assembly.mdb")
            ConnStrArray(4) = ConfigFile.GetValue("appSettings", "DefaultAccessConnectionString4", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GlobalS.SystemBaseDir & "Drawings.mdb")
            ConnStrArray(5) = ConfigFile.GetValue("appSettings", "DefaultAccessConnectionString5", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GlobalS.SystemBaseDir & "PendingOrdersDownload.mdb")
            ' The SQL Server defaults use the same localhost, integrated-security strings as the
            ' fallbacks in ReadSQLConnectionStrings.
            ConnStrArray(6) = ConfigFile.GetValue("appSettings", "DefaultSQLConnectionString1", "server=localhost;Trusted_Connection=true;database=Wholesale_Sql")
            ConnStrArray(7) = ConfigFile.GetValue("appSettings", "DefaultSQLConnectionString2", "server=localhost;Trusted_Connection=true;database=WholesaleRequisitions_Sql")
            ConnStrArray(8) = ConfigFile.GetValue("appSettings", "DefaultSQLConnectionString3", "server=localhost;Trusted_Connection=true;database=Assembly_Sql")
            ConnStrArray(9) = ConfigFile.GetValue("appSettings", "DefaultSQLConnectionString4", "server=localhost;Trusted_Connection=true;database=Drawings_Sql")
            ConnStrArray(10) = ConfigFile.GetValue("appSettings", "DefaultSQLConnectionString5", "server=localhost;Trusted_Connection=true;database=PendingOrdersDownload_Sql")
            Return ConnStrArray

        End Function
        ''' <summary>
        ''' Decides at startup whether the fields need checking. If there is no server file under
        ''' SystemBaseDir, it migrates an old WholeSale.ini from the Windows system folder when one
        ''' exists and asks for the check either way. If a server file exists, it asks only when
        ''' SystemBaseDir is C:\Wholesale\ (compared through UCase) and the NeedToUpgrade entry
        ''' reads "True". Other base folders with an existing server file do not set the flag here.
        ''' </summary>
        Public Sub CheckNeedToUpgradeAndUpgradeToNewConfig()
            'check for server xml file
            Dim FoundFile As Boolean
            ' SystemBaseDir must already be set, since it locates the server file this checks for.
            FoundFile = System.IO.File.Exists(GlobalS.SystemBaseDir & "Server_AllaTo.Config")
            If Not FoundFile Then
                'look to see if the old wholesale.ini exists
                If System.IO.File.Exists(GlobalS.WindowsSystemDir & "WholeSale.ini") Then GetOldIniInformationAndSaveToConfigFile()

                ' The flag is set even when no ini is found, so an install with no configuration
                ' at all also goes through the field check.
                GlobalS.NeedToCheckForFields = True
            Else
                'see if he needs to upgrade
                If UCase(GlobalS.SystemBaseDir) = "C:\WHOLESALE\" And CheckNeedToUpgrade() Then
                    ' The condition above uses And, which evaluates both sides, so
                    ' CheckNeedToUpgrade reads the server file even when the base folder is not
                    ' C:\Wholesale\.
                    GlobalS.NeedToCheckForFields = True
                End If
            End If
        End Sub
        ''' <summary>
        ''' Writes NeedToUpgrade as the exact text "False", which CheckNeedToUpgrade treats as no
        ''' upgrade needed.
        ''' </summary>
        Public Sub SetNeedToUpgrade_False()
            'save the config file

            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            ConfigFileName = GlobalS.SystemBaseDir & "Server_AllaTo.Config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            ConfigFile.SetValue("Config", "NeedToUpgrade", "False")
        End Sub
        ''' <summary>
        ''' Writes NeedToUpgrade as "True", the only text CheckNeedToUpgrade treats as an upgrade
        ''' request.
        ''' </summary>
        Public Sub SetNeedToUpgrade_True()
            'save the config file

            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            ConfigFileName = GlobalS.SystemBaseDir & "Server_AllaTo.Config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            ConfigFile.SetValue("Config", "NeedToUpgrade", "True")
        End Sub
        Public Function CheckNeedToUpgrade() As Boolean
            'get the config file

            Dim ConfigFileName As String
            Dim DateStr As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            ConfigFileName = GlobalS.SystemBaseDir & "Server_AllaTo.Config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            ' A missing NeedToUpgrade entry falls back to "True", so a server file that has never
            ' recorded the flag reports that an upgrade is needed.
            DateStr = ConfigFile.GetValue("Config", "NeedToUpgrade", "True")
            ' The test is against the exact text "True", which is what SetNeedToUpgrade_True
            ' writes. "False" or any other stored text returns False.
            If DateStr = "True" Then
                Return True
            Else
                Return False
            End If
        End Function
        ''' <summary>
        ''' Migrates settings from the old WholeSale.ini into GlobalS and then into both new files.
        ''' It reads workstation options, folders and business flags, builds Jet connection strings
        ''' from the ini's database folder, and saves through the write methods of this class. When
        ''' the base folder is not C:\Wholesale\, it also copies files and creates folders there.
        ''' Entries the ini does not supply are saved with whatever GlobalS already holds.
        ''' </summary>
        Public Sub GetOldIniInformationAndSaveToConfigFile()
            Dim ConfigIniFileName As String
            Dim CrystalRptDir As String
            Dim LabelFileName As String
            Dim tmpStr As String
            Dim FoundFile As Boolean
            ' Ini is the AMS.Profile reader for sections-and-entries files. As with Config, each
            ' GetValue below passes the fallback used when an entry is missing.
            Dim ConfigIniFile As Ini
            Dim i As Integer
            Dim FileArray() As String
            ConfigIniFile = New Ini
            ConfigIniFileName = GlobalS.WindowsSystemDir & "WholeSale.ini"
            ConfigIniFile.Name = ConfigIniFileName
            ' Dropping the last three characters of the startup path gives its parent folder when
            ' the last folder name has three letters. For example, "C:\Wholesale\bin" becomes
            ' "C:\Wholesale\", so the label folder below is "C:\Wholesale\LabelImportData\".
            ' ReadSetup derives the label folder the same way.
            tmpStr = Left(Application.StartupPath, Len(Application.StartupPath) - 3)
            CrystalRptDir = tmpStr & "CrystalReports\"
            LabelFileName = tmpStr & "LabelImportData\"
            'read all General Config
            GlobalS.LabelPrinterType = ConfigIniFile.GetValue("Printer", "LabelPrinterType", "Standard Printer")
            GlobalS.CurrentVoiceName = ConfigIniFile.GetValue("Barcoder", "CurrentVoiceName", "Claudia")
            GlobalS.SupressBarcodePromptsFlag = ConfigIniFile.GetValue("Barcoder", "SupressBarcodePromptsFlag", "0")
            GlobalS.AskForNumberOfLabelsFlag = ConfigIniFile.GetValue("Barcoder", "AskForNumberOfLabelsFlag", "0")
            ' SmartCombo is converted with CBool, so the ini text must be "True", "False" or a
            ' number; other text throws here and stops the migration.
            GlobalS.SmartCMBFlag = CBool(ConfigIniFile.GetValue("SmartCombo", "SmartCombo", "True"))
            ' EnableMMAFlag is converted explicitly with CInt, so the fallback "0" becomes the
            ' Integer 0.
            GlobalS.EnableMMAFlag = CInt(ConfigIniFile.GetValue("ProgramType", "EnableMMAFlag", "0"))
            GlobalS.GlobalSupplierNum = ConfigIniFile.GetValue("ProgramType", "GlobalSupplierNum", "")
            ' Viewer programs fall back to fixed program paths when the ini lacks them; SaveSetup
            ' later stores whichever path results in the client file.
            GlobalS.BMPFileViewer = ConfigIniFile.GetValue("DocViewer", "BMPFile", GlobalS.WindowsSystemDir & "\mspaint.exe")
            GlobalS.JPGFileViewer = ConfigIniFile.GetValue("DocViewer", "JPGFile", "C:\Program Files\Internet Explorer\IEXPLORE.EXE")
            GlobalS.DocFileViewer = ConfigIniFile.GetValue("DocViewer", "DOCFile", "C:\Program Files\Microsoft Office\Office\WINWORD.EXE")
            GlobalS.XLSFileViewer = ConfigIniFile.GetValue("DocViewer", "XLSFile", "C:\Program Files\Microsoft Office\Office\EXCEL.EXE")

            GlobalS.DWGFileViewer = ConfigIniFile.GetValue("DocViewer", "DWGFile", "C:\Program Files\Autodesk Volo View\voloview.exe")

            GlobalS.DXFFileViewer = ConfigIniFile.GetValue("DocViewer", "DXFFile", "C:\Program Files\Autodesk Volo View\voloview.exe")

            GlobalS.DSNFileViewer = ConfigIniFile.GetValue("DocViewer", "DSNFile", "C:\Program Files\IGC\Myriad Capture Viewer\Myriad32.exe")

            GlobalS.MAXFileViewer = ConfigIniFile.GetValue("DocViewer", "MAXFile", "C:\Program Files\IGC\Myriad Capture Viewer\Myriad32.exe")
            GlobalS.PDFFileViewer = ConfigIniFile.GetValue("DocViewer", "PDFFile", "C:\Program Files\Adobe\Acrobat 6.0\Acrobat\Acrobat.exe")
            GlobalS.BarcodeLabelSize = ConfigIniFile.GetValue("BarcodeLabelSize", "Size", "Size2")
            'get the current warehouse
            GlobalS.CurrentUserWarehouse = ConfigIniFile.GetValue("Warehouse", "Currentwarehouse", "")
            'get the default save for the current barcode printer

            GlobalS.BarcoderType = ConfigIniFile.GetValue("Config", "BarcoderType", "KBD Wedge")


            ' Port numbers and the remaining workstation options are read from the ini's Config
            ' section. SaveSetup then writes them to the client file's appSettings section, where
            ' ReadSetup looks for them.
            GlobalS.SerialPortNum = ConfigIniFile.GetValue("Config", "SerialPortNum", "1")
            GlobalS.ZebraCommPort = ConfigIniFile.GetValue("Config", "ZebraCommPort", "2")
            GlobalS.SpeedPurchaseComport = ConfigIniFile.GetValue("Config", "SpeedPurchaseComport", "1")
            GlobalS.ScanWebForUpcCodeFlag = ConfigIniFile.GetValue("Config", "ScanWebForUpcCodeFlag", "0")
            GlobalS.LabelRIGHTBarcodeRes = ConfigIniFile.GetValue("Config", "BarcodeLabelRes", "Medium")
            GlobalS.LabelPrinterIndex = ConfigIniFile.GetValue("Config", "LabelPrinterIndex", "0")
            GlobalS.BomImportFormat = ConfigIniFile.GetValue("Config", "BomImportFormat", "0")
            GlobalS.UsePrinterDialog = ConfigIniFile.GetValue("Config", "UsePrinterDialog", "1")
            GlobalS.CheckStockSearchIndex = ConfigIniFile.GetValue("Config", "CheckStockSearchIndex", "0")
            GlobalS.InsufficientStockQtyFlag = ConfigIniFile.GetValue("Config", "InsufficientStockQtyFrm", "0")
            GlobalS.TcpipPortNum = ConfigIniFile.GetValue("Config", "TcpipPortNum", "10200")

            'Setup directory strings
            GlobalS.SystemBaseDir = ConfigIniFile.GetValue("DataBaseLocation", "DATABASEDIR", "C:\Wholesale\")
            ' SystemBaseDir was read just above from DATABASEDIR, with "C:\Wholesale\" as
            ' fallback. Every path and connection string from here on is built from it, so it has
            ' to be read first.
            GlobalS.SystemImageDir = ConfigIniFile.GetValue("DataBaseLocation", "BITMAPDIR", "C:\Wholesale\Bitmaps\")
            ' The label and report folders are not read from the ini but derived from
            ' SystemBaseDir. For example, "D:\Data\" gives "D:\Data\Labels\" here and
            ' "D:\Data\CrystalReports\" two lines down.
            GlobalS.SystemLabelDir = GlobalS.SystemBaseDir & "Labels\"
            ' The barcode and closed work order folders fall back to subfolders of SystemBaseDir
            ' when the ini lacks them.
            GlobalS.SystemBarcodeImageDir = ConfigIniFile.GetValue("DataBaseLocation", "BARCODEDIR", GlobalS.SystemBaseDir & "BarcodeImage\")
            GlobalS.SystemClosedWOPath = ConfigIniFile.GetValue("DataBaseLocation", "CLOSEDWORKORDERS", GlobalS.SystemBaseDir & "ClosedWorkOrders\")
            GlobalS.SystemReportDir = GlobalS.SystemBaseDir & "CrystalReports\"
            ' ClientLabelImportDir is taken from the startup path computed above, not from
            ' SystemBaseDir.
            GlobalS.ClientLabelImportDir = LabelFileName           'Setup the database connection strings
            ' The ini holds no connection strings, so all five are built as Jet OLE DB strings for
            ' the .mdb files in SystemBaseDir, matching the fallbacks in
            ' ReadActiveConnectionStrings.
            GlobalS.ConnectionString1 = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GlobalS.SystemBaseDir & "Wholesale.mdb"
            GlobalS.ConnectionString2 = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GlobalS.SystemBaseDir & "WholesaleRequisitions.mdb"
            GlobalS.ConnectionString3 = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GlobalS.SystemBaseDir & "Assembly.mdb"
            GlobalS.ConnectionString4 = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GlobalS.SystemBaseDir & "Drawings.mdb"
            GlobalS.ConnectionString5 = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GlobalS.SystemBaseDir & "PendingOrdersDownload.mdb"
            ' The business flags read from here on are a subset of ReadConfig's, using the same
            ' section and entry names as the server file.
            GlobalS.PackingListCountryCodesFlag = ConfigIniFile.GetValue("Config", "PackingListCountryCodes", "0")

            GlobalS.SpeedPurchaseFlag = ConfigIniFile.GetValue("Config", "SpeedPurchaseFlag", "0")

            GlobalS.WorkorderIncludeSubLevels = ConfigIniFile.GetValue("Config", "WorkorderSubLevels", "0")
            GlobalS.SerializedInvFlag = ConfigIniFile.GetValue("Config", "SerializedInventory", "0")
            GlobalS.TrackSupplierFlag = ConfigIniFile.GetValue("Config", "TrackSupplierFlag", "0")

            GlobalS.WebShoppingCartFlag = ConfigIniFile.GetValue("Config", "WebShoppingCartFlag", "0")
            GlobalS.UseDefaultShippingInfo = ConfigIniFile.GetValue("Config", "UseDefaultShippingInfo", "0")
            GlobalS.UseSalesTaxFlag = ConfigIniFile.GetValue("Config", "UseSalesTaxFlag", "0")
            GlobalS.SerializedAssemblyFlag = ConfigIniFile.GetValue("Config", "SerializedAssemblyFlag", "0")
            GlobalS.DonationModeFlag = ConfigIniFile.GetValue("Config", "DonationModeFlag", "0")
            GlobalS.RequisitionCostMethod = ConfigIniFile.GetValue("Config", "RequisitionCostMethod", "0")
            GlobalS.CostCaculationMode = ConfigIniFile.GetValue("Config", "CostCaculationMode", "0")
            GlobalS.IncludeRetailSellPrice = ConfigIniFile.GetValue("Config", "IncludeRetailSellPrice", "0")
            GlobalS.RequisitionSellPriceLogging = ConfigIniFile.GetValue("Config", "RequisitionSellPriceLogging", "0")
            GlobalS.SalesMarkUpPercent = ConfigIniFile.GetValue("Config", "SalesMarkUpPercent", "0.00")
            GlobalS.QuotationScreenFlag = ConfigIniFile.GetValue("Config", "QuotationScreenFlag", "0")
            GlobalS.CartBarcodeReqMode = ConfigIniFile.GetValue("Config", "CartBarcodeReqMode", "0")
            GlobalS.PictureType = ConfigIniFile.GetValue("PictureType", "PictureType", ".JPG")
            GlobalS.QuickBooksFlag = ConfigIniFile.GetValue("QuickBooks", "QuickBooksFlag", "0")
            GlobalS.NegativeInvFlag = ConfigIniFile.GetValue("NegativeInventory", "NegativeInvFlag", "0")
            GlobalS.ProgramType = ConfigIniFile.GetValue("ProgramType", "ProgramType", "Inventory/Sales/MRP")
            GlobalS.IncludePOShippingInfo = ConfigIniFile.GetValue("ProgramType", "IncludePOShippingInfo", "0")
            GlobalS.AutoPoNum = ConfigIniFile.GetValue("ProgramType", "AutoPoNum", "0")
            GlobalS.AutoSoNum = ConfigIniFile.GetValue("ProgramType", "AutoSoNum", "0")
            GlobalS.AutoReceive = ConfigIniFile.GetValue("ProgramType", "AutoReceive", "0")
            ' AutoStockNum is fixed at 2 instead of being read, the same value ReadConfig falls
            ' back to.
            GlobalS.AutoStockNum = 2
            GlobalS.AutoAssyNum = ConfigIniFile.GetValue("ProgramType", "AutoAssyNum", "0")
            GlobalS.AutoWorkOrderNum = ConfigIniFile.GetValue("ProgramType", "AutoWorkOrderNum", "0")
            GlobalS.AutoQuoteFlag = ConfigIniFile.GetValue("ProgramType", "AutoQuoteFlag", "0")
            GlobalS.BackOrderFlag = ConfigIniFile.GetValue("ProgramType", "BackOrderFlag", "0")
            GlobalS.MultiWarehouseFlag = ConfigIniFile.GetValue("ProgramType", "MultiWarehouseFlag", "0")
            GlobalS.EcoControlFlag = ConfigIniFile.GetValue("ProgramType", "EcoControlFlag", "0")
            GlobalS.EcoControlRevType = ConfigIniFile.GetValue("ProgramType", "EcoControlRevType", "1")
            GlobalS.EcoControlRevUpperLevelsFlag = ConfigIniFile.GetValue("ProgramType", "EcoControlRevUpperLevelsFlag", "0")
            GlobalS.AutoEcoNum = ConfigIniFile.GetValue("ProgramType", "AutoEcoNum", "0")
            'cart default shipping
            GlobalS.DefaultWePayShipping = ConfigIniFile.GetValue("CartDefaultShipping", "DefaultWePayShipping", "False")
            GlobalS.DefaultShippingCost = ConfigIniFile.GetValue("CartDefaultShipping", "DefaultShippingCost", "0")
            GlobalS.DefaultTrackingNum = ConfigIniFile.GetValue("CartDefaultShipping", "DefaultTrackingNum", "")
            GlobalS.DefaultCheckNum = ConfigIniFile.GetValue("CartDefaultShipping", "DefaultCheckNum", "")
            GlobalS.DefaultShippingAccountNum = ConfigIniFile.GetValue("CartDefaultShipping", "DefaultShippingAccountNum", "")
            GlobalS.DefaultDropShipItem = ConfigIniFile.GetValue("CartDefaultShipping", "DefaultDropShipItem", "False")
            GlobalS.DefaultDropShipAddress = ConfigIniFile.GetValue("CartDefaultShipping", "DefaultDropShipAddress", "")
            GlobalS.DefaultService = ConfigIniFile.GetValue("CartDefaultShipping", "DefaultService", "Ground")
            GlobalS.DefaultShippingCompany = ConfigIniFile.GetValue("CartDefaultShipping", "DefaultShippingCompany", "")
            GlobalS.DefaultShipVia = ConfigIniFile.GetValue("CartDefaultShipping", "DefaultShipVia", "UPS")
            GlobalS.DefaultFobPoint = ConfigIniFile.GetValue("CartDefaultShipping", "DefaultFobPoint", "Origin")
            GlobalS.DefaultTerms = ConfigIniFile.GetValue("CartDefaultShipping", "DefaultTerms", "Net 30")

            'write the config file
            WriteActiveConnectionStrings(GlobalS.ConnectionString1, GlobalS.ConnectionString2, GlobalS.ConnectionString3, GlobalS.ConnectionString4, GlobalS.ConnectionString5, "Access")
            ' The same five strings are saved twice in the client file. The call above stores them
            ' as the active ConnectionString entries, and also records "Access" as the database
            ' type in the server file under the new SystemBaseDir. This call stores them again as
            ' the AccessConnectionString entries.
            WriteAccessConnectionStrings(GlobalS.ConnectionString1, GlobalS.ConnectionString2, GlobalS.ConnectionString3, GlobalS.ConnectionString4, GlobalS.ConnectionString5)

            ' SaveSetup writes the workstation settings and folders, including DATABASEDIR, to the
            ' client file, so the next ReadSetup finds the migrated base folder.
            SaveSetup()
            ' SaveConfig fills Server_AllaTo.Config in the new SystemBaseDir. That is the file
            ' whose absence makes CheckNeedToUpgradeAndUpgradeToNewConfig call this method.
            SaveConfig()

            ' Only a base folder other than C:\Wholesale\ gets the copy steps below, since
            ' C:\Wholesale is their source. The test ignores case through UCase, but
            ' "C:\Wholesale" without the final backslash counts as different.
            If UCase(GlobalS.SystemBaseDir) <> "C:\WHOLESALE\" Then

                ' The pending orders database is copied only when the base folder lacks one. A
                ' failed copy shows a message and the method goes on.
                FoundFile = System.IO.File.Exists(GlobalS.SystemBaseDir & "PendingOrdersDownload.mdb")
                If Not FoundFile Then

                    Try
                        System.IO.File.Copy("C:\Wholesale\PendingOrdersDownload.mdb", (GlobalS.SystemBaseDir & "PendingOrdersDownload.mdb"))

                    Catch ex As Exception
                        MsgBox("Unable to Copy PendingOrdersDownload.mdb" & Chr(13) & "Please Copy the (PendingOrdersDownload.mdb) File from C:\Wholesale to " & GlobalS.SystemBaseDir, MsgBoxStyle.Critical, "Do NOT try to Use Program until Copy is Completed")
                    End Try
                End If
                FoundFile = System.IO.File.Exists("C:\Wholesale\UpgradeServerConfig\Server_AllaTo.Config")
                If Not FoundFile Then

                    Try
                        System.IO.File.Copy("C:\Wholesale\UpgradeServerConfig\Server_AllaTo.Config", (GlobalS.SystemBaseDir & "Server_AllaTo.Config"))

                    Catch ex As Exception
                        MsgBox("Unable to Copy Server_AllaTo.Config" & Chr(13) & "Please Copy the (Server_AllaTo.Config) File from C:\Wholesale\UpgradeServerConfig to " & GlobalS.SystemBaseDir, MsgBoxStyle.Critical, "Do NOT try to Use Program until Copy is Completed")
                    End Try
                End If
                ' Each folder below is created only when missing. A failure shows a message asking
                ' for a manual copy, and the method moves on to the next folder.
                FoundFile = System.IO.Directory.Exists(GlobalS.SystemBaseDir & "BarcodeImage")
                If Not FoundFile Then
                    Try
                        System.IO.Directory.CreateDirectory(GlobalS.SystemBaseDir & "BarcodeImage")
                    Catch ex As Exception
                        MsgBox("Unable to Create Folder " & GlobalS.SystemBaseDir & "BarcodeImage" & Chr(13) & "Please Copy the (BarcodeImage) Folder from C:\Wholesale to " & GlobalS.SystemBaseDir, MsgBoxStyle.Critical, "Do NOT try to Use Program until Copy is Completed")
                    End Try
                End If
                FoundFile = System.IO.Directory.Exists(GlobalS.SystemBaseDir & "ClosedWorkOrders")
                If Not FoundFile Then
                    Try
                        System.IO.Directory.CreateDirectory(GlobalS.SystemBaseDir & "ClosedWorkOrders")
                    Catch ex As Exception
                        MsgBox("Unable to Create Folder " & GlobalS.SystemBaseDir & "ClosedWorkOrders" & Chr(13) & "Please Copy the (ClosedWorkOrders) Folder from C:\Wholesale to " & GlobalS.SystemBaseDir, MsgBoxStyle.Critical, "Do NOT try to Use Program until Copy is Completed")
                    End Try
                End If
                FoundFile = System.IO.Directory.Exists(GlobalS.SystemBaseDir & "OldProgram")
                If Not FoundFile Then
                    Try
                        System.IO.Directory.CreateDirectory(GlobalS.SystemBaseDir & "OldProgram")
                    Catch ex As Exception
                        MsgBox("Unable to Create Folder " & GlobalS.SystemBaseDir & "OldProgram" & Chr(13) & "Please Copy the (OldProgram) Folder from C:\Wholesale to " & GlobalS.SystemBaseDir, MsgBoxStyle.Critical, "Do NOT try to Use Program until Copy is Completed")
                    End Try
                End If
                FoundFile = System.IO.Directory.Exists(GlobalS.SystemBaseDir & "OldDatabase")
                If Not FoundFile Then
                    Try
                        System.IO.Directory.CreateDirectory(GlobalS.SystemBaseDir & "OldDatabase")
                    Catch ex As Exception
                        MsgBox("Unable to Create Folder " & GlobalS.SystemBaseDir & "OldDatabase" & Chr(13) & "Please Copy the (OldDatabase) Folder from C:\Wholesale to " & GlobalS.SystemBaseDir, MsgBoxStyle.Critical, "Do NOT try to Use Program until Copy is Completed")
                    End Try
                End If
                FoundFile = System.IO.Directory.Exists(GlobalS.SystemBaseDir & "CrystalReports")
                If Not FoundFile Then
                    Try
                        System.IO.Directory.CreateDirectory(GlobalS.SystemBaseDir & "CrystalReports")
                        ' PurchasePDF is created inside the new CrystalReports folder. Then every
                        ' file directly inside C:\Wholesale\CrystalReports is copied across;
                        ' GetFiles without a search option does not reach into subfolders.
                        System.IO.Directory.CreateDirectory(GlobalS.SystemBaseDir & "CrystalReports\PurchasePDF")
                        FileArray = System.IO.Directory.GetFiles("C:\Wholesale\CrystalReports")
                        For i = 0 To UBound(FileArray)

                            ' GetFiles returns full paths beginning with
                            ' "C:\Wholesale\CrystalReports\", which is 28 characters long, so Mid
                            ' from position 29 leaves the bare file name. For example,
                            ' "C:\Wholesale\CrystalReports\Sales.rpt" gives "Sales.rpt". A failed
                            ' copy jumps to the Catch, so the remaining files are not copied.
                            System.IO.File.Copy(FileArray(i), GlobalS.SystemBaseDir & "CrystalReports\" & Mid(FileArray(i), 29, Len(FileArray(i))))
                        Next

                    Catch ex As Exception
                        MsgBox("Unable to Create Folder " & GlobalS.SystemBaseDir & "CrystalReports" & Chr(13) & "Please Copy the (CrystalReports) Folder from C:\Wholesale to " & GlobalS.SystemBaseDir, MsgBoxStyle.Critical, "Do NOT try to Use Program until Copy is Completed")
                    End Try
                End If

            End If

        End Sub


        ''' <summary>
        ''' Loads the workstation settings and folders from the client file into GlobalS, then the
        ''' connection strings and database type. It sets SystemBaseDir, which every server-file
        ''' method needs, so it has to run before ReadConfig. Most entries are read without a
        ''' fallback, so a missing entry gives whatever the two-argument GetValue returns, converted
        ''' into the GlobalS field. SaveSetup writes every entry read here back to the same place.
        ''' </summary>
        Public Sub ReadSetup()
            Dim tem As String
            Dim ConfigFileName As String
            Dim label1 As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            Dim strProductName As String
            tem = Application.StartupPath
            strProductName = Application.ProductName
            ConfigFileName = tem & "\Client_" & strProductName & ".config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing


            ' tem is reused: from here it holds the startup path minus its last three characters,
            ' the same parent-folder step as in the ini migration. label1 becomes that folder plus
            ' "LabelImportData\".
            tem = Left(Application.StartupPath, Len(Application.StartupPath) - 3)
            label1 = tem & "LabelImportData\"

            'Get all special names and folder names
            GlobalS.LabelPrinterType = ConfigFile.GetValue("appSettings", "LabelPrinterType")
            ' LanguageFlag is kept in the client file's Config section, not appSettings, matching
            ' SaveSetup and ReadLanguageSetup, and it falls back to "0".
            GlobalS.LanguageFlag = ConfigFile.GetValue("Config", "LanguageFlag", "0")
            GlobalS.CurrentVoiceName = ConfigFile.GetValue("appSettings", "CurrentVoiceName")
            GlobalS.SupressBarcodePromptsFlag = ConfigFile.GetValue("appSettings", "SupressBarcodePromptsFlag")
            GlobalS.AskForNumberOfLabelsFlag = ConfigFile.GetValue("appSettings", "AskForNumberOfLabelsFlag")
            ' SaveSetup stores SmartCombo as "True" or "False", and it is converted into
            ' SmartCMBFlag here under Option Strict Off.
            GlobalS.SmartCMBFlag = ConfigFile.GetValue("appSettings", "SmartCombo")
            GlobalS.EnableMMAFlag = ConfigFile.GetValue("appSettings", "EnableMMAFlag")
            GlobalS.GlobalSupplierNum = ConfigFile.GetValue("appSettings", "GlobalSupplierNum")
            GlobalS.BMPFileViewer = ConfigFile.GetValue("appSettings", "BMPFile")
            GlobalS.JPGFileViewer = ConfigFile.GetValue("appSettings", "JPGFile")
            GlobalS.DocFileViewer = ConfigFile.GetValue("appSettings", "DOCFile")
            GlobalS.XLSFileViewer = ConfigFile.GetValue("appSettings", "XLSFile")

            GlobalS.DWGFileViewer = ConfigFile.GetValue("appSettings", "DWGFile")
            GlobalS.DXFFileViewer = ConfigFile.GetValue("appSettings", "DXFFile")
            GlobalS.DSNFileViewer = ConfigFile.GetValue("appSettings", "DSNFile")
            GlobalS.MAXFileViewer = ConfigFile.GetValue("appSettings", "MAXFile")
            GlobalS.PDFFileViewer = ConfigFile.GetValue("appSettings", "PDFFile")
            GlobalS.BarcodeLabelSize = ConfigFile.GetValue("appSettings", "BarcodeLabelSize")
            GlobalS.BarcodeLabelSize = ConfigFile.GetValue("appSettings", "BarcodeLabelSize")
            ' PrintLabelPriceFlag and LabelPrice pass the Integer 0 as fallback rather than a
            ' string.
            GlobalS.PrintLabelPriceFlag = ConfigFile.GetValue("appSettings", "PrintLabelPriceFlag", 0)
            GlobalS.LabelPrice = ConfigFile.GetValue("appSettings", "LabelPrice", 0)

            'get the default save for the current barcode printer
            GlobalS.BarcoderType = ConfigFile.GetValue("appSettings", "BarcoderType")
            ' Port entries are assigned as read, with no fallback; SaveSetup writes them back
            ' without CStr.
            GlobalS.SerialPortNum = ConfigFile.GetValue("appSettings", "SerialPortNum")
            GlobalS.ZebraCommPort = ConfigFile.GetValue("appSettings", "ZebraCommPort")
            GlobalS.SpeedPurchaseComport = ConfigFile.GetValue("appSettings", "SpeedPurchaseComport")
            GlobalS.ScanWebForUpcCodeFlag = ConfigFile.GetValue("appSettings", "ScanWebForUpcCodeFlag")
            GlobalS.LabelRIGHTBarcodeRes = ConfigFile.GetValue("appSettings", "BarcodeLabelRes")
            GlobalS.LabelPrinterIndex = ConfigFile.GetValue("appSettings", "LabelPrinterIndex")
            GlobalS.BomImportFormat = ConfigFile.GetValue("appSettings", "BomImportFormat")
            GlobalS.UsePrinterDialog = ConfigFile.GetValue("appSettings", "UsePrinterDialog")
            GlobalS.CheckStockSearchIndex = ConfigFile.GetValue("appSettings", "CheckStockSearchIndex")
            GlobalS.InsufficientStockQtyFlag = ConfigFile.GetValue("appSettings", "InsufficientStockQtyFrm")
            ' TcpipPortNum is one of the few entries here with a fallback, 10200, the same value
            ' the ini migration uses.
            GlobalS.TcpipPortNum = ConfigFile.GetValue("appSettings", "TcpipPortNum", "10200")
            GlobalS.BuildOrderCreateMethod = ConfigFile.GetValue("appSettings", "BuildOrderCreateMethod")

            'get the current warehouse
            GlobalS.CurrentUserWarehouse = ConfigFile.GetValue("appSettings", "Currentwarehouse")

            'Setup directory strings
            GlobalS.SystemBaseDir = ConfigFile.GetValue("appSettings", "DATABASEDIR")
            ' SystemBaseDir was just read from DATABASEDIR. It decides where Server_AllaTo.Config
            ' and the default database files are looked for, and SaveSetup writes it back to the
            ' same entry.
            GlobalS.SystemImageDir = ConfigFile.GetValue("appSettings", "BITMAPDIR")
            GlobalS.SystemLabelDir = ConfigFile.GetValue("appSettings", "LABELDIR")
            ' BARCODEDIR and CLOSEDWORKORDERS fall back to subfolders of the SystemBaseDir read
            ' above, so these lines must stay after it. A base of "D:\Data\" gives
            ' "D:\Data\BarcodeImage\" and "D:\Data\ClosedWorkOrders\".
            GlobalS.SystemBarcodeImageDir = ConfigFile.GetValue("appSettings", "BARCODEDIR", GlobalS.SystemBaseDir & "BarcodeImage\")
            GlobalS.SystemClosedWOPath = ConfigFile.GetValue("appSettings", "CLOSEDWORKORDERS", GlobalS.SystemBaseDir & "ClosedWorkOrders\")
            GlobalS.SystemReportDir = ConfigFile.GetValue("appSettings", "ReportDir")
            GlobalS.CurrentAlternatingBackColor = ConfigFile.GetValue("appSettings", "CurrentAlternatingBackColor")
            GlobalS.PrintPoCommentsFlag = ConfigFile.GetValue("appSettings", "PrintPoComments")

            ' A missing, empty or all-blank colour name falls back to "PowderBlue". VB's Trim and
            ' Len treat Nothing as an empty string, so a missing entry reaches this branch too.
            If Len(Trim(GlobalS.CurrentAlternatingBackColor)) = 0 Then
                GlobalS.CurrentAlternatingBackColor = "PowderBlue"
            End If

            ' The label import folder is recomputed from the startup path on every call rather
            ' than read from the file. The connection strings are loaded after this, because their
            ' fallbacks use the SystemBaseDir read above.
            GlobalS.ClientLabelImportDir = label1
            'Setup the database connection strings
            ReadActiveConnectionStrings()
        End Sub
        ''' <summary>
        ''' Returns the four landscape page margins through the ByRef arguments, each falling back
        ''' to ".25" when missing. The text is converted to Single on assignment, so ".25" becomes
        ''' 0.25.
        ''' </summary>
        Public Sub ReadLandscapeMargins(ByRef TopMargin As Single, ByRef BottomMargin As Single, ByRef LeftMargin As Single, ByRef RightMargin As Single)
            Dim tem As String
            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            Dim strProductName As String
            tem = Application.StartupPath
            strProductName = Application.ProductName
            ConfigFileName = tem & "\Client_" & strProductName & ".config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            TopMargin = ConfigFile.GetValue("appSettings", "LandscapeTopMargin", ".25")
            BottomMargin = ConfigFile.GetValue("appSettings", "LandscapeBottomMargin", ".25")
            LeftMargin = ConfigFile.GetValue("appSettings", "LandscapeLeftMargin", ".25")
            RightMargin = ConfigFile.GetValue("appSettings", "LandscapeRightMargin", ".25")
        End Sub
        ''' <summary>
        ''' Writes the four landscape margins to the client file through CStr. The arguments are
        ''' ByRef but only read, so the caller's variables are not changed.
        ''' </summary>
        Public Sub SaveLandscapeMargins(ByRef TopMargin As Single, ByRef BottomMargin As Single, ByRef LeftMargin As Single, ByRef RightMargin As Single)
            Dim tem As String
            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            Dim strProductName As String
            tem = Application.StartupPath
            strProductName = Application.ProductName
            ConfigFileName = tem & "\Client_" & strProductName & ".config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            ConfigFile.SetValue("appSettings", "LandscapeTopMargin", CStr(TopMargin))
            ConfigFile.SetValue("appSettings", "LandscapeBottomMargin", CStr(BottomMargin))
            ConfigFile.SetValue("appSettings", "LandscapeLeftMargin", CStr(LeftMargin))
            ConfigFile.SetValue("appSettings", "LandscapeRightMargin", CStr(RightMargin))
        End Sub
        ''' <summary>
        ''' Portrait counterpart of ReadLandscapeMargins, with its own Portrait... entries and the
        ''' same ".25" fallbacks.
        ''' </summary>
        Public Sub ReadPortraitMargins(ByRef TopMargin As Single, ByRef BottomMargin As Single, ByRef LeftMargin As Single, ByRef RightMargin As Single)
            Dim tem As String
            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            Dim strProductName As String
            tem = Application.StartupPath
            strProductName = Application.ProductName
            ConfigFileName = tem & "\Client_" & strProductName & ".config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            TopMargin = ConfigFile.GetValue("appSettings", "PortraitTopMargin", ".25")
            BottomMargin = ConfigFile.GetValue("appSettings", "PortraitBottomMargin", ".25")
            LeftMargin = ConfigFile.GetValue("appSettings", "PortraitLeftMargin", ".25")
            RightMargin = ConfigFile.GetValue("appSettings", "PortraitRightMargin", ".25")

        End Sub
        ''' <summary>
        ''' Portrait counterpart of SaveLandscapeMargins. Landscape and portrait entries are
        ''' separate, so saving one set leaves the other untouched.
        ''' </summary>
        Public Sub SavePortraitMargins(ByRef TopMargin As Single, ByRef BottomMargin As Single, ByRef LeftMargin As Single, ByRef RightMargin As Single)
            Dim tem As String
            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            Dim strProductName As String
            tem = Application.StartupPath
            strProductName = Application.ProductName
            ConfigFileName = tem & "\Client_" & strProductName & ".config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            ConfigFile.SetValue("appSettings", "PortraitTopMargin", CStr(TopMargin))
            ConfigFile.SetValue("appSettings", "PortraitBottomMargin", CStr(BottomMargin))
            ConfigFile.SetValue("appSettings", "PortraitLeftMargin", CStr(LeftMargin))
            ConfigFile.SetValue("appSettings", "PortraitRightMargin", CStr(RightMargin))

        End Sub
        ''' <summary>
        ''' Rereads InsufficientStockQtyFrm from the client file, refreshes
        ''' GlobalS.InsufficientStockQtyFlag with it, and returns True when it equals 0. The stored
        ''' sense is inverted: 0 means the form is to be shown and 1 means it is not, as the two
        ''' setters below write.
        ''' </summary>
        Public Function GetInsufficientStockQtyShowFlag() As Boolean
            Dim tem As String
            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            Dim strProductName As String
            tem = Application.StartupPath
            strProductName = Application.ProductName
            ConfigFileName = tem & "\Client_" & strProductName & ".config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            GlobalS.InsufficientStockQtyFlag = ConfigFile.GetValue("appSettings", "InsufficientStockQtyFrm")
            If GlobalS.InsufficientStockQtyFlag = 0 Then
                Return True
            Else
                Return False
            End If

        End Function
        ''' <summary>
        ''' Stores 1 in GlobalS and in the client file, so GetInsufficientStockQtyShowFlag returns
        ''' False from then on.
        ''' </summary>
        Public Sub SetInsufficientStockQtyShowFlag_False()
            Dim tem As String
            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            Dim strProductName As String
            tem = Application.StartupPath
            strProductName = Application.ProductName
            ConfigFileName = tem & "\Client_" & strProductName & ".config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            GlobalS.InsufficientStockQtyFlag = 1
            ConfigFile.SetValue("appSettings", "InsufficientStockQtyFrm", CStr(GlobalS.InsufficientStockQtyFlag))
        End Sub
        ''' <summary>
        ''' Stores 0, the value GetInsufficientStockQtyShowFlag turns into True.
        ''' </summary>
        Public Sub SetInsufficientStockQtyShowFlag_True()
            Dim tem As String
            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            Dim strProductName As String
            tem = Application.StartupPath
            strProductName = Application.ProductName
            ConfigFileName = tem & "\Client_" & strProductName & ".config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            GlobalS.InsufficientStockQtyFlag = 0
            ConfigFile.SetValue("appSettings", "InsufficientStockQtyFrm", CStr(GlobalS.InsufficientStockQtyFlag))
        End Sub
        ''' <summary>
        ''' Writes every workstation setting and folder that ReadSetup loads back to the client
        ''' file, taking the current GlobalS values. Connection strings are not included; the
        ''' Write...ConnectionStrings methods store those.
        ''' </summary>
        Public Sub SaveSetup()
            Dim tem As String
            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            Dim strProductName As String
            tem = Application.StartupPath
            strProductName = Application.ProductName
            ConfigFileName = tem & "\Client_" & strProductName & ".config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            ' SmartCMBFlag is written as the literal text "True" or "False", which both
            ' ReadSetup's conversion and the ini migration's CBool accept.
            If GlobalS.SmartCMBFlag = True Then
                ConfigFile.SetValue("appSettings", "SmartCombo", "True")

            Else
                ConfigFile.SetValue("appSettings", "SmartCombo", "False")

            End If
            ' LanguageFlag goes to the Config section of the client file, not appSettings, because
            ' ReadSetup and ReadLanguageSetup read it from there.
            ConfigFile.SetValue("Config", "LanguageFlag", CStr(GlobalS.LanguageFlag))
            ConfigFile.SetValue("appSettings", "LabelPrinterType", GlobalS.LabelPrinterType)
            ConfigFile.SetValue("appSettings", "CurrentVoiceName", GlobalS.CurrentVoiceName)
            ConfigFile.SetValue("appSettings", "SupressBarcodePromptsFlag", CStr(GlobalS.SupressBarcodePromptsFlag))
            ConfigFile.SetValue("appSettings", "AskForNumberOfLabelsFlag", CStr(GlobalS.AskForNumberOfLabelsFlag))
            ConfigFile.SetValue("appSettings", "EnableMMAFlag", CStr(GlobalS.EnableMMAFlag))
            ConfigFile.SetValue("appSettings", "GlobalSupplierNum", GlobalS.GlobalSupplierNum)
            ConfigFile.SetValue("appSettings", "BMPFile", GlobalS.BMPFileViewer)
            ConfigFile.SetValue("appSettings", "JPGFile", GlobalS.JPGFileViewer)
            ConfigFile.SetValue("appSettings", "DOCFile", GlobalS.DocFileViewer)
            ConfigFile.SetValue("appSettings", "XLSFile", GlobalS.XLSFileViewer)
            ConfigFile.SetValue("appSettings", "DWGFile", GlobalS.DWGFileViewer)
            ConfigFile.SetValue("appSettings", "DXFFile", GlobalS.DXFFileViewer)
            ConfigFile.SetValue("appSettings", "DSNFile", GlobalS.DSNFileViewer)
            ConfigFile.SetValue("appSettings", "MAXFile", GlobalS.MAXFileViewer)
            ConfigFile.SetValue("appSettings", "PDFFile", GlobalS.PDFFileViewer)
            ConfigFile.SetValue("appSettings", "BarcodeLabelSize", GlobalS.BarcodeLabelSize)
            ConfigFile.SetValue("appSettings", "PrintLabelPriceFlag", CStr(GlobalS.PrintLabelPriceFlag))
            ConfigFile.SetValue("appSettings", "LabelPrice", CStr(GlobalS.LabelPrice))
            ConfigFile.SetValue("appSettings", "Currentwarehouse", GlobalS.CurrentUserWarehouse)
            ConfigFile.SetValue("appSettings", "BarcoderType", GlobalS.BarcoderType)
            ConfigFile.SetValue("appSettings", "SerialPortNum", GlobalS.SerialPortNum)
            ConfigFile.SetValue("appSettings", "ZebraCommPort", GlobalS.ZebraCommPort)
            ConfigFile.SetValue("appSettings", "SpeedPurchaseComport", GlobalS.SpeedPurchaseComport)
            ConfigFile.SetValue("appSettings", "ScanWebForUpcCodeFlag", CStr(GlobalS.ScanWebForUpcCodeFlag))
            ConfigFile.SetValue("appSettings", "BarcodeLabelRes", GlobalS.LabelRIGHTBarcodeRes)
            ConfigFile.SetValue("appSettings", "LabelPrinterIndex", CStr(GlobalS.LabelPrinterIndex))
            ConfigFile.SetValue("appSettings", "BomImportFormat", CStr(GlobalS.BomImportFormat))
            ConfigFile.SetValue("appSettings", "UsePrinterDialog", CStr(GlobalS.UsePrinterDialog))
            ConfigFile.SetValue("appSettings", "CheckStockSearchIndex", CStr(GlobalS.CheckStockSearchIndex))
            ' InsufficientStockQtyFrm is also written by the two SetInsufficientStockQtyShowFlag
            ' methods, so whichever save runs last decides the stored value.
            ConfigFile.SetValue("appSettings", "InsufficientStockQtyFrm", CStr(GlobalS.InsufficientStockQtyFlag))
            ConfigFile.SetValue("appSettings", "TcpipPortNum", CStr(GlobalS.TcpipPortNum))
            ConfigFile.SetValue("appSettings", "BuildOrderCreateMethod", CStr(GlobalS.BuildOrderCreateMethod))

            'Save All base Directories and Image Directories
            ConfigFile.SetValue("appSettings", "DATABASEDIR", GlobalS.SystemBaseDir)
            ' DATABASEDIR, written just above, is the entry ReadSetup turns back into
            ' SystemBaseDir. Its value decides which folder every later server-file call opens.
            ConfigFile.SetValue("appSettings", "BITMAPDIR", GlobalS.SystemImageDir)
            ConfigFile.SetValue("appSettings", "LABELDIR", GlobalS.SystemLabelDir)
            ConfigFile.SetValue("appSettings", "BARCODEDIR", GlobalS.SystemBarcodeImageDir)
            ConfigFile.SetValue("appSettings", "CLOSEDWORKORDERS", GlobalS.SystemClosedWOPath)
            ConfigFile.SetValue("appSettings", "ReportDir", GlobalS.SystemReportDir)
            ConfigFile.SetValue("appSettings", "CurrentAlternatingBackColor", GlobalS.CurrentAlternatingBackColor)
            ConfigFile.SetValue("appSettings", "PrintPoComments", CStr(GlobalS.PrintPoCommentsFlag))

        End Sub
        ''' <summary>
        ''' Reads DatabaseType from the server file and returns it, falling back to "Access". Unlike
        ''' ReadDataBaseType, it leaves GlobalS.SystemDatabaseType unchanged.
        ''' </summary>
        Public Function GetDatabaseType() As String
            'get the config file

            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            ConfigFileName = GlobalS.SystemBaseDir & "Server_AllaTo.Config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing

            Return ConfigFile.GetValue("Config", "DatabaseType", "Access")
        End Function
        ''' <summary>
        ''' Each document prefix is kept in its own section of the shared server file, with an entry
        ''' of the same name, and a missing entry reads back as an empty string. The Read/Save pairs
        ''' below follow the same pattern for RMA, sales order, purchase order and proposal
        ''' prefixes.
        ''' </summary>
        Public Function ReadWorkOrderTravelerPrefix() As String
            'get the config file
            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            ConfigFileName = GlobalS.SystemBaseDir & "Server_AllaTo.Config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            Return ConfigFile.GetValue("WorkOrderTravelerPrefix", "WorkOrderTravelerPrefix", "")
        End Function
        ''' <summary>
        ''' Overwrites the stored traveler prefix for every workstation that shares this
        ''' SystemBaseDir.
        ''' </summary>
        Public Sub SaveWorkOrderTravelerPrefix(ByVal Prefix As String)
            'save the config file

            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            ConfigFileName = GlobalS.SystemBaseDir & "Server_AllaTo.Config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            ConfigFile.SetValue("WorkOrderTravelerPrefix", "WorkOrderTravelerPrefix", Prefix)
        End Sub
        ''' <summary>
        ''' Reads the RMA prefix from the RMAPrefix section; an unset prefix comes back empty.
        ''' </summary>
        Public Function ReadRMAPrefix() As String
            'get the config file
            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            ConfigFileName = GlobalS.SystemBaseDir & "Server_AllaTo.Config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            Return ConfigFile.GetValue("RMAPrefix", "RMAPrefix", "")
        End Function
        ''' <summary>
        ''' Stores the RMA prefix as given, and an empty string is stored as empty.
        ''' </summary>
        Public Sub SaveRMAPrefix(ByVal Prefix As String)
            'save the config file

            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            ConfigFileName = GlobalS.SystemBaseDir & "Server_AllaTo.Config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            ConfigFile.SetValue("RMAPrefix", "RMAPrefix", Prefix)
        End Sub
        ''' <summary>
        ''' Reads the sales order prefix from the SalesOrderPrefix section; an unset prefix comes
        ''' back empty.
        ''' </summary>
        Public Function ReadSalesOrderPrefix() As String
            'get the config file
            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            ConfigFileName = GlobalS.SystemBaseDir & "Server_AllaTo.Config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            Return ConfigFile.GetValue("SalesOrderPrefix", "SalesOrderPrefix", "")
        End Function
        ''' <summary>
        ''' Stores the sales order prefix for all workstations sharing the server file.
        ''' </summary>
        Public Sub SaveSalesOrderPrefix(ByVal Prefix As String)
            'save the config file

            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            ConfigFileName = GlobalS.SystemBaseDir & "Server_AllaTo.Config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            ConfigFile.SetValue("SalesOrderPrefix", "SalesOrderPrefix", Prefix)
        End Sub
        ''' <summary>
        ''' Reads the purchase order prefix from the PurchaseOrderPrefix section; an unset prefix
        ''' comes back empty.
        ''' </summary>
        Public Function ReadPurchaseOrderPrefix() As String
            'get the config file
            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            ConfigFileName = GlobalS.SystemBaseDir & "Server_AllaTo.Config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            Return ConfigFile.GetValue("PurchaseOrderPrefix", "PurchaseOrderPrefix", "")
        End Function
        ''' <summary>
        ''' Stores the purchase order prefix for all workstations sharing the server file.
        ''' </summary>
        Public Sub SavePurchaseOrderPrefix(ByVal Prefix As String)
            'save the config file

            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            ConfigFileName = GlobalS.SystemBaseDir & "Server_AllaTo.Config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            ConfigFile.SetValue("PurchaseOrderPrefix", "PurchaseOrderPrefix", Prefix)
        End Sub
        ''' <summary>
        ''' Reads the proposal prefix from the ProposalOrderPrefix section; an unset prefix comes
        ''' back empty.
        ''' </summary>
        Public Function ReadProposalOrderPrefix() As String
            'get the config file
            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            ConfigFileName = GlobalS.SystemBaseDir & "Server_AllaTo.Config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            Return ConfigFile.GetValue("ProposalOrderPrefix", "ProposalOrderPrefix", "")
        End Function
        ''' <summary>
        ''' Stores the proposal prefix for all workstations sharing the server file.
        ''' </summary>
        Public Sub SaveProposalOrderPrefix(ByVal Prefix As String)
            'save the config file

            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            ConfigFileName = GlobalS.SystemBaseDir & "Server_AllaTo.Config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            ConfigFile.SetValue("ProposalOrderPrefix", "ProposalOrderPrefix", Prefix)
        End Sub

        ''' <summary>
        ''' Stores the traveler form defaults. The Boolean is written as "1" or "0", which
        ''' ReadWorkOrderTravelerFAA8130Defaults turns back into True or False.
        ''' </summary>
        Public Sub SaveWorkOrderTravelerFAA8130Defaults(ByVal Field1 As String, ByVal TrackingNumEqualsTravelerNum As Boolean, ByVal Field9 As String, ByVal Field21 As String)
            'save the config file

            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            ConfigFileName = GlobalS.SystemBaseDir & "Server_AllaTo.Config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            ConfigFile.SetValue("FAA8130Defaults", "FAA8130DefaultField1", Field1)
            If TrackingNumEqualsTravelerNum = True Then
                ConfigFile.SetValue("FAA8130Defaults", "TrackingNumEqualsTravelerNum", "1")
            Else
                ConfigFile.SetValue("FAA8130Defaults", "TrackingNumEqualsTravelerNum", "0")
            End If
            ConfigFile.SetValue("FAA8130Defaults", "FAA8130DefaultField9", Field9)
            ConfigFile.SetValue("FAA8130Defaults", "FAA8130DefaultField21", Field21)
        End Sub
        ''' <summary>
        ''' Fills the four ByRef arguments from the FAA8130Defaults section. When the entries are
        ''' missing, Field1 becomes "United States", Field9 "N/A" and Field21 empty.
        ''' TrackingNumEqualsTravelerNum becomes True, because its fallback is "1".
        ''' </summary>
        Public Sub ReadWorkOrderTravelerFAA8130Defaults(ByRef Field1 As String, ByRef TrackingNumEqualsTravelerNum As Boolean, ByRef Field9 As String, ByRef Field21 As String)
            'get the config file
            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            ConfigFileName = GlobalS.SystemBaseDir & "Server_AllaTo.Config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            Field1 = ConfigFile.GetValue("FAA8130Defaults", "FAA8130DefaultField1", "United States")
            ' Only the exact text "1" gives True; "0", "True" or any other stored value gives
            ' False.
            If ConfigFile.GetValue("FAA8130Defaults", "TrackingNumEqualsTravelerNum", "1") = "1" Then
                TrackingNumEqualsTravelerNum = True
            Else
                TrackingNumEqualsTravelerNum = False
            End If
            Field9 = ConfigFile.GetValue("FAA8130Defaults", "FAA8130DefaultField9", "N/A")
            Field21 = ConfigFile.GetValue("FAA8130Defaults", "FAA8130DefaultField21", "")
        End Sub
        ''' <summary>
        ''' Fills the account names, numbers, types and tax codes through ByRef arguments, each text
        ''' entry falling back to an empty string. These live in the QuickBooksAccounts section,
        ''' while PoPrefixExclude and QuickBooksType live in QuickBooksSetup.
        ''' </summary>
        Public Sub ReadQbConfigConfig(ByRef CogsAccountName As String, ByRef CogsAccountNum As String, ByRef IncomeAccountName As String, ByRef IncomeAccountNum As String, ByRef AssetAccountName As String, ByRef AssetAccountNum As String, ByRef InventoryAccountName As String, ByRef InventoryAccountNum As String, ByRef UseStockNum As Boolean, ByRef UseManfPartNum As Boolean, ByRef TaxableTaxCode As String, ByRef NonTaxableTaxCode As String, ByRef PurchaseCOGSAccountType As String, ByRef SalesIncomeAccountType As String, ByRef InventoryAssetAccountType As String, ByRef InventoryAccountType As String, ByRef PoPrefixExclude As String, ByRef QuickBooksType As Integer)
            'get the config file
            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            ConfigFileName = GlobalS.SystemBaseDir & "Server_AllaTo.Config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            CogsAccountName = ConfigFile.GetValue("QuickBooksAccounts", "CogsAccountName", "")
            CogsAccountNum = ConfigFile.GetValue("QuickBooksAccounts", "CogsAccountNum", "")
            IncomeAccountName = ConfigFile.GetValue("QuickBooksAccounts", "IncomeAccountName", "")
            IncomeAccountNum = ConfigFile.GetValue("QuickBooksAccounts", "IncomeAccountNum", "")
            AssetAccountName = ConfigFile.GetValue("QuickBooksAccounts", "AssetAccountName", "")
            AssetAccountNum = ConfigFile.GetValue("QuickBooksAccounts", "AssetAccountNum", "")
            InventoryAccountName = ConfigFile.GetValue("QuickBooksAccounts", "InventoryAccountName", "")
            InventoryAccountNum = ConfigFile.GetValue("QuickBooksAccounts", "InventoryAccountNum", "")
            PurchaseCOGSAccountType = ConfigFile.GetValue("QuickBooksAccounts", "PurchaseCOGSAccountType", "")
            SalesIncomeAccountType = ConfigFile.GetValue("QuickBooksAccounts", "SalesIncomeAccountType", "")
            InventoryAssetAccountType = ConfigFile.GetValue("QuickBooksAccounts", "InventoryAssetAccountType", "")
            InventoryAccountType = ConfigFile.GetValue("QuickBooksAccounts", "InventoryAccountType", "")

            ' Only the exact text "False", or a missing entry, gives False. Any other stored text,
            ' such as "True" or "false", gives True.
            If ConfigFile.GetValue("QuickBooksAccounts", "UseStockNum", "False") = "False" Then
                UseStockNum = False
            Else
                UseStockNum = True
            End If
            If ConfigFile.GetValue("QuickBooksAccounts", "UseManfPartNum", "False") = "False" Then
                UseManfPartNum = False
            Else
                UseManfPartNum = True
            End If
            TaxableTaxCode = ConfigFile.GetValue("QuickBooksAccounts", "TaxableTaxCode", "")
            NonTaxableTaxCode = ConfigFile.GetValue("QuickBooksAccounts", "NonTaxableTaxCode", "")
            PoPrefixExclude = ConfigFile.GetValue("QuickBooksSetup", "PoPrefixExclude", "")
            ' QuickBooksType is stored as text and converted to Integer on assignment, so a
            ' missing entry gives 0.
            QuickBooksType = ConfigFile.GetValue("QuickBooksSetup", "QuickBooksType", "0")
        End Sub
        ''' <summary>
        ''' Writes every argument of ReadQbConfigConfig back to the same sections and entries. The
        ''' arguments are ByRef but only read.
        ''' </summary>
        Public Sub SaveQbConfigConfig(ByRef CogsAccountName As String, ByRef CogsAccountNum As String, ByRef IncomeAccountName As String, ByRef IncomeAccountNum As String, ByRef AssetAccountName As String, ByRef AssetAccountNum As String, ByRef InventoryAccountName As String, ByRef InventoryAccountNum As String, ByRef UseStockNum As Boolean, ByRef UseManfPartNum As Boolean, ByRef TaxableTaxCode As String, ByRef NonTaxableTaxCode As String, ByRef PurchaseCOGSAccountType As String, ByRef SalesIncomeAccountType As String, ByRef InventoryAssetAccountType As String, ByRef InventoryAccountType As String, ByRef PoPrefixExclude As String, ByRef QuickBooksType As Integer)
            'save the config file
            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            ConfigFileName = GlobalS.SystemBaseDir & "Server_AllaTo.Config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            ConfigFile.SetValue("QuickBooksAccounts", "CogsAccountName", CogsAccountName)
            ConfigFile.SetValue("QuickBooksAccounts", "CogsAccountNum", CogsAccountNum)
            ConfigFile.SetValue("QuickBooksAccounts", "IncomeAccountName", IncomeAccountName)
            ConfigFile.SetValue("QuickBooksAccounts", "IncomeAccountNum", IncomeAccountNum)
            ConfigFile.SetValue("QuickBooksAccounts", "AssetAccountName", AssetAccountName)
            ConfigFile.SetValue("QuickBooksAccounts", "AssetAccountNum", AssetAccountNum)
            ConfigFile.SetValue("QuickBooksAccounts", "InventoryAccountName", InventoryAccountName)
            ConfigFile.SetValue("QuickBooksAccounts", "InventoryAccountNum", InventoryAccountNum)
            ConfigFile.SetValue("QuickBooksAccounts", "PurchaseCOGSAccountType", PurchaseCOGSAccountType)
            ConfigFile.SetValue("QuickBooksAccounts", "SalesIncomeAccountType", SalesIncomeAccountType)
            ConfigFile.SetValue("QuickBooksAccounts", "InventoryAssetAccountType", InventoryAssetAccountType)
            ConfigFile.SetValue("QuickBooksAccounts", "InventoryAccountType", InventoryAccountType)

            ' The Booleans are written as "False" or "True", the forms ReadQbConfigConfig compares
            ' against.
            If UseStockNum = False Then
                ConfigFile.SetValue("QuickBooksAccounts", "UseStockNum", "False")
            Else
                ConfigFile.SetValue("QuickBooksAccounts", "UseStockNum", "True")
            End If
            If UseManfPartNum = False Then
                ConfigFile.SetValue("QuickBooksAccounts", "UseManfPartNum", "False")
            Else
                ConfigFile.SetValue("QuickBooksAccounts", "UseManfPartNum", "True")
            End If
            ConfigFile.SetValue("QuickBooksAccounts", "TaxableTaxCode", TaxableTaxCode)
            ConfigFile.SetValue("QuickBooksAccounts", "NonTaxableTaxCode", NonTaxableTaxCode)
            ConfigFile.SetValue("QuickBooksSetup", "PoPrefixExclude", PoPrefixExclude)
            ' QuickBooksType goes through CStr, so 2 is stored as "2" and read back as the Integer
            ' 2.
            ConfigFile.SetValue("QuickBooksSetup", "QuickBooksType", CStr(QuickBooksType))
        End Sub
        ''' <summary>
        ''' Rewrites one text column of the Inventory table, replacing every character with what
        ''' GlobalS.CheckAndFixSQLChar1 returns for it, and shows progress on the given bar. Rows
        ''' are loaded into a DataSet through the Wholesale connection string. They are changed in
        ''' memory and written back in one Update call.
        ''' </summary>
        Public Sub CheckForValidSQLInCustomFields(ByVal FieldName As String, ByRef PB As ProgressBar)
            Dim Adapter As System.Data.OleDb.OleDbDataAdapter
            Dim Cb As System.Data.OleDb.OleDbCommandBuilder
            Dim pcmd As System.Data.OleDb.OleDbCommand
            Dim Ds As DataSet
            Dim Cn As System.Data.OleDb.OleDbConnection
            Adapter = New System.Data.OleDb.OleDbDataAdapter
            Ds = New DataSet
            ' ConnectionString1 must already hold an OLE DB connection string, as set by
            ' ReadActiveConnectionStrings or WriteActiveConnectionStrings.
            Cn = New System.Data.OleDb.OleDbConnection(GlobalS.ConnectionString1)
            pcmd = New System.Data.OleDb.OleDbCommand("Inventory", Cn)
            pcmd.Connection = Cn
            ' The column name goes inside square brackets with each "]" doubled, so "Note]X"
            ' becomes "[Note]]X]" and stays one identifier. Only rows where that column holds a
            ' value are selected, ordered by StockNum.
            pcmd.CommandText = "SELECT * FROM Inventory WHERE [" & Replace(FieldName, "]", "]]") & "] IS NOT NULL ORDER BY StockNum ;"
            Adapter.SelectCommand = pcmd
            Ds.Clear()
            ' Fill opens the closed connection and closes it again itself, and so does Update
            ' below, so no explicit Open or Close is needed.
            Adapter.Fill(Ds, "Inventory")
            Dim i As Integer
            Dim y As Integer
            Dim FixString As String
            Dim IsString As String
            ' With no rows, the method returns before the progress bar is shown and before any
            ' update is attempted.
            If Ds.Tables("Inventory").Rows.Count = 0 Then Exit Sub
            PB.Visible = True
            ' The loop counts from 1 to the row count, so the last row sets the bar to its
            ' maximum. Row indexes are i - 1 because DataTable rows start at 0.
            PB.Maximum = Ds.Tables("Inventory").Rows.Count
            For i = 1 To Ds.Tables("Inventory").Rows.Count
                PB.Value = i
                ' Rows for which GlobalS.CheckNull returns True are left as they are; the empty
                ' Then branch is how they are skipped.
                If GlobalS.CheckNull(Ds.Tables("Inventory").Rows(i - 1).Item(FieldName)) = True Then
                Else
                    FixString = ""
                    IsString = CStr(Ds.Tables("Inventory").Rows(i - 1).Item(FieldName))
                    For y = 1 To Len(IsString)
                        ' The new text is rebuilt one character at a time with Mid, which is
                        ' 1-based, so for "ab" the loop passes "a" and then "b".
                        FixString = FixString & GlobalS.CheckAndFixSQLChar1(Mid(IsString, y, 1))
                    Next
                    ' Only rows whose text changed are edited, so only those rows are marked
                    ' Modified and sent to the database by Update.
                    If FixString <> IsString Then
                        Ds.Tables("Inventory").Rows(i - 1).BeginEdit()
                        Ds.Tables("Inventory").Rows(i - 1).Item(FieldName) = FixString
                        Ds.Tables("Inventory").Rows(i - 1).EndEdit()
                    End If
                End If
            Next
            ' The command builder creates the UPDATE statement from the SELECT above. For that to
            ' work, the selected columns must include the table's primary key or a unique column;
            ' otherwise Update throws when there are changed rows.
            Cb = New System.Data.OleDb.OleDbCommandBuilder(Adapter)
            Adapter.Update(Ds, "Inventory")
            ' DoEvents lets the form handle pending messages, such as repainting the bar, before
            ' the bar is hidden.
            System.Windows.Forms.Application.DoEvents()
            PB.Visible = False
        End Sub
        ''' <summary>
        ''' Fills the two return-to-service prompt texts from the shared server file; both are empty
        ''' strings when unset.
        ''' </summary>
        Public Sub ReadReturnToServicePrompts(ByRef OKPrompt As String, ByRef NOTOKPrompt As String)

            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            ConfigFileName = GlobalS.SystemBaseDir & "Server_AllaTo.Config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            OKPrompt = ConfigFile.GetValue("ReturnToServicePrompt", "OKPrompt", "")
            NOTOKPrompt = ConfigFile.GetValue("ReturnToServicePrompt", "NOTOKPrompt", "")

        End Sub
        ''' <summary>
        ''' Writes both prompts together to the ReturnToServicePrompt section, replacing the
        ''' previous pair.
        ''' </summary>
        Public Sub SaveReturnToServicePrompts(ByVal OKPrompt As String, ByVal NOTOKPrompt As String)
            'save the config file

            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            ConfigFileName = GlobalS.SystemBaseDir & "Server_AllaTo.Config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            ConfigFile.SetValue("ReturnToServicePrompt", "OKPrompt", OKPrompt)
            ConfigFile.SetValue("ReturnToServicePrompt", "NOTOKPrompt", NOTOKPrompt)
        End Sub
        ''' <summary>
        ''' Returns the label printer choice from the workstation's client file, falling back to
        ''' "Standard". It is kept in its own LabelPrinter section, apart from LabelPrinterType in
        ''' appSettings.
        ''' </summary>
        Public Function ReadRMALabelPrinter() As String
            'get the config file
            Dim tem As String
            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            Dim strProductName As String
            tem = Application.StartupPath
            strProductName = Application.ProductName
            ConfigFileName = tem & "\Client_" & strProductName & ".config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            Return ConfigFile.GetValue("LabelPrinter", "LabelPrinter", "Standard")
        End Function
        ''' <summary>
        ''' Saves that printer choice to the client file's LabelPrinter section, so it applies to
        ''' this workstation only.
        ''' </summary>
        Public Sub SaveRMALabelPrinter(ByVal LabelPrinter As String)
            'save the config file
            Dim tem As String
            Dim ConfigFileName As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            Dim strProductName As String
            tem = Application.StartupPath
            strProductName = Application.ProductName
            ConfigFileName = tem & "\Client_" & strProductName & ".config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing
            ConfigFile.SetValue("LabelPrinter", "LabelPrinter", LabelPrinter)
        End Sub

        ''' <summary>
        ''' Reads only LanguageFlag from the client file's Config section into GlobalS, with "0" as
        ''' fallback, and leaves every other setting as it is. It needs no SystemBaseDir, since the
        ''' client file is located from the startup path.
        ''' </summary>
        Public Sub ReadLanguageSetup()
            Dim tem As String
            Dim ConfigFileName As String
            Dim label1 As String
            Dim ConfigFile As Config
            ConfigFile = New Config
            Dim strProductName As String
            tem = Application.StartupPath
            strProductName = Application.ProductName
            ConfigFileName = tem & "\Client_" & strProductName & ".config"
            ConfigFile.Name = ConfigFileName
            ConfigFile.GroupName = Nothing

            tem = Left(Application.StartupPath, Len(Application.StartupPath) - 3)
            label1 = tem & "LabelImportData\"

            GlobalS.LanguageFlag = ConfigFile.GetValue("Config", "LanguageFlag", "0")

        End Sub
    End Class
End Namespace
