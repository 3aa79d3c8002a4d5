Option Strict Off
Option Explicit On

Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class KitListRow
        Inherits Global.System.Data.DataRow
        
        Private tableKitList As KitListDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssemblyEcoNumNull()
            Me(Me.tableKitList.AssemblyEcoNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAssemblyNumRevNull() As Boolean
            Return Me.IsNull(Me.tableKitList.AssemblyNumRevColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssemblyNumRevNull()
            Me(Me.tableKitList.AssemblyNumRevColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLogoNull() As Boolean
            Return Me.IsNull(Me.tableKitList.LogoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLogoNull()
            Me(Me.tableKitList.LogoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBinLocationNull() As Boolean
            Return Me.IsNull(Me.tableKitList.BinLocationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBinLocationNull()
            Me(Me.tableKitList.BinLocationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWorkOrderNumNull() As Boolean
            Return Me.IsNull(Me.tableKitList.WorkOrderNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWorkOrderNumNull()
            Me(Me.tableKitList.WorkOrderNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDateItemIssuedToWIPNull() As Boolean
            Return Me.IsNull(Me.tableKitList.DateItemIssuedToWIPColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDateItemIssuedToWIPNull()
            Me(Me.tableKitList.DateItemIssuedToWIPColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemCommentNull() As Boolean
            Return Me.IsNull(Me.tableKitList.ItemCommentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemCommentNull()
            Me(Me.tableKitList.ItemCommentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemWorkStationNull() As Boolean
            Return Me.IsNull(Me.tableKitList.ItemWorkStationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemWorkStationNull()
            Me(Me.tableKitList.ItemWorkStationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemQtyNull() As Boolean
            Return Me.IsNull(Me.tableKitList.ItemQtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemQtyNull()
            Me(Me.tableKitList.ItemQtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUnitsNull() As Boolean
            Return Me.IsNull(Me.tableKitList.UnitsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUnitsNull()
            Me(Me.tableKitList.UnitsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSerialNumberNull() As Boolean
            Return Me.IsNull(Me.tableKitList.SerialNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSerialNumberNull()
            Me(Me.tableKitList.SerialNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemPictureNull() As Boolean
            Return Me.IsNull(Me.tableKitList.ItemPictureColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemPictureNull()
            Me(Me.tableKitList.ItemPictureColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLogoNameNull() As Boolean
            Return Me.IsNull(Me.tableKitList.LogoNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLogoNameNull()
            Me(Me.tableKitList.LogoNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQtyInStockNull() As Boolean
            Return Me.IsNull(Me.tableKitList.QtyInStockColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQtyInStockNull()
            Me(Me.tableKitList.QtyInStockColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class ShortListRow
        Inherits Global.System.Data.DataRow
        
        Private tableShortList As ShortListDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableShortList = CType(Me.Table,ShortListDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AssemblyNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableShortList.AssemblyNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyNum' in table 'ShortList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.AssemblyNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AssemblyName() As String
            Get
                Try 
                    Return CType(Me(Me.tableShortList.AssemblyNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyName' in table 'ShortList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.AssemblyNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableShortList.PartNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartNum' in table 'ShortList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.PartNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ManfPartNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableShortList.ManfPartNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ManfPartNum' in table 'ShortList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.ManfPartNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartQty() As Long
            Get
                Try 
                    Return CType(Me(Me.tableShortList.PartQtyColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartQty' in table 'ShortList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.PartQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemNum() As Long
            Get
                Try 
                    Return CType(Me(Me.tableShortList.ItemNumColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemNum' in table 'ShortList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.ItemNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RevNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableShortList.RevNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RevNum' in table 'ShortList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.RevNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RefDes() As String
            Get
                Try 
                    Return CType(Me(Me.tableShortList.RefDesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RefDes' in table 'ShortList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.RefDesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableShortList.PartCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartCost' in table 'ShortList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.PartCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AssemblyEcoNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableShortList.AssemblyEcoNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyEcoNum' in table 'ShortList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.AssemblyEcoNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AssemblyNumRev() As String
            Get
                Try 
                    Return CType(Me(Me.tableShortList.AssemblyNumRevColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyNumRev' in table 'ShortList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.AssemblyNumRevColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Logo() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableShortList.LogoColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Logo' in table 'ShortList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.LogoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BinLocation() As String
            Get
                Try 
                    Return CType(Me(Me.tableShortList.BinLocationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BinLocation' in table 'ShortList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.BinLocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WorkOrderNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableShortList.WorkOrderNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkOrderNum' in table 'ShortList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.WorkOrderNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateItemIssuedToWIP() As Date
            Get
                Try 
                    Return CType(Me(Me.tableShortList.DateItemIssuedToWIPColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateItemIssuedToWIP' in table 'ShortList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.DateItemIssuedToWIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemComment() As String
            Get
                Try 
                    Return CType(Me(Me.tableShortList.ItemCommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemComment' in table 'ShortList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.ItemCommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemWorkStation() As String
            Get
                Try 
                    Return CType(Me(Me.tableShortList.ItemWorkStationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemWorkStation' in table 'ShortList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.ItemWorkStationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemQty() As Long
            Get
                Try 
                    Return CType(Me(Me.tableShortList.ItemQtyColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemQty' in table 'ShortList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.ItemQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Units() As String
            Get
                Try 
                    Return CType(Me(Me.tableShortList.UnitsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Units' in table 'ShortList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.UnitsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QtyTransferedToStock() As Long
            Get
                Try 
                    Return CType(Me(Me.tableShortList.QtyTransferedToStockColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtyTransferedToStock' in table 'ShortList' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.QtyTransferedToStockColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QtyInStock() As Long
            Get
                Try 
                    Return CType(Me(Me.tableShortList.QtyInStockColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtyInStock' in table 'ShortList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.QtyInStockColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QtyShort() As Long
            Get
                Try 
                    Return CType(Me(Me.tableShortList.QtyShortColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtyShort' in table 'ShortList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.QtyShortColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CurrentPONum() As String
            Get
                Try 
                    Return CType(Me(Me.tableShortList.CurrentPONumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CurrentPONum' in table 'ShortList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.CurrentPONumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QtyOnOrder() As Long
            Get
                Try 
                    Return CType(Me(Me.tableShortList.QtyOnOrderColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtyOnOrder' in table 'ShortList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.QtyOnOrderColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateShip() As Date
            Get
                Try 
                    Return CType(Me(Me.tableShortList.DateShipColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateShip' in table 'ShortList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.DateShipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QtyInWIP() As Long
            Get
                Try 
                    Return CType(Me(Me.tableShortList.QtyInWIPColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtyInWIP' in table 'ShortList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.QtyInWIPColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WOComments() As String
            Get
                Try 
                    Return CType(Me(Me.tableShortList.WOCommentsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WOComments' in table 'ShortList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.WOCommentsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WODateCreated() As Date
            Get
                Try 
                    Return CType(Me(Me.tableShortList.WODateCreatedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WODateCreated' in table 'ShortList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.WODateCreatedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WorkOrderName() As String
            Get
                Try 
                    Return CType(Me(Me.tableShortList.WorkOrderNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WorkOrderName' in table 'ShortList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.WorkOrderNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemPicture() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableShortList.ItemPictureColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemPicture' in table 'ShortList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.ItemPictureColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartName() As String
            Get
                Try 
                    Return CType(Me(Me.tableShortList.PartNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartName' in table 'ShortList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.PartNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateShipString() As String
            Get
                Try 
                    Return CType(Me(Me.tableShortList.DateShipStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateShipString' in table 'ShortList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.DateShipStringColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PoNumString() As String
            Get
                Try 
                    Return CType(Me(Me.tableShortList.PoNumStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PoNumString' in table 'ShortList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.PoNumStringColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QtyOnOrderString() As String
            Get
                Try 
                    Return CType(Me(Me.tableShortList.QtyOnOrderStringColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtyOnOrderString' in table 'ShortList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.QtyOnOrderStringColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QtyLbl() As String
            Get
                Try 
                    Return CType(Me(Me.tableShortList.QtyLblColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtyLbl' in table 'ShortList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.QtyLblColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PoNumLbl() As String
            Get
                Try 
                    Return CType(Me(Me.tableShortList.PoNumLblColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PoNumLbl' in table 'ShortList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.PoNumLblColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateShipLbl() As String
            Get
                Try 
                    Return CType(Me(Me.tableShortList.DateShipLblColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateShipLbl' in table 'ShortList' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableShortList.DateShipLblColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAssemblyNumNull() As Boolean
            Return Me.IsNull(Me.tableShortList.AssemblyNumColumn)
        End Function
        
    End Class
    
End Class
