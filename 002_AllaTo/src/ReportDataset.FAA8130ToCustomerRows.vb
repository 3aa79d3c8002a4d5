' Extends the ReportDataset data set with per-column accessors for three row types. FAA8130Row
' gets null tests and null setters for StockNum and its numbered Field columns. CustomerRow gets
' typed String and Long properties plus a null test and null setter for each of them.
' QBPurchaseReceiveDateFindRow gets one Long property. Each property and helper reads or writes
' through the DataRow indexer, using a DataColumn taken from the row's owning typed table. Getters
' cast the stored object and turn a failed cast into StrongTypingException, so callers test the
' matching IsXNull function before reading and call SetXNull to store DBNull.
Imports System
Imports System.Data


Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FAA8130Row
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Returns True when the StockNum cell holds DBNull, so a caller can skip a typed read that
        ''' would otherwise fail. DataRow.IsNull reads the row's default version, so on a deleted
        ''' row it throws instead of answering.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStockNumNull() As Boolean
            Return Me.IsNull(Me.tableFAA8130.StockNumColumn)
        End Function
        
        ''' <summary>
        ''' Clears StockNum by storing DBNull through the indexer. This goes through the same
        ''' column-change events and checks as any other write, so a column whose AllowDBNull is
        ''' False can reject it with NoNullAllowedException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStockNumNull()
            Me(Me.tableFAA8130.StockNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Passing the DataColumn object rather than a column name spares DataRow a name lookup on
        ''' every call. DebuggerNonUserCode makes the debugger step over these one-line helpers, so
        ''' breakpoints belong in the calling code.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsField1Null() As Boolean
            Return Me.IsNull(Me.tableFAA8130.Field1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetField1Null()
            Me(Me.tableFAA8130.Field1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsField3Null() As Boolean
            Return Me.IsNull(Me.tableFAA8130.Field3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetField3Null()
            Me(Me.tableFAA8130.Field3Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' The A and B suffixes name separate columns, so Field4A and Field4B are tested and
        ''' cleared independently, and clearing one leaves the other's value in place.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsField4ANull() As Boolean
            Return Me.IsNull(Me.tableFAA8130.Field4AColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetField4ANull()
            Me(Me.tableFAA8130.Field4AColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsField4BNull() As Boolean
            Return Me.IsNull(Me.tableFAA8130.Field4BColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetField4BNull()
            Me(Me.tableFAA8130.Field4BColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsField5Null() As Boolean
            Return Me.IsNull(Me.tableFAA8130.Field5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetField5Null()
            Me(Me.tableFAA8130.Field5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsField6Null() As Boolean
            Return Me.IsNull(Me.tableFAA8130.Field6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetField6Null()
            Me(Me.tableFAA8130.Field6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsField7Null() As Boolean
            Return Me.IsNull(Me.tableFAA8130.Field7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetField7Null()
            Me(Me.tableFAA8130.Field7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsField8Null() As Boolean
            Return Me.IsNull(Me.tableFAA8130.Field8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetField8Null()
            Me(Me.tableFAA8130.Field8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsField9Null() As Boolean
            Return Me.IsNull(Me.tableFAA8130.Field9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetField9Null()
            Me(Me.tableFAA8130.Field9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsField11Null() As Boolean
            Return Me.IsNull(Me.tableFAA8130.Field11Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetField11Null()
            Me(Me.tableFAA8130.Field11Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsField12Null() As Boolean
            Return Me.IsNull(Me.tableFAA8130.Field12Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetField12Null()
            Me(Me.tableFAA8130.Field12Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsField13Null() As Boolean
            Return Me.IsNull(Me.tableFAA8130.Field13Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetField13Null()
            Me(Me.tableFAA8130.Field13Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Field14A follows the same independence as the other suffixed pairs. A True result for
        ''' Field14A says nothing about Field14B, which needs its own IsField14BNull call.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsField14ANull() As Boolean
            Return Me.IsNull(Me.tableFAA8130.Field14AColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetField14ANull()
            Me(Me.tableFAA8130.Field14AColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsField14BNull() As Boolean
            Return Me.IsNull(Me.tableFAA8130.Field14BColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetField14BNull()
            Me(Me.tableFAA8130.Field14BColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsField15Null() As Boolean
            Return Me.IsNull(Me.tableFAA8130.Field15Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetField15Null()
            Me(Me.tableFAA8130.Field15Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsField16Null() As Boolean
            Return Me.IsNull(Me.tableFAA8130.Field16Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetField16Null()
            Me(Me.tableFAA8130.Field16Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsField17Null() As Boolean
            Return Me.IsNull(Me.tableFAA8130.Field17Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetField17Null()
            Me(Me.tableFAA8130.Field17Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsField18Null() As Boolean
            Return Me.IsNull(Me.tableFAA8130.Field18Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetField18Null()
            Me(Me.tableFAA8130.Field18Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' As with Field4 and Field14, the Field19 pair is split into two cells, and code that
        ''' wants both empty must call SetField19ANull and SetField19BNull separately.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsField19ANull() As Boolean
            Return Me.IsNull(Me.tableFAA8130.Field19AColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetField19ANull()
            Me(Me.tableFAA8130.Field19AColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsField19BNull() As Boolean
            Return Me.IsNull(Me.tableFAA8130.Field19BColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetField19BNull()
            Me(Me.tableFAA8130.Field19BColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsField20Null() As Boolean
            Return Me.IsNull(Me.tableFAA8130.Field20Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetField20Null()
            Me(Me.tableFAA8130.Field20Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsField21Null() As Boolean
            Return Me.IsNull(Me.tableFAA8130.Field21Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetField21Null()
            Me(Me.tableFAA8130.Field21Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsField22Null() As Boolean
            Return Me.IsNull(Me.tableFAA8130.Field22Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetField22Null()
            Me(Me.tableFAA8130.Field22Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsField23Null() As Boolean
            Return Me.IsNull(Me.tableFAA8130.Field23Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetField23Null()
            Me(Me.tableFAA8130.Field23Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' The Field10 helpers sit after Field23 here, but their position has no effect on
        ''' behaviour, because each helper addresses its column through the table's column object,
        ''' not by ordinal.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsField10Null() As Boolean
            Return Me.IsNull(Me.tableFAA8130.Field10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetField10Null()
            Me(Me.tableFAA8130.Field10Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class CustomerRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Cached owning table, typed as CustomerDataTable, that supplies the column object for
        ''' every property and null helper below. It is assigned once in the constructor and not
        ''' reassigned anywhere in this class.
        ''' </summary>
        Private tableCustomer As CustomerDataTable
        
        ''' <summary>
        ''' Friend keeps construction inside this assembly. The DataRowBuilder comes from the owning
        ''' DataTable when it creates a row, so callers obtain a CustomerRow through the table
        ''' rather than by calling New.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' Must run after MyBase.New, because Me.Table is attached by the base constructor. The
            ' cast throws InvalidCastException if the builder belongs to a table of another type.
            Me.tableCustomer = CType(Me.Table,CustomerDataTable)
        End Sub
        
        ''' <summary>
        ''' Reads the cell and converts it with VB's CType. DBNull cannot become a String, so that
        ''' failure is caught and rethrown as StrongTypingException with the original as its inner
        ''' exception. For example, for a row whose CustomerName is DBNull, IsCustomerNameNull
        ''' returns True and reading CustomerName throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CustomerName() As String
            Get
                Try 
                    Return CType(Me(Me.tableCustomer.CustomerNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    ' The message names both column and table, so a failure raised deep inside
                    ' report code can be traced to the exact field that was read while empty.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CustomerName' in table 'Customer' is DBNull.", e)
                End Try
            End Get
            Set
                ' The setter writes straight through the indexer. The DataColumn's declared type
                ' and constraints decide whether the value is accepted, and the write raises the
                ' table's column-change events.
                Me(Me.tableCustomer.CustomerNameColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Phone and Fax are plain strings, so any spacing or punctuation is returned exactly as
        ''' stored. No parsing or normalising happens on read or write.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Phone() As String
            Get
                Try 
                    Return CType(Me(Me.tableCustomer.PhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Phone' in table 'Customer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomer.PhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fax() As String
            Get
                Try 
                    Return CType(Me(Me.tableCustomer.FaxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fax' in table 'Customer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomer.FaxColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' ContactName is kept apart from CustomerName, so the two can differ or be null
        ''' independently, and each needs its own IsXNull check before reading.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ContactName() As String
            Get
                Try 
                    Return CType(Me(Me.tableCustomer.ContactNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ContactName' in table 'Customer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomer.ContactNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Comment() As String
            Get
                Try 
                    Return CType(Me(Me.tableCustomer.CommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Comment' in table 'Customer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomer.CommentColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Billing and shipping addresses are each a single memo string, not split into parts. The
        ''' two columns are independent, so copying one to the other has to be done explicitly by
        ''' the caller.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BillingAddressMemo() As String
            Get
                Try 
                    Return CType(Me(Me.tableCustomer.BillingAddressMemoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BillingAddressMemo' in table 'Customer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomer.BillingAddressMemoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShippingAddressMemo() As String
            Get
                Try 
                    Return CType(Me(Me.tableCustomer.ShippingAddressMemoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShippingAddressMemo' in table 'Customer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomer.ShippingAddressMemoColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the stored text unchanged. No format check is applied here, so any string the
        ''' column accepts can be written through this setter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmailAddress() As String
            Get
                Try 
                    Return CType(Me(Me.tableCustomer.EmailAddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmailAddress' in table 'Customer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomer.EmailAddressColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reads the column as stored, with no transformation on read or write, so the value
        ''' callers receive is exactly what the column holds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserPassword() As String
            Get
                Try 
                    Return CType(Me(Me.tableCustomer.UserPasswordColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserPassword' in table 'Customer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomer.UserPasswordColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Typed as String, so when the column stores text, a value such as "00123" comes back with
        ''' all five characters, leading zeros included, which a numeric type would drop.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccountNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableCustomer.AccountNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountNum' in table 'Customer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomer.AccountNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CardType() As String
            Get
                Try 
                    Return CType(Me(Me.tableCustomer.CardTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CardType' in table 'Customer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomer.CardTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CardHolderName() As String
            Get
                Try 
                    Return CType(Me(Me.tableCustomer.CardHolderNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CardHolderName' in table 'Customer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomer.CardHolderNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CreditCardNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableCustomer.CreditCardNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreditCardNum' in table 'Customer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomer.CreditCardNumColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Expiry month and year are separate String columns. Comparing them needs parsing first,
        ''' because as text "9" sorts after "10" under ordinal comparison.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CreditCardExpMonth() As String
            Get
                Try 
                    Return CType(Me(Me.tableCustomer.CreditCardExpMonthColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreditCardExpMonth' in table 'Customer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomer.CreditCardExpMonthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CreditCardExpYear() As String
            Get
                Try 
                    Return CType(Me(Me.tableCustomer.CreditCardExpYearColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreditCardExpYear' in table 'Customer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomer.CreditCardExpYearColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' CIDNum is held as text like the other card columns, and DBNull here raises
        ''' StrongTypingException on read just as for the others.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CIDNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableCustomer.CIDNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CIDNum' in table 'Customer' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCustomer.CIDNumColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike the other Customer properties, this one converts to Long with VB's CType, which
        ''' also accepts boxed Integer, Decimal or numeric text. Only a value that cannot become a
        ''' Long, DBNull included, reaches the catch. A fractional value rounds half to even, so 2.5
        ''' gives 2 and 3.5 gives 4. An out-of-range value raises OverflowException, which this
        ''' catch does not handle.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesTaxPercent() As Long
            Get
                Try 
                    Return CType(Me(Me.tableCustomer.SalesTaxPercentColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SalesTaxPercent' in table 'Customer' is DBNull.", e)
                End Try
            End Get
            Set
                ' The Long is boxed and handed to the indexer. The column's DataType then decides
                ' what is stored, converting the value on assignment if the types differ.
                Me(Me.tableCustomer.SalesTaxPercentColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each IsXNull helper pairs with the property of the same name. Calling it first is how
        ''' these members let a caller read a nullable column without catching
        ''' StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCustomerNameNull() As Boolean
            Return Me.IsNull(Me.tableCustomer.CustomerNameColumn)
        End Function
        
        ''' <summary>
        ''' Stores DBNull rather than an empty string, so afterwards IsCustomerNameNull returns True
        ''' and the getter throws. Assigning "" through the property would instead leave the column
        ''' non-null.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCustomerNameNull()
            Me(Me.tableCustomer.CustomerNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPhoneNull() As Boolean
            Return Me.IsNull(Me.tableCustomer.PhoneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPhoneNull()
            Me(Me.tableCustomer.PhoneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFaxNull() As Boolean
            Return Me.IsNull(Me.tableCustomer.FaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFaxNull()
            Me(Me.tableCustomer.FaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Tests only ContactName. A row can have a contact and no customer name, or the reverse,
        ''' so each check stands alone.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsContactNameNull() As Boolean
            Return Me.IsNull(Me.tableCustomer.ContactNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetContactNameNull()
            Me(Me.tableCustomer.ContactNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCommentNull() As Boolean
            Return Me.IsNull(Me.tableCustomer.CommentColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCommentNull()
            Me(Me.tableCustomer.CommentColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBillingAddressMemoNull() As Boolean
            Return Me.IsNull(Me.tableCustomer.BillingAddressMemoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBillingAddressMemoNull()
            Me(Me.tableCustomer.BillingAddressMemoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsShippingAddressMemoNull() As Boolean
            Return Me.IsNull(Me.tableCustomer.ShippingAddressMemoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetShippingAddressMemoNull()
            Me(Me.tableCustomer.ShippingAddressMemoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmailAddressNull() As Boolean
            Return Me.IsNull(Me.tableCustomer.EmailAddressColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmailAddressNull()
            Me(Me.tableCustomer.EmailAddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Reports True only for DBNull. An empty string stored in UserPassword counts as a value,
        ''' so this returns False for it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserPasswordNull() As Boolean
            Return Me.IsNull(Me.tableCustomer.UserPasswordColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserPasswordNull()
            Me(Me.tableCustomer.UserPasswordColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAccountNumNull() As Boolean
            Return Me.IsNull(Me.tableCustomer.AccountNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAccountNumNull()
            Me(Me.tableCustomer.AccountNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCardTypeNull() As Boolean
            Return Me.IsNull(Me.tableCustomer.CardTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCardTypeNull()
            Me(Me.tableCustomer.CardTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCardHolderNameNull() As Boolean
            Return Me.IsNull(Me.tableCustomer.CardHolderNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCardHolderNameNull()
            Me(Me.tableCustomer.CardHolderNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Clearing the card number does not touch the related card columns. CardType,
        ''' CardHolderName, CreditCardNum, both expiry columns and CIDNum each need their own
        ''' SetXNull call.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCreditCardNumNull() As Boolean
            Return Me.IsNull(Me.tableCustomer.CreditCardNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCreditCardNumNull()
            Me(Me.tableCustomer.CreditCardNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCreditCardExpMonthNull() As Boolean
            Return Me.IsNull(Me.tableCustomer.CreditCardExpMonthColumn)
        End Function
        
        ''' <summary>
        ''' Clearing the month leaves CreditCardExpYear as it was, so a row can end up with a year
        ''' but no month unless both setters are called.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCreditCardExpMonthNull()
            Me(Me.tableCustomer.CreditCardExpMonthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCreditCardExpYearNull() As Boolean
            Return Me.IsNull(Me.tableCustomer.CreditCardExpYearColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCreditCardExpYearNull()
            Me(Me.tableCustomer.CreditCardExpYearColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCIDNumNull() As Boolean
            Return Me.IsNull(Me.tableCustomer.CIDNumColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCIDNumNull()
            Me(Me.tableCustomer.CIDNumColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Tests the raw cell, so it returns True for DBNull rather than treating a missing rate as
        ''' zero. Nothing in this row substitutes a default.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSalesTaxPercentNull() As Boolean
            Return Me.IsNull(Me.tableCustomer.SalesTaxPercentColumn)
        End Function
        
        ''' <summary>
        ''' After this call the getter throws instead of returning 0. Code that treats a missing
        ''' rate as zero must check IsSalesTaxPercentNull and supply the zero itself.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSalesTaxPercentNull()
            Me(Me.tableCustomer.SalesTaxPercentColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class QBPurchaseReceiveDateFindRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Follows the same construction order as CustomerRow: the base constructor attaches the
        ''' row to its table, then Me.Table is cast to QBPurchaseReceiveDateFindDataTable and kept
        ''' for the column lookup in TotalPridaniaReceived.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQBPurchaseReceiveDateFind = CType(Me.Table,QBPurchaseReceiveDateFindDataTable)
        End Sub
        
        ''' <summary>
        ''' Returns the stored total converted to Long by VB's CType. The row computes nothing
        ''' itself; the value is whatever was loaded into or written to this cell.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalPridaniaReceived() As Long
            Get
                Try 
                    ' Reading this property when the column holds DBNull throws
                    ' StrongTypingException, so callers should test the column for null first.
                    Return CType(Me(Me.tableQBPurchaseReceiveDateFind.TotalPridaniaReceivedColumn),Long)
                Catch e As Global.System.InvalidCastException
                    ' The message is split with a line continuation but joins into one string. The
                    ' caught exception is kept as InnerException, so the original conversion
                    ' failure stays visible when debugging.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalPridaniaReceived' in table 'QBPurchaseReceiveDateFind' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                ' Writes the new total into the cell through the indexer, raising the table's
                ' column-change events and applying its column type conversion like any other
                ' write.
                Me(Me.tableQBPurchaseReceiveDateFind.TotalPridaniaReceivedColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
