Option Strict Off
Option Explicit On

Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class InvUpdateRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateOfInvUpdate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableInvUpdate.DateOfInvUpdateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateOfInvUpdate' in table 'InvUpdate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInvUpdate.DateOfInvUpdateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WarehouseNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableInvUpdate.WarehouseNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WarehouseNum' in table 'InvUpdate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInvUpdate.WarehouseNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UpdateSource() As String
            Get
                Try 
                    Return CType(Me(Me.tableInvUpdate.UpdateSourceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UpdateSource' in table 'InvUpdate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInvUpdate.UpdateSourceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AutoNumber() As Integer
            Get
                Return CType(Me(Me.tableInvUpdate.AutoNumberColumn),Integer)
            End Get
            Set
                Me(Me.tableInvUpdate.AutoNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableInvUpdate.PartDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartDescription' in table 'InvUpdate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInvUpdate.PartDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UnitCost() As Double
            Get
                Return CType(Me(Me.tableInvUpdate.UnitCostColumn),Double)
            End Get
            Set
                Me(Me.tableInvUpdate.UnitCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStockNumNull() As Boolean
            Return Me.IsNull(Me.tableInvUpdate.StockNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStockNumNull()
            Me(Me.tableInvUpdate.StockNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsManfPartNumNull() As Boolean
            Return Me.IsNull(Me.tableInvUpdate.ManfPartNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetManfPartNumNull()
            Me(Me.tableInvUpdate.ManfPartNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserNameNull() As Boolean
            Return Me.IsNull(Me.tableInvUpdate.UserNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserNameNull()
            Me(Me.tableInvUpdate.UserNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLastInvQtyNull() As Boolean
            Return Me.IsNull(Me.tableInvUpdate.LastInvQtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLastInvQtyNull()
            Me(Me.tableInvUpdate.LastInvQtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNewInvQtyNull() As Boolean
            Return Me.IsNull(Me.tableInvUpdate.NewInvQtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNewInvQtyNull()
            Me(Me.tableInvUpdate.NewInvQtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateOfInvUpdateNull() As Boolean
            Return Me.IsNull(Me.tableInvUpdate.DateOfInvUpdateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateOfInvUpdateNull()
            Me(Me.tableInvUpdate.DateOfInvUpdateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWarehouseNumNull() As Boolean
            Return Me.IsNull(Me.tableInvUpdate.WarehouseNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWarehouseNumNull()
            Me(Me.tableInvUpdate.WarehouseNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUpdateSourceNull() As Boolean
            Return Me.IsNull(Me.tableInvUpdate.UpdateSourceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUpdateSourceNull()
            Me(Me.tableInvUpdate.UpdateSourceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPartDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableInvUpdate.PartDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPartDescriptionNull()
            Me(Me.tableInvUpdate.PartDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class RequisitionInfoRow
        Inherits Global.System.Data.DataRow
        
        Private tableRequisitionInfo As RequisitionInfoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRequisitionInfo = CType(Me.Table,RequisitionInfoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AutoNumber() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableRequisitionInfo.AutoNumberColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AutoNumber' in table 'RequisitionInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitionInfo.AutoNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StockNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableRequisitionInfo.StockNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StockNum' in table 'RequisitionInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitionInfo.StockNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ManfPartNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableRequisitionInfo.ManfPartNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ManfPartNum' in table 'RequisitionInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitionInfo.ManfPartNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ManfName() As String
            Get
                Try 
                    Return CType(Me(Me.tableRequisitionInfo.ManfNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ManfName' in table 'RequisitionInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitionInfo.ManfNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableRequisitionInfo.PartDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartDescription' in table 'RequisitionInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitionInfo.PartDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartDateCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableRequisitionInfo.PartDateCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartDateCode' in table 'RequisitionInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitionInfo.PartDateCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QtyInStock() As Long
            Get
                Try 
                    Return CType(Me(Me.tableRequisitionInfo.QtyInStockColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtyInStock' in table 'RequisitionInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitionInfo.QtyInStockColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BinLocation() As String
            Get
                Try 
                    Return CType(Me(Me.tableRequisitionInfo.BinLocationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BinLocation' in table 'RequisitionInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitionInfo.BinLocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Category() As String
            Get
                Try 
                    Return CType(Me(Me.tableRequisitionInfo.CategoryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Category' in table 'RequisitionInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitionInfo.CategoryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UsageLocation() As String
            Get
                Try 
                    Return CType(Me(Me.tableRequisitionInfo.UsageLocationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UsageLocation' in table 'RequisitionInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitionInfo.UsageLocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReOrderQty() As Long
            Get
                Try 
                    Return CType(Me(Me.tableRequisitionInfo.ReOrderQtyColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReOrderQty' in table 'RequisitionInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitionInfo.ReOrderQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NeedToReorder() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableRequisitionInfo.NeedToReorderColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NeedToReorder' in table 'RequisitionInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitionInfo.NeedToReorderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RevNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableRequisitionInfo.RevNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RevNum' in table 'RequisitionInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitionInfo.RevNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LeadTime() As Long
            Get
                Try 
                    Return CType(Me(Me.tableRequisitionInfo.LeadTimeColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LeadTime' in table 'RequisitionInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitionInfo.LeadTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinUnitQuote() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRequisitionInfo.MinUnitQuoteColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MinUnitQuote' in table 'RequisitionInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitionInfo.MinUnitQuoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OEMSellingPrice() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRequisitionInfo.OEMSellingPriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OEMSellingPrice' in table 'RequisitionInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitionInfo.OEMSellingPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LocationName() As String
            Get
                Try 
                    Return CType(Me(Me.tableRequisitionInfo.LocationNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LocationName' in table 'RequisitionInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitionInfo.LocationNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UnitCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRequisitionInfo.UnitCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UnitCost' in table 'RequisitionInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitionInfo.UnitCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SellingPrice() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRequisitionInfo.SellingPriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SellingPrice' in table 'RequisitionInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitionInfo.SellingPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Buyer() As String
            Get
                Try 
                    Return CType(Me(Me.tableRequisitionInfo.BuyerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Buyer' in table 'RequisitionInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitionInfo.BuyerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DeliveryDays() As Long
            Get
                Try 
                    Return CType(Me(Me.tableRequisitionInfo.DeliveryDaysColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DeliveryDays' in table 'RequisitionInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitionInfo.DeliveryDaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateAvail() As Date
            Get
                Try 
                    Return CType(Me(Me.tableRequisitionInfo.DateAvailColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateAvail' in table 'RequisitionInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitionInfo.DateAvailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TypeOfInv() As String
            Get
                Try 
                    Return CType(Me(Me.tableRequisitionInfo.TypeOfInvColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TypeOfInv' in table 'RequisitionInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitionInfo.TypeOfInvColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableRequisitionInfo.TotalCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalCost' in table 'RequisitionInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitionInfo.TotalCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccountNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableRequisitionInfo.AccountNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountNumber' in table 'RequisitionInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitionInfo.AccountNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccountName() As String
            Get
                Try 
                    Return CType(Me(Me.tableRequisitionInfo.AccountNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountName' in table 'RequisitionInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitionInfo.AccountNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserName() As String
            Get
                Try 
                    Return CType(Me(Me.tableRequisitionInfo.UserNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserName' in table 'RequisitionInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitionInfo.UserNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QtyReq() As Long
            Get
                Try 
                    Return CType(Me(Me.tableRequisitionInfo.QtyReqColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtyReq' in table 'RequisitionInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitionInfo.QtyReqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateReq() As Date
            Get
                Try 
                    Return CType(Me(Me.tableRequisitionInfo.DateReqColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateReq' in table 'RequisitionInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitionInfo.DateReqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeReq() As String
            Get
                Try 
                    Return CType(Me(Me.tableRequisitionInfo.TimeReqColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeReq' in table 'RequisitionInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitionInfo.TimeReqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Reason() As String
            Get
                Try 
                    Return CType(Me(Me.tableRequisitionInfo.ReasonColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Reason' in table 'RequisitionInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitionInfo.ReasonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Picture() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableRequisitionInfo.PictureColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Picture' in table 'RequisitionInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitionInfo.PictureColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PictureFileName() As String
            Get
                Try 
                    Return CType(Me(Me.tableRequisitionInfo.PictureFileNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PictureFileName' in table 'RequisitionInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRequisitionInfo.PictureFileNameColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
