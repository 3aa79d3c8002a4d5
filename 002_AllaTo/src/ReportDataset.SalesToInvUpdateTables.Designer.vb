Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SalesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnCustomerName = MyBase.Columns("CustomerName")
            Me.columnCustomerOrderNum = MyBase.Columns("CustomerOrderNum")
            Me.columnSODate = MyBase.Columns("SODate")
            Me.columnSalesPerson = MyBase.Columns("SalesPerson")
            Me.columnService = MyBase.Columns("Service")
            Me.columnShipVia = MyBase.Columns("ShipVia")
            Me.columnShippingCompany = MyBase.Columns("ShippingCompany")
            Me.columnFobPoint = MyBase.Columns("FobPoint")
            Me.columnTerms = MyBase.Columns("Terms")
            Me.columnStockNum = MyBase.Columns("StockNum")
            Me.columnPartDescription = MyBase.Columns("PartDescription")
            Me.columnManfPartNum = MyBase.Columns("ManfPartNum")
            Me.columnManfName = MyBase.Columns("ManfName")
            Me.columnPartDateCode = MyBase.Columns("PartDateCode")
            Me.columnComment = MyBase.Columns("Comment")
            Me.columnQty = MyBase.Columns("Qty")
            Me.columnUnitPrice = MyBase.Columns("UnitPrice")
            Me.columnTotalPrice = MyBase.Columns("TotalPrice")
            Me.columnShippingCost = MyBase.Columns("ShippingCost")
            Me.columnSOTotalPrice = MyBase.Columns("SOTotalPrice")
            Me.columnDateShip = MyBase.Columns("DateShip")
            Me.columnTrackingNum = MyBase.Columns("TrackingNum")
            Me.columnPurchaseUnitCost = MyBase.Columns("PurchaseUnitCost")
            Me.columnGrossItemProfit = MyBase.Columns("GrossItemProfit")
            Me.columnSalesOrderCanceled = MyBase.Columns("SalesOrderCanceled")
            Me.columnCompanyName = MyBase.Columns("CompanyName")
            Me.columnCompanyStreet = MyBase.Columns("CompanyStreet")
            Me.columnCompanyCity = MyBase.Columns("CompanyCity")
            Me.columnCompanyState = MyBase.Columns("CompanyState")
            Me.columnCompanyZip = MyBase.Columns("CompanyZip")
            Me.columnCompanyPhone = MyBase.Columns("CompanyPhone")
            Me.columnCompanyFax = MyBase.Columns("CompanyFax")
            Me.columnCompanyLogo = MyBase.Columns("CompanyLogo")
            Me.columnPhone = MyBase.Columns("Phone")
            Me.columnFax = MyBase.Columns("Fax")
            Me.columnContactName = MyBase.Columns("ContactName")
            Me.columnBillingAddressMemo = MyBase.Columns("BillingAddressMemo")
            Me.columnShippingAddressMemo = MyBase.Columns("ShippingAddressMemo")
            Me.columnDropShipItem = MyBase.Columns("DropShipItem")
            Me.columnItemNum = MyBase.Columns("ItemNum")
            Me.columnEmailAddress = MyBase.Columns("EmailAddress")
            Me.columnGrossProfit = MyBase.Columns("GrossProfit")
            Me.columnBinLocation = MyBase.Columns("BinLocation")
            Me.columnCreditCardNum = MyBase.Columns("CreditCardNum")
            Me.columnCreditCardExp = MyBase.Columns("CreditCardExp")
            Me.columnCustomerInternalPartNum = MyBase.Columns("CustomerInternalPartNum")
            Me.columnShipOnDifferentAccount = MyBase.Columns("ShipOnDifferentAccount")
            Me.columnShippingAccountNum = MyBase.Columns("ShippingAccountNum")
            Me.columnCheckNum = MyBase.Columns("CheckNum")
            Me.columnAccountNumber = MyBase.Columns("AccountNumber")
            Me.columnAllItemsIssued = MyBase.Columns("AllItemsIssued")
            Me.columnItemIssued = MyBase.Columns("ItemIssued")
            Me.columnDropShipTxt = MyBase.Columns("DropShipTxt")
            Me.columnShipOnDifferentAccountTxt = MyBase.Columns("ShipOnDifferentAccountTxt")
            Me.columnSalesTax = MyBase.Columns("SalesTax")
            Me.columnCustomerOrderNumBarcode = MyBase.Columns("CustomerOrderNumBarcode")
            Me.columnCompanyInfoMemo = MyBase.Columns("CompanyInfoMemo")
            Me.columnItemColor = MyBase.Columns("ItemColor")
            Me.columnItemSize = MyBase.Columns("ItemSize")
            Me.columnItemStyle = MyBase.Columns("ItemStyle")
            Me.columnBarcodeImage = MyBase.Columns("BarcodeImage")
            Me.columnPicture = MyBase.Columns("Picture")
            Me.columnTotalGrossProfit = MyBase.Columns("TotalGrossProfit")
            Me.columnReportDetail = MyBase.Columns("ReportDetail")
            Me.columnDropShipAddress = MyBase.Columns("DropShipAddress")
            Me.columnWePayShipping = MyBase.Columns("WePayShipping")
            Me.columnSalesOrderNum = MyBase.Columns("SalesOrderNum")
            Me.columnBatchCode = MyBase.Columns("BatchCode")
            Me.columnRevNum = MyBase.Columns("RevNum")
            Me.columnPackingListDateCreated = MyBase.Columns("PackingListDateCreated")
            Me.columnSalesOrderItemNum = MyBase.Columns("SalesOrderItemNum")
            Me.columnPackingListBoxNum = MyBase.Columns("PackingListBoxNum")
            Me.columnSalesFooterMemo = MyBase.Columns("SalesFooterMemo")
            Me.columnQtyInStock = MyBase.Columns("QtyInStock")
            Me.columnUnitCostNoLabor = MyBase.Columns("UnitCostNoLabor")
            Me.columnUnitCostWithLabor = MyBase.Columns("UnitCostWithLabor")
            Me.columnQtyIssued = MyBase.Columns("QtyIssued")
            Me.columnPaidInFull = MyBase.Columns("PaidInFull")
            Me.columnInvoiceNum = MyBase.Columns("InvoiceNum")
            Me.columnSerialNumber = MyBase.Columns("SerialNumber")
            Me.columnCustomTxt1 = MyBase.Columns("CustomTxt1")
            Me.columnCustomTxt2 = MyBase.Columns("CustomTxt2")
            Me.columnCustomTxt3 = MyBase.Columns("CustomTxt3")
            Me.columnCustomTxt4 = MyBase.Columns("CustomTxt4")
            Me.columnCustomTxt5 = MyBase.Columns("CustomTxt5")
            Me.columnDateDue = MyBase.Columns("DateDue")
            Me.columnAmendment = MyBase.Columns("Amendment")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnCustomerName = New Global.System.Data.DataColumn("CustomerName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomerName)
            Me.columnCustomerOrderNum = New Global.System.Data.DataColumn("CustomerOrderNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomerOrderNum)
            Me.columnSODate = New Global.System.Data.DataColumn("SODate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSODate)
            Me.columnSalesPerson = New Global.System.Data.DataColumn("SalesPerson", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesPerson)
            Me.columnService = New Global.System.Data.DataColumn("Service", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnService)
            Me.columnShipVia = New Global.System.Data.DataColumn("ShipVia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShipVia)
            Me.columnShippingCompany = New Global.System.Data.DataColumn("ShippingCompany", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShippingCompany)
            Me.columnFobPoint = New Global.System.Data.DataColumn("FobPoint", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFobPoint)
            Me.columnTerms = New Global.System.Data.DataColumn("Terms", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerms)
            Me.columnStockNum = New Global.System.Data.DataColumn("StockNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStockNum)
            Me.columnPartDescription = New Global.System.Data.DataColumn("PartDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartDescription)
            Me.columnManfPartNum = New Global.System.Data.DataColumn("ManfPartNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManfPartNum)
            Me.columnManfName = New Global.System.Data.DataColumn("ManfName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManfName)
            Me.columnPartDateCode = New Global.System.Data.DataColumn("PartDateCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartDateCode)
            Me.columnComment = New Global.System.Data.DataColumn("Comment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComment)
            Me.columnQty = New Global.System.Data.DataColumn("Qty", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty)
            Me.columnUnitPrice = New Global.System.Data.DataColumn("UnitPrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitPrice)
            Me.columnTotalPrice = New Global.System.Data.DataColumn("TotalPrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalPrice)
            Me.columnShippingCost = New Global.System.Data.DataColumn("ShippingCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShippingCost)
            Me.columnSOTotalPrice = New Global.System.Data.DataColumn("SOTotalPrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOTotalPrice)
            Me.columnDateShip = New Global.System.Data.DataColumn("DateShip", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateShip)
            Me.columnTrackingNum = New Global.System.Data.DataColumn("TrackingNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTrackingNum)
            Me.columnPurchaseUnitCost = New Global.System.Data.DataColumn("PurchaseUnitCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchaseUnitCost)
            Me.columnGrossItemProfit = New Global.System.Data.DataColumn("GrossItemProfit", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrossItemProfit)
            Me.columnSalesOrderCanceled = New Global.System.Data.DataColumn("SalesOrderCanceled", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesOrderCanceled)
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
            Me.columnPhone = New Global.System.Data.DataColumn("Phone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhone)
            Me.columnFax = New Global.System.Data.DataColumn("Fax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFax)
            Me.columnContactName = New Global.System.Data.DataColumn("ContactName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnContactName)
            Me.columnBillingAddressMemo = New Global.System.Data.DataColumn("BillingAddressMemo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBillingAddressMemo)
            Me.columnShippingAddressMemo = New Global.System.Data.DataColumn("ShippingAddressMemo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShippingAddressMemo)
            Me.columnDropShipItem = New Global.System.Data.DataColumn("DropShipItem", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDropShipItem)
            Me.columnItemNum = New Global.System.Data.DataColumn("ItemNum", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemNum)
            Me.columnEmailAddress = New Global.System.Data.DataColumn("EmailAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmailAddress)
            Me.columnGrossProfit = New Global.System.Data.DataColumn("GrossProfit", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrossProfit)
            Me.columnBinLocation = New Global.System.Data.DataColumn("BinLocation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBinLocation)
            Me.columnCreditCardNum = New Global.System.Data.DataColumn("CreditCardNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreditCardNum)
            Me.columnCreditCardExp = New Global.System.Data.DataColumn("CreditCardExp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreditCardExp)
            Me.columnCustomerInternalPartNum = New Global.System.Data.DataColumn("CustomerInternalPartNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomerInternalPartNum)
            Me.columnShipOnDifferentAccount = New Global.System.Data.DataColumn("ShipOnDifferentAccount", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShipOnDifferentAccount)
            Me.columnShippingAccountNum = New Global.System.Data.DataColumn("ShippingAccountNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShippingAccountNum)
            Me.columnCheckNum = New Global.System.Data.DataColumn("CheckNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCheckNum)
            Me.columnAccountNumber = New Global.System.Data.DataColumn("AccountNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountNumber)
            Me.columnAllItemsIssued = New Global.System.Data.DataColumn("AllItemsIssued", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAllItemsIssued)
            Me.columnItemIssued = New Global.System.Data.DataColumn("ItemIssued", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemIssued)
            Me.columnDropShipTxt = New Global.System.Data.DataColumn("DropShipTxt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDropShipTxt)
            Me.columnShipOnDifferentAccountTxt = New Global.System.Data.DataColumn("ShipOnDifferentAccountTxt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShipOnDifferentAccountTxt)
            Me.columnSalesTax = New Global.System.Data.DataColumn("SalesTax", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesTax)
            Me.columnCustomerOrderNumBarcode = New Global.System.Data.DataColumn("CustomerOrderNumBarcode", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomerOrderNumBarcode)
            Me.columnCompanyInfoMemo = New Global.System.Data.DataColumn("CompanyInfoMemo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyInfoMemo)
            Me.columnItemColor = New Global.System.Data.DataColumn("ItemColor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemColor)
            Me.columnItemSize = New Global.System.Data.DataColumn("ItemSize", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemSize)
            Me.columnItemStyle = New Global.System.Data.DataColumn("ItemStyle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemStyle)
            Me.columnBarcodeImage = New Global.System.Data.DataColumn("BarcodeImage", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarcodeImage)
            Me.columnPicture = New Global.System.Data.DataColumn("Picture", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPicture)
            Me.columnTotalGrossProfit = New Global.System.Data.DataColumn("TotalGrossProfit", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalGrossProfit)
            Me.columnReportDetail = New Global.System.Data.DataColumn("ReportDetail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReportDetail)
            Me.columnDropShipAddress = New Global.System.Data.DataColumn("DropShipAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDropShipAddress)
            Me.columnWePayShipping = New Global.System.Data.DataColumn("WePayShipping", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWePayShipping)
            Me.columnSalesOrderNum = New Global.System.Data.DataColumn("SalesOrderNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesOrderNum)
            Me.columnBatchCode = New Global.System.Data.DataColumn("BatchCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBatchCode)
            Me.columnRevNum = New Global.System.Data.DataColumn("RevNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRevNum)
            Me.columnPackingListDateCreated = New Global.System.Data.DataColumn("PackingListDateCreated", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPackingListDateCreated)
            Me.columnSalesOrderItemNum = New Global.System.Data.DataColumn("SalesOrderItemNum", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesOrderItemNum)
            Me.columnPackingListBoxNum = New Global.System.Data.DataColumn("PackingListBoxNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPackingListBoxNum)
            Me.columnSalesFooterMemo = New Global.System.Data.DataColumn("SalesFooterMemo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesFooterMemo)
            Me.columnQtyInStock = New Global.System.Data.DataColumn("QtyInStock", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtyInStock)
            Me.columnUnitCostNoLabor = New Global.System.Data.DataColumn("UnitCostNoLabor", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitCostNoLabor)
            Me.columnUnitCostWithLabor = New Global.System.Data.DataColumn("UnitCostWithLabor", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitCostWithLabor)
            Me.columnQtyIssued = New Global.System.Data.DataColumn("QtyIssued", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtyIssued)
            Me.columnPaidInFull = New Global.System.Data.DataColumn("PaidInFull", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaidInFull)
            Me.columnInvoiceNum = New Global.System.Data.DataColumn("InvoiceNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoiceNum)
            Me.columnSerialNumber = New Global.System.Data.DataColumn("SerialNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSerialNumber)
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
            Me.columnDateDue = New Global.System.Data.DataColumn("DateDue", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateDue)
            Me.columnAmendment = New Global.System.Data.DataColumn("Amendment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmendment)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewSalesRow() As SalesRow
            Return CType(Me.NewRow,SalesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SalesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SalesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.SalesRowChangedEvent) Is Nothing) Then
                RaiseEvent SalesRowChanged(Me, New SalesRowChangeEvent(CType(e.Row,SalesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.SalesRowChangingEvent) Is Nothing) Then
                RaiseEvent SalesRowChanging(Me, New SalesRowChangeEvent(CType(e.Row,SalesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.SalesRowDeletedEvent) Is Nothing) Then
                RaiseEvent SalesRowDeleted(Me, New SalesRowChangeEvent(CType(e.Row,SalesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.SalesRowDeletingEvent) Is Nothing) Then
                RaiseEvent SalesRowDeleting(Me, New SalesRowChangeEvent(CType(e.Row,SalesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveSalesRow(ByVal row As SalesRow)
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
            attribute2.FixedValue = "SalesDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class InvUpdateDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnStockNum As Global.System.Data.DataColumn
        
        Private columnManfPartNum As Global.System.Data.DataColumn
        
        Private columnUserName As Global.System.Data.DataColumn
        
        Private columnLastInvQty As Global.System.Data.DataColumn
        
        Private columnNewInvQty As Global.System.Data.DataColumn
        
        Private columnDateOfInvUpdate As Global.System.Data.DataColumn
        
        Private columnWarehouseNum As Global.System.Data.DataColumn
        
        Private columnUpdateSource As Global.System.Data.DataColumn
        
        Private columnAutoNumber As Global.System.Data.DataColumn
        
        Private columnPartDescription As Global.System.Data.DataColumn
        
        Private columnUnitCost As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "InvUpdate"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StockNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStockNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ManfPartNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnManfPartNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LastInvQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastInvQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NewInvQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNewInvQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateOfInvUpdateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateOfInvUpdate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WarehouseNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouseNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UpdateSourceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateSource
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AutoNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAutoNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PartDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UnitCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As InvUpdateRow
            Get
                Return CType(Me.Rows(index),InvUpdateRow)
            End Get
        End Property
        
        Public Event InvUpdateRowChanging As InvUpdateRowChangeEventHandler
        
    End Class
    
End Class
