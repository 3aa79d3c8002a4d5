Option Strict Off
Option Explicit On

Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PurchaseDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ReportDataset.PurchaseDataTable = CType(MyBase.Clone,ReportDataset.PurchaseDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReportDataset.PurchaseDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnAutoNumber = MyBase.Columns("AutoNumber")
            Me.columnPONum = MyBase.Columns("PONum")
            Me.columnSupplierName = MyBase.Columns("SupplierName")
            Me.columnPoDate = MyBase.Columns("PoDate")
            Me.columnSingleLotBid = MyBase.Columns("SingleLotBid")
            Me.columnStockNum = MyBase.Columns("StockNum")
            Me.columnManfName = MyBase.Columns("ManfName")
            Me.columnPartDescription = MyBase.Columns("PartDescription")
            Me.columnManfPartNum = MyBase.Columns("ManfPartNum")
            Me.columnPartDateCode = MyBase.Columns("PartDateCode")
            Me.columnBuyer = MyBase.Columns("Buyer")
            Me.columnQty = MyBase.Columns("Qty")
            Me.columnUnitCost = MyBase.Columns("UnitCost")
            Me.columnShippingCost = MyBase.Columns("ShippingCost")
            Me.columnComment = MyBase.Columns("Comment")
            Me.columnTotalCost = MyBase.Columns("TotalCost")
            Me.columnDateShip = MyBase.Columns("DateShip")
            Me.columnTerms = MyBase.Columns("Terms")
            Me.columnShipVia = MyBase.Columns("ShipVia")
            Me.columnService = MyBase.Columns("Service")
            Me.columnShippingCompany = MyBase.Columns("ShippingCompany")
            Me.columnTrackingNum = MyBase.Columns("TrackingNum")
            Me.columnFobPoint = MyBase.Columns("FobPoint")
            Me.columnQtyRecv1 = MyBase.Columns("QtyRecv1")
            Me.columnQtyRecv2 = MyBase.Columns("QtyRecv2")
            Me.columnQtyRecv3 = MyBase.Columns("QtyRecv3")
            Me.columnDateRecv1 = MyBase.Columns("DateRecv1")
            Me.columnDateRecv2 = MyBase.Columns("DateRecv2")
            Me.columnDateRecv3 = MyBase.Columns("DateRecv3")
            Me.columnLineItemClosed = MyBase.Columns("LineItemClosed")
            Me.columnPOCanceled = MyBase.Columns("POCanceled")
            Me.columnDropShipItem = MyBase.Columns("DropShipItem")
            Me.columnDropShipAddress = MyBase.Columns("DropShipAddress")
            Me.columnCreditCardNum = MyBase.Columns("CreditCardNum")
            Me.columnCreditCardExp = MyBase.Columns("CreditCardExp")
            Me.columnBuyForWhich = MyBase.Columns("BuyForWhich")
            Me.columnBuyForWho = MyBase.Columns("BuyForWho")
            Me.columnShipOnOurAccount = MyBase.Columns("ShipOnOurAccount")
            Me.columnShippingAccountNum = MyBase.Columns("ShippingAccountNum")
            Me.columnVendorInternalPartNum = MyBase.Columns("VendorInternalPartNum")
            Me.columnCheckNum = MyBase.Columns("CheckNum")
            Me.columnSalesOrderNum = MyBase.Columns("SalesOrderNum")
            Me.columnWeight = MyBase.Columns("Weight")
            Me.columnWePayShipping = MyBase.Columns("WePayShipping")
            Me.columnGPShippingPaid = MyBase.Columns("GPShippingPaid")
            Me.columnLeadTime = MyBase.Columns("LeadTime")
            Me.columnCompanyName = MyBase.Columns("CompanyName")
            Me.columnCompanyStreet = MyBase.Columns("CompanyStreet")
            Me.columnCompanyCity = MyBase.Columns("CompanyCity")
            Me.columnCompanyState = MyBase.Columns("CompanyState")
            Me.columnCompanyZip = MyBase.Columns("CompanyZip")
            Me.columnCompanyPhone = MyBase.Columns("CompanyPhone")
            Me.columnCompanyFax = MyBase.Columns("CompanyFax")
            Me.columnCompanyLogo = MyBase.Columns("CompanyLogo")
            Me.columnSupplierPhone = MyBase.Columns("SupplierPhone")
            Me.columnSupplierFax = MyBase.Columns("SupplierFax")
            Me.columnSupplierContactName = MyBase.Columns("SupplierContactName")
            Me.columnTotalPOCost = MyBase.Columns("TotalPOCost")
            Me.columnSupplierAddressMemo = MyBase.Columns("SupplierAddressMemo")
            Me.columnItemNum = MyBase.Columns("ItemNum")
            Me.columnEmailAddress = MyBase.Columns("EmailAddress")
            Me.columnPOFooterMemo = MyBase.Columns("POFooterMemo")
            Me.columnGrade = MyBase.Columns("Grade")
            Me.columnCategory = MyBase.Columns("Category")
            Me.columnSalesTax = MyBase.Columns("SalesTax")
            Me.columnOnTime = MyBase.Columns("OnTime")
            Me.columnReceivedComplete = MyBase.Columns("ReceivedComplete")
            Me.columnSubCategory = MyBase.Columns("SubCategory")
            Me.columnMarkedUpSellingPrice = MyBase.Columns("MarkedUpSellingPrice")
            Me.columnDateRecvMemo = MyBase.Columns("DateRecvMemo")
            Me.columnCostCode = MyBase.Columns("CostCode")
            Me.columnInvoiceNum = MyBase.Columns("InvoiceNum")
            Me.columnPaidInFull = MyBase.Columns("PaidInFull")
            Me.columnPurchaseUnits = MyBase.Columns("PurchaseUnits")
            Me.columnBuildOrderDrpoShipAddress = MyBase.Columns("BuildOrderDrpoShipAddress")
            Me.columnPrice1 = MyBase.Columns("Price1")
            Me.columnPrice2 = MyBase.Columns("Price2")
            Me.columnPrice3 = MyBase.Columns("Price3")
            Me.columnPrice4 = MyBase.Columns("Price4")
            Me.columnPrice5 = MyBase.Columns("Price5")
            Me.columnPrice6 = MyBase.Columns("Price6")
            Me.columnCustomTxt1 = MyBase.Columns("CustomTxt1")
            Me.columnCustomTxt2 = MyBase.Columns("CustomTxt2")
            Me.columnCustomTxt3 = MyBase.Columns("CustomTxt3")
            Me.columnCustomTxt4 = MyBase.Columns("CustomTxt4")
            Me.columnCustomTxt5 = MyBase.Columns("CustomTxt5")
            Me.columnPurchaseTextField1 = MyBase.Columns("PurchaseTextField1")
            Me.columnPurchaseTextField2 = MyBase.Columns("PurchaseTextField2")
            Me.columnPurchaseTextField3 = MyBase.Columns("PurchaseTextField3")
            Me.columnPurchaseTextField4 = MyBase.Columns("PurchaseTextField4")
            Me.columnPurchaseLineTextField1 = MyBase.Columns("PurchaseLineTextField1")
            Me.columnPurchaseLineTextField2 = MyBase.Columns("PurchaseLineTextField2")
            Me.columnPurchaseLineTextField3 = MyBase.Columns("PurchaseLineTextField3")
            Me.columnPurchaseLineTextField4 = MyBase.Columns("PurchaseLineTextField4")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnAutoNumber = New Global.System.Data.DataColumn("AutoNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAutoNumber)
            Me.columnPONum = New Global.System.Data.DataColumn("PONum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPONum)
            Me.columnSupplierName = New Global.System.Data.DataColumn("SupplierName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplierName)
            Me.columnPoDate = New Global.System.Data.DataColumn("PoDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPoDate)
            Me.columnSingleLotBid = New Global.System.Data.DataColumn("SingleLotBid", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSingleLotBid)
            Me.columnStockNum = New Global.System.Data.DataColumn("StockNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStockNum)
            Me.columnManfName = New Global.System.Data.DataColumn("ManfName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManfName)
            Me.columnPartDescription = New Global.System.Data.DataColumn("PartDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartDescription)
            Me.columnManfPartNum = New Global.System.Data.DataColumn("ManfPartNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManfPartNum)
            Me.columnPartDateCode = New Global.System.Data.DataColumn("PartDateCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartDateCode)
            Me.columnBuyer = New Global.System.Data.DataColumn("Buyer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyer)
            Me.columnQty = New Global.System.Data.DataColumn("Qty", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty)
            Me.columnUnitCost = New Global.System.Data.DataColumn("UnitCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitCost)
            Me.columnShippingCost = New Global.System.Data.DataColumn("ShippingCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShippingCost)
            Me.columnComment = New Global.System.Data.DataColumn("Comment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComment)
            Me.columnTotalCost = New Global.System.Data.DataColumn("TotalCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalCost)
            Me.columnDateShip = New Global.System.Data.DataColumn("DateShip", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateShip)
            Me.columnTerms = New Global.System.Data.DataColumn("Terms", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerms)
            Me.columnShipVia = New Global.System.Data.DataColumn("ShipVia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShipVia)
            Me.columnService = New Global.System.Data.DataColumn("Service", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnService)
            Me.columnShippingCompany = New Global.System.Data.DataColumn("ShippingCompany", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShippingCompany)
            Me.columnTrackingNum = New Global.System.Data.DataColumn("TrackingNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrackingNum)
            Me.columnFobPoint = New Global.System.Data.DataColumn("FobPoint", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFobPoint)
            Me.columnQtyRecv1 = New Global.System.Data.DataColumn("QtyRecv1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtyRecv1)
            Me.columnQtyRecv2 = New Global.System.Data.DataColumn("QtyRecv2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtyRecv2)
            Me.columnQtyRecv3 = New Global.System.Data.DataColumn("QtyRecv3", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtyRecv3)
            Me.columnDateRecv1 = New Global.System.Data.DataColumn("DateRecv1", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateRecv1)
            Me.columnDateRecv2 = New Global.System.Data.DataColumn("DateRecv2", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateRecv2)
            Me.columnDateRecv3 = New Global.System.Data.DataColumn("DateRecv3", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateRecv3)
            Me.columnLineItemClosed = New Global.System.Data.DataColumn("LineItemClosed", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLineItemClosed)
            Me.columnPOCanceled = New Global.System.Data.DataColumn("POCanceled", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPOCanceled)
            Me.columnDropShipItem = New Global.System.Data.DataColumn("DropShipItem", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDropShipItem)
            Me.columnDropShipAddress = New Global.System.Data.DataColumn("DropShipAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDropShipAddress)
            Me.columnCreditCardNum = New Global.System.Data.DataColumn("CreditCardNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreditCardNum)
            Me.columnCreditCardExp = New Global.System.Data.DataColumn("CreditCardExp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreditCardExp)
            Me.columnBuyForWhich = New Global.System.Data.DataColumn("BuyForWhich", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyForWhich)
            Me.columnBuyForWho = New Global.System.Data.DataColumn("BuyForWho", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyForWho)
            Me.columnShipOnOurAccount = New Global.System.Data.DataColumn("ShipOnOurAccount", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShipOnOurAccount)
            Me.columnShippingAccountNum = New Global.System.Data.DataColumn("ShippingAccountNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShippingAccountNum)
            Me.columnVendorInternalPartNum = New Global.System.Data.DataColumn("VendorInternalPartNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVendorInternalPartNum)
            Me.columnCheckNum = New Global.System.Data.DataColumn("CheckNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCheckNum)
            Me.columnSalesOrderNum = New Global.System.Data.DataColumn("SalesOrderNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesOrderNum)
            Me.columnWeight = New Global.System.Data.DataColumn("Weight", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWeight)
            Me.columnWePayShipping = New Global.System.Data.DataColumn("WePayShipping", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWePayShipping)
            Me.columnGPShippingPaid = New Global.System.Data.DataColumn("GPShippingPaid", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGPShippingPaid)
            Me.columnLeadTime = New Global.System.Data.DataColumn("LeadTime", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLeadTime)
            Me.columnCompanyName = New Global.System.Data.DataColumn("CompanyName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyName)
            Me.columnCompanyStreet = New Global.System.Data.DataColumn("CompanyStreet", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyStreet)
            Me.columnCompanyCity = New Global.System.Data.DataColumn("CompanyCity", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyCity)
            Me.columnCompanyState = New Global.System.Data.DataColumn("CompanyState", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyState)
            Me.columnCompanyZip = New Global.System.Data.DataColumn("CompanyZip", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyZip)
            Me.columnCompanyPhone = New Global.System.Data.DataColumn("CompanyPhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyPhone)
            Me.columnCompanyFax = New Global.System.Data.DataColumn("CompanyFax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyFax)
            Me.columnCompanyLogo = New Global.System.Data.DataColumn("CompanyLogo", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyLogo)
            Me.columnSupplierPhone = New Global.System.Data.DataColumn("SupplierPhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplierPhone)
            Me.columnSupplierFax = New Global.System.Data.DataColumn("SupplierFax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplierFax)
            Me.columnSupplierContactName = New Global.System.Data.DataColumn("SupplierContactName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplierContactName)
            Me.columnTotalPOCost = New Global.System.Data.DataColumn("TotalPOCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalPOCost)
            Me.columnSupplierAddressMemo = New Global.System.Data.DataColumn("SupplierAddressMemo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplierAddressMemo)
            Me.columnItemNum = New Global.System.Data.DataColumn("ItemNum", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemNum)
            Me.columnEmailAddress = New Global.System.Data.DataColumn("EmailAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmailAddress)
            Me.columnPOFooterMemo = New Global.System.Data.DataColumn("POFooterMemo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPOFooterMemo)
            Me.columnGrade = New Global.System.Data.DataColumn("Grade", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrade)
            Me.columnCategory = New Global.System.Data.DataColumn("Category", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCategory)
            Me.columnSalesTax = New Global.System.Data.DataColumn("SalesTax", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesTax)
            Me.columnOnTime = New Global.System.Data.DataColumn("OnTime", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOnTime)
            Me.columnReceivedComplete = New Global.System.Data.DataColumn("ReceivedComplete", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReceivedComplete)
            Me.columnSubCategory = New Global.System.Data.DataColumn("SubCategory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubCategory)
            Me.columnMarkedUpSellingPrice = New Global.System.Data.DataColumn("MarkedUpSellingPrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMarkedUpSellingPrice)
            Me.columnDateRecvMemo = New Global.System.Data.DataColumn("DateRecvMemo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateRecvMemo)
            Me.columnCostCode = New Global.System.Data.DataColumn("CostCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostCode)
            Me.columnInvoiceNum = New Global.System.Data.DataColumn("InvoiceNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoiceNum)
            Me.columnPaidInFull = New Global.System.Data.DataColumn("PaidInFull", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaidInFull)
            Me.columnPurchaseUnits = New Global.System.Data.DataColumn("PurchaseUnits", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchaseUnits)
            Me.columnBuildOrderDrpoShipAddress = New Global.System.Data.DataColumn("BuildOrderDrpoShipAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuildOrderDrpoShipAddress)
            Me.columnPrice1 = New Global.System.Data.DataColumn("Price1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice1)
            Me.columnPrice2 = New Global.System.Data.DataColumn("Price2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice2)
            Me.columnPrice3 = New Global.System.Data.DataColumn("Price3", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice3)
            Me.columnPrice4 = New Global.System.Data.DataColumn("Price4", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice4)
            Me.columnPrice5 = New Global.System.Data.DataColumn("Price5", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice5)
            Me.columnPrice6 = New Global.System.Data.DataColumn("Price6", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrice6)
            Me.columnCustomTxt1 = New Global.System.Data.DataColumn("CustomTxt1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomTxt1)
            Me.columnCustomTxt2 = New Global.System.Data.DataColumn("CustomTxt2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomTxt2)
            Me.columnCustomTxt3 = New Global.System.Data.DataColumn("CustomTxt3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomTxt3)
            Me.columnCustomTxt4 = New Global.System.Data.DataColumn("CustomTxt4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomTxt4)
            Me.columnCustomTxt5 = New Global.System.Data.DataColumn("CustomTxt5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomTxt5)
            Me.columnPurchaseTextField1 = New Global.System.Data.DataColumn("PurchaseTextField1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchaseTextField1)
            Me.columnPurchaseTextField2 = New Global.System.Data.DataColumn("PurchaseTextField2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchaseTextField2)
            Me.columnPurchaseTextField3 = New Global.System.Data.DataColumn("PurchaseTextField3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchaseTextField3)
            Me.columnPurchaseTextField4 = New Global.System.Data.DataColumn("PurchaseTextField4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchaseTextField4)
            Me.columnPurchaseLineTextField1 = New Global.System.Data.DataColumn("PurchaseLineTextField1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchaseLineTextField1)
            Me.columnPurchaseLineTextField2 = New Global.System.Data.DataColumn("PurchaseLineTextField2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchaseLineTextField2)
            Me.columnPurchaseLineTextField3 = New Global.System.Data.DataColumn("PurchaseLineTextField3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchaseLineTextField3)
            Me.columnPurchaseLineTextField4 = New Global.System.Data.DataColumn("PurchaseLineTextField4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchaseLineTextField4)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("ReportDatasetKey2", New Global.System.Data.DataColumn() {Me.columnAutoNumber}, true))
            Me.columnAutoNumber.AutoIncrement = true
            Me.columnAutoNumber.AllowDBNull = false
            Me.columnAutoNumber.ReadOnly = true
            Me.columnAutoNumber.Unique = true
            Me.columnPOCanceled.AllowDBNull = false
            Me.columnShipOnOurAccount.AllowDBNull = false
            Me.columnWePayShipping.AllowDBNull = false
            Me.columnGPShippingPaid.AllowDBNull = false
            Me.columnOnTime.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPurchaseRow() As ReportDataset.PurchaseRow
            Return CType(Me.NewRow,ReportDataset.PurchaseRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ReportDataset.PurchaseRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ReportDataset.PurchaseRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PurchaseRowChangedEvent) Is Nothing) Then
                RaiseEvent PurchaseRowChanged(Me, New ReportDataset.PurchaseRowChangeEvent(CType(e.Row,ReportDataset.PurchaseRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PurchaseRowChangingEvent) Is Nothing) Then
                RaiseEvent PurchaseRowChanging(Me, New ReportDataset.PurchaseRowChangeEvent(CType(e.Row,ReportDataset.PurchaseRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PurchaseRowDeletedEvent) Is Nothing) Then
                RaiseEvent PurchaseRowDeleted(Me, New ReportDataset.PurchaseRowChangeEvent(CType(e.Row,ReportDataset.PurchaseRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PurchaseRowDeletingEvent) Is Nothing) Then
                RaiseEvent PurchaseRowDeleting(Me, New ReportDataset.PurchaseRowChangeEvent(CType(e.Row,ReportDataset.PurchaseRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovePurchaseRow(ByVal row As ReportDataset.PurchaseRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence
            Dim ds As ReportDataset = New ReportDataset
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "PurchaseDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
End Class
