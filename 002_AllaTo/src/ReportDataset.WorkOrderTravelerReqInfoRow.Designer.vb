Option Strict Off
Option Explicit On

Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class WorkOrderTravelerReqInfoRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StockNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.StockNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StockNum' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.StockNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ManfPartNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.ManfPartNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ManfPartNum' in table 'WorkOrderTravelerReqInfo' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.ManfPartNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ManfName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.ManfNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ManfName' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.ManfNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.PartDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartDescription' in table 'WorkOrderTravelerReqInfo' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.PartDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartDateCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.PartDateCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartDateCode' in table 'WorkOrderTravelerReqInfo' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.PartDateCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Category() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.CategoryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Category' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.CategoryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SubCategory() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.SubCategoryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SubCategory' in table 'WorkOrderTravelerReqInfo' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.SubCategoryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UsageLocation() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.UsageLocationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UsageLocation' in table 'WorkOrderTravelerReqInfo' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.UsageLocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartRevNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.PartRevNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartRevNum' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.PartRevNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SellingPrice() As Double
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.SellingPriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SellingPrice' in table 'WorkOrderTravelerReqInfo' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.SellingPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.UserNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserName' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.UserNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QtyReq() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.QtyReqColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtyReq' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.QtyReqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateReq() As Date
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.DateReqColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateReq' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.DateReqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeReq() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.TimeReqColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeReq' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.TimeReqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Reason() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.ReasonColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Reason' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.ReasonColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Picture() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.PictureColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Picture' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.PictureColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PictureFileName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.PictureFileNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PictureFileName' in table 'WorkOrderTravelerReqInfo' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.PictureFileNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SupplierName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.SupplierNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SupplierName' in table 'WorkOrderTravelerReqInfo' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.SupplierNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastPoNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.LastPoNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastPoNum' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.LastPoNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastPoDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.LastPoDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastPoDate' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.LastPoDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastUnitCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.LastUnitCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastUnitCost' in table 'WorkOrderTravelerReqInfo' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.LastUnitCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastComment() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.LastCommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastComment' in table 'WorkOrderTravelerReqInfo' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.LastCommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WarehouseNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.WarehouseNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WarehouseNum' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.WarehouseNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartSerialNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.PartSerialNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartSerialNumber' in table 'WorkOrderTravelerReqInfo' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.PartSerialNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemType() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.ItemTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemType' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.ItemTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkOrderTravelerNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.WorkOrderTravelerNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkOrderTravelerNumNull()
            Me(Me.tableWorkOrderTravelerReqInfo.WorkOrderTravelerNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkOrderTravelerNameNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.WorkOrderTravelerNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkOrderTravelerNameNull()
            Me(Me.tableWorkOrderTravelerReqInfo.WorkOrderTravelerNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWOTotalHoursNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.WOTotalHoursColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWOTotalHoursNull()
            Me(Me.tableWorkOrderTravelerReqInfo.WOTotalHoursColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWOTotalCostNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.WOTotalCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWOTotalCostNull()
            Me(Me.tableWorkOrderTravelerReqInfo.WOTotalCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWOClosedTxtNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.WOClosedTxtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWOClosedTxtNull()
            Me(Me.tableWorkOrderTravelerReqInfo.WOClosedTxtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWOCommentNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.WOCommentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWOCommentNull()
            Me(Me.tableWorkOrderTravelerReqInfo.WOCommentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWODateCreatedNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.WODateCreatedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWODateCreatedNull()
            Me(Me.tableWorkOrderTravelerReqInfo.WODateCreatedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWODateClosedNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.WODateClosedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWODateClosedNull()
            Me(Me.tableWorkOrderTravelerReqInfo.WODateClosedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCustomerNameNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.CustomerNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCustomerNameNull()
            Me(Me.tableWorkOrderTravelerReqInfo.CustomerNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDueDateNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.DueDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDueDateNull()
            Me(Me.tableWorkOrderTravelerReqInfo.DueDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRevNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.RevNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRevNumNull()
            Me(Me.tableWorkOrderTravelerReqInfo.RevNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemQtyNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.ItemQtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemQtyNull()
            Me(Me.tableWorkOrderTravelerReqInfo.ItemQtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemCommentNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.ItemCommentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemCommentNull()
            Me(Me.tableWorkOrderTravelerReqInfo.ItemCommentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemInfoBoxTxt1Null() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.ItemInfoBoxTxt1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemInfoBoxTxt1Null()
            Me(Me.tableWorkOrderTravelerReqInfo.ItemInfoBoxTxt1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCustomerMemoNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.CustomerMemoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCustomerMemoNull()
            Me(Me.tableWorkOrderTravelerReqInfo.CustomerMemoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSerialNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.SerialNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSerialNumNull()
            Me(Me.tableWorkOrderTravelerReqInfo.SerialNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLogoImageNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.LogoImageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLogoImageNull()
            Me(Me.tableWorkOrderTravelerReqInfo.LogoImageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNextServiceNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.NextServiceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNextServiceNull()
            Me(Me.tableWorkOrderTravelerReqInfo.NextServiceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCustomerOrderNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.CustomerOrderNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCustomerOrderNumNull()
            Me(Me.tableWorkOrderTravelerReqInfo.CustomerOrderNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkStatusNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.WorkStatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkStatusNull()
            Me(Me.tableWorkOrderTravelerReqInfo.WorkStatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyNameNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.CompanyNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyNameNull()
            Me(Me.tableWorkOrderTravelerReqInfo.CompanyNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyStreetNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.CompanyStreetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyStreetNull()
            Me(Me.tableWorkOrderTravelerReqInfo.CompanyStreetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyCityNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.CompanyCityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyCityNull()
            Me(Me.tableWorkOrderTravelerReqInfo.CompanyCityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyStateNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.CompanyStateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyStateNull()
            Me(Me.tableWorkOrderTravelerReqInfo.CompanyStateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyZipNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.CompanyZipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyZipNull()
            Me(Me.tableWorkOrderTravelerReqInfo.CompanyZipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyPhoneNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerReqInfo.CompanyPhoneColumn)
        End Function
        
    End Class
    
End Class
