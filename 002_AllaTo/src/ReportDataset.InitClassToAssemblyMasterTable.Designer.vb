Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "ReportDataset"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/ReportDataset.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableReqAccount = New ReqAccountDataTable()
        MyBase.Tables.Add(Me.tableReqAccount)
        Me.tableAssemblyMaster = New AssemblyMasterDataTable()
        MyBase.Tables.Add(Me.tableAssemblyMaster)
        Me.tableInventory = New InventoryDataTable()
        MyBase.Tables.Add(Me.tableInventory)
        Me.tableEmployee = New EmployeeDataTable()
        MyBase.Tables.Add(Me.tableEmployee)
        Me.tableCompanyInfo = New CompanyInfoDataTable()
        MyBase.Tables.Add(Me.tableCompanyInfo)
        Me.tableListOfParts = New ListOfPartsDataTable()
        MyBase.Tables.Add(Me.tableListOfParts)
        Me.tablePurchase = New PurchaseDataTable()
        MyBase.Tables.Add(Me.tablePurchase)
        Me.tableSales = New SalesDataTable()
        MyBase.Tables.Add(Me.tableSales)
        Me.tableInvUpdate = New InvUpdateDataTable()
        MyBase.Tables.Add(Me.tableInvUpdate)
        Me.tableRequisitionInfo = New RequisitionInfoDataTable()
        MyBase.Tables.Add(Me.tableRequisitionInfo)
        Me.tableSupplier = New SupplierDataTable()
        MyBase.Tables.Add(Me.tableSupplier)
        Me.tableLabelPrint = New LabelPrintDataTable()
        MyBase.Tables.Add(Me.tableLabelPrint)
        Me.tableSerialNumberPrint = New SerialNumberPrintDataTable()
        MyBase.Tables.Add(Me.tableSerialNumberPrint)
        Me.tableFunctionLabelPrint = New FunctionLabelPrintDataTable()
        MyBase.Tables.Add(Me.tableFunctionLabelPrint)
        Me.tablePartUsageInfo = New PartUsageInfoDataTable()
        MyBase.Tables.Add(Me.tablePartUsageInfo)
        Me.tablePartList = New PartListDataTable()
        MyBase.Tables.Add(Me.tablePartList)
        Me.tableKitList = New KitListDataTable()
        MyBase.Tables.Add(Me.tableKitList)
        Me.tableShortList = New ShortListDataTable()
        MyBase.Tables.Add(Me.tableShortList)
        Me.tableBuildOrderPrint = New BuildOrderPrintDataTable()
        MyBase.Tables.Add(Me.tableBuildOrderPrint)
        Me.tableAssemblyBurden = New AssemblyBurdenDataTable()
        MyBase.Tables.Add(Me.tableAssemblyBurden)
        Me.tablePlanShortage = New PlanShortageDataTable()
        MyBase.Tables.Add(Me.tablePlanShortage)
        Me.tableCombineLst = New CombineLstDataTable()
        MyBase.Tables.Add(Me.tableCombineLst)
        Me.tableMinMax = New MinMaxDataTable()
        MyBase.Tables.Add(Me.tableMinMax)
        Me.tableMultiReceive = New MultiReceiveDataTable()
        MyBase.Tables.Add(Me.tableMultiReceive)
        Me.tableGrossProfit = New GrossProfitDataTable()
        MyBase.Tables.Add(Me.tableGrossProfit)
        Me.tablePackingList = New PackingListDataTable()
        MyBase.Tables.Add(Me.tablePackingList)
        Me.tablePrintLabels = New PrintLabelsDataTable()
        MyBase.Tables.Add(Me.tablePrintLabels)
        Me.tableOperationTemplate = New OperationTemplateDataTable()
        MyBase.Tables.Add(Me.tableOperationTemplate)
        Me.tableProcessSignoffTemplate = New ProcessSignoffTemplateDataTable()
        MyBase.Tables.Add(Me.tableProcessSignoffTemplate)
        Me.tableWorkOrderTemplate = New WorkOrderTemplateDataTable()
        MyBase.Tables.Add(Me.tableWorkOrderTemplate)
        Me.tableECOInfo = New ECOInfoDataTable()
        MyBase.Tables.Add(Me.tableECOInfo)
        Me.tableWorkOrderParts = New WorkOrderPartsDataTable()
        MyBase.Tables.Add(Me.tableWorkOrderParts)
        Me.tableWorkOrderShortParts = New WorkOrderShortPartsDataTable()
        MyBase.Tables.Add(Me.tableWorkOrderShortParts)
        Me.tableDymoLabelPrint = New DymoLabelPrintDataTable()
        MyBase.Tables.Add(Me.tableDymoLabelPrint)
        Me.tableWorkOrderRpt = New WorkOrderRptDataTable()
        MyBase.Tables.Add(Me.tableWorkOrderRpt)
        Me.tableTravelerStartStop = New TravelerStartStopDataTable()
        MyBase.Tables.Add(Me.tableTravelerStartStop)
        Me.tableWorkOrderTravelerItems = New WorkOrderTravelerItemsDataTable()
        MyBase.Tables.Add(Me.tableWorkOrderTravelerItems)
        Me.tableWorkOrderTravelerItems1 = New WorkOrderTravelerItems1DataTable()
        MyBase.Tables.Add(Me.tableWorkOrderTravelerItems1)
        Me.tableWorkOrderTravelerReqInfo = New WorkOrderTravelerReqInfoDataTable()
        MyBase.Tables.Add(Me.tableWorkOrderTravelerReqInfo)
        Me.tableFAA8130 = New FAA8130DataTable()
        MyBase.Tables.Add(Me.tableFAA8130)
        Me.tableCustomer = New CustomerDataTable()
        MyBase.Tables.Add(Me.tableCustomer)
        Me.tableQBPurchaseReceiveDateFind = New QBPurchaseReceiveDateFindDataTable()
        MyBase.Tables.Add(Me.tableQBPurchaseReceiveDateFind)
        Me.tableRMA = New RMADataTable()
        MyBase.Tables.Add(Me.tableRMA)
        Me.tableReceivingAndInspection = New ReceivingAndInspectionDataTable()
        MyBase.Tables.Add(Me.tableReceivingAndInspection)
        Me.tableSerialNumberTable = New SerialNumberTableDataTable()
        MyBase.Tables.Add(Me.tableSerialNumberTable)
        Me.tableSerialNumbers = New SerialNumbersDataTable()
        MyBase.Tables.Add(Me.tableSerialNumbers)
        Me.tableDrawing = New DrawingDataTable()
        MyBase.Tables.Add(Me.tableDrawing)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReqAccount() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAssemblyMaster() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeInventory() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeEmployee() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCompanyInfo() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeListOfParts() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePurchase() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSales() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeInvUpdate() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeRequisitionInfo() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSupplier() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLabelPrint() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSerialNumberPrint() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFunctionLabelPrint() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePartUsageInfo() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePartList() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeKitList() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeShortList() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeBuildOrderPrint() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAssemblyBurden() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePlanShortage() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCombineLst() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeMinMax() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeMultiReceive() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeGrossProfit() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePackingList() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePrintLabels() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeOperationTemplate() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeProcessSignoffTemplate() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeWorkOrderTemplate() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeECOInfo() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeWorkOrderParts() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeWorkOrderShortParts() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDymoLabelPrint() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeWorkOrderRpt() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTravelerStartStop() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeWorkOrderTravelerItems() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeWorkOrderTravelerItems1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeWorkOrderTravelerReqInfo() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeFAA8130() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeCustomer() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeQBPurchaseReceiveDateFind() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeRMA() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeReceivingAndInspection() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSerialNumberTable() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSerialNumbers() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDrawing() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As ReportDataset = New ReportDataset()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        xs.Add(ds.GetSchemaSerializable)
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any1.Namespace = ds.Namespace
        sequence.Items.Add(any1)
        type.Particle = sequence
        Return type
    End Function
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class ReqAccountDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnAutoNumber As Global.System.Data.DataColumn
        
        Private columnAccountName As Global.System.Data.DataColumn
        
        Private columnAccountNum As Global.System.Data.DataColumn
        
        Private columnBarcodeFileName As Global.System.Data.DataColumn
        
        Private columnBarcodeImage As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ReqAccount"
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
        Public ReadOnly Property AccountNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccountName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AccountNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccountNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BarcodeFileNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarcodeFileName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BarcodeImageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarcodeImage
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
        Default Public ReadOnly Property Item(ByVal index As Integer) As ReqAccountRow
            Get
                Return CType(Me.Rows(index),ReqAccountRow)
            End Get
        End Property
        
        Public Event ReqAccountRowChanging As ReqAccountRowChangeEventHandler
        
        Public Event ReqAccountRowChanged As ReqAccountRowChangeEventHandler
        
        Public Event ReqAccountRowDeleting As ReqAccountRowChangeEventHandler
        
        Public Event ReqAccountRowDeleted As ReqAccountRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddReqAccountRow(ByVal row As ReqAccountRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddReqAccountRow( _
                    ByVal AccountName As String,  _
                    ByVal AccountNum As String,  _
                    ByVal BarcodeFileName As String,  _
                    ByVal BarcodeImage() As Byte) As ReqAccountRow
            Dim rowReqAccountRow As ReqAccountRow = CType(Me.NewRow,ReqAccountRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, AccountName, AccountNum, BarcodeFileName, BarcodeImage}
            rowReqAccountRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowReqAccountRow)
            Return rowReqAccountRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ReqAccountDataTable = CType(MyBase.Clone,ReqAccountDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ReqAccountDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnAutoNumber = MyBase.Columns("AutoNumber")
            Me.columnAccountName = MyBase.Columns("AccountName")
            Me.columnAccountNum = MyBase.Columns("AccountNum")
            Me.columnBarcodeFileName = MyBase.Columns("BarcodeFileName")
            Me.columnBarcodeImage = MyBase.Columns("BarcodeImage")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnAutoNumber = New Global.System.Data.DataColumn("AutoNumber", GetType(System.Int32), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAutoNumber)
            Me.columnAccountName = New Global.System.Data.DataColumn("AccountName", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountName)
            Me.columnAccountNum = New Global.System.Data.DataColumn("AccountNum", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountNum)
            Me.columnBarcodeFileName = New Global.System.Data.DataColumn("BarcodeFileName", GetType(System.String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarcodeFileName)
            Me.columnBarcodeImage = New Global.System.Data.DataColumn("BarcodeImage", GetType(System.Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarcodeImage)
            Me.columnAutoNumber.AutoIncrement = true
            Me.columnAutoNumber.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewReqAccountRow() As ReqAccountRow
            Return CType(Me.NewRow,ReqAccountRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ReqAccountRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ReqAccountRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ReqAccountRowChangedEvent) Is Nothing) Then
                RaiseEvent ReqAccountRowChanged(Me, New ReqAccountRowChangeEvent(CType(e.Row,ReqAccountRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ReqAccountRowChangingEvent) Is Nothing) Then
                RaiseEvent ReqAccountRowChanging(Me, New ReqAccountRowChangeEvent(CType(e.Row,ReqAccountRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ReqAccountRowDeletedEvent) Is Nothing) Then
                RaiseEvent ReqAccountRowDeleted(Me, New ReqAccountRowChangeEvent(CType(e.Row,ReqAccountRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ReqAccountRowDeletingEvent) Is Nothing) Then
                RaiseEvent ReqAccountRowDeleting(Me, New ReqAccountRowChangeEvent(CType(e.Row,ReqAccountRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveReqAccountRow(ByVal row As ReqAccountRow)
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
            attribute2.FixedValue = "ReqAccountDataTable"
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
    Partial Public Class AssemblyMasterDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnAutoNumber As Global.System.Data.DataColumn
        
        Private columnParentAssemblyNumber As Global.System.Data.DataColumn
        
        Private columnChildPartNum As Global.System.Data.DataColumn
        
        Private columnUnits As Global.System.Data.DataColumn
        
        Private columnQuantity As Global.System.Data.DataColumn
        
        Private columnRefDes As Global.System.Data.DataColumn
        
        Private columnPartIsAnAssembly As Global.System.Data.DataColumn
        
        Private columnItemNumber As Global.System.Data.DataColumn
        
        Private columnInDate As Global.System.Data.DataColumn
        
        Private columnOutDate As Global.System.Data.DataColumn
        
        Private columnRevLevel As Global.System.Data.DataColumn
        
        Private columnManfPartNum As Global.System.Data.DataColumn
        
        Private columnAssemblyName As Global.System.Data.DataColumn
        
        Private columnPartCost As Global.System.Data.DataColumn
        
        Private columnAssemblyNumRev As Global.System.Data.DataColumn
        
        Private columnPersonChanged As Global.System.Data.DataColumn
        
        Private columnLogo As Global.System.Data.DataColumn
        
        Private columnLastChangeDate As Global.System.Data.DataColumn
        
        Private columnPartName As Global.System.Data.DataColumn
        
        Private columnClassCode As Global.System.Data.DataColumn
        
        Private columnLevel As Global.System.Data.DataColumn
        
        Private columnRootNum As Global.System.Data.DataColumn
        
        Private columnRootName As Global.System.Data.DataColumn
        
        Private columnPrintOrderNum As Global.System.Data.DataColumn
        
        Private columnPartImage As Global.System.Data.DataColumn
        
        Private columnReleased As Global.System.Data.DataColumn
        
        Private columnReleasedDate As Global.System.Data.DataColumn
        
        Private columnOffsetDays As Global.System.Data.DataColumn
        
        Private columnLaborHrs As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "AssemblyMaster"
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
        
        Public Event AssemblyMasterRowChanging As AssemblyMasterRowChangeEventHandler
        
        Public Event AssemblyMasterRowChanged As AssemblyMasterRowChangeEventHandler
        
        Public Event AssemblyMasterRowDeleting As AssemblyMasterRowChangeEventHandler
        
        Public Event AssemblyMasterRowDeleted As AssemblyMasterRowChangeEventHandler
        
    End Class
    
End Class
