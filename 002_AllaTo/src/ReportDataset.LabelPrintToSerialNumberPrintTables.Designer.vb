Option Strict Off
Option Explicit On

Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class LabelPrintDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnAutoNumber As Global.System.Data.DataColumn
        
        Private columnStockNum1 As Global.System.Data.DataColumn
        
        Private columnManfPartNum1 As Global.System.Data.DataColumn
        
        Private columnPartDescription1 As Global.System.Data.DataColumn
        
        Private columnManfName1 As Global.System.Data.DataColumn
        
        Private columnPicture1 As Global.System.Data.DataColumn
        
        Private columnBarcode1 As Global.System.Data.DataColumn
        
        Private columnBinLocation1 As Global.System.Data.DataColumn
        
        Private columnStockNum2 As Global.System.Data.DataColumn
        
        Private columnManfPartNum2 As Global.System.Data.DataColumn
        
        Private columnPartDescription2 As Global.System.Data.DataColumn
        
        Private columnManfName2 As Global.System.Data.DataColumn
        
        Private columnPicture2 As Global.System.Data.DataColumn
        
        Private columnBarcode2 As Global.System.Data.DataColumn
        
        Private columnBinLocation2 As Global.System.Data.DataColumn
        
        Private columnStockNum3 As Global.System.Data.DataColumn
        
        Private columnManfPartNum3 As Global.System.Data.DataColumn
        
        Private columnPartDescription3 As Global.System.Data.DataColumn
        
        Private columnManfName3 As Global.System.Data.DataColumn
        
        Private columnPicture3 As Global.System.Data.DataColumn
        
        Private columnBarcode3 As Global.System.Data.DataColumn
        
        Private columnBinLocation3 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "LabelPrint"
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
        Public ReadOnly Property StockNum1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnStockNum1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ManfPartNum1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnManfPartNum1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PartDescription1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartDescription1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ManfName1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnManfName1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Picture1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPicture1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Barcode1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarcode1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BinLocation1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBinLocation1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StockNum2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnStockNum2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ManfPartNum2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnManfPartNum2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PartDescription2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartDescription2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ManfName2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnManfName2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Picture2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPicture2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Barcode2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarcode2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BinLocation2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBinLocation2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StockNum3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnStockNum3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ManfPartNum3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnManfPartNum3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PartDescription3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartDescription3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ManfName3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnManfName3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Picture3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPicture3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Barcode3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarcode3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BinLocation3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBinLocation3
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As LabelPrintRow
            Get
                Return CType(Me.Rows(index),LabelPrintRow)
            End Get
        End Property
        
        Public Event LabelPrintRowChanging As LabelPrintRowChangeEventHandler
        
        Public Event LabelPrintRowChanged As LabelPrintRowChangeEventHandler
        
        Public Event LabelPrintRowDeleting As LabelPrintRowChangeEventHandler
        
        Public Event LabelPrintRowDeleted As LabelPrintRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLabelPrintRow(ByVal row As LabelPrintRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLabelPrintRow(ByVal AutoNumber As Integer, ByVal StockNum1 As String, ByVal ManfPartNum1 As String, ByVal PartDescription1 As String, ByVal ManfName1 As String, ByVal Picture1() As Byte, ByVal Barcode1() As Byte, ByVal BinLocation1 As String, ByVal StockNum2 As String, ByVal ManfPartNum2 As String, ByVal PartDescription2 As String, ByVal ManfName2 As String, ByVal Picture2() As Byte, ByVal Barcode2() As Byte, ByVal BinLocation2 As String, ByVal StockNum3 As String, ByVal ManfPartNum3 As String, ByVal PartDescription3 As String, ByVal ManfName3 As String, ByVal Picture3() As Byte, ByVal Barcode3() As Byte, ByVal BinLocation3 As String) As LabelPrintRow
            Dim rowLabelPrintRow As LabelPrintRow = CType(Me.NewRow,LabelPrintRow)
            Dim columnValuesArray() As Object = New Object() {AutoNumber, StockNum1, ManfPartNum1, PartDescription1, ManfName1, Picture1, Barcode1, BinLocation1, StockNum2, ManfPartNum2, PartDescription2, ManfName2, Picture2, Barcode2, BinLocation2, StockNum3, ManfPartNum3, PartDescription3, ManfName3, Picture3, Barcode3, BinLocation3}
            rowLabelPrintRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLabelPrintRow)
            Return rowLabelPrintRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LabelPrintDataTable = CType(MyBase.Clone,LabelPrintDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LabelPrintDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnAutoNumber = MyBase.Columns("AutoNumber")
            Me.columnStockNum1 = MyBase.Columns("StockNum1")
            Me.columnManfPartNum1 = MyBase.Columns("ManfPartNum1")
            Me.columnPartDescription1 = MyBase.Columns("PartDescription1")
            Me.columnManfName1 = MyBase.Columns("ManfName1")
            Me.columnPicture1 = MyBase.Columns("Picture1")
            Me.columnBarcode1 = MyBase.Columns("Barcode1")
            Me.columnBinLocation1 = MyBase.Columns("BinLocation1")
            Me.columnStockNum2 = MyBase.Columns("StockNum2")
            Me.columnManfPartNum2 = MyBase.Columns("ManfPartNum2")
            Me.columnPartDescription2 = MyBase.Columns("PartDescription2")
            Me.columnManfName2 = MyBase.Columns("ManfName2")
            Me.columnPicture2 = MyBase.Columns("Picture2")
            Me.columnBarcode2 = MyBase.Columns("Barcode2")
            Me.columnBinLocation2 = MyBase.Columns("BinLocation2")
            Me.columnStockNum3 = MyBase.Columns("StockNum3")
            Me.columnManfPartNum3 = MyBase.Columns("ManfPartNum3")
            Me.columnPartDescription3 = MyBase.Columns("PartDescription3")
            Me.columnManfName3 = MyBase.Columns("ManfName3")
            Me.columnPicture3 = MyBase.Columns("Picture3")
            Me.columnBarcode3 = MyBase.Columns("Barcode3")
            Me.columnBinLocation3 = MyBase.Columns("BinLocation3")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnAutoNumber = New Global.System.Data.DataColumn("AutoNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAutoNumber)
            Me.columnStockNum1 = New Global.System.Data.DataColumn("StockNum1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStockNum1)
            Me.columnManfPartNum1 = New Global.System.Data.DataColumn("ManfPartNum1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManfPartNum1)
            Me.columnPartDescription1 = New Global.System.Data.DataColumn("PartDescription1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartDescription1)
            Me.columnManfName1 = New Global.System.Data.DataColumn("ManfName1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManfName1)
            Me.columnPicture1 = New Global.System.Data.DataColumn("Picture1", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPicture1)
            Me.columnBarcode1 = New Global.System.Data.DataColumn("Barcode1", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarcode1)
            Me.columnBinLocation1 = New Global.System.Data.DataColumn("BinLocation1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBinLocation1)
            Me.columnStockNum2 = New Global.System.Data.DataColumn("StockNum2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStockNum2)
            Me.columnManfPartNum2 = New Global.System.Data.DataColumn("ManfPartNum2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManfPartNum2)
            Me.columnPartDescription2 = New Global.System.Data.DataColumn("PartDescription2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartDescription2)
            Me.columnManfName2 = New Global.System.Data.DataColumn("ManfName2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManfName2)
            Me.columnPicture2 = New Global.System.Data.DataColumn("Picture2", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPicture2)
            Me.columnBarcode2 = New Global.System.Data.DataColumn("Barcode2", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarcode2)
            Me.columnBinLocation2 = New Global.System.Data.DataColumn("BinLocation2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBinLocation2)
            Me.columnStockNum3 = New Global.System.Data.DataColumn("StockNum3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStockNum3)
            Me.columnManfPartNum3 = New Global.System.Data.DataColumn("ManfPartNum3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManfPartNum3)
            Me.columnPartDescription3 = New Global.System.Data.DataColumn("PartDescription3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartDescription3)
            Me.columnManfName3 = New Global.System.Data.DataColumn("ManfName3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManfName3)
            Me.columnPicture3 = New Global.System.Data.DataColumn("Picture3", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPicture3)
            Me.columnBarcode3 = New Global.System.Data.DataColumn("Barcode3", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarcode3)
            Me.columnBinLocation3 = New Global.System.Data.DataColumn("BinLocation3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBinLocation3)
            Me.columnPicture2.AllowDBNull = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewLabelPrintRow() As LabelPrintRow
            Return CType(Me.NewRow,LabelPrintRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LabelPrintRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LabelPrintRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.LabelPrintRowChangedEvent) Is Nothing) Then
                RaiseEvent LabelPrintRowChanged(Me, New LabelPrintRowChangeEvent(CType(e.Row,LabelPrintRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.LabelPrintRowChangingEvent) Is Nothing) Then
                RaiseEvent LabelPrintRowChanging(Me, New LabelPrintRowChangeEvent(CType(e.Row,LabelPrintRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.LabelPrintRowDeletedEvent) Is Nothing) Then
                RaiseEvent LabelPrintRowDeleted(Me, New LabelPrintRowChangeEvent(CType(e.Row,LabelPrintRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.LabelPrintRowDeletingEvent) Is Nothing) Then
                RaiseEvent LabelPrintRowDeleting(Me, New LabelPrintRowChangeEvent(CType(e.Row,LabelPrintRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveLabelPrintRow(ByVal row As LabelPrintRow)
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
            attribute2.FixedValue = "LabelPrintDataTable"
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
    Partial Public Class SerialNumberPrintDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnAutoNumberr As Global.System.Data.DataColumn
        
        Private columnStockNum1 As Global.System.Data.DataColumn
        
        Private columnSerialNumber1 As Global.System.Data.DataColumn
        
        Private columnSerialBarcode1 As Global.System.Data.DataColumn
        
        Private columnStockNum2 As Global.System.Data.DataColumn
        
        Private columnSerialNumber2 As Global.System.Data.DataColumn
        
        Private columnSerialBarcode2 As Global.System.Data.DataColumn
        
        Private columnStockNum3 As Global.System.Data.DataColumn
        
        Private columnSerialNumber3 As Global.System.Data.DataColumn
        
        Private columnSerialBarcode3 As Global.System.Data.DataColumn
        
        Private columnStockNum4 As Global.System.Data.DataColumn
        
        Private columnSerialNumber4 As Global.System.Data.DataColumn
        
        Private columnSerialBarcode4 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "SerialNumberPrint"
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
        Public ReadOnly Property AutoNumberrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAutoNumberr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StockNum1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnStockNum1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SerialNumber1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerialNumber1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SerialBarcode1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerialBarcode1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StockNum2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnStockNum2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SerialNumber2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerialNumber2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SerialBarcode2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerialBarcode2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StockNum3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnStockNum3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SerialNumber3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerialNumber3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SerialBarcode3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerialBarcode3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StockNum4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnStockNum4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SerialNumber4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerialNumber4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SerialBarcode4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerialBarcode4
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As SerialNumberPrintRow
            Get
                Return CType(Me.Rows(index),SerialNumberPrintRow)
            End Get
        End Property
        
        Public Event SerialNumberPrintRowChanging As SerialNumberPrintRowChangeEventHandler
        
        Public Event SerialNumberPrintRowChanged As SerialNumberPrintRowChangeEventHandler
        
        Public Event SerialNumberPrintRowDeleting As SerialNumberPrintRowChangeEventHandler
        
        Public Event SerialNumberPrintRowDeleted As SerialNumberPrintRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddSerialNumberPrintRow(ByVal row As SerialNumberPrintRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddSerialNumberPrintRow(ByVal AutoNumberr As Integer, ByVal StockNum1 As String, ByVal SerialNumber1 As String, ByVal SerialBarcode1() As Byte, ByVal StockNum2 As String, ByVal SerialNumber2 As String, ByVal SerialBarcode2() As Byte, ByVal StockNum3 As String, ByVal SerialNumber3 As String, ByVal SerialBarcode3() As Byte, ByVal StockNum4 As String, ByVal SerialNumber4 As String, ByVal SerialBarcode4() As Byte) As SerialNumberPrintRow
            Dim rowSerialNumberPrintRow As SerialNumberPrintRow = CType(Me.NewRow,SerialNumberPrintRow)
            Dim columnValuesArray() As Object = New Object() {AutoNumberr, StockNum1, SerialNumber1, SerialBarcode1, StockNum2, SerialNumber2, SerialBarcode2, StockNum3, SerialNumber3, SerialBarcode3, StockNum4, SerialNumber4, SerialBarcode4}
            rowSerialNumberPrintRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSerialNumberPrintRow)
            Return rowSerialNumberPrintRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SerialNumberPrintDataTable = CType(MyBase.Clone,SerialNumberPrintDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SerialNumberPrintDataTable
        End Function
        
    End Class
    
End Class
