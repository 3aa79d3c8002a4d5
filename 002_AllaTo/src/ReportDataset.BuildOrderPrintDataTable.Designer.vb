Option Strict Off
Option Explicit On

Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ShortListDataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ReportDataset = New ReportDataset()
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ShortListDataTable"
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
    Partial Public Class BuildOrderPrintDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnBuildOrderNum As Global.System.Data.DataColumn
        
        Private columnBuildOrderName As Global.System.Data.DataColumn
        
        Private columnBuildDateCreated As Global.System.Data.DataColumn
        
        Private columnBuildStart_DueDate As Global.System.Data.DataColumn
        
        Private columnPOPreFix As Global.System.Data.DataColumn
        
        Private columnPOsCreated As Global.System.Data.DataColumn
        
        Private columnBuildComment As Global.System.Data.DataColumn
        
        Private columnUseOffsetDays As Global.System.Data.DataColumn
        
        Private columnUseLeadTime As Global.System.Data.DataColumn
        
        Private columnSubtractQtyInStock As Global.System.Data.DataColumn
        
        Private columnIncludeSubAssemblies As Global.System.Data.DataColumn
        
        Private columnBuildOrderWarehouseNum As Global.System.Data.DataColumn
        
        Private columnDropShipAddress As Global.System.Data.DataColumn
        
        Private columnBOClosed As Global.System.Data.DataColumn
        
        Private columnPONum As Global.System.Data.DataColumn
        
        Private columnSupplierName As Global.System.Data.DataColumn
        
        Private columnPoDate As Global.System.Data.DataColumn
        
        Private columnStockNum As Global.System.Data.DataColumn
        
        Private columnManfPartNum As Global.System.Data.DataColumn
        
        Private columnPartDescription As Global.System.Data.DataColumn
        
        Private columnUnitCost As Global.System.Data.DataColumn
        
        Private columnQty As Global.System.Data.DataColumn
        
        Private columnTotalCost As Global.System.Data.DataColumn
        
        Private columnPoTotalCost As Global.System.Data.DataColumn
        
        Private columnInvoiceNum As Global.System.Data.DataColumn
        
        Private columnPaidInFull As Global.System.Data.DataColumn
        
        Private columnEmailed As Global.System.Data.DataColumn
        
        Private columnBuildOrderItemsDisp As Global.System.Data.DataColumn
        
        Private columnTotalSalesTax As Global.System.Data.DataColumn
        
        Private columnDateShip As Global.System.Data.DataColumn
        
        Private columnVendorInternalPartNum As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "BuildOrderPrint"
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
        Public ReadOnly Property BuildOrderNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuildOrderNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BuildOrderNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuildOrderName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BuildDateCreatedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuildDateCreated
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BuildStart_DueDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuildStart_DueDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property POPreFixColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOPreFix
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property POsCreatedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPOsCreated
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BuildCommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuildComment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UseOffsetDaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUseOffsetDays
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UseLeadTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUseLeadTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SubtractQtyInStockColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubtractQtyInStock
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IncludeSubAssembliesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIncludeSubAssemblies
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BuildOrderWarehouseNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuildOrderWarehouseNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DropShipAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDropShipAddress
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BOClosedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBOClosed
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PoTotalCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPoTotalCost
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
        Public ReadOnly Property EmailedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmailed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BuildOrderItemsDispColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuildOrderItemsDisp
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalSalesTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalSalesTax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateShipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateShip
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VendorInternalPartNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVendorInternalPartNum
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As BuildOrderPrintRow
            Get
                Return CType(Me.Rows(index),BuildOrderPrintRow)
            End Get
        End Property
        
        Public Event BuildOrderPrintRowChanging As BuildOrderPrintRowChangeEventHandler
        
        Public Event BuildOrderPrintRowChanged As BuildOrderPrintRowChangeEventHandler
        
        Public Event BuildOrderPrintRowDeleting As BuildOrderPrintRowChangeEventHandler
        
        Public Event BuildOrderPrintRowDeleted As BuildOrderPrintRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddBuildOrderPrintRow(ByVal row As BuildOrderPrintRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddBuildOrderPrintRow( _
                    ByVal BuildOrderNum As String,  _
                    ByVal BuildOrderName As String,  _
                    ByVal BuildDateCreated As Date,  _
                    ByVal BuildStart_DueDate As String,  _
                    ByVal POPreFix As String,  _
                    ByVal POsCreated As String,  _
                    ByVal BuildComment As String,  _
                    ByVal UseOffsetDays As String,  _
                    ByVal UseLeadTime As String,  _
                    ByVal SubtractQtyInStock As String,  _
                    ByVal IncludeSubAssemblies As String,  _
                    ByVal BuildOrderWarehouseNum As String,  _
                    ByVal DropShipAddress As String,  _
                    ByVal BOClosed As String,  _
                    ByVal PONum As String,  _
                    ByVal SupplierName As String,  _
                    ByVal PoDate As Date,  _
                    ByVal StockNum As String,  _
                    ByVal ManfPartNum As String,  _
                    ByVal PartDescription As String,  _
                    ByVal UnitCost As Double,  _
                    ByVal Qty As Long,  _
                    ByVal TotalCost As Double,  _
                    ByVal PoTotalCost As Double,  _
                    ByVal InvoiceNum As String,  _
                    ByVal PaidInFull As String,  _
                    ByVal Emailed As String,  _
                    ByVal BuildOrderItemsDisp As String,  _
                    ByVal TotalSalesTax As Double,  _
                    ByVal DateShip As Date,  _
                    ByVal VendorInternalPartNum As String) As BuildOrderPrintRow
            Dim rowBuildOrderPrintRow As BuildOrderPrintRow = CType(Me.NewRow,BuildOrderPrintRow)
            Dim columnValuesArray() As Object = New Object() {BuildOrderNum, BuildOrderName, BuildDateCreated, BuildStart_DueDate, POPreFix, POsCreated, BuildComment, UseOffsetDays, UseLeadTime, SubtractQtyInStock, IncludeSubAssemblies, BuildOrderWarehouseNum, DropShipAddress, BOClosed, PONum, SupplierName, PoDate, StockNum, ManfPartNum, PartDescription, UnitCost, Qty, TotalCost, PoTotalCost, InvoiceNum, PaidInFull, Emailed, BuildOrderItemsDisp, TotalSalesTax, DateShip, VendorInternalPartNum}
            rowBuildOrderPrintRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowBuildOrderPrintRow)
            Return rowBuildOrderPrintRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BuildOrderPrintDataTable = CType(MyBase.Clone,BuildOrderPrintDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BuildOrderPrintDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnBuildOrderNum = MyBase.Columns("BuildOrderNum")
            Me.columnBuildOrderName = MyBase.Columns("BuildOrderName")
            Me.columnBuildDateCreated = MyBase.Columns("BuildDateCreated")
            Me.columnBuildStart_DueDate = MyBase.Columns("BuildStart_DueDate")
            Me.columnPOPreFix = MyBase.Columns("POPreFix")
            Me.columnPOsCreated = MyBase.Columns("POsCreated")
            Me.columnBuildComment = MyBase.Columns("BuildComment")
            Me.columnUseOffsetDays = MyBase.Columns("UseOffsetDays")
            Me.columnUseLeadTime = MyBase.Columns("UseLeadTime")
            Me.columnSubtractQtyInStock = MyBase.Columns("SubtractQtyInStock")
            Me.columnIncludeSubAssemblies = MyBase.Columns("IncludeSubAssemblies")
            Me.columnBuildOrderWarehouseNum = MyBase.Columns("BuildOrderWarehouseNum")
            Me.columnDropShipAddress = MyBase.Columns("DropShipAddress")
            Me.columnBOClosed = MyBase.Columns("BOClosed")
            Me.columnPONum = MyBase.Columns("PONum")
            Me.columnSupplierName = MyBase.Columns("SupplierName")
            Me.columnPoDate = MyBase.Columns("PoDate")
            Me.columnStockNum = MyBase.Columns("StockNum")
            Me.columnManfPartNum = MyBase.Columns("ManfPartNum")
            Me.columnPartDescription = MyBase.Columns("PartDescription")
            Me.columnUnitCost = MyBase.Columns("UnitCost")
            Me.columnQty = MyBase.Columns("Qty")
            Me.columnTotalCost = MyBase.Columns("TotalCost")
            Me.columnPoTotalCost = MyBase.Columns("PoTotalCost")
            Me.columnInvoiceNum = MyBase.Columns("InvoiceNum")
            Me.columnPaidInFull = MyBase.Columns("PaidInFull")
            Me.columnEmailed = MyBase.Columns("Emailed")
            Me.columnBuildOrderItemsDisp = MyBase.Columns("BuildOrderItemsDisp")
            Me.columnTotalSalesTax = MyBase.Columns("TotalSalesTax")
            Me.columnDateShip = MyBase.Columns("DateShip")
            Me.columnVendorInternalPartNum = MyBase.Columns("VendorInternalPartNum")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnBuildOrderNum = New Global.System.Data.DataColumn("BuildOrderNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuildOrderNum)
            Me.columnBuildOrderName = New Global.System.Data.DataColumn("BuildOrderName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuildOrderName)
            Me.columnBuildDateCreated = New Global.System.Data.DataColumn("BuildDateCreated", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuildDateCreated)
            Me.columnBuildStart_DueDate = New Global.System.Data.DataColumn("BuildStart_DueDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuildStart_DueDate)
            Me.columnPOPreFix = New Global.System.Data.DataColumn("POPreFix", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPOPreFix)
            Me.columnPOsCreated = New Global.System.Data.DataColumn("POsCreated", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPOsCreated)
            Me.columnBuildComment = New Global.System.Data.DataColumn("BuildComment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuildComment)
            Me.columnUseOffsetDays = New Global.System.Data.DataColumn("UseOffsetDays", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUseOffsetDays)
            Me.columnUseLeadTime = New Global.System.Data.DataColumn("UseLeadTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUseLeadTime)
            Me.columnSubtractQtyInStock = New Global.System.Data.DataColumn("SubtractQtyInStock", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubtractQtyInStock)
            Me.columnIncludeSubAssemblies = New Global.System.Data.DataColumn("IncludeSubAssemblies", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIncludeSubAssemblies)
            Me.columnBuildOrderWarehouseNum = New Global.System.Data.DataColumn("BuildOrderWarehouseNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuildOrderWarehouseNum)
            Me.columnDropShipAddress = New Global.System.Data.DataColumn("DropShipAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDropShipAddress)
            Me.columnBOClosed = New Global.System.Data.DataColumn("BOClosed", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBOClosed)
            Me.columnPONum = New Global.System.Data.DataColumn("PONum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPONum)
            Me.columnSupplierName = New Global.System.Data.DataColumn("SupplierName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplierName)
            Me.columnPoDate = New Global.System.Data.DataColumn("PoDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPoDate)
            Me.columnStockNum = New Global.System.Data.DataColumn("StockNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStockNum)
            Me.columnManfPartNum = New Global.System.Data.DataColumn("ManfPartNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManfPartNum)
            Me.columnPartDescription = New Global.System.Data.DataColumn("PartDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartDescription)
            Me.columnUnitCost = New Global.System.Data.DataColumn("UnitCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitCost)
            Me.columnQty = New Global.System.Data.DataColumn("Qty", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty)
            Me.columnTotalCost = New Global.System.Data.DataColumn("TotalCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalCost)
            Me.columnPoTotalCost = New Global.System.Data.DataColumn("PoTotalCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPoTotalCost)
            Me.columnInvoiceNum = New Global.System.Data.DataColumn("InvoiceNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInvoiceNum)
            Me.columnPaidInFull = New Global.System.Data.DataColumn("PaidInFull", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaidInFull)
            Me.columnEmailed = New Global.System.Data.DataColumn("Emailed", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmailed)
            Me.columnBuildOrderItemsDisp = New Global.System.Data.DataColumn("BuildOrderItemsDisp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuildOrderItemsDisp)
            Me.columnTotalSalesTax = New Global.System.Data.DataColumn("TotalSalesTax", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalSalesTax)
            Me.columnDateShip = New Global.System.Data.DataColumn("DateShip", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateShip)
            Me.columnVendorInternalPartNum = New Global.System.Data.DataColumn("VendorInternalPartNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVendorInternalPartNum)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewBuildOrderPrintRow() As BuildOrderPrintRow
            Return CType(Me.NewRow,BuildOrderPrintRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BuildOrderPrintRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BuildOrderPrintRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.BuildOrderPrintRowChangedEvent) Is Nothing) Then
                RaiseEvent BuildOrderPrintRowChanged(Me, New BuildOrderPrintRowChangeEvent(CType(e.Row,BuildOrderPrintRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.BuildOrderPrintRowChangingEvent) Is Nothing) Then
                RaiseEvent BuildOrderPrintRowChanging(Me, New BuildOrderPrintRowChangeEvent(CType(e.Row,BuildOrderPrintRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.BuildOrderPrintRowDeletedEvent) Is Nothing) Then
                RaiseEvent BuildOrderPrintRowDeleted(Me, New BuildOrderPrintRowChangeEvent(CType(e.Row,BuildOrderPrintRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.BuildOrderPrintRowDeletingEvent) Is Nothing) Then
                RaiseEvent BuildOrderPrintRowDeleting(Me, New BuildOrderPrintRowChangeEvent(CType(e.Row,BuildOrderPrintRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveBuildOrderPrintRow(ByVal row As BuildOrderPrintRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ReportDataset = New ReportDataset()
            xs.Add(ds.GetSchemaSerializable)
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "BuildOrderPrintDataTable"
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
    Partial Public Class AssemblyBurdenDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnAssemblyNumber As Global.System.Data.DataColumn
        
        Private columnAssemblyName As Global.System.Data.DataColumn
        
        Private columnCostNoLabor As Global.System.Data.DataColumn
        
        Private columnLaborHours As Global.System.Data.DataColumn
        
        Private columnCostWithLabor As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "AssemblyBurden"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
    End Class
    
End Class
