Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class KitListDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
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
            attribute2.FixedValue = "KitListDataTable"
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
    Partial Public Class ShortListDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnAssemblyNum As Global.System.Data.DataColumn
        
        Private columnAssemblyName As Global.System.Data.DataColumn
        
        Private columnPartNum As Global.System.Data.DataColumn
        
        Private columnManfPartNum As Global.System.Data.DataColumn
        
        Private columnPartQty As Global.System.Data.DataColumn
        
        Private columnItemNum As Global.System.Data.DataColumn
        
        Private columnRevNum As Global.System.Data.DataColumn
        
        Private columnRefDes As Global.System.Data.DataColumn
        
        Private columnPartCost As Global.System.Data.DataColumn
        
        Private columnAssemblyEcoNum As Global.System.Data.DataColumn
        
        Private columnAssemblyNumRev As Global.System.Data.DataColumn
        
        Private columnLogo As Global.System.Data.DataColumn
        
        Private columnBinLocation As Global.System.Data.DataColumn
        
        Private columnWorkOrderNum As Global.System.Data.DataColumn
        
        Private columnDateItemIssuedToWIP As Global.System.Data.DataColumn
        
        Private columnItemComment As Global.System.Data.DataColumn
        
        Private columnItemWorkStation As Global.System.Data.DataColumn
        
        Private columnItemQty As Global.System.Data.DataColumn
        
        Private columnUnits As Global.System.Data.DataColumn
        
        Private columnQtyTransferedToStock As Global.System.Data.DataColumn
        
        Private columnQtyInStock As Global.System.Data.DataColumn
        
        Private columnQtyShort As Global.System.Data.DataColumn
        
        Private columnCurrentPONum As Global.System.Data.DataColumn
        
        Private columnQtyOnOrder As Global.System.Data.DataColumn
        
        Private columnDateShip As Global.System.Data.DataColumn
        
        Private columnQtyInWIP As Global.System.Data.DataColumn
        
        Private columnWOComments As Global.System.Data.DataColumn
        
        Private columnWODateCreated As Global.System.Data.DataColumn
        
        Private columnWorkOrderName As Global.System.Data.DataColumn
        
        Private columnItemPicture As Global.System.Data.DataColumn
        
        Private columnPartName As Global.System.Data.DataColumn
        
        Private columnDateShipString As Global.System.Data.DataColumn
        
        Private columnPoNumString As Global.System.Data.DataColumn
        
        Private columnQtyOnOrderString As Global.System.Data.DataColumn
        
        Private columnQtyLbl As Global.System.Data.DataColumn
        
        Private columnPoNumLbl As Global.System.Data.DataColumn
        
        Private columnDateShipLbl As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ShortList"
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
        Public ReadOnly Property PartNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ManfPartNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnManfPartNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PartQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RevNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRevNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RefDesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRefDes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PartCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AssemblyEcoNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssemblyEcoNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AssemblyNumRevColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssemblyNumRev
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LogoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLogo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BinLocationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBinLocation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WorkOrderNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWorkOrderNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateItemIssuedToWIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateItemIssuedToWIP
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
        Public ReadOnly Property ItemQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UnitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnits
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyTransferedToStockColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtyTransferedToStock
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyInStockColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtyInStock
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyShortColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtyShort
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CurrentPONumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCurrentPONum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyOnOrderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtyOnOrder
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateShipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateShip
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyInWIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtyInWIP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WOCommentsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWOComments
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WODateCreatedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWODateCreated
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WorkOrderNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWorkOrderName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemPictureColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemPicture
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PartNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPartName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateShipStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateShipString
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PoNumStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPoNumString
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyOnOrderStringColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtyOnOrderString
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyLblColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtyLbl
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PoNumLblColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPoNumLbl
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateShipLblColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateShipLbl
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As ShortListRow
            Get
                Return CType(Me.Rows(index),ShortListRow)
            End Get
        End Property
        
        Public Event ShortListRowChanging As ShortListRowChangeEventHandler
        
        Public Event ShortListRowChanged As ShortListRowChangeEventHandler
        
        Public Event ShortListRowDeleting As ShortListRowChangeEventHandler
        
        Public Event ShortListRowDeleted As ShortListRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddShortListRow(ByVal row As ShortListRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddShortListRow( _
                    ByVal AssemblyNum As String,  _
                    ByVal AssemblyName As String,  _
                    ByVal PartNum As String,  _
                    ByVal ManfPartNum As String,  _
                    ByVal PartQty As Long,  _
                    ByVal ItemNum As Long,  _
                    ByVal RevNum As String,  _
                    ByVal RefDes As String,  _
                    ByVal PartCost As Double,  _
                    ByVal AssemblyEcoNum As String,  _
                    ByVal AssemblyNumRev As String,  _
                    ByVal Logo() As Byte,  _
                    ByVal BinLocation As String,  _
                    ByVal WorkOrderNum As String,  _
                    ByVal DateItemIssuedToWIP As Date,  _
                    ByVal ItemComment As String,  _
                    ByVal ItemWorkStation As String,  _
                    ByVal ItemQty As Long,  _
                    ByVal Units As String,  _
                    ByVal QtyTransferedToStock As Long,  _
                    ByVal QtyInStock As Long,  _
                    ByVal QtyShort As Long,  _
                    ByVal CurrentPONum As String,  _
                    ByVal QtyOnOrder As Long,  _
                    ByVal DateShip As Date,  _
                    ByVal QtyInWIP As Long,  _
                    ByVal WOComments As String,  _
                    ByVal WODateCreated As Date,  _
                    ByVal WorkOrderName As String,  _
                    ByVal ItemPicture() As Byte,  _
                    ByVal PartName As String,  _
                    ByVal DateShipString As String,  _
                    ByVal PoNumString As String,  _
                    ByVal QtyOnOrderString As String,  _
                    ByVal QtyLbl As String,  _
                    ByVal PoNumLbl As String,  _
                    ByVal DateShipLbl As String) As ShortListRow
            Dim rowShortListRow As ShortListRow = CType(Me.NewRow,ShortListRow)
            Dim columnValuesArray() As Object = New Object() {AssemblyNum, AssemblyName, PartNum, ManfPartNum, PartQty, ItemNum, RevNum, RefDes, PartCost, AssemblyEcoNum, AssemblyNumRev, Logo, BinLocation, WorkOrderNum, DateItemIssuedToWIP, ItemComment, ItemWorkStation, ItemQty, Units, QtyTransferedToStock, QtyInStock, QtyShort, CurrentPONum, QtyOnOrder, DateShip, QtyInWIP, WOComments, WODateCreated, WorkOrderName, ItemPicture, PartName, DateShipString, PoNumString, QtyOnOrderString, QtyLbl, PoNumLbl, DateShipLbl}
            rowShortListRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowShortListRow)
            Return rowShortListRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ShortListDataTable = CType(MyBase.Clone,ShortListDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ShortListDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnAssemblyNum = MyBase.Columns("AssemblyNum")
            Me.columnAssemblyName = MyBase.Columns("AssemblyName")
            Me.columnPartNum = MyBase.Columns("PartNum")
            Me.columnManfPartNum = MyBase.Columns("ManfPartNum")
            Me.columnPartQty = MyBase.Columns("PartQty")
            Me.columnItemNum = MyBase.Columns("ItemNum")
            Me.columnRevNum = MyBase.Columns("RevNum")
            Me.columnRefDes = MyBase.Columns("RefDes")
            Me.columnPartCost = MyBase.Columns("PartCost")
            Me.columnAssemblyEcoNum = MyBase.Columns("AssemblyEcoNum")
            Me.columnAssemblyNumRev = MyBase.Columns("AssemblyNumRev")
            Me.columnLogo = MyBase.Columns("Logo")
            Me.columnBinLocation = MyBase.Columns("BinLocation")
            Me.columnWorkOrderNum = MyBase.Columns("WorkOrderNum")
            Me.columnDateItemIssuedToWIP = MyBase.Columns("DateItemIssuedToWIP")
            Me.columnItemComment = MyBase.Columns("ItemComment")
            Me.columnItemWorkStation = MyBase.Columns("ItemWorkStation")
            Me.columnItemQty = MyBase.Columns("ItemQty")
            Me.columnUnits = MyBase.Columns("Units")
            Me.columnQtyTransferedToStock = MyBase.Columns("QtyTransferedToStock")
            Me.columnQtyInStock = MyBase.Columns("QtyInStock")
            Me.columnQtyShort = MyBase.Columns("QtyShort")
            Me.columnCurrentPONum = MyBase.Columns("CurrentPONum")
            Me.columnQtyOnOrder = MyBase.Columns("QtyOnOrder")
            Me.columnDateShip = MyBase.Columns("DateShip")
            Me.columnQtyInWIP = MyBase.Columns("QtyInWIP")
            Me.columnWOComments = MyBase.Columns("WOComments")
            Me.columnWODateCreated = MyBase.Columns("WODateCreated")
            Me.columnWorkOrderName = MyBase.Columns("WorkOrderName")
            Me.columnItemPicture = MyBase.Columns("ItemPicture")
            Me.columnPartName = MyBase.Columns("PartName")
            Me.columnDateShipString = MyBase.Columns("DateShipString")
            Me.columnPoNumString = MyBase.Columns("PoNumString")
            Me.columnQtyOnOrderString = MyBase.Columns("QtyOnOrderString")
            Me.columnQtyLbl = MyBase.Columns("QtyLbl")
            Me.columnPoNumLbl = MyBase.Columns("PoNumLbl")
            Me.columnDateShipLbl = MyBase.Columns("DateShipLbl")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnAssemblyNum = New Global.System.Data.DataColumn("AssemblyNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssemblyNum)
            Me.columnAssemblyName = New Global.System.Data.DataColumn("AssemblyName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssemblyName)
            Me.columnPartNum = New Global.System.Data.DataColumn("PartNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartNum)
            Me.columnManfPartNum = New Global.System.Data.DataColumn("ManfPartNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManfPartNum)
            Me.columnPartQty = New Global.System.Data.DataColumn("PartQty", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartQty)
            Me.columnItemNum = New Global.System.Data.DataColumn("ItemNum", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemNum)
            Me.columnRevNum = New Global.System.Data.DataColumn("RevNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRevNum)
            Me.columnRefDes = New Global.System.Data.DataColumn("RefDes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRefDes)
            Me.columnPartCost = New Global.System.Data.DataColumn("PartCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartCost)
            Me.columnAssemblyEcoNum = New Global.System.Data.DataColumn("AssemblyEcoNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssemblyEcoNum)
            Me.columnAssemblyNumRev = New Global.System.Data.DataColumn("AssemblyNumRev", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssemblyNumRev)
            Me.columnLogo = New Global.System.Data.DataColumn("Logo", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLogo)
            Me.columnBinLocation = New Global.System.Data.DataColumn("BinLocation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBinLocation)
            Me.columnWorkOrderNum = New Global.System.Data.DataColumn("WorkOrderNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkOrderNum)
            Me.columnDateItemIssuedToWIP = New Global.System.Data.DataColumn("DateItemIssuedToWIP", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateItemIssuedToWIP)
            Me.columnItemComment = New Global.System.Data.DataColumn("ItemComment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemComment)
            Me.columnItemWorkStation = New Global.System.Data.DataColumn("ItemWorkStation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemWorkStation)
            Me.columnItemQty = New Global.System.Data.DataColumn("ItemQty", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemQty)
            Me.columnUnits = New Global.System.Data.DataColumn("Units", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnits)
            Me.columnQtyTransferedToStock = New Global.System.Data.DataColumn("QtyTransferedToStock", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtyTransferedToStock)
            Me.columnQtyInStock = New Global.System.Data.DataColumn("QtyInStock", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtyInStock)
            Me.columnQtyShort = New Global.System.Data.DataColumn("QtyShort", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtyShort)
            Me.columnCurrentPONum = New Global.System.Data.DataColumn("CurrentPONum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCurrentPONum)
            Me.columnQtyOnOrder = New Global.System.Data.DataColumn("QtyOnOrder", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtyOnOrder)
            Me.columnDateShip = New Global.System.Data.DataColumn("DateShip", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateShip)
            Me.columnQtyInWIP = New Global.System.Data.DataColumn("QtyInWIP", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtyInWIP)
            Me.columnWOComments = New Global.System.Data.DataColumn("WOComments", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWOComments)
            Me.columnWODateCreated = New Global.System.Data.DataColumn("WODateCreated", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWODateCreated)
            Me.columnWorkOrderName = New Global.System.Data.DataColumn("WorkOrderName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWorkOrderName)
            Me.columnItemPicture = New Global.System.Data.DataColumn("ItemPicture", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemPicture)
            Me.columnPartName = New Global.System.Data.DataColumn("PartName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartName)
            Me.columnDateShipString = New Global.System.Data.DataColumn("DateShipString", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateShipString)
            Me.columnPoNumString = New Global.System.Data.DataColumn("PoNumString", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPoNumString)
            Me.columnQtyOnOrderString = New Global.System.Data.DataColumn("QtyOnOrderString", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtyOnOrderString)
            Me.columnQtyLbl = New Global.System.Data.DataColumn("QtyLbl", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtyLbl)
            Me.columnPoNumLbl = New Global.System.Data.DataColumn("PoNumLbl", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPoNumLbl)
            Me.columnDateShipLbl = New Global.System.Data.DataColumn("DateShipLbl", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateShipLbl)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewShortListRow() As ShortListRow
            Return CType(Me.NewRow,ShortListRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ShortListRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ShortListRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ShortListRowChangedEvent) Is Nothing) Then
                RaiseEvent ShortListRowChanged(Me, New ShortListRowChangeEvent(CType(e.Row,ShortListRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ShortListRowChangingEvent) Is Nothing) Then
                RaiseEvent ShortListRowChanging(Me, New ShortListRowChangeEvent(CType(e.Row,ShortListRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ShortListRowDeletedEvent) Is Nothing) Then
                RaiseEvent ShortListRowDeleted(Me, New ShortListRowChangeEvent(CType(e.Row,ShortListRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ShortListRowDeletingEvent) Is Nothing) Then
                RaiseEvent ShortListRowDeleting(Me, New ShortListRowChangeEvent(CType(e.Row,ShortListRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveShortListRow(ByVal row As ShortListRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
