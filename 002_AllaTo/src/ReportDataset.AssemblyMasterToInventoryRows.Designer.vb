Option Strict Off
Option Explicit On

Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AssemblyMasterRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAssemblyMaster.PartCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartCost' in table 'AssemblyMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssemblyMaster.PartCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AssemblyNumRev() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssemblyMaster.AssemblyNumRevColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyNumRev' in table 'AssemblyMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssemblyMaster.AssemblyNumRevColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PersonChanged() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssemblyMaster.PersonChangedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PersonChanged' in table 'AssemblyMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssemblyMaster.PersonChangedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Logo() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableAssemblyMaster.LogoColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Logo' in table 'AssemblyMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssemblyMaster.LogoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastChangeDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAssemblyMaster.LastChangeDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastChangeDate' in table 'AssemblyMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssemblyMaster.LastChangeDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartName() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssemblyMaster.PartNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartName' in table 'AssemblyMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssemblyMaster.PartNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClassCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssemblyMaster.ClassCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClassCode' in table 'AssemblyMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssemblyMaster.ClassCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Level() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssemblyMaster.LevelColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Level' in table 'AssemblyMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssemblyMaster.LevelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RootNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssemblyMaster.RootNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RootNum' in table 'AssemblyMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssemblyMaster.RootNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RootName() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssemblyMaster.RootNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RootName' in table 'AssemblyMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssemblyMaster.RootNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PrintOrderNum() As Long
            Get
                Try 
                    Return CType(Me(Me.tableAssemblyMaster.PrintOrderNumColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrintOrderNum' in table 'AssemblyMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssemblyMaster.PrintOrderNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartImage() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableAssemblyMaster.PartImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartImage' in table 'AssemblyMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssemblyMaster.PartImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Released() As String
            Get
                Try 
                    Return CType(Me(Me.tableAssemblyMaster.ReleasedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Released' in table 'AssemblyMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssemblyMaster.ReleasedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReleasedDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAssemblyMaster.ReleasedDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReleasedDate' in table 'AssemblyMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssemblyMaster.ReleasedDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OffsetDays() As Long
            Get
                Try 
                    Return CType(Me(Me.tableAssemblyMaster.OffsetDaysColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OffsetDays' in table 'AssemblyMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssemblyMaster.OffsetDaysColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LaborHrs() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAssemblyMaster.LaborHrsColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LaborHrs' in table 'AssemblyMaster' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAssemblyMaster.LaborHrsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAutoNumberNull() As Boolean
            Return Me.IsNull(Me.tableAssemblyMaster.AutoNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAutoNumberNull()
            Me(Me.tableAssemblyMaster.AutoNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsParentAssemblyNumberNull() As Boolean
            Return Me.IsNull(Me.tableAssemblyMaster.ParentAssemblyNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetParentAssemblyNumberNull()
            Me(Me.tableAssemblyMaster.ParentAssemblyNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsChildPartNumNull() As Boolean
            Return Me.IsNull(Me.tableAssemblyMaster.ChildPartNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetChildPartNumNull()
            Me(Me.tableAssemblyMaster.ChildPartNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUnitsNull() As Boolean
            Return Me.IsNull(Me.tableAssemblyMaster.UnitsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUnitsNull()
            Me(Me.tableAssemblyMaster.UnitsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuantityNull() As Boolean
            Return Me.IsNull(Me.tableAssemblyMaster.QuantityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuantityNull()
            Me(Me.tableAssemblyMaster.QuantityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRefDesNull() As Boolean
            Return Me.IsNull(Me.tableAssemblyMaster.RefDesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRefDesNull()
            Me(Me.tableAssemblyMaster.RefDesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPartIsAnAssemblyNull() As Boolean
            Return Me.IsNull(Me.tableAssemblyMaster.PartIsAnAssemblyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPartIsAnAssemblyNull()
            Me(Me.tableAssemblyMaster.PartIsAnAssemblyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemNumberNull() As Boolean
            Return Me.IsNull(Me.tableAssemblyMaster.ItemNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemNumberNull()
            Me(Me.tableAssemblyMaster.ItemNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInDateNull() As Boolean
            Return Me.IsNull(Me.tableAssemblyMaster.InDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInDateNull()
            Me(Me.tableAssemblyMaster.InDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOutDateNull() As Boolean
            Return Me.IsNull(Me.tableAssemblyMaster.OutDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOutDateNull()
            Me(Me.tableAssemblyMaster.OutDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRevLevelNull() As Boolean
            Return Me.IsNull(Me.tableAssemblyMaster.RevLevelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRevLevelNull()
            Me(Me.tableAssemblyMaster.RevLevelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsManfPartNumNull() As Boolean
            Return Me.IsNull(Me.tableAssemblyMaster.ManfPartNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetManfPartNumNull()
            Me(Me.tableAssemblyMaster.ManfPartNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAssemblyNameNull() As Boolean
            Return Me.IsNull(Me.tableAssemblyMaster.AssemblyNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssemblyNameNull()
            Me(Me.tableAssemblyMaster.AssemblyNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPartCostNull() As Boolean
            Return Me.IsNull(Me.tableAssemblyMaster.PartCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPartCostNull()
            Me(Me.tableAssemblyMaster.PartCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAssemblyNumRevNull() As Boolean
            Return Me.IsNull(Me.tableAssemblyMaster.AssemblyNumRevColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAssemblyNumRevNull()
            Me(Me.tableAssemblyMaster.AssemblyNumRevColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPersonChangedNull() As Boolean
            Return Me.IsNull(Me.tableAssemblyMaster.PersonChangedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPersonChangedNull()
            Me(Me.tableAssemblyMaster.PersonChangedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLogoNull() As Boolean
            Return Me.IsNull(Me.tableAssemblyMaster.LogoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLogoNull()
            Me(Me.tableAssemblyMaster.LogoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLastChangeDateNull() As Boolean
            Return Me.IsNull(Me.tableAssemblyMaster.LastChangeDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLastChangeDateNull()
            Me(Me.tableAssemblyMaster.LastChangeDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPartNameNull() As Boolean
            Return Me.IsNull(Me.tableAssemblyMaster.PartNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPartNameNull()
            Me(Me.tableAssemblyMaster.PartNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClassCodeNull() As Boolean
            Return Me.IsNull(Me.tableAssemblyMaster.ClassCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClassCodeNull()
            Me(Me.tableAssemblyMaster.ClassCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLevelNull() As Boolean
            Return Me.IsNull(Me.tableAssemblyMaster.LevelColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLevelNull()
            Me(Me.tableAssemblyMaster.LevelColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRootNumNull() As Boolean
            Return Me.IsNull(Me.tableAssemblyMaster.RootNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRootNumNull()
            Me(Me.tableAssemblyMaster.RootNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRootNameNull() As Boolean
            Return Me.IsNull(Me.tableAssemblyMaster.RootNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRootNameNull()
            Me(Me.tableAssemblyMaster.RootNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrintOrderNumNull() As Boolean
            Return Me.IsNull(Me.tableAssemblyMaster.PrintOrderNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrintOrderNumNull()
            Me(Me.tableAssemblyMaster.PrintOrderNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPartImageNull() As Boolean
            Return Me.IsNull(Me.tableAssemblyMaster.PartImageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPartImageNull()
            Me(Me.tableAssemblyMaster.PartImageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReleasedNull() As Boolean
            Return Me.IsNull(Me.tableAssemblyMaster.ReleasedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReleasedNull()
            Me(Me.tableAssemblyMaster.ReleasedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReleasedDateNull() As Boolean
            Return Me.IsNull(Me.tableAssemblyMaster.ReleasedDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReleasedDateNull()
            Me(Me.tableAssemblyMaster.ReleasedDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOffsetDaysNull() As Boolean
            Return Me.IsNull(Me.tableAssemblyMaster.OffsetDaysColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOffsetDaysNull()
            Me(Me.tableAssemblyMaster.OffsetDaysColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLaborHrsNull() As Boolean
            Return Me.IsNull(Me.tableAssemblyMaster.LaborHrsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLaborHrsNull()
            Me(Me.tableAssemblyMaster.LaborHrsColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class InventoryRow
        Inherits Global.System.Data.DataRow
        
        Private tableInventory As InventoryDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableInventory = CType(Me.Table,InventoryDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AutoNumber() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableInventory.AutoNumberColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AutoNumber' in table 'Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInventory.AutoNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StockNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableInventory.StockNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StockNum' in table 'Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInventory.StockNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ManfPartNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableInventory.ManfPartNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ManfPartNum' in table 'Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInventory.ManfPartNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ManfName() As String
            Get
                Try 
                    Return CType(Me(Me.tableInventory.ManfNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ManfName' in table 'Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInventory.ManfNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableInventory.PartDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartDescription' in table 'Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInventory.PartDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartDateCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableInventory.PartDateCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartDateCode' in table 'Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInventory.PartDateCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QtyInStock() As Long
            Get
                Try 
                    Return CType(Me(Me.tableInventory.QtyInStockColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtyInStock' in table 'Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInventory.QtyInStockColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BinLocation() As String
            Get
                Try 
                    Return CType(Me(Me.tableInventory.BinLocationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BinLocation' in table 'Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInventory.BinLocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Category() As String
            Get
                Try 
                    Return CType(Me(Me.tableInventory.CategoryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Category' in table 'Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInventory.CategoryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UsageLocation() As String
            Get
                Try 
                    Return CType(Me(Me.tableInventory.UsageLocationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UsageLocation' in table 'Inventory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableInventory.UsageLocationColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
