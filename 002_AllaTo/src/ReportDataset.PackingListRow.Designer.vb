Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PackingListRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DropShipAddress() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.DropShipAddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DropShipAddress' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.DropShipAddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CreditCardNum() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.CreditCardNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreditCardNum' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.CreditCardNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CreditCardExp() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.CreditCardExpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreditCardExp' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.CreditCardExpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShippingAccountNum() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.ShippingAccountNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShippingAccountNum' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.ShippingAccountNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CustomerInternalPartNum() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.CustomerInternalPartNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CustomerInternalPartNum' in table 'PackingList' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.CustomerInternalPartNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CheckNum() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.CheckNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CheckNum' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.CheckNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyNameMemo() As String
            Get
                Try 
                    Return CType(Me(Me.tablePackingList.CompanyNameMemoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompanyNameMemo' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePackingList.CompanyNameMemoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Logo() As Byte()
            Get
                Try
                    Return CType(Me(Me.tablePackingList.LogoColumn), Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Logo' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set(ByVal Value As Byte())
                Me(Me.tablePackingList.LogoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CustomerName() As String
            Get
                Try
                    Return CType(Me(Me.tablePackingList.CustomerNameColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CustomerName' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePackingList.CustomerNameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CustomerPhone() As String
            Get
                Try
                    Return CType(Me(Me.tablePackingList.CustomerPhoneColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CustomerPhone' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePackingList.CustomerPhoneColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CustomerFax() As String
            Get
                Try
                    Return CType(Me(Me.tablePackingList.CustomerFaxColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CustomerFax' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePackingList.CustomerFaxColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ContactName() As String
            Get
                Try
                    Return CType(Me(Me.tablePackingList.ContactNameColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ContactName' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePackingList.ContactNameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CustomerComment() As String
            Get
                Try
                    Return CType(Me(Me.tablePackingList.CustomerCommentColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CustomerComment' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePackingList.CustomerCommentColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property BillingAddressMemo() As String
            Get
                Try
                    Return CType(Me(Me.tablePackingList.BillingAddressMemoColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BillingAddressMemo' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePackingList.BillingAddressMemoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ShippingAddressMemo() As String
            Get
                Try
                    Return CType(Me(Me.tablePackingList.ShippingAddressMemoColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShippingAddressMemo' in table 'PackingList' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePackingList.ShippingAddressMemoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property BinLocation() As String
            Get
                Try
                    Return CType(Me(Me.tablePackingList.BinLocationColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BinLocation' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePackingList.BinLocationColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ManfName() As String
            Get
                Try
                    Return CType(Me(Me.tablePackingList.ManfNameColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ManfName' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePackingList.ManfNameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property EmailAddress() As String
            Get
                Try
                    Return CType(Me(Me.tablePackingList.EmailAddressColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmailAddress' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePackingList.EmailAddressColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Phone() As String
            Get
                Try
                    Return CType(Me(Me.tablePackingList.PhoneColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Phone' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePackingList.PhoneColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Fax() As String
            Get
                Try
                    Return CType(Me(Me.tablePackingList.FaxColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fax' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePackingList.FaxColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property BatchCode() As String
            Get
                Try
                    Return CType(Me(Me.tablePackingList.BatchCodeColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BatchCode' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePackingList.BatchCodeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property RevNum() As String
            Get
                Try
                    Return CType(Me(Me.tablePackingList.RevNumColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RevNum' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePackingList.RevNumColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property SalesOrderItemNum() As Long
            Get
                Try
                    Return CType(Me(Me.tablePackingList.SalesOrderItemNumColumn), Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SalesOrderItemNum' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Long)
                Me(Me.tablePackingList.SalesOrderItemNumColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property DateDue() As Date
            Get
                Try
                    Return CType(Me(Me.tablePackingList.DateDueColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateDue' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tablePackingList.DateDueColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property SerialNumber() As String
            Get
                Try
                    Return CType(Me(Me.tablePackingList.SerialNumberColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SerialNumber' in table 'PackingList' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePackingList.SerialNumberColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsSalesOrderNumNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.SalesOrderNumColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetSalesOrderNumNull()
            Me(Me.tablePackingList.SalesOrderNumColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTotalNumOfBoxesNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.TotalNumOfBoxesColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTotalNumOfBoxesNull()
            Me(Me.tablePackingList.TotalNumOfBoxesColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBoxNumNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.BoxNumColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBoxNumNull()
            Me(Me.tablePackingList.BoxNumColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsItemNumNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.ItemNumColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetItemNumNull()
            Me(Me.tablePackingList.ItemNumColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBoxWeightNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.BoxWeightColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBoxWeightNull()
            Me(Me.tablePackingList.BoxWeightColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsWeightUnitsNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.WeightUnitsColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetWeightUnitsNull()
            Me(Me.tablePackingList.WeightUnitsColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPackagingTypeNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.PackagingTypeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPackagingTypeNull()
            Me(Me.tablePackingList.PackagingTypeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsQtyOfPkgsNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.QtyOfPkgsColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetQtyOfPkgsNull()
            Me(Me.tablePackingList.QtyOfPkgsColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsQtyEachPkgNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.QtyEachPkgColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetQtyEachPkgNull()
            Me(Me.tablePackingList.QtyEachPkgColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsItemTypeNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.ItemTypeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetItemTypeNull()
            Me(Me.tablePackingList.ItemTypeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsStockNumNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.StockNumColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetStockNumNull()
            Me(Me.tablePackingList.StockNumColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTotalNumPiecesInBoxNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.TotalNumPiecesInBoxColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTotalNumPiecesInBoxNull()
            Me(Me.tablePackingList.TotalNumPiecesInBoxColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsManfPartNumNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.ManfPartNumColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetManfPartNumNull()
            Me(Me.tablePackingList.ManfPartNumColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCustomerOrderNumNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.CustomerOrderNumColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCustomerOrderNumNull()
            Me(Me.tablePackingList.CustomerOrderNumColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsSODateNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.SODateColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetSODateNull()
            Me(Me.tablePackingList.SODateColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsSalesPersonNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.SalesPersonColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetSalesPersonNull()
            Me(Me.tablePackingList.SalesPersonColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsServiceNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.ServiceColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetServiceNull()
            Me(Me.tablePackingList.ServiceColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsShipViaNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.ShipViaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetShipViaNull()
            Me(Me.tablePackingList.ShipViaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsShippingCompanyNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.ShippingCompanyColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetShippingCompanyNull()
            Me(Me.tablePackingList.ShippingCompanyColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsFobPointNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.FobPointColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetFobPointNull()
            Me(Me.tablePackingList.FobPointColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTermsNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.TermsColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTermsNull()
            Me(Me.tablePackingList.TermsColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPartDescriptionNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.PartDescriptionColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPartDescriptionNull()
            Me(Me.tablePackingList.PartDescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPartDateCodeNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.PartDateCodeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPartDateCodeNull()
            Me(Me.tablePackingList.PartDateCodeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCommentNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.CommentColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCommentNull()
            Me(Me.tablePackingList.CommentColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsQtyNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.QtyColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetQtyNull()
            Me(Me.tablePackingList.QtyColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsUnitPriceNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.UnitPriceColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetUnitPriceNull()
            Me(Me.tablePackingList.UnitPriceColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTotalPriceNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.TotalPriceColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTotalPriceNull()
            Me(Me.tablePackingList.TotalPriceColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsShippingCostNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.ShippingCostColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetShippingCostNull()
            Me(Me.tablePackingList.ShippingCostColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDateShipNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.DateShipColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDateShipNull()
            Me(Me.tablePackingList.DateShipColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTrackingNumNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.TrackingNumColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTrackingNumNull()
            Me(Me.tablePackingList.TrackingNumColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPurchaseUnitCostNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.PurchaseUnitCostColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPurchaseUnitCostNull()
            Me(Me.tablePackingList.PurchaseUnitCostColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsGrossItemProfitNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.GrossItemProfitColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetGrossItemProfitNull()
            Me(Me.tablePackingList.GrossItemProfitColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDropShipAddressNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.DropShipAddressColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDropShipAddressNull()
            Me(Me.tablePackingList.DropShipAddressColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCreditCardNumNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.CreditCardNumColumn)
        End Function

    End Class

End Class
