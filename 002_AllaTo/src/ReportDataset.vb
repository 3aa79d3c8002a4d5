' Gives typed, per-column access to one row of the Sales table inside a DataSet, mapping each
' column onto a String, Long, Double, Boolean, Date or Byte() property. Every getter reads the
' cell through the row's indexer, using a DataColumn object held by tableSales, and converts it
' with CType. Because Option Strict is Off, those conversions follow the Visual Basic runtime
' rules rather than plain unboxing. A DBNull cell, or any other cell that CType cannot convert,
' ends as a StrongTypingException wrapping the InvalidCastException. Every setter writes straight
' back through the same indexer, so DataRow applies its own conversion, constraint checks, events
' and row-state change, and the properties can be called in any order.
Option Strict Off
Option Explicit On

Partial Public Class ReportDataset
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SalesRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' DebuggerNonUserCode makes the debugger step over this accessor under Just My Code, so
        ''' stepping through a caller that reads Terms does not stop inside the Try block.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Terms() As String
            Get
                ' Indexing by the DataColumn object rather than by name skips a name lookup. The
                ' column must belong to this row's table, or DataRow throws an ArgumentException,
                ' which this Try does not catch.
                Try 
                    ' The indexer returns the default version of the cell: the proposed value
                    ' while the row is between BeginEdit and EndEdit, otherwise the current one.
                    ' On a deleted row it throws DeletedRowInaccessibleException, which passes
                    ' straight through because only InvalidCastException is caught.
                    Return CType(Me(Me.tableSales.TermsColumn),String)
                Catch e As Global.System.InvalidCastException
                    ' The caught InvalidCastException becomes the inner exception, so its own
                    ' message and stack survive. The outer text is a fixed string and reads the
                    ' same whatever made the conversion fail.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Terms' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                ' Assigning through the indexer raises the table's ColumnChanging and
                ' ColumnChanged events. For an Unchanged row outside an edit, it also moves
                ' RowState to Modified. DataRow converts the value to the column's DataType and
                ' throws ArgumentException if it cannot.
                Me(Me.tableSales.TermsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StockNum() As String
            Get
                Try 
                    ' With Option Strict Off, CType to String uses the runtime conversion, so a
                    ' cell holding a number still reads as text: a boxed Integer 42 comes back as
                    ' "42". Only DBNull or a type with no string conversion reaches the Catch.
                    Return CType(Me(Me.tableSales.StockNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    ' Callers that allow this column to be empty need to test the cell for DBNull
                    ' before reading the property, or catch StrongTypingException around the read.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StockNum' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                ' Inside BeginEdit the write lands in the proposed version and becomes current
                ' only at EndEdit; CancelEdit throws it away.
                Me(Me.tableSales.StockNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableSales.PartDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    ' The column name in this message is literal text, so renaming the column in
                    ' the table leaves the message naming the old one.
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartDescription' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                ' When the column has a MaxLength, DataRow rejects a longer string with
                ' ArgumentException instead of cutting it, so callers must fit the text first.
                Me(Me.tableSales.PartDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ManfPartNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableSales.ManfPartNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ManfPartNum' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                ' If this column is part of a UniqueConstraint and the DataSet enforces
                ' constraints, writing a value that another row already holds throws
                ' ConstraintException.
                Me(Me.tableSales.ManfPartNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ManfName() As String
            Get
                Try 
                    Return CType(Me(Me.tableSales.ManfNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ManfName' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.ManfNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PartDateCode() As String
            Get
                Try 
                    ' PartDateCode is read as text, not as a Date. No parsing happens here, so
                    ' whatever format sits in the cell comes back unchanged.
                    Return CType(Me(Me.tableSales.PartDateCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PartDateCode' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.PartDateCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Comment() As String
            Get
                Try 
                    Return CType(Me(Me.tableSales.CommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Comment' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.CommentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qty() As Long
            Get
                Try 
                    ' CType to Long unboxes a stored Long directly and widens a boxed Integer. A
                    ' boxed Double is rounded to even, so 2.5 reads as 2 and 3.5 as 4. A value
                    ' beyond the Long range raises OverflowException, which the Catch does not
                    ' wrap.
                    Return CType(Me(Me.tableSales.QtyColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Qty' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                ' The Long is boxed as Int64 before it reaches the indexer. If the column's
                ' DataType is narrower, DataRow converts it, and a value such as 3,000,000,000
                ' that does not fit an Int32 is rejected with ArgumentException.
                Me(Me.tableSales.QtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UnitPrice() As Double
            Get
                Try 
                    ' CType to Double unboxes a stored Double as is and converts a boxed Integer
                    ' or Decimal to the nearest Double. A boxed String is parsed with the current
                    ' culture, so the same text can read differently on differently configured
                    ' machines.
                    Return CType(Me(Me.tableSales.UnitPriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UnitPrice' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                ' The Double is stored without rounding, so binary fractions remain: 0.1 + 0.2
                ' passed here reads back as 0.30000000000000004, not 0.3.
                Me(Me.tableSales.UnitPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TotalPrice() As Double
            Get
                Try 
                    ' TotalPrice comes from its own cell like every other column; this getter does
                    ' not derive it from Qty or UnitPrice.
                    Return CType(Me(Me.tableSales.TotalPriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TotalPrice' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.TotalPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShippingCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSales.ShippingCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShippingCost' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.ShippingCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOTotalPrice() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSales.SOTotalPriceColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SOTotalPrice' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.SOTotalPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DateShip() As Date
            Get
                Try 
                    ' CType to Date unboxes a stored Date directly. If the cell holds a String,
                    ' the runtime parses it with the current culture, so the same text can give a
                    ' different date, or fail into the Catch, under other settings.
                    Return CType(Me(Me.tableSales.DateShipColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateShip' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                ' The whole Date value, time of day included, is written; nothing in this setter
                ' strips the time part.
                Me(Me.tableSales.DateShipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TrackingNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableSales.TrackingNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TrackingNum' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.TrackingNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PurchaseUnitCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableSales.PurchaseUnitCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PurchaseUnitCost' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.PurchaseUnitCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GrossItemProfit() As Double
            Get
                Try 
                    ' The getter returns the stored number as is; no cost or price arithmetic
                    ' happens here.
                    Return CType(Me(Me.tableSales.GrossItemProfitColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GrossItemProfit' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.GrossItemProfitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesOrderCanceled() As Boolean
            Get
                Try 
                    ' With Option Strict Off, CType to Boolean accepts more than a stored Boolean.
                    ' A number reads as True unless it is 0, and a String such as "True" or
                    ' "False" is parsed. Other text fails into the Catch.
                    Return CType(Me(Me.tableSales.SalesOrderCanceledColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SalesOrderCanceled' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.SalesOrderCanceledColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyName() As String
            Get
                Try 
                    ' Company fields are held per row, so CompanyName on two rows of the table
                    ' reads two separate cells, which need not match.
                    Return CType(Me(Me.tableSales.CompanyNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompanyName' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.CompanyNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyStreet() As String
            Get
                Try 
                    Return CType(Me(Me.tableSales.CompanyStreetColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompanyStreet' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.CompanyStreetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyCity() As String
            Get
                Try 
                    Return CType(Me(Me.tableSales.CompanyCityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompanyCity' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.CompanyCityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyState() As String
            Get
                Try 
                    Return CType(Me(Me.tableSales.CompanyStateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompanyState' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.CompanyStateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyZip() As String
            Get
                Try 
                    ' Because the property is a String, a value stored as text keeps its leading
                    ' zeros, so "00123" stays "00123" rather than becoming 123.
                    Return CType(Me(Me.tableSales.CompanyZipColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompanyZip' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.CompanyZipColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyPhone() As String
            Get
                Try 
                    Return CType(Me(Me.tableSales.CompanyPhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompanyPhone' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.CompanyPhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyFax() As String
            Get
                Try 
                    Return CType(Me(Me.tableSales.CompanyFaxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompanyFax' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.CompanyFaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyLogo() As Byte()
            Get
                Try 
                    ' CType to an array type is a plain reference conversion, not a runtime value
                    ' conversion. The cell must already hold a Byte(), and an empty array is
                    ' returned normally. Any other content, DBNull included, fails into the Catch.
                    Return CType(Me(Me.tableSales.CompanyLogoColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompanyLogo' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.CompanyLogoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Phone() As String
            Get
                Try 
                    Return CType(Me(Me.tableSales.PhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Phone' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.PhoneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fax() As String
            Get
                Try 
                    Return CType(Me(Me.tableSales.FaxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fax' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.FaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ContactName() As String
            Get
                Try 
                    Return CType(Me(Me.tableSales.ContactNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ContactName' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.ContactNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BillingAddressMemo() As String
            Get
                Try 
                    Return CType(Me(Me.tableSales.BillingAddressMemoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BillingAddressMemo' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.BillingAddressMemoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShippingAddressMemo() As String
            Get
                Try 
                    Return CType(Me(Me.tableSales.ShippingAddressMemoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShippingAddressMemo' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.ShippingAddressMemoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DropShipItem() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSales.DropShipItemColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DropShipItem' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.DropShipItemColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemNum() As Long
            Get
                Try 
                    ' This uses the same Long conversion as Qty. A zero or negative number is
                    ' returned as is, since nothing here checks its range.
                    Return CType(Me(Me.tableSales.ItemNumColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemNum' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.ItemNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmailAddress() As String
            Get
                Try 
                    ' No format check is made on the text, either when reading or when writing.
                    Return CType(Me(Me.tableSales.EmailAddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmailAddress' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.EmailAddressColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GrossProfit() As Double
            Get
                Try 
                    ' GrossProfit and GrossItemProfit are separate cells, and nothing in either
                    ' getter relates one to the other.
                    Return CType(Me(Me.tableSales.GrossProfitColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GrossProfit' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.GrossProfitColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BinLocation() As String
            Get
                Try 
                    Return CType(Me(Me.tableSales.BinLocationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BinLocation' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.BinLocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CreditCardNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableSales.CreditCardNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreditCardNum' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.CreditCardNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CreditCardExp() As String
            Get
                Try 
                    Return CType(Me(Me.tableSales.CreditCardExpColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CreditCardExp' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.CreditCardExpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CustomerInternalPartNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableSales.CustomerInternalPartNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CustomerInternalPartNum' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.CustomerInternalPartNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShipOnDifferentAccount() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSales.ShipOnDifferentAccountColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShipOnDifferentAccount' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.ShipOnDifferentAccountColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShippingAccountNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableSales.ShippingAccountNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShippingAccountNum' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.ShippingAccountNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CheckNum() As String
            Get
                Try 
                    Return CType(Me(Me.tableSales.CheckNumColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CheckNum' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.CheckNumColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AccountNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tableSales.AccountNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccountNumber' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.AccountNumberColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AllItemsIssued() As String
            Get
                Try 
                    ' This is declared as String, not Boolean. If the cell holds a Boolean, the
                    ' runtime conversion returns the text "True" or "False", so callers compare
                    ' strings.
                    Return CType(Me(Me.tableSales.AllItemsIssuedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AllItemsIssued' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.AllItemsIssuedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemIssued() As String
            Get
                Try 
                    Return CType(Me(Me.tableSales.ItemIssuedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemIssued' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.ItemIssuedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DropShipTxt() As String
            Get
                Try 
                    ' This is a text cell separate from DropShipItem; reading one never consults
                    ' the other.
                    Return CType(Me(Me.tableSales.DropShipTxtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DropShipTxt' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.DropShipTxtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ShipOnDifferentAccountTxt() As String
            Get
                Try 
                    Return CType(Me(Me.tableSales.ShipOnDifferentAccountTxtColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ShipOnDifferentAccountTxt' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSales.ShipOnDifferentAccountTxtColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SalesTax() As Double
            Get
                Try 
                    ' SalesTax is read from its own cell as a Double; this getter computes nothing
                    ' from TotalPrice or from any rate.
                    Return CType(Me(Me.tableSales.SalesTaxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SalesTax' in table 'Sales' is DBNull.", e)
                End Try
            End Get
            Set
                ' As with every setter in this class, the value goes to DataRow unchecked, so a
                ' value the column does not accept fails there rather than in this property.
                Me(Me.tableSales.SalesTaxColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
