' Brings three Access tables (PoLastItemNum, Purchase and Quotation) up to a fixed column layout
' through OLE DB DDL statements, and each function returns a text report. Each function holds one
' CREATE TABLE statement and also splits it on commas to get one definition per column; in
' schema-listing mode it returns only those definitions. Otherwise it probes the table with a
' SELECT fill. The missing-table error leads to running the CREATE statement, and any other error
' returns its message. For an existing table it adds the AutoNumber key, then ADDs or ALTERs every
' column, closes the connection and appends the text from the null-fixing calls, giving "<name>
' Table = NO Changes" when nothing was appended.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Namespace PRIDANIA
Partial Public Class UpgradeAccessTableFields

#Region "Check Tables"

    ''' <summary>
    ''' Returns one of four texts: the column list in schema mode, an exception message,
    ''' "PoLastItemNum Table = Created", or a report of added fields and FixNulls output joined with
    ''' vbCr.
    ''' </summary>
    Function CheckPoLastItemNumTable() As String
        Dim Cmd As OleDb.OleDbCommand
        Dim CmdT As OleDb.OleDbCommand
        Dim NewConnectionString As New ConnectionStrings
        Dim ConnectionStrings(10) As String
        ' The array allocated by the Dim above is replaced by the returned one. Only element 1 is
        ' read, and it is the connection string for every statement here.
        ConnectionStrings = NewConnectionString.ReadAccessDBOwnerConnectionStrings()
        Dim err1 As Boolean
        Dim ErrorCode As Long
        Dim ArrayNew() As String
        Dim ConnectC As OleDb.OleDbConnection
        Dim upper As Integer
        Dim TextLine As String
        Dim TableName As String = "PoLastItemNum"
        Dim AdapterSchema As New System.Data.OleDb.OleDbDataAdapter
        Dim DataSetSchema As New DataSet

        ConnectC = New OleDb.OleDbConnection(ConnectionStrings(1))
        ' Cmd is used in turn as the probe SELECT, as each ALTER statement and as the command
        ' handed to FixNulls. CmdT only ever holds the CREATE statement. The table name given to
        ' both constructors is overwritten by the CommandText assignments below.
        Cmd = New OleDb.OleDbCommand(TableName, ConnectC)
        CmdT = New OleDb.OleDbCommand(TableName, ConnectC)
        Cmd.Connection = ConnectC
        CmdT.Connection = ConnectC
        Cmd.CommandText = "SELECT * FROM " & TableName
        ' SelectCommand is this same Cmd object, so once Cmd.CommandText is set to an ALTER
        ' statement, the adapter no longer selects from the table.
        AdapterSchema.SelectCommand = Cmd
        DataSetSchema.Clear()
        ErrorCode = 0

        ' No column definition may contain a comma, because the split below separates definitions
        ' on commas. The first piece holds the CREATE TABLE text with the AutoNumber key, which
        ' the code handles on its own.
        CmdT.CommandText = "CREATE TABLE PoLastItemNum " & _
        "(AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  " & _
        ", PoNum TEXT(20) " & _
        ", LastItemNum LONG NOT NULL default 0 " & _
        ", PoTotalCost DOUBLE NOT NULL default 0 " & _
        ", CurrentLotBidPrice DOUBLE NOT NULL default 0 " & _
        ", TotalSalesTax DOUBLE NOT NULL default 0 " & _
        ", InvoiceNum TEXT(25) " & _
        ", PaidInFull  LOGICAL NOT NULL " & _
        ", Emailed  LOGICAL NOT NULL " & _
        ", QBImportFlag1 LONG NOT NULL default 0 " & _
        ", TxnID TEXT(31) " & _
        ", EditSequence TEXT(16) " & _
        ") "
        Dim i As Integer
        ' Worked example: the split gives 12 pieces. Piece 0 is the CREATE/AutoNumber text and
        ' pieces 1 to 11 are PoNum through EditSequence, so upper is 11, which is also the number
        ' of columns the loops below work through.
        ArrayNew = CmdT.CommandText.Split(","c)
        upper = ArrayNew.GetUpperBound(0)
        ' The last piece is " EditSequence TEXT(16) ) ". Its trimmed length is 23, and taking 22
        ' characters from the untrimmed start keeps " EditSequence TEXT(16)" without the closing
        ' parenthesis. This holds only while that piece has exactly one leading space and ends in
        ' ") ".
        ArrayNew(upper) = VB.Mid(ArrayNew(upper), 1, VB.Len(Trim(ArrayNew(upper))) - 1) 'strip off last )
        ' Schema mode never touches the database: it returns the table name and then each column
        ' definition on its own line, starting at piece 1 so the CREATE text is left out.
        If GetDatabaseSchema = True Then
            TextLine = TableName
            For i = 1 To upper
                TextLine = TextLine & vbCr & ArrayNew(i)
            Next i
            CheckPoLastItemNumTable = TextLine
            Exit Function
        End If

        Try
            ' The probe decides the path. If it succeeds, the table exists and is upgraded; the
            ' error code tested below leads to creation; any other failure ends the method.
            AdapterSchema.Fill(DataSetSchema, TableName)
        Catch ex As Exception
            ' Fill opens and closes a closed connection by itself, so ConnectC is closed again at
            ' this point. Any error other than a missing table returns its message.
            If TypeOf ex Is OleDb.OleDbException Then ErrorCode = CType(ex, OleDb.OleDbException).ErrorCode
            ' An exception that is not an OleDbException leaves ErrorCode at 0, which never equals
            ' the tested code, so it also returns its message here.
            If ErrorCode <> -2147217865 Then Return ex.Message
        End Try
        'table does not exist yet, create it
        If ErrorCode = -2147217865 Then
            Try
                ' Unlike Fill, ExecuteNonQuery needs an open connection. If opening fails, the
                ' message is returned and nothing is created.
                ConnectC.Open()
            Catch ex As Exception
                CheckPoLastItemNumTable = ex.Message
                Exit Function
            End Try
            Try
                ' If the CREATE fails, the connection is closed before the message is returned, so
                ' no open connection is left behind.
                CmdT.ExecuteNonQuery()
            Catch ex As Exception
                ConnectC.Close()
                CheckPoLastItemNumTable = ex.Message
                Exit Function
            End Try
            Try
                ' Close errors are swallowed. The table already exists at this point, so the
                ' result still reports creation.
                ConnectC.Close()
            Catch ex As Exception
            End Try
            ' A table created here already has every column with its NOT NULL default, so the
            ' upgrade steps and the FixNulls calls are skipped.
            CheckPoLastItemNumTable = TableName & " Table = Created"
            Exit Function
        End If

        Try
            ' The connection stays open across all the ALTER statements below and is closed once
            ' after the field loop.
            ConnectC.Open()
        Catch ex As Exception
            CheckPoLastItemNumTable = ex.Message
            Exit Function
        End Try

        ' TextLine starts as this bare header. The comparison at the end against this exact text
        ' tells whether anything was appended.
        TextLine = TableName & " Table"
        ' First try: add the AutoNumber column with its key. This fails when the table already has
        ' that column; err1 records the failure and leads to the second try.
        Cmd.CommandText = "ALTER TABLE " & TableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        Try
            Cmd.ExecuteNonQuery()
            err1 = False
        Catch ex As Exception
            err1 = True
        End Try
        If err1 = False Then
            TextLine = TextLine & vbCr & "AutoNumber Field  Added "

        End If
        If err1 = True Then
            ' Second try: put the primary key on an existing AutoNumber column. If this fails too,
            ' nothing is reported and the field loop still runs.
            Cmd.CommandText = "ALTER TABLE " & TableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
            Try
                Cmd.ExecuteNonQuery()
                err1 = False
            Catch ex As Exception
                err1 = True
            End Try
            If err1 = False Then
                TextLine = TextLine & vbCr & "AutoNumber Field PRIMARY KEY Added "
            End If
        End If


        ' Each column is first ADDed. A failed ADD leads to ALTER COLUMN with the same definition,
        ' so existing columns take the type, size and NOT NULL setting written in the CREATE text.
        For i = 1 To upper
            'get field name
            'Upper is the number of fields to add
            Cmd.CommandText = "ALTER TABLE " & TableName & " ADD " & ArrayNew(i)
            Try
                Cmd.ExecuteNonQuery()
                err1 = False
            Catch ex As Exception
                err1 = True

            End Try
            If err1 = False Then
                ' Only newly added columns appear in the report. Altered columns and failed
                ' statements add no text.
                TextLine = TextLine & vbCr & ArrayNew(i) & " Field  Added "
            End If

            ' Definitions containing LONGTEXT never get ALTER COLUMN: if their ADD fails, nothing
            ' else is tried. PoLastItemNum has no such column, so here every failed ADD is
            ' followed by ALTER COLUMN.
            If InStr(ArrayNew(i), "LONGTEXT") = 0 Then
                If err1 = True Then
                    'field exists change to new type and size/null
                    Cmd.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & ArrayNew(i)
                    Try
                        Cmd.ExecuteNonQuery()
                        ' The outcome of ALTER COLUMN is only kept in err1 and is overwritten on
                        ' the next pass, so its failures go unreported.
                        err1 = False
                    Catch ex As Exception
                        err1 = True

                    End Try

                End If
            End If

        Next
        Try
            ' The connection is closed before the FixNulls calls. Cmd still holds the last ALTER
            ' statement when it is passed in.
            ConnectC.Close()
        Catch ex As Exception
        End Try
        ' Each call names one numeric NOT NULL column from the definition. Any text it returns is
        ' appended, so a non-empty return counts as a change in the check below.
        TextLine = TextLine & FixNulls(Cmd, AdapterSchema, DataSetSchema, TableName, "LastItemNum")
        TextLine = TextLine & FixNulls(Cmd, AdapterSchema, DataSetSchema, TableName, "PoTotalCost")
        TextLine = TextLine & FixNulls(Cmd, AdapterSchema, DataSetSchema, TableName, "CurrentLotBidPrice")
        TextLine = TextLine & FixNulls(Cmd, AdapterSchema, DataSetSchema, TableName, "TotalSalesTax")
        TextLine = TextLine & FixNulls(Cmd, AdapterSchema, DataSetSchema, TableName, "QBImportFlag1")
        ' Example: if every ADD failed, the key already existed and no FixNulls call returned
        ' text, TextLine is still "PoLastItemNum Table" and becomes "PoLastItemNum Table = NO
        ' Changes".
        If TextLine = TableName & " Table" Then
            TextLine = TableName & " Table = NO Changes"
        End If
        CheckPoLastItemNumTable = TextLine
        Exit Function

    End Function
    ''' <summary>
    ''' Same flow as CheckPoLastItemNumTable, for the Purchase table. It differs in having LONGTEXT
    ''' columns, a separate call for Purchase_InventoryUnits and, when MultiWarehouseFlag is 1,
    ''' extra per-warehouse columns.
    ''' </summary>
    Function CheckPurchaseTable() As String
        Dim Cmd As OleDb.OleDbCommand
        Dim CmdT As OleDb.OleDbCommand
        ' WareHouseInfo supplies the warehouse rows that are read only when MultiWarehouseFlag is
        ' 1.
        Dim WareHouseInfo As New WareHouseInfo
        Dim NewConnectionString As New ConnectionStrings
        Dim ConnectionStrings(10) As String
        ConnectionStrings = NewConnectionString.ReadAccessDBOwnerConnectionStrings()
        Dim writeDataset As DataSet
        Dim err1 As Boolean
        Dim ErrorCode As Long
        Dim ArrayNew() As String
        Dim ConnectC As OleDb.OleDbConnection
        Dim upper As Integer
        Dim TextLine As String
        Dim PoTableName As String
        PoTableName = "Purchase"
        Dim AdapterSchema As New System.Data.OleDb.OleDbDataAdapter
        Dim DataSetSchema As New DataSet

        ConnectC = New OleDb.OleDbConnection(ConnectionStrings(1))
        Cmd = New OleDb.OleDbCommand(PoTableName, ConnectC)
        CmdT = New OleDb.OleDbCommand(PoTableName, ConnectC)
        Cmd.Connection = ConnectC
        CmdT.Connection = ConnectC
        Cmd.CommandText = "SELECT * FROM " & PoTableName
        AdapterSchema.SelectCommand = Cmd
        DataSetSchema.Clear()
        ErrorCode = 0

        ' Comment, DateRecvMemo, DropShipAddress and SalesOrderNum are LONGTEXT, so the field loop
        ' never alters them. Purchase_InventoryUnits defaults to 1, and the other numeric columns
        ' default to 0. The 0.0 default uses a point, which the comma split leaves intact.
        CmdT.CommandText = "CREATE TABLE Purchase " & _
        "(AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  " & _
        ", PONum TEXT(20) " & _
        ", SupplierName TEXT(60) " & _
        ", PoDate DATETIME " & _
        ", SingleLotBid LOGICAL NOT NULL " & _
        ", StockNum TEXT(25) " & _
        ", ManfName TEXT(20) " & _
        ", PartDescription TEXT(100) " & _
        ", ManfPartNum  TEXT(40) " & _
        ", PartDateCode TEXT(25) " & _
        ", Buyer TEXT(25) " & _
        ", Qty LONG NOT NULL default 0 " & _
        ", UnitCost DOUBLE NOT NULL default 0 " & _
        ", ShippingCost DOUBLE NOT NULL default 0 " & _
        ", Comment LONGTEXT " & _
        ", TotalCost DOUBLE NOT NULL default 0.0 " & _
        ", DateShip DATETIME " & _
        ", Terms TEXT(20) " & _
        ", ShipVia TEXT(15) " & _
        ", Service TEXT(40) " & _
        ", ShippingCompany TEXT(40) " & _
        ", TrackingNum  TEXT(40) " & _
        ", FobPoint TEXT(20) " & _
        ", QtyRecv1 LONG NOT NULL default 0 " & _
        ", QtyRecv2 LONG NOT NULL default 0 " & _
        ", QtyRecv3 LONG NOT NULL default 0 " & _
        ", DateRecv1 DATETIME " & _
        ", DateRecv2 DATETIME " & _
        ", DateRecv3 DATETIME " & _
        ", DateRecvMemo LONGTEXT " & _
        ", LineItemClosed LOGICAL NOT NULL " & _
        ", POCanceled LOGICAL NOT NULL " & _
        ", DropShipItem LOGICAL NOT NULL " & _
        ", DropShipAddress LONGTEXT " & _
        ", CreditCardNum TEXT(30) " & _
        ", CreditCardExp  TEXT(10) " & _
        ", BuyForWhich TEXT(15) " & _
        ", BuyForWho TEXT(60) " & _
        ", ShipOnOurAccount LOGICAL NOT NULL " & _
        ", ShippingAccountNum TEXT(20) " & _
        ", VendorInternalPartNum TEXT(30) " & _
        ", CheckNum TEXT(30) " & _
        ", SalesOrderNum LONGTEXT " & _
        ", Weight DOUBLE NOT NULL default 0 " & _
        ", WePayShipping LOGICAL NOT NULL " & _
        ", GPShippingPaid LOGICAL NOT NULL " & _
        ", LeadTime DOUBLE NOT NULL default 0 " & _
        ", OnTime LOGICAL NOT NULL " & _
        ", ReceivedComplete LOGICAL NOT NULL " & _
        ", Taxable LOGICAL NOT NULL " & _
        ", MarkedUpSellingPrice DOUBLE NOT NULL default 0 " & _
        ", CostCode TEXT(20) " & _
        ", RetailDiscountSellingPrice DOUBLE NOT NULL default 0 " & _
        ", Purchase_InventoryUnits LONG NOT NULL default 1 " & _
        ", QBImportFlag LONG NOT NULL default 0 " & _
        ", TxnLineID TEXT(31) " & _
        ", PurchaseTextField1 TEXT(30) " & _
        ", PurchaseTextField2 TEXT(30) " & _
        ", PurchaseTextField3 TEXT(30) " & _
        ", PurchaseTextField4 TEXT(30) " & _
        ", PurchaseLineTextField1 TEXT(30) " & _
        ", PurchaseLineTextField2 TEXT(30) " & _
        ", PurchaseLineTextField3 TEXT(30) " & _
        ", PurchaseLineTextField4 TEXT(30) " & _
        ") "

        Dim i As Integer
        ' Here the split gives 64 pieces, so upper is 63, covering PONum through
        ' PurchaseLineTextField4.
        ArrayNew = CmdT.CommandText.Split(","c)
        upper = ArrayNew.GetUpperBound(0)
        ' The last piece is " PurchaseLineTextField4 TEXT(30) ) ", and the same length arithmetic
        ' drops its parenthesis.
        ArrayNew(upper) = VB.Mid(ArrayNew(upper), 1, VB.Len(Trim(ArrayNew(upper))) - 1) 'strip off last )
        If GetDatabaseSchema = True Then
            TextLine = PoTableName
            For i = 1 To upper
                TextLine = TextLine & vbCr & ArrayNew(i)
            Next i
            CheckPurchaseTable = TextLine
            Exit Function
        End If

        Try
            ' Probe the Purchase table. Success leads to the upgrade, the missing-table code leads
            ' to the CREATE, and any other error returns its message.
            AdapterSchema.Fill(DataSetSchema, PoTableName)
        Catch ex As Exception
            If TypeOf ex Is OleDb.OleDbException Then ErrorCode = CType(ex, OleDb.OleDbException).ErrorCode
            If ErrorCode <> -2147217865 Then Return ex.Message
        End Try
        'table does not exist yet, create it
        If ErrorCode = -2147217865 Then
            Try
                ConnectC.Open()
            Catch ex As Exception
                CheckPurchaseTable = ex.Message
                Exit Function
            End Try
            Try
                ' The CREATE adds all 63 columns and the AutoNumber key in one statement, so the
                ' upgrade steps and the null fixes below are not needed after it.
                CmdT.ExecuteNonQuery()
            Catch ex As Exception
                ConnectC.Close()
                CheckPurchaseTable = ex.Message
                Exit Function
            End Try
            Try
                ConnectC.Close()
            Catch ex As Exception
            End Try
            CheckPurchaseTable = PoTableName & " Table = Created"
            Exit Function
        End If

        Try
            ConnectC.Open()
        Catch ex As Exception
            CheckPurchaseTable = ex.Message
            Exit Function
        End Try

        TextLine = PoTableName & " Table"
        ' The key is handled the same two-step way as in CheckPoLastItemNumTable: first add the
        ' column, then only the constraint.
        Cmd.CommandText = "ALTER TABLE " & PoTableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        Try
            Cmd.ExecuteNonQuery()
            err1 = False
        Catch ex As Exception
            err1 = True
        End Try
        If err1 = False Then
            TextLine = TextLine & vbCr & "AutoNumber Field  Added "

        End If
        If err1 = True Then
            Cmd.CommandText = "ALTER TABLE " & PoTableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
            Try
                Cmd.ExecuteNonQuery()
                err1 = False
            Catch ex As Exception
                err1 = True
            End Try
            If err1 = False Then
                TextLine = TextLine & vbCr & "AutoNumber Field PRIMARY KEY Added "
            End If
        End If


        For i = 1 To upper
            'get field name
            'Upper is the number of fields to add
            Cmd.CommandText = "ALTER TABLE " & PoTableName & " ADD " & ArrayNew(i)
            Try
                Cmd.ExecuteNonQuery()
                err1 = False
            Catch ex As Exception
                err1 = True

            End Try
            If err1 = False Then
                TextLine = TextLine & vbCr & ArrayNew(i) & " Field  Added "

            End If
            ' Four definitions here match this test. When such a column already exists, it is left
            ' as it is.
            If InStr(ArrayNew(i), "LONGTEXT") = 0 Then
                If err1 = True Then
                    'field exists change to new type and size/null
                    Cmd.CommandText = "ALTER TABLE " & PoTableName & " ALTER COLUMN " & ArrayNew(i)
                    Try
                        Cmd.ExecuteNonQuery()
                        err1 = False
                    Catch ex As Exception
                        err1 = True

                    End Try

                End If
            End If

        Next
        Try
            ' The connection is closed once after all 63 passes, whatever each statement did.
            ConnectC.Close()
        Catch ex As Exception
        End Try
        ' Qty, QtyRecv1 to QtyRecv3 and QBImportFlag are LONG, and the rest of these columns are
        ' DOUBLE. All are NOT NULL with default 0 in the definition.
        TextLine = TextLine & FixNulls(Cmd, AdapterSchema, DataSetSchema, PoTableName, "Qty")
        TextLine = TextLine & FixNulls(Cmd, AdapterSchema, DataSetSchema, PoTableName, "UnitCost")
        TextLine = TextLine & FixNulls(Cmd, AdapterSchema, DataSetSchema, PoTableName, "ShippingCost")
        TextLine = TextLine & FixNulls(Cmd, AdapterSchema, DataSetSchema, PoTableName, "TotalCost")
        TextLine = TextLine & FixNulls(Cmd, AdapterSchema, DataSetSchema, PoTableName, "QtyRecv1")
        TextLine = TextLine & FixNulls(Cmd, AdapterSchema, DataSetSchema, PoTableName, "QtyRecv2")
        TextLine = TextLine & FixNulls(Cmd, AdapterSchema, DataSetSchema, PoTableName, "QtyRecv3")
        TextLine = TextLine & FixNulls(Cmd, AdapterSchema, DataSetSchema, PoTableName, "Weight")
        TextLine = TextLine & FixNulls(Cmd, AdapterSchema, DataSetSchema, PoTableName, "LeadTime")
        TextLine = TextLine & FixNulls(Cmd, AdapterSchema, DataSetSchema, PoTableName, "MarkedUpSellingPrice")
        TextLine = TextLine & FixNulls(Cmd, AdapterSchema, DataSetSchema, PoTableName, "RetailDiscountSellingPrice")
        TextLine = TextLine & FixNulls(Cmd, AdapterSchema, DataSetSchema, PoTableName, "QBImportFlag")
        ' Purchase_InventoryUnits, whose default is 1, goes through FixPurchase_InventoryUnits,
        ' which takes no arguments, instead of FixNulls. Its text is appended the same way.
        TextLine = TextLine & FixPurchase_InventoryUnits()
        ' In multi-warehouse mode, two more columns per warehouse row go to FixNulls, named from
        ' the row's WareHouseNum plus "Qty" or "UnitCost". These columns are not among those this
        ' method adds.
        If MultiWarehouseFlag = 1 Then
            writeDataset = WareHouseInfo.LoadWarehouseDataset()
            If writeDataset.Tables("WarehouseNames").Rows.Count > 0 Then
                Dim I1 As Integer
                ' I1 runs from 1 to the row count and reads row I1 - 1, so rows 0 to Count - 1 are
                ' covered. Example: a row with WareHouseNum 2 gives columns 2Qty and 2UnitCost.
                ' Option Strict Off lets the Object from Item be joined to the string.
                For I1 = 1 To writeDataset.Tables("WarehouseNames").Rows.Count
                    TextLine = TextLine & FixNulls(Cmd, AdapterSchema, DataSetSchema, PoTableName, writeDataset.Tables("WarehouseNames").Rows(I1 - 1).Item("WareHouseNum") & "Qty")
                    TextLine = TextLine & FixNulls(Cmd, AdapterSchema, DataSetSchema, PoTableName, writeDataset.Tables("WarehouseNames").Rows(I1 - 1).Item("WareHouseNum") & "UnitCost")
                Next
            End If
        End If
        ' The header stays bare only if no field was added, the key was already in place, and no
        ' fix call or warehouse call returned text.
        If TextLine = PoTableName & " Table" Then
            TextLine = PoTableName & " Table = NO Changes"
        End If
        CheckPurchaseTable = TextLine


        Exit Function
    End Function
    ''' <summary>
    ''' Same probe, create and upgrade flow, for the Quotation table. Its null fixes add ReOrderQty
    ''' and send Purchase_InventoryUnits through FixNulls1.
    ''' </summary>
    Function CheckQuotationTable() As String
        Dim Cmd As OleDb.OleDbCommand
        Dim CmdT As OleDb.OleDbCommand
        Dim NewConnectionString As New ConnectionStrings
        Dim ConnectionStrings(10) As String
        ConnectionStrings = NewConnectionString.ReadAccessDBOwnerConnectionStrings()
        Dim err1 As Boolean
        Dim ErrorCode As Long
        Dim ArrayNew() As String
        Dim ConnectC As OleDb.OleDbConnection
        Dim upper As Integer
        Dim TextLine As String
        Dim TableName As String = "Quotation"
        Dim AdapterSchema As New System.Data.OleDb.OleDbDataAdapter
        Dim DataSetSchema As New DataSet

        ConnectC = New OleDb.OleDbConnection(ConnectionStrings(1))
        Cmd = New OleDb.OleDbCommand(TableName, ConnectC)
        CmdT = New OleDb.OleDbCommand(TableName, ConnectC)
        Cmd.Connection = ConnectC
        CmdT.Connection = ConnectC
        Cmd.CommandText = "SELECT * FROM " & TableName
        AdapterSchema.SelectCommand = Cmd
        DataSetSchema.Clear()
        ErrorCode = 0

        ' Comment and DropShipAddress are the LONGTEXT columns here, and Purchase_InventoryUnits
        ' again defaults to 1. Some definitions end in two spaces, and those spaces stay inside
        ' their pieces and go into the ALTER statements.
        CmdT.CommandText = "CREATE TABLE Quotation " & _
        "(AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  " & _
        ", QuoteNum TEXT(20) " & _
        ", SupplierName TEXT(60) " & _
        ", QuoteDate DATETIME " & _
        ", SingleLotBid LOGICAL NOT NULL " & _
        ", StockNum TEXT(25) " & _
        ", ManfName TEXT(20) " & _
        ", PartDescription TEXT(100) " & _
        ", ManfPartNum  TEXT(40) " & _
        ", PartDateCode TEXT(25) " & _
        ", Buyer TEXT(25) " & _
        ", Qty LONG NOT NULL default 0 " & _
        ", UnitCost DOUBLE NOT NULL default 0 " & _
        ", ShippingCost DOUBLE NOT NULL default 0 " & _
        ", Comment LONGTEXT " & _
        ", TotalCost DOUBLE NOT NULL default 0 " & _
        ", DateShip DATETIME " & _
        ", Terms TEXT(20) " & _
        ", ShipVia TEXT(15) " & _
        ", Service TEXT(40) " & _
        ", ShippingCompany TEXT(40) " & _
        ", TrackingNum  TEXT(40) " & _
        ", FobPoint TEXT(20)  " & _
        ", DropShipItem LOGICAL NOT NULL " & _
        ", DropShipAddress LONGTEXT " & _
        ", CreditCardNum TEXT(30) " & _
        ", CreditCardExp  TEXT(10) " & _
        ", BuyForWhich TEXT(15) " & _
        ", BuyForWho TEXT(60) " & _
        ", ShipOnOurAccount LOGICAL NOT NULL " & _
        ", ShippingAccountNum TEXT(20) " & _
        ", VendorInternalPartNum TEXT(30) " & _
        ", CheckNum TEXT(30) " & _
        ", Weight DOUBLE NOT NULL default 0 " & _
        ", WePayShipping LOGICAL NOT NULL " & _
        ", LeadTime DOUBLE NOT NULL default 0  " & _
        ", Taxable LOGICAL NOT NULL " & _
        ", UsageLocation TEXT(30) " & _
        ", Category TEXT(30) " & _
        ", ReOrderQty LONG NOT NULL default 0 " & _
        ", Serialized LOGICAL NOT NULL " & _
        ", CostCode TEXT(20) " & _
        ", MarkedUpSellingPrice DOUBLE NOT NULL default 0 " & _
        ", SubCategory TEXT(30) " & _
        ", OemSellingPrice DOUBLE NOT NULL default 0 " & _
        ", ItemSize TEXT(25) " & _
        ", ItemColor TEXT(25) " & _
        ", ItemStyle TEXT(25) " & _
        ", ExtenedDescription TEXT(255) " & _
        ", ProductRootNum TEXT(25) " & _
        ", Purchase_InventoryUnits LONG NOT NULL default 1 " & _
        ", PurchaseUnits TEXT(20) " & _
        ", InventoryUnits TEXT(20) " & _
        ") "
        Dim i As Integer
        ' The split gives 53 pieces, so upper is 52, covering QuoteNum through InventoryUnits.
        ArrayNew = CmdT.CommandText.Split(","c)
        upper = ArrayNew.GetUpperBound(0)
        ' The last piece is " InventoryUnits TEXT(20) ) ", and the parenthesis is removed by the
        ' same arithmetic.
        ArrayNew(upper) = VB.Mid(ArrayNew(upper), 1, VB.Len(Trim(ArrayNew(upper))) - 1) 'strip off last )
        If GetDatabaseSchema = True Then
            TextLine = TableName
            For i = 1 To upper
                TextLine = TextLine & vbCr & ArrayNew(i)
            Next i
            CheckQuotationTable = TextLine
            Exit Function
        End If

        Try
            ' Probe the Quotation table. Only the missing-table code leads on to the CREATE below.
            AdapterSchema.Fill(DataSetSchema, TableName)
        Catch ex As Exception
            If TypeOf ex Is OleDb.OleDbException Then ErrorCode = CType(ex, OleDb.OleDbException).ErrorCode
            If ErrorCode <> -2147217865 Then Return ex.Message
        End Try
        'table does not exist yet, create it
        If ErrorCode = -2147217865 Then
            Try
                ConnectC.Open()
            Catch ex As Exception
                CheckQuotationTable = ex.Message
                Exit Function
            End Try
            Try
                ' Both the open failure and the CREATE failure return the message instead of a
                ' status line, so callers cannot tell them apart from the result text alone.
                CmdT.ExecuteNonQuery()
            Catch ex As Exception
                ConnectC.Close()
                CheckQuotationTable = ex.Message
                Exit Function
            End Try
            Try
                ConnectC.Close()
            Catch ex As Exception
            End Try
            CheckQuotationTable = TableName & " Table = Created"
            Exit Function
        End If

        Try
            ' Reached only when the probe succeeded, which means the table exists.
            ConnectC.Open()
        Catch ex As Exception
            CheckQuotationTable = ex.Message
            Exit Function
        End Try

        TextLine = TableName & " Table"
        Cmd.CommandText = "ALTER TABLE " & TableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        Try
            Cmd.ExecuteNonQuery()
            err1 = False
        Catch ex As Exception
            err1 = True
        End Try
        If err1 = False Then
            TextLine = TextLine & vbCr & "AutoNumber Field  Added "

        End If
        If err1 = True Then
            Cmd.CommandText = "ALTER TABLE " & TableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
            Try
                Cmd.ExecuteNonQuery()
                err1 = False
            Catch ex As Exception
                err1 = True
            End Try
            If err1 = False Then
                TextLine = TextLine & vbCr & "AutoNumber Field PRIMARY KEY Added "
            End If
        End If


        For i = 1 To upper
            'get field name
            'Upper is the number of fields to add
            Cmd.CommandText = "ALTER TABLE " & TableName & " ADD " & ArrayNew(i)
            Try
                Cmd.ExecuteNonQuery()
                err1 = False
            Catch ex As Exception
                err1 = True

            End Try
            If err1 = False Then
                TextLine = TextLine & vbCr & ArrayNew(i) & " Field  Added "

            End If
            If InStr(ArrayNew(i), "LONGTEXT") = 0 Then
                If err1 = True Then
                    'field exists change to new type and size/null
                    Cmd.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & ArrayNew(i)
                    Try
                        Cmd.ExecuteNonQuery()
                        err1 = False
                    Catch ex As Exception
                        err1 = True

                    End Try

                End If
            End If

        Next
        Try
            ' Closing here means every FixNulls call below starts with the connection closed.
            ConnectC.Close()
        Catch ex As Exception
        End Try
        ' ReOrderQty is among the columns passed here. MarkedUpSellingPrice and OemSellingPrice,
        ' also NOT NULL DOUBLE in the definition, are not passed.
        TextLine = TextLine & FixNulls(Cmd, AdapterSchema, DataSetSchema, TableName, "Qty")
        TextLine = TextLine & FixNulls(Cmd, AdapterSchema, DataSetSchema, TableName, "UnitCost")
        TextLine = TextLine & FixNulls(Cmd, AdapterSchema, DataSetSchema, TableName, "ShippingCost")
        TextLine = TextLine & FixNulls(Cmd, AdapterSchema, DataSetSchema, TableName, "TotalCost")
        TextLine = TextLine & FixNulls(Cmd, AdapterSchema, DataSetSchema, TableName, "Weight")
        TextLine = TextLine & FixNulls(Cmd, AdapterSchema, DataSetSchema, TableName, "LeadTime")
        TextLine = TextLine & FixNulls(Cmd, AdapterSchema, DataSetSchema, TableName, "ReOrderQty")
        ' Purchase_InventoryUnits goes to FixNulls1 with the same arguments FixNulls takes, and
        ' its text is appended like the others.
        TextLine = TextLine & FixNulls1(Cmd, AdapterSchema, DataSetSchema, TableName, "Purchase_InventoryUnits")
        ' "= NO Changes" replaces the header only when no step above appended any text.
        If TextLine = TableName & " Table" Then
            TextLine = TableName & " Table = NO Changes"
        End If
        CheckQuotationTable = TextLine

        Exit Function

    End Function


#End Region

End Class
End Namespace
