Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PackingListRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCreditCardNumNull()
            Me(Me.tablePackingList.CreditCardNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCreditCardExpNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.CreditCardExpColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCreditCardExpNull()
            Me(Me.tablePackingList.CreditCardExpColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShippingAccountNumNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.ShippingAccountNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShippingAccountNumNull()
            Me(Me.tablePackingList.ShippingAccountNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCustomerInternalPartNumNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.CustomerInternalPartNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCustomerInternalPartNumNull()
            Me(Me.tablePackingList.CustomerInternalPartNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCheckNumNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.CheckNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCheckNumNull()
            Me(Me.tablePackingList.CheckNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyNameMemoNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.CompanyNameMemoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyNameMemoNull()
            Me(Me.tablePackingList.CompanyNameMemoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLogoNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.LogoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLogoNull()
            Me(Me.tablePackingList.LogoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCustomerNameNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.CustomerNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCustomerNameNull()
            Me(Me.tablePackingList.CustomerNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCustomerPhoneNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.CustomerPhoneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCustomerPhoneNull()
            Me(Me.tablePackingList.CustomerPhoneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCustomerFaxNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.CustomerFaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCustomerFaxNull()
            Me(Me.tablePackingList.CustomerFaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsContactNameNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.ContactNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetContactNameNull()
            Me(Me.tablePackingList.ContactNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCustomerCommentNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.CustomerCommentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCustomerCommentNull()
            Me(Me.tablePackingList.CustomerCommentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBillingAddressMemoNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.BillingAddressMemoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBillingAddressMemoNull()
            Me(Me.tablePackingList.BillingAddressMemoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShippingAddressMemoNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.ShippingAddressMemoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShippingAddressMemoNull()
            Me(Me.tablePackingList.ShippingAddressMemoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBinLocationNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.BinLocationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBinLocationNull()
            Me(Me.tablePackingList.BinLocationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsManfNameNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.ManfNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetManfNameNull()
            Me(Me.tablePackingList.ManfNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmailAddressNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.EmailAddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmailAddressNull()
            Me(Me.tablePackingList.EmailAddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPhoneNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.PhoneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPhoneNull()
            Me(Me.tablePackingList.PhoneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFaxNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.FaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFaxNull()
            Me(Me.tablePackingList.FaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBatchCodeNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.BatchCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBatchCodeNull()
            Me(Me.tablePackingList.BatchCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRevNumNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.RevNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRevNumNull()
            Me(Me.tablePackingList.RevNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSalesOrderItemNumNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.SalesOrderItemNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSalesOrderItemNumNull()
            Me(Me.tablePackingList.SalesOrderItemNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateDueNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.DateDueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateDueNull()
            Me(Me.tablePackingList.DateDueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSerialNumberNull() As Boolean
            Return Me.IsNull(Me.tablePackingList.SerialNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSerialNumberNull()
            Me(Me.tablePackingList.SerialNumberColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class PrintLabelsRow
        Inherits Global.System.Data.DataRow
        
        Private tablePrintLabels As PrintLabelsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePrintLabels = CType(Me.Table,PrintLabelsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StockNum() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintLabels.StockNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StockNum' in table 'PrintLabels' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintLabels.StockNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ManfPartNum() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintLabels.ManfPartNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ManfPartNum' in table 'PrintLabels' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintLabels.ManfPartNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BinLocation() As String
            Get
                Try 
                    Return CType(Me(Me.tablePrintLabels.BinLocationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BinLocation' in table 'PrintLabels' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePrintLabels.BinLocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStockNumNull() As Boolean
            Return Me.IsNull(Me.tablePrintLabels.StockNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStockNumNull()
            Me(Me.tablePrintLabels.StockNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsManfPartNumNull() As Boolean
            Return Me.IsNull(Me.tablePrintLabels.ManfPartNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetManfPartNumNull()
            Me(Me.tablePrintLabels.ManfPartNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBinLocationNull() As Boolean
            Return Me.IsNull(Me.tablePrintLabels.BinLocationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBinLocationNull()
            Me(Me.tablePrintLabels.BinLocationColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class OperationTemplateRow
        Inherits Global.System.Data.DataRow
        
        Private tableOperationTemplate As OperationTemplateDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOperationTemplate = CType(Me.Table,OperationTemplateDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TemplateName() As String
            Get
                Try 
                    Return CType(Me(Me.tableOperationTemplate.TemplateNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TemplateName' in table 'OperationTemplate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOperationTemplate.TemplateNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OperationName() As String
            Get
                Try 
                    Return CType(Me(Me.tableOperationTemplate.OperationNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OperationName' in table 'OperationTemplate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOperationTemplate.OperationNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemNum() As Long
            Get
                Try 
                    Return CType(Me(Me.tableOperationTemplate.ItemNumColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemNum' in table 'OperationTemplate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableOperationTemplate.ItemNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTemplateNameNull() As Boolean
            Return Me.IsNull(Me.tableOperationTemplate.TemplateNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTemplateNameNull()
            Me(Me.tableOperationTemplate.TemplateNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOperationNameNull() As Boolean
            Return Me.IsNull(Me.tableOperationTemplate.OperationNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOperationNameNull()
            Me(Me.tableOperationTemplate.OperationNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemNumNull() As Boolean
            Return Me.IsNull(Me.tableOperationTemplate.ItemNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemNumNull()
            Me(Me.tableOperationTemplate.ItemNumColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ProcessSignoffTemplateRow
        Inherits Global.System.Data.DataRow
        
        Private tableProcessSignoffTemplate As ProcessSignoffTemplateDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableProcessSignoffTemplate = CType(Me.Table,ProcessSignoffTemplateDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TemplateName() As String
            Get
                Try 
                    Return CType(Me(Me.tableProcessSignoffTemplate.TemplateNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TemplateName' in table 'ProcessSignoffTemplate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProcessSignoffTemplate.TemplateNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProcessSignoffName() As String
            Get
                Try 
                    Return CType(Me(Me.tableProcessSignoffTemplate.ProcessSignoffNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProcessSignoffName' in table 'ProcessSignoffTemplate' is DB" & _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableProcessSignoffTemplate.ProcessSignoffNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemNum() As Long
            Get
                Try 
                    Return CType(Me(Me.tableProcessSignoffTemplate.ItemNumColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemNum' in table 'ProcessSignoffTemplate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableProcessSignoffTemplate.ItemNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTemplateNameNull() As Boolean
            Return Me.IsNull(Me.tableProcessSignoffTemplate.TemplateNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTemplateNameNull()
            Me(Me.tableProcessSignoffTemplate.TemplateNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProcessSignoffNameNull() As Boolean
            Return Me.IsNull(Me.tableProcessSignoffTemplate.ProcessSignoffNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProcessSignoffNameNull()
            Me(Me.tableProcessSignoffTemplate.ProcessSignoffNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemNumNull() As Boolean
            Return Me.IsNull(Me.tableProcessSignoffTemplate.ItemNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemNumNull()
            Me(Me.tableProcessSignoffTemplate.ItemNumColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class WorkOrderTemplateRow
        Inherits Global.System.Data.DataRow
        
        Private tableWorkOrderTemplate As WorkOrderTemplateDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableWorkOrderTemplate = CType(Me.Table,WorkOrderTemplateDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AssemblyNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTemplate.AssemblyNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyNumber' in table 'WorkOrderTemplate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTemplate.AssemblyNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AssemblyName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTemplate.AssemblyNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyName' in table 'WorkOrderTemplate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTemplate.AssemblyNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qty() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTemplate.QtyColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty' in table 'WorkOrderTemplate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTemplate.QtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TemplateName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTemplate.TemplateNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TemplateName' in table 'WorkOrderTemplate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTemplate.TemplateNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OffsetDays() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTemplate.OffsetDaysColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OffsetDays' in table 'WorkOrderTemplate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTemplate.OffsetDaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SubLevel() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTemplate.SubLevelColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SubLevel' in table 'WorkOrderTemplate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTemplate.SubLevelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsPiecePart() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTemplate.IsPiecePartColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsPiecePart' in table 'WorkOrderTemplate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTemplate.IsPiecePartColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DropShip() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTemplate.DropShipColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DropShip' in table 'WorkOrderTemplate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTemplate.DropShipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CostCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTemplate.CostCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CostCode' in table 'WorkOrderTemplate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTemplate.CostCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccountNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTemplate.AccountNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountNum' in table 'WorkOrderTemplate' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTemplate.AccountNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAssemblyNumberNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTemplate.AssemblyNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssemblyNumberNull()
            Me(Me.tableWorkOrderTemplate.AssemblyNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAssemblyNameNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTemplate.AssemblyNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssemblyNameNull()
            Me(Me.tableWorkOrderTemplate.AssemblyNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQtyNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTemplate.QtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQtyNull()
            Me(Me.tableWorkOrderTemplate.QtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTemplateNameNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTemplate.TemplateNameColumn)
        End Function
        
    End Class
    
End Class
