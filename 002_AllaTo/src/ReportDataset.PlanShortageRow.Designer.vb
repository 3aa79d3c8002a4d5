Option Strict Off
Option Explicit On

Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PlanShortageRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IncludePastPlans() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlanShortage.IncludePastPlansColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IncludePastPlans' in table 'PlanShortage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanShortage.IncludePastPlansColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PastPlansDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePlanShortage.PastPlansDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PastPlansDate' in table 'PlanShortage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanShortage.PastPlansDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IncludeWIP() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlanShortage.IncludeWIPColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IncludeWIP' in table 'PlanShortage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanShortage.IncludeWIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SubtractQtyOnOrder() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlanShortage.SubtractQtyOnOrderColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SubtractQtyOnOrder' in table 'PlanShortage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanShortage.SubtractQtyOnOrderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShortageDateCalc() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlanShortage.ShortageDateCalcColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShortageDateCalc' in table 'PlanShortage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanShortage.ShortageDateCalcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PlanOrderNumMemo() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlanShortage.PlanOrderNumMemoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PlanOrderNumMemo' in table 'PlanShortage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanShortage.PlanOrderNumMemoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AssemblyNumberMemo() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlanShortage.AssemblyNumberMemoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyNumberMemo' in table 'PlanShortage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanShortage.AssemblyNumberMemoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AssemblyNumRevMemo() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlanShortage.AssemblyNumRevMemoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyNumRevMemo' in table 'PlanShortage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanShortage.AssemblyNumRevMemoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ChildPartNum() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlanShortage.ChildPartNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChildPartNum' in table 'PlanShortage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanShortage.ChildPartNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ChildPartName() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlanShortage.ChildPartNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChildPartName' in table 'PlanShortage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanShortage.ChildPartNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ManfPartNum() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlanShortage.ManfPartNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ManfPartNum' in table 'PlanShortage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanShortage.ManfPartNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QtyInStock() As Long
            Get
                Try 
                    Return CType(Me(Me.tablePlanShortage.QtyInStockColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtyInStock' in table 'PlanShortage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanShortage.QtyInStockColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalQtyRequired() As Long
            Get
                Try 
                    Return CType(Me(Me.tablePlanShortage.TotalQtyRequiredColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalQtyRequired' in table 'PlanShortage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanShortage.TotalQtyRequiredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QtyInWIP() As Long
            Get
                Try 
                    Return CType(Me(Me.tablePlanShortage.QtyInWIPColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtyInWIP' in table 'PlanShortage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanShortage.QtyInWIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WorkOrderMemo() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlanShortage.WorkOrderMemoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkOrderMemo' in table 'PlanShortage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanShortage.WorkOrderMemoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WorkOrderQtyShortMemo() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlanShortage.WorkOrderQtyShortMemoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkOrderQtyShortMemo' in table 'PlanShortage' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanShortage.WorkOrderQtyShortMemoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QtyShort() As Long
            Get
                Try 
                    Return CType(Me(Me.tablePlanShortage.QtyShortColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtyShort' in table 'PlanShortage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanShortage.QtyShortColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PriorPlanAllocation() As Long
            Get
                Try 
                    Return CType(Me(Me.tablePlanShortage.PriorPlanAllocationColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PriorPlanAllocation' in table 'PlanShortage' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanShortage.PriorPlanAllocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QtyOnOrder() As Long
            Get
                Try 
                    Return CType(Me(Me.tablePlanShortage.QtyOnOrderColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtyOnOrder' in table 'PlanShortage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanShortage.QtyOnOrderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QtyOnOrderMemo() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlanShortage.QtyOnOrderMemoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtyOnOrderMemo' in table 'PlanShortage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanShortage.QtyOnOrderMemoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RevNumMemo() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlanShortage.RevNumMemoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RevNumMemo' in table 'PlanShortage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanShortage.RevNumMemoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemNumberMemo() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlanShortage.ItemNumberMemoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemNumberMemo' in table 'PlanShortage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanShortage.ItemNumberMemoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RefDes() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlanShortage.RefDesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RefDes' in table 'PlanShortage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanShortage.RefDesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UnitsMemo() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlanShortage.UnitsMemoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UnitsMemo' in table 'PlanShortage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanShortage.UnitsMemoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PoNumMemo() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlanShortage.PoNumMemoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PoNumMemo' in table 'PlanShortage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanShortage.PoNumMemoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateShipMemo() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlanShortage.DateShipMemoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateShipMemo' in table 'PlanShortage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanShortage.DateShipMemoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartIsAssembly() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlanShortage.PartIsAssemblyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartIsAssembly' in table 'PlanShortage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanShortage.PartIsAssemblyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IncludeSubLevel() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlanShortage.IncludeSubLevelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IncludeSubLevel' in table 'PlanShortage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanShortage.IncludeSubLevelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Logo() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tablePlanShortage.LogoColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Logo' in table 'PlanShortage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanShortage.LogoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PlanItemAssyNumMemo() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlanShortage.PlanItemAssyNumMemoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PlanItemAssyNumMemo' in table 'PlanShortage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanShortage.PlanItemAssyNumMemoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PlanItemAssyNameMemo() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlanShortage.PlanItemAssyNameMemoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PlanItemAssyNameMemo' in table 'PlanShortage' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanShortage.PlanItemAssyNameMemoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PlanItemQtyMemo() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlanShortage.PlanItemQtyMemoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PlanItemQtyMemo' in table 'PlanShortage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanShortage.PlanItemQtyMemoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PlanItemIncludeSubLevels() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlanShortage.PlanItemIncludeSubLevelsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PlanItemIncludeSubLevels' in table 'PlanShortage' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanShortage.PlanItemIncludeSubLevelsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShortagePrintOpt() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlanShortage.ShortagePrintOptColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShortagePrintOpt' in table 'PlanShortage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanShortage.ShortagePrintOptColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LeadTimeMemo() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlanShortage.LeadTimeMemoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LeadTimeMemo' in table 'PlanShortage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanShortage.LeadTimeMemoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SupplierName() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlanShortage.SupplierNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SupplierName' in table 'PlanShortage' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanShortage.SupplierNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPlanOrderNumNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.PlanOrderNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPlanOrderNumNull()
            Me(Me.tablePlanShortage.PlanOrderNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPlanDescriptionNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.PlanDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPlanDescriptionNull()
            Me(Me.tablePlanShortage.PlanDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPlanDateCreatedNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.PlanDateCreatedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPlanDateCreatedNull()
            Me(Me.tablePlanShortage.PlanDateCreatedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPlanDueDateNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.PlanDueDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPlanDueDateNull()
            Me(Me.tablePlanShortage.PlanDueDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIncludePastPlansNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.IncludePastPlansColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIncludePastPlansNull()
            Me(Me.tablePlanShortage.IncludePastPlansColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPastPlansDateNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.PastPlansDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPastPlansDateNull()
            Me(Me.tablePlanShortage.PastPlansDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIncludeWIPNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.IncludeWIPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIncludeWIPNull()
            Me(Me.tablePlanShortage.IncludeWIPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSubtractQtyOnOrderNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.SubtractQtyOnOrderColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSubtractQtyOnOrderNull()
            Me(Me.tablePlanShortage.SubtractQtyOnOrderColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShortageDateCalcNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.ShortageDateCalcColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShortageDateCalcNull()
            Me(Me.tablePlanShortage.ShortageDateCalcColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPlanOrderNumMemoNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.PlanOrderNumMemoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPlanOrderNumMemoNull()
            Me(Me.tablePlanShortage.PlanOrderNumMemoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAssemblyNumberMemoNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.AssemblyNumberMemoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssemblyNumberMemoNull()
            Me(Me.tablePlanShortage.AssemblyNumberMemoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAssemblyNumRevMemoNull() As Boolean
            Return Me.IsNull(Me.tablePlanShortage.AssemblyNumRevMemoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssemblyNumRevMemoNull()
            Me(Me.tablePlanShortage.AssemblyNumRevMemoColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
