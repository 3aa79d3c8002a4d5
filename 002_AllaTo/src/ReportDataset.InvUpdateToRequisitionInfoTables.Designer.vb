Option Strict Off
Option Explicit On

Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class InvUpdateDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Event InvUpdateRowChanged As InvUpdateRowChangeEventHandler
        
        Public Event InvUpdateRowDeleting As InvUpdateRowChangeEventHandler
        
        Public Event InvUpdateRowDeleted As InvUpdateRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddInvUpdateRow(ByVal row As InvUpdateRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddInvUpdateRow( _
                    ByVal StockNum As String,  _
                    ByVal ManfPartNum As String,  _
                    ByVal UserName As String,  _
                    ByVal LastInvQty As Long,  _
                    ByVal NewInvQty As Long,  _
                    ByVal DateOfInvUpdate As Date,  _
                    ByVal WarehouseNum As String,  _
                    ByVal UpdateSource As String,  _
                    ByVal AutoNumber As Integer,  _
                    ByVal PartDescription As String,  _
                    ByVal UnitCost As Double) As InvUpdateRow
            Dim rowInvUpdateRow As InvUpdateRow = CType(Me.NewRow,InvUpdateRow)
            Dim columnValuesArray() As Object = New Object() {StockNum, ManfPartNum, UserName, LastInvQty, NewInvQty, DateOfInvUpdate, WarehouseNum, UpdateSource, AutoNumber, PartDescription, UnitCost}
            rowInvUpdateRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowInvUpdateRow)
            Return rowInvUpdateRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByAutoNumber(ByVal AutoNumber As Integer) As InvUpdateRow
            Return CType(Me.Rows.Find(New Object() {AutoNumber}),InvUpdateRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As InvUpdateDataTable = CType(MyBase.Clone,InvUpdateDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New InvUpdateDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnStockNum = MyBase.Columns("StockNum")
            Me.columnManfPartNum = MyBase.Columns("ManfPartNum")
            Me.columnUserName = MyBase.Columns("UserName")
            Me.columnLastInvQty = MyBase.Columns("LastInvQty")
            Me.columnNewInvQty = MyBase.Columns("NewInvQty")
            Me.columnDateOfInvUpdate = MyBase.Columns("DateOfInvUpdate")
            Me.columnWarehouseNum = MyBase.Columns("WarehouseNum")
            Me.columnUpdateSource = MyBase.Columns("UpdateSource")
            Me.columnAutoNumber = MyBase.Columns("AutoNumber")
            Me.columnPartDescription = MyBase.Columns("PartDescription")
            Me.columnUnitCost = MyBase.Columns("UnitCost")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnStockNum = New Global.System.Data.DataColumn("StockNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStockNum)
            Me.columnManfPartNum = New Global.System.Data.DataColumn("ManfPartNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManfPartNum)
            Me.columnUserName = New Global.System.Data.DataColumn("UserName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserName)
            Me.columnLastInvQty = New Global.System.Data.DataColumn("LastInvQty", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastInvQty)
            Me.columnNewInvQty = New Global.System.Data.DataColumn("NewInvQty", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNewInvQty)
            Me.columnDateOfInvUpdate = New Global.System.Data.DataColumn("DateOfInvUpdate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateOfInvUpdate)
            Me.columnWarehouseNum = New Global.System.Data.DataColumn("WarehouseNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouseNum)
            Me.columnUpdateSource = New Global.System.Data.DataColumn("UpdateSource", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpdateSource)
            Me.columnAutoNumber = New Global.System.Data.DataColumn("AutoNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAutoNumber)
            Me.columnPartDescription = New Global.System.Data.DataColumn("PartDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartDescription)
            Me.columnUnitCost = New Global.System.Data.DataColumn("UnitCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitCost)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("AutoNumber", New Global.System.Data.DataColumn() {Me.columnAutoNumber}, true))
            Me.columnAutoNumber.AllowDBNull = false
            Me.columnAutoNumber.Unique = true
            Me.columnUnitCost.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewInvUpdateRow() As InvUpdateRow
            Return CType(Me.NewRow,InvUpdateRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New InvUpdateRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(InvUpdateRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.InvUpdateRowChangedEvent) Is Nothing) Then
                RaiseEvent InvUpdateRowChanged(Me, New InvUpdateRowChangeEvent(CType(e.Row,InvUpdateRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.InvUpdateRowChangingEvent) Is Nothing) Then
                RaiseEvent InvUpdateRowChanging(Me, New InvUpdateRowChangeEvent(CType(e.Row,InvUpdateRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.InvUpdateRowDeletedEvent) Is Nothing) Then
                RaiseEvent InvUpdateRowDeleted(Me, New InvUpdateRowChangeEvent(CType(e.Row,InvUpdateRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.InvUpdateRowDeletingEvent) Is Nothing) Then
                RaiseEvent InvUpdateRowDeleting(Me, New InvUpdateRowChangeEvent(CType(e.Row,InvUpdateRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveInvUpdateRow(ByVal row As InvUpdateRow)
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
            attribute2.FixedValue = "InvUpdateDataTable"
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
    Partial Public Class RequisitionInfoDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnAutoNumber As Global.System.Data.DataColumn
        
        Private columnStockNum As Global.System.Data.DataColumn
        
        Private columnManfPartNum As Global.System.Data.DataColumn
        
        Private columnManfName As Global.System.Data.DataColumn
        
        Private columnPartDescription As Global.System.Data.DataColumn
        
        Private columnPartDateCode As Global.System.Data.DataColumn
        
        Private columnQtyInStock As Global.System.Data.DataColumn
        
        Private columnBinLocation As Global.System.Data.DataColumn
        
        Private columnCategory As Global.System.Data.DataColumn
        
        Private columnUsageLocation As Global.System.Data.DataColumn
        
        Private columnReOrderQty As Global.System.Data.DataColumn
        
        Private columnNeedToReorder As Global.System.Data.DataColumn
        
        Private columnRevNum As Global.System.Data.DataColumn
        
        Private columnLeadTime As Global.System.Data.DataColumn
        
        Private columnMinUnitQuote As Global.System.Data.DataColumn
        
        Private columnOEMSellingPrice As Global.System.Data.DataColumn
        
        Private columnLocationName As Global.System.Data.DataColumn
        
        Private columnUnitCost As Global.System.Data.DataColumn
        
        Private columnSellingPrice As Global.System.Data.DataColumn
        
        Private columnBuyer As Global.System.Data.DataColumn
        
        Private columnDeliveryDays As Global.System.Data.DataColumn
        
        Private columnDateAvail As Global.System.Data.DataColumn
        
        Private columnTypeOfInv As Global.System.Data.DataColumn
        
        Private columnTotalCost As Global.System.Data.DataColumn
        
        Private columnAccountNumber As Global.System.Data.DataColumn
        
        Private columnAccountName As Global.System.Data.DataColumn
        
        Private columnUserName As Global.System.Data.DataColumn
        
        Private columnQtyReq As Global.System.Data.DataColumn
        
        Private columnDateReq As Global.System.Data.DataColumn
        
        Private columnTimeReq As Global.System.Data.DataColumn
        
        Private columnReason As Global.System.Data.DataColumn
        
        Private columnPicture As Global.System.Data.DataColumn
        
        Private columnPictureFileName As Global.System.Data.DataColumn
        
        Private columnSupplierName As Global.System.Data.DataColumn
        
        Private columnLastPoNum As Global.System.Data.DataColumn
        
        Private columnLastPoDate As Global.System.Data.DataColumn
        
        Private columnLastUnitCost As Global.System.Data.DataColumn
        
        Private columnLastComment As Global.System.Data.DataColumn
        
        Private columnWerehouseNum As Global.System.Data.DataColumn
        
        Private columnSerialNumber As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "RequisitionInfo"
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
        Public ReadOnly Property PartDateCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartDateCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyInStockColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtyInStock
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BinLocationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBinLocation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CategoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCategory
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UsageLocationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUsageLocation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReOrderQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReOrderQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NeedToReorderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNeedToReorder
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RevNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRevNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LeadTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLeadTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinUnitQuoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinUnitQuote
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OEMSellingPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOEMSellingPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LocationNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocationName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UnitCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SellingPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellingPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BuyerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBuyer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DeliveryDaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDeliveryDays
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateAvailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateAvail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TypeOfInvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTypeOfInv
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AccountNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccountNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AccountNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccountName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyReqColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtyReq
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateReqColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateReq
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimeReqColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeReq
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReasonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReason
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PictureColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPicture
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PictureFileNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPictureFileName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SupplierNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplierName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LastPoNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastPoNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LastPoDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastPoDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LastUnitCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUnitCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LastCommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastComment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WerehouseNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWerehouseNum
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As RequisitionInfoRow
            Get
                Return CType(Me.Rows(index),RequisitionInfoRow)
            End Get
        End Property
        
        Public Event RequisitionInfoRowChanging As RequisitionInfoRowChangeEventHandler
        
        Public Event RequisitionInfoRowChanged As RequisitionInfoRowChangeEventHandler
        
        Public Event RequisitionInfoRowDeleting As RequisitionInfoRowChangeEventHandler
        
        Public Event RequisitionInfoRowDeleted As RequisitionInfoRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddRequisitionInfoRow(ByVal row As RequisitionInfoRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddRequisitionInfoRow( _
                    ByVal StockNum As String,  _
                    ByVal ManfPartNum As String,  _
                    ByVal ManfName As String,  _
                    ByVal PartDescription As String,  _
                    ByVal PartDateCode As String,  _
                    ByVal QtyInStock As Long,  _
                    ByVal BinLocation As String,  _
                    ByVal Category As String,  _
                    ByVal UsageLocation As String,  _
                    ByVal ReOrderQty As Long,  _
                    ByVal NeedToReorder As Boolean,  _
                    ByVal RevNum As String,  _
                    ByVal LeadTime As Long,  _
                    ByVal MinUnitQuote As Double,  _
                    ByVal OEMSellingPrice As Double,  _
                    ByVal LocationName As String,  _
                    ByVal UnitCost As Double,  _
                    ByVal SellingPrice As Double,  _
                    ByVal Buyer As String,  _
                    ByVal DeliveryDays As Long,  _
                    ByVal DateAvail As Date,  _
                    ByVal TypeOfInv As String,  _
                    ByVal TotalCost As Double,  _
                    ByVal AccountNumber As String,  _
                    ByVal AccountName As String,  _
                    ByVal UserName As String,  _
                    ByVal QtyReq As Long,  _
                    ByVal DateReq As Date,  _
                    ByVal TimeReq As String,  _
                    ByVal Reason As String,  _
                    ByVal Picture() As Byte,  _
                    ByVal PictureFileName As String,  _
                    ByVal SupplierName As String,  _
                    ByVal LastPoNum As String,  _
                    ByVal LastPoDate As Date,  _
                    ByVal LastUnitCost As Double,  _
                    ByVal LastComment As String,  _
                    ByVal WerehouseNum As String,  _
                    ByVal SerialNumber As String) As RequisitionInfoRow
            Dim rowRequisitionInfoRow As RequisitionInfoRow = CType(Me.NewRow,RequisitionInfoRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, StockNum, ManfPartNum, ManfName, PartDescription, PartDateCode, QtyInStock, BinLocation, Category, UsageLocation, ReOrderQty, NeedToReorder, RevNum, LeadTime, MinUnitQuote, OEMSellingPrice, LocationName, UnitCost, SellingPrice, Buyer, DeliveryDays, DateAvail, TypeOfInv, TotalCost, AccountNumber, AccountName, UserName, QtyReq, DateReq, TimeReq, Reason, Picture, PictureFileName, SupplierName, LastPoNum, LastPoDate, LastUnitCost, LastComment, WerehouseNum, SerialNumber}
            rowRequisitionInfoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowRequisitionInfoRow)
            Return rowRequisitionInfoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As RequisitionInfoDataTable = CType(MyBase.Clone,RequisitionInfoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New RequisitionInfoDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnAutoNumber = MyBase.Columns("AutoNumber")
            Me.columnStockNum = MyBase.Columns("StockNum")
            Me.columnManfPartNum = MyBase.Columns("ManfPartNum")
            Me.columnManfName = MyBase.Columns("ManfName")
            Me.columnPartDescription = MyBase.Columns("PartDescription")
            Me.columnPartDateCode = MyBase.Columns("PartDateCode")
            Me.columnQtyInStock = MyBase.Columns("QtyInStock")
            Me.columnBinLocation = MyBase.Columns("BinLocation")
            Me.columnCategory = MyBase.Columns("Category")
            Me.columnUsageLocation = MyBase.Columns("UsageLocation")
            Me.columnReOrderQty = MyBase.Columns("ReOrderQty")
            Me.columnNeedToReorder = MyBase.Columns("NeedToReorder")
            Me.columnRevNum = MyBase.Columns("RevNum")
            Me.columnLeadTime = MyBase.Columns("LeadTime")
            Me.columnMinUnitQuote = MyBase.Columns("MinUnitQuote")
            Me.columnOEMSellingPrice = MyBase.Columns("OEMSellingPrice")
            Me.columnLocationName = MyBase.Columns("LocationName")
            Me.columnUnitCost = MyBase.Columns("UnitCost")
            Me.columnSellingPrice = MyBase.Columns("SellingPrice")
            Me.columnBuyer = MyBase.Columns("Buyer")
            Me.columnDeliveryDays = MyBase.Columns("DeliveryDays")
            Me.columnDateAvail = MyBase.Columns("DateAvail")
            Me.columnTypeOfInv = MyBase.Columns("TypeOfInv")
            Me.columnTotalCost = MyBase.Columns("TotalCost")
            Me.columnAccountNumber = MyBase.Columns("AccountNumber")
            Me.columnAccountName = MyBase.Columns("AccountName")
            Me.columnUserName = MyBase.Columns("UserName")
            Me.columnQtyReq = MyBase.Columns("QtyReq")
            Me.columnDateReq = MyBase.Columns("DateReq")
            Me.columnTimeReq = MyBase.Columns("TimeReq")
            Me.columnReason = MyBase.Columns("Reason")
            Me.columnPicture = MyBase.Columns("Picture")
            Me.columnPictureFileName = MyBase.Columns("PictureFileName")
            Me.columnSupplierName = MyBase.Columns("SupplierName")
            Me.columnLastPoNum = MyBase.Columns("LastPoNum")
            Me.columnLastPoDate = MyBase.Columns("LastPoDate")
            Me.columnLastUnitCost = MyBase.Columns("LastUnitCost")
            Me.columnLastComment = MyBase.Columns("LastComment")
            Me.columnWerehouseNum = MyBase.Columns("WerehouseNum")
            Me.columnSerialNumber = MyBase.Columns("SerialNumber")
        End Sub
        
    End Class
    
End Class
