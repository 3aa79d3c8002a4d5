Option Strict Off
Option Explicit On

Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SerialNumberPrintRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StockNum1() As String
            Get
                Try 
                    Return CType(Me(Me.tableSerialNumberPrint.StockNum1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StockNum1' in table 'SerialNumberPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSerialNumberPrint.StockNum1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SerialNumber1() As String
            Get
                Try 
                    Return CType(Me(Me.tableSerialNumberPrint.SerialNumber1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SerialNumber1' in table 'SerialNumberPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSerialNumberPrint.SerialNumber1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SerialBarcode1() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableSerialNumberPrint.SerialBarcode1Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SerialBarcode1' in table 'SerialNumberPrint' is DBNull" & _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableSerialNumberPrint.SerialBarcode1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StockNum2() As String
            Get
                Try 
                    Return CType(Me(Me.tableSerialNumberPrint.StockNum2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StockNum2' in table 'SerialNumberPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSerialNumberPrint.StockNum2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SerialNumber2() As String
            Get
                Try 
                    Return CType(Me(Me.tableSerialNumberPrint.SerialNumber2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SerialNumber2' in table 'SerialNumberPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSerialNumberPrint.SerialNumber2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SerialBarcode2() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableSerialNumberPrint.SerialBarcode2Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SerialBarcode2' in table 'SerialNumberPrint' is DBNull" & _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableSerialNumberPrint.SerialBarcode2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StockNum3() As String
            Get
                Try 
                    Return CType(Me(Me.tableSerialNumberPrint.StockNum3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StockNum3' in table 'SerialNumberPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSerialNumberPrint.StockNum3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SerialNumber3() As String
            Get
                Try 
                    Return CType(Me(Me.tableSerialNumberPrint.SerialNumber3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SerialNumber3' in table 'SerialNumberPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSerialNumberPrint.SerialNumber3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SerialBarcode3() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableSerialNumberPrint.SerialBarcode3Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SerialBarcode3' in table 'SerialNumberPrint' is DBNull" & _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableSerialNumberPrint.SerialBarcode3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StockNum4() As String
            Get
                Try 
                    Return CType(Me(Me.tableSerialNumberPrint.StockNum4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StockNum4' in table 'SerialNumberPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSerialNumberPrint.StockNum4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SerialNumber4() As String
            Get
                Try 
                    Return CType(Me(Me.tableSerialNumberPrint.SerialNumber4Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SerialNumber4' in table 'SerialNumberPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSerialNumberPrint.SerialNumber4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SerialBarcode4() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableSerialNumberPrint.SerialBarcode4Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SerialBarcode4' in table 'SerialNumberPrint' is DBNull" & _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableSerialNumberPrint.SerialBarcode4Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAutoNumberrNull() As Boolean
            Return Me.IsNull(Me.tableSerialNumberPrint.AutoNumberrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAutoNumberrNull()
            Me(Me.tableSerialNumberPrint.AutoNumberrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStockNum1Null() As Boolean
            Return Me.IsNull(Me.tableSerialNumberPrint.StockNum1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStockNum1Null()
            Me(Me.tableSerialNumberPrint.StockNum1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSerialNumber1Null() As Boolean
            Return Me.IsNull(Me.tableSerialNumberPrint.SerialNumber1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSerialNumber1Null()
            Me(Me.tableSerialNumberPrint.SerialNumber1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSerialBarcode1Null() As Boolean
            Return Me.IsNull(Me.tableSerialNumberPrint.SerialBarcode1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSerialBarcode1Null()
            Me(Me.tableSerialNumberPrint.SerialBarcode1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStockNum2Null() As Boolean
            Return Me.IsNull(Me.tableSerialNumberPrint.StockNum2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStockNum2Null()
            Me(Me.tableSerialNumberPrint.StockNum2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSerialNumber2Null() As Boolean
            Return Me.IsNull(Me.tableSerialNumberPrint.SerialNumber2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSerialNumber2Null()
            Me(Me.tableSerialNumberPrint.SerialNumber2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSerialBarcode2Null() As Boolean
            Return Me.IsNull(Me.tableSerialNumberPrint.SerialBarcode2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSerialBarcode2Null()
            Me(Me.tableSerialNumberPrint.SerialBarcode2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStockNum3Null() As Boolean
            Return Me.IsNull(Me.tableSerialNumberPrint.StockNum3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStockNum3Null()
            Me(Me.tableSerialNumberPrint.StockNum3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSerialNumber3Null() As Boolean
            Return Me.IsNull(Me.tableSerialNumberPrint.SerialNumber3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSerialNumber3Null()
            Me(Me.tableSerialNumberPrint.SerialNumber3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSerialBarcode3Null() As Boolean
            Return Me.IsNull(Me.tableSerialNumberPrint.SerialBarcode3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSerialBarcode3Null()
            Me(Me.tableSerialNumberPrint.SerialBarcode3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStockNum4Null() As Boolean
            Return Me.IsNull(Me.tableSerialNumberPrint.StockNum4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStockNum4Null()
            Me(Me.tableSerialNumberPrint.StockNum4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSerialNumber4Null() As Boolean
            Return Me.IsNull(Me.tableSerialNumberPrint.SerialNumber4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSerialNumber4Null()
            Me(Me.tableSerialNumberPrint.SerialNumber4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSerialBarcode4Null() As Boolean
            Return Me.IsNull(Me.tableSerialNumberPrint.SerialBarcode4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSerialBarcode4Null()
            Me(Me.tableSerialNumberPrint.SerialBarcode4Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class FunctionLabelPrintRow
        Inherits Global.System.Data.DataRow
        
        Private tableFunctionLabelPrint As FunctionLabelPrintDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFunctionLabelPrint = CType(Me.Table,FunctionLabelPrintDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AutoNumber() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFunctionLabelPrint.AutoNumberColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AutoNumber' in table 'FunctionLabelPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFunctionLabelPrint.AutoNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BarcodeName() As String
            Get
                Try 
                    Return CType(Me(Me.tableFunctionLabelPrint.BarcodeNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BarcodeName' in table 'FunctionLabelPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFunctionLabelPrint.BarcodeNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BarcodeImage() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableFunctionLabelPrint.BarcodeImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BarcodeImage' in table 'FunctionLabelPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFunctionLabelPrint.BarcodeImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAutoNumberNull() As Boolean
            Return Me.IsNull(Me.tableFunctionLabelPrint.AutoNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAutoNumberNull()
            Me(Me.tableFunctionLabelPrint.AutoNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBarcodeNameNull() As Boolean
            Return Me.IsNull(Me.tableFunctionLabelPrint.BarcodeNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBarcodeNameNull()
            Me(Me.tableFunctionLabelPrint.BarcodeNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBarcodeImageNull() As Boolean
            Return Me.IsNull(Me.tableFunctionLabelPrint.BarcodeImageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBarcodeImageNull()
            Me(Me.tableFunctionLabelPrint.BarcodeImageColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class PartUsageInfoRow
        Inherits Global.System.Data.DataRow
        
        Private tablePartUsageInfo As PartUsageInfoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePartUsageInfo = CType(Me.Table,PartUsageInfoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StockNum() As String
            Get
                Try 
                    Return CType(Me(Me.tablePartUsageInfo.StockNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StockNum' in table 'PartUsageInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePartUsageInfo.StockNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ManfPartNum() As String
            Get
                Try 
                    Return CType(Me(Me.tablePartUsageInfo.ManfPartNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ManfPartNum' in table 'PartUsageInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePartUsageInfo.ManfPartNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property [Transaction]() As String
            Get
                Try 
                    Return CType(Me(Me.tablePartUsageInfo.TransactionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Transaction' in table 'PartUsageInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePartUsageInfo.TransactionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TransDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePartUsageInfo.TransDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TransDate' in table 'PartUsageInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePartUsageInfo.TransDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qty_In() As Long
            Get
                Try 
                    Return CType(Me(Me.tablePartUsageInfo.Qty_InColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty_In' in table 'PartUsageInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePartUsageInfo.Qty_InColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qty_Out() As Long
            Get
                Try 
                    Return CType(Me(Me.tablePartUsageInfo.Qty_OutColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty_Out' in table 'PartUsageInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePartUsageInfo.Qty_OutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PoNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tablePartUsageInfo.PoNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PoNumber' in table 'PartUsageInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePartUsageInfo.PoNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tablePartUsageInfo.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'PartUsageInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePartUsageInfo.DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QtyUsed() As Long
            Get
                Try 
                    Return CType(Me(Me.tablePartUsageInfo.QtyUsedColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtyUsed' in table 'PartUsageInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePartUsageInfo.QtyUsedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QtyInStock() As Long
            Get
                Try 
                    Return CType(Me(Me.tablePartUsageInfo.QtyInStockColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QtyInStock' in table 'PartUsageInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePartUsageInfo.QtyInStockColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReOrderPoint() As Long
            Get
                Try 
                    Return CType(Me(Me.tablePartUsageInfo.ReOrderPointColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReOrderPoint' in table 'PartUsageInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePartUsageInfo.ReOrderPointColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StartDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePartUsageInfo.StartDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StartDate' in table 'PartUsageInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePartUsageInfo.StartDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EndDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePartUsageInfo.EndDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EndDate' in table 'PartUsageInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePartUsageInfo.EndDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Picture() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tablePartUsageInfo.PictureColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Picture' in table 'PartUsageInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePartUsageInfo.PictureColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SerialNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tablePartUsageInfo.SerialNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SerialNumber' in table 'PartUsageInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePartUsageInfo.SerialNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LastUnitCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePartUsageInfo.LastUnitCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LastUnitCost' in table 'PartUsageInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePartUsageInfo.LastUnitCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tablePartUsageInfo.TotalCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalCost' in table 'PartUsageInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePartUsageInfo.TotalCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UsedSerialNum() As String
            Get
                Try 
                    Return CType(Me(Me.tablePartUsageInfo.UsedSerialNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UsedSerialNum' in table 'PartUsageInfo' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePartUsageInfo.UsedSerialNumColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
