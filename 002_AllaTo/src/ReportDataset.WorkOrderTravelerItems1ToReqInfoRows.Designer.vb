Option Strict Off
Option Explicit On

Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class WorkOrderTravelerItems1Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSignOffItemNumNull()
            Me(Me.tableWorkOrderTravelerItems1.SignOffItemNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyNameNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.CompanyNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyNameNull()
            Me(Me.tableWorkOrderTravelerItems1.CompanyNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyStreetNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.CompanyStreetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyStreetNull()
            Me(Me.tableWorkOrderTravelerItems1.CompanyStreetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyCityNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.CompanyCityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyCityNull()
            Me(Me.tableWorkOrderTravelerItems1.CompanyCityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyStateNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.CompanyStateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyStateNull()
            Me(Me.tableWorkOrderTravelerItems1.CompanyStateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyZipNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.CompanyZipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyZipNull()
            Me(Me.tableWorkOrderTravelerItems1.CompanyZipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyPhoneNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.CompanyPhoneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyPhoneNull()
            Me(Me.tableWorkOrderTravelerItems1.CompanyPhoneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyFaxNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.CompanyFaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyFaxNull()
            Me(Me.tableWorkOrderTravelerItems1.CompanyFaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemInfoBoxTxt2Null() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.ItemInfoBoxTxt2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemInfoBoxTxt2Null()
            Me(Me.tableWorkOrderTravelerItems1.ItemInfoBoxTxt2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTechNameNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.TechNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTechNameNull()
            Me(Me.tableWorkOrderTravelerItems1.TechNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStartStopNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.StartStopColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStartStopNull()
            Me(Me.tableWorkOrderTravelerItems1.StartStopColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTime_DateNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.Time_DateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTime_DateNull()
            Me(Me.tableWorkOrderTravelerItems1.Time_DateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFooterNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.FooterColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFooterNull()
            Me(Me.tableWorkOrderTravelerItems1.FooterColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompletionSignOffNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.CompletionSignOffColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompletionSignOffNull()
            Me(Me.tableWorkOrderTravelerItems1.CompletionSignOffColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTechnicianSignOffNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.TechnicianSignOffColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTechnicianSignOffNull()
            Me(Me.tableWorkOrderTravelerItems1.TechnicianSignOffColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInspectionSignOffNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.InspectionSignOffColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInspectionSignOffNull()
            Me(Me.tableWorkOrderTravelerItems1.InspectionSignOffColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompletionSignOffSigNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.CompletionSignOffSigColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompletionSignOffSigNull()
            Me(Me.tableWorkOrderTravelerItems1.CompletionSignOffSigColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTechnicianSignOffSigNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.TechnicianSignOffSigColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTechnicianSignOffSigNull()
            Me(Me.tableWorkOrderTravelerItems1.TechnicianSignOffSigColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInspectionSignOffSigNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.InspectionSignOffSigColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInspectionSignOffSigNull()
            Me(Me.tableWorkOrderTravelerItems1.InspectionSignOffSigColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReturnToServiceNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.ReturnToServiceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReturnToServiceNull()
            Me(Me.tableWorkOrderTravelerItems1.ReturnToServiceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStampImageNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.StampImageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStampImageNull()
            Me(Me.tableWorkOrderTravelerItems1.StampImageColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class WorkOrderTravelerReqInfoRow
        Inherits Global.System.Data.DataRow
        
        Private tableWorkOrderTravelerReqInfo As WorkOrderTravelerReqInfoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableWorkOrderTravelerReqInfo = CType(Me.Table,WorkOrderTravelerReqInfoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WorkOrderTravelerNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.WorkOrderTravelerNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkOrderTravelerNum' in table 'WorkOrderTravelerReqInfo' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.WorkOrderTravelerNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WorkOrderTravelerName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.WorkOrderTravelerNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkOrderTravelerName' in table 'WorkOrderTravelerReqInfo' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.WorkOrderTravelerNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WOTotalHours() As Double
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.WOTotalHoursColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WOTotalHours' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.WOTotalHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WOTotalCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.WOTotalCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WOTotalCost' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.WOTotalCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WOClosedTxt() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.WOClosedTxtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WOClosedTxt' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.WOClosedTxtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WOComment() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.WOCommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WOComment' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.WOCommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WODateCreated() As Date
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.WODateCreatedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WODateCreated' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.WODateCreatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WODateClosed() As Date
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.WODateClosedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WODateClosed' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.WODateClosedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CustomerName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.CustomerNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CustomerName' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.CustomerNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DueDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.DueDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DueDate' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.DueDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RevNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.RevNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RevNum' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.RevNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemQty() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.ItemQtyColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemQty' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.ItemQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemComment() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.ItemCommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemComment' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.ItemCommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemInfoBoxTxt1() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.ItemInfoBoxTxt1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemInfoBoxTxt1' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.ItemInfoBoxTxt1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CustomerMemo() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.CustomerMemoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CustomerMemo' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.CustomerMemoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SerialNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.SerialNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SerialNum' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.SerialNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LogoImage() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.LogoImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LogoImage' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.LogoImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NextService() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.NextServiceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NextService' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.NextServiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CustomerOrderNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.CustomerOrderNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CustomerOrderNum' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.CustomerOrderNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WorkStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.WorkStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkStatus' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.WorkStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.CompanyNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompanyName' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.CompanyNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyStreet() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.CompanyStreetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompanyStreet' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.CompanyStreetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyCity() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.CompanyCityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompanyCity' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.CompanyCityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyState() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.CompanyStateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompanyState' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.CompanyStateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyZip() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.CompanyZipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompanyZip' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.CompanyZipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyPhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.CompanyPhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompanyPhone' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.CompanyPhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyFax() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerReqInfo.CompanyFaxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompanyFax' in table 'WorkOrderTravelerReqInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerReqInfo.CompanyFaxColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
