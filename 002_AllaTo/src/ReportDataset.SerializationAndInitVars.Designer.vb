Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ReceivingAndInspection() As ReceivingAndInspectionDataTable
        Get
            Return Me.tableReceivingAndInspection
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SerialNumberTable() As SerialNumberTableDataTable
        Get
            Return Me.tableSerialNumberTable
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SerialNumbers() As SerialNumbersDataTable
        Get
            Return Me.tableSerialNumbers
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Drawing() As DrawingDataTable
        Get
            Return Me.tableDrawing
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As ReportDataset = CType(MyBase.Clone,ReportDataset)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXml(reader)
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
            MyBase.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableReqAccount = CType(MyBase.Tables("ReqAccount"),ReqAccountDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReqAccount) Is Nothing) Then
                Me.tableReqAccount.InitVars
            End If
        End If
        Me.tableAssemblyMaster = CType(MyBase.Tables("AssemblyMaster"),AssemblyMasterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAssemblyMaster) Is Nothing) Then
                Me.tableAssemblyMaster.InitVars
            End If
        End If
        Me.tableInventory = CType(MyBase.Tables("Inventory"),InventoryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableInventory) Is Nothing) Then
                Me.tableInventory.InitVars
            End If
        End If
        Me.tableEmployee = CType(MyBase.Tables("Employee"),EmployeeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEmployee) Is Nothing) Then
                Me.tableEmployee.InitVars
            End If
        End If
        Me.tableCompanyInfo = CType(MyBase.Tables("CompanyInfo"),CompanyInfoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCompanyInfo) Is Nothing) Then
                Me.tableCompanyInfo.InitVars
            End If
        End If
        Me.tableListOfParts = CType(MyBase.Tables("ListOfParts"),ListOfPartsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableListOfParts) Is Nothing) Then
                Me.tableListOfParts.InitVars
            End If
        End If
        Me.tablePurchase = CType(MyBase.Tables("Purchase"),PurchaseDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePurchase) Is Nothing) Then
                Me.tablePurchase.InitVars
            End If
        End If
        Me.tableSales = CType(MyBase.Tables("Sales"),SalesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSales) Is Nothing) Then
                Me.tableSales.InitVars
            End If
        End If
        Me.tableInvUpdate = CType(MyBase.Tables("InvUpdate"),InvUpdateDataTable)
        If (initTable = true) Then
            If (Not (Me.tableInvUpdate) Is Nothing) Then
                Me.tableInvUpdate.InitVars
            End If
        End If
        Me.tableRequisitionInfo = CType(MyBase.Tables("RequisitionInfo"),RequisitionInfoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRequisitionInfo) Is Nothing) Then
                Me.tableRequisitionInfo.InitVars
            End If
        End If
        Me.tableSupplier = CType(MyBase.Tables("Supplier"),SupplierDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSupplier) Is Nothing) Then
                Me.tableSupplier.InitVars
            End If
        End If
        Me.tableLabelPrint = CType(MyBase.Tables("LabelPrint"),LabelPrintDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLabelPrint) Is Nothing) Then
                Me.tableLabelPrint.InitVars
            End If
        End If
        Me.tableSerialNumberPrint = CType(MyBase.Tables("SerialNumberPrint"),SerialNumberPrintDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSerialNumberPrint) Is Nothing) Then
                Me.tableSerialNumberPrint.InitVars
            End If
        End If
        Me.tableFunctionLabelPrint = CType(MyBase.Tables("FunctionLabelPrint"),FunctionLabelPrintDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFunctionLabelPrint) Is Nothing) Then
                Me.tableFunctionLabelPrint.InitVars
            End If
        End If
        Me.tablePartUsageInfo = CType(MyBase.Tables("PartUsageInfo"),PartUsageInfoDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePartUsageInfo) Is Nothing) Then
                Me.tablePartUsageInfo.InitVars
            End If
        End If
        Me.tablePartList = CType(MyBase.Tables("PartList"),PartListDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePartList) Is Nothing) Then
                Me.tablePartList.InitVars
            End If
        End If
        Me.tableKitList = CType(MyBase.Tables("KitList"),KitListDataTable)
        If (initTable = true) Then
            If (Not (Me.tableKitList) Is Nothing) Then
                Me.tableKitList.InitVars
            End If
        End If
        Me.tableShortList = CType(MyBase.Tables("ShortList"),ShortListDataTable)
        If (initTable = true) Then
            If (Not (Me.tableShortList) Is Nothing) Then
                Me.tableShortList.InitVars
            End If
        End If
        Me.tableBuildOrderPrint = CType(MyBase.Tables("BuildOrderPrint"),BuildOrderPrintDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBuildOrderPrint) Is Nothing) Then
                Me.tableBuildOrderPrint.InitVars
            End If
        End If
        Me.tableAssemblyBurden = CType(MyBase.Tables("AssemblyBurden"),AssemblyBurdenDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAssemblyBurden) Is Nothing) Then
                Me.tableAssemblyBurden.InitVars
            End If
        End If
        Me.tablePlanShortage = CType(MyBase.Tables("PlanShortage"),PlanShortageDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePlanShortage) Is Nothing) Then
                Me.tablePlanShortage.InitVars
            End If
        End If
        Me.tableCombineLst = CType(MyBase.Tables("CombineLst"),CombineLstDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCombineLst) Is Nothing) Then
                Me.tableCombineLst.InitVars
            End If
        End If
        Me.tableMinMax = CType(MyBase.Tables("MinMax"),MinMaxDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMinMax) Is Nothing) Then
                Me.tableMinMax.InitVars
            End If
        End If
        Me.tableMultiReceive = CType(MyBase.Tables("MultiReceive"),MultiReceiveDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMultiReceive) Is Nothing) Then
                Me.tableMultiReceive.InitVars
            End If
        End If
        Me.tableGrossProfit = CType(MyBase.Tables("GrossProfit"),GrossProfitDataTable)
        If (initTable = true) Then
            If (Not (Me.tableGrossProfit) Is Nothing) Then
                Me.tableGrossProfit.InitVars
            End If
        End If
        Me.tablePackingList = CType(MyBase.Tables("PackingList"),PackingListDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePackingList) Is Nothing) Then
                Me.tablePackingList.InitVars
            End If
        End If
        Me.tablePrintLabels = CType(MyBase.Tables("PrintLabels"),PrintLabelsDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePrintLabels) Is Nothing) Then
                Me.tablePrintLabels.InitVars
            End If
        End If
        Me.tableOperationTemplate = CType(MyBase.Tables("OperationTemplate"),OperationTemplateDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOperationTemplate) Is Nothing) Then
                Me.tableOperationTemplate.InitVars
            End If
        End If
        Me.tableProcessSignoffTemplate = CType(MyBase.Tables("ProcessSignoffTemplate"),ProcessSignoffTemplateDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProcessSignoffTemplate) Is Nothing) Then
                Me.tableProcessSignoffTemplate.InitVars
            End If
        End If
        Me.tableWorkOrderTemplate = CType(MyBase.Tables("WorkOrderTemplate"),WorkOrderTemplateDataTable)
        If (initTable = true) Then
            If (Not (Me.tableWorkOrderTemplate) Is Nothing) Then
                Me.tableWorkOrderTemplate.InitVars
            End If
        End If
        Me.tableECOInfo = CType(MyBase.Tables("ECOInfo"),ECOInfoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableECOInfo) Is Nothing) Then
                Me.tableECOInfo.InitVars
            End If
        End If
        Me.tableWorkOrderParts = CType(MyBase.Tables("WorkOrderParts"),WorkOrderPartsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableWorkOrderParts) Is Nothing) Then
                Me.tableWorkOrderParts.InitVars
            End If
        End If
        Me.tableWorkOrderShortParts = CType(MyBase.Tables("WorkOrderShortParts"),WorkOrderShortPartsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableWorkOrderShortParts) Is Nothing) Then
                Me.tableWorkOrderShortParts.InitVars
            End If
        End If
        Me.tableDymoLabelPrint = CType(MyBase.Tables("DymoLabelPrint"),DymoLabelPrintDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDymoLabelPrint) Is Nothing) Then
                Me.tableDymoLabelPrint.InitVars
            End If
        End If
        Me.tableWorkOrderRpt = CType(MyBase.Tables("WorkOrderRpt"),WorkOrderRptDataTable)
        If (initTable = true) Then
            If (Not (Me.tableWorkOrderRpt) Is Nothing) Then
                Me.tableWorkOrderRpt.InitVars
            End If
        End If
        Me.tableTravelerStartStop = CType(MyBase.Tables("TravelerStartStop"),TravelerStartStopDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTravelerStartStop) Is Nothing) Then
                Me.tableTravelerStartStop.InitVars
            End If
        End If
        Me.tableWorkOrderTravelerItems = CType(MyBase.Tables("WorkOrderTravelerItems"),WorkOrderTravelerItemsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableWorkOrderTravelerItems) Is Nothing) Then
                Me.tableWorkOrderTravelerItems.InitVars
            End If
        End If
        Me.tableWorkOrderTravelerItems1 = CType(MyBase.Tables("WorkOrderTravelerItems1"),WorkOrderTravelerItems1DataTable)
        If (initTable = true) Then
            If (Not (Me.tableWorkOrderTravelerItems1) Is Nothing) Then
                Me.tableWorkOrderTravelerItems1.InitVars
            End If
        End If
        Me.tableWorkOrderTravelerReqInfo = CType(MyBase.Tables("WorkOrderTravelerReqInfo"),WorkOrderTravelerReqInfoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableWorkOrderTravelerReqInfo) Is Nothing) Then
                Me.tableWorkOrderTravelerReqInfo.InitVars
            End If
        End If
        Me.tableFAA8130 = CType(MyBase.Tables("FAA8130"),FAA8130DataTable)
        If (initTable = true) Then
            If (Not (Me.tableFAA8130) Is Nothing) Then
                Me.tableFAA8130.InitVars
            End If
        End If
        Me.tableCustomer = CType(MyBase.Tables("Customer"),CustomerDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCustomer) Is Nothing) Then
                Me.tableCustomer.InitVars
            End If
        End If
        Me.tableQBPurchaseReceiveDateFind = CType(MyBase.Tables("QBPurchaseReceiveDateFind"),QBPurchaseReceiveDateFindDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQBPurchaseReceiveDateFind) Is Nothing) Then
                Me.tableQBPurchaseReceiveDateFind.InitVars
            End If
        End If
        Me.tableRMA = CType(MyBase.Tables("RMA"),RMADataTable)
        If (initTable = true) Then
            If (Not (Me.tableRMA) Is Nothing) Then
                Me.tableRMA.InitVars
            End If
        End If
        Me.tableReceivingAndInspection = CType(MyBase.Tables("ReceivingAndInspection"),ReceivingAndInspectionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReceivingAndInspection) Is Nothing) Then
                Me.tableReceivingAndInspection.InitVars
            End If
        End If
        Me.tableSerialNumberTable = CType(MyBase.Tables("SerialNumberTable"),SerialNumberTableDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSerialNumberTable) Is Nothing) Then
                Me.tableSerialNumberTable.InitVars
            End If
        End If
        Me.tableSerialNumbers = CType(MyBase.Tables("SerialNumbers"),SerialNumbersDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSerialNumbers) Is Nothing) Then
                Me.tableSerialNumbers.InitVars
            End If
        End If
        Me.tableDrawing = CType(MyBase.Tables("Drawing"),DrawingDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDrawing) Is Nothing) Then
                Me.tableDrawing.InitVars
            End If
        End If
    End Sub
    
End Class
