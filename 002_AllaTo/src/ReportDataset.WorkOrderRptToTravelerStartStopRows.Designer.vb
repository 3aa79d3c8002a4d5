Option Strict Off
Option Explicit On

Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class WorkOrderRptRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemDateClosed() As Date
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderRpt.ItemDateClosedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemDateClosed' in table 'WorkOrderRpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderRpt.ItemDateClosedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemComment() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderRpt.ItemCommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemComment' in table 'WorkOrderRpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderRpt.ItemCommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemWorkStation() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderRpt.ItemWorkStationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemWorkStation' in table 'WorkOrderRpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderRpt.ItemWorkStationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumAssyReturnedToStock() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderRpt.NumAssyReturnedToStockColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NumAssyReturnedToStock' in table 'WorkOrderRpt' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderRpt.NumAssyReturnedToStockColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemLaborHrs() As Double
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderRpt.ItemLaborHrsColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemLaborHrs' in table 'WorkOrderRpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderRpt.ItemLaborHrsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemUnitCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderRpt.ItemUnitCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemUnitCost' in table 'WorkOrderRpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderRpt.ItemUnitCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CostCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderRpt.CostCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CostCode' in table 'WorkOrderRpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderRpt.CostCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccountNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderRpt.AccountNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountNum' in table 'WorkOrderRpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderRpt.AccountNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ChildPartNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderRpt.ChildPartNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChildPartNum' in table 'WorkOrderRpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderRpt.ChildPartNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderRpt.PartDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartDescription' in table 'WorkOrderRpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderRpt.PartDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QtyRequired() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderRpt.QtyRequiredColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtyRequired' in table 'WorkOrderRpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderRpt.QtyRequiredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartRevNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderRpt.PartRevNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartRevNum' in table 'WorkOrderRpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderRpt.PartRevNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RefDes() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderRpt.RefDesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RefDes' in table 'WorkOrderRpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderRpt.RefDesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Units() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderRpt.UnitsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Units' in table 'WorkOrderRpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderRpt.UnitsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartUnitCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderRpt.PartUnitCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartUnitCost' in table 'WorkOrderRpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderRpt.PartUnitCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SerialNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderRpt.SerialNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SerialNumber' in table 'WorkOrderRpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderRpt.SerialNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalQtyUsed() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderRpt.TotalQtyUsedColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalQtyUsed' in table 'WorkOrderRpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderRpt.TotalQtyUsedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReportCriteria() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderRpt.ReportCriteriaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReportCriteria' in table 'WorkOrderRpt' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderRpt.ReportCriteriaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkOrderNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderRpt.WorkOrderNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkOrderNumNull()
            Me(Me.tableWorkOrderRpt.WorkOrderNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkOrderNameNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderRpt.WorkOrderNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkOrderNameNull()
            Me(Me.tableWorkOrderRpt.WorkOrderNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWOTotalHoursNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderRpt.WOTotalHoursColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWOTotalHoursNull()
            Me(Me.tableWorkOrderRpt.WOTotalHoursColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWOTotalCostNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderRpt.WOTotalCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWOTotalCostNull()
            Me(Me.tableWorkOrderRpt.WOTotalCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWOClosedStrNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderRpt.WOClosedStrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWOClosedStrNull()
            Me(Me.tableWorkOrderRpt.WOClosedStrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWOCommentNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderRpt.WOCommentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWOCommentNull()
            Me(Me.tableWorkOrderRpt.WOCommentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWODateCreatedNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderRpt.WODateCreatedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWODateCreatedNull()
            Me(Me.tableWorkOrderRpt.WODateCreatedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWODateClosedNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderRpt.WODateClosedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWODateClosedNull()
            Me(Me.tableWorkOrderRpt.WODateClosedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWarehouseNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderRpt.WarehouseNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWarehouseNumNull()
            Me(Me.tableWorkOrderRpt.WarehouseNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAssemblyNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderRpt.AssemblyNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssemblyNumNull()
            Me(Me.tableWorkOrderRpt.AssemblyNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAssemblyNameNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderRpt.AssemblyNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssemblyNameNull()
            Me(Me.tableWorkOrderRpt.AssemblyNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAssyRevNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderRpt.AssyRevNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssyRevNumNull()
            Me(Me.tableWorkOrderRpt.AssyRevNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemQtyNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderRpt.ItemQtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemQtyNull()
            Me(Me.tableWorkOrderRpt.ItemQtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateItemIssuedToWIPNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderRpt.DateItemIssuedToWIPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateItemIssuedToWIPNull()
            Me(Me.tableWorkOrderRpt.DateItemIssuedToWIPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemClosedStrNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderRpt.ItemClosedStrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemClosedStrNull()
            Me(Me.tableWorkOrderRpt.ItemClosedStrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemDateClosedNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderRpt.ItemDateClosedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemDateClosedNull()
            Me(Me.tableWorkOrderRpt.ItemDateClosedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemCommentNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderRpt.ItemCommentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemCommentNull()
            Me(Me.tableWorkOrderRpt.ItemCommentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemWorkStationNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderRpt.ItemWorkStationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemWorkStationNull()
            Me(Me.tableWorkOrderRpt.ItemWorkStationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNumAssyReturnedToStockNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderRpt.NumAssyReturnedToStockColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNumAssyReturnedToStockNull()
            Me(Me.tableWorkOrderRpt.NumAssyReturnedToStockColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemLaborHrsNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderRpt.ItemLaborHrsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemLaborHrsNull()
            Me(Me.tableWorkOrderRpt.ItemLaborHrsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemUnitCostNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderRpt.ItemUnitCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemUnitCostNull()
            Me(Me.tableWorkOrderRpt.ItemUnitCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCostCodeNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderRpt.CostCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCostCodeNull()
            Me(Me.tableWorkOrderRpt.CostCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAccountNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderRpt.AccountNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAccountNumNull()
            Me(Me.tableWorkOrderRpt.AccountNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsChildPartNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderRpt.ChildPartNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetChildPartNumNull()
            Me(Me.tableWorkOrderRpt.ChildPartNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPartDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderRpt.PartDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPartDescriptionNull()
            Me(Me.tableWorkOrderRpt.PartDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQtyRequiredNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderRpt.QtyRequiredColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQtyRequiredNull()
            Me(Me.tableWorkOrderRpt.QtyRequiredColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPartRevNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderRpt.PartRevNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPartRevNumNull()
            Me(Me.tableWorkOrderRpt.PartRevNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRefDesNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderRpt.RefDesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRefDesNull()
            Me(Me.tableWorkOrderRpt.RefDesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUnitsNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderRpt.UnitsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUnitsNull()
            Me(Me.tableWorkOrderRpt.UnitsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPartUnitCostNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderRpt.PartUnitCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPartUnitCostNull()
            Me(Me.tableWorkOrderRpt.PartUnitCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSerialNumberNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderRpt.SerialNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSerialNumberNull()
            Me(Me.tableWorkOrderRpt.SerialNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalQtyUsedNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderRpt.TotalQtyUsedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalQtyUsedNull()
            Me(Me.tableWorkOrderRpt.TotalQtyUsedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReportCriteriaNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderRpt.ReportCriteriaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReportCriteriaNull()
            Me(Me.tableWorkOrderRpt.ReportCriteriaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class TravelerStartStopRow
        Inherits Global.System.Data.DataRow
        
        Private tableTravelerStartStop As TravelerStartStopDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTravelerStartStop = CType(Me.Table,TravelerStartStopDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property User() As String
            Get
                Try 
                    Return CType(Me(Me.tableTravelerStartStop.UserColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'User' in table 'TravelerStartStop' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTravelerStartStop.UserColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property _Function() As String
            Get
                Try 
                    Return CType(Me(Me.tableTravelerStartStop._FunctionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Function' in table 'TravelerStartStop' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTravelerStartStop._FunctionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TimeDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTravelerStartStop.TimeDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TimeDate' in table 'TravelerStartStop' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTravelerStartStop.TimeDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserNull() As Boolean
            Return Me.IsNull(Me.tableTravelerStartStop.UserColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserNull()
            Me(Me.tableTravelerStartStop.UserColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function Is_FunctionNull() As Boolean
            Return Me.IsNull(Me.tableTravelerStartStop._FunctionColumn)
        End Function
        
    End Class
    
End Class
