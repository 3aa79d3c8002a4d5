Option Strict Off
Option Explicit On

Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class WorkOrderTravelerReqInfoRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyPhoneNull()
            Me(Me.tableWorkOrderTravelerReqInfo.CompanyPhoneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyFaxNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.CompanyFaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyFaxNull()
            Me(Me.tableWorkOrderTravelerReqInfo.CompanyFaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStockNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.StockNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStockNumNull()
            Me(Me.tableWorkOrderTravelerReqInfo.StockNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsManfPartNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.ManfPartNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetManfPartNumNull()
            Me(Me.tableWorkOrderTravelerReqInfo.ManfPartNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsManfNameNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.ManfNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetManfNameNull()
            Me(Me.tableWorkOrderTravelerReqInfo.ManfNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPartDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.PartDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPartDescriptionNull()
            Me(Me.tableWorkOrderTravelerReqInfo.PartDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPartDateCodeNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.PartDateCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPartDateCodeNull()
            Me(Me.tableWorkOrderTravelerReqInfo.PartDateCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCategoryNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.CategoryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCategoryNull()
            Me(Me.tableWorkOrderTravelerReqInfo.CategoryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSubCategoryNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.SubCategoryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSubCategoryNull()
            Me(Me.tableWorkOrderTravelerReqInfo.SubCategoryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUsageLocationNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.UsageLocationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUsageLocationNull()
            Me(Me.tableWorkOrderTravelerReqInfo.UsageLocationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPartRevNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.PartRevNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPartRevNumNull()
            Me(Me.tableWorkOrderTravelerReqInfo.PartRevNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSellingPriceNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.SellingPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSellingPriceNull()
            Me(Me.tableWorkOrderTravelerReqInfo.SellingPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserNameNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.UserNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserNameNull()
            Me(Me.tableWorkOrderTravelerReqInfo.UserNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQtyReqNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.QtyReqColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQtyReqNull()
            Me(Me.tableWorkOrderTravelerReqInfo.QtyReqColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateReqNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.DateReqColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateReqNull()
            Me(Me.tableWorkOrderTravelerReqInfo.DateReqColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTimeReqNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.TimeReqColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTimeReqNull()
            Me(Me.tableWorkOrderTravelerReqInfo.TimeReqColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReasonNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.ReasonColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReasonNull()
            Me(Me.tableWorkOrderTravelerReqInfo.ReasonColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPictureNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.PictureColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPictureNull()
            Me(Me.tableWorkOrderTravelerReqInfo.PictureColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPictureFileNameNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.PictureFileNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPictureFileNameNull()
            Me(Me.tableWorkOrderTravelerReqInfo.PictureFileNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSupplierNameNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.SupplierNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSupplierNameNull()
            Me(Me.tableWorkOrderTravelerReqInfo.SupplierNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLastPoNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.LastPoNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLastPoNumNull()
            Me(Me.tableWorkOrderTravelerReqInfo.LastPoNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLastPoDateNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.LastPoDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLastPoDateNull()
            Me(Me.tableWorkOrderTravelerReqInfo.LastPoDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLastUnitCostNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.LastUnitCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLastUnitCostNull()
            Me(Me.tableWorkOrderTravelerReqInfo.LastUnitCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLastCommentNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.LastCommentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLastCommentNull()
            Me(Me.tableWorkOrderTravelerReqInfo.LastCommentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWarehouseNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.WarehouseNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWarehouseNumNull()
            Me(Me.tableWorkOrderTravelerReqInfo.WarehouseNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPartSerialNumberNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.PartSerialNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPartSerialNumberNull()
            Me(Me.tableWorkOrderTravelerReqInfo.PartSerialNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemTypeNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.ItemTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemTypeNull()
            Me(Me.tableWorkOrderTravelerReqInfo.ItemTypeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class FAA8130Row
        Inherits Global.System.Data.DataRow
        
        Private tableFAA8130 As FAA8130DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFAA8130 = CType(Me.Table,FAA8130DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WorkOrderTravelerNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableFAA8130.WorkOrderTravelerNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkOrderTravelerNum' in table 'FAA8130' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableFAA8130.WorkOrderTravelerNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StockNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableFAA8130.StockNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StockNum' in table 'FAA8130' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableFAA8130.StockNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Field1() As String
            Get
                Try 
                    Return CType(Me(Me.tableFAA8130.Field1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Field1' in table 'FAA8130' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableFAA8130.Field1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Field3() As String
            Get
                Try 
                    Return CType(Me(Me.tableFAA8130.Field3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Field3' in table 'FAA8130' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableFAA8130.Field3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Field4A() As String
            Get
                Try 
                    Return CType(Me(Me.tableFAA8130.Field4AColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Field4A' in table 'FAA8130' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableFAA8130.Field4AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Field4B() As String
            Get
                Try 
                    Return CType(Me(Me.tableFAA8130.Field4BColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Field4B' in table 'FAA8130' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableFAA8130.Field4BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Field5() As String
            Get
                Try 
                    Return CType(Me(Me.tableFAA8130.Field5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Field5' in table 'FAA8130' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableFAA8130.Field5Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Field6() As Long
            Get
                Try 
                    Return CType(Me(Me.tableFAA8130.Field6Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Field6' in table 'FAA8130' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableFAA8130.Field6Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Field7() As String
            Get
                Try 
                    Return CType(Me(Me.tableFAA8130.Field7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Field7' in table 'FAA8130' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableFAA8130.Field7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Field8() As String
            Get
                Try 
                    Return CType(Me(Me.tableFAA8130.Field8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Field8' in table 'FAA8130' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableFAA8130.Field8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Field9() As String
            Get
                Try 
                    Return CType(Me(Me.tableFAA8130.Field9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Field9' in table 'FAA8130' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableFAA8130.Field9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Field11() As String
            Get
                Try 
                    Return CType(Me(Me.tableFAA8130.Field11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Field11' in table 'FAA8130' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableFAA8130.Field11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Field12() As String
            Get
                Try 
                    Return CType(Me(Me.tableFAA8130.Field12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Field12' in table 'FAA8130' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableFAA8130.Field12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Field13() As String
            Get
                Try 
                    Return CType(Me(Me.tableFAA8130.Field13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Field13' in table 'FAA8130' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableFAA8130.Field13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Field14A() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFAA8130.Field14AColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Field14A' in table 'FAA8130' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableFAA8130.Field14AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Field14B() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFAA8130.Field14BColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Field14B' in table 'FAA8130' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableFAA8130.Field14BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Field15() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableFAA8130.Field15Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Field15' in table 'FAA8130' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableFAA8130.Field15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Field16() As String
            Get
                Try 
                    Return CType(Me(Me.tableFAA8130.Field16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Field16' in table 'FAA8130' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableFAA8130.Field16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Field17() As String
            Get
                Try 
                    Return CType(Me(Me.tableFAA8130.Field17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Field17' in table 'FAA8130' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableFAA8130.Field17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Field18() As String
            Get
                Try 
                    Return CType(Me(Me.tableFAA8130.Field18Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Field18' in table 'FAA8130' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableFAA8130.Field18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Field19A() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFAA8130.Field19AColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Field19A' in table 'FAA8130' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableFAA8130.Field19AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Field19B() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableFAA8130.Field19BColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Field19B' in table 'FAA8130' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableFAA8130.Field19BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Field20() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableFAA8130.Field20Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Field20' in table 'FAA8130' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableFAA8130.Field20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Field21() As String
            Get
                Try 
                    Return CType(Me(Me.tableFAA8130.Field21Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Field21' in table 'FAA8130' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableFAA8130.Field21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Field22() As String
            Get
                Try 
                    Return CType(Me(Me.tableFAA8130.Field22Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Field22' in table 'FAA8130' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableFAA8130.Field22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Field23() As String
            Get
                Try 
                    Return CType(Me(Me.tableFAA8130.Field23Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Field23' in table 'FAA8130' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableFAA8130.Field23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Field10() As Long
            Get
                Try 
                    Return CType(Me(Me.tableFAA8130.Field10Column),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Field10' in table 'FAA8130' is DBNull.",e)
                End Try
            End Get
            Set
                Me(Me.tableFAA8130.Field10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkOrderTravelerNumNull() As Boolean
            Return Me.IsNull(Me.tableFAA8130.WorkOrderTravelerNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkOrderTravelerNumNull()
            Me(Me.tableFAA8130.WorkOrderTravelerNumColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
