Option Strict Off
Option Explicit On

Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ECOInfoDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnEcoNum = New Global.System.Data.DataColumn("EcoNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEcoNum)
            Me.columnAssemblyNum = New Global.System.Data.DataColumn("AssemblyNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssemblyNum)
            Me.columnAssemblyName = New Global.System.Data.DataColumn("AssemblyName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssemblyName)
            Me.columnPrevRevLevel = New Global.System.Data.DataColumn("PrevRevLevel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrevRevLevel)
            Me.columnNewRevLevel = New Global.System.Data.DataColumn("NewRevLevel", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNewRevLevel)
            Me.columnDateCreated = New Global.System.Data.DataColumn("DateCreated", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateCreated)
            Me.columnDateClosed = New Global.System.Data.DataColumn("DateClosed", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateClosed)
            Me.columnEcoClosedTxt = New Global.System.Data.DataColumn("EcoClosedTxt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEcoClosedTxt)
            Me.columnChangeReason = New Global.System.Data.DataColumn("ChangeReason", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChangeReason)
            Me.columnEffectitvityDate = New Global.System.Data.DataColumn("EffectitvityDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEffectitvityDate)
            Me.columnStopProductionTxt = New Global.System.Data.DataColumn("StopProductionTxt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStopProductionTxt)
            Me.columnWhatToDoTxt = New Global.System.Data.DataColumn("WhatToDoTxt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWhatToDoTxt)
            Me.columnPreparedBy = New Global.System.Data.DataColumn("PreparedBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPreparedBy)
            Me.columnProjectMgr = New Global.System.Data.DataColumn("ProjectMgr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProjectMgr)
            Me.columnDrawingNums = New Global.System.Data.DataColumn("DrawingNums", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDrawingNums)
            Me.columnNewLastItemNum = New Global.System.Data.DataColumn("NewLastItemNum", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNewLastItemNum)
            Me.columnLaborHrs = New Global.System.Data.DataColumn("LaborHrs", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLaborHrs)
            Me.columnAssemblyType = New Global.System.Data.DataColumn("AssemblyType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssemblyType)
            Me.columnC_ItemNum = New Global.System.Data.DataColumn("C_ItemNum", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_ItemNum)
            Me.columnC_StockNum = New Global.System.Data.DataColumn("C_StockNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_StockNum)
            Me.columnC_ManfPartNum = New Global.System.Data.DataColumn("C_ManfPartNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_ManfPartNum)
            Me.columnC_Function = New Global.System.Data.DataColumn("C_Function", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_Function)
            Me.columnC_RefDes = New Global.System.Data.DataColumn("C_RefDes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_RefDes)
            Me.columnC_Qty = New Global.System.Data.DataColumn("C_Qty", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_Qty)
            Me.columnC_Units = New Global.System.Data.DataColumn("C_Units", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_Units)
            Me.columnC_PartName = New Global.System.Data.DataColumn("C_PartName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_PartName)
            Me.columnC_PartRev = New Global.System.Data.DataColumn("C_PartRev", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnC_PartRev)
            Me.columnRevType = New Global.System.Data.DataColumn("RevType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRevType)
            Me.columnRevAction = New Global.System.Data.DataColumn("RevAction", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRevAction)
            Me.columnUpperLevels = New Global.System.Data.DataColumn("UpperLevels", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpperLevels)
            Me.columnUpperLevelsName = New Global.System.Data.DataColumn("UpperLevelsName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpperLevelsName)
            Me.columnAssemblyImage = New Global.System.Data.DataColumn("AssemblyImage", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssemblyImage)
            Me.columnPartImage = New Global.System.Data.DataColumn("PartImage", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartImage)
            Me.columnCompanyLogo = New Global.System.Data.DataColumn("CompanyLogo", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyLogo)
            Me.columnUpperLevelsRev = New Global.System.Data.DataColumn("UpperLevelsRev", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUpperLevelsRev)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewECOInfoRow() As ECOInfoRow
            Return CType(Me.NewRow,ECOInfoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ECOInfoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ECOInfoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ECOInfoRowChangedEvent) Is Nothing) Then
                RaiseEvent ECOInfoRowChanged(Me, New ECOInfoRowChangeEvent(CType(e.Row,ECOInfoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ECOInfoRowChangingEvent) Is Nothing) Then
                RaiseEvent ECOInfoRowChanging(Me, New ECOInfoRowChangeEvent(CType(e.Row,ECOInfoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ECOInfoRowDeletedEvent) Is Nothing) Then
                RaiseEvent ECOInfoRowDeleted(Me, New ECOInfoRowChangeEvent(CType(e.Row,ECOInfoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ECOInfoRowDeletingEvent) Is Nothing) Then
                RaiseEvent ECOInfoRowDeleting(Me, New ECOInfoRowChangeEvent(CType(e.Row,ECOInfoRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveECOInfoRow(ByVal row As ECOInfoRow)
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
            attribute2.FixedValue = "ECOInfoDataTable"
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
    Partial Public Class WorkOrderPartsDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnWorkOrderNum As Global.System.Data.DataColumn
        
        Private columnAssemblyNumber As Global.System.Data.DataColumn
        
        Private columnChildPartNum As Global.System.Data.DataColumn
        
        Private columnQtyRequired As Global.System.Data.DataColumn
        
        Private columnAssyQty As Global.System.Data.DataColumn
        
        Private columnQtyInWIP As Global.System.Data.DataColumn
        
        Private columnRevNum As Global.System.Data.DataColumn
        
        Private columnItemNumber As Global.System.Data.DataColumn
        
        Private columnRefDes As Global.System.Data.DataColumn
        
        Private columnUnits As Global.System.Data.DataColumn
        
        Private columnPartUnitCost As Global.System.Data.DataColumn
        
        Private columnAutoNumber As Global.System.Data.DataColumn
        
        Private columnSerialNumber As Global.System.Data.DataColumn
        
        Private columnItemWorkStation As Global.System.Data.DataColumn
        
        Private columnPartDescription As Global.System.Data.DataColumn
        
        Private columnManfPartNum As Global.System.Data.DataColumn
        
        Private columnTotalCost As Global.System.Data.DataColumn
        
        Private columnDateItemIssuedToWIP As Global.System.Data.DataColumn
        
        Private columnPartImage As Global.System.Data.DataColumn
        
        Private columnCurrentQtyInInv As Global.System.Data.DataColumn
        
        Private columnReportType As Global.System.Data.DataColumn
        
        Private columnWareHouseNum As Global.System.Data.DataColumn
        
        Private columnPurchase_InventoryUnits As Global.System.Data.DataColumn
        
        Private columnPurchaseUnits As Global.System.Data.DataColumn
        
        Private columnInventoryUnits As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "WorkOrderParts"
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
        Public ReadOnly Property AssemblyNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssemblyNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ChildPartNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChildPartNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyRequiredColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtyRequired
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AssyQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssyQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyInWIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtyInWIP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RevNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRevNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemNumber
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
        Public ReadOnly Property AutoNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAutoNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SerialNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerialNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemWorkStationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemWorkStation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PartDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ManfPartNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnManfPartNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateItemIssuedToWIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateItemIssuedToWIP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PartImageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartImage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CurrentQtyInInvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCurrentQtyInInv
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReportTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReportType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WareHouseNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWareHouseNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Purchase_InventoryUnitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPurchase_InventoryUnits
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PurchaseUnitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPurchaseUnits
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property InventoryUnitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInventoryUnits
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As WorkOrderPartsRow
            Get
                Return CType(Me.Rows(index),WorkOrderPartsRow)
            End Get
        End Property
        
        Public Event WorkOrderPartsRowChanging As WorkOrderPartsRowChangeEventHandler
        
        Public Event WorkOrderPartsRowChanged As WorkOrderPartsRowChangeEventHandler
        
        Public Event WorkOrderPartsRowDeleting As WorkOrderPartsRowChangeEventHandler
        
        Public Event WorkOrderPartsRowDeleted As WorkOrderPartsRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddWorkOrderPartsRow(ByVal row As WorkOrderPartsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddWorkOrderPartsRow( _
                    ByVal WorkOrderNum As String,  _
                    ByVal AssemblyNumber As String,  _
                    ByVal ChildPartNum As String,  _
                    ByVal QtyRequired As Long,  _
                    ByVal AssyQty As Long,  _
                    ByVal QtyInWIP As Long,  _
                    ByVal RevNum As String,  _
                    ByVal ItemNumber As Long,  _
                    ByVal RefDes As String,  _
                    ByVal Units As String,  _
                    ByVal PartUnitCost As Double,  _
                    ByVal AutoNumber As Long,  _
                    ByVal SerialNumber As String,  _
                    ByVal ItemWorkStation As String,  _
                    ByVal PartDescription As String,  _
                    ByVal ManfPartNum As String,  _
                    ByVal TotalCost As Double,  _
                    ByVal DateItemIssuedToWIP As Date,  _
                    ByVal PartImage() As Byte,  _
                    ByVal CurrentQtyInInv As Long,  _
                    ByVal ReportType As String,  _
                    ByVal WareHouseNum As String,  _
                    ByVal Purchase_InventoryUnits As Long,  _
                    ByVal PurchaseUnits As String,  _
                    ByVal InventoryUnits As String) As WorkOrderPartsRow
            Dim rowWorkOrderPartsRow As WorkOrderPartsRow = CType(Me.NewRow,WorkOrderPartsRow)
            Dim columnValuesArray() As Object = New Object() {WorkOrderNum, AssemblyNumber, ChildPartNum, QtyRequired, AssyQty, QtyInWIP, RevNum, ItemNumber, RefDes, Units, PartUnitCost, AutoNumber, SerialNumber, ItemWorkStation, PartDescription, ManfPartNum, TotalCost, DateItemIssuedToWIP, PartImage, CurrentQtyInInv, ReportType, WareHouseNum, Purchase_InventoryUnits, PurchaseUnits, InventoryUnits}
            rowWorkOrderPartsRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowWorkOrderPartsRow)
            Return rowWorkOrderPartsRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As WorkOrderPartsDataTable = CType(MyBase.Clone,WorkOrderPartsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New WorkOrderPartsDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnWorkOrderNum = MyBase.Columns("WorkOrderNum")
            Me.columnAssemblyNumber = MyBase.Columns("AssemblyNumber")
            Me.columnChildPartNum = MyBase.Columns("ChildPartNum")
            Me.columnQtyRequired = MyBase.Columns("QtyRequired")
            Me.columnAssyQty = MyBase.Columns("AssyQty")
            Me.columnQtyInWIP = MyBase.Columns("QtyInWIP")
            Me.columnRevNum = MyBase.Columns("RevNum")
            Me.columnItemNumber = MyBase.Columns("ItemNumber")
            Me.columnRefDes = MyBase.Columns("RefDes")
            Me.columnUnits = MyBase.Columns("Units")
            Me.columnPartUnitCost = MyBase.Columns("PartUnitCost")
            Me.columnAutoNumber = MyBase.Columns("AutoNumber")
            Me.columnSerialNumber = MyBase.Columns("SerialNumber")
            Me.columnItemWorkStation = MyBase.Columns("ItemWorkStation")
            Me.columnPartDescription = MyBase.Columns("PartDescription")
            Me.columnManfPartNum = MyBase.Columns("ManfPartNum")
            Me.columnTotalCost = MyBase.Columns("TotalCost")
            Me.columnDateItemIssuedToWIP = MyBase.Columns("DateItemIssuedToWIP")
            Me.columnPartImage = MyBase.Columns("PartImage")
            Me.columnCurrentQtyInInv = MyBase.Columns("CurrentQtyInInv")
            Me.columnReportType = MyBase.Columns("ReportType")
            Me.columnWareHouseNum = MyBase.Columns("WareHouseNum")
            Me.columnPurchase_InventoryUnits = MyBase.Columns("Purchase_InventoryUnits")
            Me.columnPurchaseUnits = MyBase.Columns("PurchaseUnits")
            Me.columnInventoryUnits = MyBase.Columns("InventoryUnits")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnWorkOrderNum = New Global.System.Data.DataColumn("WorkOrderNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkOrderNum)
            Me.columnAssemblyNumber = New Global.System.Data.DataColumn("AssemblyNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssemblyNumber)
            Me.columnChildPartNum = New Global.System.Data.DataColumn("ChildPartNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChildPartNum)
            Me.columnQtyRequired = New Global.System.Data.DataColumn("QtyRequired", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtyRequired)
            Me.columnAssyQty = New Global.System.Data.DataColumn("AssyQty", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssyQty)
            Me.columnQtyInWIP = New Global.System.Data.DataColumn("QtyInWIP", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtyInWIP)
            Me.columnRevNum = New Global.System.Data.DataColumn("RevNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRevNum)
            Me.columnItemNumber = New Global.System.Data.DataColumn("ItemNumber", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemNumber)
            Me.columnRefDes = New Global.System.Data.DataColumn("RefDes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRefDes)
            Me.columnUnits = New Global.System.Data.DataColumn("Units", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnits)
            Me.columnPartUnitCost = New Global.System.Data.DataColumn("PartUnitCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartUnitCost)
            Me.columnAutoNumber = New Global.System.Data.DataColumn("AutoNumber", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAutoNumber)
            Me.columnSerialNumber = New Global.System.Data.DataColumn("SerialNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSerialNumber)
            Me.columnItemWorkStation = New Global.System.Data.DataColumn("ItemWorkStation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemWorkStation)
            Me.columnPartDescription = New Global.System.Data.DataColumn("PartDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartDescription)
            Me.columnManfPartNum = New Global.System.Data.DataColumn("ManfPartNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManfPartNum)
            Me.columnTotalCost = New Global.System.Data.DataColumn("TotalCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalCost)
            Me.columnDateItemIssuedToWIP = New Global.System.Data.DataColumn("DateItemIssuedToWIP", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateItemIssuedToWIP)
            Me.columnPartImage = New Global.System.Data.DataColumn("PartImage", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartImage)
            Me.columnCurrentQtyInInv = New Global.System.Data.DataColumn("CurrentQtyInInv", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrentQtyInInv)
            Me.columnReportType = New Global.System.Data.DataColumn("ReportType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReportType)
            Me.columnWareHouseNum = New Global.System.Data.DataColumn("WareHouseNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWareHouseNum)
            Me.columnPurchase_InventoryUnits = New Global.System.Data.DataColumn("Purchase_InventoryUnits", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchase_InventoryUnits)
            Me.columnPurchaseUnits = New Global.System.Data.DataColumn("PurchaseUnits", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchaseUnits)
            Me.columnInventoryUnits = New Global.System.Data.DataColumn("InventoryUnits", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInventoryUnits)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewWorkOrderPartsRow() As WorkOrderPartsRow
            Return CType(Me.NewRow,WorkOrderPartsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New WorkOrderPartsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(WorkOrderPartsRow)
        End Function
        
    End Class
    
End Class
