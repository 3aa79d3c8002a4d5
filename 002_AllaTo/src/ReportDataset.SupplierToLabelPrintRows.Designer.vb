Option Strict Off
Option Explicit On

Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SupplierRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ManfPartNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableSupplier.ManfPartNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ManfPartNum' in table 'Supplier' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSupplier.ManfPartNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSupplierNameNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.SupplierNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSupplierNameNull()
            Me(Me.tableSupplier.SupplierNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPhoneNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.PhoneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPhoneNull()
            Me(Me.tableSupplier.PhoneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFaxNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.FaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFaxNull()
            Me(Me.tableSupplier.FaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsContactNameNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.ContactNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetContactNameNull()
            Me(Me.tableSupplier.ContactNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCommentNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.CommentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCommentNull()
            Me(Me.tableSupplier.CommentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddressMemoNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.AddressMemoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddressMemoNull()
            Me(Me.tableSupplier.AddressMemoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmailAddressNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.EmailAddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmailAddressNull()
            Me(Me.tableSupplier.EmailAddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGradeTxtNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.GradeTxtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGradeTxtNull()
            Me(Me.tableSupplier.GradeTxtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGradeNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.GradeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGradeNull()
            Me(Me.tableSupplier.GradeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSalesTaxPercentNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.SalesTaxPercentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSalesTaxPercentNull()
            Me(Me.tableSupplier.SalesTaxPercentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddressTxtNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.AddressTxtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddressTxtNull()
            Me(Me.tableSupplier.AddressTxtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsManfPartNumNull() As Boolean
            Return Me.IsNull(Me.tableSupplier.ManfPartNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetManfPartNumNull()
            Me(Me.tableSupplier.ManfPartNumColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class LabelPrintRow
        Inherits Global.System.Data.DataRow
        
        Private tableLabelPrint As LabelPrintDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLabelPrint = CType(Me.Table,LabelPrintDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AutoNumber() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLabelPrint.AutoNumberColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AutoNumber' in table 'LabelPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLabelPrint.AutoNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StockNum1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLabelPrint.StockNum1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StockNum1' in table 'LabelPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLabelPrint.StockNum1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ManfPartNum1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLabelPrint.ManfPartNum1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ManfPartNum1' in table 'LabelPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLabelPrint.ManfPartNum1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartDescription1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLabelPrint.PartDescription1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartDescription1' in table 'LabelPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLabelPrint.PartDescription1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ManfName1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLabelPrint.ManfName1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ManfName1' in table 'LabelPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLabelPrint.ManfName1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Picture1() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableLabelPrint.Picture1Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Picture1' in table 'LabelPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLabelPrint.Picture1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Barcode1() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableLabelPrint.Barcode1Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Barcode1' in table 'LabelPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLabelPrint.Barcode1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BinLocation1() As String
            Get
                Try 
                    Return CType(Me(Me.tableLabelPrint.BinLocation1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BinLocation1' in table 'LabelPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLabelPrint.BinLocation1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StockNum2() As String
            Get
                Try 
                    Return CType(Me(Me.tableLabelPrint.StockNum2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StockNum2' in table 'LabelPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLabelPrint.StockNum2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ManfPartNum2() As String
            Get
                Try 
                    Return CType(Me(Me.tableLabelPrint.ManfPartNum2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ManfPartNum2' in table 'LabelPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLabelPrint.ManfPartNum2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartDescription2() As String
            Get
                Try 
                    Return CType(Me(Me.tableLabelPrint.PartDescription2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartDescription2' in table 'LabelPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLabelPrint.PartDescription2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ManfName2() As String
            Get
                Try 
                    Return CType(Me(Me.tableLabelPrint.ManfName2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ManfName2' in table 'LabelPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLabelPrint.ManfName2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Picture2() As Byte()
            Get
                Return CType(Me(Me.tableLabelPrint.Picture2Column),Byte())
            End Get
            Set
                Me(Me.tableLabelPrint.Picture2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Barcode2() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableLabelPrint.Barcode2Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Barcode2' in table 'LabelPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLabelPrint.Barcode2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BinLocation2() As String
            Get
                Try 
                    Return CType(Me(Me.tableLabelPrint.BinLocation2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BinLocation2' in table 'LabelPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLabelPrint.BinLocation2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StockNum3() As String
            Get
                Try 
                    Return CType(Me(Me.tableLabelPrint.StockNum3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StockNum3' in table 'LabelPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLabelPrint.StockNum3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ManfPartNum3() As String
            Get
                Try 
                    Return CType(Me(Me.tableLabelPrint.ManfPartNum3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ManfPartNum3' in table 'LabelPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLabelPrint.ManfPartNum3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartDescription3() As String
            Get
                Try 
                    Return CType(Me(Me.tableLabelPrint.PartDescription3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartDescription3' in table 'LabelPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLabelPrint.PartDescription3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ManfName3() As String
            Get
                Try 
                    Return CType(Me(Me.tableLabelPrint.ManfName3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ManfName3' in table 'LabelPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLabelPrint.ManfName3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Picture3() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableLabelPrint.Picture3Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Picture3' in table 'LabelPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLabelPrint.Picture3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Barcode3() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableLabelPrint.Barcode3Column),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Barcode3' in table 'LabelPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLabelPrint.Barcode3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BinLocation3() As String
            Get
                Try 
                    Return CType(Me(Me.tableLabelPrint.BinLocation3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BinLocation3' in table 'LabelPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLabelPrint.BinLocation3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAutoNumberNull() As Boolean
            Return Me.IsNull(Me.tableLabelPrint.AutoNumberColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAutoNumberNull()
            Me(Me.tableLabelPrint.AutoNumberColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStockNum1Null() As Boolean
            Return Me.IsNull(Me.tableLabelPrint.StockNum1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStockNum1Null()
            Me(Me.tableLabelPrint.StockNum1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsManfPartNum1Null() As Boolean
            Return Me.IsNull(Me.tableLabelPrint.ManfPartNum1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetManfPartNum1Null()
            Me(Me.tableLabelPrint.ManfPartNum1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPartDescription1Null() As Boolean
            Return Me.IsNull(Me.tableLabelPrint.PartDescription1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPartDescription1Null()
            Me(Me.tableLabelPrint.PartDescription1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsManfName1Null() As Boolean
            Return Me.IsNull(Me.tableLabelPrint.ManfName1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetManfName1Null()
            Me(Me.tableLabelPrint.ManfName1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPicture1Null() As Boolean
            Return Me.IsNull(Me.tableLabelPrint.Picture1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPicture1Null()
            Me(Me.tableLabelPrint.Picture1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBarcode1Null() As Boolean
            Return Me.IsNull(Me.tableLabelPrint.Barcode1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBarcode1Null()
            Me(Me.tableLabelPrint.Barcode1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBinLocation1Null() As Boolean
            Return Me.IsNull(Me.tableLabelPrint.BinLocation1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBinLocation1Null()
            Me(Me.tableLabelPrint.BinLocation1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStockNum2Null() As Boolean
            Return Me.IsNull(Me.tableLabelPrint.StockNum2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStockNum2Null()
            Me(Me.tableLabelPrint.StockNum2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsManfPartNum2Null() As Boolean
            Return Me.IsNull(Me.tableLabelPrint.ManfPartNum2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetManfPartNum2Null()
            Me(Me.tableLabelPrint.ManfPartNum2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPartDescription2Null() As Boolean
            Return Me.IsNull(Me.tableLabelPrint.PartDescription2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPartDescription2Null()
            Me(Me.tableLabelPrint.PartDescription2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsManfName2Null() As Boolean
            Return Me.IsNull(Me.tableLabelPrint.ManfName2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetManfName2Null()
            Me(Me.tableLabelPrint.ManfName2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBarcode2Null() As Boolean
            Return Me.IsNull(Me.tableLabelPrint.Barcode2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBarcode2Null()
            Me(Me.tableLabelPrint.Barcode2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBinLocation2Null() As Boolean
            Return Me.IsNull(Me.tableLabelPrint.BinLocation2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBinLocation2Null()
            Me(Me.tableLabelPrint.BinLocation2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStockNum3Null() As Boolean
            Return Me.IsNull(Me.tableLabelPrint.StockNum3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStockNum3Null()
            Me(Me.tableLabelPrint.StockNum3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsManfPartNum3Null() As Boolean
            Return Me.IsNull(Me.tableLabelPrint.ManfPartNum3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetManfPartNum3Null()
            Me(Me.tableLabelPrint.ManfPartNum3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPartDescription3Null() As Boolean
            Return Me.IsNull(Me.tableLabelPrint.PartDescription3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPartDescription3Null()
            Me(Me.tableLabelPrint.PartDescription3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsManfName3Null() As Boolean
            Return Me.IsNull(Me.tableLabelPrint.ManfName3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetManfName3Null()
            Me(Me.tableLabelPrint.ManfName3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPicture3Null() As Boolean
            Return Me.IsNull(Me.tableLabelPrint.Picture3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPicture3Null()
            Me(Me.tableLabelPrint.Picture3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBarcode3Null() As Boolean
            Return Me.IsNull(Me.tableLabelPrint.Barcode3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBarcode3Null()
            Me(Me.tableLabelPrint.Barcode3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBinLocation3Null() As Boolean
            Return Me.IsNull(Me.tableLabelPrint.BinLocation3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBinLocation3Null()
            Me(Me.tableLabelPrint.BinLocation3Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class SerialNumberPrintRow
        Inherits Global.System.Data.DataRow
        
        Private tableSerialNumberPrint As SerialNumberPrintDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSerialNumberPrint = CType(Me.Table,SerialNumberPrintDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AutoNumberr() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableSerialNumberPrint.AutoNumberrColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AutoNumberr' in table 'SerialNumberPrint' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSerialNumberPrint.AutoNumberrColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
