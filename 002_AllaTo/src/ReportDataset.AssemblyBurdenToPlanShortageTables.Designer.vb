Option Strict Off
Option Explicit On

Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AssemblyBurdenDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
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
        Public ReadOnly Property AssemblyNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssemblyNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AssemblyNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssemblyName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CostNoLaborColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostNoLabor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LaborHoursColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLaborHours
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CostWithLaborColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostWithLabor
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As AssemblyBurdenRow
            Get
                Return CType(Me.Rows(index),AssemblyBurdenRow)
            End Get
        End Property
        
        Public Event AssemblyBurdenRowChanging As AssemblyBurdenRowChangeEventHandler
        
        Public Event AssemblyBurdenRowChanged As AssemblyBurdenRowChangeEventHandler
        
        Public Event AssemblyBurdenRowDeleting As AssemblyBurdenRowChangeEventHandler
        
        Public Event AssemblyBurdenRowDeleted As AssemblyBurdenRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddAssemblyBurdenRow(ByVal row As AssemblyBurdenRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddAssemblyBurdenRow(ByVal AssemblyNumber As String, ByVal AssemblyName As String, ByVal CostNoLabor As Double, ByVal LaborHours As Double, ByVal CostWithLabor As Double) As AssemblyBurdenRow
            Dim rowAssemblyBurdenRow As AssemblyBurdenRow = CType(Me.NewRow,AssemblyBurdenRow)
            Dim columnValuesArray() As Object = New Object() {AssemblyNumber, AssemblyName, CostNoLabor, LaborHours, CostWithLabor}
            rowAssemblyBurdenRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAssemblyBurdenRow)
            Return rowAssemblyBurdenRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AssemblyBurdenDataTable = CType(MyBase.Clone,AssemblyBurdenDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AssemblyBurdenDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnAssemblyNumber = MyBase.Columns("AssemblyNumber")
            Me.columnAssemblyName = MyBase.Columns("AssemblyName")
            Me.columnCostNoLabor = MyBase.Columns("CostNoLabor")
            Me.columnLaborHours = MyBase.Columns("LaborHours")
            Me.columnCostWithLabor = MyBase.Columns("CostWithLabor")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnAssemblyNumber = New Global.System.Data.DataColumn("AssemblyNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssemblyNumber)
            Me.columnAssemblyName = New Global.System.Data.DataColumn("AssemblyName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssemblyName)
            Me.columnCostNoLabor = New Global.System.Data.DataColumn("CostNoLabor", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostNoLabor)
            Me.columnLaborHours = New Global.System.Data.DataColumn("LaborHours", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLaborHours)
            Me.columnCostWithLabor = New Global.System.Data.DataColumn("CostWithLabor", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostWithLabor)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewAssemblyBurdenRow() As AssemblyBurdenRow
            Return CType(Me.NewRow,AssemblyBurdenRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AssemblyBurdenRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AssemblyBurdenRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AssemblyBurdenRowChangedEvent) Is Nothing) Then
                RaiseEvent AssemblyBurdenRowChanged(Me, New AssemblyBurdenRowChangeEvent(CType(e.Row,AssemblyBurdenRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AssemblyBurdenRowChangingEvent) Is Nothing) Then
                RaiseEvent AssemblyBurdenRowChanging(Me, New AssemblyBurdenRowChangeEvent(CType(e.Row,AssemblyBurdenRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AssemblyBurdenRowDeletedEvent) Is Nothing) Then
                RaiseEvent AssemblyBurdenRowDeleted(Me, New AssemblyBurdenRowChangeEvent(CType(e.Row,AssemblyBurdenRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AssemblyBurdenRowDeletingEvent) Is Nothing) Then
                RaiseEvent AssemblyBurdenRowDeleting(Me, New AssemblyBurdenRowChangeEvent(CType(e.Row,AssemblyBurdenRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveAssemblyBurdenRow(ByVal row As AssemblyBurdenRow)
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
            attribute2.FixedValue = "AssemblyBurdenDataTable"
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
    Partial Public Class PlanShortageDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnPlanOrderNum As Global.System.Data.DataColumn
        
        Private columnPlanDescription As Global.System.Data.DataColumn
        
        Private columnPlanDateCreated As Global.System.Data.DataColumn
        
        Private columnPlanDueDate As Global.System.Data.DataColumn
        
        Private columnIncludePastPlans As Global.System.Data.DataColumn
        
        Private columnPastPlansDate As Global.System.Data.DataColumn
        
        Private columnIncludeWIP As Global.System.Data.DataColumn
        
        Private columnSubtractQtyOnOrder As Global.System.Data.DataColumn
        
        Private columnShortageDateCalc As Global.System.Data.DataColumn
        
        Private columnPlanOrderNumMemo As Global.System.Data.DataColumn
        
        Private columnAssemblyNumberMemo As Global.System.Data.DataColumn
        
        Private columnAssemblyNumRevMemo As Global.System.Data.DataColumn
        
        Private columnChildPartNum As Global.System.Data.DataColumn
        
        Private columnChildPartName As Global.System.Data.DataColumn
        
        Private columnManfPartNum As Global.System.Data.DataColumn
        
        Private columnQtyInStock As Global.System.Data.DataColumn
        
        Private columnTotalQtyRequired As Global.System.Data.DataColumn
        
        Private columnQtyInWIP As Global.System.Data.DataColumn
        
        Private columnWorkOrderMemo As Global.System.Data.DataColumn
        
        Private columnWorkOrderQtyShortMemo As Global.System.Data.DataColumn
        
        Private columnQtyShort As Global.System.Data.DataColumn
        
        Private columnPriorPlanAllocation As Global.System.Data.DataColumn
        
        Private columnQtyOnOrder As Global.System.Data.DataColumn
        
        Private columnQtyOnOrderMemo As Global.System.Data.DataColumn
        
        Private columnRevNumMemo As Global.System.Data.DataColumn
        
        Private columnItemNumberMemo As Global.System.Data.DataColumn
        
        Private columnRefDes As Global.System.Data.DataColumn
        
        Private columnUnitsMemo As Global.System.Data.DataColumn
        
        Private columnPoNumMemo As Global.System.Data.DataColumn
        
        Private columnDateShipMemo As Global.System.Data.DataColumn
        
        Private columnPartIsAssembly As Global.System.Data.DataColumn
        
        Private columnIncludeSubLevel As Global.System.Data.DataColumn
        
        Private columnLogo As Global.System.Data.DataColumn
        
        Private columnPlanItemAssyNumMemo As Global.System.Data.DataColumn
        
        Private columnPlanItemAssyNameMemo As Global.System.Data.DataColumn
        
        Private columnPlanItemQtyMemo As Global.System.Data.DataColumn
        
        Private columnPlanItemIncludeSubLevels As Global.System.Data.DataColumn
        
        Private columnShortagePrintOpt As Global.System.Data.DataColumn
        
        Private columnLeadTimeMemo As Global.System.Data.DataColumn
        
        Private columnSupplierName As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "PlanShortage"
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
        Public ReadOnly Property PlanOrderNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlanOrderNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PlanDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlanDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PlanDateCreatedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlanDateCreated
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PlanDueDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlanDueDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IncludePastPlansColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIncludePastPlans
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PastPlansDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPastPlansDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IncludeWIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIncludeWIP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SubtractQtyOnOrderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubtractQtyOnOrder
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShortageDateCalcColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShortageDateCalc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PlanOrderNumMemoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlanOrderNumMemo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AssemblyNumberMemoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssemblyNumberMemo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AssemblyNumRevMemoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssemblyNumRevMemo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ChildPartNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChildPartNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ChildPartNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChildPartName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ManfPartNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnManfPartNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyInStockColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtyInStock
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalQtyRequiredColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalQtyRequired
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyInWIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtyInWIP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WorkOrderMemoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWorkOrderMemo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WorkOrderQtyShortMemoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWorkOrderQtyShortMemo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyShortColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtyShort
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PriorPlanAllocationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPriorPlanAllocation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyOnOrderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtyOnOrder
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyOnOrderMemoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtyOnOrderMemo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RevNumMemoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRevNumMemo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemNumberMemoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemNumberMemo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RefDesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRefDes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UnitsMemoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitsMemo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PoNumMemoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPoNumMemo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateShipMemoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateShipMemo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PartIsAssemblyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartIsAssembly
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IncludeSubLevelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIncludeSubLevel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LogoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLogo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PlanItemAssyNumMemoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlanItemAssyNumMemo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PlanItemAssyNameMemoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlanItemAssyNameMemo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PlanItemQtyMemoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlanItemQtyMemo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PlanItemIncludeSubLevelsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPlanItemIncludeSubLevels
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShortagePrintOptColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShortagePrintOpt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LeadTimeMemoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLeadTimeMemo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SupplierNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplierName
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As PlanShortageRow
            Get
                Return CType(Me.Rows(index),PlanShortageRow)
            End Get
        End Property
        
        Public Event PlanShortageRowChanging As PlanShortageRowChangeEventHandler
        
        Public Event PlanShortageRowChanged As PlanShortageRowChangeEventHandler
        
        Public Event PlanShortageRowDeleting As PlanShortageRowChangeEventHandler
        
        Public Event PlanShortageRowDeleted As PlanShortageRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddPlanShortageRow(ByVal row As PlanShortageRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddPlanShortageRow(ByVal PlanOrderNum As String, ByVal PlanDescription As String, ByVal PlanDateCreated As Date, ByVal PlanDueDate As Date, ByVal IncludePastPlans As String, ByVal PastPlansDate As Date, ByVal IncludeWIP As String, ByVal SubtractQtyOnOrder As String, ByVal ShortageDateCalc As String, ByVal PlanOrderNumMemo As String, ByVal AssemblyNumberMemo As String, ByVal AssemblyNumRevMemo As String, ByVal ChildPartNum As String, ByVal ChildPartName As String, ByVal ManfPartNum As String, ByVal QtyInStock As Long, ByVal TotalQtyRequired As Long, ByVal QtyInWIP As Long, ByVal WorkOrderMemo As String, ByVal WorkOrderQtyShortMemo As String, ByVal QtyShort As Long, ByVal PriorPlanAllocation As Long, ByVal QtyOnOrder As Long, ByVal QtyOnOrderMemo As String, ByVal RevNumMemo As String, ByVal ItemNumberMemo As String, ByVal RefDes As String, ByVal UnitsMemo As String, ByVal PoNumMemo As String, ByVal DateShipMemo As String, ByVal PartIsAssembly As String, ByVal IncludeSubLevel As String, ByVal Logo() As Byte, ByVal PlanItemAssyNumMemo As String, ByVal PlanItemAssyNameMemo As String, ByVal PlanItemQtyMemo As String, ByVal PlanItemIncludeSubLevels As String, ByVal ShortagePrintOpt As String, ByVal LeadTimeMemo As String, ByVal SupplierName As String) As PlanShortageRow
            Dim rowPlanShortageRow As PlanShortageRow = CType(Me.NewRow,PlanShortageRow)
            Dim columnValuesArray() As Object = New Object() {PlanOrderNum, PlanDescription, PlanDateCreated, PlanDueDate, IncludePastPlans, PastPlansDate, IncludeWIP, SubtractQtyOnOrder, ShortageDateCalc, PlanOrderNumMemo, AssemblyNumberMemo, AssemblyNumRevMemo, ChildPartNum, ChildPartName, ManfPartNum, QtyInStock, TotalQtyRequired, QtyInWIP, WorkOrderMemo, WorkOrderQtyShortMemo, QtyShort, PriorPlanAllocation, QtyOnOrder, QtyOnOrderMemo, RevNumMemo, ItemNumberMemo, RefDes, UnitsMemo, PoNumMemo, DateShipMemo, PartIsAssembly, IncludeSubLevel, Logo, PlanItemAssyNumMemo, PlanItemAssyNameMemo, PlanItemQtyMemo, PlanItemIncludeSubLevels, ShortagePrintOpt, LeadTimeMemo, SupplierName}
            rowPlanShortageRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPlanShortageRow)
            Return rowPlanShortageRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PlanShortageDataTable = CType(MyBase.Clone,PlanShortageDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PlanShortageDataTable
        End Function
        
    End Class
    
End Class
