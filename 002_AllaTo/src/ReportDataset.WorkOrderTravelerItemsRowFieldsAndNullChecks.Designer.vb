Option Strict Off
Option Explicit On

Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class WorkOrderTravelerItemsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemInfoBoxTxt2() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.ItemInfoBoxTxt2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemInfoBoxTxt2' in table 'WorkOrderTravelerItems' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.ItemInfoBoxTxt2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TechName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.TechNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TechName' in table 'WorkOrderTravelerItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.TechNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StartStop() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.StartStopColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StartStop' in table 'WorkOrderTravelerItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.StartStopColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Time_Date() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.Time_DateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Time_Date' in table 'WorkOrderTravelerItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.Time_DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Footer() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.FooterColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Footer' in table 'WorkOrderTravelerItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.FooterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompletionSignOff() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.CompletionSignOffColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompletionSignOff' in table 'WorkOrderTravelerItems' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.CompletionSignOffColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TechnicianSignOff() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.TechnicianSignOffColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TechnicianSignOff' in table 'WorkOrderTravelerItems' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.TechnicianSignOffColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InspectionSignOff() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.InspectionSignOffColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InspectionSignOff' in table 'WorkOrderTravelerItems' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.InspectionSignOffColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompletionSignOffSig() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.CompletionSignOffSigColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompletionSignOffSig' in table 'WorkOrderTravelerItems' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.CompletionSignOffSigColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TechnicianSignOffSig() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.TechnicianSignOffSigColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TechnicianSignOffSig' in table 'WorkOrderTravelerItems' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.TechnicianSignOffSigColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InspectionSignOffSig() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.InspectionSignOffSigColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InspectionSignOffSig' in table 'WorkOrderTravelerItems' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.InspectionSignOffSigColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReturnToService() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.ReturnToServiceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReturnToService' in table 'WorkOrderTravelerItems' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.ReturnToServiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompletionSignOffStampImage() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.CompletionSignOffStampImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompletionSignOffStampImage' in table 'WorkOrderTravelerItem"& _ 
                            "s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.CompletionSignOffStampImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TechnicianSignOffStampImage() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.TechnicianSignOffStampImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TechnicianSignOffStampImage' in table 'WorkOrderTravelerItem"& _ 
                            "s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.TechnicianSignOffStampImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InspectionSignOffStampImage() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.InspectionSignOffStampImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InspectionSignOffStampImage' in table 'WorkOrderTravelerItem"& _ 
                            "s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.InspectionSignOffStampImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkOrderTravelerNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.WorkOrderTravelerNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkOrderTravelerNumNull()
            Me(Me.tableWorkOrderTravelerItems.WorkOrderTravelerNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkOrderTravelerNameNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.WorkOrderTravelerNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkOrderTravelerNameNull()
            Me(Me.tableWorkOrderTravelerItems.WorkOrderTravelerNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWOTotalHoursNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.WOTotalHoursColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWOTotalHoursNull()
            Me(Me.tableWorkOrderTravelerItems.WOTotalHoursColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWOTotalCostNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.WOTotalCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWOTotalCostNull()
            Me(Me.tableWorkOrderTravelerItems.WOTotalCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWOClosedTxtNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.WOClosedTxtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWOClosedTxtNull()
            Me(Me.tableWorkOrderTravelerItems.WOClosedTxtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWOCommentNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.WOCommentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWOCommentNull()
            Me(Me.tableWorkOrderTravelerItems.WOCommentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWODateCreatedNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.WODateCreatedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWODateCreatedNull()
            Me(Me.tableWorkOrderTravelerItems.WODateCreatedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWODateClosedNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.WODateClosedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWODateClosedNull()
            Me(Me.tableWorkOrderTravelerItems.WODateClosedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCustomerNameNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.CustomerNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCustomerNameNull()
            Me(Me.tableWorkOrderTravelerItems.CustomerNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDueDateNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.DueDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDueDateNull()
            Me(Me.tableWorkOrderTravelerItems.DueDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserDef1Null() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.UserDef1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserDef1Null()
            Me(Me.tableWorkOrderTravelerItems.UserDef1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserDef2Null() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.UserDef2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserDef2Null()
            Me(Me.tableWorkOrderTravelerItems.UserDef2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserDef3Null() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.UserDef3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserDef3Null()
            Me(Me.tableWorkOrderTravelerItems.UserDef3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserDef4Null() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.UserDef4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserDef4Null()
            Me(Me.tableWorkOrderTravelerItems.UserDef4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAssemblyNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.AssemblyNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssemblyNumNull()
            Me(Me.tableWorkOrderTravelerItems.AssemblyNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAssemblyNameNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.AssemblyNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssemblyNameNull()
            Me(Me.tableWorkOrderTravelerItems.AssemblyNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRevNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.RevNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRevNumNull()
            Me(Me.tableWorkOrderTravelerItems.RevNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemQtyNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.ItemQtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemQtyNull()
            Me(Me.tableWorkOrderTravelerItems.ItemQtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemCommentNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.ItemCommentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemCommentNull()
            Me(Me.tableWorkOrderTravelerItems.ItemCommentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOperationNameNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.OperationNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOperationNameNull()
            Me(Me.tableWorkOrderTravelerItems.OperationNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProcessSignoffNameNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.ProcessSignoffNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProcessSignoffNameNull()
            Me(Me.tableWorkOrderTravelerItems.ProcessSignoffNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOperationEmployeeMemoNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.OperationEmployeeMemoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOperationEmployeeMemoNull()
            Me(Me.tableWorkOrderTravelerItems.OperationEmployeeMemoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProcessSignoffEmployeeMemoNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.ProcessSignoffEmployeeMemoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProcessSignoffEmployeeMemoNull()
            Me(Me.tableWorkOrderTravelerItems.ProcessSignoffEmployeeMemoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemInfoBoxTxt1Null() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.ItemInfoBoxTxt1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemInfoBoxTxt1Null()
            Me(Me.tableWorkOrderTravelerItems.ItemInfoBoxTxt1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCustomerMemoNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.CustomerMemoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCustomerMemoNull()
            Me(Me.tableWorkOrderTravelerItems.CustomerMemoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSerialNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.SerialNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSerialNumNull()
            Me(Me.tableWorkOrderTravelerItems.SerialNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLogoImageNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.LogoImageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLogoImageNull()
            Me(Me.tableWorkOrderTravelerItems.LogoImageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNextServiceNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.NextServiceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNextServiceNull()
            Me(Me.tableWorkOrderTravelerItems.NextServiceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCustomerOrderNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.CustomerOrderNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCustomerOrderNumNull()
            Me(Me.tableWorkOrderTravelerItems.CustomerOrderNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkStatusNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.WorkStatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkStatusNull()
            Me(Me.tableWorkOrderTravelerItems.WorkStatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOperationCommentNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.OperationCommentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOperationCommentNull()
            Me(Me.tableWorkOrderTravelerItems.OperationCommentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOperationItemNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.OperationItemNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOperationItemNumNull()
            Me(Me.tableWorkOrderTravelerItems.OperationItemNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSignOffItemNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.SignOffItemNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSignOffItemNumNull()
            Me(Me.tableWorkOrderTravelerItems.SignOffItemNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyNameNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.CompanyNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyNameNull()
            Me(Me.tableWorkOrderTravelerItems.CompanyNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyStreetNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.CompanyStreetColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyStreetNull()
            Me(Me.tableWorkOrderTravelerItems.CompanyStreetColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyCityNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.CompanyCityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyCityNull()
            Me(Me.tableWorkOrderTravelerItems.CompanyCityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyStateNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.CompanyStateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyStateNull()
            Me(Me.tableWorkOrderTravelerItems.CompanyStateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyZipNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.CompanyZipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyZipNull()
            Me(Me.tableWorkOrderTravelerItems.CompanyZipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyPhoneNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.CompanyPhoneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyPhoneNull()
            Me(Me.tableWorkOrderTravelerItems.CompanyPhoneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyFaxNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.CompanyFaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyFaxNull()
            Me(Me.tableWorkOrderTravelerItems.CompanyFaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemInfoBoxTxt2Null() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.ItemInfoBoxTxt2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemInfoBoxTxt2Null()
            Me(Me.tableWorkOrderTravelerItems.ItemInfoBoxTxt2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTechNameNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.TechNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTechNameNull()
            Me(Me.tableWorkOrderTravelerItems.TechNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStartStopNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems.StartStopColumn)
        End Function
        
    End Class
    
End Class
