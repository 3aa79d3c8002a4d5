'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ReportDataset"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Private tableReqAccount As ReqAccountDataTable
    
    Private tableAssemblyMaster As AssemblyMasterDataTable
    
    Private tableInventory As InventoryDataTable
    
    Private tableEmployee As EmployeeDataTable
    
    Private tableCompanyInfo As CompanyInfoDataTable
    
    Private tableListOfParts As ListOfPartsDataTable
    
    Private tablePurchase As PurchaseDataTable
    
    Private tableSales As SalesDataTable
    
    Private tableInvUpdate As InvUpdateDataTable
    
    Private tableRequisitionInfo As RequisitionInfoDataTable
    
    Private tableSupplier As SupplierDataTable
    
    Private tableLabelPrint As LabelPrintDataTable
    
    Private tableSerialNumberPrint As SerialNumberPrintDataTable
    
    Private tableFunctionLabelPrint As FunctionLabelPrintDataTable
    
    Private tablePartUsageInfo As PartUsageInfoDataTable
    
    Private tablePartList As PartListDataTable
    
    Private tableKitList As KitListDataTable
    
    Private tableShortList As ShortListDataTable
    
    Private tableBuildOrderPrint As BuildOrderPrintDataTable
    
    Private tableAssemblyBurden As AssemblyBurdenDataTable
    
    Private tablePlanShortage As PlanShortageDataTable
    
    Private tableCombineLst As CombineLstDataTable
    
    Private tableMinMax As MinMaxDataTable
    
    Private tableMultiReceive As MultiReceiveDataTable
    
    Private tableGrossProfit As GrossProfitDataTable
    
    Private tablePackingList As PackingListDataTable
    
    Private tablePrintLabels As PrintLabelsDataTable
    
    Private tableOperationTemplate As OperationTemplateDataTable
    
    Private tableProcessSignoffTemplate As ProcessSignoffTemplateDataTable
    
    Private tableWorkOrderTemplate As WorkOrderTemplateDataTable
    
    Private tableECOInfo As ECOInfoDataTable
    
    Private tableWorkOrderParts As WorkOrderPartsDataTable
    
    Private tableWorkOrderShortParts As WorkOrderShortPartsDataTable
    
    Private tableDymoLabelPrint As DymoLabelPrintDataTable
    
    Private tableWorkOrderRpt As WorkOrderRptDataTable
    
    Private tableTravelerStartStop As TravelerStartStopDataTable
    
    Private tableWorkOrderTravelerItems As WorkOrderTravelerItemsDataTable
    
    Private tableWorkOrderTravelerItems1 As WorkOrderTravelerItems1DataTable
    
    Private tableWorkOrderTravelerReqInfo As WorkOrderTravelerReqInfoDataTable
    
    Private tableFAA8130 As FAA8130DataTable
    
    Private tableCustomer As CustomerDataTable
    
    Private tableQBPurchaseReceiveDateFind As QBPurchaseReceiveDateFindDataTable
    
    Private tableRMA As RMADataTable
    
    Private tableReceivingAndInspection As ReceivingAndInspectionDataTable
    
    Private tableSerialNumberTable As SerialNumberTableDataTable
    
    Private tableSerialNumbers As SerialNumbersDataTable
    
    Private tableDrawing As DrawingDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("ReqAccount")) Is Nothing) Then
                MyBase.Tables.Add(New ReqAccountDataTable(ds.Tables("ReqAccount")))
            End If
            If (Not (ds.Tables("AssemblyMaster")) Is Nothing) Then
                MyBase.Tables.Add(New AssemblyMasterDataTable(ds.Tables("AssemblyMaster")))
            End If
            If (Not (ds.Tables("Inventory")) Is Nothing) Then
                MyBase.Tables.Add(New InventoryDataTable(ds.Tables("Inventory")))
            End If
            If (Not (ds.Tables("Employee")) Is Nothing) Then
                MyBase.Tables.Add(New EmployeeDataTable(ds.Tables("Employee")))
            End If
            If (Not (ds.Tables("CompanyInfo")) Is Nothing) Then
                MyBase.Tables.Add(New CompanyInfoDataTable(ds.Tables("CompanyInfo")))
            End If
            If (Not (ds.Tables("ListOfParts")) Is Nothing) Then
                MyBase.Tables.Add(New ListOfPartsDataTable(ds.Tables("ListOfParts")))
            End If
            If (Not (ds.Tables("Purchase")) Is Nothing) Then
                MyBase.Tables.Add(New PurchaseDataTable(ds.Tables("Purchase")))
            End If
            If (Not (ds.Tables("Sales")) Is Nothing) Then
                MyBase.Tables.Add(New SalesDataTable(ds.Tables("Sales")))
            End If
            If (Not (ds.Tables("InvUpdate")) Is Nothing) Then
                MyBase.Tables.Add(New InvUpdateDataTable(ds.Tables("InvUpdate")))
            End If
            If (Not (ds.Tables("RequisitionInfo")) Is Nothing) Then
                MyBase.Tables.Add(New RequisitionInfoDataTable(ds.Tables("RequisitionInfo")))
            End If
            If (Not (ds.Tables("Supplier")) Is Nothing) Then
                MyBase.Tables.Add(New SupplierDataTable(ds.Tables("Supplier")))
            End If
            If (Not (ds.Tables("LabelPrint")) Is Nothing) Then
                MyBase.Tables.Add(New LabelPrintDataTable(ds.Tables("LabelPrint")))
            End If
            If (Not (ds.Tables("SerialNumberPrint")) Is Nothing) Then
                MyBase.Tables.Add(New SerialNumberPrintDataTable(ds.Tables("SerialNumberPrint")))
            End If
            If (Not (ds.Tables("FunctionLabelPrint")) Is Nothing) Then
                MyBase.Tables.Add(New FunctionLabelPrintDataTable(ds.Tables("FunctionLabelPrint")))
            End If
            If (Not (ds.Tables("PartUsageInfo")) Is Nothing) Then
                MyBase.Tables.Add(New PartUsageInfoDataTable(ds.Tables("PartUsageInfo")))
            End If
            If (Not (ds.Tables("PartList")) Is Nothing) Then
                MyBase.Tables.Add(New PartListDataTable(ds.Tables("PartList")))
            End If
            If (Not (ds.Tables("KitList")) Is Nothing) Then
                MyBase.Tables.Add(New KitListDataTable(ds.Tables("KitList")))
            End If
            If (Not (ds.Tables("ShortList")) Is Nothing) Then
                MyBase.Tables.Add(New ShortListDataTable(ds.Tables("ShortList")))
            End If
            If (Not (ds.Tables("BuildOrderPrint")) Is Nothing) Then
                MyBase.Tables.Add(New BuildOrderPrintDataTable(ds.Tables("BuildOrderPrint")))
            End If
            If (Not (ds.Tables("AssemblyBurden")) Is Nothing) Then
                MyBase.Tables.Add(New AssemblyBurdenDataTable(ds.Tables("AssemblyBurden")))
            End If
            If (Not (ds.Tables("PlanShortage")) Is Nothing) Then
                MyBase.Tables.Add(New PlanShortageDataTable(ds.Tables("PlanShortage")))
            End If
            If (Not (ds.Tables("CombineLst")) Is Nothing) Then
                MyBase.Tables.Add(New CombineLstDataTable(ds.Tables("CombineLst")))
            End If
            If (Not (ds.Tables("MinMax")) Is Nothing) Then
                MyBase.Tables.Add(New MinMaxDataTable(ds.Tables("MinMax")))
            End If
            If (Not (ds.Tables("MultiReceive")) Is Nothing) Then
                MyBase.Tables.Add(New MultiReceiveDataTable(ds.Tables("MultiReceive")))
            End If
            If (Not (ds.Tables("GrossProfit")) Is Nothing) Then
                MyBase.Tables.Add(New GrossProfitDataTable(ds.Tables("GrossProfit")))
            End If
            If (Not (ds.Tables("PackingList")) Is Nothing) Then
                MyBase.Tables.Add(New PackingListDataTable(ds.Tables("PackingList")))
            End If
            If (Not (ds.Tables("PrintLabels")) Is Nothing) Then
                MyBase.Tables.Add(New PrintLabelsDataTable(ds.Tables("PrintLabels")))
            End If
            If (Not (ds.Tables("OperationTemplate")) Is Nothing) Then
                MyBase.Tables.Add(New OperationTemplateDataTable(ds.Tables("OperationTemplate")))
            End If
            If (Not (ds.Tables("ProcessSignoffTemplate")) Is Nothing) Then
                MyBase.Tables.Add(New ProcessSignoffTemplateDataTable(ds.Tables("ProcessSignoffTemplate")))
            End If
            If (Not (ds.Tables("WorkOrderTemplate")) Is Nothing) Then
                MyBase.Tables.Add(New WorkOrderTemplateDataTable(ds.Tables("WorkOrderTemplate")))
            End If
            If (Not (ds.Tables("ECOInfo")) Is Nothing) Then
                MyBase.Tables.Add(New ECOInfoDataTable(ds.Tables("ECOInfo")))
            End If
            If (Not (ds.Tables("WorkOrderParts")) Is Nothing) Then
                MyBase.Tables.Add(New WorkOrderPartsDataTable(ds.Tables("WorkOrderParts")))
            End If
            If (Not (ds.Tables("WorkOrderShortParts")) Is Nothing) Then
                MyBase.Tables.Add(New WorkOrderShortPartsDataTable(ds.Tables("WorkOrderShortParts")))
            End If
            If (Not (ds.Tables("DymoLabelPrint")) Is Nothing) Then
                MyBase.Tables.Add(New DymoLabelPrintDataTable(ds.Tables("DymoLabelPrint")))
            End If
            If (Not (ds.Tables("WorkOrderRpt")) Is Nothing) Then
                MyBase.Tables.Add(New WorkOrderRptDataTable(ds.Tables("WorkOrderRpt")))
            End If
            If (Not (ds.Tables("TravelerStartStop")) Is Nothing) Then
                MyBase.Tables.Add(New TravelerStartStopDataTable(ds.Tables("TravelerStartStop")))
            End If
            If (Not (ds.Tables("WorkOrderTravelerItems")) Is Nothing) Then
                MyBase.Tables.Add(New WorkOrderTravelerItemsDataTable(ds.Tables("WorkOrderTravelerItems")))
            End If
            If (Not (ds.Tables("WorkOrderTravelerItems1")) Is Nothing) Then
                MyBase.Tables.Add(New WorkOrderTravelerItems1DataTable(ds.Tables("WorkOrderTravelerItems1")))
            End If
            If (Not (ds.Tables("WorkOrderTravelerReqInfo")) Is Nothing) Then
                MyBase.Tables.Add(New WorkOrderTravelerReqInfoDataTable(ds.Tables("WorkOrderTravelerReqInfo")))
            End If
            If (Not (ds.Tables("FAA8130")) Is Nothing) Then
                MyBase.Tables.Add(New FAA8130DataTable(ds.Tables("FAA8130")))
            End If
            If (Not (ds.Tables("Customer")) Is Nothing) Then
                MyBase.Tables.Add(New CustomerDataTable(ds.Tables("Customer")))
            End If
            If (Not (ds.Tables("QBPurchaseReceiveDateFind")) Is Nothing) Then
                MyBase.Tables.Add(New QBPurchaseReceiveDateFindDataTable(ds.Tables("QBPurchaseReceiveDateFind")))
            End If
            If (Not (ds.Tables("RMA")) Is Nothing) Then
                MyBase.Tables.Add(New RMADataTable(ds.Tables("RMA")))
            End If
            If (Not (ds.Tables("ReceivingAndInspection")) Is Nothing) Then
                MyBase.Tables.Add(New ReceivingAndInspectionDataTable(ds.Tables("ReceivingAndInspection")))
            End If
            If (Not (ds.Tables("SerialNumberTable")) Is Nothing) Then
                MyBase.Tables.Add(New SerialNumberTableDataTable(ds.Tables("SerialNumberTable")))
            End If
            If (Not (ds.Tables("SerialNumbers")) Is Nothing) Then
                MyBase.Tables.Add(New SerialNumbersDataTable(ds.Tables("SerialNumbers")))
            End If
            If (Not (ds.Tables("Drawing")) Is Nothing) Then
                MyBase.Tables.Add(New DrawingDataTable(ds.Tables("Drawing")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    '''<summary>
    '''Gets the ReqAccount table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReqAccount() As ReqAccountDataTable
        Get
            Return Me.tableReqAccount
        End Get
    End Property
    
    '''<summary>
    '''Gets the AssemblyMaster table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AssemblyMaster() As AssemblyMasterDataTable
        Get
            Return Me.tableAssemblyMaster
        End Get
    End Property
    
    '''<summary>
    '''Gets the Inventory table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Inventory() As InventoryDataTable
        Get
            Return Me.tableInventory
        End Get
    End Property
    
    '''<summary>
    '''Gets the Employee table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Employee() As EmployeeDataTable
        Get
            Return Me.tableEmployee
        End Get
    End Property
    
    '''<summary>
    '''Gets the CompanyInfo table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CompanyInfo() As CompanyInfoDataTable
        Get
            Return Me.tableCompanyInfo
        End Get
    End Property
    
    '''<summary>
    '''Gets the ListOfParts table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ListOfParts() As ListOfPartsDataTable
        Get
            Return Me.tableListOfParts
        End Get
    End Property
    
    '''<summary>
    '''Gets the Purchase table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Purchase() As PurchaseDataTable
        Get
            Return Me.tablePurchase
        End Get
    End Property
    
    '''<summary>
    '''Gets the Sales table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Sales() As SalesDataTable
        Get
            Return Me.tableSales
        End Get
    End Property
    
    '''<summary>
    '''Gets the InvUpdate table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property InvUpdate() As InvUpdateDataTable
        Get
            Return Me.tableInvUpdate
        End Get
    End Property
    
    '''<summary>
    '''Gets the RequisitionInfo table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RequisitionInfo() As RequisitionInfoDataTable
        Get
            Return Me.tableRequisitionInfo
        End Get
    End Property
    
    '''<summary>
    '''Gets the Supplier table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Supplier() As SupplierDataTable
        Get
            Return Me.tableSupplier
        End Get
    End Property
    
    '''<summary>
    '''Gets the LabelPrint table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LabelPrint() As LabelPrintDataTable
        Get
            Return Me.tableLabelPrint
        End Get
    End Property
    
    '''<summary>
    '''Gets the SerialNumberPrint table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SerialNumberPrint() As SerialNumberPrintDataTable
        Get
            Return Me.tableSerialNumberPrint
        End Get
    End Property
    
    '''<summary>
    '''Gets the FunctionLabelPrint table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FunctionLabelPrint() As FunctionLabelPrintDataTable
        Get
            Return Me.tableFunctionLabelPrint
        End Get
    End Property
    
    '''<summary>
    '''Gets the PartUsageInfo table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PartUsageInfo() As PartUsageInfoDataTable
        Get
            Return Me.tablePartUsageInfo
        End Get
    End Property
    
    '''<summary>
    '''Gets the PartList table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PartList() As PartListDataTable
        Get
            Return Me.tablePartList
        End Get
    End Property
    
    '''<summary>
    '''Gets the KitList table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property KitList() As KitListDataTable
        Get
            Return Me.tableKitList
        End Get
    End Property
    
    '''<summary>
    '''Gets the ShortList table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ShortList() As ShortListDataTable
        Get
            Return Me.tableShortList
        End Get
    End Property
    
    '''<summary>
    '''Gets the BuildOrderPrint table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BuildOrderPrint() As BuildOrderPrintDataTable
        Get
            Return Me.tableBuildOrderPrint
        End Get
    End Property
    
    '''<summary>
    '''Gets the AssemblyBurden table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AssemblyBurden() As AssemblyBurdenDataTable
        Get
            Return Me.tableAssemblyBurden
        End Get
    End Property
    
    '''<summary>
    '''Gets the PlanShortage table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PlanShortage() As PlanShortageDataTable
        Get
            Return Me.tablePlanShortage
        End Get
    End Property
    
    '''<summary>
    '''Gets the CombineLst table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CombineLst() As CombineLstDataTable
        Get
            Return Me.tableCombineLst
        End Get
    End Property
    
    '''<summary>
    '''Gets the MinMax table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MinMax() As MinMaxDataTable
        Get
            Return Me.tableMinMax
        End Get
    End Property
    
    '''<summary>
    '''Gets the MultiReceive table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MultiReceive() As MultiReceiveDataTable
        Get
            Return Me.tableMultiReceive
        End Get
    End Property
    
    '''<summary>
    '''Gets the GrossProfit table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property GrossProfit() As GrossProfitDataTable
        Get
            Return Me.tableGrossProfit
        End Get
    End Property
    
    '''<summary>
    '''Gets the PackingList table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PackingList() As PackingListDataTable
        Get
            Return Me.tablePackingList
        End Get
    End Property
    
    '''<summary>
    '''Gets the PrintLabels table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PrintLabels() As PrintLabelsDataTable
        Get
            Return Me.tablePrintLabels
        End Get
    End Property
    
    '''<summary>
    '''Gets the OperationTemplate table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property OperationTemplate() As OperationTemplateDataTable
        Get
            Return Me.tableOperationTemplate
        End Get
    End Property
    
    '''<summary>
    '''Gets the ProcessSignoffTemplate table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ProcessSignoffTemplate() As ProcessSignoffTemplateDataTable
        Get
            Return Me.tableProcessSignoffTemplate
        End Get
    End Property
    
    '''<summary>
    '''Gets the WorkOrderTemplate table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property WorkOrderTemplate() As WorkOrderTemplateDataTable
        Get
            Return Me.tableWorkOrderTemplate
        End Get
    End Property
    
    '''<summary>
    '''Gets the ECOInfo table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ECOInfo() As ECOInfoDataTable
        Get
            Return Me.tableECOInfo
        End Get
    End Property
    
    '''<summary>
    '''Gets the WorkOrderParts table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property WorkOrderParts() As WorkOrderPartsDataTable
        Get
            Return Me.tableWorkOrderParts
        End Get
    End Property
    
    '''<summary>
    '''Gets the WorkOrderShortParts table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property WorkOrderShortParts() As WorkOrderShortPartsDataTable
        Get
            Return Me.tableWorkOrderShortParts
        End Get
    End Property
    
    '''<summary>
    '''Gets the DymoLabelPrint table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DymoLabelPrint() As DymoLabelPrintDataTable
        Get
            Return Me.tableDymoLabelPrint
        End Get
    End Property
    
    '''<summary>
    '''Gets the WorkOrderRpt table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property WorkOrderRpt() As WorkOrderRptDataTable
        Get
            Return Me.tableWorkOrderRpt
        End Get
    End Property
    
    '''<summary>
    '''Gets the TravelerStartStop table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TravelerStartStop() As TravelerStartStopDataTable
        Get
            Return Me.tableTravelerStartStop
        End Get
    End Property
    
    '''<summary>
    '''Gets the WorkOrderTravelerItems table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property WorkOrderTravelerItems() As WorkOrderTravelerItemsDataTable
        Get
            Return Me.tableWorkOrderTravelerItems
        End Get
    End Property
    
    '''<summary>
    '''Gets the WorkOrderTravelerItems1 table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property WorkOrderTravelerItems1() As WorkOrderTravelerItems1DataTable
        Get
            Return Me.tableWorkOrderTravelerItems1
        End Get
    End Property
    
    '''<summary>
    '''Gets the WorkOrderTravelerReqInfo table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property WorkOrderTravelerReqInfo() As WorkOrderTravelerReqInfoDataTable
        Get
            Return Me.tableWorkOrderTravelerReqInfo
        End Get
    End Property
    
    '''<summary>
    '''Gets the FAA8130 table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FAA8130() As FAA8130DataTable
        Get
            Return Me.tableFAA8130
        End Get
    End Property
    
    '''<summary>
    '''Gets the Customer table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Customer() As CustomerDataTable
        Get
            Return Me.tableCustomer
        End Get
    End Property
    
    '''<summary>
    '''Gets the QBPurchaseReceiveDateFind table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property QBPurchaseReceiveDateFind() As QBPurchaseReceiveDateFindDataTable
        Get
            Return Me.tableQBPurchaseReceiveDateFind
        End Get
    End Property
    
    '''<summary>
    '''Gets the RMA table.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RMA() As RMADataTable
        Get
            Return Me.tableRMA
        End Get
    End Property
    
End Class
