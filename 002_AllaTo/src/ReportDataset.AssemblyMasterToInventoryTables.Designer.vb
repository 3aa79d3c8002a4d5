Option Strict Off
Option Explicit On

Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AssemblyMasterDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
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
        Public ReadOnly Property UnitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnits
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QuantityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuantity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RefDesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRefDes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PartIsAnAssemblyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartIsAnAssembly
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OutDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RevLevelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRevLevel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ManfPartNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnManfPartNum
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
        Public ReadOnly Property PersonChangedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPersonChanged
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
        Public ReadOnly Property PartNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartName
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
        Public ReadOnly Property PrintOrderNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrintOrderNum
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As AssemblyMasterRow
            Get
                Return CType(Me.Rows(index),AssemblyMasterRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddAssemblyMasterRow(ByVal row As AssemblyMasterRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddAssemblyMasterRow( _
                    ByVal ParentAssemblyNumber As String,  _
                    ByVal ChildPartNum As String,  _
                    ByVal Units As String,  _
                    ByVal Quantity As Long,  _
                    ByVal RefDes As String,  _
                    ByVal PartIsAnAssembly As Boolean,  _
                    ByVal ItemNumber As Long,  _
                    ByVal InDate As Date,  _
                    ByVal OutDate As Date,  _
                    ByVal RevLevel As String,  _
                    ByVal ManfPartNum As String,  _
                    ByVal AssemblyName As String,  _
                    ByVal PartCost As Double,  _
                    ByVal AssemblyNumRev As String,  _
                    ByVal PersonChanged As String,  _
                    ByVal Logo() As Byte,  _
                    ByVal LastChangeDate As Date,  _
                    ByVal PartName As String,  _
                    ByVal ClassCode As String,  _
                    ByVal Level As String,  _
                    ByVal RootNum As String,  _
                    ByVal RootName As String,  _
                    ByVal PrintOrderNum As Long,  _
                    ByVal PartImage() As Byte,  _
                    ByVal Released As String,  _
                    ByVal ReleasedDate As Date,  _
                    ByVal OffsetDays As Long,  _
                    ByVal LaborHrs As Double) As AssemblyMasterRow
            Dim rowAssemblyMasterRow As AssemblyMasterRow = CType(Me.NewRow,AssemblyMasterRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ParentAssemblyNumber, ChildPartNum, Units, Quantity, RefDes, PartIsAnAssembly, ItemNumber, InDate, OutDate, RevLevel, ManfPartNum, AssemblyName, PartCost, AssemblyNumRev, PersonChanged, Logo, LastChangeDate, PartName, ClassCode, Level, RootNum, RootName, PrintOrderNum, PartImage, Released, ReleasedDate, OffsetDays, LaborHrs}
            rowAssemblyMasterRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAssemblyMasterRow)
            Return rowAssemblyMasterRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AssemblyMasterDataTable = CType(MyBase.Clone,AssemblyMasterDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AssemblyMasterDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnAutoNumber = MyBase.Columns("AutoNumber")
            Me.columnParentAssemblyNumber = MyBase.Columns("ParentAssemblyNumber")
            Me.columnChildPartNum = MyBase.Columns("ChildPartNum")
            Me.columnUnits = MyBase.Columns("Units")
            Me.columnQuantity = MyBase.Columns("Quantity")
            Me.columnRefDes = MyBase.Columns("RefDes")
            Me.columnPartIsAnAssembly = MyBase.Columns("PartIsAnAssembly")
            Me.columnItemNumber = MyBase.Columns("ItemNumber")
            Me.columnInDate = MyBase.Columns("InDate")
            Me.columnOutDate = MyBase.Columns("OutDate")
            Me.columnRevLevel = MyBase.Columns("RevLevel")
            Me.columnManfPartNum = MyBase.Columns("ManfPartNum")
            Me.columnAssemblyName = MyBase.Columns("AssemblyName")
            Me.columnPartCost = MyBase.Columns("PartCost")
            Me.columnAssemblyNumRev = MyBase.Columns("AssemblyNumRev")
            Me.columnPersonChanged = MyBase.Columns("PersonChanged")
            Me.columnLogo = MyBase.Columns("Logo")
            Me.columnLastChangeDate = MyBase.Columns("LastChangeDate")
            Me.columnPartName = MyBase.Columns("PartName")
            Me.columnClassCode = MyBase.Columns("ClassCode")
            Me.columnLevel = MyBase.Columns("Level")
            Me.columnRootNum = MyBase.Columns("RootNum")
            Me.columnRootName = MyBase.Columns("RootName")
            Me.columnPrintOrderNum = MyBase.Columns("PrintOrderNum")
            Me.columnPartImage = MyBase.Columns("PartImage")
            Me.columnReleased = MyBase.Columns("Released")
            Me.columnReleasedDate = MyBase.Columns("ReleasedDate")
            Me.columnOffsetDays = MyBase.Columns("OffsetDays")
            Me.columnLaborHrs = MyBase.Columns("LaborHrs")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnAutoNumber = New Global.System.Data.DataColumn("AutoNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAutoNumber)
            Me.columnParentAssemblyNumber = New Global.System.Data.DataColumn("ParentAssemblyNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnParentAssemblyNumber)
            Me.columnChildPartNum = New Global.System.Data.DataColumn("ChildPartNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildPartNum)
            Me.columnUnits = New Global.System.Data.DataColumn("Units", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnits)
            Me.columnQuantity = New Global.System.Data.DataColumn("Quantity", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuantity)
            Me.columnRefDes = New Global.System.Data.DataColumn("RefDes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRefDes)
            Me.columnPartIsAnAssembly = New Global.System.Data.DataColumn("PartIsAnAssembly", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartIsAnAssembly)
            Me.columnItemNumber = New Global.System.Data.DataColumn("ItemNumber", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemNumber)
            Me.columnInDate = New Global.System.Data.DataColumn("InDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInDate)
            Me.columnOutDate = New Global.System.Data.DataColumn("OutDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutDate)
            Me.columnRevLevel = New Global.System.Data.DataColumn("RevLevel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRevLevel)
            Me.columnManfPartNum = New Global.System.Data.DataColumn("ManfPartNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManfPartNum)
            Me.columnAssemblyName = New Global.System.Data.DataColumn("AssemblyName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssemblyName)
            Me.columnPartCost = New Global.System.Data.DataColumn("PartCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartCost)
            Me.columnAssemblyNumRev = New Global.System.Data.DataColumn("AssemblyNumRev", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssemblyNumRev)
            Me.columnPersonChanged = New Global.System.Data.DataColumn("PersonChanged", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPersonChanged)
            Me.columnLogo = New Global.System.Data.DataColumn("Logo", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLogo)
            Me.columnLastChangeDate = New Global.System.Data.DataColumn("LastChangeDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastChangeDate)
            Me.columnPartName = New Global.System.Data.DataColumn("PartName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartName)
            Me.columnClassCode = New Global.System.Data.DataColumn("ClassCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClassCode)
            Me.columnLevel = New Global.System.Data.DataColumn("Level", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLevel)
            Me.columnRootNum = New Global.System.Data.DataColumn("RootNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRootNum)
            Me.columnRootName = New Global.System.Data.DataColumn("RootName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRootName)
            Me.columnPrintOrderNum = New Global.System.Data.DataColumn("PrintOrderNum", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrintOrderNum)
            Me.columnPartImage = New Global.System.Data.DataColumn("PartImage", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartImage)
            Me.columnReleased = New Global.System.Data.DataColumn("Released", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReleased)
            Me.columnReleasedDate = New Global.System.Data.DataColumn("ReleasedDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReleasedDate)
            Me.columnOffsetDays = New Global.System.Data.DataColumn("OffsetDays", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOffsetDays)
            Me.columnLaborHrs = New Global.System.Data.DataColumn("LaborHrs", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLaborHrs)
            Me.columnAutoNumber.AutoIncrement = true
            Me.columnAutoNumber.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewAssemblyMasterRow() As AssemblyMasterRow
            Return CType(Me.NewRow,AssemblyMasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AssemblyMasterRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AssemblyMasterRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AssemblyMasterRowChangedEvent) Is Nothing) Then
                RaiseEvent AssemblyMasterRowChanged(Me, New AssemblyMasterRowChangeEvent(CType(e.Row,AssemblyMasterRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AssemblyMasterRowChangingEvent) Is Nothing) Then
                RaiseEvent AssemblyMasterRowChanging(Me, New AssemblyMasterRowChangeEvent(CType(e.Row,AssemblyMasterRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AssemblyMasterRowDeletedEvent) Is Nothing) Then
                RaiseEvent AssemblyMasterRowDeleted(Me, New AssemblyMasterRowChangeEvent(CType(e.Row,AssemblyMasterRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AssemblyMasterRowDeletingEvent) Is Nothing) Then
                RaiseEvent AssemblyMasterRowDeleting(Me, New AssemblyMasterRowChangeEvent(CType(e.Row,AssemblyMasterRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveAssemblyMasterRow(ByVal row As AssemblyMasterRow)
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
            attribute2.FixedValue = "AssemblyMasterDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class InventoryDataTable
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
        
        Private columnWarehouseNum As Global.System.Data.DataColumn
        
        Private columnSerialNumber As Global.System.Data.DataColumn
        
        Private columnSubCategory As Global.System.Data.DataColumn
        
        Private columnVendorInternalPartNum As Global.System.Data.DataColumn
        
        Private columnMaxQty As Global.System.Data.DataColumn
        
        Private columnLastPurchaseQty As Global.System.Data.DataColumn
        
        Private columnItemSize As Global.System.Data.DataColumn
        
        Private columnItemColor As Global.System.Data.DataColumn
        
        Private columnItemStyle As Global.System.Data.DataColumn
        
        Private columnExtenedDescription As Global.System.Data.DataColumn
        
        Private columnProductRootNum As Global.System.Data.DataColumn
        
        Private columnMarkedUpSellingPrice As Global.System.Data.DataColumn
        
        Private columnSerialized As Global.System.Data.DataColumn
        
        Private columnBarcodeImage As Global.System.Data.DataColumn
        
        Private columnNeedToReorderStr As Global.System.Data.DataColumn
        
        Private columnCustomerOrderNum As Global.System.Data.DataColumn
        
        Private columnPurchaseUnits As Global.System.Data.DataColumn
        
        Private columnInventoryUnits As Global.System.Data.DataColumn
        
        Private columnPurchase_InventoryUnits As Global.System.Data.DataColumn
        
        Private columnQtyInWIP As Global.System.Data.DataColumn
        
        Private columnCycleCountCode As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Inventory"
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
        
    End Class
    
End Class
