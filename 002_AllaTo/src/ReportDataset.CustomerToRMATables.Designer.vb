Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CustomerDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.CustomerRowDeletingEvent) Is Nothing) Then
                RaiseEvent CustomerRowDeleting(Me, New CustomerRowChangeEvent(CType(e.Row,CustomerRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveCustomerRow(ByVal row As CustomerRow)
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
            attribute2.FixedValue = "CustomerDataTable"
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
    Partial Public Class QBPurchaseReceiveDateFindDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnTotalPridaniaReceived As Global.System.Data.DataColumn
        
        Private columnTotalQBReceived As Global.System.Data.DataColumn
        
        Private columnTxnLineID As Global.System.Data.DataColumn
        
        Private columnDateToRecv As Global.System.Data.DataColumn
        
        Private columnPridaniaLineItemClosed As Global.System.Data.DataColumn
        
        Private columnPridaniaPurchaseQty As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "QBPurchaseReceiveDateFind"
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
        Public ReadOnly Property TotalPridaniaReceivedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalPridaniaReceived
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalQBReceivedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalQBReceived
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TxnLineIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTxnLineID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateToRecvColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateToRecv
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PridaniaLineItemClosedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPridaniaLineItemClosed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PridaniaPurchaseQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPridaniaPurchaseQty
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As QBPurchaseReceiveDateFindRow
            Get
                Return CType(Me.Rows(index),QBPurchaseReceiveDateFindRow)
            End Get
        End Property
        
        Public Event QBPurchaseReceiveDateFindRowChanging As QBPurchaseReceiveDateFindRowChangeEventHandler
        
        Public Event QBPurchaseReceiveDateFindRowChanged As QBPurchaseReceiveDateFindRowChangeEventHandler
        
        Public Event QBPurchaseReceiveDateFindRowDeleting As QBPurchaseReceiveDateFindRowChangeEventHandler
        
        Public Event QBPurchaseReceiveDateFindRowDeleted As QBPurchaseReceiveDateFindRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddQBPurchaseReceiveDateFindRow(ByVal row As QBPurchaseReceiveDateFindRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddQBPurchaseReceiveDateFindRow(ByVal TotalPridaniaReceived As Long, ByVal TotalQBReceived As Long, ByVal TxnLineID As String, ByVal DateToRecv As Date, ByVal PridaniaLineItemClosed As Boolean, ByVal PridaniaPurchaseQty As Integer) As QBPurchaseReceiveDateFindRow
            Dim rowQBPurchaseReceiveDateFindRow As QBPurchaseReceiveDateFindRow = CType(Me.NewRow,QBPurchaseReceiveDateFindRow)
            Dim columnValuesArray() As Object = New Object() {TotalPridaniaReceived, TotalQBReceived, TxnLineID, DateToRecv, PridaniaLineItemClosed, PridaniaPurchaseQty}
            rowQBPurchaseReceiveDateFindRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowQBPurchaseReceiveDateFindRow)
            Return rowQBPurchaseReceiveDateFindRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As QBPurchaseReceiveDateFindDataTable = CType(MyBase.Clone,QBPurchaseReceiveDateFindDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New QBPurchaseReceiveDateFindDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnTotalPridaniaReceived = MyBase.Columns("TotalPridaniaReceived")
            Me.columnTotalQBReceived = MyBase.Columns("TotalQBReceived")
            Me.columnTxnLineID = MyBase.Columns("TxnLineID")
            Me.columnDateToRecv = MyBase.Columns("DateToRecv")
            Me.columnPridaniaLineItemClosed = MyBase.Columns("PridaniaLineItemClosed")
            Me.columnPridaniaPurchaseQty = MyBase.Columns("PridaniaPurchaseQty")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnTotalPridaniaReceived = New Global.System.Data.DataColumn("TotalPridaniaReceived", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalPridaniaReceived)
            Me.columnTotalQBReceived = New Global.System.Data.DataColumn("TotalQBReceived", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalQBReceived)
            Me.columnTxnLineID = New Global.System.Data.DataColumn("TxnLineID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTxnLineID)
            Me.columnDateToRecv = New Global.System.Data.DataColumn("DateToRecv", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateToRecv)
            Me.columnPridaniaLineItemClosed = New Global.System.Data.DataColumn("PridaniaLineItemClosed", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPridaniaLineItemClosed)
            Me.columnPridaniaPurchaseQty = New Global.System.Data.DataColumn("PridaniaPurchaseQty", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPridaniaPurchaseQty)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewQBPurchaseReceiveDateFindRow() As QBPurchaseReceiveDateFindRow
            Return CType(Me.NewRow,QBPurchaseReceiveDateFindRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New QBPurchaseReceiveDateFindRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(QBPurchaseReceiveDateFindRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.QBPurchaseReceiveDateFindRowChangedEvent) Is Nothing) Then
                RaiseEvent QBPurchaseReceiveDateFindRowChanged(Me, New QBPurchaseReceiveDateFindRowChangeEvent(CType(e.Row,QBPurchaseReceiveDateFindRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.QBPurchaseReceiveDateFindRowChangingEvent) Is Nothing) Then
                RaiseEvent QBPurchaseReceiveDateFindRowChanging(Me, New QBPurchaseReceiveDateFindRowChangeEvent(CType(e.Row,QBPurchaseReceiveDateFindRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.QBPurchaseReceiveDateFindRowDeletedEvent) Is Nothing) Then
                RaiseEvent QBPurchaseReceiveDateFindRowDeleted(Me, New QBPurchaseReceiveDateFindRowChangeEvent(CType(e.Row,QBPurchaseReceiveDateFindRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.QBPurchaseReceiveDateFindRowDeletingEvent) Is Nothing) Then
                RaiseEvent QBPurchaseReceiveDateFindRowDeleting(Me, New QBPurchaseReceiveDateFindRowChangeEvent(CType(e.Row,QBPurchaseReceiveDateFindRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveQBPurchaseReceiveDateFindRow(ByVal row As QBPurchaseReceiveDateFindRow)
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
            attribute2.FixedValue = "QBPurchaseReceiveDateFindDataTable"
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
    Partial Public Class RMADataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnRMANum As Global.System.Data.DataColumn
        
        Private columnRMAName As Global.System.Data.DataColumn
        
        Private columnRMAComment As Global.System.Data.DataColumn
        
        Private columnRMADateCreated As Global.System.Data.DataColumn
        
        Private columnCustomerName As Global.System.Data.DataColumn
        
        Private columnDueDate As Global.System.Data.DataColumn
        
        Private columnUserDef1 As Global.System.Data.DataColumn
        
        Private columnUserDef2 As Global.System.Data.DataColumn
        
        Private columnUserDef3 As Global.System.Data.DataColumn
        
        Private columnUserDef4 As Global.System.Data.DataColumn
        
        Private columnSerialNum As Global.System.Data.DataColumn
        
        Private columnCustomerOrderNum As Global.System.Data.DataColumn
        
        Private columnWorkStatus As Global.System.Data.DataColumn
        
        Private columnAssemblyNum As Global.System.Data.DataColumn
        
        Private columnAssemblyName As Global.System.Data.DataColumn
        
        Private columnRevNum As Global.System.Data.DataColumn
        
        Private columnItemQty As Global.System.Data.DataColumn
        
        Private columnItemComment As Global.System.Data.DataColumn
        
        Private columnWorkOrderTravelerNum As Global.System.Data.DataColumn
        
        Private columnManfPartNum As Global.System.Data.DataColumn
        
        Private columnWO_Open_Closed As Global.System.Data.DataColumn
        
        Private columnWODateCreated As Global.System.Data.DataColumn
        
        Private columnWODateClosed As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "RMA"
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
        Public ReadOnly Property RMANumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRMANum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RMANameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRMAName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RMACommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRMAComment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RMADateCreatedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRMADateCreated
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CustomerNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomerName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DueDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDueDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserDef1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserDef1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserDef2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserDef2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserDef3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserDef3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserDef4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserDef4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SerialNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerialNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CustomerOrderNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomerOrderNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WorkStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWorkStatus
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
        Public ReadOnly Property RevNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRevNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemCommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemComment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WorkOrderTravelerNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWorkOrderTravelerNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ManfPartNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnManfPartNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WO_Open_ClosedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWO_Open_Closed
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As RMARow
            Get
                Return CType(Me.Rows(index),RMARow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddRMARow(ByVal row As RMARow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddRMARow( _
                    ByVal RMANum As String,  _
                    ByVal RMAName As String,  _
                    ByVal RMAComment As String,  _
                    ByVal RMADateCreated As Date,  _
                    ByVal CustomerName As String,  _
                    ByVal DueDate As Date,  _
                    ByVal UserDef1 As String,  _
                    ByVal UserDef2 As String,  _
                    ByVal UserDef3 As String,  _
                    ByVal UserDef4 As String,  _
                    ByVal SerialNum As String,  _
                    ByVal CustomerOrderNum As String,  _
                    ByVal WorkStatus As String,  _
                    ByVal AssemblyNum As String,  _
                    ByVal AssemblyName As String,  _
                    ByVal RevNum As String,  _
                    ByVal ItemQty As Long,  _
                    ByVal ItemComment As String,  _
                    ByVal WorkOrderTravelerNum As String,  _
                    ByVal ManfPartNum As String,  _
                    ByVal WO_Open_Closed As String,  _
                    ByVal WODateCreated As Date,  _
                    ByVal WODateClosed As Date) As RMARow
            Dim rowRMARow As RMARow = CType(Me.NewRow,RMARow)
            Dim columnValuesArray() As Object = New Object() {RMANum, RMAName, RMAComment, RMADateCreated, CustomerName, DueDate, UserDef1, UserDef2, UserDef3, UserDef4, SerialNum, CustomerOrderNum, WorkStatus, AssemblyNum, AssemblyName, RevNum, ItemQty, ItemComment, WorkOrderTravelerNum, ManfPartNum, WO_Open_Closed, WODateCreated, WODateClosed}
            rowRMARow.ItemArray = columnValuesArray
            Me.Rows.Add(rowRMARow)
            Return rowRMARow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As RMADataTable = CType(MyBase.Clone,RMADataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New RMADataTable
        End Function
        
    End Class
    
End Class
