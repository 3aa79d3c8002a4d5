Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class GrossProfitRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PurchaseCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableGrossProfit.PurchaseCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PurchaseCost' in table 'GrossProfit' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGrossProfit.PurchaseCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesUnitPrice() As Double
            Get
                Try 
                    Return CType(Me(Me.tableGrossProfit.SalesUnitPriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SalesUnitPrice' in table 'GrossProfit' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGrossProfit.SalesUnitPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesPrice() As Double
            Get
                Try 
                    Return CType(Me(Me.tableGrossProfit.SalesPriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SalesPrice' in table 'GrossProfit' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGrossProfit.SalesPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GrossItemProfit() As Double
            Get
                Try 
                    Return CType(Me(Me.tableGrossProfit.GrossItemProfitColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GrossItemProfit' in table 'GrossProfit' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableGrossProfit.GrossItemProfitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSalesOrderNumNull() As Boolean
            Return Me.IsNull(Me.tableGrossProfit.SalesOrderNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSalesOrderNumNull()
            Me(Me.tableGrossProfit.SalesOrderNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCustomerNameNull() As Boolean
            Return Me.IsNull(Me.tableGrossProfit.CustomerNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCustomerNameNull()
            Me(Me.tableGrossProfit.CustomerNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCustomerOrderNumNull() As Boolean
            Return Me.IsNull(Me.tableGrossProfit.CustomerOrderNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCustomerOrderNumNull()
            Me(Me.tableGrossProfit.CustomerOrderNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSODateNull() As Boolean
            Return Me.IsNull(Me.tableGrossProfit.SODateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSODateNull()
            Me(Me.tableGrossProfit.SODateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSalesPersonNull() As Boolean
            Return Me.IsNull(Me.tableGrossProfit.SalesPersonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSalesPersonNull()
            Me(Me.tableGrossProfit.SalesPersonColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStockNumNull() As Boolean
            Return Me.IsNull(Me.tableGrossProfit.StockNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStockNumNull()
            Me(Me.tableGrossProfit.StockNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPartDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableGrossProfit.PartDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPartDescriptionNull()
            Me(Me.tableGrossProfit.PartDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsManfPartNumNull() As Boolean
            Return Me.IsNull(Me.tableGrossProfit.ManfPartNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetManfPartNumNull()
            Me(Me.tableGrossProfit.ManfPartNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQtyNull() As Boolean
            Return Me.IsNull(Me.tableGrossProfit.QtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQtyNull()
            Me(Me.tableGrossProfit.QtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPurchaseUnitCostNull() As Boolean
            Return Me.IsNull(Me.tableGrossProfit.PurchaseUnitCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPurchaseUnitCostNull()
            Me(Me.tableGrossProfit.PurchaseUnitCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPurchaseCostNull() As Boolean
            Return Me.IsNull(Me.tableGrossProfit.PurchaseCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPurchaseCostNull()
            Me(Me.tableGrossProfit.PurchaseCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSalesUnitPriceNull() As Boolean
            Return Me.IsNull(Me.tableGrossProfit.SalesUnitPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSalesUnitPriceNull()
            Me(Me.tableGrossProfit.SalesUnitPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSalesPriceNull() As Boolean
            Return Me.IsNull(Me.tableGrossProfit.SalesPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSalesPriceNull()
            Me(Me.tableGrossProfit.SalesPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGrossItemProfitNull() As Boolean
            Return Me.IsNull(Me.tableGrossProfit.GrossItemProfitColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGrossItemProfitNull()
            Me(Me.tableGrossProfit.GrossItemProfitColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class PackingListRow
        Inherits Global.System.Data.DataRow
        
        Private tablePackingList As PackingListDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePackingList = CType(Me.Table,PackingListDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesOrderNum() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.SalesOrderNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SalesOrderNum' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.SalesOrderNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalNumOfBoxes() As Long
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.TotalNumOfBoxesColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalNumOfBoxes' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.TotalNumOfBoxesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BoxNum() As Long
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.BoxNumColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BoxNum' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.BoxNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemNum() As Long
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.ItemNumColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemNum' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.ItemNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BoxWeight() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.BoxWeightColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BoxWeight' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.BoxWeightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WeightUnits() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.WeightUnitsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WeightUnits' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.WeightUnitsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PackagingType() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.PackagingTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PackagingType' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.PackagingTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QtyOfPkgs() As Long
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.QtyOfPkgsColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtyOfPkgs' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.QtyOfPkgsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QtyEachPkg() As Long
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.QtyEachPkgColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtyEachPkg' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.QtyEachPkgColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemType() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.ItemTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemType' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.ItemTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StockNum() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.StockNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StockNum' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.StockNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalNumPiecesInBox() As Long
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.TotalNumPiecesInBoxColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalNumPiecesInBox' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.TotalNumPiecesInBoxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ManfPartNum() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.ManfPartNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ManfPartNum' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.ManfPartNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CustomerOrderNum() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.CustomerOrderNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CustomerOrderNum' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.CustomerOrderNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SODate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.SODateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SODate' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.SODateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesPerson() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.SalesPersonColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SalesPerson' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.SalesPersonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Service() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.ServiceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Service' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.ServiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShipVia() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.ShipViaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShipVia' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.ShipViaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShippingCompany() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.ShippingCompanyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShippingCompany' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.ShippingCompanyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FobPoint() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.FobPointColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FobPoint' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.FobPointColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Terms() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.TermsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Terms' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.TermsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.PartDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartDescription' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.PartDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartDateCode() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.PartDateCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartDateCode' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.PartDateCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Comment() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.CommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Comment' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.CommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qty() As Long
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.QtyColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.QtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UnitPrice() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.UnitPriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UnitPrice' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.UnitPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalPrice() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.TotalPriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalPrice' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.TotalPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShippingCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.ShippingCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShippingCost' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.ShippingCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateShip() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.DateShipColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateShip' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.DateShipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TrackingNum() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.TrackingNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TrackingNum' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.TrackingNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PurchaseUnitCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.PurchaseUnitCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PurchaseUnitCost' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.PurchaseUnitCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GrossItemProfit() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.GrossItemProfitColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GrossItemProfit' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.GrossItemProfitColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
