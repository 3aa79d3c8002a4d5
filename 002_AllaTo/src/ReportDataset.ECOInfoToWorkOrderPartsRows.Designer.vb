Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ECOInfoRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetChangeReasonNull()
            Me(Me.tableECOInfo.ChangeReasonColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEffectitvityDateNull() As Boolean
            Return Me.IsNull(Me.tableECOInfo.EffectitvityDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEffectitvityDateNull()
            Me(Me.tableECOInfo.EffectitvityDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStopProductionTxtNull() As Boolean
            Return Me.IsNull(Me.tableECOInfo.StopProductionTxtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStopProductionTxtNull()
            Me(Me.tableECOInfo.StopProductionTxtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWhatToDoTxtNull() As Boolean
            Return Me.IsNull(Me.tableECOInfo.WhatToDoTxtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWhatToDoTxtNull()
            Me(Me.tableECOInfo.WhatToDoTxtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPreparedByNull() As Boolean
            Return Me.IsNull(Me.tableECOInfo.PreparedByColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPreparedByNull()
            Me(Me.tableECOInfo.PreparedByColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProjectMgrNull() As Boolean
            Return Me.IsNull(Me.tableECOInfo.ProjectMgrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProjectMgrNull()
            Me(Me.tableECOInfo.ProjectMgrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDrawingNumsNull() As Boolean
            Return Me.IsNull(Me.tableECOInfo.DrawingNumsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDrawingNumsNull()
            Me(Me.tableECOInfo.DrawingNumsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNewLastItemNumNull() As Boolean
            Return Me.IsNull(Me.tableECOInfo.NewLastItemNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNewLastItemNumNull()
            Me(Me.tableECOInfo.NewLastItemNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLaborHrsNull() As Boolean
            Return Me.IsNull(Me.tableECOInfo.LaborHrsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLaborHrsNull()
            Me(Me.tableECOInfo.LaborHrsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAssemblyTypeNull() As Boolean
            Return Me.IsNull(Me.tableECOInfo.AssemblyTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssemblyTypeNull()
            Me(Me.tableECOInfo.AssemblyTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC_ItemNumNull() As Boolean
            Return Me.IsNull(Me.tableECOInfo.C_ItemNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC_ItemNumNull()
            Me(Me.tableECOInfo.C_ItemNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC_StockNumNull() As Boolean
            Return Me.IsNull(Me.tableECOInfo.C_StockNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC_StockNumNull()
            Me(Me.tableECOInfo.C_StockNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC_ManfPartNumNull() As Boolean
            Return Me.IsNull(Me.tableECOInfo.C_ManfPartNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC_ManfPartNumNull()
            Me(Me.tableECOInfo.C_ManfPartNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC_FunctionNull() As Boolean
            Return Me.IsNull(Me.tableECOInfo.C_FunctionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC_FunctionNull()
            Me(Me.tableECOInfo.C_FunctionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC_RefDesNull() As Boolean
            Return Me.IsNull(Me.tableECOInfo.C_RefDesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC_RefDesNull()
            Me(Me.tableECOInfo.C_RefDesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC_QtyNull() As Boolean
            Return Me.IsNull(Me.tableECOInfo.C_QtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC_QtyNull()
            Me(Me.tableECOInfo.C_QtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC_UnitsNull() As Boolean
            Return Me.IsNull(Me.tableECOInfo.C_UnitsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC_UnitsNull()
            Me(Me.tableECOInfo.C_UnitsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC_PartNameNull() As Boolean
            Return Me.IsNull(Me.tableECOInfo.C_PartNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC_PartNameNull()
            Me(Me.tableECOInfo.C_PartNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC_PartRevNull() As Boolean
            Return Me.IsNull(Me.tableECOInfo.C_PartRevColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC_PartRevNull()
            Me(Me.tableECOInfo.C_PartRevColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRevTypeNull() As Boolean
            Return Me.IsNull(Me.tableECOInfo.RevTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRevTypeNull()
            Me(Me.tableECOInfo.RevTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRevActionNull() As Boolean
            Return Me.IsNull(Me.tableECOInfo.RevActionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRevActionNull()
            Me(Me.tableECOInfo.RevActionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUpperLevelsNull() As Boolean
            Return Me.IsNull(Me.tableECOInfo.UpperLevelsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUpperLevelsNull()
            Me(Me.tableECOInfo.UpperLevelsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUpperLevelsNameNull() As Boolean
            Return Me.IsNull(Me.tableECOInfo.UpperLevelsNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUpperLevelsNameNull()
            Me(Me.tableECOInfo.UpperLevelsNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAssemblyImageNull() As Boolean
            Return Me.IsNull(Me.tableECOInfo.AssemblyImageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssemblyImageNull()
            Me(Me.tableECOInfo.AssemblyImageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPartImageNull() As Boolean
            Return Me.IsNull(Me.tableECOInfo.PartImageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPartImageNull()
            Me(Me.tableECOInfo.PartImageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyLogoNull() As Boolean
            Return Me.IsNull(Me.tableECOInfo.CompanyLogoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyLogoNull()
            Me(Me.tableECOInfo.CompanyLogoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUpperLevelsRevNull() As Boolean
            Return Me.IsNull(Me.tableECOInfo.UpperLevelsRevColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUpperLevelsRevNull()
            Me(Me.tableECOInfo.UpperLevelsRevColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class WorkOrderPartsRow
        Inherits Global.System.Data.DataRow
        
        Private tableWorkOrderParts As WorkOrderPartsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableWorkOrderParts = CType(Me.Table,WorkOrderPartsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WorkOrderNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderParts.WorkOrderNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkOrderNum' in table 'WorkOrderParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderParts.WorkOrderNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AssemblyNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderParts.AssemblyNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyNumber' in table 'WorkOrderParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderParts.AssemblyNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ChildPartNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderParts.ChildPartNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChildPartNum' in table 'WorkOrderParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderParts.ChildPartNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QtyRequired() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderParts.QtyRequiredColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtyRequired' in table 'WorkOrderParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderParts.QtyRequiredColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AssyQty() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderParts.AssyQtyColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssyQty' in table 'WorkOrderParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderParts.AssyQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QtyInWIP() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderParts.QtyInWIPColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtyInWIP' in table 'WorkOrderParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderParts.QtyInWIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RevNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderParts.RevNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RevNum' in table 'WorkOrderParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderParts.RevNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemNumber() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderParts.ItemNumberColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemNumber' in table 'WorkOrderParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderParts.ItemNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RefDes() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderParts.RefDesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RefDes' in table 'WorkOrderParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderParts.RefDesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Units() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderParts.UnitsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Units' in table 'WorkOrderParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderParts.UnitsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartUnitCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderParts.PartUnitCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartUnitCost' in table 'WorkOrderParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderParts.PartUnitCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AutoNumber() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderParts.AutoNumberColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AutoNumber' in table 'WorkOrderParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderParts.AutoNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SerialNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderParts.SerialNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SerialNumber' in table 'WorkOrderParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderParts.SerialNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemWorkStation() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderParts.ItemWorkStationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemWorkStation' in table 'WorkOrderParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderParts.ItemWorkStationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderParts.PartDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartDescription' in table 'WorkOrderParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderParts.PartDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ManfPartNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderParts.ManfPartNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ManfPartNum' in table 'WorkOrderParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderParts.ManfPartNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderParts.TotalCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalCost' in table 'WorkOrderParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderParts.TotalCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateItemIssuedToWIP() As Date
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderParts.DateItemIssuedToWIPColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateItemIssuedToWIP' in table 'WorkOrderParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderParts.DateItemIssuedToWIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartImage() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderParts.PartImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartImage' in table 'WorkOrderParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderParts.PartImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CurrentQtyInInv() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderParts.CurrentQtyInInvColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CurrentQtyInInv' in table 'WorkOrderParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderParts.CurrentQtyInInvColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReportType() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderParts.ReportTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReportType' in table 'WorkOrderParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderParts.ReportTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WareHouseNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderParts.WareHouseNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WareHouseNum' in table 'WorkOrderParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderParts.WareHouseNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Purchase_InventoryUnits() As Long
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderParts.Purchase_InventoryUnitsColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Purchase_InventoryUnits' in table 'WorkOrderParts' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderParts.Purchase_InventoryUnitsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PurchaseUnits() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderParts.PurchaseUnitsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PurchaseUnits' in table 'WorkOrderParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderParts.PurchaseUnitsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InventoryUnits() As String
            Get
                Try 
                    Return CType(Me(Me.tableWorkOrderParts.InventoryUnitsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InventoryUnits' in table 'WorkOrderParts' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWorkOrderParts.InventoryUnitsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkOrderNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderParts.WorkOrderNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkOrderNumNull()
            Me(Me.tableWorkOrderParts.WorkOrderNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAssemblyNumberNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderParts.AssemblyNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssemblyNumberNull()
            Me(Me.tableWorkOrderParts.AssemblyNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsChildPartNumNull() As Boolean
            Return Me.IsNull(Me.tableWorkOrderParts.ChildPartNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetChildPartNumNull()
            Me(Me.tableWorkOrderParts.ChildPartNumColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
