Option Strict Off
Option Explicit On

Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class WorkOrderPartsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQtyRequiredNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderParts.QtyRequiredColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQtyRequiredNull()
            Me(Me.tableWorkOrderParts.QtyRequiredColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAssyQtyNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderParts.AssyQtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssyQtyNull()
            Me(Me.tableWorkOrderParts.AssyQtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQtyInWIPNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderParts.QtyInWIPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQtyInWIPNull()
            Me(Me.tableWorkOrderParts.QtyInWIPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRevNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderParts.RevNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRevNumNull()
            Me(Me.tableWorkOrderParts.RevNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemNumberNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderParts.ItemNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemNumberNull()
            Me(Me.tableWorkOrderParts.ItemNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRefDesNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderParts.RefDesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRefDesNull()
            Me(Me.tableWorkOrderParts.RefDesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUnitsNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderParts.UnitsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUnitsNull()
            Me(Me.tableWorkOrderParts.UnitsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPartUnitCostNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderParts.PartUnitCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPartUnitCostNull()
            Me(Me.tableWorkOrderParts.PartUnitCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAutoNumberNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderParts.AutoNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAutoNumberNull()
            Me(Me.tableWorkOrderParts.AutoNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSerialNumberNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderParts.SerialNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSerialNumberNull()
            Me(Me.tableWorkOrderParts.SerialNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemWorkStationNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderParts.ItemWorkStationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemWorkStationNull()
            Me(Me.tableWorkOrderParts.ItemWorkStationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPartDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderParts.PartDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPartDescriptionNull()
            Me(Me.tableWorkOrderParts.PartDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsManfPartNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderParts.ManfPartNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetManfPartNumNull()
            Me(Me.tableWorkOrderParts.ManfPartNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalCostNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderParts.TotalCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalCostNull()
            Me(Me.tableWorkOrderParts.TotalCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateItemIssuedToWIPNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderParts.DateItemIssuedToWIPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateItemIssuedToWIPNull()
            Me(Me.tableWorkOrderParts.DateItemIssuedToWIPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPartImageNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderParts.PartImageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPartImageNull()
            Me(Me.tableWorkOrderParts.PartImageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCurrentQtyInInvNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderParts.CurrentQtyInInvColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCurrentQtyInInvNull()
            Me(Me.tableWorkOrderParts.CurrentQtyInInvColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReportTypeNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderParts.ReportTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReportTypeNull()
            Me(Me.tableWorkOrderParts.ReportTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWareHouseNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderParts.WareHouseNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWareHouseNumNull()
            Me(Me.tableWorkOrderParts.WareHouseNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPurchase_InventoryUnitsNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderParts.Purchase_InventoryUnitsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPurchase_InventoryUnitsNull()
            Me(Me.tableWorkOrderParts.Purchase_InventoryUnitsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPurchaseUnitsNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderParts.PurchaseUnitsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPurchaseUnitsNull()
            Me(Me.tableWorkOrderParts.PurchaseUnitsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInventoryUnitsNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderParts.InventoryUnitsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInventoryUnitsNull()
            Me(Me.tableWorkOrderParts.InventoryUnitsColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class WorkOrderShortPartsRow
        Inherits Global.System.Data.DataRow
        
        Private tableWorkOrderShortParts As WorkOrderShortPartsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableWorkOrderShortParts = CType(Me.Table,WorkOrderShortPartsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WorkOrderNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderShortParts.WorkOrderNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkOrderNum' in table 'WorkOrderShortParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderShortParts.WorkOrderNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AssemblyNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderShortParts.AssemblyNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyNumber' in table 'WorkOrderShortParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderShortParts.AssemblyNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ChildPartNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderShortParts.ChildPartNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChildPartNum' in table 'WorkOrderShortParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderShortParts.ChildPartNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QtyRequired() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderShortParts.QtyRequiredColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtyRequired' in table 'WorkOrderShortParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderShortParts.QtyRequiredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AssyQty() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderShortParts.AssyQtyColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssyQty' in table 'WorkOrderShortParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderShortParts.AssyQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QtyShort() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderShortParts.QtyShortColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtyShort' in table 'WorkOrderShortParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderShortParts.QtyShortColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RevNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderShortParts.RevNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RevNum' in table 'WorkOrderShortParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderShortParts.RevNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemNumber() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderShortParts.ItemNumberColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemNumber' in table 'WorkOrderShortParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderShortParts.ItemNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RefDes() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderShortParts.RefDesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RefDes' in table 'WorkOrderShortParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderShortParts.RefDesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Units() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderShortParts.UnitsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Units' in table 'WorkOrderShortParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderShortParts.UnitsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartUnitCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderShortParts.PartUnitCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartUnitCost' in table 'WorkOrderShortParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderShortParts.PartUnitCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AutoNumber() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderShortParts.AutoNumberColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AutoNumber' in table 'WorkOrderShortParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderShortParts.AutoNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SerialNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderShortParts.SerialNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SerialNumber' in table 'WorkOrderShortParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderShortParts.SerialNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemWorkStation() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderShortParts.ItemWorkStationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemWorkStation' in table 'WorkOrderShortParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderShortParts.ItemWorkStationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderShortParts.PartDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartDescription' in table 'WorkOrderShortParts' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderShortParts.PartDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ManfPartNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderShortParts.ManfPartNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ManfPartNum' in table 'WorkOrderShortParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderShortParts.ManfPartNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderShortParts.TotalCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalCost' in table 'WorkOrderShortParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderShortParts.TotalCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateItemIssuedToWIP() As Date
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderShortParts.DateItemIssuedToWIPColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateItemIssuedToWIP' in table 'WorkOrderShortParts' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderShortParts.DateItemIssuedToWIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartImage() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderShortParts.PartImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartImage' in table 'WorkOrderShortParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderShortParts.PartImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CurrentQtyInInv() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderShortParts.CurrentQtyInInvColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CurrentQtyInInv' in table 'WorkOrderShortParts' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderShortParts.CurrentQtyInInvColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReportType() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderShortParts.ReportTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReportType' in table 'WorkOrderShortParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderShortParts.ReportTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WareHouseNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderShortParts.WareHouseNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WareHouseNum' in table 'WorkOrderShortParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderShortParts.WareHouseNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Purchase_InventoryUnits() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderShortParts.Purchase_InventoryUnitsColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Purchase_InventoryUnits' in table 'WorkOrderShortParts' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderShortParts.Purchase_InventoryUnitsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PurchaseUnits() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderShortParts.PurchaseUnitsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PurchaseUnits' in table 'WorkOrderShortParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderShortParts.PurchaseUnitsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InventoryUnits() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderShortParts.InventoryUnitsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InventoryUnits' in table 'WorkOrderShortParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderShortParts.InventoryUnitsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QtyInWIP() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderShortParts.QtyInWIPColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtyInWIP' in table 'WorkOrderShortParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderShortParts.QtyInWIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkOrderNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderShortParts.WorkOrderNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkOrderNumNull()
            Me(Me.tableWorkOrderShortParts.WorkOrderNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAssemblyNumberNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderShortParts.AssemblyNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssemblyNumberNull()
            Me(Me.tableWorkOrderShortParts.AssemblyNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsChildPartNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderShortParts.ChildPartNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetChildPartNumNull()
            Me(Me.tableWorkOrderShortParts.ChildPartNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQtyRequiredNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderShortParts.QtyRequiredColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQtyRequiredNull()
            Me(Me.tableWorkOrderShortParts.QtyRequiredColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
