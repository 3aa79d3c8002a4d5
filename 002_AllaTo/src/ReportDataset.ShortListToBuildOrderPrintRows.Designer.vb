Option Strict Off
Option Explicit On

Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ShortListRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssemblyNumNull()
            Me(Me.tableShortList.AssemblyNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAssemblyNameNull() As Boolean
            Return Me.IsNull(Me.tableShortList.AssemblyNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssemblyNameNull()
            Me(Me.tableShortList.AssemblyNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPartNumNull() As Boolean
            Return Me.IsNull(Me.tableShortList.PartNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPartNumNull()
            Me(Me.tableShortList.PartNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsManfPartNumNull() As Boolean
            Return Me.IsNull(Me.tableShortList.ManfPartNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetManfPartNumNull()
            Me(Me.tableShortList.ManfPartNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPartQtyNull() As Boolean
            Return Me.IsNull(Me.tableShortList.PartQtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPartQtyNull()
            Me(Me.tableShortList.PartQtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemNumNull() As Boolean
            Return Me.IsNull(Me.tableShortList.ItemNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemNumNull()
            Me(Me.tableShortList.ItemNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRevNumNull() As Boolean
            Return Me.IsNull(Me.tableShortList.RevNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRevNumNull()
            Me(Me.tableShortList.RevNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRefDesNull() As Boolean
            Return Me.IsNull(Me.tableShortList.RefDesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRefDesNull()
            Me(Me.tableShortList.RefDesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPartCostNull() As Boolean
            Return Me.IsNull(Me.tableShortList.PartCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPartCostNull()
            Me(Me.tableShortList.PartCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAssemblyEcoNumNull() As Boolean
            Return Me.IsNull(Me.tableShortList.AssemblyEcoNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssemblyEcoNumNull()
            Me(Me.tableShortList.AssemblyEcoNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAssemblyNumRevNull() As Boolean
            Return Me.IsNull(Me.tableShortList.AssemblyNumRevColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssemblyNumRevNull()
            Me(Me.tableShortList.AssemblyNumRevColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLogoNull() As Boolean
            Return Me.IsNull(Me.tableShortList.LogoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLogoNull()
            Me(Me.tableShortList.LogoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBinLocationNull() As Boolean
            Return Me.IsNull(Me.tableShortList.BinLocationColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBinLocationNull()
            Me(Me.tableShortList.BinLocationColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkOrderNumNull() As Boolean
            Return Me.IsNull(Me.tableShortList.WorkOrderNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkOrderNumNull()
            Me(Me.tableShortList.WorkOrderNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateItemIssuedToWIPNull() As Boolean
            Return Me.IsNull(Me.tableShortList.DateItemIssuedToWIPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateItemIssuedToWIPNull()
            Me(Me.tableShortList.DateItemIssuedToWIPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemCommentNull() As Boolean
            Return Me.IsNull(Me.tableShortList.ItemCommentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemCommentNull()
            Me(Me.tableShortList.ItemCommentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemWorkStationNull() As Boolean
            Return Me.IsNull(Me.tableShortList.ItemWorkStationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemWorkStationNull()
            Me(Me.tableShortList.ItemWorkStationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemQtyNull() As Boolean
            Return Me.IsNull(Me.tableShortList.ItemQtyColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemQtyNull()
            Me(Me.tableShortList.ItemQtyColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUnitsNull() As Boolean
            Return Me.IsNull(Me.tableShortList.UnitsColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUnitsNull()
            Me(Me.tableShortList.UnitsColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQtyTransferedToStockNull() As Boolean
            Return Me.IsNull(Me.tableShortList.QtyTransferedToStockColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQtyTransferedToStockNull()
            Me(Me.tableShortList.QtyTransferedToStockColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQtyInStockNull() As Boolean
            Return Me.IsNull(Me.tableShortList.QtyInStockColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQtyInStockNull()
            Me(Me.tableShortList.QtyInStockColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQtyShortNull() As Boolean
            Return Me.IsNull(Me.tableShortList.QtyShortColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQtyShortNull()
            Me(Me.tableShortList.QtyShortColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCurrentPONumNull() As Boolean
            Return Me.IsNull(Me.tableShortList.CurrentPONumColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCurrentPONumNull()
            Me(Me.tableShortList.CurrentPONumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQtyOnOrderNull() As Boolean
            Return Me.IsNull(Me.tableShortList.QtyOnOrderColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQtyOnOrderNull()
            Me(Me.tableShortList.QtyOnOrderColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateShipNull() As Boolean
            Return Me.IsNull(Me.tableShortList.DateShipColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateShipNull()
            Me(Me.tableShortList.DateShipColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQtyInWIPNull() As Boolean
            Return Me.IsNull(Me.tableShortList.QtyInWIPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQtyInWIPNull()
            Me(Me.tableShortList.QtyInWIPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWOCommentsNull() As Boolean
            Return Me.IsNull(Me.tableShortList.WOCommentsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWOCommentsNull()
            Me(Me.tableShortList.WOCommentsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWODateCreatedNull() As Boolean
            Return Me.IsNull(Me.tableShortList.WODateCreatedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWODateCreatedNull()
            Me(Me.tableShortList.WODateCreatedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkOrderNameNull() As Boolean
            Return Me.IsNull(Me.tableShortList.WorkOrderNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkOrderNameNull()
            Me(Me.tableShortList.WorkOrderNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemPictureNull() As Boolean
            Return Me.IsNull(Me.tableShortList.ItemPictureColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemPictureNull()
            Me(Me.tableShortList.ItemPictureColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPartNameNull() As Boolean
            Return Me.IsNull(Me.tableShortList.PartNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPartNameNull()
            Me(Me.tableShortList.PartNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateShipStringNull() As Boolean
            Return Me.IsNull(Me.tableShortList.DateShipStringColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateShipStringNull()
            Me(Me.tableShortList.DateShipStringColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPoNumStringNull() As Boolean
            Return Me.IsNull(Me.tableShortList.PoNumStringColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPoNumStringNull()
            Me(Me.tableShortList.PoNumStringColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQtyOnOrderStringNull() As Boolean
            Return Me.IsNull(Me.tableShortList.QtyOnOrderStringColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQtyOnOrderStringNull()
            Me(Me.tableShortList.QtyOnOrderStringColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQtyLblNull() As Boolean
            Return Me.IsNull(Me.tableShortList.QtyLblColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQtyLblNull()
            Me(Me.tableShortList.QtyLblColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPoNumLblNull() As Boolean
            Return Me.IsNull(Me.tableShortList.PoNumLblColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPoNumLblNull()
            Me(Me.tableShortList.PoNumLblColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateShipLblNull() As Boolean
            Return Me.IsNull(Me.tableShortList.DateShipLblColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateShipLblNull()
            Me(Me.tableShortList.DateShipLblColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class BuildOrderPrintRow
        Inherits Global.System.Data.DataRow
        
        Private tableBuildOrderPrint As BuildOrderPrintDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBuildOrderPrint = CType(Me.Table,BuildOrderPrintDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BuildOrderNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableBuildOrderPrint.BuildOrderNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BuildOrderNum' in table 'BuildOrderPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBuildOrderPrint.BuildOrderNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BuildOrderName() As String
            Get
                Try 
                    Return CType(Me(Me.tableBuildOrderPrint.BuildOrderNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BuildOrderName' in table 'BuildOrderPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBuildOrderPrint.BuildOrderNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BuildDateCreated() As Date
            Get
                Try 
                    Return CType(Me(Me.tableBuildOrderPrint.BuildDateCreatedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BuildDateCreated' in table 'BuildOrderPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBuildOrderPrint.BuildDateCreatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BuildStart_DueDate() As String
            Get
                Try 
                    Return CType(Me(Me.tableBuildOrderPrint.BuildStart_DueDateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BuildStart_DueDate' in table 'BuildOrderPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBuildOrderPrint.BuildStart_DueDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property POPreFix() As String
            Get
                Try 
                    Return CType(Me(Me.tableBuildOrderPrint.POPreFixColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'POPreFix' in table 'BuildOrderPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBuildOrderPrint.POPreFixColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property POsCreated() As String
            Get
                Try 
                    Return CType(Me(Me.tableBuildOrderPrint.POsCreatedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'POsCreated' in table 'BuildOrderPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBuildOrderPrint.POsCreatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BuildComment() As String
            Get
                Try 
                    Return CType(Me(Me.tableBuildOrderPrint.BuildCommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BuildComment' in table 'BuildOrderPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBuildOrderPrint.BuildCommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UseOffsetDays() As String
            Get
                Try 
                    Return CType(Me(Me.tableBuildOrderPrint.UseOffsetDaysColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UseOffsetDays' in table 'BuildOrderPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBuildOrderPrint.UseOffsetDaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UseLeadTime() As String
            Get
                Try 
                    Return CType(Me(Me.tableBuildOrderPrint.UseLeadTimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UseLeadTime' in table 'BuildOrderPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBuildOrderPrint.UseLeadTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SubtractQtyInStock() As String
            Get
                Try 
                    Return CType(Me(Me.tableBuildOrderPrint.SubtractQtyInStockColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SubtractQtyInStock' in table 'BuildOrderPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBuildOrderPrint.SubtractQtyInStockColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IncludeSubAssemblies() As String
            Get
                Try 
                    Return CType(Me(Me.tableBuildOrderPrint.IncludeSubAssembliesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IncludeSubAssemblies' in table 'BuildOrderPrint' is DBNull" & _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableBuildOrderPrint.IncludeSubAssembliesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BuildOrderWarehouseNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableBuildOrderPrint.BuildOrderWarehouseNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BuildOrderWarehouseNum' in table 'BuildOrderPrint' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableBuildOrderPrint.BuildOrderWarehouseNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DropShipAddress() As String
            Get
                Try 
                    Return CType(Me(Me.tableBuildOrderPrint.DropShipAddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DropShipAddress' in table 'BuildOrderPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBuildOrderPrint.DropShipAddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BOClosed() As String
            Get
                Try 
                    Return CType(Me(Me.tableBuildOrderPrint.BOClosedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BOClosed' in table 'BuildOrderPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBuildOrderPrint.BOClosedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PONum() As String
            Get
                Try 
                    Return CType(Me(Me.tableBuildOrderPrint.PONumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PONum' in table 'BuildOrderPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBuildOrderPrint.PONumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SupplierName() As String
            Get
                Try 
                    Return CType(Me(Me.tableBuildOrderPrint.SupplierNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SupplierName' in table 'BuildOrderPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBuildOrderPrint.SupplierNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PoDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableBuildOrderPrint.PoDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PoDate' in table 'BuildOrderPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBuildOrderPrint.PoDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StockNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableBuildOrderPrint.StockNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StockNum' in table 'BuildOrderPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBuildOrderPrint.StockNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ManfPartNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableBuildOrderPrint.ManfPartNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ManfPartNum' in table 'BuildOrderPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBuildOrderPrint.ManfPartNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableBuildOrderPrint.PartDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartDescription' in table 'BuildOrderPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBuildOrderPrint.PartDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UnitCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBuildOrderPrint.UnitCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UnitCost' in table 'BuildOrderPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBuildOrderPrint.UnitCostColumn) = value
            End Set
        End Property
    End Class
    
End Class
