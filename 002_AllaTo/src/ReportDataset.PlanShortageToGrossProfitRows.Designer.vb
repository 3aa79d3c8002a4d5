Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PlanShortageRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsChildPartNumNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.ChildPartNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetChildPartNumNull()
            Me(Me.tablePlanShortage.ChildPartNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsChildPartNameNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.ChildPartNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetChildPartNameNull()
            Me(Me.tablePlanShortage.ChildPartNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsManfPartNumNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.ManfPartNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetManfPartNumNull()
            Me(Me.tablePlanShortage.ManfPartNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQtyInStockNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.QtyInStockColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQtyInStockNull()
            Me(Me.tablePlanShortage.QtyInStockColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalQtyRequiredNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.TotalQtyRequiredColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalQtyRequiredNull()
            Me(Me.tablePlanShortage.TotalQtyRequiredColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQtyInWIPNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.QtyInWIPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQtyInWIPNull()
            Me(Me.tablePlanShortage.QtyInWIPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkOrderMemoNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.WorkOrderMemoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkOrderMemoNull()
            Me(Me.tablePlanShortage.WorkOrderMemoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkOrderQtyShortMemoNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.WorkOrderQtyShortMemoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkOrderQtyShortMemoNull()
            Me(Me.tablePlanShortage.WorkOrderQtyShortMemoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQtyShortNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.QtyShortColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQtyShortNull()
            Me(Me.tablePlanShortage.QtyShortColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPriorPlanAllocationNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.PriorPlanAllocationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPriorPlanAllocationNull()
            Me(Me.tablePlanShortage.PriorPlanAllocationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQtyOnOrderNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.QtyOnOrderColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQtyOnOrderNull()
            Me(Me.tablePlanShortage.QtyOnOrderColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQtyOnOrderMemoNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.QtyOnOrderMemoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQtyOnOrderMemoNull()
            Me(Me.tablePlanShortage.QtyOnOrderMemoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRevNumMemoNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.RevNumMemoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRevNumMemoNull()
            Me(Me.tablePlanShortage.RevNumMemoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemNumberMemoNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.ItemNumberMemoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemNumberMemoNull()
            Me(Me.tablePlanShortage.ItemNumberMemoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRefDesNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.RefDesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRefDesNull()
            Me(Me.tablePlanShortage.RefDesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUnitsMemoNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.UnitsMemoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUnitsMemoNull()
            Me(Me.tablePlanShortage.UnitsMemoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPoNumMemoNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.PoNumMemoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPoNumMemoNull()
            Me(Me.tablePlanShortage.PoNumMemoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateShipMemoNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.DateShipMemoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateShipMemoNull()
            Me(Me.tablePlanShortage.DateShipMemoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPartIsAssemblyNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.PartIsAssemblyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPartIsAssemblyNull()
            Me(Me.tablePlanShortage.PartIsAssemblyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIncludeSubLevelNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.IncludeSubLevelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIncludeSubLevelNull()
            Me(Me.tablePlanShortage.IncludeSubLevelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLogoNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.LogoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLogoNull()
            Me(Me.tablePlanShortage.LogoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPlanItemAssyNumMemoNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.PlanItemAssyNumMemoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPlanItemAssyNumMemoNull()
            Me(Me.tablePlanShortage.PlanItemAssyNumMemoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPlanItemAssyNameMemoNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.PlanItemAssyNameMemoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPlanItemAssyNameMemoNull()
            Me(Me.tablePlanShortage.PlanItemAssyNameMemoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPlanItemQtyMemoNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.PlanItemQtyMemoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPlanItemQtyMemoNull()
            Me(Me.tablePlanShortage.PlanItemQtyMemoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPlanItemIncludeSubLevelsNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.PlanItemIncludeSubLevelsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPlanItemIncludeSubLevelsNull()
            Me(Me.tablePlanShortage.PlanItemIncludeSubLevelsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShortagePrintOptNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.ShortagePrintOptColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShortagePrintOptNull()
            Me(Me.tablePlanShortage.ShortagePrintOptColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLeadTimeMemoNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.LeadTimeMemoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLeadTimeMemoNull()
            Me(Me.tablePlanShortage.LeadTimeMemoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSupplierNameNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.SupplierNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSupplierNameNull()
            Me(Me.tablePlanShortage.SupplierNameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class CombineLstRow
        Inherits Global.System.Data.DataRow
        
        Private tableCombineLst As CombineLstDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCombineLst = CType(Me.Table,CombineLstDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AssyNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableCombineLst.AssyNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssyNum' in table 'CombineLst' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCombineLst.AssyNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AssyQty() As Long
            Get
                Try 
                    Return CType(Me(Me.tableCombineLst.AssyQtyColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssyQty' in table 'CombineLst' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCombineLst.AssyQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAssyNumNull() As Boolean
            Return Me.IsNull(Me.tableCombineLst.AssyNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssyNumNull()
            Me(Me.tableCombineLst.AssyNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAssyQtyNull() As Boolean
            Return Me.IsNull(Me.tableCombineLst.AssyQtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssyQtyNull()
            Me(Me.tableCombineLst.AssyQtyColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class MinMaxRow
        Inherits Global.System.Data.DataRow
        
        Private tableMinMax As MinMaxDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMinMax = CType(Me.Table,MinMaxDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WareHouseNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableMinMax.WareHouseNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WareHouseNum' in table 'MinMax' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMinMax.WareHouseNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReorderQty() As Long
            Get
                Try 
                    Return CType(Me(Me.tableMinMax.ReorderQtyColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReorderQty' in table 'MinMax' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMinMax.ReorderQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaxQty() As Long
            Get
                Try 
                    Return CType(Me(Me.tableMinMax.MaxQtyColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MaxQty' in table 'MinMax' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMinMax.MaxQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWareHouseNumNull() As Boolean
            Return Me.IsNull(Me.tableMinMax.WareHouseNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWareHouseNumNull()
            Me(Me.tableMinMax.WareHouseNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReorderQtyNull() As Boolean
            Return Me.IsNull(Me.tableMinMax.ReorderQtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReorderQtyNull()
            Me(Me.tableMinMax.ReorderQtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaxQtyNull() As Boolean
            Return Me.IsNull(Me.tableMinMax.MaxQtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaxQtyNull()
            Me(Me.tableMinMax.MaxQtyColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class MultiReceiveRow
        Inherits Global.System.Data.DataRow
        
        Private tableMultiReceive As MultiReceiveDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMultiReceive = CType(Me.Table,MultiReceiveDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WareHouseNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableMultiReceive.WareHouseNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WareHouseNum' in table 'MultiReceive' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMultiReceive.WareHouseNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RecvQty() As Long
            Get
                Try 
                    Return CType(Me(Me.tableMultiReceive.RecvQtyColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RecvQty' in table 'MultiReceive' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMultiReceive.RecvQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BinLocation() As String
            Get
                Try 
                    Return CType(Me(Me.tableMultiReceive.BinLocationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BinLocation' in table 'MultiReceive' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMultiReceive.BinLocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWareHouseNumNull() As Boolean
            Return Me.IsNull(Me.tableMultiReceive.WareHouseNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWareHouseNumNull()
            Me(Me.tableMultiReceive.WareHouseNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRecvQtyNull() As Boolean
            Return Me.IsNull(Me.tableMultiReceive.RecvQtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRecvQtyNull()
            Me(Me.tableMultiReceive.RecvQtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBinLocationNull() As Boolean
            Return Me.IsNull(Me.tableMultiReceive.BinLocationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBinLocationNull()
            Me(Me.tableMultiReceive.BinLocationColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class GrossProfitRow
        Inherits Global.System.Data.DataRow
        
        Private tableGrossProfit As GrossProfitDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableGrossProfit = CType(Me.Table,GrossProfitDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesOrderNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableGrossProfit.SalesOrderNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SalesOrderNum' in table 'GrossProfit' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGrossProfit.SalesOrderNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CustomerName() As String
            Get
                Try 
                    Return CType(Me(Me.tableGrossProfit.CustomerNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CustomerName' in table 'GrossProfit' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGrossProfit.CustomerNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CustomerOrderNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableGrossProfit.CustomerOrderNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CustomerOrderNum' in table 'GrossProfit' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGrossProfit.CustomerOrderNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SODate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableGrossProfit.SODateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SODate' in table 'GrossProfit' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGrossProfit.SODateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesPerson() As String
            Get
                Try 
                    Return CType(Me(Me.tableGrossProfit.SalesPersonColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SalesPerson' in table 'GrossProfit' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGrossProfit.SalesPersonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StockNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableGrossProfit.StockNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StockNum' in table 'GrossProfit' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGrossProfit.StockNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableGrossProfit.PartDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartDescription' in table 'GrossProfit' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGrossProfit.PartDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ManfPartNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableGrossProfit.ManfPartNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ManfPartNum' in table 'GrossProfit' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGrossProfit.ManfPartNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qty() As Long
            Get
                Try 
                    Return CType(Me(Me.tableGrossProfit.QtyColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty' in table 'GrossProfit' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGrossProfit.QtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PurchaseUnitCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableGrossProfit.PurchaseUnitCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PurchaseUnitCost' in table 'GrossProfit' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGrossProfit.PurchaseUnitCostColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
