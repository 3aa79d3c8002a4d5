' Helpers for the sales report form that prepare work-order template rows and purchase-order
' lines. AddItemToTemplateDataTable appends one row to the form's WorkOrderTemplateDT.
' FillSubLevelList loads the sublevel list controls through AssemblyInfo. LoadInfoAry merges the
' inventory record, the last purchase record, the last quote cost and caller-supplied shipping
' terms into the shared InfoAry array, saves it with PurchaseInfo.AddNewPoInfo, and then updates
' the PO total. InfoAry and the flags MultiWarehouseFlag, POCostCd_CustomerOrderNumFlag,
' UseSalesTaxFlag and AddSublevelOffsetdaysFlag live outside these methods, so their values at
' call time decide which branches run and what the array already holds.
Imports VB = Microsoft.VisualBasic
Imports System.Data
Imports System.Data.SqlClient
Imports AllaTo.PRIDANIA

Partial Friend Class SalesReportFrm
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Appends one row to WorkOrderTemplateDT. Each string column is written only when its argument
    ''' has non-blank content, so blank, whitespace-only or Nothing text leaves that column at the
    ''' table's default instead of storing spaces.
    ''' </summary>
    Public Sub AddItemToTemplateDataTable(ByVal TemplateName As String, ByVal AssemblyNumber As String, ByVal AssemblyName As String, ByVal Qty As Integer, ByVal OffsetDays As Integer, ByVal SubLevel As Boolean, ByVal IsPiecePart As Boolean, ByVal DropShip As Boolean, ByVal CostCode As String, ByVal AccountNum As String)

        Dim AssemblyBillRows As DataRowCollection
        Dim AssemblyItem As DataRow
        AssemblyBillRows = WorkOrderTemplateDT.Rows

        AssemblyItem = WorkOrderTemplateDT.NewRow

        ' Trim turns Nothing into an empty string, so Len gives 0 and a null argument is treated
        ' the same as a blank one.
        If Len(Trim(TemplateName)) > 0 Then
            AssemblyItem("TemplateName") = TemplateName
        End If
        If Len(Trim(AssemblyName)) > 0 Then
            AssemblyItem("AssemblyName") = AssemblyName
        End If

        If Len(Trim(AssemblyNumber)) > 0 Then
            AssemblyItem("AssemblyNumber") = AssemblyNumber
        End If
        If Len(Trim(CostCode)) > 0 Then
            AssemblyItem("CostCode") = CostCode
        End If
        If Len(Trim(AccountNum)) > 0 Then
            AssemblyItem("AccountNum") = AccountNum
        End If

        ' Numeric and Boolean columns are always written, so a zero or False argument is stored
        ' exactly as given.
        AssemblyItem("Qty") = Qty
        AssemblyItem("OffsetDays") = OffsetDays
        AssemblyItem("SubLevel") = SubLevel
        AssemblyItem("IsPiecePart") = IsPiecePart
        AssemblyItem("DropShip") = DropShip

        AssemblyBillRows.Add(AssemblyItem)

        ' AcceptChanges marks the new row as Unchanged, so the table carries no pending Added
        ' state for it afterwards.
        WorkOrderTemplateDT.AcceptChanges()

    End Sub

    ''' <summary>
    ''' When AddSublevelOffsetdaysFlag is 1, the build-order variant also fills
    ''' SubLevelOffsetDaysLst; any other value fills only the sublevel and quantity lists.
    ''' ProgressBar1 is handed to AssemblyInfo during the fill and hidden afterwards in both cases.
    ''' </summary>
    Public Sub FillSubLevelList(ByVal TopLevelNum As String)

        Dim AssemblyInfo As New AssemblyInfo

        If AddSublevelOffsetdaysFlag = 1 Then
            AssemblyInfo.BuildOrderFillSubLevelList(TopLevelNum, Me.SubLevelLst, Me.SubLevelQtyLst, Me.ProgressBar1, Me.SubLevelOffsetDaysLst)
        Else

            AssemblyInfo.FillSubLevelList(TopLevelNum, Me.SubLevelLst, Me.SubLevelQtyLst, Me.ProgressBar1)

        End If

        Me.ProgressBar1.Visible = False

    End Sub

    ''' <summary>
    ''' Builds and saves one purchase-order line for StockNum. The steps run in this order: read the
    ''' inventory row, read the last purchase row, fill InfoAry slots, call AddNewPoInfo, optionally
    ''' add sales tax, then UpdatePOTotal. If the stock number has no Inventory row, the method
    ''' returns before touching InfoAry.
    ''' </summary>
    Public Sub LoadInfoAry(ByVal StockNum As String, _
                     ByVal SupplierName As String, _
                      ByVal PoNum As String, _
                      ByVal ShipDate As Date, _
                      ByVal Qty As Integer, _
                      ByVal DropShip As Boolean, _
                      ByVal PoDate As String, _
                      ByVal Terms As String, _
                      ByVal FobPoint As String, _
                      ByVal ShipVia As String, _
                      ByVal Service As String, _
                      ByVal ShippingCompany As String, _
                      ByVal CostCode As String, _
                      ByVal SalesOrderNum As String)

        Dim FullPurchaseInfoDataSet As DataSet
        Dim PreviousPurchaseInfoDataSet As DataSet
        Dim Returns As Boolean
        Dim UnitCost As String
        Dim Cost5 As String
        Dim NonInventory As Boolean
        Dim Serialized As Boolean
        Dim _Cost_Renamed As String
        Dim Weight As String
        Dim OrganizationAddress As String
        Dim ShipOnOurAccount As Boolean
        Dim CreditCardShipping As String
        Dim LeadTime As String
        Dim SupVend As String
        Dim FobPnt As String
        Dim VendPone As String
        Dim Cr_ed_Card As String
        Dim Credit_Card_expires As String
        Dim QBPONum As String
        Dim Qfactor As String
        Dim TaxableItem As Boolean
        Dim Quantity As String
        Dim rstQBinfo As DataSet
        Dim ShippingCost As String
        Dim ShippingMethod As String
        Dim Acct_Numb As String
        Dim carrier As String
        Dim RouteCodeTxt As String
        Dim Version As String
        Dim StorageLocation As String
        Dim shutOff As String
        Dim IHave As String
        Dim itemExtDesc As String
        Dim ItemSize As String
        Dim ItemCol As String
        Dim itemStyle As String
        Dim PartType As String
        Dim ReOrderQty As String
        Dim MinStockLevel As String
        Dim VendorItemNum As String
        Dim ItemLeadTime As String
        Dim BuyForWhich As String
        Dim saleTax As Single
        Dim PurchInfoDscrptn As String
        Dim PurchInfoComment As String
        Dim PurchInfoRtn As Single
        Dim PurchPartDCde As String
        Dim PurchPartDesc As String
        Dim PurchInfoPrntAcctNum As String
        Dim ManfPartNum As String
        Dim RevLvlRcvd As String
        Dim POBuyer As String
        Dim PerQty As Single
        Dim TotalSalesTaxAmt As Single
        Dim PurchRtn As Single
        Dim ItemMarkedUpSellingPrice As String
        Dim PurchInfoVendIntPartNum As String
        Dim ProductNum As String
        Dim PurchUnits As String
        Dim InvUnits As String
        Dim PurchInvUnits As Integer
        Dim PurchInfoPrntAcctName As String
        Dim ManufacturerName As String
        ' LastQuoteNum starts empty and is passed to GetLastQuoteItemCost. Whatever it holds
        ' afterwards is written to InfoAry(65) in the phone-matched branch.
        Dim LastQuoteNum As String
        Dim PoNumID As Integer
        Dim InventoryInfo As New InventoryInfo
        Dim PurchaseInfo As New PurchaseInfo
        Dim QuotationInfo As New QuotationInfo
        Dim SalesTaxInfo As New SalesTaxInfo

        'Change made as of version 1.0.2906.20018 to Populate PO newfields.
        'Get purchase info for stock number entered
        FullPurchaseInfoDataSet = InventoryInfo.GetInventoryStockNumInfo(StockNum)

        'Get last purchase info for stock number entered
        PreviousPurchaseInfoDataSet = PurchaseInfo.GetLastPurchaseInfo(StockNum)

        'If the itemnum entered doesn't equal a valid Itemnum in the Inventory table
        If FullPurchaseInfoDataSet.Tables("Inventory").Rows.Count = 0 Then

            Exit Sub

        End If

        ' Optional inventory columns are copied only when CheckNull reports a value. Otherwise the
        ' local keeps its default: Nothing for strings, 0 for PurchInvUnits.
        If CheckNull(FullPurchaseInfoDataSet.Tables("Inventory").Rows(0).Item("PurchaseUnits")) = False Then
            PurchUnits = FullPurchaseInfoDataSet.Tables("Inventory").Rows(0).Item("PurchaseUnits")
        End If

        If CheckNull(FullPurchaseInfoDataSet.Tables("Inventory").Rows(0).Item("InventoryUnits")) = False Then
            InvUnits = FullPurchaseInfoDataSet.Tables("Inventory").Rows(0).Item("InventoryUnits")
        End If

        ' PurchInvUnits becomes the divisor that converts the requested Qty into purchase units
        ' further down.
        If CheckNull(FullPurchaseInfoDataSet.Tables("Inventory").Rows(0).Item("Purchase_InventoryUnits")) = False Then
            PurchInvUnits = FullPurchaseInfoDataSet.Tables("Inventory").Rows(0).Item("Purchase_InventoryUnits")
        End If

        If CheckNull(FullPurchaseInfoDataSet.Tables("Inventory").Rows(0).Item("ManfName")) = False Then
            ManufacturerName = FullPurchaseInfoDataSet.Tables("Inventory").Rows(0).Item("ManfName")
        End If

        If CheckNull(FullPurchaseInfoDataSet.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
            PurchPartDesc = FullPurchaseInfoDataSet.Tables("Inventory").Rows(0).Item("PartDescription")
        End If

        If CheckNull(FullPurchaseInfoDataSet.Tables("Inventory").Rows(0).Item("ManfPartNum")) = False Then
            ManfPartNum = FullPurchaseInfoDataSet.Tables("Inventory").Rows(0).Item("ManfPartNum")
        End If

        If CheckNull(FullPurchaseInfoDataSet.Tables("Inventory").Rows(0).Item("PartDateCode")) = False Then
            PurchPartDCde = FullPurchaseInfoDataSet.Tables("Inventory").Rows(0).Item("PartDateCode")
        End If

        If CheckNull(FullPurchaseInfoDataSet.Tables("Inventory").Rows(0).Item("ProductRootNum")) = False Then
            ProductNum = FullPurchaseInfoDataSet.Tables("Inventory").Rows(0).Item("ProductRootNum")
        End If

        If CheckNull(FullPurchaseInfoDataSet.Tables("Inventory").Rows(0).Item("ExtenedDescription")) = False Then
            itemExtDesc = FullPurchaseInfoDataSet.Tables("Inventory").Rows(0).Item("ExtenedDescription")
        End If

        If CheckNull(FullPurchaseInfoDataSet.Tables("Inventory").Rows(0).Item("ItemSize")) = False Then
            ItemSize = FullPurchaseInfoDataSet.Tables("Inventory").Rows(0).Item("ItemSize")
        End If

        If CheckNull(FullPurchaseInfoDataSet.Tables("Inventory").Rows(0).Item("ItemColor")) = False Then
            ItemCol = FullPurchaseInfoDataSet.Tables("Inventory").Rows(0).Item("ItemColor")
        End If

        If CheckNull(FullPurchaseInfoDataSet.Tables("Inventory").Rows(0).Item("ItemStyle")) = False Then
            itemStyle = FullPurchaseInfoDataSet.Tables("Inventory").Rows(0).Item("ItemStyle")
        End If

        ' Price, NonInventory and Serialized are read without a CheckNull test, unlike the columns
        ' above.
        Dim ItemPrice As String = FullPurchaseInfoDataSet.Tables("Inventory").Rows(0).Item("OemSellingPrice")

        NonInventory = FullPurchaseInfoDataSet.Tables("Inventory").Rows(0).Item("NonInventory")

        Serialized = FullPurchaseInfoDataSet.Tables("Inventory").Rows(0).Item("Serialized")

        ' With MultiWarehouseFlag at 1, the column name is prefixed with GlobalBOWarehouseNum. For
        ' example, warehouse "2" reads column "2ReOrderQty".
        If MultiWarehouseFlag = 1 Then
            ReOrderQty = FullPurchaseInfoDataSet.Tables("Inventory").Rows(0).Item(GlobalBOWarehouseNum + "ReOrderQty")
        Else
            ReOrderQty = FullPurchaseInfoDataSet.Tables("Inventory").Rows(0).Item("ReOrderQty")
        End If

        ' All purchase-side values come from the first row of the last-purchase result.
        If CheckNull(PreviousPurchaseInfoDataSet.Tables("Purchase").Rows(0).Item("BuyForWhich")) = False Then
            BuyForWhich = PreviousPurchaseInfoDataSet.Tables("Purchase").Rows(0).Item("BuyForWhich")
        End If

        Weight = PreviousPurchaseInfoDataSet.Tables("Purchase").Rows(0).Item("Weight")

        ' The last quote cost is preferred. A result equal to 0 (the string is compared
        ' numerically) falls back to the last purchase's UnitCost. For example, a quote cost of
        ' "0" with a purchase UnitCost of 12.5 gives 12.5.
        Cost5 = QuotationInfo.GetLastQuoteItemCost(StockNum, LastQuoteNum)

        If Cost5 = 0 Then
            Cost5 = PreviousPurchaseInfoDataSet.Tables("Purchase").Rows(0).Item("UnitCost")
        End If

        ShippingCost = PreviousPurchaseInfoDataSet.Tables("Purchase").Rows(0).Item("ShippingCost")

        If CheckNull(PreviousPurchaseInfoDataSet.Tables("Purchase").Rows(0).Item("Comment")) = False Then
            PurchInfoComment = PreviousPurchaseInfoDataSet.Tables("Purchase").Rows(0).Item("Comment")
        End If

        If CheckNull(PreviousPurchaseInfoDataSet.Tables("Purchase").Rows(0).Item("VendorInternalPartNum")) = False Then
            PurchInfoVendIntPartNum = PreviousPurchaseInfoDataSet.Tables("Purchase").Rows(0).Item("VendorInternalPartNum")
        End If

        TaxableItem = PreviousPurchaseInfoDataSet.Tables("Purchase").Rows(0).Item("Taxable")

        ' Terms, FOB point, ship method, service and shipping company come only from the caller. A
        ' blank argument leaves the local as Nothing rather than pulling a value from the purchase
        ' record.
        If Len(Trim(Terms)) > 0 Then
            SupVend = Terms
        End If

        If Len(Trim(FobPoint)) > 0 Then
            FobPnt = FobPoint
        End If

        If Len(Trim(ShipVia)) > 0 Then
            ShippingMethod = ShipVia
        End If
        If Len(Trim(Service)) > 0 Then
            carrier = Service
        End If

        If Len(Trim(ShippingCompany)) > 0 Then
            Acct_Numb = ShippingCompany
        End If
        ' These three purchase columns feed InfoAry slots 26, 27 and 29 respectively.
        If CheckNull(PreviousPurchaseInfoDataSet.Tables("Purchase").Rows(0).Item("CreditCardNum")) = False Then
            VendPone = PreviousPurchaseInfoDataSet.Tables("Purchase").Rows(0).Item("CreditCardNum")
        End If

        If CheckNull(PreviousPurchaseInfoDataSet.Tables("Purchase").Rows(0).Item("CreditCardExp")) = False Then
            Cr_ed_Card = PreviousPurchaseInfoDataSet.Tables("Purchase").Rows(0).Item("CreditCardExp")
        End If

        If CheckNull(PreviousPurchaseInfoDataSet.Tables("Purchase").Rows(0).Item("ShippingAccountNum")) = False Then
            RouteCodeTxt = PreviousPurchaseInfoDataSet.Tables("Purchase").Rows(0).Item("ShippingAccountNum")
        End If

        ShipOnOurAccount = PreviousPurchaseInfoDataSet.Tables("Purchase").Rows(0).Item("ShipOnOurAccount")

        LeadTime = PreviousPurchaseInfoDataSet.Tables("Purchase").Rows(0).Item("LeadTime")

        ItemMarkedUpSellingPrice = PreviousPurchaseInfoDataSet.Tables("Purchase").Rows(0).Item("MarkedUpSellingPrice")

        ' When POCostCd_CustomerOrderNumFlag is 0, the caller's CostCode is replaced by the last
        ' purchase's CostCode, or by "" when that column is null. Any other flag value keeps the
        ' caller's CostCode.
        If POCostCd_CustomerOrderNumFlag = 0 Then
            If CheckNull(PreviousPurchaseInfoDataSet.Tables("Purchase").Rows(0).Item("CostCode")) = False Then
                CostCode = PreviousPurchaseInfoDataSet.Tables("Purchase").Rows(0).Item("CostCode")
            Else
                CostCode = ""
            End If
        End If

        ' The PO number is trimmed and upper-cased before storage. Every slot from 0 through 48 is
        ' assigned below except 32 on the non-drop-ship path.
        InfoAry(0) = VB.UCase(Trim(PoNum))
        InfoAry(1) = Trim(SupplierName)
        InfoAry(2) = PoDate 'doesn't come from search form because it doesn't have a podate label on it.    
        InfoAry(3) = StockNum
        InfoAry(4) = ManufacturerName
        InfoAry(5) = PurchPartDesc
        InfoAry(6) = ManfPartNum
        InfoAry(7) = PurchPartDCde
        InfoAry(8) = BuyForWhich
        ' A weight that is not numeric, including Nothing, is stored as "0".
        If IsNumeric(Weight) = True Then
            InfoAry(9) = Weight
        Else : InfoAry(9) = "0"
        End If
        InfoAry(10) = CurrentUser
        ' Converts inventory quantity to purchase units. For example, Qty 10 with PurchInvUnits 4
        ' gives 2.5. A ratio of 0, or any exception in the division, keeps PerQty equal to Qty.
        Try
            If PurchInvUnits <> 0 Then
                PerQty = Qty / PurchInvUnits
            Else
                PerQty = Qty
            End If
        Catch ex As Exception
            PerQty = Qty
        End Try
        ' Results below one purchase unit are raised to 1. For example, Qty 2 with a ratio of 12
        ' gives 0.1667, which becomes 1.
        If PerQty < 1 Then
            PerQty = 1
        End If
        Quantity = PerQty

        ' Qty is an Integer, so the one-decimal rounding is followed by VB's implicit banker's
        ' rounding. For example, 2.5 stays 2.5 after Math.Round, then becomes 2, while 3.5 becomes
        ' 4.
        Qty = Math.Round(PerQty, 1)
        InfoAry(11) = Qty

        InfoAry(12) = Cost5
        InfoAry(13) = ShippingCost
        InfoAry(14) = PurchInfoComment 'doesn't come from search form
        ' The extended cost uses the rounded Qty. For example, cost 12.5 times Qty 2 gives 25.
        InfoAry(15) = CSng(Cost5) * Qty
        InfoAry(16) = PurchInfoVendIntPartNum
        ' Boolean flags are stored as the strings "1" and "0". Slot 19 is always "0".
        If TaxableItem = True Then
            InfoAry(17) = "1"
        End If
        If TaxableItem = False Then
            InfoAry(17) = "0"
        End If

        If NonInventory = True Then
            InfoAry(18) = "1"
        End If
        If NonInventory = False Then
            InfoAry(18) = "0"
        End If
        InfoAry(19) = "0"
        InfoAry(20) = SupVend
        InfoAry(21) = ShippingMethod
        InfoAry(22) = FobPnt
        InfoAry(23) = ""
        InfoAry(24) = Acct_Numb
        InfoAry(25) = carrier
        InfoAry(26) = VendPone
        InfoAry(27) = Cr_ed_Card
        InfoAry(28) = ""
        InfoAry(29) = RouteCodeTxt
        If ShipOnOurAccount = True Then
            InfoAry(30) = "1"
        Else
            InfoAry(30) = "0"
        End If

        ' Slot 32 is blanked only for drop ship. Otherwise it keeps whatever the shared InfoAry
        ' held from earlier use.
        If DropShip = True Then
            InfoAry(31) = "1"
            InfoAry(32) = VB.Trim("")
        Else
            InfoAry(31) = "0"
        End If

        InfoAry(33) = ShipDate
        InfoAry(34) = LeadTime
        InfoAry(35) = ProductNum
        InfoAry(36) = itemExtDesc
        InfoAry(37) = ItemSize
        InfoAry(38) = ItemCol
        InfoAry(39) = itemStyle
        InfoAry(40) = ItemPrice
        ' Slot 47 is filled ahead of slots 41 to 46. Only the slot index matters, not the order of
        ' assignment.
        InfoAry(47) = ItemMarkedUpSellingPrice

        If Serialized = True Then
            InfoAry(41) = "1"
        Else
            InfoAry(41) = "0"
        End If
        InfoAry(42) = "" 'HoldCode
        InfoAry(43) = "" 'ShelfNum
        InfoAry(44) = ReOrderQty
        InfoAry(45) = ""
        InfoAry(46) = ""

        InfoAry(48) = CostCode

        ' Slots 65 and 66 (the last quote number and the sales order number) are written only when
        ' CompanyPhone equals this exact literal. Otherwise they keep their previous contents.
        If CompanyPhone = "(555) 555-0100" Then
            InfoAry(65) = LastQuoteNum
            InfoAry(66) = SalesOrderNum
        End If

        ' Tax is reset so that UpdatePOTotal receives 0 tax when UseSalesTaxFlag is off.
        TotalSalesTaxAmt = 0
        ' The value returned by AddNewPoInfo becomes the PO cost that UpdatePOTotal receives,
        ' after tax is optionally added to it.
        PurchInfoRtn = PurchaseInfo.AddNewPoInfo(InfoAry, False, False, PoNumID, PurchUnits, InvUnits, PurchInvUnits)

        ' With sales tax enabled, the PO's total tax is added to the returned cost. For example, a
        ' return of 100 plus tax of 7.25 sends 107.25 to UpdatePOTotal, with 7.25 passed
        ' separately as the tax amount.
        If UseSalesTaxFlag = 1 Then
            TotalSalesTaxAmt = SalesTaxInfo.GetTotalSalesTax(PoNum, SupplierName)
            'Commit the sales tax amount to the purchase return variable so that the 
            'total cost is complete.
            PurchInfoRtn = PurchInfoRtn + TotalSalesTaxAmt
        End If

        'Update POnum total cost.
        PurchaseInfo.UpdatePOTotal(PoNum, PurchInfoRtn, PoNumID, TotalSalesTaxAmt)

    End Sub
End Class
