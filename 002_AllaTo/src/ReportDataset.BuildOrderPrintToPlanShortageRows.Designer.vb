Option Strict Off
Option Explicit On

Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet

    Partial Public Class BuildOrderPrintRow
        Inherits Global.System.Data.DataRow

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Qty() As Long
            Get
                Try
                    Return CType(Me(Me.tableBuildOrderPrint.QtyColumn), Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty' in table 'BuildOrderPrint' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Long)
                Me(Me.tableBuildOrderPrint.QtyColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property TotalCost() As Double
            Get
                Try
                    Return CType(Me(Me.tableBuildOrderPrint.TotalCostColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalCost' in table 'BuildOrderPrint' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableBuildOrderPrint.TotalCostColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property PoTotalCost() As Double
            Get
                Try
                    Return CType(Me(Me.tableBuildOrderPrint.PoTotalCostColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PoTotalCost' in table 'BuildOrderPrint' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableBuildOrderPrint.PoTotalCostColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property InvoiceNum() As String
            Get
                Try
                    Return CType(Me(Me.tableBuildOrderPrint.InvoiceNumColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InvoiceNum' in table 'BuildOrderPrint' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableBuildOrderPrint.InvoiceNumColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property PaidInFull() As String
            Get
                Try
                    Return CType(Me(Me.tableBuildOrderPrint.PaidInFullColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PaidInFull' in table 'BuildOrderPrint' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableBuildOrderPrint.PaidInFullColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Emailed() As String
            Get
                Try
                    Return CType(Me(Me.tableBuildOrderPrint.EmailedColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Emailed' in table 'BuildOrderPrint' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableBuildOrderPrint.EmailedColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property BuildOrderItemsDisp() As String
            Get
                Try
                    Return CType(Me(Me.tableBuildOrderPrint.BuildOrderItemsDispColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BuildOrderItemsDisp' in table 'BuildOrderPrint' is DBNu" & _
                            "ll.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableBuildOrderPrint.BuildOrderItemsDispColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property TotalSalesTax() As Double
            Get
                Try
                    Return CType(Me(Me.tableBuildOrderPrint.TotalSalesTaxColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalSalesTax' in table 'BuildOrderPrint' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableBuildOrderPrint.TotalSalesTaxColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property DateShip() As Date
            Get
                Try
                    Return CType(Me(Me.tableBuildOrderPrint.DateShipColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateShip' in table 'BuildOrderPrint' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableBuildOrderPrint.DateShipColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property VendorInternalPartNum() As String
            Get
                Try
                    Return CType(Me(Me.tableBuildOrderPrint.VendorInternalPartNumColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'VendorInternalPartNum' in table 'BuildOrderPrint' is DBN" & _
                            "ull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableBuildOrderPrint.VendorInternalPartNumColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBuildOrderNumNull() As Boolean
            Return Me.IsNull(Me.tableBuildOrderPrint.BuildOrderNumColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBuildOrderNumNull()
            Me(Me.tableBuildOrderPrint.BuildOrderNumColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBuildOrderNameNull() As Boolean
            Return Me.IsNull(Me.tableBuildOrderPrint.BuildOrderNameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBuildOrderNameNull()
            Me(Me.tableBuildOrderPrint.BuildOrderNameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBuildDateCreatedNull() As Boolean
            Return Me.IsNull(Me.tableBuildOrderPrint.BuildDateCreatedColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBuildDateCreatedNull()
            Me(Me.tableBuildOrderPrint.BuildDateCreatedColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBuildStart_DueDateNull() As Boolean
            Return Me.IsNull(Me.tableBuildOrderPrint.BuildStart_DueDateColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBuildStart_DueDateNull()
            Me(Me.tableBuildOrderPrint.BuildStart_DueDateColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPOPreFixNull() As Boolean
            Return Me.IsNull(Me.tableBuildOrderPrint.POPreFixColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPOPreFixNull()
            Me(Me.tableBuildOrderPrint.POPreFixColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPOsCreatedNull() As Boolean
            Return Me.IsNull(Me.tableBuildOrderPrint.POsCreatedColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPOsCreatedNull()
            Me(Me.tableBuildOrderPrint.POsCreatedColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBuildCommentNull() As Boolean
            Return Me.IsNull(Me.tableBuildOrderPrint.BuildCommentColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBuildCommentNull()
            Me(Me.tableBuildOrderPrint.BuildCommentColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsUseOffsetDaysNull() As Boolean
            Return Me.IsNull(Me.tableBuildOrderPrint.UseOffsetDaysColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetUseOffsetDaysNull()
            Me(Me.tableBuildOrderPrint.UseOffsetDaysColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsUseLeadTimeNull() As Boolean
            Return Me.IsNull(Me.tableBuildOrderPrint.UseLeadTimeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetUseLeadTimeNull()
            Me(Me.tableBuildOrderPrint.UseLeadTimeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsSubtractQtyInStockNull() As Boolean
            Return Me.IsNull(Me.tableBuildOrderPrint.SubtractQtyInStockColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetSubtractQtyInStockNull()
            Me(Me.tableBuildOrderPrint.SubtractQtyInStockColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsIncludeSubAssembliesNull() As Boolean
            Return Me.IsNull(Me.tableBuildOrderPrint.IncludeSubAssembliesColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetIncludeSubAssembliesNull()
            Me(Me.tableBuildOrderPrint.IncludeSubAssembliesColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBuildOrderWarehouseNumNull() As Boolean
            Return Me.IsNull(Me.tableBuildOrderPrint.BuildOrderWarehouseNumColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBuildOrderWarehouseNumNull()
            Me(Me.tableBuildOrderPrint.BuildOrderWarehouseNumColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDropShipAddressNull() As Boolean
            Return Me.IsNull(Me.tableBuildOrderPrint.DropShipAddressColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDropShipAddressNull()
            Me(Me.tableBuildOrderPrint.DropShipAddressColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBOClosedNull() As Boolean
            Return Me.IsNull(Me.tableBuildOrderPrint.BOClosedColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBOClosedNull()
            Me(Me.tableBuildOrderPrint.BOClosedColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPONumNull() As Boolean
            Return Me.IsNull(Me.tableBuildOrderPrint.PONumColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPONumNull()
            Me(Me.tableBuildOrderPrint.PONumColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsSupplierNameNull() As Boolean
            Return Me.IsNull(Me.tableBuildOrderPrint.SupplierNameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetSupplierNameNull()
            Me(Me.tableBuildOrderPrint.SupplierNameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPoDateNull() As Boolean
            Return Me.IsNull(Me.tableBuildOrderPrint.PoDateColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPoDateNull()
            Me(Me.tableBuildOrderPrint.PoDateColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsStockNumNull() As Boolean
            Return Me.IsNull(Me.tableBuildOrderPrint.StockNumColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetStockNumNull()
            Me(Me.tableBuildOrderPrint.StockNumColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsManfPartNumNull() As Boolean
            Return Me.IsNull(Me.tableBuildOrderPrint.ManfPartNumColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetManfPartNumNull()
            Me(Me.tableBuildOrderPrint.ManfPartNumColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPartDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableBuildOrderPrint.PartDescriptionColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPartDescriptionNull()
            Me(Me.tableBuildOrderPrint.PartDescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsUnitCostNull() As Boolean
            Return Me.IsNull(Me.tableBuildOrderPrint.UnitCostColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetUnitCostNull()
            Me(Me.tableBuildOrderPrint.UnitCostColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsQtyNull() As Boolean
            Return Me.IsNull(Me.tableBuildOrderPrint.QtyColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetQtyNull()
            Me(Me.tableBuildOrderPrint.QtyColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTotalCostNull() As Boolean
            Return Me.IsNull(Me.tableBuildOrderPrint.TotalCostColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTotalCostNull()
            Me(Me.tableBuildOrderPrint.TotalCostColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPoTotalCostNull() As Boolean
            Return Me.IsNull(Me.tableBuildOrderPrint.PoTotalCostColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPoTotalCostNull()
            Me(Me.tableBuildOrderPrint.PoTotalCostColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsInvoiceNumNull() As Boolean
            Return Me.IsNull(Me.tableBuildOrderPrint.InvoiceNumColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetInvoiceNumNull()
            Me(Me.tableBuildOrderPrint.InvoiceNumColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPaidInFullNull() As Boolean
            Return Me.IsNull(Me.tableBuildOrderPrint.PaidInFullColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPaidInFullNull()
            Me(Me.tableBuildOrderPrint.PaidInFullColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsEmailedNull() As Boolean
            Return Me.IsNull(Me.tableBuildOrderPrint.EmailedColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetEmailedNull()
            Me(Me.tableBuildOrderPrint.EmailedColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsBuildOrderItemsDispNull() As Boolean
            Return Me.IsNull(Me.tableBuildOrderPrint.BuildOrderItemsDispColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetBuildOrderItemsDispNull()
            Me(Me.tableBuildOrderPrint.BuildOrderItemsDispColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsTotalSalesTaxNull() As Boolean
            Return Me.IsNull(Me.tableBuildOrderPrint.TotalSalesTaxColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetTotalSalesTaxNull()
            Me(Me.tableBuildOrderPrint.TotalSalesTaxColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDateShipNull() As Boolean
            Return Me.IsNull(Me.tableBuildOrderPrint.DateShipColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDateShipNull()
            Me(Me.tableBuildOrderPrint.DateShipColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsVendorInternalPartNumNull() As Boolean
            Return Me.IsNull(Me.tableBuildOrderPrint.VendorInternalPartNumColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetVendorInternalPartNumNull()
            Me(Me.tableBuildOrderPrint.VendorInternalPartNumColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class AssemblyBurdenRow
        Inherits Global.System.Data.DataRow

        Private tableAssemblyBurden As AssemblyBurdenDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAssemblyBurden = CType(Me.Table, AssemblyBurdenDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property AssemblyNumber() As String
            Get
                Try
                    Return CType(Me(Me.tableAssemblyBurden.AssemblyNumberColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyNumber' in table 'AssemblyBurden' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAssemblyBurden.AssemblyNumberColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property AssemblyName() As String
            Get
                Try
                    Return CType(Me(Me.tableAssemblyBurden.AssemblyNameColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyName' in table 'AssemblyBurden' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAssemblyBurden.AssemblyNameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CostNoLabor() As Double
            Get
                Try
                    Return CType(Me(Me.tableAssemblyBurden.CostNoLaborColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CostNoLabor' in table 'AssemblyBurden' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableAssemblyBurden.CostNoLaborColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property LaborHours() As Double
            Get
                Try
                    Return CType(Me(Me.tableAssemblyBurden.LaborHoursColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LaborHours' in table 'AssemblyBurden' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableAssemblyBurden.LaborHoursColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CostWithLabor() As Double
            Get
                Try
                    Return CType(Me(Me.tableAssemblyBurden.CostWithLaborColumn), Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CostWithLabor' in table 'AssemblyBurden' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Double)
                Me(Me.tableAssemblyBurden.CostWithLaborColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsAssemblyNumberNull() As Boolean
            Return Me.IsNull(Me.tableAssemblyBurden.AssemblyNumberColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetAssemblyNumberNull()
            Me(Me.tableAssemblyBurden.AssemblyNumberColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsAssemblyNameNull() As Boolean
            Return Me.IsNull(Me.tableAssemblyBurden.AssemblyNameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetAssemblyNameNull()
            Me(Me.tableAssemblyBurden.AssemblyNameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCostNoLaborNull() As Boolean
            Return Me.IsNull(Me.tableAssemblyBurden.CostNoLaborColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCostNoLaborNull()
            Me(Me.tableAssemblyBurden.CostNoLaborColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsLaborHoursNull() As Boolean
            Return Me.IsNull(Me.tableAssemblyBurden.LaborHoursColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetLaborHoursNull()
            Me(Me.tableAssemblyBurden.LaborHoursColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCostWithLaborNull() As Boolean
            Return Me.IsNull(Me.tableAssemblyBurden.CostWithLaborColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCostWithLaborNull()
            Me(Me.tableAssemblyBurden.CostWithLaborColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Partial Public Class PlanShortageRow
        Inherits Global.System.Data.DataRow

        Private tablePlanShortage As PlanShortageDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePlanShortage = CType(Me.Table, PlanShortageDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property PlanOrderNum() As String
            Get
                Try
                    Return CType(Me(Me.tablePlanShortage.PlanOrderNumColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PlanOrderNum' in table 'PlanShortage' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePlanShortage.PlanOrderNumColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property PlanDescription() As String
            Get
                Try
                    Return CType(Me(Me.tablePlanShortage.PlanDescriptionColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PlanDescription' in table 'PlanShortage' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablePlanShortage.PlanDescriptionColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property PlanDateCreated() As Date
            Get
                Try
                    Return CType(Me(Me.tablePlanShortage.PlanDateCreatedColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PlanDateCreated' in table 'PlanShortage' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tablePlanShortage.PlanDateCreatedColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property PlanDueDate() As Date
            Get
                Try
                    Return CType(Me(Me.tablePlanShortage.PlanDueDateColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PlanDueDate' in table 'PlanShortage' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tablePlanShortage.PlanDueDateColumn) = value
            End Set
        End Property
    End Class

End Class
