Option Strict Off
Option Explicit On

Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TravelerStartStopRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub Set_FunctionNull()
            Me(Me.tableTravelerStartStop._FunctionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTimeDateNull() As Boolean
            Return Me.IsNull(Me.tableTravelerStartStop.TimeDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTimeDateNull()
            Me(Me.tableTravelerStartStop.TimeDateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class WorkOrderTravelerItemsRow
        Inherits Global.System.Data.DataRow
        
        Private tableWorkOrderTravelerItems As WorkOrderTravelerItemsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableWorkOrderTravelerItems = CType(Me.Table,WorkOrderTravelerItemsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WorkOrderTravelerNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.WorkOrderTravelerNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkOrderTravelerNum' in table 'WorkOrderTravelerItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.WorkOrderTravelerNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WorkOrderTravelerName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.WorkOrderTravelerNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkOrderTravelerName' in table 'WorkOrderTravelerItems' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.WorkOrderTravelerNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WOTotalHours() As Double
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.WOTotalHoursColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WOTotalHours' in table 'WorkOrderTravelerItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.WOTotalHoursColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WOTotalCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.WOTotalCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WOTotalCost' in table 'WorkOrderTravelerItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.WOTotalCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WOClosedTxt() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.WOClosedTxtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WOClosedTxt' in table 'WorkOrderTravelerItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.WOClosedTxtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WOComment() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.WOCommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WOComment' in table 'WorkOrderTravelerItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.WOCommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WODateCreated() As Date
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.WODateCreatedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WODateCreated' in table 'WorkOrderTravelerItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.WODateCreatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WODateClosed() As Date
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.WODateClosedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WODateClosed' in table 'WorkOrderTravelerItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.WODateClosedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CustomerName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.CustomerNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CustomerName' in table 'WorkOrderTravelerItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.CustomerNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DueDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.DueDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DueDate' in table 'WorkOrderTravelerItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.DueDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserDef1() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.UserDef1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserDef1' in table 'WorkOrderTravelerItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.UserDef1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserDef2() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.UserDef2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserDef2' in table 'WorkOrderTravelerItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.UserDef2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserDef3() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.UserDef3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserDef3' in table 'WorkOrderTravelerItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.UserDef3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserDef4() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.UserDef4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserDef4' in table 'WorkOrderTravelerItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.UserDef4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AssemblyNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.AssemblyNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyNum' in table 'WorkOrderTravelerItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.AssemblyNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AssemblyName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.AssemblyNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyName' in table 'WorkOrderTravelerItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.AssemblyNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RevNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.RevNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RevNum' in table 'WorkOrderTravelerItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.RevNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemQty() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.ItemQtyColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemQty' in table 'WorkOrderTravelerItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.ItemQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemComment() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.ItemCommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemComment' in table 'WorkOrderTravelerItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.ItemCommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OperationName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.OperationNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OperationName' in table 'WorkOrderTravelerItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.OperationNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProcessSignoffName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.ProcessSignoffNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProcessSignoffName' in table 'WorkOrderTravelerItems' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.ProcessSignoffNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OperationEmployeeMemo() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.OperationEmployeeMemoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OperationEmployeeMemo' in table 'WorkOrderTravelerItems' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.OperationEmployeeMemoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProcessSignoffEmployeeMemo() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.ProcessSignoffEmployeeMemoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProcessSignoffEmployeeMemo' in table 'WorkOrderTravelerItems' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.ProcessSignoffEmployeeMemoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemInfoBoxTxt1() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.ItemInfoBoxTxt1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemInfoBoxTxt1' in table 'WorkOrderTravelerItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.ItemInfoBoxTxt1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CustomerMemo() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.CustomerMemoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CustomerMemo' in table 'WorkOrderTravelerItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.CustomerMemoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SerialNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.SerialNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SerialNum' in table 'WorkOrderTravelerItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.SerialNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LogoImage() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.LogoImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LogoImage' in table 'WorkOrderTravelerItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.LogoImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NextService() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.NextServiceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NextService' in table 'WorkOrderTravelerItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.NextServiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CustomerOrderNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.CustomerOrderNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CustomerOrderNum' in table 'WorkOrderTravelerItems' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.CustomerOrderNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WorkStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.WorkStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkStatus' in table 'WorkOrderTravelerItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.WorkStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OperationComment() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.OperationCommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OperationComment' in table 'WorkOrderTravelerItems' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.OperationCommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OperationItemNum() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.OperationItemNumColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OperationItemNum' in table 'WorkOrderTravelerItems' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.OperationItemNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SignOffItemNum() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.SignOffItemNumColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SignOffItemNum' in table 'WorkOrderTravelerItems' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.SignOffItemNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.CompanyNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompanyName' in table 'WorkOrderTravelerItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.CompanyNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyStreet() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.CompanyStreetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompanyStreet' in table 'WorkOrderTravelerItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.CompanyStreetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyCity() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.CompanyCityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompanyCity' in table 'WorkOrderTravelerItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.CompanyCityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyState() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.CompanyStateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompanyState' in table 'WorkOrderTravelerItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.CompanyStateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyZip() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.CompanyZipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompanyZip' in table 'WorkOrderTravelerItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.CompanyZipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyPhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.CompanyPhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompanyPhone' in table 'WorkOrderTravelerItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.CompanyPhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyFax() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderTravelerItems.CompanyFaxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompanyFax' in table 'WorkOrderTravelerItems' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderTravelerItems.CompanyFaxColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
