Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class GrossProfitDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnSalesOrderNum = MyBase.Columns("SalesOrderNum")
            Me.columnCustomerName = MyBase.Columns("CustomerName")
            Me.columnCustomerOrderNum = MyBase.Columns("CustomerOrderNum")
            Me.columnSODate = MyBase.Columns("SODate")
            Me.columnSalesPerson = MyBase.Columns("SalesPerson")
            Me.columnStockNum = MyBase.Columns("StockNum")
            Me.columnPartDescription = MyBase.Columns("PartDescription")
            Me.columnManfPartNum = MyBase.Columns("ManfPartNum")
            Me.columnQty = MyBase.Columns("Qty")
            Me.columnPurchaseUnitCost = MyBase.Columns("PurchaseUnitCost")
            Me.columnPurchaseCost = MyBase.Columns("PurchaseCost")
            Me.columnSalesUnitPrice = MyBase.Columns("SalesUnitPrice")
            Me.columnSalesPrice = MyBase.Columns("SalesPrice")
            Me.columnGrossItemProfit = MyBase.Columns("GrossItemProfit")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnSalesOrderNum = New Global.System.Data.DataColumn("SalesOrderNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesOrderNum)
            Me.columnCustomerName = New Global.System.Data.DataColumn("CustomerName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomerName)
            Me.columnCustomerOrderNum = New Global.System.Data.DataColumn("CustomerOrderNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomerOrderNum)
            Me.columnSODate = New Global.System.Data.DataColumn("SODate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSODate)
            Me.columnSalesPerson = New Global.System.Data.DataColumn("SalesPerson", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesPerson)
            Me.columnStockNum = New Global.System.Data.DataColumn("StockNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStockNum)
            Me.columnPartDescription = New Global.System.Data.DataColumn("PartDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartDescription)
            Me.columnManfPartNum = New Global.System.Data.DataColumn("ManfPartNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManfPartNum)
            Me.columnQty = New Global.System.Data.DataColumn("Qty", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty)
            Me.columnPurchaseUnitCost = New Global.System.Data.DataColumn("PurchaseUnitCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchaseUnitCost)
            Me.columnPurchaseCost = New Global.System.Data.DataColumn("PurchaseCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchaseCost)
            Me.columnSalesUnitPrice = New Global.System.Data.DataColumn("SalesUnitPrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesUnitPrice)
            Me.columnSalesPrice = New Global.System.Data.DataColumn("SalesPrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalesPrice)
            Me.columnGrossItemProfit = New Global.System.Data.DataColumn("GrossItemProfit", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrossItemProfit)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewGrossProfitRow() As GrossProfitRow
            Return CType(Me.NewRow,GrossProfitRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New GrossProfitRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(GrossProfitRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.GrossProfitRowChangedEvent) Is Nothing) Then
                RaiseEvent GrossProfitRowChanged(Me, New GrossProfitRowChangeEvent(CType(e.Row,GrossProfitRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.GrossProfitRowChangingEvent) Is Nothing) Then
                RaiseEvent GrossProfitRowChanging(Me, New GrossProfitRowChangeEvent(CType(e.Row,GrossProfitRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.GrossProfitRowDeletedEvent) Is Nothing) Then
                RaiseEvent GrossProfitRowDeleted(Me, New GrossProfitRowChangeEvent(CType(e.Row,GrossProfitRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.GrossProfitRowDeletingEvent) Is Nothing) Then
                RaiseEvent GrossProfitRowDeleting(Me, New GrossProfitRowChangeEvent(CType(e.Row,GrossProfitRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveGrossProfitRow(ByVal row As GrossProfitRow)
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
            attribute2.FixedValue = "GrossProfitDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class PackingListDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnSalesOrderNum As Global.System.Data.DataColumn
        
        Private columnTotalNumOfBoxes As Global.System.Data.DataColumn
        
        Private columnBoxNum As Global.System.Data.DataColumn
        
        Private columnItemNum As Global.System.Data.DataColumn
        
        Private columnBoxWeight As Global.System.Data.DataColumn
        
        Private columnWeightUnits As Global.System.Data.DataColumn
        
        Private columnPackagingType As Global.System.Data.DataColumn
        
        Private columnQtyOfPkgs As Global.System.Data.DataColumn
        
        Private columnQtyEachPkg As Global.System.Data.DataColumn
        
        Private columnItemType As Global.System.Data.DataColumn
        
        Private columnStockNum As Global.System.Data.DataColumn
        
        Private columnTotalNumPiecesInBox As Global.System.Data.DataColumn
        
        Private columnManfPartNum As Global.System.Data.DataColumn
        
        Private columnCustomerOrderNum As Global.System.Data.DataColumn
        
        Private columnSODate As Global.System.Data.DataColumn
        
        Private columnSalesPerson As Global.System.Data.DataColumn
        
        Private columnService As Global.System.Data.DataColumn
        
        Private columnShipVia As Global.System.Data.DataColumn
        
        Private columnShippingCompany As Global.System.Data.DataColumn
        
        Private columnFobPoint As Global.System.Data.DataColumn
        
        Private columnTerms As Global.System.Data.DataColumn
        
        Private columnPartDescription As Global.System.Data.DataColumn
        
        Private columnPartDateCode As Global.System.Data.DataColumn
        
        Private columnComment As Global.System.Data.DataColumn
        
        Private columnQty As Global.System.Data.DataColumn
        
        Private columnUnitPrice As Global.System.Data.DataColumn
        
        Private columnTotalPrice As Global.System.Data.DataColumn
        
        Private columnShippingCost As Global.System.Data.DataColumn
        
        Private columnDateShip As Global.System.Data.DataColumn
        
        Private columnTrackingNum As Global.System.Data.DataColumn
        
        Private columnPurchaseUnitCost As Global.System.Data.DataColumn
        
        Private columnGrossItemProfit As Global.System.Data.DataColumn
        
        Private columnDropShipAddress As Global.System.Data.DataColumn
        
        Private columnCreditCardNum As Global.System.Data.DataColumn
        
        Private columnCreditCardExp As Global.System.Data.DataColumn
        
        Private columnShippingAccountNum As Global.System.Data.DataColumn
        
        Private columnCustomerInternalPartNum As Global.System.Data.DataColumn
        
        Private columnCheckNum As Global.System.Data.DataColumn
        
        Private columnCompanyNameMemo As Global.System.Data.DataColumn
        
        Private columnLogo As Global.System.Data.DataColumn
        
        Private columnCustomerName As Global.System.Data.DataColumn
        
        Private columnCustomerPhone As Global.System.Data.DataColumn
        
        Private columnCustomerFax As Global.System.Data.DataColumn
        
        Private columnContactName As Global.System.Data.DataColumn
        
        Private columnCustomerComment As Global.System.Data.DataColumn
        
        Private columnBillingAddressMemo As Global.System.Data.DataColumn
        
        Private columnShippingAddressMemo As Global.System.Data.DataColumn
        
        Private columnBinLocation As Global.System.Data.DataColumn
        
        Private columnManfName As Global.System.Data.DataColumn
        
        Private columnEmailAddress As Global.System.Data.DataColumn
        
        Private columnPhone As Global.System.Data.DataColumn
        
        Private columnFax As Global.System.Data.DataColumn
        
        Private columnBatchCode As Global.System.Data.DataColumn
        
        Private columnRevNum As Global.System.Data.DataColumn
        
        Private columnSalesOrderItemNum As Global.System.Data.DataColumn
        
        Private columnDateDue As Global.System.Data.DataColumn
        
        Private columnSerialNumber As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "PackingList"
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
        Public ReadOnly Property SalesOrderNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesOrderNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalNumOfBoxesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalNumOfBoxes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BoxNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBoxNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BoxWeightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBoxWeight
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WeightUnitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWeightUnits
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PackagingTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPackagingType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyOfPkgsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtyOfPkgs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyEachPkgColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtyEachPkg
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StockNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStockNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalNumPiecesInBoxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalNumPiecesInBox
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ManfPartNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnManfPartNum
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
        Public ReadOnly Property PartDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartDescription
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
        Public ReadOnly Property ShippingAccountNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShippingAccountNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CustomerInternalPartNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomerInternalPartNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CheckNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCheckNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CompanyNameMemoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompanyNameMemo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LogoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLogo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CustomerNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomerName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CustomerPhoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomerPhone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CustomerFaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomerFax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ContactNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContactName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CustomerCommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomerComment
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
        Public ReadOnly Property BinLocationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBinLocation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ManfNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnManfName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmailAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmailAddress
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
        Public ReadOnly Property SalesOrderItemNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalesOrderItemNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateDueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateDue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SerialNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerialNumber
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As PackingListRow
            Get
                Return CType(Me.Rows(index),PackingListRow)
            End Get
        End Property
        
        Public Event PackingListRowChanging As PackingListRowChangeEventHandler
        
        Public Event PackingListRowChanged As PackingListRowChangeEventHandler
        
        Public Event PackingListRowDeleting As PackingListRowChangeEventHandler
        
        Public Event PackingListRowDeleted As PackingListRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPackingListRow(ByVal row As PackingListRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPackingListRow(ByVal SalesOrderNum As String, ByVal TotalNumOfBoxes As Long, ByVal BoxNum As Long, ByVal ItemNum As Long, ByVal BoxWeight As Double, ByVal WeightUnits As String, ByVal PackagingType As String, ByVal QtyOfPkgs As Long, ByVal QtyEachPkg As Long, ByVal ItemType As String, ByVal StockNum As String, ByVal TotalNumPiecesInBox As Long, ByVal ManfPartNum As String, ByVal CustomerOrderNum As String, ByVal SODate As Date, ByVal SalesPerson As String, ByVal Service As String, ByVal ShipVia As String, ByVal ShippingCompany As String, ByVal FobPoint As String, ByVal Terms As String, ByVal PartDescription As String, ByVal PartDateCode As String, ByVal Comment As String, ByVal Qty As Long, ByVal UnitPrice As Double, ByVal TotalPrice As Double, ByVal ShippingCost As Double, ByVal DateShip As Date, ByVal TrackingNum As String, ByVal PurchaseUnitCost As Double, ByVal GrossItemProfit As Double, ByVal DropShipAddress As String, ByVal CreditCardNum As String, ByVal CreditCardExp As String, ByVal ShippingAccountNum As String, ByVal CustomerInternalPartNum As String, ByVal CheckNum As String, ByVal CompanyNameMemo As String, ByVal Logo() As Byte, ByVal CustomerName As String, ByVal CustomerPhone As String, ByVal CustomerFax As String, ByVal ContactName As String, ByVal CustomerComment As String, ByVal BillingAddressMemo As String, ByVal ShippingAddressMemo As String, ByVal BinLocation As String, ByVal ManfName As String, ByVal EmailAddress As String, ByVal Phone As String, ByVal Fax As String, ByVal BatchCode As String, ByVal RevNum As String, ByVal SalesOrderItemNum As Long, ByVal DateDue As Date, ByVal SerialNumber As String) As PackingListRow
            Dim rowPackingListRow As PackingListRow = CType(Me.NewRow,PackingListRow)
            Dim columnValuesArray() As Object = New Object() {SalesOrderNum, TotalNumOfBoxes, BoxNum, ItemNum, BoxWeight, WeightUnits, PackagingType, QtyOfPkgs, QtyEachPkg, ItemType, StockNum, TotalNumPiecesInBox, ManfPartNum, CustomerOrderNum, SODate, SalesPerson, Service, ShipVia, ShippingCompany, FobPoint, Terms, PartDescription, PartDateCode, Comment, Qty, UnitPrice, TotalPrice, ShippingCost, DateShip, TrackingNum, PurchaseUnitCost, GrossItemProfit, DropShipAddress, CreditCardNum, CreditCardExp, ShippingAccountNum, CustomerInternalPartNum, CheckNum, CompanyNameMemo, Logo, CustomerName, CustomerPhone, CustomerFax, ContactName, CustomerComment, BillingAddressMemo, ShippingAddressMemo, BinLocation, ManfName, EmailAddress, Phone, Fax, BatchCode, RevNum, SalesOrderItemNum, DateDue, SerialNumber}
            rowPackingListRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPackingListRow)
            Return rowPackingListRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PackingListDataTable = CType(MyBase.Clone,PackingListDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PackingListDataTable
        End Function
        
    End Class
    
End Class
