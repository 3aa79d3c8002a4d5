Option Strict Off
Option Explicit On

Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PartUsageInfoDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPartUsageInfoRow(ByVal StockNum As String, ByVal ManfPartNum As String, ByVal Transaction As String, ByVal TransDate As Date, ByVal Qty_In As Long, ByVal Qty_Out As Long, ByVal PoNumber As String, ByVal Description As String, ByVal QtyUsed As Long, ByVal QtyInStock As Long, ByVal ReOrderPoint As Long, ByVal StartDate As Date, ByVal EndDate As Date, ByVal Picture() As Byte, ByVal SerialNumber As String, ByVal LastUnitCost As Double, ByVal TotalCost As Double, ByVal UsedSerialNum As String) As PartUsageInfoRow
            Dim rowPartUsageInfoRow As PartUsageInfoRow = CType(Me.NewRow,PartUsageInfoRow)
            Dim columnValuesArray() As Object = New Object() {StockNum, ManfPartNum, Transaction, TransDate, Qty_In, Qty_Out, PoNumber, Description, QtyUsed, QtyInStock, ReOrderPoint, StartDate, EndDate, Picture, SerialNumber, LastUnitCost, TotalCost, UsedSerialNum}
            rowPartUsageInfoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPartUsageInfoRow)
            Return rowPartUsageInfoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PartUsageInfoDataTable = CType(MyBase.Clone,PartUsageInfoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PartUsageInfoDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnStockNum = MyBase.Columns("StockNum")
            Me.columnManfPartNum = MyBase.Columns("ManfPartNum")
            Me.columnTransaction = MyBase.Columns("Transaction")
            Me.columnTransDate = MyBase.Columns("TransDate")
            Me.columnQty_In = MyBase.Columns("Qty_In")
            Me.columnQty_Out = MyBase.Columns("Qty_Out")
            Me.columnPoNumber = MyBase.Columns("PoNumber")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnQtyUsed = MyBase.Columns("QtyUsed")
            Me.columnQtyInStock = MyBase.Columns("QtyInStock")
            Me.columnReOrderPoint = MyBase.Columns("ReOrderPoint")
            Me.columnStartDate = MyBase.Columns("StartDate")
            Me.columnEndDate = MyBase.Columns("EndDate")
            Me.columnPicture = MyBase.Columns("Picture")
            Me.columnSerialNumber = MyBase.Columns("SerialNumber")
            Me.columnLastUnitCost = MyBase.Columns("LastUnitCost")
            Me.columnTotalCost = MyBase.Columns("TotalCost")
            Me.columnUsedSerialNum = MyBase.Columns("UsedSerialNum")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnStockNum = New Global.System.Data.DataColumn("StockNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStockNum)
            Me.columnManfPartNum = New Global.System.Data.DataColumn("ManfPartNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManfPartNum)
            Me.columnTransaction = New Global.System.Data.DataColumn("Transaction", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransaction)
            Me.columnTransDate = New Global.System.Data.DataColumn("TransDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTransDate)
            Me.columnQty_In = New Global.System.Data.DataColumn("Qty_In", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty_In)
            Me.columnQty_Out = New Global.System.Data.DataColumn("Qty_Out", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty_Out)
            Me.columnPoNumber = New Global.System.Data.DataColumn("PoNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPoNumber)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnQtyUsed = New Global.System.Data.DataColumn("QtyUsed", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtyUsed)
            Me.columnQtyInStock = New Global.System.Data.DataColumn("QtyInStock", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtyInStock)
            Me.columnReOrderPoint = New Global.System.Data.DataColumn("ReOrderPoint", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReOrderPoint)
            Me.columnStartDate = New Global.System.Data.DataColumn("StartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStartDate)
            Me.columnEndDate = New Global.System.Data.DataColumn("EndDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEndDate)
            Me.columnPicture = New Global.System.Data.DataColumn("Picture", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPicture)
            Me.columnSerialNumber = New Global.System.Data.DataColumn("SerialNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSerialNumber)
            Me.columnLastUnitCost = New Global.System.Data.DataColumn("LastUnitCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUnitCost)
            Me.columnTotalCost = New Global.System.Data.DataColumn("TotalCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalCost)
            Me.columnUsedSerialNum = New Global.System.Data.DataColumn("UsedSerialNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsedSerialNum)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPartUsageInfoRow() As PartUsageInfoRow
            Return CType(Me.NewRow,PartUsageInfoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PartUsageInfoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PartUsageInfoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent PartUsageInfoRowChanged(Me, New PartUsageInfoRowChangeEvent(CType(e.Row,PartUsageInfoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent PartUsageInfoRowChanging(Me, New PartUsageInfoRowChangeEvent(CType(e.Row,PartUsageInfoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent PartUsageInfoRowDeleted(Me, New PartUsageInfoRowChangeEvent(CType(e.Row,PartUsageInfoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent PartUsageInfoRowDeleting(Me, New PartUsageInfoRowChangeEvent(CType(e.Row,PartUsageInfoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovePartUsageInfoRow(ByVal row As PartUsageInfoRow)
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
            attribute2.FixedValue = "PartUsageInfoDataTable"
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
    Partial Public Class PartListDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnAssemblyNum As Global.System.Data.DataColumn
        
        Private columnPartNum As Global.System.Data.DataColumn
        
        Private columnManfPartNum As Global.System.Data.DataColumn
        
        Private columnPartName As Global.System.Data.DataColumn
        
        Private columnPartQty As Global.System.Data.DataColumn
        
        Private columnItemNum As Global.System.Data.DataColumn
        
        Private columnRevNum As Global.System.Data.DataColumn
        
        Private columnAssemblyEcoNum As Global.System.Data.DataColumn
        
        Private columnRefDes As Global.System.Data.DataColumn
        
        Private columnAssemblyName As Global.System.Data.DataColumn
        
        Private columnPartCost As Global.System.Data.DataColumn
        
        Private columnAssemblyNumRev As Global.System.Data.DataColumn
        
        Private columnLogo As Global.System.Data.DataColumn
        
        Private columnLastChangeDate As Global.System.Data.DataColumn
        
        Private columnPersonChanged As Global.System.Data.DataColumn
        
        Private columnOffsetDays As Global.System.Data.DataColumn
        
        Private columnLaborHrs As Global.System.Data.DataColumn
        
        Private columnPartImage As Global.System.Data.DataColumn
        
        Private columnReleased As Global.System.Data.DataColumn
        
        Private columnReleasedDate As Global.System.Data.DataColumn
        
        Private columnPrintOrderNum As Global.System.Data.DataColumn
        
        Private columnClassCode As Global.System.Data.DataColumn
        
        Private columnLevel As Global.System.Data.DataColumn
        
        Private columnRootNum As Global.System.Data.DataColumn
        
        Private columnRootName As Global.System.Data.DataColumn
        
        Private columnParentAssemblyNumber As Global.System.Data.DataColumn
        
        Private columnChildPartNum As Global.System.Data.DataColumn
        
        Private columnItemNumber As Global.System.Data.DataColumn
        
        Private columnRevLevel As Global.System.Data.DataColumn
        
        Private columnQuantity As Global.System.Data.DataColumn
        
        Private columnUnits As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "PartList"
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
        Public ReadOnly Property AssemblyNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssemblyNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PartNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ManfPartNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnManfPartNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PartNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PartQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RevNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRevNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AssemblyEcoNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssemblyEcoNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RefDesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRefDes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AssemblyNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssemblyName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PartCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AssemblyNumRevColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssemblyNumRev
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LogoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLogo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LastChangeDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastChangeDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PersonChangedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonChanged
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OffsetDaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOffsetDays
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LaborHrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLaborHrs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PartImageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartImage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReleasedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReleased
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReleasedDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReleasedDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PrintOrderNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrintOrderNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClassCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClassCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LevelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLevel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RootNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRootNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RootNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRootName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ParentAssemblyNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnParentAssemblyNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ChildPartNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChildPartNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RevLevelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRevLevel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QuantityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuantity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UnitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnits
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As PartListRow
            Get
                Return CType(Me.Rows(index),PartListRow)
            End Get
        End Property
        
        Public Event PartListRowChanging As PartListRowChangeEventHandler
        
        Public Event PartListRowChanged As PartListRowChangeEventHandler
        
        Public Event PartListRowDeleting As PartListRowChangeEventHandler
        
        Public Event PartListRowDeleted As PartListRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPartListRow(ByVal row As PartListRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPartListRow(ByVal AssemblyNum As String, ByVal PartNum As String, ByVal ManfPartNum As String, ByVal PartName As String, ByVal PartQty As Long, ByVal ItemNum As Long, ByVal RevNum As String, ByVal AssemblyEcoNum As String, ByVal RefDes As String, ByVal AssemblyName As String, ByVal PartCost As Double, ByVal AssemblyNumRev As String, ByVal Logo() As Byte, ByVal LastChangeDate As Date, ByVal PersonChanged As String, ByVal OffsetDays As Long, ByVal LaborHrs As Double, ByVal PartImage() As Byte, ByVal Released As String, ByVal ReleasedDate As Date, ByVal PrintOrderNum As Long, ByVal ClassCode As String, ByVal Level As String, ByVal RootNum As String, ByVal RootName As String, ByVal ParentAssemblyNumber As String, ByVal ChildPartNum As String, ByVal ItemNumber As Long, ByVal RevLevel As String, ByVal Quantity As Long, ByVal Units As String) As PartListRow
            Dim rowPartListRow As PartListRow = CType(Me.NewRow,PartListRow)
            Dim columnValuesArray() As Object = New Object() {AssemblyNum, PartNum, ManfPartNum, PartName, PartQty, ItemNum, RevNum, AssemblyEcoNum, RefDes, AssemblyName, PartCost, AssemblyNumRev, Logo, LastChangeDate, PersonChanged, OffsetDays, LaborHrs, PartImage, Released, ReleasedDate, PrintOrderNum, ClassCode, Level, RootNum, RootName, ParentAssemblyNumber, ChildPartNum, ItemNumber, RevLevel, Quantity, Units}
            rowPartListRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPartListRow)
            Return rowPartListRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PartListDataTable = CType(MyBase.Clone,PartListDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PartListDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnAssemblyNum = MyBase.Columns("AssemblyNum")
            Me.columnPartNum = MyBase.Columns("PartNum")
            Me.columnManfPartNum = MyBase.Columns("ManfPartNum")
            Me.columnPartName = MyBase.Columns("PartName")
            Me.columnPartQty = MyBase.Columns("PartQty")
            Me.columnItemNum = MyBase.Columns("ItemNum")
            Me.columnRevNum = MyBase.Columns("RevNum")
            Me.columnAssemblyEcoNum = MyBase.Columns("AssemblyEcoNum")
            Me.columnRefDes = MyBase.Columns("RefDes")
            Me.columnAssemblyName = MyBase.Columns("AssemblyName")
            Me.columnPartCost = MyBase.Columns("PartCost")
            Me.columnAssemblyNumRev = MyBase.Columns("AssemblyNumRev")
            Me.columnLogo = MyBase.Columns("Logo")
            Me.columnLastChangeDate = MyBase.Columns("LastChangeDate")
            Me.columnPersonChanged = MyBase.Columns("PersonChanged")
            Me.columnOffsetDays = MyBase.Columns("OffsetDays")
            Me.columnLaborHrs = MyBase.Columns("LaborHrs")
            Me.columnPartImage = MyBase.Columns("PartImage")
            Me.columnReleased = MyBase.Columns("Released")
            Me.columnReleasedDate = MyBase.Columns("ReleasedDate")
            Me.columnPrintOrderNum = MyBase.Columns("PrintOrderNum")
            Me.columnClassCode = MyBase.Columns("ClassCode")
            Me.columnLevel = MyBase.Columns("Level")
            Me.columnRootNum = MyBase.Columns("RootNum")
            Me.columnRootName = MyBase.Columns("RootName")
            Me.columnParentAssemblyNumber = MyBase.Columns("ParentAssemblyNumber")
            Me.columnChildPartNum = MyBase.Columns("ChildPartNum")
            Me.columnItemNumber = MyBase.Columns("ItemNumber")
            Me.columnRevLevel = MyBase.Columns("RevLevel")
            Me.columnQuantity = MyBase.Columns("Quantity")
            Me.columnUnits = MyBase.Columns("Units")
        End Sub
        
    End Class
    
End Class
