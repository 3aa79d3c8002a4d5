Option Strict Off
Option Explicit On

Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class SalesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnCustomerName As Global.System.Data.DataColumn
        
        Private columnCustomerOrderNum As Global.System.Data.DataColumn
        
        Private columnSODate As Global.System.Data.DataColumn
        
        Private columnSalesPerson As Global.System.Data.DataColumn
        
        Private columnService As Global.System.Data.DataColumn
        
        Private columnShipVia As Global.System.Data.DataColumn
        
        Private columnShippingCompany As Global.System.Data.DataColumn
        
        Private columnFobPoint As Global.System.Data.DataColumn
        
        Private columnTerms As Global.System.Data.DataColumn
        
        Private columnStockNum As Global.System.Data.DataColumn
        
        Private columnPartDescription As Global.System.Data.DataColumn
        
        Private columnManfPartNum As Global.System.Data.DataColumn
        
        Private columnManfName As Global.System.Data.DataColumn
        
        Private columnPartDateCode As Global.System.Data.DataColumn
        
        Private columnComment As Global.System.Data.DataColumn
        
        Private columnQty As Global.System.Data.DataColumn
        
        Private columnUnitPrice As Global.System.Data.DataColumn
        
        Private columnTotalPrice As Global.System.Data.DataColumn
        
        Private columnShippingCost As Global.System.Data.DataColumn
        
        Private columnSOTotalPrice As Global.System.Data.DataColumn
        
        Private columnDateShip As Global.System.Data.DataColumn
        
        Private columnTrackingNum As Global.System.Data.DataColumn
        
        Private columnPurchaseUnitCost As Global.System.Data.DataColumn
        
        Private columnGrossItemProfit As Global.System.Data.DataColumn
        
        Private columnSalesOrderCanceled As Global.System.Data.DataColumn
        
        Private columnCompanyName As Global.System.Data.DataColumn
        
        Private columnCompanyStreet As Global.System.Data.DataColumn
        
        Private columnCompanyCity As Global.System.Data.DataColumn
        
        Private columnCompanyState As Global.System.Data.DataColumn
        
        Private columnCompanyZip As Global.System.Data.DataColumn
        
        Private columnCompanyPhone As Global.System.Data.DataColumn
        
        Private columnCompanyFax As Global.System.Data.DataColumn
        
        Private columnCompanyLogo As Global.System.Data.DataColumn
        
        Private columnPhone As Global.System.Data.DataColumn
        
        Private columnFax As Global.System.Data.DataColumn
        
        Private columnContactName As Global.System.Data.DataColumn
        
        Private columnBillingAddressMemo As Global.System.Data.DataColumn
        
        Private columnShippingAddressMemo As Global.System.Data.DataColumn
        
        Private columnDropShipItem As Global.System.Data.DataColumn
        
        Private columnItemNum As Global.System.Data.DataColumn
        
        Private columnEmailAddress As Global.System.Data.DataColumn
        
        Private columnGrossProfit As Global.System.Data.DataColumn
        
        Private columnBinLocation As Global.System.Data.DataColumn
        
        Private columnCreditCardNum As Global.System.Data.DataColumn
        
        Private columnCreditCardExp As Global.System.Data.DataColumn
        
        Private columnCustomerInternalPartNum As Global.System.Data.DataColumn
        
        Private columnShipOnDifferentAccount As Global.System.Data.DataColumn
        
        Private columnShippingAccountNum As Global.System.Data.DataColumn
        
        Private columnCheckNum As Global.System.Data.DataColumn
        
        Private columnAccountNumber As Global.System.Data.DataColumn
        
        Private columnAllItemsIssued As Global.System.Data.DataColumn
        
        Private columnItemIssued As Global.System.Data.DataColumn
        
        Private columnDropShipTxt As Global.System.Data.DataColumn
        
        Private columnShipOnDifferentAccountTxt As Global.System.Data.DataColumn
        
        Private columnSalesTax As Global.System.Data.DataColumn
        
        Private columnCustomerOrderNumBarcode As Global.System.Data.DataColumn
        
        Private columnCompanyInfoMemo As Global.System.Data.DataColumn
        
        Private columnItemColor As Global.System.Data.DataColumn
        
        Private columnItemSize As Global.System.Data.DataColumn
        
        Private columnItemStyle As Global.System.Data.DataColumn
        
        Private columnBarcodeImage As Global.System.Data.DataColumn
        
        Private columnPicture As Global.System.Data.DataColumn
        
        Private columnTotalGrossProfit As Global.System.Data.DataColumn
        
        Private columnReportDetail As Global.System.Data.DataColumn
        
        Private columnDropShipAddress As Global.System.Data.DataColumn
        
        Private columnWePayShipping As Global.System.Data.DataColumn
        
        Private columnSalesOrderNum As Global.System.Data.DataColumn
        
        Private columnBatchCode As Global.System.Data.DataColumn
        
        Private columnRevNum As Global.System.Data.DataColumn
        
        Private columnPackingListDateCreated As Global.System.Data.DataColumn
        
        Private columnSalesOrderItemNum As Global.System.Data.DataColumn
        
        Private columnPackingListBoxNum As Global.System.Data.DataColumn
        
        Private columnSalesFooterMemo As Global.System.Data.DataColumn
        
        Private columnQtyInStock As Global.System.Data.DataColumn
        
        Private columnUnitCostNoLabor As Global.System.Data.DataColumn
        
        Private columnUnitCostWithLabor As Global.System.Data.DataColumn
        
        Private columnQtyIssued As Global.System.Data.DataColumn
        
        Private columnPaidInFull As Global.System.Data.DataColumn
        
        Private columnInvoiceNum As Global.System.Data.DataColumn
        
        Private columnSerialNumber As Global.System.Data.DataColumn
        
        Private columnCustomTxt1 As Global.System.Data.DataColumn
        
        Private columnCustomTxt2 As Global.System.Data.DataColumn
        
        Private columnCustomTxt3 As Global.System.Data.DataColumn
        
        Private columnCustomTxt4 As Global.System.Data.DataColumn
        
        Private columnCustomTxt5 As Global.System.Data.DataColumn
        
        Private columnDateDue As Global.System.Data.DataColumn
        
        Private columnAmendment As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Sales"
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
        Public ReadOnly Property CustomerNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomerName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CustomerOrderNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomerOrderNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SODateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSODate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesPersonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesPerson
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ServiceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnService
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShipViaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShipVia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShippingCompanyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShippingCompany
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FobPointColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFobPoint
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TermsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTerms
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StockNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStockNum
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
        Public ReadOnly Property ManfNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnManfName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PartDateCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartDateCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UnitPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShippingCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShippingCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOTotalPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOTotalPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateShipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateShip
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TrackingNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTrackingNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PurchaseUnitCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPurchaseUnitCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GrossItemProfitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrossItemProfit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesOrderCanceledColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesOrderCanceled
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
        Public ReadOnly Property PhoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPhone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ContactNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContactName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BillingAddressMemoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBillingAddressMemo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShippingAddressMemoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShippingAddressMemo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DropShipItemColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDropShipItem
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
        Public ReadOnly Property GrossProfitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrossProfit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BinLocationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBinLocation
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
        Public ReadOnly Property CustomerInternalPartNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomerInternalPartNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShipOnDifferentAccountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShipOnDifferentAccount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShippingAccountNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShippingAccountNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CheckNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCheckNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AccountNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccountNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AllItemsIssuedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAllItemsIssued
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemIssuedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemIssued
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DropShipTxtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDropShipTxt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShipOnDifferentAccountTxtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShipOnDifferentAccountTxt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesTax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CustomerOrderNumBarcodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomerOrderNumBarcode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CompanyInfoMemoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompanyInfoMemo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemSizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemSize
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemStyleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemStyle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BarcodeImageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarcodeImage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PictureColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPicture
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalGrossProfitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalGrossProfit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReportDetailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReportDetail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DropShipAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDropShipAddress
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WePayShippingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWePayShipping
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesOrderNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesOrderNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BatchCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBatchCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RevNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRevNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PackingListDateCreatedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPackingListDateCreated
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesOrderItemNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesOrderItemNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PackingListBoxNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPackingListBoxNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SalesFooterMemoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesFooterMemo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyInStockColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtyInStock
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UnitCostNoLaborColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitCostNoLabor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UnitCostWithLaborColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitCostWithLabor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyIssuedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtyIssued
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PaidInFullColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaidInFull
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InvoiceNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInvoiceNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SerialNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerialNumber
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
        Public ReadOnly Property DateDueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateDue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AmendmentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmendment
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As SalesRow
            Get
                Return CType(Me.Rows(index),SalesRow)
            End Get
        End Property
        
        Public Event SalesRowChanging As SalesRowChangeEventHandler
        
        Public Event SalesRowChanged As SalesRowChangeEventHandler
        
        Public Event SalesRowDeleting As SalesRowChangeEventHandler
        
        Public Event SalesRowDeleted As SalesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddSalesRow(ByVal row As SalesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddSalesRow( _
                    ByVal CustomerName As String,  _
                    ByVal CustomerOrderNum As String,  _
                    ByVal SODate As Date,  _
                    ByVal SalesPerson As String,  _
                    ByVal Service As String,  _
                    ByVal ShipVia As String,  _
                    ByVal ShippingCompany As String,  _
                    ByVal FobPoint As String,  _
                    ByVal Terms As String,  _
                    ByVal StockNum As String,  _
                    ByVal PartDescription As String,  _
                    ByVal ManfPartNum As String,  _
                    ByVal ManfName As String,  _
                    ByVal PartDateCode As String,  _
                    ByVal Comment As String,  _
                    ByVal Qty As Long,  _
                    ByVal UnitPrice As Double,  _
                    ByVal TotalPrice As Double,  _
                    ByVal ShippingCost As Double,  _
                    ByVal SOTotalPrice As Double,  _
                    ByVal DateShip As Date,  _
                    ByVal TrackingNum As String,  _
                    ByVal PurchaseUnitCost As Double,  _
                    ByVal GrossItemProfit As Double,  _
                    ByVal SalesOrderCanceled As Boolean,  _
                    ByVal CompanyName As String,  _
                    ByVal CompanyStreet As String,  _
                    ByVal CompanyCity As String,  _
                    ByVal CompanyState As String,  _
                    ByVal CompanyZip As String,  _
                    ByVal CompanyPhone As String,  _
                    ByVal CompanyFax As String,  _
                    ByVal CompanyLogo() As Byte,  _
                    ByVal Phone As String,  _
                    ByVal Fax As String,  _
                    ByVal ContactName As String,  _
                    ByVal BillingAddressMemo As String,  _
                    ByVal ShippingAddressMemo As String,  _
                    ByVal DropShipItem As Boolean,  _
                    ByVal ItemNum As Long,  _
                    ByVal EmailAddress As String,  _
                    ByVal GrossProfit As Double,  _
                    ByVal BinLocation As String,  _
                    ByVal CreditCardNum As String,  _
                    ByVal CreditCardExp As String,  _
                    ByVal CustomerInternalPartNum As String,  _
                    ByVal ShipOnDifferentAccount As Boolean,  _
                    ByVal ShippingAccountNum As String,  _
                    ByVal CheckNum As String,  _
                    ByVal AccountNumber As String,  _
                    ByVal AllItemsIssued As String,  _
                    ByVal ItemIssued As String,  _
                    ByVal DropShipTxt As String,  _
                    ByVal ShipOnDifferentAccountTxt As String,  _
                    ByVal SalesTax As Double,  _
                    ByVal CustomerOrderNumBarcode() As Byte,  _
                    ByVal CompanyInfoMemo As String,  _
                    ByVal ItemColor As String,  _
                    ByVal ItemSize As String,  _
                    ByVal ItemStyle As String,  _
                    ByVal BarcodeImage() As Byte,  _
                    ByVal Picture() As Byte,  _
                    ByVal TotalGrossProfit As Double,  _
                    ByVal ReportDetail As String,  _
                    ByVal DropShipAddress As String,  _
                    ByVal WePayShipping As String,  _
                    ByVal SalesOrderNum As String,  _
                    ByVal BatchCode As String,  _
                    ByVal RevNum As String,  _
                    ByVal PackingListDateCreated As Date,  _
                    ByVal SalesOrderItemNum As Long,  _
                    ByVal PackingListBoxNum As String,  _
                    ByVal SalesFooterMemo As String,  _
                    ByVal QtyInStock As Long,  _
                    ByVal UnitCostNoLabor As Double,  _
                    ByVal UnitCostWithLabor As Double,  _
                    ByVal QtyIssued As Long,  _
                    ByVal PaidInFull As String,  _
                    ByVal InvoiceNum As String,  _
                    ByVal SerialNumber As String,  _
                    ByVal CustomTxt1 As String,  _
                    ByVal CustomTxt2 As String,  _
                    ByVal CustomTxt3 As String,  _
                    ByVal CustomTxt4 As String,  _
                    ByVal CustomTxt5 As String,  _
                    ByVal DateDue As Date,  _
                    ByVal Amendment As String) As SalesRow
            Dim rowSalesRow As SalesRow = CType(Me.NewRow,SalesRow)
            Dim columnValuesArray() As Object = New Object() {CustomerName, CustomerOrderNum, SODate, SalesPerson, Service, ShipVia, ShippingCompany, FobPoint, Terms, StockNum, PartDescription, ManfPartNum, ManfName, PartDateCode, Comment, Qty, UnitPrice, TotalPrice, ShippingCost, SOTotalPrice, DateShip, TrackingNum, PurchaseUnitCost, GrossItemProfit, SalesOrderCanceled, CompanyName, CompanyStreet, CompanyCity, CompanyState, CompanyZip, CompanyPhone, CompanyFax, CompanyLogo, Phone, Fax, ContactName, BillingAddressMemo, ShippingAddressMemo, DropShipItem, ItemNum, EmailAddress, GrossProfit, BinLocation, CreditCardNum, CreditCardExp, CustomerInternalPartNum, ShipOnDifferentAccount, ShippingAccountNum, CheckNum, AccountNumber, AllItemsIssued, ItemIssued, DropShipTxt, ShipOnDifferentAccountTxt, SalesTax, CustomerOrderNumBarcode, CompanyInfoMemo, ItemColor, ItemSize, ItemStyle, BarcodeImage, Picture, TotalGrossProfit, ReportDetail, DropShipAddress, WePayShipping, SalesOrderNum, BatchCode, RevNum, PackingListDateCreated, SalesOrderItemNum, PackingListBoxNum, SalesFooterMemo, QtyInStock, UnitCostNoLabor, UnitCostWithLabor, QtyIssued, PaidInFull, InvoiceNum, SerialNumber, CustomTxt1, CustomTxt2, CustomTxt3, CustomTxt4, CustomTxt5, DateDue, Amendment}
            rowSalesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSalesRow)
            Return rowSalesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SalesDataTable = CType(MyBase.Clone,SalesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SalesDataTable
        End Function
        
    End Class
    
End Class
