Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QBPurchaseReceiveDateFindRow
        Inherits Global.System.Data.DataRow
        
        Private tableQBPurchaseReceiveDateFind As QBPurchaseReceiveDateFindDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalQBReceived() As Long
            Get
                Try 
                    Return CType(Me(Me.tableQBPurchaseReceiveDateFind.TotalQBReceivedColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalQBReceived' in table 'QBPurchaseReceiveDateFind' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQBPurchaseReceiveDateFind.TotalQBReceivedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TxnLineID() As String
            Get
                Try 
                    Return CType(Me(Me.tableQBPurchaseReceiveDateFind.TxnLineIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TxnLineID' in table 'QBPurchaseReceiveDateFind' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQBPurchaseReceiveDateFind.TxnLineIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateToRecv() As Date
            Get
                Try 
                    Return CType(Me(Me.tableQBPurchaseReceiveDateFind.DateToRecvColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateToRecv' in table 'QBPurchaseReceiveDateFind' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQBPurchaseReceiveDateFind.DateToRecvColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PridaniaLineItemClosed() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableQBPurchaseReceiveDateFind.PridaniaLineItemClosedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PridaniaLineItemClosed' in table 'QBPurchaseReceiveDateFind' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableQBPurchaseReceiveDateFind.PridaniaLineItemClosedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PridaniaPurchaseQty() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableQBPurchaseReceiveDateFind.PridaniaPurchaseQtyColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PridaniaPurchaseQty' in table 'QBPurchaseReceiveDateFind' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableQBPurchaseReceiveDateFind.PridaniaPurchaseQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalPridaniaReceivedNull() As Boolean
            Return Me.IsNull(Me.tableQBPurchaseReceiveDateFind.TotalPridaniaReceivedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalPridaniaReceivedNull()
            Me(Me.tableQBPurchaseReceiveDateFind.TotalPridaniaReceivedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalQBReceivedNull() As Boolean
            Return Me.IsNull(Me.tableQBPurchaseReceiveDateFind.TotalQBReceivedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalQBReceivedNull()
            Me(Me.tableQBPurchaseReceiveDateFind.TotalQBReceivedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTxnLineIDNull() As Boolean
            Return Me.IsNull(Me.tableQBPurchaseReceiveDateFind.TxnLineIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTxnLineIDNull()
            Me(Me.tableQBPurchaseReceiveDateFind.TxnLineIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateToRecvNull() As Boolean
            Return Me.IsNull(Me.tableQBPurchaseReceiveDateFind.DateToRecvColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateToRecvNull()
            Me(Me.tableQBPurchaseReceiveDateFind.DateToRecvColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPridaniaLineItemClosedNull() As Boolean
            Return Me.IsNull(Me.tableQBPurchaseReceiveDateFind.PridaniaLineItemClosedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPridaniaLineItemClosedNull()
            Me(Me.tableQBPurchaseReceiveDateFind.PridaniaLineItemClosedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPridaniaPurchaseQtyNull() As Boolean
            Return Me.IsNull(Me.tableQBPurchaseReceiveDateFind.PridaniaPurchaseQtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPridaniaPurchaseQtyNull()
            Me(Me.tableQBPurchaseReceiveDateFind.PridaniaPurchaseQtyColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class RMARow
        Inherits Global.System.Data.DataRow
        
        Private tableRMA As RMADataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRMA = CType(Me.Table,RMADataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RMANum() As String
            Get
                Try 
                    Return CType(Me(Me.tableRMA.RMANumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RMANum' in table 'RMA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRMA.RMANumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RMAName() As String
            Get
                Try 
                    Return CType(Me(Me.tableRMA.RMANameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RMAName' in table 'RMA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRMA.RMANameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RMAComment() As String
            Get
                Try 
                    Return CType(Me(Me.tableRMA.RMACommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RMAComment' in table 'RMA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRMA.RMACommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RMADateCreated() As Date
            Get
                Try 
                    Return CType(Me(Me.tableRMA.RMADateCreatedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RMADateCreated' in table 'RMA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRMA.RMADateCreatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CustomerName() As String
            Get
                Try 
                    Return CType(Me(Me.tableRMA.CustomerNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CustomerName' in table 'RMA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRMA.CustomerNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DueDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableRMA.DueDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DueDate' in table 'RMA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRMA.DueDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserDef1() As String
            Get
                Try 
                    Return CType(Me(Me.tableRMA.UserDef1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserDef1' in table 'RMA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRMA.UserDef1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserDef2() As String
            Get
                Try 
                    Return CType(Me(Me.tableRMA.UserDef2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserDef2' in table 'RMA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRMA.UserDef2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserDef3() As String
            Get
                Try 
                    Return CType(Me(Me.tableRMA.UserDef3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserDef3' in table 'RMA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRMA.UserDef3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserDef4() As String
            Get
                Try 
                    Return CType(Me(Me.tableRMA.UserDef4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserDef4' in table 'RMA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRMA.UserDef4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SerialNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableRMA.SerialNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SerialNum' in table 'RMA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRMA.SerialNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CustomerOrderNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableRMA.CustomerOrderNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CustomerOrderNum' in table 'RMA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRMA.CustomerOrderNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WorkStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableRMA.WorkStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkStatus' in table 'RMA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRMA.WorkStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AssemblyNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableRMA.AssemblyNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyNum' in table 'RMA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRMA.AssemblyNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AssemblyName() As String
            Get
                Try 
                    Return CType(Me(Me.tableRMA.AssemblyNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyName' in table 'RMA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRMA.AssemblyNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RevNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableRMA.RevNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RevNum' in table 'RMA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRMA.RevNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemQty() As Long
            Get
                Try 
                    Return CType(Me(Me.tableRMA.ItemQtyColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemQty' in table 'RMA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRMA.ItemQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemComment() As String
            Get
                Try 
                    Return CType(Me(Me.tableRMA.ItemCommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemComment' in table 'RMA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRMA.ItemCommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WorkOrderTravelerNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableRMA.WorkOrderTravelerNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkOrderTravelerNum' in table 'RMA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRMA.WorkOrderTravelerNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ManfPartNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableRMA.ManfPartNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ManfPartNum' in table 'RMA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRMA.ManfPartNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WO_Open_Closed() As String
            Get
                Try 
                    Return CType(Me(Me.tableRMA.WO_Open_ClosedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WO_Open_Closed' in table 'RMA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRMA.WO_Open_ClosedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WODateCreated() As Date
            Get
                Try 
                    Return CType(Me(Me.tableRMA.WODateCreatedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WODateCreated' in table 'RMA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRMA.WODateCreatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WODateClosed() As Date
            Get
                Try 
                    Return CType(Me(Me.tableRMA.WODateClosedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WODateClosed' in table 'RMA' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRMA.WODateClosedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRMANumNull() As Boolean
            Return Me.IsNull(Me.tableRMA.RMANumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRMANumNull()
            Me(Me.tableRMA.RMANumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRMANameNull() As Boolean
            Return Me.IsNull(Me.tableRMA.RMANameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRMANameNull()
            Me(Me.tableRMA.RMANameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRMACommentNull() As Boolean
            Return Me.IsNull(Me.tableRMA.RMACommentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRMACommentNull()
            Me(Me.tableRMA.RMACommentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRMADateCreatedNull() As Boolean
            Return Me.IsNull(Me.tableRMA.RMADateCreatedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRMADateCreatedNull()
            Me(Me.tableRMA.RMADateCreatedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCustomerNameNull() As Boolean
            Return Me.IsNull(Me.tableRMA.CustomerNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCustomerNameNull()
            Me(Me.tableRMA.CustomerNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDueDateNull() As Boolean
            Return Me.IsNull(Me.tableRMA.DueDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDueDateNull()
            Me(Me.tableRMA.DueDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserDef1Null() As Boolean
            Return Me.IsNull(Me.tableRMA.UserDef1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserDef1Null()
            Me(Me.tableRMA.UserDef1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserDef2Null() As Boolean
            Return Me.IsNull(Me.tableRMA.UserDef2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserDef2Null()
            Me(Me.tableRMA.UserDef2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserDef3Null() As Boolean
            Return Me.IsNull(Me.tableRMA.UserDef3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserDef3Null()
            Me(Me.tableRMA.UserDef3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserDef4Null() As Boolean
            Return Me.IsNull(Me.tableRMA.UserDef4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserDef4Null()
            Me(Me.tableRMA.UserDef4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSerialNumNull() As Boolean
            Return Me.IsNull(Me.tableRMA.SerialNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSerialNumNull()
            Me(Me.tableRMA.SerialNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCustomerOrderNumNull() As Boolean
            Return Me.IsNull(Me.tableRMA.CustomerOrderNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCustomerOrderNumNull()
            Me(Me.tableRMA.CustomerOrderNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkStatusNull() As Boolean
            Return Me.IsNull(Me.tableRMA.WorkStatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkStatusNull()
            Me(Me.tableRMA.WorkStatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAssemblyNumNull() As Boolean
            Return Me.IsNull(Me.tableRMA.AssemblyNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssemblyNumNull()
            Me(Me.tableRMA.AssemblyNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAssemblyNameNull() As Boolean
            Return Me.IsNull(Me.tableRMA.AssemblyNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssemblyNameNull()
            Me(Me.tableRMA.AssemblyNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRevNumNull() As Boolean
            Return Me.IsNull(Me.tableRMA.RevNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRevNumNull()
            Me(Me.tableRMA.RevNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemQtyNull() As Boolean
            Return Me.IsNull(Me.tableRMA.ItemQtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemQtyNull()
            Me(Me.tableRMA.ItemQtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemCommentNull() As Boolean
            Return Me.IsNull(Me.tableRMA.ItemCommentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemCommentNull()
            Me(Me.tableRMA.ItemCommentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkOrderTravelerNumNull() As Boolean
            Return Me.IsNull(Me.tableRMA.WorkOrderTravelerNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkOrderTravelerNumNull()
            Me(Me.tableRMA.WorkOrderTravelerNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsManfPartNumNull() As Boolean
            Return Me.IsNull(Me.tableRMA.ManfPartNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetManfPartNumNull()
            Me(Me.tableRMA.ManfPartNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWO_Open_ClosedNull() As Boolean
            Return Me.IsNull(Me.tableRMA.WO_Open_ClosedColumn)
        End Function
        
    End Class
    
End Class
