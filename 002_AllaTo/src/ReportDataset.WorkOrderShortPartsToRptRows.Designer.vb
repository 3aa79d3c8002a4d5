Option Strict Off
Option Explicit On

Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class WorkOrderShortPartsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsAssyQtyNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderShortParts.AssyQtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetAssyQtyNull()
            Me(Me.tableWorkOrderShortParts.AssyQtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsQtyShortNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderShortParts.QtyShortColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetQtyShortNull()
            Me(Me.tableWorkOrderShortParts.QtyShortColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsRevNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderShortParts.RevNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetRevNumNull()
            Me(Me.tableWorkOrderShortParts.RevNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsItemNumberNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderShortParts.ItemNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetItemNumberNull()
            Me(Me.tableWorkOrderShortParts.ItemNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsRefDesNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderShortParts.RefDesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetRefDesNull()
            Me(Me.tableWorkOrderShortParts.RefDesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsUnitsNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderShortParts.UnitsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetUnitsNull()
            Me(Me.tableWorkOrderShortParts.UnitsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPartUnitCostNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderShortParts.PartUnitCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPartUnitCostNull()
            Me(Me.tableWorkOrderShortParts.PartUnitCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsAutoNumberNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderShortParts.AutoNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetAutoNumberNull()
            Me(Me.tableWorkOrderShortParts.AutoNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsSerialNumberNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderShortParts.SerialNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetSerialNumberNull()
            Me(Me.tableWorkOrderShortParts.SerialNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsItemWorkStationNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderShortParts.ItemWorkStationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetItemWorkStationNull()
            Me(Me.tableWorkOrderShortParts.ItemWorkStationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPartDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderShortParts.PartDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPartDescriptionNull()
            Me(Me.tableWorkOrderShortParts.PartDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsManfPartNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderShortParts.ManfPartNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetManfPartNumNull()
            Me(Me.tableWorkOrderShortParts.ManfPartNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTotalCostNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderShortParts.TotalCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTotalCostNull()
            Me(Me.tableWorkOrderShortParts.TotalCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDateItemIssuedToWIPNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderShortParts.DateItemIssuedToWIPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDateItemIssuedToWIPNull()
            Me(Me.tableWorkOrderShortParts.DateItemIssuedToWIPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPartImageNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderShortParts.PartImageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPartImageNull()
            Me(Me.tableWorkOrderShortParts.PartImageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCurrentQtyInInvNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderShortParts.CurrentQtyInInvColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCurrentQtyInInvNull()
            Me(Me.tableWorkOrderShortParts.CurrentQtyInInvColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsReportTypeNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderShortParts.ReportTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetReportTypeNull()
            Me(Me.tableWorkOrderShortParts.ReportTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsWareHouseNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderShortParts.WareHouseNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetWareHouseNumNull()
            Me(Me.tableWorkOrderShortParts.WareHouseNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPurchase_InventoryUnitsNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderShortParts.Purchase_InventoryUnitsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPurchase_InventoryUnitsNull()
            Me(Me.tableWorkOrderShortParts.Purchase_InventoryUnitsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPurchaseUnitsNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderShortParts.PurchaseUnitsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPurchaseUnitsNull()
            Me(Me.tableWorkOrderShortParts.PurchaseUnitsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsInventoryUnitsNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderShortParts.InventoryUnitsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetInventoryUnitsNull()
            Me(Me.tableWorkOrderShortParts.InventoryUnitsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsQtyInWIPNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderShortParts.QtyInWIPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetQtyInWIPNull()
            Me(Me.tableWorkOrderShortParts.QtyInWIPColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class DymoLabelPrintRow
        Inherits Global.System.Data.DataRow
        
        Private tableDymoLabelPrint As DymoLabelPrintDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDymoLabelPrint = CType(Me.Table,DymoLabelPrintDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property StockNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableDymoLabelPrint.StockNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StockNum' in table 'DymoLabelPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDymoLabelPrint.StockNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ManfPartNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableDymoLabelPrint.ManfPartNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ManfPartNum' in table 'DymoLabelPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDymoLabelPrint.ManfPartNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property PartDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableDymoLabelPrint.PartDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartDescription' in table 'DymoLabelPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDymoLabelPrint.PartDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ManfName() As String
            Get
                Try 
                    Return CType(Me(Me.tableDymoLabelPrint.ManfNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ManfName' in table 'DymoLabelPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDymoLabelPrint.ManfNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property BinLocation() As String
            Get
                Try 
                    Return CType(Me(Me.tableDymoLabelPrint.BinLocationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BinLocation' in table 'DymoLabelPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDymoLabelPrint.BinLocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Picture() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableDymoLabelPrint.PictureColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Picture' in table 'DymoLabelPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDymoLabelPrint.PictureColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Barcode() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableDymoLabelPrint.BarcodeColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Barcode' in table 'DymoLabelPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDymoLabelPrint.BarcodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property SellPrice() As String
            Get
                Try 
                    Return CType(Me(Me.tableDymoLabelPrint.SellPriceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SellPrice' in table 'DymoLabelPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDymoLabelPrint.SellPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsStockNumNull() As Boolean
            Return Me.IsNull(Me.tableDymoLabelPrint.StockNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetStockNumNull()
            Me(Me.tableDymoLabelPrint.StockNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsManfPartNumNull() As Boolean
            Return Me.IsNull(Me.tableDymoLabelPrint.ManfPartNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetManfPartNumNull()
            Me(Me.tableDymoLabelPrint.ManfPartNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPartDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableDymoLabelPrint.PartDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPartDescriptionNull()
            Me(Me.tableDymoLabelPrint.PartDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsManfNameNull() As Boolean
            Return Me.IsNull(Me.tableDymoLabelPrint.ManfNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetManfNameNull()
            Me(Me.tableDymoLabelPrint.ManfNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBinLocationNull() As Boolean
            Return Me.IsNull(Me.tableDymoLabelPrint.BinLocationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBinLocationNull()
            Me(Me.tableDymoLabelPrint.BinLocationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPictureNull() As Boolean
            Return Me.IsNull(Me.tableDymoLabelPrint.PictureColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPictureNull()
            Me(Me.tableDymoLabelPrint.PictureColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBarcodeNull() As Boolean
            Return Me.IsNull(Me.tableDymoLabelPrint.BarcodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBarcodeNull()
            Me(Me.tableDymoLabelPrint.BarcodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsSellPriceNull() As Boolean
            Return Me.IsNull(Me.tableDymoLabelPrint.SellPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetSellPriceNull()
            Me(Me.tableDymoLabelPrint.SellPriceColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Partial Public Class WorkOrderRptRow
        Inherits Global.System.Data.DataRow
        
        Private tableWorkOrderRpt As WorkOrderRptDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableWorkOrderRpt = CType(Me.Table,WorkOrderRptDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property WorkOrderNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderRpt.WorkOrderNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkOrderNum' in table 'WorkOrderRpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderRpt.WorkOrderNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property WorkOrderName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderRpt.WorkOrderNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkOrderName' in table 'WorkOrderRpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderRpt.WorkOrderNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property WOTotalHours() As Double
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderRpt.WOTotalHoursColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WOTotalHours' in table 'WorkOrderRpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderRpt.WOTotalHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property WOTotalCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderRpt.WOTotalCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WOTotalCost' in table 'WorkOrderRpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderRpt.WOTotalCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property WOClosedStr() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderRpt.WOClosedStrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WOClosedStr' in table 'WorkOrderRpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderRpt.WOClosedStrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property WOComment() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderRpt.WOCommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WOComment' in table 'WorkOrderRpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderRpt.WOCommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property WODateCreated() As Date
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderRpt.WODateCreatedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WODateCreated' in table 'WorkOrderRpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderRpt.WODateCreatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property WODateClosed() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderRpt.WODateClosedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WODateClosed' in table 'WorkOrderRpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderRpt.WODateClosedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property WarehouseNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderRpt.WarehouseNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WarehouseNum' in table 'WorkOrderRpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderRpt.WarehouseNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property AssemblyNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderRpt.AssemblyNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyNum' in table 'WorkOrderRpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderRpt.AssemblyNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property AssemblyName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderRpt.AssemblyNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyName' in table 'WorkOrderRpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderRpt.AssemblyNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property AssyRevNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderRpt.AssyRevNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssyRevNum' in table 'WorkOrderRpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderRpt.AssyRevNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ItemQty() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderRpt.ItemQtyColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemQty' in table 'WorkOrderRpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderRpt.ItemQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property DateItemIssuedToWIP() As Date
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderRpt.DateItemIssuedToWIPColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateItemIssuedToWIP' in table 'WorkOrderRpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderRpt.DateItemIssuedToWIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ItemClosedStr() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderRpt.ItemClosedStrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemClosedStr' in table 'WorkOrderRpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderRpt.ItemClosedStrColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
