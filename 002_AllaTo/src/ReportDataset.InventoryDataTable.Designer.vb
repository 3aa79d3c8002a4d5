Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class InventoryDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotalCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AccountNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccountNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AccountNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAccountName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyReqColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtyReq
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DateReqColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateReq
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TimeReqColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTimeReq
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReasonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReason
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PictureColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPicture
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PictureFileNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPictureFileName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SupplierNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSupplierName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LastPoNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastPoNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LastPoDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastPoDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LastUnitCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastUnitCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LastCommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastComment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WarehouseNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarehouseNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SerialNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerialNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SubCategoryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSubCategory
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VendorInternalPartNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVendorInternalPartNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaxQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaxQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LastPurchaseQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastPurchaseQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemSizeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemSize
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemStyleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemStyle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ExtenedDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnExtenedDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ProductRootNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProductRootNum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MarkedUpSellingPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMarkedUpSellingPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SerializedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSerialized
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BarcodeImageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarcodeImage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NeedToReorderStrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNeedToReorderStr
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CustomerOrderNumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomerOrderNum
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Purchase_InventoryUnitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPurchase_InventoryUnits
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtyInWIPColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQtyInWIP
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CycleCountCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCycleCountCode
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As InventoryRow
            Get
                Return CType(Me.Rows(index),InventoryRow)
            End Get
        End Property
        
        Public Event InventoryRowChanging As InventoryRowChangeEventHandler
        
        Public Event InventoryRowChanged As InventoryRowChangeEventHandler
        
        Public Event InventoryRowDeleting As InventoryRowChangeEventHandler
        
        Public Event InventoryRowDeleted As InventoryRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddInventoryRow(ByVal row As InventoryRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddInventoryRow( _
                    ByVal StockNum As String,  _
                    ByVal ManfPartNum As String,  _
                    ByVal ManfName As String,  _
                    ByVal PartDescription As String,  _
                    ByVal PartDateCode As String,  _
                    ByVal QtyInStock As Long,  _
                    ByVal BinLocation As String,  _
                    ByVal Category As String,  _
                    ByVal UsageLocation As String,  _
                    ByVal ReOrderQty As Long,  _
                    ByVal NeedToReorder As Boolean,  _
                    ByVal RevNum As String,  _
                    ByVal LeadTime As Long,  _
                    ByVal MinUnitQuote As Double,  _
                    ByVal OEMSellingPrice As Double,  _
                    ByVal LocationName As String,  _
                    ByVal UnitCost As Double,  _
                    ByVal SellingPrice As Double,  _
                    ByVal Buyer As String,  _
                    ByVal DeliveryDays As Long,  _
                    ByVal DateAvail As Date,  _
                    ByVal TypeOfInv As String,  _
                    ByVal TotalCost As Double,  _
                    ByVal AccountNumber As String,  _
                    ByVal AccountName As String,  _
                    ByVal UserName As String,  _
                    ByVal QtyReq As Long,  _
                    ByVal DateReq As Date,  _
                    ByVal TimeReq As String,  _
                    ByVal Reason As String,  _
                    ByVal Picture() As Byte,  _
                    ByVal PictureFileName As String,  _
                    ByVal SupplierName As String,  _
                    ByVal LastPoNum As String,  _
                    ByVal LastPoDate As Date,  _
                    ByVal LastUnitCost As Double,  _
                    ByVal LastComment As String,  _
                    ByVal WarehouseNum As String,  _
                    ByVal SerialNumber As String,  _
                    ByVal SubCategory As String,  _
                    ByVal VendorInternalPartNum As String,  _
                    ByVal MaxQty As Long,  _
                    ByVal LastPurchaseQty As Long,  _
                    ByVal ItemSize As String,  _
                    ByVal ItemColor As String,  _
                    ByVal ItemStyle As String,  _
                    ByVal ExtenedDescription As String,  _
                    ByVal ProductRootNum As String,  _
                    ByVal MarkedUpSellingPrice As Double,  _
                    ByVal Serialized As String,  _
                    ByVal BarcodeImage() As Byte,  _
                    ByVal NeedToReorderStr As String,  _
                    ByVal CustomerOrderNum As String,  _
                    ByVal PurchaseUnits As String,  _
                    ByVal InventoryUnits As String,  _
                    ByVal Purchase_InventoryUnits As Long,  _
                    ByVal QtyInWIP As Long,  _
                    ByVal CycleCountCode As String) As InventoryRow
            Dim rowInventoryRow As InventoryRow = CType(Me.NewRow,InventoryRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, StockNum, ManfPartNum, ManfName, PartDescription, PartDateCode, QtyInStock, BinLocation, Category, UsageLocation, ReOrderQty, NeedToReorder, RevNum, LeadTime, MinUnitQuote, OEMSellingPrice, LocationName, UnitCost, SellingPrice, Buyer, DeliveryDays, DateAvail, TypeOfInv, TotalCost, AccountNumber, AccountName, UserName, QtyReq, DateReq, TimeReq, Reason, Picture, PictureFileName, SupplierName, LastPoNum, LastPoDate, LastUnitCost, LastComment, WarehouseNum, SerialNumber, SubCategory, VendorInternalPartNum, MaxQty, LastPurchaseQty, ItemSize, ItemColor, ItemStyle, ExtenedDescription, ProductRootNum, MarkedUpSellingPrice, Serialized, BarcodeImage, NeedToReorderStr, CustomerOrderNum, PurchaseUnits, InventoryUnits, Purchase_InventoryUnits, QtyInWIP, CycleCountCode}
            rowInventoryRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowInventoryRow)
            Return rowInventoryRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As InventoryDataTable = CType(MyBase.Clone,InventoryDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New InventoryDataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnAutoNumber = MyBase.Columns("AutoNumber")
            Me.columnStockNum = MyBase.Columns("StockNum")
            Me.columnManfPartNum = MyBase.Columns("ManfPartNum")
            Me.columnManfName = MyBase.Columns("ManfName")
            Me.columnPartDescription = MyBase.Columns("PartDescription")
            Me.columnPartDateCode = MyBase.Columns("PartDateCode")
            Me.columnQtyInStock = MyBase.Columns("QtyInStock")
            Me.columnBinLocation = MyBase.Columns("BinLocation")
            Me.columnCategory = MyBase.Columns("Category")
            Me.columnUsageLocation = MyBase.Columns("UsageLocation")
            Me.columnReOrderQty = MyBase.Columns("ReOrderQty")
            Me.columnNeedToReorder = MyBase.Columns("NeedToReorder")
            Me.columnRevNum = MyBase.Columns("RevNum")
            Me.columnLeadTime = MyBase.Columns("LeadTime")
            Me.columnMinUnitQuote = MyBase.Columns("MinUnitQuote")
            Me.columnOEMSellingPrice = MyBase.Columns("OEMSellingPrice")
            Me.columnLocationName = MyBase.Columns("LocationName")
            Me.columnUnitCost = MyBase.Columns("UnitCost")
            Me.columnSellingPrice = MyBase.Columns("SellingPrice")
            Me.columnBuyer = MyBase.Columns("Buyer")
            Me.columnDeliveryDays = MyBase.Columns("DeliveryDays")
            Me.columnDateAvail = MyBase.Columns("DateAvail")
            Me.columnTypeOfInv = MyBase.Columns("TypeOfInv")
            Me.columnTotalCost = MyBase.Columns("TotalCost")
            Me.columnAccountNumber = MyBase.Columns("AccountNumber")
            Me.columnAccountName = MyBase.Columns("AccountName")
            Me.columnUserName = MyBase.Columns("UserName")
            Me.columnQtyReq = MyBase.Columns("QtyReq")
            Me.columnDateReq = MyBase.Columns("DateReq")
            Me.columnTimeReq = MyBase.Columns("TimeReq")
            Me.columnReason = MyBase.Columns("Reason")
            Me.columnPicture = MyBase.Columns("Picture")
            Me.columnPictureFileName = MyBase.Columns("PictureFileName")
            Me.columnSupplierName = MyBase.Columns("SupplierName")
            Me.columnLastPoNum = MyBase.Columns("LastPoNum")
            Me.columnLastPoDate = MyBase.Columns("LastPoDate")
            Me.columnLastUnitCost = MyBase.Columns("LastUnitCost")
            Me.columnLastComment = MyBase.Columns("LastComment")
            Me.columnWarehouseNum = MyBase.Columns("WarehouseNum")
            Me.columnSerialNumber = MyBase.Columns("SerialNumber")
            Me.columnSubCategory = MyBase.Columns("SubCategory")
            Me.columnVendorInternalPartNum = MyBase.Columns("VendorInternalPartNum")
            Me.columnMaxQty = MyBase.Columns("MaxQty")
            Me.columnLastPurchaseQty = MyBase.Columns("LastPurchaseQty")
            Me.columnItemSize = MyBase.Columns("ItemSize")
            Me.columnItemColor = MyBase.Columns("ItemColor")
            Me.columnItemStyle = MyBase.Columns("ItemStyle")
            Me.columnExtenedDescription = MyBase.Columns("ExtenedDescription")
            Me.columnProductRootNum = MyBase.Columns("ProductRootNum")
            Me.columnMarkedUpSellingPrice = MyBase.Columns("MarkedUpSellingPrice")
            Me.columnSerialized = MyBase.Columns("Serialized")
            Me.columnBarcodeImage = MyBase.Columns("BarcodeImage")
            Me.columnNeedToReorderStr = MyBase.Columns("NeedToReorderStr")
            Me.columnCustomerOrderNum = MyBase.Columns("CustomerOrderNum")
            Me.columnPurchaseUnits = MyBase.Columns("PurchaseUnits")
            Me.columnInventoryUnits = MyBase.Columns("InventoryUnits")
            Me.columnPurchase_InventoryUnits = MyBase.Columns("Purchase_InventoryUnits")
            Me.columnQtyInWIP = MyBase.Columns("QtyInWIP")
            Me.columnCycleCountCode = MyBase.Columns("CycleCountCode")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnAutoNumber = New Global.System.Data.DataColumn("AutoNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAutoNumber)
            Me.columnStockNum = New Global.System.Data.DataColumn("StockNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStockNum)
            Me.columnManfPartNum = New Global.System.Data.DataColumn("ManfPartNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManfPartNum)
            Me.columnManfName = New Global.System.Data.DataColumn("ManfName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManfName)
            Me.columnPartDescription = New Global.System.Data.DataColumn("PartDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartDescription)
            Me.columnPartDateCode = New Global.System.Data.DataColumn("PartDateCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPartDateCode)
            Me.columnQtyInStock = New Global.System.Data.DataColumn("QtyInStock", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtyInStock)
            Me.columnBinLocation = New Global.System.Data.DataColumn("BinLocation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBinLocation)
            Me.columnCategory = New Global.System.Data.DataColumn("Category", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCategory)
            Me.columnUsageLocation = New Global.System.Data.DataColumn("UsageLocation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsageLocation)
            Me.columnReOrderQty = New Global.System.Data.DataColumn("ReOrderQty", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReOrderQty)
            Me.columnNeedToReorder = New Global.System.Data.DataColumn("NeedToReorder", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNeedToReorder)
            Me.columnRevNum = New Global.System.Data.DataColumn("RevNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRevNum)
            Me.columnLeadTime = New Global.System.Data.DataColumn("LeadTime", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLeadTime)
            Me.columnMinUnitQuote = New Global.System.Data.DataColumn("MinUnitQuote", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinUnitQuote)
            Me.columnOEMSellingPrice = New Global.System.Data.DataColumn("OEMSellingPrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOEMSellingPrice)
            Me.columnLocationName = New Global.System.Data.DataColumn("LocationName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocationName)
            Me.columnUnitCost = New Global.System.Data.DataColumn("UnitCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitCost)
            Me.columnSellingPrice = New Global.System.Data.DataColumn("SellingPrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSellingPrice)
            Me.columnBuyer = New Global.System.Data.DataColumn("Buyer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBuyer)
            Me.columnDeliveryDays = New Global.System.Data.DataColumn("DeliveryDays", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeliveryDays)
            Me.columnDateAvail = New Global.System.Data.DataColumn("DateAvail", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateAvail)
            Me.columnTypeOfInv = New Global.System.Data.DataColumn("TypeOfInv", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTypeOfInv)
            Me.columnTotalCost = New Global.System.Data.DataColumn("TotalCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalCost)
            Me.columnAccountNumber = New Global.System.Data.DataColumn("AccountNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountNumber)
            Me.columnAccountName = New Global.System.Data.DataColumn("AccountName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAccountName)
            Me.columnUserName = New Global.System.Data.DataColumn("UserName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserName)
            Me.columnQtyReq = New Global.System.Data.DataColumn("QtyReq", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtyReq)
            Me.columnDateReq = New Global.System.Data.DataColumn("DateReq", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateReq)
            Me.columnTimeReq = New Global.System.Data.DataColumn("TimeReq", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTimeReq)
            Me.columnReason = New Global.System.Data.DataColumn("Reason", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReason)
            Me.columnPicture = New Global.System.Data.DataColumn("Picture", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPicture)
            Me.columnPictureFileName = New Global.System.Data.DataColumn("PictureFileName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPictureFileName)
            Me.columnSupplierName = New Global.System.Data.DataColumn("SupplierName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSupplierName)
            Me.columnLastPoNum = New Global.System.Data.DataColumn("LastPoNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastPoNum)
            Me.columnLastPoDate = New Global.System.Data.DataColumn("LastPoDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastPoDate)
            Me.columnLastUnitCost = New Global.System.Data.DataColumn("LastUnitCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastUnitCost)
            Me.columnLastComment = New Global.System.Data.DataColumn("LastComment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastComment)
            Me.columnWarehouseNum = New Global.System.Data.DataColumn("WarehouseNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarehouseNum)
            Me.columnSerialNumber = New Global.System.Data.DataColumn("SerialNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSerialNumber)
            Me.columnSubCategory = New Global.System.Data.DataColumn("SubCategory", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSubCategory)
            Me.columnVendorInternalPartNum = New Global.System.Data.DataColumn("VendorInternalPartNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVendorInternalPartNum)
            Me.columnMaxQty = New Global.System.Data.DataColumn("MaxQty", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaxQty)
            Me.columnLastPurchaseQty = New Global.System.Data.DataColumn("LastPurchaseQty", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLastPurchaseQty)
            Me.columnItemSize = New Global.System.Data.DataColumn("ItemSize", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemSize)
            Me.columnItemColor = New Global.System.Data.DataColumn("ItemColor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemColor)
            Me.columnItemStyle = New Global.System.Data.DataColumn("ItemStyle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemStyle)
            Me.columnExtenedDescription = New Global.System.Data.DataColumn("ExtenedDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnExtenedDescription)
            Me.columnProductRootNum = New Global.System.Data.DataColumn("ProductRootNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProductRootNum)
            Me.columnMarkedUpSellingPrice = New Global.System.Data.DataColumn("MarkedUpSellingPrice", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMarkedUpSellingPrice)
            Me.columnSerialized = New Global.System.Data.DataColumn("Serialized", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSerialized)
            Me.columnBarcodeImage = New Global.System.Data.DataColumn("BarcodeImage", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarcodeImage)
            Me.columnNeedToReorderStr = New Global.System.Data.DataColumn("NeedToReorderStr", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNeedToReorderStr)
            Me.columnCustomerOrderNum = New Global.System.Data.DataColumn("CustomerOrderNum", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomerOrderNum)
            Me.columnPurchaseUnits = New Global.System.Data.DataColumn("PurchaseUnits", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchaseUnits)
            Me.columnInventoryUnits = New Global.System.Data.DataColumn("InventoryUnits", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInventoryUnits)
            Me.columnPurchase_InventoryUnits = New Global.System.Data.DataColumn("Purchase_InventoryUnits", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPurchase_InventoryUnits)
            Me.columnQtyInWIP = New Global.System.Data.DataColumn("QtyInWIP", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQtyInWIP)
            Me.columnCycleCountCode = New Global.System.Data.DataColumn("CycleCountCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCycleCountCode)
            Me.columnAutoNumber.AutoIncrement = true
            Me.columnAutoNumber.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewInventoryRow() As InventoryRow
            Return CType(Me.NewRow,InventoryRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New InventoryRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(InventoryRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent InventoryRowChanged(Me, New InventoryRowChangeEvent(CType(e.Row,InventoryRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent InventoryRowChanging(Me, New InventoryRowChangeEvent(CType(e.Row,InventoryRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent InventoryRowDeleted(Me, New InventoryRowChangeEvent(CType(e.Row,InventoryRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent InventoryRowDeleting(Me, New InventoryRowChangeEvent(CType(e.Row,InventoryRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveInventoryRow(ByVal row As InventoryRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
