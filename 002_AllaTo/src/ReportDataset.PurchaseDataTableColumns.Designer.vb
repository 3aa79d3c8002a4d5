Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class PurchaseDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnAutoNumber As Global.System.Data.DataColumn
        
        Private columnPONum As Global.System.Data.DataColumn
        
        Private columnSupplierName As Global.System.Data.DataColumn
        
        Private columnPoDate As Global.System.Data.DataColumn
        
        Private columnSingleLotBid As Global.System.Data.DataColumn
        
        Private columnStockNum As Global.System.Data.DataColumn
        
        Private columnManfName As Global.System.Data.DataColumn
        
        Private columnPartDescription As Global.System.Data.DataColumn
        
        Private columnManfPartNum As Global.System.Data.DataColumn
        
        Private columnPartDateCode As Global.System.Data.DataColumn
        
        Private columnBuyer As Global.System.Data.DataColumn
        
        Private columnQty As Global.System.Data.DataColumn
        
        Private columnUnitCost As Global.System.Data.DataColumn
        
        Private columnShippingCost As Global.System.Data.DataColumn
        
        Private columnComment As Global.System.Data.DataColumn
        
        Private columnTotalCost As Global.System.Data.DataColumn
        
        Private columnDateShip As Global.System.Data.DataColumn
        
        Private columnTerms As Global.System.Data.DataColumn
        
        Private columnShipVia As Global.System.Data.DataColumn
        
        Private columnService As Global.System.Data.DataColumn
        
        Private columnShippingCompany As Global.System.Data.DataColumn
        
        Private columnTrackingNum As Global.System.Data.DataColumn
        
        Private columnFobPoint As Global.System.Data.DataColumn
        
        Private columnQtyRecv1 As Global.System.Data.DataColumn
        
        Private columnQtyRecv2 As Global.System.Data.DataColumn
        
        Private columnQtyRecv3 As Global.System.Data.DataColumn
        
        Private columnDateRecv1 As Global.System.Data.DataColumn
        
        Private columnDateRecv2 As Global.System.Data.DataColumn
        
        Private columnDateRecv3 As Global.System.Data.DataColumn
        
        Private columnLineItemClosed As Global.System.Data.DataColumn
        
        Private columnPOCanceled As Global.System.Data.DataColumn
        
        Private columnDropShipItem As Global.System.Data.DataColumn
        
        Private columnDropShipAddress As Global.System.Data.DataColumn
        
        Private columnCreditCardNum As Global.System.Data.DataColumn
        
        Private columnCreditCardExp As Global.System.Data.DataColumn
        
        Private columnBuyForWhich As Global.System.Data.DataColumn
        
        Private columnBuyForWho As Global.System.Data.DataColumn
        
        Private columnShipOnOurAccount As Global.System.Data.DataColumn
        
        Private columnShippingAccountNum As Global.System.Data.DataColumn
        
        Private columnVendorInternalPartNum As Global.System.Data.DataColumn
        
        Private columnCheckNum As Global.System.Data.DataColumn
        
        Private columnSalesOrderNum As Global.System.Data.DataColumn
        
        Private columnWeight As Global.System.Data.DataColumn
        
        Private columnWePayShipping As Global.System.Data.DataColumn
        
        Private columnGPShippingPaid As Global.System.Data.DataColumn
        
        Private columnLeadTime As Global.System.Data.DataColumn
        
        Private columnCompanyName As Global.System.Data.DataColumn
        
        Private columnCompanyStreet As Global.System.Data.DataColumn
        
        Private columnCompanyCity As Global.System.Data.DataColumn
        
        Private columnCompanyState As Global.System.Data.DataColumn
        
        Private columnCompanyZip As Global.System.Data.DataColumn
        
        Private columnCompanyPhone As Global.System.Data.DataColumn
        
        Private columnCompanyFax As Global.System.Data.DataColumn
        
        Private columnCompanyLogo As Global.System.Data.DataColumn
        
        Private columnSupplierPhone As Global.System.Data.DataColumn
        
        Private columnSupplierFax As Global.System.Data.DataColumn
        
        Private columnSupplierContactName As Global.System.Data.DataColumn
        
        Private columnTotalPOCost As Global.System.Data.DataColumn
        
        Private columnSupplierAddressMemo As Global.System.Data.DataColumn
        
        Private columnItemNum As Global.System.Data.DataColumn
        
        Private columnEmailAddress As Global.System.Data.DataColumn
        
        Private columnPOFooterMemo As Global.System.Data.DataColumn
        
        Private columnGrade As Global.System.Data.DataColumn
        
        Private columnCategory As Global.System.Data.DataColumn
        
        Private columnSalesTax As Global.System.Data.DataColumn
        
        Private columnOnTime As Global.System.Data.DataColumn
        
        Private columnReceivedComplete As Global.System.Data.DataColumn
        
        Private columnSubCategory As Global.System.Data.DataColumn
        
        Private columnMarkedUpSellingPrice As Global.System.Data.DataColumn
        
        Private columnDateRecvMemo As Global.System.Data.DataColumn
        
        Private columnCostCode As Global.System.Data.DataColumn
        
        Private columnInvoiceNum As Global.System.Data.DataColumn
        
        Private columnPaidInFull As Global.System.Data.DataColumn
        
        Private columnPurchaseUnits As Global.System.Data.DataColumn
        
        Private columnBuildOrderDrpoShipAddress As Global.System.Data.DataColumn
        
        Private columnPrice1 As Global.System.Data.DataColumn
        
        Private columnPrice2 As Global.System.Data.DataColumn
        
        Private columnPrice3 As Global.System.Data.DataColumn
        
        Private columnPrice4 As Global.System.Data.DataColumn
        
        Private columnPrice5 As Global.System.Data.DataColumn
        
        Private columnPrice6 As Global.System.Data.DataColumn
        
        Private columnCustomTxt1 As Global.System.Data.DataColumn
        
        Private columnCustomTxt2 As Global.System.Data.DataColumn
        
        Private columnCustomTxt3 As Global.System.Data.DataColumn
        
        Private columnCustomTxt4 As Global.System.Data.DataColumn
        
        Private columnCustomTxt5 As Global.System.Data.DataColumn
        
        Private columnPurchaseTextField1 As Global.System.Data.DataColumn
        
        Private columnPurchaseTextField2 As Global.System.Data.DataColumn
        
        Private columnPurchaseTextField3 As Global.System.Data.DataColumn
        
        Private columnPurchaseTextField4 As Global.System.Data.DataColumn
        
        Private columnPurchaseLineTextField1 As Global.System.Data.DataColumn
        
        Private columnPurchaseLineTextField2 As Global.System.Data.DataColumn
        
        Private columnPurchaseLineTextField3 As Global.System.Data.DataColumn
        
        Private columnPurchaseLineTextField4 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Purchase"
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
        Public ReadOnly Property AutoNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAutoNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PONumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPONum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SupplierNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplierName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PoDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPoDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SingleLotBidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSingleLotBid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StockNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStockNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ManfNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnManfName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PartDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ManfPartNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnManfPartNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PartDateCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartDateCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BuyerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UnitCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShippingCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShippingCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateShipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateShip
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TermsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTerms
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShipViaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShipVia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ServiceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnService
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShippingCompanyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShippingCompany
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TrackingNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrackingNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FobPointColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFobPoint
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyRecv1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtyRecv1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyRecv2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtyRecv2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyRecv3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtyRecv3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateRecv1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateRecv1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateRecv2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateRecv2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateRecv3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateRecv3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LineItemClosedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLineItemClosed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property POCanceledColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOCanceled
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DropShipItemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDropShipItem
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DropShipAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDropShipAddress
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CreditCardNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreditCardNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CreditCardExpColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCreditCardExp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BuyForWhichColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyForWhich
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BuyForWhoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyForWho
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShipOnOurAccountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShipOnOurAccount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShippingAccountNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShippingAccountNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VendorInternalPartNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVendorInternalPartNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CheckNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCheckNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesOrderNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesOrderNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeight
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WePayShippingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWePayShipping
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GPShippingPaidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGPShippingPaid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LeadTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLeadTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CompanyNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompanyName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CompanyStreetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompanyStreet
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CompanyCityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompanyCity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CompanyStateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompanyState
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CompanyZipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompanyZip
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CompanyPhoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompanyPhone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CompanyFaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompanyFax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CompanyLogoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompanyLogo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SupplierPhoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplierPhone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SupplierFaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplierFax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SupplierContactNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplierContactName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalPOCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalPOCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SupplierAddressMemoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplierAddressMemo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmailAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmailAddress
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property POFooterMemoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOFooterMemo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GradeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrade
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CategoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCategory
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesTax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OnTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOnTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReceivedCompleteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReceivedComplete
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SubCategoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubCategory
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MarkedUpSellingPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMarkedUpSellingPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateRecvMemoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateRecvMemo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CostCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InvoiceNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInvoiceNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PaidInFullColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaidInFull
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PurchaseUnitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPurchaseUnits
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BuildOrderDrpoShipAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuildOrderDrpoShipAddress
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Price1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Price2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Price3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Price4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Price5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Price6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CustomTxt1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomTxt1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CustomTxt2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomTxt2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CustomTxt3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomTxt3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CustomTxt4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomTxt4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CustomTxt5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomTxt5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PurchaseTextField1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPurchaseTextField1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PurchaseTextField2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPurchaseTextField2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PurchaseTextField3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPurchaseTextField3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PurchaseTextField4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPurchaseTextField4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PurchaseLineTextField1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPurchaseLineTextField1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PurchaseLineTextField2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPurchaseLineTextField2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PurchaseLineTextField3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPurchaseLineTextField3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PurchaseLineTextField4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPurchaseLineTextField4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(False)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As PurchaseRow
            Get
                Return CType(Me.Rows(index),PurchaseRow)
            End Get
        End Property
        
        Public Event PurchaseRowChanging As PurchaseRowChangeEventHandler
        
        Public Event PurchaseRowChanged As PurchaseRowChangeEventHandler
        
        Public Event PurchaseRowDeleting As PurchaseRowChangeEventHandler
        
        Public Event PurchaseRowDeleted As PurchaseRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPurchaseRow(ByVal row As PurchaseRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPurchaseRow( _
                    ByVal PONum As String,  _
                    ByVal SupplierName As String,  _
                    ByVal PoDate As Date,  _
                    ByVal SingleLotBid As Boolean,  _
                    ByVal StockNum As String,  _
                    ByVal ManfName As String,  _
                    ByVal PartDescription As String,  _
                    ByVal ManfPartNum As String,  _
                    ByVal PartDateCode As String,  _
                    ByVal Buyer As String,  _
                    ByVal Qty As Long,  _
                    ByVal UnitCost As Double,  _
                    ByVal ShippingCost As Double,  _
                    ByVal Comment As String,  _
                    ByVal TotalCost As Double,  _
                    ByVal DateShip As Date,  _
                    ByVal Terms As String,  _
                    ByVal ShipVia As String,  _
                    ByVal Service As String,  _
                    ByVal ShippingCompany As String,  _
                    ByVal TrackingNum As String,  _
                    ByVal FobPoint As String,  _
                    ByVal QtyRecv1 As Long,  _
                    ByVal QtyRecv2 As Long,  _
                    ByVal QtyRecv3 As Long,  _
                    ByVal DateRecv1 As Date,  _
                    ByVal DateRecv2 As Date,  _
                    ByVal DateRecv3 As Date,  _
                    ByVal LineItemClosed As Boolean,  _
                    ByVal POCanceled As Boolean,  _
                    ByVal DropShipItem As Boolean,  _
                    ByVal DropShipAddress As String,  _
                    ByVal CreditCardNum As String,  _
                    ByVal CreditCardExp As String,  _
                    ByVal BuyForWhich As String,  _
                    ByVal BuyForWho As String,  _
                    ByVal ShipOnOurAccount As Boolean,  _
                    ByVal ShippingAccountNum As String,  _
                    ByVal VendorInternalPartNum As String,  _
                    ByVal CheckNum As String,  _
                    ByVal SalesOrderNum As String,  _
                    ByVal Weight As Double,  _
                    ByVal WePayShipping As Boolean,  _
                    ByVal GPShippingPaid As Boolean,  _
                    ByVal LeadTime As Double,  _
                    ByVal CompanyName As String,  _
                    ByVal CompanyStreet As String,  _
                    ByVal CompanyCity As String,  _
                    ByVal CompanyState As String,  _
                    ByVal CompanyZip As String,  _
                    ByVal CompanyPhone As String,  _
                    ByVal CompanyFax As String,  _
                    ByVal CompanyLogo() As Byte,  _
                    ByVal SupplierPhone As String,  _
                    ByVal SupplierFax As String,  _
                    ByVal SupplierContactName As String,  _
                    ByVal TotalPOCost As Double,  _
                    ByVal SupplierAddressMemo As String,  _
                    ByVal ItemNum As Long,  _
                    ByVal EmailAddress As String,  _
                    ByVal POFooterMemo As String,  _
                    ByVal Grade As String,  _
                    ByVal Category As String,  _
                    ByVal SalesTax As Double,  _
                    ByVal OnTime As Boolean,  _
                    ByVal ReceivedComplete As Boolean,  _
                    ByVal SubCategory As String,  _
                    ByVal MarkedUpSellingPrice As Double,  _
                    ByVal DateRecvMemo As String,  _
                    ByVal CostCode As String,  _
                    ByVal InvoiceNum As String,  _
                    ByVal PaidInFull As String,  _
                    ByVal PurchaseUnits As String,  _
                    ByVal BuildOrderDrpoShipAddress As String,  _
                    ByVal Price1 As Double,  _
                    ByVal Price2 As Double,  _
                    ByVal Price3 As Double,  _
                    ByVal Price4 As Double,  _
                    ByVal Price5 As Double,  _
                    ByVal Price6 As Double,  _
                    ByVal CustomTxt1 As String,  _
                    ByVal CustomTxt2 As String,  _
                    ByVal CustomTxt3 As String,  _
                    ByVal CustomTxt4 As String,  _
                    ByVal CustomTxt5 As String,  _
                    ByVal PurchaseTextField1 As String,  _
                    ByVal PurchaseTextField2 As String,  _
                    ByVal PurchaseTextField3 As String,  _
                    ByVal PurchaseTextField4 As String,  _
                    ByVal PurchaseLineTextField1 As String,  _
                    ByVal PurchaseLineTextField2 As String,  _
                    ByVal PurchaseLineTextField3 As String,  _
                    ByVal PurchaseLineTextField4 As String) As PurchaseRow
            Dim rowPurchaseRow As PurchaseRow = CType(Me.NewRow,PurchaseRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, PONum, SupplierName, PoDate, SingleLotBid, StockNum, ManfName, PartDescription, ManfPartNum, PartDateCode, Buyer, Qty, UnitCost, ShippingCost, Comment, TotalCost, DateShip, Terms, ShipVia, Service, ShippingCompany, TrackingNum, FobPoint, QtyRecv1, QtyRecv2, QtyRecv3, DateRecv1, DateRecv2, DateRecv3, LineItemClosed, POCanceled, DropShipItem, DropShipAddress, CreditCardNum, CreditCardExp, BuyForWhich, BuyForWho, ShipOnOurAccount, ShippingAccountNum, VendorInternalPartNum, CheckNum, SalesOrderNum, Weight, WePayShipping, GPShippingPaid, LeadTime, CompanyName, CompanyStreet, CompanyCity, CompanyState, CompanyZip, CompanyPhone, CompanyFax, CompanyLogo, SupplierPhone, SupplierFax, SupplierContactName, TotalPOCost, SupplierAddressMemo, ItemNum, EmailAddress, POFooterMemo, Grade, Category, SalesTax, OnTime, ReceivedComplete, SubCategory, MarkedUpSellingPrice, DateRecvMemo, CostCode, InvoiceNum, PaidInFull, PurchaseUnits, BuildOrderDrpoShipAddress, Price1, Price2, Price3, Price4, Price5, Price6, CustomTxt1, CustomTxt2, CustomTxt3, CustomTxt4, CustomTxt5, PurchaseTextField1, PurchaseTextField2, PurchaseTextField3, PurchaseTextField4, PurchaseLineTextField1, PurchaseLineTextField2, PurchaseLineTextField3, PurchaseLineTextField4}
            rowPurchaseRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPurchaseRow)
            Return rowPurchaseRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByAutoNumber(ByVal AutoNumber As Integer) As PurchaseRow
            Return CType(Me.Rows.Find(New Object() {AutoNumber}),PurchaseRow)
        End Function
        
    End Class
    
End Class
