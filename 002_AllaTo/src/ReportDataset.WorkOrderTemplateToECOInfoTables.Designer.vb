Option Strict Off
Option Explicit On

Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class WorkOrderTemplateDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Event WorkOrderTemplateRowDeleting As WorkOrderTemplateRowChangeEventHandler
        
        Public Event WorkOrderTemplateRowDeleted As WorkOrderTemplateRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddWorkOrderTemplateRow(ByVal row As WorkOrderTemplateRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddWorkOrderTemplateRow(ByVal AssemblyNumber As String, ByVal AssemblyName As String, ByVal Qty As Long, ByVal TemplateName As String, ByVal OffsetDays As Long, ByVal SubLevel As Boolean, ByVal IsPiecePart As Boolean, ByVal DropShip As Boolean, ByVal CostCode As String, ByVal AccountNum As String) As WorkOrderTemplateRow
            Dim rowWorkOrderTemplateRow As WorkOrderTemplateRow = CType(Me.NewRow,WorkOrderTemplateRow)
            Dim columnValuesArray() As Object = New Object() {AssemblyNumber, AssemblyName, Qty, TemplateName, OffsetDays, SubLevel, IsPiecePart, DropShip, CostCode, AccountNum}
            rowWorkOrderTemplateRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowWorkOrderTemplateRow)
            Return rowWorkOrderTemplateRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As WorkOrderTemplateDataTable = CType(MyBase.Clone,WorkOrderTemplateDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New WorkOrderTemplateDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnAssemblyNumber = MyBase.Columns("AssemblyNumber")
            Me.columnAssemblyName = MyBase.Columns("AssemblyName")
            Me.columnQty = MyBase.Columns("Qty")
            Me.columnTemplateName = MyBase.Columns("TemplateName")
            Me.columnOffsetDays = MyBase.Columns("OffsetDays")
            Me.columnSubLevel = MyBase.Columns("SubLevel")
            Me.columnIsPiecePart = MyBase.Columns("IsPiecePart")
            Me.columnDropShip = MyBase.Columns("DropShip")
            Me.columnCostCode = MyBase.Columns("CostCode")
            Me.columnAccountNum = MyBase.Columns("AccountNum")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnAssemblyNumber = New Global.System.Data.DataColumn("AssemblyNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssemblyNumber)
            Me.columnAssemblyName = New Global.System.Data.DataColumn("AssemblyName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssemblyName)
            Me.columnQty = New Global.System.Data.DataColumn("Qty", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQty)
            Me.columnTemplateName = New Global.System.Data.DataColumn("TemplateName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTemplateName)
            Me.columnOffsetDays = New Global.System.Data.DataColumn("OffsetDays", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOffsetDays)
            Me.columnSubLevel = New Global.System.Data.DataColumn("SubLevel", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubLevel)
            Me.columnIsPiecePart = New Global.System.Data.DataColumn("IsPiecePart", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsPiecePart)
            Me.columnDropShip = New Global.System.Data.DataColumn("DropShip", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDropShip)
            Me.columnCostCode = New Global.System.Data.DataColumn("CostCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostCode)
            Me.columnAccountNum = New Global.System.Data.DataColumn("AccountNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountNum)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewWorkOrderTemplateRow() As WorkOrderTemplateRow
            Return CType(Me.NewRow,WorkOrderTemplateRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New WorkOrderTemplateRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(WorkOrderTemplateRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.WorkOrderTemplateRowChangedEvent) Is Nothing) Then
                RaiseEvent WorkOrderTemplateRowChanged(Me, New WorkOrderTemplateRowChangeEvent(CType(e.Row,WorkOrderTemplateRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.WorkOrderTemplateRowChangingEvent) Is Nothing) Then
                RaiseEvent WorkOrderTemplateRowChanging(Me, New WorkOrderTemplateRowChangeEvent(CType(e.Row,WorkOrderTemplateRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.WorkOrderTemplateRowDeletedEvent) Is Nothing) Then
                RaiseEvent WorkOrderTemplateRowDeleted(Me, New WorkOrderTemplateRowChangeEvent(CType(e.Row,WorkOrderTemplateRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.WorkOrderTemplateRowDeletingEvent) Is Nothing) Then
                RaiseEvent WorkOrderTemplateRowDeleting(Me, New WorkOrderTemplateRowChangeEvent(CType(e.Row,WorkOrderTemplateRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveWorkOrderTemplateRow(ByVal row As WorkOrderTemplateRow)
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
            attribute2.FixedValue = "WorkOrderTemplateDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class ECOInfoDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnEcoNum As Global.System.Data.DataColumn
        
        Private columnAssemblyNum As Global.System.Data.DataColumn
        
        Private columnAssemblyName As Global.System.Data.DataColumn
        
        Private columnPrevRevLevel As Global.System.Data.DataColumn
        
        Private columnNewRevLevel As Global.System.Data.DataColumn
        
        Private columnDateCreated As Global.System.Data.DataColumn
        
        Private columnDateClosed As Global.System.Data.DataColumn
        
        Private columnEcoClosedTxt As Global.System.Data.DataColumn
        
        Private columnChangeReason As Global.System.Data.DataColumn
        
        Private columnEffectitvityDate As Global.System.Data.DataColumn
        
        Private columnStopProductionTxt As Global.System.Data.DataColumn
        
        Private columnWhatToDoTxt As Global.System.Data.DataColumn
        
        Private columnPreparedBy As Global.System.Data.DataColumn
        
        Private columnProjectMgr As Global.System.Data.DataColumn
        
        Private columnDrawingNums As Global.System.Data.DataColumn
        
        Private columnNewLastItemNum As Global.System.Data.DataColumn
        
        Private columnLaborHrs As Global.System.Data.DataColumn
        
        Private columnAssemblyType As Global.System.Data.DataColumn
        
        Private columnC_ItemNum As Global.System.Data.DataColumn
        
        Private columnC_StockNum As Global.System.Data.DataColumn
        
        Private columnC_ManfPartNum As Global.System.Data.DataColumn
        
        Private columnC_Function As Global.System.Data.DataColumn
        
        Private columnC_RefDes As Global.System.Data.DataColumn
        
        Private columnC_Qty As Global.System.Data.DataColumn
        
        Private columnC_Units As Global.System.Data.DataColumn
        
        Private columnC_PartName As Global.System.Data.DataColumn
        
        Private columnC_PartRev As Global.System.Data.DataColumn
        
        Private columnRevType As Global.System.Data.DataColumn
        
        Private columnRevAction As Global.System.Data.DataColumn
        
        Private columnUpperLevels As Global.System.Data.DataColumn
        
        Private columnUpperLevelsName As Global.System.Data.DataColumn
        
        Private columnAssemblyImage As Global.System.Data.DataColumn
        
        Private columnPartImage As Global.System.Data.DataColumn
        
        Private columnCompanyLogo As Global.System.Data.DataColumn
        
        Private columnUpperLevelsRev As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ECOInfo"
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
        Public ReadOnly Property EcoNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEcoNum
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
        Public ReadOnly Property PrevRevLevelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrevRevLevel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NewRevLevelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNewRevLevel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateCreatedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateCreated
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateClosedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateClosed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EcoClosedTxtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEcoClosedTxt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ChangeReasonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChangeReason
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EffectitvityDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEffectitvityDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StopProductionTxtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStopProductionTxt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WhatToDoTxtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWhatToDoTxt
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PreparedByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPreparedBy
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProjectMgrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProjectMgr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DrawingNumsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDrawingNums
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NewLastItemNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNewLastItemNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LaborHrsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLaborHrs
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AssemblyTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssemblyType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C_ItemNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnC_ItemNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C_StockNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnC_StockNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C_ManfPartNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnC_ManfPartNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C_FunctionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnC_Function
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C_RefDesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnC_RefDes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C_QtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnC_Qty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C_UnitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnC_Units
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C_PartNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnC_PartName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property C_PartRevColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnC_PartRev
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RevTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRevType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RevActionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRevAction
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UpperLevelsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpperLevels
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UpperLevelsNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpperLevelsName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AssemblyImageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssemblyImage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PartImageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartImage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CompanyLogoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCompanyLogo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UpperLevelsRevColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpperLevelsRev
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ECOInfoRow
            Get
                Return CType(Me.Rows(index),ECOInfoRow)
            End Get
        End Property
        
        Public Event ECOInfoRowChanging As ECOInfoRowChangeEventHandler
        
        Public Event ECOInfoRowChanged As ECOInfoRowChangeEventHandler
        
        Public Event ECOInfoRowDeleting As ECOInfoRowChangeEventHandler
        
        Public Event ECOInfoRowDeleted As ECOInfoRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddECOInfoRow(ByVal row As ECOInfoRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddECOInfoRow( _
                    ByVal EcoNum As String,  _
                    ByVal AssemblyNum As String,  _
                    ByVal AssemblyName As String,  _
                    ByVal PrevRevLevel As String,  _
                    ByVal NewRevLevel As String,  _
                    ByVal DateCreated As Date,  _
                    ByVal DateClosed As Date,  _
                    ByVal EcoClosedTxt As String,  _
                    ByVal ChangeReason As String,  _
                    ByVal EffectitvityDate As Date,  _
                    ByVal StopProductionTxt As String,  _
                    ByVal WhatToDoTxt As String,  _
                    ByVal PreparedBy As String,  _
                    ByVal ProjectMgr As String,  _
                    ByVal DrawingNums As String,  _
                    ByVal NewLastItemNum As Long,  _
                    ByVal LaborHrs As Double,  _
                    ByVal AssemblyType As String,  _
                    ByVal C_ItemNum As Long,  _
                    ByVal C_StockNum As String,  _
                    ByVal C_ManfPartNum As String,  _
                    ByVal C_Function As String,  _
                    ByVal C_RefDes As String,  _
                    ByVal C_Qty As Long,  _
                    ByVal C_Units As String,  _
                    ByVal C_PartName As String,  _
                    ByVal C_PartRev As String,  _
                    ByVal RevType As String,  _
                    ByVal RevAction As String,  _
                    ByVal UpperLevels As String,  _
                    ByVal UpperLevelsName As String,  _
                    ByVal AssemblyImage() As Byte,  _
                    ByVal PartImage() As Byte,  _
                    ByVal CompanyLogo() As Byte,  _
                    ByVal UpperLevelsRev As String) As ECOInfoRow
            Dim rowECOInfoRow As ECOInfoRow = CType(Me.NewRow,ECOInfoRow)
            Dim columnValuesArray() As Object = New Object() {EcoNum, AssemblyNum, AssemblyName, PrevRevLevel, NewRevLevel, DateCreated, DateClosed, EcoClosedTxt, ChangeReason, EffectitvityDate, StopProductionTxt, WhatToDoTxt, PreparedBy, ProjectMgr, DrawingNums, NewLastItemNum, LaborHrs, AssemblyType, C_ItemNum, C_StockNum, C_ManfPartNum, C_Function, C_RefDes, C_Qty, C_Units, C_PartName, C_PartRev, RevType, RevAction, UpperLevels, UpperLevelsName, AssemblyImage, PartImage, CompanyLogo, UpperLevelsRev}
            rowECOInfoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowECOInfoRow)
            Return rowECOInfoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ECOInfoDataTable = CType(MyBase.Clone,ECOInfoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ECOInfoDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnEcoNum = MyBase.Columns("EcoNum")
            Me.columnAssemblyNum = MyBase.Columns("AssemblyNum")
            Me.columnAssemblyName = MyBase.Columns("AssemblyName")
            Me.columnPrevRevLevel = MyBase.Columns("PrevRevLevel")
            Me.columnNewRevLevel = MyBase.Columns("NewRevLevel")
            Me.columnDateCreated = MyBase.Columns("DateCreated")
            Me.columnDateClosed = MyBase.Columns("DateClosed")
            Me.columnEcoClosedTxt = MyBase.Columns("EcoClosedTxt")
            Me.columnChangeReason = MyBase.Columns("ChangeReason")
            Me.columnEffectitvityDate = MyBase.Columns("EffectitvityDate")
            Me.columnStopProductionTxt = MyBase.Columns("StopProductionTxt")
            Me.columnWhatToDoTxt = MyBase.Columns("WhatToDoTxt")
            Me.columnPreparedBy = MyBase.Columns("PreparedBy")
            Me.columnProjectMgr = MyBase.Columns("ProjectMgr")
            Me.columnDrawingNums = MyBase.Columns("DrawingNums")
            Me.columnNewLastItemNum = MyBase.Columns("NewLastItemNum")
            Me.columnLaborHrs = MyBase.Columns("LaborHrs")
            Me.columnAssemblyType = MyBase.Columns("AssemblyType")
            Me.columnC_ItemNum = MyBase.Columns("C_ItemNum")
            Me.columnC_StockNum = MyBase.Columns("C_StockNum")
            Me.columnC_ManfPartNum = MyBase.Columns("C_ManfPartNum")
            Me.columnC_Function = MyBase.Columns("C_Function")
            Me.columnC_RefDes = MyBase.Columns("C_RefDes")
            Me.columnC_Qty = MyBase.Columns("C_Qty")
            Me.columnC_Units = MyBase.Columns("C_Units")
            Me.columnC_PartName = MyBase.Columns("C_PartName")
            Me.columnC_PartRev = MyBase.Columns("C_PartRev")
            Me.columnRevType = MyBase.Columns("RevType")
            Me.columnRevAction = MyBase.Columns("RevAction")
            Me.columnUpperLevels = MyBase.Columns("UpperLevels")
            Me.columnUpperLevelsName = MyBase.Columns("UpperLevelsName")
            Me.columnAssemblyImage = MyBase.Columns("AssemblyImage")
            Me.columnPartImage = MyBase.Columns("PartImage")
            Me.columnCompanyLogo = MyBase.Columns("CompanyLogo")
            Me.columnUpperLevelsRev = MyBase.Columns("UpperLevelsRev")
        End Sub
        
    End Class
    
End Class
