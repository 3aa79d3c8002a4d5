Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ListOfPartsRow
        Inherits Global.System.Data.DataRow
        
        Private tableListOfParts As ListOfPartsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartImage() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableListOfParts.PartImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartImage' in table 'ListOfParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListOfParts.PartImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BarcodeImage() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableListOfParts.BarcodeImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BarcodeImage' in table 'ListOfParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListOfParts.BarcodeImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BarcodeAccountNum() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableListOfParts.BarcodeAccountNumColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BarcodeAccountNum' in table 'ListOfParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListOfParts.BarcodeAccountNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Serialized() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableListOfParts.SerializedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Serialized' in table 'ListOfParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListOfParts.SerializedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Category() As String
            Get
                Try 
                    Return CType(Me(Me.tableListOfParts.CategoryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Category' in table 'ListOfParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListOfParts.CategoryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UnitCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableListOfParts.UnitCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UnitCost' in table 'ListOfParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListOfParts.UnitCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PoNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableListOfParts.PoNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PoNum' in table 'ListOfParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListOfParts.PoNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SupplierName() As String
            Get
                Try 
                    Return CType(Me(Me.tableListOfParts.SupplierNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SupplierName' in table 'ListOfParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListOfParts.SupplierNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Buyer() As String
            Get
                Try 
                    Return CType(Me(Me.tableListOfParts.BuyerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Buyer' in table 'ListOfParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableListOfParts.BuyerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStockNumNull() As Boolean
            Return Me.IsNull(Me.tableListOfParts.StockNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStockNumNull()
            Me(Me.tableListOfParts.StockNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsManfPartNumNull() As Boolean
            Return Me.IsNull(Me.tableListOfParts.ManfPartNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetManfPartNumNull()
            Me(Me.tableListOfParts.ManfPartNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPartDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableListOfParts.PartDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPartDescriptionNull()
            Me(Me.tableListOfParts.PartDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBinLocationNull() As Boolean
            Return Me.IsNull(Me.tableListOfParts.BinLocationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBinLocationNull()
            Me(Me.tableListOfParts.BinLocationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuantityNull() As Boolean
            Return Me.IsNull(Me.tableListOfParts.QuantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuantityNull()
            Me(Me.tableListOfParts.QuantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUsageLocationNull() As Boolean
            Return Me.IsNull(Me.tableListOfParts.UsageLocationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUsageLocationNull()
            Me(Me.tableListOfParts.UsageLocationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyNameNull() As Boolean
            Return Me.IsNull(Me.tableListOfParts.CompanyNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyNameNull()
            Me(Me.tableListOfParts.CompanyNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyStreetNull() As Boolean
            Return Me.IsNull(Me.tableListOfParts.CompanyStreetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyStreetNull()
            Me(Me.tableListOfParts.CompanyStreetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyCityNull() As Boolean
            Return Me.IsNull(Me.tableListOfParts.CompanyCityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyCityNull()
            Me(Me.tableListOfParts.CompanyCityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyStateNull() As Boolean
            Return Me.IsNull(Me.tableListOfParts.CompanyStateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyStateNull()
            Me(Me.tableListOfParts.CompanyStateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyZipNull() As Boolean
            Return Me.IsNull(Me.tableListOfParts.CompanyZipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyZipNull()
            Me(Me.tableListOfParts.CompanyZipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyPhoneNull() As Boolean
            Return Me.IsNull(Me.tableListOfParts.CompanyPhoneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyPhoneNull()
            Me(Me.tableListOfParts.CompanyPhoneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyFaxNull() As Boolean
            Return Me.IsNull(Me.tableListOfParts.CompanyFaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyFaxNull()
            Me(Me.tableListOfParts.CompanyFaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyLogoNull() As Boolean
            Return Me.IsNull(Me.tableListOfParts.CompanyLogoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyLogoNull()
            Me(Me.tableListOfParts.CompanyLogoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMMAAccountNameNull() As Boolean
            Return Me.IsNull(Me.tableListOfParts.MMAAccountNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMMAAccountNameNull()
            Me(Me.tableListOfParts.MMAAccountNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMMAAccountNumNull() As Boolean
            Return Me.IsNull(Me.tableListOfParts.MMAAccountNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMMAAccountNumNull()
            Me(Me.tableListOfParts.MMAAccountNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMMANameNull() As Boolean
            Return Me.IsNull(Me.tableListOfParts.MMANameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMMANameNull()
            Me(Me.tableListOfParts.MMANameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMMADepartmentNameNull() As Boolean
            Return Me.IsNull(Me.tableListOfParts.MMADepartmentNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMMADepartmentNameNull()
            Me(Me.tableListOfParts.MMADepartmentNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMMAExplinationNull() As Boolean
            Return Me.IsNull(Me.tableListOfParts.MMAExplinationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMMAExplinationNull()
            Me(Me.tableListOfParts.MMAExplinationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCartIdNull() As Boolean
            Return Me.IsNull(Me.tableListOfParts.CartIdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCartIdNull()
            Me(Me.tableListOfParts.CartIdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPartImageNull() As Boolean
            Return Me.IsNull(Me.tableListOfParts.PartImageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPartImageNull()
            Me(Me.tableListOfParts.PartImageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBarcodeImageNull() As Boolean
            Return Me.IsNull(Me.tableListOfParts.BarcodeImageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBarcodeImageNull()
            Me(Me.tableListOfParts.BarcodeImageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBarcodeAccountNumNull() As Boolean
            Return Me.IsNull(Me.tableListOfParts.BarcodeAccountNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBarcodeAccountNumNull()
            Me(Me.tableListOfParts.BarcodeAccountNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSerializedNull() As Boolean
            Return Me.IsNull(Me.tableListOfParts.SerializedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSerializedNull()
            Me(Me.tableListOfParts.SerializedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCategoryNull() As Boolean
            Return Me.IsNull(Me.tableListOfParts.CategoryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCategoryNull()
            Me(Me.tableListOfParts.CategoryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUnitCostNull() As Boolean
            Return Me.IsNull(Me.tableListOfParts.UnitCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUnitCostNull()
            Me(Me.tableListOfParts.UnitCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPoNumNull() As Boolean
            Return Me.IsNull(Me.tableListOfParts.PoNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPoNumNull()
            Me(Me.tableListOfParts.PoNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSupplierNameNull() As Boolean
            Return Me.IsNull(Me.tableListOfParts.SupplierNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSupplierNameNull()
            Me(Me.tableListOfParts.SupplierNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBuyerNull() As Boolean
            Return Me.IsNull(Me.tableListOfParts.BuyerColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBuyerNull()
            Me(Me.tableListOfParts.BuyerColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class PurchaseRow
        Inherits Global.System.Data.DataRow
        
        Private tablePurchase As PurchaseDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePurchase = CType(Me.Table,PurchaseDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AutoNumber() As Integer
            Get
                Return CType(Me(Me.tablePurchase.AutoNumberColumn),Integer)
            End Get
            Set
                Me(Me.tablePurchase.AutoNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PONum() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase.PONumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PONum' in table 'Purchase' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase.PONumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SupplierName() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase.SupplierNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SupplierName' in table 'Purchase' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase.SupplierNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PoDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePurchase.PoDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PoDate' in table 'Purchase' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase.PoDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SingleLotBid() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePurchase.SingleLotBidColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SingleLotBid' in table 'Purchase' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase.SingleLotBidColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StockNum() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase.StockNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StockNum' in table 'Purchase' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase.StockNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ManfName() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase.ManfNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ManfName' in table 'Purchase' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase.ManfNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase.PartDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartDescription' in table 'Purchase' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase.PartDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ManfPartNum() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase.ManfPartNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ManfPartNum' in table 'Purchase' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase.ManfPartNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartDateCode() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase.PartDateCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartDateCode' in table 'Purchase' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase.PartDateCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Buyer() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase.BuyerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Buyer' in table 'Purchase' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase.BuyerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qty() As Long
            Get
                Try 
                    Return CType(Me(Me.tablePurchase.QtyColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty' in table 'Purchase' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase.QtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UnitCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePurchase.UnitCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UnitCost' in table 'Purchase' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase.UnitCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShippingCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePurchase.ShippingCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShippingCost' in table 'Purchase' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase.ShippingCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Comment() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase.CommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Comment' in table 'Purchase' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase.CommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePurchase.TotalCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalCost' in table 'Purchase' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase.TotalCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateShip() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePurchase.DateShipColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateShip' in table 'Purchase' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase.DateShipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Terms() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase.TermsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Terms' in table 'Purchase' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase.TermsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShipVia() As String
            Get
                Try 
                    Return CType(Me(Me.tablePurchase.ShipViaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShipVia' in table 'Purchase' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePurchase.ShipViaColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
