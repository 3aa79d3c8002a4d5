Option Strict Off
Option Explicit On

Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class WorkOrderTravelerItemsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStartStopNull()
            Me(Me.tableWorkOrderTravelerItems.StartStopColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTime_DateNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.Time_DateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTime_DateNull()
            Me(Me.tableWorkOrderTravelerItems.Time_DateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFooterNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.FooterColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFooterNull()
            Me(Me.tableWorkOrderTravelerItems.FooterColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompletionSignOffNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.CompletionSignOffColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompletionSignOffNull()
            Me(Me.tableWorkOrderTravelerItems.CompletionSignOffColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTechnicianSignOffNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.TechnicianSignOffColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTechnicianSignOffNull()
            Me(Me.tableWorkOrderTravelerItems.TechnicianSignOffColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInspectionSignOffNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.InspectionSignOffColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInspectionSignOffNull()
            Me(Me.tableWorkOrderTravelerItems.InspectionSignOffColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompletionSignOffSigNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.CompletionSignOffSigColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompletionSignOffSigNull()
            Me(Me.tableWorkOrderTravelerItems.CompletionSignOffSigColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTechnicianSignOffSigNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.TechnicianSignOffSigColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTechnicianSignOffSigNull()
            Me(Me.tableWorkOrderTravelerItems.TechnicianSignOffSigColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInspectionSignOffSigNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.InspectionSignOffSigColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInspectionSignOffSigNull()
            Me(Me.tableWorkOrderTravelerItems.InspectionSignOffSigColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReturnToServiceNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.ReturnToServiceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReturnToServiceNull()
            Me(Me.tableWorkOrderTravelerItems.ReturnToServiceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompletionSignOffStampImageNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.CompletionSignOffStampImageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompletionSignOffStampImageNull()
            Me(Me.tableWorkOrderTravelerItems.CompletionSignOffStampImageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTechnicianSignOffStampImageNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.TechnicianSignOffStampImageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTechnicianSignOffStampImageNull()
            Me(Me.tableWorkOrderTravelerItems.TechnicianSignOffStampImageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInspectionSignOffStampImageNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.InspectionSignOffStampImageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInspectionSignOffStampImageNull()
            Me(Me.tableWorkOrderTravelerItems.InspectionSignOffStampImageColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class WorkOrderTravelerItems1Row
        Inherits Global.System.Data.DataRow
        
        Private tableWorkOrderTravelerItems1 As WorkOrderTravelerItems1DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableWorkOrderTravelerItems1 = CType(Me.Table,WorkOrderTravelerItems1DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WorkOrderTravelerNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.WorkOrderTravelerNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkOrderTravelerNum' in table 'WorkOrderTravelerItems1' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.WorkOrderTravelerNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WorkOrderTravelerName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.WorkOrderTravelerNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkOrderTravelerName' in table 'WorkOrderTravelerItems1' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.WorkOrderTravelerNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WOTotalHours() As Double
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.WOTotalHoursColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WOTotalHours' in table 'WorkOrderTravelerItems1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.WOTotalHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WOTotalCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.WOTotalCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WOTotalCost' in table 'WorkOrderTravelerItems1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.WOTotalCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WOClosedTxt() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.WOClosedTxtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WOClosedTxt' in table 'WorkOrderTravelerItems1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.WOClosedTxtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WOComment() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.WOCommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WOComment' in table 'WorkOrderTravelerItems1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.WOCommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WODateCreated() As Date
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.WODateCreatedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WODateCreated' in table 'WorkOrderTravelerItems1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.WODateCreatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WODateClosed() As Date
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.WODateClosedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WODateClosed' in table 'WorkOrderTravelerItems1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.WODateClosedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CustomerName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.CustomerNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CustomerName' in table 'WorkOrderTravelerItems1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.CustomerNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DueDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.DueDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DueDate' in table 'WorkOrderTravelerItems1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.DueDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserDef1() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.UserDef1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserDef1' in table 'WorkOrderTravelerItems1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.UserDef1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserDef2() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.UserDef2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserDef2' in table 'WorkOrderTravelerItems1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.UserDef2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserDef3() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.UserDef3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserDef3' in table 'WorkOrderTravelerItems1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.UserDef3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserDef4() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.UserDef4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserDef4' in table 'WorkOrderTravelerItems1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.UserDef4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AssemblyNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.AssemblyNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyNum' in table 'WorkOrderTravelerItems1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.AssemblyNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AssemblyName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.AssemblyNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyName' in table 'WorkOrderTravelerItems1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.AssemblyNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RevNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.RevNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RevNum' in table 'WorkOrderTravelerItems1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.RevNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemQty() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.ItemQtyColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemQty' in table 'WorkOrderTravelerItems1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.ItemQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemComment() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.ItemCommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemComment' in table 'WorkOrderTravelerItems1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.ItemCommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OperationName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.OperationNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OperationName' in table 'WorkOrderTravelerItems1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.OperationNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProcessSignoffName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.ProcessSignoffNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProcessSignoffName' in table 'WorkOrderTravelerItems1' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.ProcessSignoffNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OperationEmployeeMemo() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.OperationEmployeeMemoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OperationEmployeeMemo' in table 'WorkOrderTravelerItems1' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.OperationEmployeeMemoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProcessSignoffEmployeeMemo() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.ProcessSignoffEmployeeMemoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProcessSignoffEmployeeMemo' in table 'WorkOrderTravelerItems1'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.ProcessSignoffEmployeeMemoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemInfoBoxTxt1() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.ItemInfoBoxTxt1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemInfoBoxTxt1' in table 'WorkOrderTravelerItems1' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.ItemInfoBoxTxt1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CustomerMemo() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.CustomerMemoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CustomerMemo' in table 'WorkOrderTravelerItems1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.CustomerMemoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SerialNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.SerialNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SerialNum' in table 'WorkOrderTravelerItems1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.SerialNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LogoImage() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.LogoImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LogoImage' in table 'WorkOrderTravelerItems1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.LogoImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NextService() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.NextServiceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NextService' in table 'WorkOrderTravelerItems1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.NextServiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CustomerOrderNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.CustomerOrderNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CustomerOrderNum' in table 'WorkOrderTravelerItems1' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.CustomerOrderNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WorkStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.WorkStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkStatus' in table 'WorkOrderTravelerItems1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.WorkStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OperationComment() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.OperationCommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OperationComment' in table 'WorkOrderTravelerItems1' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.OperationCommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OperationItemNum() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.OperationItemNumColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OperationItemNum' in table 'WorkOrderTravelerItems1' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.OperationItemNumColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
