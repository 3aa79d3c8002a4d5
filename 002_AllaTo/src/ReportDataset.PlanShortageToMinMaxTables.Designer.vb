Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PlanShortageDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnPlanOrderNum = Me.Columns("PlanOrderNum")
            Me.columnPlanDescription = Me.Columns("PlanDescription")
            Me.columnPlanDateCreated = Me.Columns("PlanDateCreated")
            Me.columnPlanDueDate = Me.Columns("PlanDueDate")
            Me.columnIncludePastPlans = Me.Columns("IncludePastPlans")
            Me.columnPastPlansDate = Me.Columns("PastPlansDate")
            Me.columnIncludeWIP = Me.Columns("IncludeWIP")
            Me.columnSubtractQtyOnOrder = Me.Columns("SubtractQtyOnOrder")
            Me.columnShortageDateCalc = Me.Columns("ShortageDateCalc")
            Me.columnPlanOrderNumMemo = Me.Columns("PlanOrderNumMemo")
            Me.columnAssemblyNumberMemo = Me.Columns("AssemblyNumberMemo")
            Me.columnAssemblyNumRevMemo = Me.Columns("AssemblyNumRevMemo")
            Me.columnChildPartNum = Me.Columns("ChildPartNum")
            Me.columnChildPartName = Me.Columns("ChildPartName")
            Me.columnManfPartNum = Me.Columns("ManfPartNum")
            Me.columnQtyInStock = Me.Columns("QtyInStock")
            Me.columnTotalQtyRequired = Me.Columns("TotalQtyRequired")
            Me.columnQtyInWIP = Me.Columns("QtyInWIP")
            Me.columnWorkOrderMemo = Me.Columns("WorkOrderMemo")
            Me.columnWorkOrderQtyShortMemo = Me.Columns("WorkOrderQtyShortMemo")
            Me.columnQtyShort = Me.Columns("QtyShort")
            Me.columnPriorPlanAllocation = Me.Columns("PriorPlanAllocation")
            Me.columnQtyOnOrder = Me.Columns("QtyOnOrder")
            Me.columnQtyOnOrderMemo = Me.Columns("QtyOnOrderMemo")
            Me.columnRevNumMemo = Me.Columns("RevNumMemo")
            Me.columnItemNumberMemo = Me.Columns("ItemNumberMemo")
            Me.columnRefDes = Me.Columns("RefDes")
            Me.columnUnitsMemo = Me.Columns("UnitsMemo")
            Me.columnPoNumMemo = Me.Columns("PoNumMemo")
            Me.columnDateShipMemo = Me.Columns("DateShipMemo")
            Me.columnPartIsAssembly = Me.Columns("PartIsAssembly")
            Me.columnIncludeSubLevel = Me.Columns("IncludeSubLevel")
            Me.columnLogo = Me.Columns("Logo")
            Me.columnPlanItemAssyNumMemo = Me.Columns("PlanItemAssyNumMemo")
            Me.columnPlanItemAssyNameMemo = Me.Columns("PlanItemAssyNameMemo")
            Me.columnPlanItemQtyMemo = Me.Columns("PlanItemQtyMemo")
            Me.columnPlanItemIncludeSubLevels = Me.Columns("PlanItemIncludeSubLevels")
            Me.columnShortagePrintOpt = Me.Columns("ShortagePrintOpt")
            Me.columnLeadTimeMemo = Me.Columns("LeadTimeMemo")
            Me.columnSupplierName = Me.Columns("SupplierName")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnPlanOrderNum = New Global.System.Data.DataColumn("PlanOrderNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPlanOrderNum)
            Me.columnPlanDescription = New Global.System.Data.DataColumn("PlanDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPlanDescription)
            Me.columnPlanDateCreated = New Global.System.Data.DataColumn("PlanDateCreated", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPlanDateCreated)
            Me.columnPlanDueDate = New Global.System.Data.DataColumn("PlanDueDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPlanDueDate)
            Me.columnIncludePastPlans = New Global.System.Data.DataColumn("IncludePastPlans", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIncludePastPlans)
            Me.columnPastPlansDate = New Global.System.Data.DataColumn("PastPlansDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPastPlansDate)
            Me.columnIncludeWIP = New Global.System.Data.DataColumn("IncludeWIP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIncludeWIP)
            Me.columnSubtractQtyOnOrder = New Global.System.Data.DataColumn("SubtractQtyOnOrder", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSubtractQtyOnOrder)
            Me.columnShortageDateCalc = New Global.System.Data.DataColumn("ShortageDateCalc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnShortageDateCalc)
            Me.columnPlanOrderNumMemo = New Global.System.Data.DataColumn("PlanOrderNumMemo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPlanOrderNumMemo)
            Me.columnAssemblyNumberMemo = New Global.System.Data.DataColumn("AssemblyNumberMemo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnAssemblyNumberMemo)
            Me.columnAssemblyNumRevMemo = New Global.System.Data.DataColumn("AssemblyNumRevMemo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnAssemblyNumRevMemo)
            Me.columnChildPartNum = New Global.System.Data.DataColumn("ChildPartNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnChildPartNum)
            Me.columnChildPartName = New Global.System.Data.DataColumn("ChildPartName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnChildPartName)
            Me.columnManfPartNum = New Global.System.Data.DataColumn("ManfPartNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnManfPartNum)
            Me.columnQtyInStock = New Global.System.Data.DataColumn("QtyInStock", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnQtyInStock)
            Me.columnTotalQtyRequired = New Global.System.Data.DataColumn("TotalQtyRequired", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnTotalQtyRequired)
            Me.columnQtyInWIP = New Global.System.Data.DataColumn("QtyInWIP", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnQtyInWIP)
            Me.columnWorkOrderMemo = New Global.System.Data.DataColumn("WorkOrderMemo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnWorkOrderMemo)
            Me.columnWorkOrderQtyShortMemo = New Global.System.Data.DataColumn("WorkOrderQtyShortMemo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnWorkOrderQtyShortMemo)
            Me.columnQtyShort = New Global.System.Data.DataColumn("QtyShort", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnQtyShort)
            Me.columnPriorPlanAllocation = New Global.System.Data.DataColumn("PriorPlanAllocation", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPriorPlanAllocation)
            Me.columnQtyOnOrder = New Global.System.Data.DataColumn("QtyOnOrder", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnQtyOnOrder)
            Me.columnQtyOnOrderMemo = New Global.System.Data.DataColumn("QtyOnOrderMemo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnQtyOnOrderMemo)
            Me.columnRevNumMemo = New Global.System.Data.DataColumn("RevNumMemo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnRevNumMemo)
            Me.columnItemNumberMemo = New Global.System.Data.DataColumn("ItemNumberMemo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnItemNumberMemo)
            Me.columnRefDes = New Global.System.Data.DataColumn("RefDes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnRefDes)
            Me.columnUnitsMemo = New Global.System.Data.DataColumn("UnitsMemo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnUnitsMemo)
            Me.columnPoNumMemo = New Global.System.Data.DataColumn("PoNumMemo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPoNumMemo)
            Me.columnDateShipMemo = New Global.System.Data.DataColumn("DateShipMemo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnDateShipMemo)
            Me.columnPartIsAssembly = New Global.System.Data.DataColumn("PartIsAssembly", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPartIsAssembly)
            Me.columnIncludeSubLevel = New Global.System.Data.DataColumn("IncludeSubLevel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIncludeSubLevel)
            Me.columnLogo = New Global.System.Data.DataColumn("Logo", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnLogo)
            Me.columnPlanItemAssyNumMemo = New Global.System.Data.DataColumn("PlanItemAssyNumMemo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPlanItemAssyNumMemo)
            Me.columnPlanItemAssyNameMemo = New Global.System.Data.DataColumn("PlanItemAssyNameMemo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPlanItemAssyNameMemo)
            Me.columnPlanItemQtyMemo = New Global.System.Data.DataColumn("PlanItemQtyMemo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPlanItemQtyMemo)
            Me.columnPlanItemIncludeSubLevels = New Global.System.Data.DataColumn("PlanItemIncludeSubLevels", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnPlanItemIncludeSubLevels)
            Me.columnShortagePrintOpt = New Global.System.Data.DataColumn("ShortagePrintOpt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnShortagePrintOpt)
            Me.columnLeadTimeMemo = New Global.System.Data.DataColumn("LeadTimeMemo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnLeadTimeMemo)
            Me.columnSupplierName = New Global.System.Data.DataColumn("SupplierName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSupplierName)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewPlanShortageRow() As PlanShortageRow
            Return CType(Me.NewRow,PlanShortageRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PlanShortageRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PlanShortageRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.PlanShortageRowChangedEvent) Is Nothing) Then
                RaiseEvent PlanShortageRowChanged(Me, New PlanShortageRowChangeEvent(CType(e.Row,PlanShortageRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.PlanShortageRowChangingEvent) Is Nothing) Then
                RaiseEvent PlanShortageRowChanging(Me, New PlanShortageRowChangeEvent(CType(e.Row,PlanShortageRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.PlanShortageRowDeletedEvent) Is Nothing) Then
                RaiseEvent PlanShortageRowDeleted(Me, New PlanShortageRowChangeEvent(CType(e.Row,PlanShortageRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.PlanShortageRowDeletingEvent) Is Nothing) Then
                RaiseEvent PlanShortageRowDeleting(Me, New PlanShortageRowChangeEvent(CType(e.Row,PlanShortageRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovePlanShortageRow(ByVal row As PlanShortageRow)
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
            attribute2.FixedValue = "PlanShortageDataTable"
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
    Partial Public Class CombineLstDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnAssyNum As Global.System.Data.DataColumn
        
        Private columnAssyQty As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "CombineLst"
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
        Public ReadOnly Property AssyNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssyNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AssyQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssyQty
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As CombineLstRow
            Get
                Return CType(Me.Rows(index),CombineLstRow)
            End Get
        End Property
        
        Public Event CombineLstRowChanging As CombineLstRowChangeEventHandler
        
        Public Event CombineLstRowChanged As CombineLstRowChangeEventHandler
        
        Public Event CombineLstRowDeleting As CombineLstRowChangeEventHandler
        
        Public Event CombineLstRowDeleted As CombineLstRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCombineLstRow(ByVal row As CombineLstRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddCombineLstRow(ByVal AssyNum As String, ByVal AssyQty As Long) As CombineLstRow
            Dim rowCombineLstRow As CombineLstRow = CType(Me.NewRow,CombineLstRow)
            rowCombineLstRow.ItemArray = New Object() {AssyNum, AssyQty}
            Me.Rows.Add(rowCombineLstRow)
            Return rowCombineLstRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CombineLstDataTable = CType(MyBase.Clone,CombineLstDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CombineLstDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnAssyNum = Me.Columns("AssyNum")
            Me.columnAssyQty = Me.Columns("AssyQty")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnAssyNum = New Global.System.Data.DataColumn("AssyNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnAssyNum)
            Me.columnAssyQty = New Global.System.Data.DataColumn("AssyQty", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnAssyQty)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewCombineLstRow() As CombineLstRow
            Return CType(Me.NewRow,CombineLstRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CombineLstRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CombineLstRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.CombineLstRowChangedEvent) Is Nothing) Then
                RaiseEvent CombineLstRowChanged(Me, New CombineLstRowChangeEvent(CType(e.Row,CombineLstRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.CombineLstRowChangingEvent) Is Nothing) Then
                RaiseEvent CombineLstRowChanging(Me, New CombineLstRowChangeEvent(CType(e.Row,CombineLstRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.CombineLstRowDeletedEvent) Is Nothing) Then
                RaiseEvent CombineLstRowDeleted(Me, New CombineLstRowChangeEvent(CType(e.Row,CombineLstRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CombineLstRowDeletingEvent) Is Nothing) Then
                RaiseEvent CombineLstRowDeleting(Me, New CombineLstRowChangeEvent(CType(e.Row,CombineLstRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCombineLstRow(ByVal row As CombineLstRow)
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
            attribute2.FixedValue = "CombineLstDataTable"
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
    Partial Public Class MinMaxDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnWareHouseNum As Global.System.Data.DataColumn
        
        Private columnReorderQty As Global.System.Data.DataColumn
        
        Private columnMaxQty As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "MinMax"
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
        Public ReadOnly Property WareHouseNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareHouseNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReorderQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReorderQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxQty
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As MinMaxRow
            Get
                Return CType(Me.Rows(index),MinMaxRow)
            End Get
        End Property
        
        Public Event MinMaxRowChanging As MinMaxRowChangeEventHandler
        
    End Class
    
End Class
