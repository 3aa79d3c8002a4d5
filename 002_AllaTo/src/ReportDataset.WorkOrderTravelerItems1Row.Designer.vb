Option Strict Off
Option Explicit On

Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class WorkOrderTravelerItems1Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SignOffItemNum() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.SignOffItemNumColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SignOffItemNum' in table 'WorkOrderTravelerItems1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.SignOffItemNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.CompanyNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompanyName' in table 'WorkOrderTravelerItems1' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.CompanyNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyStreet() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.CompanyStreetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompanyStreet' in table 'WorkOrderTravelerItems1' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.CompanyStreetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyCity() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.CompanyCityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompanyCity' in table 'WorkOrderTravelerItems1' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.CompanyCityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyState() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.CompanyStateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompanyState' in table 'WorkOrderTravelerItems1' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.CompanyStateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyZip() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.CompanyZipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompanyZip' in table 'WorkOrderTravelerItems1' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.CompanyZipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyPhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.CompanyPhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompanyPhone' in table 'WorkOrderTravelerItems1' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.CompanyPhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyFax() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.CompanyFaxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompanyFax' in table 'WorkOrderTravelerItems1' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.CompanyFaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemInfoBoxTxt2() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.ItemInfoBoxTxt2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemInfoBoxTxt2' in table 'WorkOrderTravelerItems1' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.ItemInfoBoxTxt2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TechName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.TechNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TechName' in table 'WorkOrderTravelerItems1' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.TechNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StartStop() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.StartStopColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StartStop' in table 'WorkOrderTravelerItems1' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.StartStopColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Time_Date() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.Time_DateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Time_Date' in table 'WorkOrderTravelerItems1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.Time_DateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Footer() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.FooterColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Footer' in table 'WorkOrderTravelerItems1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.FooterColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompletionSignOff() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.CompletionSignOffColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompletionSignOff' in table 'WorkOrderTravelerItems1' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.CompletionSignOffColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TechnicianSignOff() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.TechnicianSignOffColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TechnicianSignOff' in table 'WorkOrderTravelerItems1' is "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.TechnicianSignOffColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InspectionSignOff() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.InspectionSignOffColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InspectionSignOff' in table 'WorkOrderTravelerItems1' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.InspectionSignOffColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompletionSignOffSig() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.CompletionSignOffSigColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompletionSignOffSig' in table 'WorkOrderTravelerItems1' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.CompletionSignOffSigColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TechnicianSignOffSig() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.TechnicianSignOffSigColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TechnicianSignOffSig' in table 'WorkOrderTravelerItems1' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.TechnicianSignOffSigColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InspectionSignOffSig() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.InspectionSignOffSigColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InspectionSignOffSig' in table 'WorkOrderTravelerItems1' is"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.InspectionSignOffSigColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReturnToService() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.ReturnToServiceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReturnToService' in table 'WorkOrderTravelerItems1' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.ReturnToServiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StampImage() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems1.StampImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StampImage' in table 'WorkOrderTravelerItems1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems1.StampImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkOrderTravelerNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.WorkOrderTravelerNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkOrderTravelerNumNull()
            Me(Me.tableWorkOrderTravelerItems1.WorkOrderTravelerNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkOrderTravelerNameNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.WorkOrderTravelerNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkOrderTravelerNameNull()
            Me(Me.tableWorkOrderTravelerItems1.WorkOrderTravelerNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWOTotalHoursNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.WOTotalHoursColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWOTotalHoursNull()
            Me(Me.tableWorkOrderTravelerItems1.WOTotalHoursColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWOTotalCostNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.WOTotalCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWOTotalCostNull()
            Me(Me.tableWorkOrderTravelerItems1.WOTotalCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWOClosedTxtNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.WOClosedTxtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWOClosedTxtNull()
            Me(Me.tableWorkOrderTravelerItems1.WOClosedTxtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWOCommentNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.WOCommentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWOCommentNull()
            Me(Me.tableWorkOrderTravelerItems1.WOCommentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWODateCreatedNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.WODateCreatedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWODateCreatedNull()
            Me(Me.tableWorkOrderTravelerItems1.WODateCreatedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWODateClosedNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.WODateClosedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWODateClosedNull()
            Me(Me.tableWorkOrderTravelerItems1.WODateClosedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCustomerNameNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.CustomerNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCustomerNameNull()
            Me(Me.tableWorkOrderTravelerItems1.CustomerNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDueDateNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.DueDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDueDateNull()
            Me(Me.tableWorkOrderTravelerItems1.DueDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserDef1Null() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.UserDef1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserDef1Null()
            Me(Me.tableWorkOrderTravelerItems1.UserDef1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserDef2Null() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.UserDef2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserDef2Null()
            Me(Me.tableWorkOrderTravelerItems1.UserDef2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserDef3Null() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.UserDef3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserDef3Null()
            Me(Me.tableWorkOrderTravelerItems1.UserDef3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserDef4Null() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.UserDef4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserDef4Null()
            Me(Me.tableWorkOrderTravelerItems1.UserDef4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAssemblyNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.AssemblyNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssemblyNumNull()
            Me(Me.tableWorkOrderTravelerItems1.AssemblyNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAssemblyNameNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.AssemblyNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssemblyNameNull()
            Me(Me.tableWorkOrderTravelerItems1.AssemblyNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRevNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.RevNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRevNumNull()
            Me(Me.tableWorkOrderTravelerItems1.RevNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemQtyNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.ItemQtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemQtyNull()
            Me(Me.tableWorkOrderTravelerItems1.ItemQtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemCommentNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.ItemCommentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemCommentNull()
            Me(Me.tableWorkOrderTravelerItems1.ItemCommentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOperationNameNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.OperationNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOperationNameNull()
            Me(Me.tableWorkOrderTravelerItems1.OperationNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProcessSignoffNameNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.ProcessSignoffNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProcessSignoffNameNull()
            Me(Me.tableWorkOrderTravelerItems1.ProcessSignoffNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOperationEmployeeMemoNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.OperationEmployeeMemoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOperationEmployeeMemoNull()
            Me(Me.tableWorkOrderTravelerItems1.OperationEmployeeMemoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProcessSignoffEmployeeMemoNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.ProcessSignoffEmployeeMemoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProcessSignoffEmployeeMemoNull()
            Me(Me.tableWorkOrderTravelerItems1.ProcessSignoffEmployeeMemoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemInfoBoxTxt1Null() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.ItemInfoBoxTxt1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemInfoBoxTxt1Null()
            Me(Me.tableWorkOrderTravelerItems1.ItemInfoBoxTxt1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCustomerMemoNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.CustomerMemoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCustomerMemoNull()
            Me(Me.tableWorkOrderTravelerItems1.CustomerMemoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSerialNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.SerialNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSerialNumNull()
            Me(Me.tableWorkOrderTravelerItems1.SerialNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLogoImageNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.LogoImageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLogoImageNull()
            Me(Me.tableWorkOrderTravelerItems1.LogoImageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNextServiceNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.NextServiceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNextServiceNull()
            Me(Me.tableWorkOrderTravelerItems1.NextServiceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCustomerOrderNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.CustomerOrderNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCustomerOrderNumNull()
            Me(Me.tableWorkOrderTravelerItems1.CustomerOrderNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkStatusNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.WorkStatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkStatusNull()
            Me(Me.tableWorkOrderTravelerItems1.WorkStatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOperationCommentNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.OperationCommentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOperationCommentNull()
            Me(Me.tableWorkOrderTravelerItems1.OperationCommentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOperationItemNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.OperationItemNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOperationItemNumNull()
            Me(Me.tableWorkOrderTravelerItems1.OperationItemNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSignOffItemNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderTravelerItems1.SignOffItemNumColumn)
        End Function
        
    End Class
    
End Class
