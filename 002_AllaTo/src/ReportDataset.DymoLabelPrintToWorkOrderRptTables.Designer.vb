Option Strict Off
Option Explicit On

Imports System

Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DymoLabelPrintDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DymoLabelPrint"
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
        Public ReadOnly Property PartDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ManfNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnManfName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BinLocationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBinLocation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PictureColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPicture
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BarcodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarcode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SellPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSellPrice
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DymoLabelPrintRow
            Get
                Return CType(Me.Rows(index),DymoLabelPrintRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDymoLabelPrintRow(ByVal row As DymoLabelPrintRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDymoLabelPrintRow(ByVal StockNum As String, ByVal ManfPartNum As String, ByVal PartDescription As String, ByVal ManfName As String, ByVal BinLocation As String, ByVal Picture() As Byte, ByVal Barcode() As Byte, ByVal SellPrice As String) As DymoLabelPrintRow
            Dim rowDymoLabelPrintRow As DymoLabelPrintRow = CType(Me.NewRow,DymoLabelPrintRow)
            Dim columnValuesArray() As Object = New Object() {StockNum, ManfPartNum, PartDescription, ManfName, BinLocation, Picture, Barcode, SellPrice}
            rowDymoLabelPrintRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDymoLabelPrintRow)
            Return rowDymoLabelPrintRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DymoLabelPrintDataTable = CType(MyBase.Clone,DymoLabelPrintDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DymoLabelPrintDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnStockNum = MyBase.Columns("StockNum")
            Me.columnManfPartNum = MyBase.Columns("ManfPartNum")
            Me.columnPartDescription = MyBase.Columns("PartDescription")
            Me.columnManfName = MyBase.Columns("ManfName")
            Me.columnBinLocation = MyBase.Columns("BinLocation")
            Me.columnPicture = MyBase.Columns("Picture")
            Me.columnBarcode = MyBase.Columns("Barcode")
            Me.columnSellPrice = MyBase.Columns("SellPrice")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnStockNum = New Global.System.Data.DataColumn("StockNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStockNum)
            Me.columnManfPartNum = New Global.System.Data.DataColumn("ManfPartNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManfPartNum)
            Me.columnPartDescription = New Global.System.Data.DataColumn("PartDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartDescription)
            Me.columnManfName = New Global.System.Data.DataColumn("ManfName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManfName)
            Me.columnBinLocation = New Global.System.Data.DataColumn("BinLocation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBinLocation)
            Me.columnPicture = New Global.System.Data.DataColumn("Picture", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPicture)
            Me.columnBarcode = New Global.System.Data.DataColumn("Barcode", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarcode)
            Me.columnSellPrice = New Global.System.Data.DataColumn("SellPrice", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellPrice)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDymoLabelPrintRow() As DymoLabelPrintRow
            Return CType(Me.NewRow,DymoLabelPrintRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DymoLabelPrintRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DymoLabelPrintRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DymoLabelPrintRowChangedEvent) Is Nothing) Then
                RaiseEvent DymoLabelPrintRowChanged(Me, New DymoLabelPrintRowChangeEvent(CType(e.Row,DymoLabelPrintRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DymoLabelPrintRowChangingEvent) Is Nothing) Then
                RaiseEvent DymoLabelPrintRowChanging(Me, New DymoLabelPrintRowChangeEvent(CType(e.Row,DymoLabelPrintRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DymoLabelPrintRowDeletedEvent) Is Nothing) Then
                RaiseEvent DymoLabelPrintRowDeleted(Me, New DymoLabelPrintRowChangeEvent(CType(e.Row,DymoLabelPrintRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DymoLabelPrintRowDeletingEvent) Is Nothing) Then
                RaiseEvent DymoLabelPrintRowDeleting(Me, New DymoLabelPrintRowChangeEvent(CType(e.Row,DymoLabelPrintRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveDymoLabelPrintRow(ByVal row As DymoLabelPrintRow)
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
            attribute2.FixedValue = "DymoLabelPrintDataTable"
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
    Partial Public Class WorkOrderRptDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnWorkOrderNum As Global.System.Data.DataColumn
        
        Private columnWorkOrderName As Global.System.Data.DataColumn
        
        Private columnWOTotalHours As Global.System.Data.DataColumn
        
        Private columnWOTotalCost As Global.System.Data.DataColumn
        
        Private columnWOClosedStr As Global.System.Data.DataColumn
        
        Private columnWOComment As Global.System.Data.DataColumn
        
        Private columnWODateCreated As Global.System.Data.DataColumn
        
        Private columnWODateClosed As Global.System.Data.DataColumn
        
        Private columnWarehouseNum As Global.System.Data.DataColumn
        
        Private columnAssemblyNum As Global.System.Data.DataColumn
        
        Private columnAssemblyName As Global.System.Data.DataColumn
        
        Private columnAssyRevNum As Global.System.Data.DataColumn
        
        Private columnItemQty As Global.System.Data.DataColumn
        
        Private columnDateItemIssuedToWIP As Global.System.Data.DataColumn
        
        Private columnItemClosedStr As Global.System.Data.DataColumn
        
        Private columnItemDateClosed As Global.System.Data.DataColumn
        
        Private columnItemComment As Global.System.Data.DataColumn
        
        Private columnItemWorkStation As Global.System.Data.DataColumn
        
        Private columnNumAssyReturnedToStock As Global.System.Data.DataColumn
        
        Private columnItemLaborHrs As Global.System.Data.DataColumn
        
        Private columnItemUnitCost As Global.System.Data.DataColumn
        
        Private columnCostCode As Global.System.Data.DataColumn
        
        Private columnAccountNum As Global.System.Data.DataColumn
        
        Private columnChildPartNum As Global.System.Data.DataColumn
        
        Private columnPartDescription As Global.System.Data.DataColumn
        
        Private columnQtyRequired As Global.System.Data.DataColumn
        
        Private columnPartRevNum As Global.System.Data.DataColumn
        
        Private columnRefDes As Global.System.Data.DataColumn
        
        Private columnUnits As Global.System.Data.DataColumn
        
        Private columnPartUnitCost As Global.System.Data.DataColumn
        
        Private columnSerialNumber As Global.System.Data.DataColumn
        
        Private columnTotalQtyUsed As Global.System.Data.DataColumn
        
        Private columnReportCriteria As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "WorkOrderRpt"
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
        Public ReadOnly Property WorkOrderNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWorkOrderNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WorkOrderNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWorkOrderName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WOTotalHoursColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWOTotalHours
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WOTotalCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWOTotalCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WOClosedStrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWOClosedStr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WOCommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWOComment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WODateCreatedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWODateCreated
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WODateClosedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWODateClosed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WarehouseNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouseNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AssemblyNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssemblyNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AssemblyNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssemblyName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AssyRevNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssyRevNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateItemIssuedToWIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateItemIssuedToWIP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemClosedStrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemClosedStr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemDateClosedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemDateClosed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemCommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemComment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemWorkStationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemWorkStation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NumAssyReturnedToStockColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumAssyReturnedToStock
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemLaborHrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemLaborHrs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemUnitCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemUnitCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CostCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AccountNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccountNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ChildPartNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChildPartNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PartDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyRequiredColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtyRequired
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PartRevNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartRevNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RefDesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRefDes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UnitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnits
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PartUnitCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartUnitCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SerialNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerialNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalQtyUsedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalQtyUsed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReportCriteriaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReportCriteria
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As WorkOrderRptRow
            Get
                Return CType(Me.Rows(index),WorkOrderRptRow)
            End Get
        End Property
        
        Public Event WorkOrderRptRowChanging As WorkOrderRptRowChangeEventHandler
        
        Public Event WorkOrderRptRowChanged As WorkOrderRptRowChangeEventHandler
        
        Public Event WorkOrderRptRowDeleting As WorkOrderRptRowChangeEventHandler
        
        Public Event WorkOrderRptRowDeleted As WorkOrderRptRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddWorkOrderRptRow(ByVal row As WorkOrderRptRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddWorkOrderRptRow(ByVal WorkOrderNum As String, ByVal WorkOrderName As String, ByVal WOTotalHours As Double, ByVal WOTotalCost As Double, ByVal WOClosedStr As String, ByVal WOComment As String, ByVal WODateCreated As Date, ByVal WODateClosed As String, ByVal WarehouseNum As String, ByVal AssemblyNum As String, ByVal AssemblyName As String, ByVal AssyRevNum As String, ByVal ItemQty As Long, ByVal DateItemIssuedToWIP As Date, ByVal ItemClosedStr As String, ByVal ItemDateClosed As Date, ByVal ItemComment As String, ByVal ItemWorkStation As String, ByVal NumAssyReturnedToStock As Long, ByVal ItemLaborHrs As Double, ByVal ItemUnitCost As Double, ByVal CostCode As String, ByVal AccountNum As String, ByVal ChildPartNum As String, ByVal PartDescription As String, ByVal QtyRequired As Long, ByVal PartRevNum As String, ByVal RefDes As String, ByVal Units As String, ByVal PartUnitCost As Double, ByVal SerialNumber As String, ByVal TotalQtyUsed As Long, ByVal ReportCriteria As String) As WorkOrderRptRow
            Dim rowWorkOrderRptRow As WorkOrderRptRow = CType(Me.NewRow,WorkOrderRptRow)
            Dim columnValuesArray() As Object = New Object() {WorkOrderNum, WorkOrderName, WOTotalHours, WOTotalCost, WOClosedStr, WOComment, WODateCreated, WODateClosed, WarehouseNum, AssemblyNum, AssemblyName, AssyRevNum, ItemQty, DateItemIssuedToWIP, ItemClosedStr, ItemDateClosed, ItemComment, ItemWorkStation, NumAssyReturnedToStock, ItemLaborHrs, ItemUnitCost, CostCode, AccountNum, ChildPartNum, PartDescription, QtyRequired, PartRevNum, RefDes, Units, PartUnitCost, SerialNumber, TotalQtyUsed, ReportCriteria}
            rowWorkOrderRptRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowWorkOrderRptRow)
            Return rowWorkOrderRptRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As WorkOrderRptDataTable = CType(MyBase.Clone,WorkOrderRptDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New WorkOrderRptDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnWorkOrderNum = MyBase.Columns("WorkOrderNum")
            Me.columnWorkOrderName = MyBase.Columns("WorkOrderName")
            Me.columnWOTotalHours = MyBase.Columns("WOTotalHours")
            Me.columnWOTotalCost = MyBase.Columns("WOTotalCost")
            Me.columnWOClosedStr = MyBase.Columns("WOClosedStr")
            Me.columnWOComment = MyBase.Columns("WOComment")
            Me.columnWODateCreated = MyBase.Columns("WODateCreated")
            Me.columnWODateClosed = MyBase.Columns("WODateClosed")
            Me.columnWarehouseNum = MyBase.Columns("WarehouseNum")
            Me.columnAssemblyNum = MyBase.Columns("AssemblyNum")
            Me.columnAssemblyName = MyBase.Columns("AssemblyName")
            Me.columnAssyRevNum = MyBase.Columns("AssyRevNum")
            Me.columnItemQty = MyBase.Columns("ItemQty")
            Me.columnDateItemIssuedToWIP = MyBase.Columns("DateItemIssuedToWIP")
            Me.columnItemClosedStr = MyBase.Columns("ItemClosedStr")
            Me.columnItemDateClosed = MyBase.Columns("ItemDateClosed")
            Me.columnItemComment = MyBase.Columns("ItemComment")
            Me.columnItemWorkStation = MyBase.Columns("ItemWorkStation")
            Me.columnNumAssyReturnedToStock = MyBase.Columns("NumAssyReturnedToStock")
            Me.columnItemLaborHrs = MyBase.Columns("ItemLaborHrs")
            Me.columnItemUnitCost = MyBase.Columns("ItemUnitCost")
            Me.columnCostCode = MyBase.Columns("CostCode")
            Me.columnAccountNum = MyBase.Columns("AccountNum")
            Me.columnChildPartNum = MyBase.Columns("ChildPartNum")
            Me.columnPartDescription = MyBase.Columns("PartDescription")
            Me.columnQtyRequired = MyBase.Columns("QtyRequired")
            Me.columnPartRevNum = MyBase.Columns("PartRevNum")
            Me.columnRefDes = MyBase.Columns("RefDes")
            Me.columnUnits = MyBase.Columns("Units")
            Me.columnPartUnitCost = MyBase.Columns("PartUnitCost")
            Me.columnSerialNumber = MyBase.Columns("SerialNumber")
            Me.columnTotalQtyUsed = MyBase.Columns("TotalQtyUsed")
            Me.columnReportCriteria = MyBase.Columns("ReportCriteria")
        End Sub
        
    End Class
    
End Class
