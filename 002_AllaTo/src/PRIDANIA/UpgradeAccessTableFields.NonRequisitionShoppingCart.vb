' Brings four tables of an Access database up to a fixed layout: NonRequisitionInfo, ShoppingCart,
' ShoppingCartFavorites and ShoppingCartOrders. Each table has its own Check function, and each
' function returns a status text. Every function follows the same path: it builds a CREATE TABLE
' statement, splits that text into one definition per column, and then either returns those
' definitions as a schema listing (when GlobalS.GetDatabaseSchema is True) or probes the table
' with a SELECT. A probe that fails with one particular OleDb error code leads to creating the
' table. A successful probe leads to an upgrade pass that tries ADD for every column, falls back
' to ALTER COLUMN, and ends by calling FixNulls on chosen columns, while any other probe failure
' returns the exception message.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Namespace PRIDANIA
Partial Public Class UpgradeAccessTableFields
	
    '********************************************************************************************
    '* CheckNonRequisitionInfoTable() Function :                                                *
    '*                                                                                          *
    '* Tests for the existence of the NonRequisitionInfo Table.                                 *
    '* If it does not exist, it creates the Table and all of                                    *
    '* the necessary Fields.                                                                    *
    '* If it does exist, it tests all existing Fields to make sure they have the required       *
    '* data type.  Then tests for the existence of all other required Fields.                   *
    '* Missing Fields are added, Fields with improper data types are changed.                   *
    '********************************************************************************************
    Public Function CheckNonRequisitionInfoTable() As String

        ' objCommand does double duty: it is first the SELECT the adapter uses to probe the table,
        ' and it is then reused for every ALTER TABLE statement; objCommand2 holds only the CREATE
        ' TABLE text.
        Dim objCommand As OleDbCommand
        Dim objCommand2 As OleDbCommand

        Dim MyPull() As String
        Dim MyConnectionStringSettings As New ConnectionStrings
        Dim MyConnectionStrings(10) As String
        ' The array returned by ReadAccessDBOwnerConnectionStrings replaces the 11-slot array
        ' declared here, and only element 2 is used, so the returned array needs at least three
        ' entries or building the connection throws.
        MyConnectionStrings = CType(MyConnectionStringSettings.ReadAccessDBOwnerConnectionStrings(), String())

        Dim OleDbDataAdapter1 As OleDbDataAdapter
        Dim DataSet1 As DataSet
        Dim OleDbConnection1 As OleDbConnection

        Dim i As Integer
        Dim CommandPull As String = "NonRequisitionInfo"

        Dim Ret As String
        Dim Result As Boolean
        Dim RecCount As Long

        OleDbDataAdapter1 = New OleDbDataAdapter
        DataSet1 = New DataSet

        OleDbConnection1 = New OleDbConnection(MyConnectionStrings(2))
        ' The command text passed to the constructor is only the table name; it is overwritten
        ' before either command runs.
        objCommand = New OleDbCommand(CommandPull, OleDbConnection1)
        objCommand2 = New OleDbCommand(CommandPull, OleDbConnection1)

        objCommand.Connection = OleDbConnection1
        objCommand2.Connection = OleDbConnection1
        objCommand.CommandText = "SELECT * FROM " & CommandPull

        ' The adapter holds a reference to objCommand, so later changes to its CommandText also
        ' change what the adapter would select; the probe Fill runs while the text is still the
        ' SELECT.
        OleDbDataAdapter1.SelectCommand = objCommand

        DataSet1.Clear()
        RecCount = 0

        '****************************************************************
        '* Test to see if the Table exists.                             *
        '* If it doesn't exist, create the Table and add ALL the Fields.*
        '****************************************************************
        objCommand2.CommandText = "CREATE TABLE NonRequisitionInfo (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY " &
            " , StockNum TEXT(25) " &
            " , ManfPartNum TEXT(40) " &
            " , AccountNumber TEXT(20) " &
            " , UserName TEXT(25) " &
            " , QtyReq LONG NOT NULL default 0 " &
            " , DateReq DATETIME " &
            " , TimeReq  TEXT(20) " &
            " , AccountName TEXT(40) " &
            " , Reason LONGTEXT " &
            " , WarehouseNum TEXT(25) " &
            " , SerialNumber TEXT(30) " &
            " , UnitCost DOUBLE NOT NULL default 0 " &
            " , SellPrice DOUBLE NOT NULL default 0 " &
            " , PartDescription TEXT(100) " &
            " ) "

        ' The CREATE text doubles as the column list: splitting on commas yields the header with
        ' the AutoNumber key at index 0 and one column definition at each later index, for example
        ' MyPull(1) = " StockNum TEXT(25) ". No column definition may contain a comma, such as a
        ' two-argument type, or it would be split into two broken pieces.
        MyPull = objCommand2.CommandText.Split(","c)
        ' j is the index of the last column piece, 14 for this table, so loops from 1 to j visit
        ' every column except AutoNumber.
        Dim j As Integer = MyPull.GetUpperBound(0)
        ' Cuts the closing parenthesis off the last piece: " PartDescription TEXT(100)  ) " is 30
        ' characters and trims to 28, so Mid keeps the first 27, giving " PartDescription
        ' TEXT(100) ". This arithmetic depends on the single leading space and the spacing around
        ' ")" in the literal.
        MyPull(j) = Mid(MyPull(j), 1, Len(Trim(MyPull(j))) - 1)

        ' In schema mode nothing touches the database; the result is the table name followed by
        ' each column definition on its own line, separated by carriage returns, with the
        ' AutoNumber key left out.
        If GlobalS.GetDatabaseSchema = True Then
            Ret = CommandPull
            For i = 1 To j
                Ret = Ret & vbCr & MyPull(i)
            Next
            Return Ret
        End If

        '---------------------Is the Table there?-----------------------------------
        Try
            ' Fill opens and closes the connection by itself when it is closed, so the probe needs
            ' no explicit Open; on success every row of the table is read into DataSet1, which is
            ' later handed to FixNulls.
            OleDbDataAdapter1.Fill(DataSet1, CommandPull)
        Catch exp As Exception

            ' Only an OleDbException carries an ErrorCode; any other exception leaves RecCount at
            ' 0.
            If TypeOf exp Is OleDbException Then
                RecCount = CType(exp, OleDbException).ErrorCode
            End If
            ' Every error except the one code the create branch checks for ends the function with
            ' the exception text, so no other failure reaches the create or upgrade branches.
            If RecCount <> -2147217865 Then Return exp.Message

        End Try

        ' Only this exact code leads to creating the table. A successful Fill goes to
        ' the upgrade branch, which tries every ALTER regardless; any other failure has returned.
        If RecCount = -2147217865 Then

            '------------------------Create the NonRequisitionInfo Table-------------------------
            Try
                ' The create path opens the connection explicitly because ExecuteNonQuery, unlike
                ' Fill, needs an open connection.
                OleDbConnection1.Open()
            Catch exp As Exception
                CheckNonRequisitionInfoTable = exp.Message
                Exit Function
            End Try
            Try
                ' One statement creates every column and the AutoNumber key together; if it
                ' throws, the connection is closed and the provider's message is returned.
                objCommand2.ExecuteNonQuery()
            Catch exp As Exception
                OleDbConnection1.Close()
                CheckNonRequisitionInfoTable = exp.Message
                Exit Function
            End Try
            ' A failure to close is ignored, so a successful create is still reported.
            Try
                OleDbConnection1.Close()
            Catch exp As Exception
            End Try

            ' A table created here gets no FixNulls pass, since it was just created and holds no
            ' rows.
            Return CommandPull & " Table = Created"

        Else

            ' This branch is reached only when the probe Fill succeeded; if the open fails, its
            ' message is returned before any ALTER runs.
            Try
                OleDbConnection1.Open()
            Catch exp As Exception
                CheckNonRequisitionInfoTable = exp.Message
                Exit Function
            End Try

            ' Ret starts as the table name plus " Table", and each successful ADD appends a line
            ' to it; if nothing is appended, the final check turns it into the NO Changes text.
            Ret = CommandPull & " Table"
            '------------------FIELD---------ADDs----------------------------------------------------------

            objCommand.CommandText = "ALTER TABLE " & CommandPull & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "

            ' Result is True when the statement threw. Any exception, whatever its cause, counts
            ' as failure and sends control to the constraint-only attempt.
            Try
                objCommand.ExecuteNonQuery()
                Result = False
            Catch exp As Exception
                Result = True
            End Try

            If Not Result Then
                Ret = Ret & vbCr & "AutoNumber Field  Added "
            End If

            ' Second try: keep the existing AutoNumber column and add only the primary-key
            ' constraint; if this also fails, the table is left as it is and nothing is reported.
            If Result Then
                objCommand.CommandText = "ALTER TABLE " & CommandPull & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "

                Try
                    objCommand.ExecuteNonQuery()
                    Result = False
                Catch exp As Exception
                    Result = True
                End Try

                If Not Result Then
                    Ret = Ret & vbCr & "AutoNumber Field PRIMARY KEY Added "
                End If
            End If

            ' Each column gets the same two-step treatment: ADD the definition, and if that
            ' throws, try ALTER COLUMN with the same definition. Errors from either step are
            ' swallowed, so one bad column never stops the rest.
            For i = 1 To j
                ' Example: for i = 5 the statement is "ALTER TABLE NonRequisitionInfo ADD QtyReq
                ' LONG NOT NULL default 0", with the piece's own spacing.
                objCommand.CommandText = "ALTER TABLE " & CommandPull & " ADD " & MyPull(i)
                Try
                    objCommand.ExecuteNonQuery()
                    Result = False
                Catch exp As Exception
                    Result = True
                End Try

                ' The reported text includes the whole column definition, for example " StockNum
                ' TEXT(25)  Field  Added ".
                If Not Result Then
                    Ret = Ret & vbCr & MyPull(i) & " Field  Added "
                End If

                ' Columns whose definition contains LONGTEXT (Reason here) are never sent through
                ' ALTER COLUMN, so a failed ADD for them is simply left alone. The ALTER COLUMN
                ' outcome is never added to Ret, so a run that only alters existing columns can
                ' still end as NO Changes.
                If InStr(MyPull(i), "LONGTEXT") = 0 Then
                    If Result Then
                        objCommand.CommandText = "ALTER TABLE " & CommandPull & " ALTER COLUMN " & MyPull(i)

                        Try
                            objCommand.ExecuteNonQuery()
                            Result = False
                        Catch exp As Exception
                            Result = True
                        End Try
                    End If
                End If

            Next

            ' The connection is closed before FixNulls runs, and any failure to close is ignored.
            Try
                OleDbConnection1.Close()
            Catch exp As Exception

            End Try

            ' FixNulls receives the same command, adapter and DataSet used above, and its returned
            ' text is appended to Ret; QtyReq, UnitCost and SellPrice are the three columns
            ' declared NOT NULL default 0.
            Ret = Ret & FixNulls(objCommand, OleDbDataAdapter1, DataSet1, CommandPull, "QtyReq")
            Ret = Ret & FixNulls(objCommand, OleDbDataAdapter1, DataSet1, CommandPull, "UnitCost")
            Ret = Ret & FixNulls(objCommand, OleDbDataAdapter1, DataSet1, CommandPull, "SellPrice")

            ' Equality with the starting text means no ADD succeeded and every FixNulls call
            ' returned an empty string.
            If Ret = CommandPull & " Table" Then
                Ret = CommandPull & " Table = NO Changes"
            End If
            Return Ret

        End If

    End Function
	
    '********************************************************************************************
    '* CheckShoppingCartTable() Function :                                                        *
    '*                                                                                          *
    '* Tests for the existence of the ShoppingCart Table.                                    *
    '* If it does not exist, it creates the Table and all of                                    *
    '* the necessary Fields.                                                                    *
    '* If it does exist, it tests all existing Fields to make sure they have the required       *
    '* data type.  Then tests for the existence of all other required Fields.                   *
    '* Missing Fields are added, Fields with improper data types are changed.                   *
    '********************************************************************************************
    Public Function CheckShoppingCartTable() As String

        ' Same steps as CheckNonRequisitionInfoTable, applied to ShoppingCart; only the table
        ' name, the CREATE text and the FixNulls column differ.
        Dim objCommand As OleDbCommand
        Dim objCommand2 As OleDbCommand

        Dim MyPull() As String
        Dim MyConnectionStringSettings As New ConnectionStrings
        Dim MyConnectionStrings(10) As String
        ' The connection again comes from element 2, the same entry the other Check functions use.
        MyConnectionStrings = CType(MyConnectionStringSettings.ReadAccessDBOwnerConnectionStrings(), String())

        Dim OleDbDataAdapter1 As OleDbDataAdapter
        Dim DataSet1 As DataSet
        Dim OleDbConnection1 As OleDbConnection

        Dim i As Integer
        Dim CommandPull As String = "ShoppingCart"

        Dim Ret As String
        Dim Result As Boolean
        Dim RecCount As Long

        OleDbDataAdapter1 = New OleDbDataAdapter
        DataSet1 = New DataSet

        OleDbConnection1 = New OleDbConnection(MyConnectionStrings(2))
        objCommand = New OleDbCommand(CommandPull, OleDbConnection1)
        objCommand2 = New OleDbCommand(CommandPull, OleDbConnection1)

        objCommand.Connection = OleDbConnection1
        objCommand2.Connection = OleDbConnection1
        objCommand.CommandText = "SELECT * FROM " & CommandPull

        OleDbDataAdapter1.SelectCommand = objCommand

        DataSet1.Clear()
        RecCount = 0

        '****************************************************************
        '* Test to see if the Table exists.                             *
        '* If it doesn't exist, create the Table and add ALL the Fields.*
        '****************************************************************
        objCommand2.CommandText = "CREATE TABLE ShoppingCart (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY " &
            " , ProductID TEXT(25) " &
            " , CartID TEXT(50) " &
            " , StockNum TEXT(25) " &
            " , ManfPartNum TEXT(40) " &
            " , PartDescription TEXT(100) " &
            " , Quantity LONG NOT NULL default 0 " &
            " , ImageFilename  TEXT(255) " &
            " ) "

        ' Seven column pieces follow the header here, so j is 7; none contains LONGTEXT, so every
        ' failed ADD in the loop is retried as ALTER COLUMN.
        MyPull = objCommand2.CommandText.Split(","c)
        Dim j As Integer = MyPull.GetUpperBound(0)
        ' The last piece " ImageFilename  TEXT(255)  ) " is 29 characters and trims to 27, so Mid
        ' keeps the first 26, giving " ImageFilename  TEXT(255) " without the parenthesis.
        MyPull(j) = Mid(MyPull(j), 1, Len(Trim(MyPull(j))) - 1)

        If GlobalS.GetDatabaseSchema = True Then
            Ret = CommandPull
            For i = 1 To j
                Ret = Ret & vbCr & MyPull(i)
            Next
            Return Ret
        End If

        '---------------------Is the Table there?-----------------------------------
        Try
            ' Probe read: success means the table exists, and only the specific OleDb error code
            ' checked below leads to creation.
            OleDbDataAdapter1.Fill(DataSet1, CommandPull)
        Catch exp As Exception

            If TypeOf exp Is OleDbException Then
                RecCount = CType(exp, OleDbException).ErrorCode
            End If
            ' A non-OleDb exception leaves RecCount at 0, which never equals the create code, so
            ' its message is returned.
            If RecCount <> -2147217865 Then Return exp.Message

        End Try

        ' Only this code creates the table. A successful Fill goes to the upgrade branch.
        If RecCount = -2147217865 Then

            '------------------------Create the ShoppingCart Table-------------------------
            Try
                OleDbConnection1.Open()
            Catch exp As Exception
                CheckShoppingCartTable = exp.Message
                Exit Function
            End Try
            Try
                objCommand2.ExecuteNonQuery()
            Catch exp As Exception
                OleDbConnection1.Close()
                CheckShoppingCartTable = exp.Message
                Exit Function
            End Try
            Try
                OleDbConnection1.Close()
            Catch exp As Exception
            End Try

            Return CommandPull & " Table = Created"

        Else

            ' Upgrade branch for an existing ShoppingCart table; every ALTER statement below runs
            ' on this open connection.
            Try
                OleDbConnection1.Open()
            Catch exp As Exception
                CheckShoppingCartTable = exp.Message
                Exit Function
            End Try

            Ret = CommandPull & " Table"
            '------------------FIELD---------ADDs----------------------------------------------------------

            objCommand.CommandText = "ALTER TABLE " & CommandPull & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "

            ' Same AutoNumber handling as the other tables: add the column together with its key,
            ' or failing that, add only the key.
            Try
                objCommand.ExecuteNonQuery()
                Result = False
            Catch exp As Exception
                Result = True
            End Try

            If Not Result Then
                Ret = Ret & vbCr & "AutoNumber Field  Added "
            End If

            If Result Then
                objCommand.CommandText = "ALTER TABLE " & CommandPull & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "

                Try
                    objCommand.ExecuteNonQuery()
                    Result = False
                Catch exp As Exception
                    Result = True
                End Try

                If Not Result Then
                    Ret = Ret & vbCr & "AutoNumber Field PRIMARY KEY Added "
                End If
            End If

            ' Loops over the seven columns, ProductID through ImageFilename, adding each one or
            ' altering it to the declared definition.
            For i = 1 To j
                objCommand.CommandText = "ALTER TABLE " & CommandPull & " ADD " & MyPull(i)
                Try
                    objCommand.ExecuteNonQuery()
                    Result = False
                Catch exp As Exception
                    Result = True
                End Try

                If Not Result Then
                    Ret = Ret & vbCr & MyPull(i) & " Field  Added "
                End If

                If InStr(MyPull(i), "LONGTEXT") = 0 Then
                    If Result Then
                        objCommand.CommandText = "ALTER TABLE " & CommandPull & " ALTER COLUMN " & MyPull(i)

                        Try
                            objCommand.ExecuteNonQuery()
                            Result = False
                        Catch exp As Exception
                            Result = True
                        End Try
                    End If
                End If

            Next

            Try
                OleDbConnection1.Close()
            Catch exp As Exception

            End Try

            ' Quantity is the only column in this table declared NOT NULL default 0, and it is the
            ' only one passed to FixNulls.
            Ret = Ret & FixNulls(objCommand, OleDbDataAdapter1, DataSet1, CommandPull, "Quantity")

            ' With no added field and no FixNulls text, the result reads "ShoppingCart Table = NO
            ' Changes".
            If Ret = CommandPull & " Table" Then
                Ret = CommandPull & " Table = NO Changes"
            End If
            Return Ret

        End If

    End Function
	
    '********************************************************************************************
    '* CheckShoppingCartFavoritesTable() Function :                                                        *
    '*                                                                                          *
    '* Tests for the existence of the ShoppingCartFavorites Table.                                    *
    '* If it does not exist, it creates the Table and all of                                    *
    '* the necessary Fields.                                                                    *
    '* If it does exist, it tests all existing Fields to make sure they have the required       *
    '* data type.  Then tests for the existence of all other required Fields.                   *
    '* Missing Fields are added, Fields with improper data types are changed.                   *
    '********************************************************************************************
    Public Function CheckShoppingCartFavoritesTable() As String

        Dim objCommand As OleDbCommand
        Dim objCommand2 As OleDbCommand

        Dim MyPull() As String
        Dim MyConnectionStringSettings As New ConnectionStrings
        Dim MyConnectionStrings(10) As String
        MyConnectionStrings = CType(MyConnectionStringSettings.ReadAccessDBOwnerConnectionStrings(), String())

        Dim OleDbDataAdapter1 As OleDbDataAdapter
        Dim DataSet1 As DataSet
        Dim OleDbConnection1 As OleDbConnection

        Dim i As Integer
        ' ShoppingCartFavorites uses exactly the same column list as ShoppingCart; only the table
        ' name in CommandPull and in the CREATE text differs.
        Dim CommandPull As String = "ShoppingCartFavorites"

        Dim Ret As String
        Dim Result As Boolean
        Dim RecCount As Long

        OleDbDataAdapter1 = New OleDbDataAdapter
        DataSet1 = New DataSet

        OleDbConnection1 = New OleDbConnection(MyConnectionStrings(2))
        objCommand = New OleDbCommand(CommandPull, OleDbConnection1)
        objCommand2 = New OleDbCommand(CommandPull, OleDbConnection1)

        objCommand.Connection = OleDbConnection1
        objCommand2.Connection = OleDbConnection1
        objCommand.CommandText = "SELECT * FROM " & CommandPull

        OleDbDataAdapter1.SelectCommand = objCommand

        DataSet1.Clear()
        RecCount = 0

        '****************************************************************
        '* Test to see if the Table exists.                             *
        '* If it doesn't exist, create the Table and add ALL the Fields.*
        '****************************************************************
        objCommand2.CommandText = "CREATE TABLE ShoppingCartFavorites (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY " &
            " , ProductID TEXT(25) " &
            " , CartID TEXT(50) " &
            " , StockNum TEXT(25) " &
            " , ManfPartNum TEXT(40) " &
            " , PartDescription TEXT(100) " &
            " , Quantity LONG NOT NULL default 0 " &
            " , ImageFilename  TEXT(255) " &
            " ) "

        ' As in ShoppingCart, j ends up as 7 and MyPull(1) is " ProductID TEXT(25) ".
        MyPull = objCommand2.CommandText.Split(","c)
        Dim j As Integer = MyPull.GetUpperBound(0)
        MyPull(j) = Mid(MyPull(j), 1, Len(Trim(MyPull(j))) - 1)

        If GlobalS.GetDatabaseSchema = True Then
            Ret = CommandPull
            For i = 1 To j
                Ret = Ret & vbCr & MyPull(i)
            Next
            Return Ret
        End If

        '---------------------Is the Table there?-----------------------------------
        Try
            ' Probe for ShoppingCartFavorites; the adapter's SelectCommand is objCommand, which
            ' still holds the SELECT at this point.
            OleDbDataAdapter1.Fill(DataSet1, CommandPull)
        Catch exp As Exception

            If TypeOf exp Is OleDbException Then
                RecCount = CType(exp, OleDbException).ErrorCode
            End If
            If RecCount <> -2147217865 Then Return exp.Message

        End Try

        ' Only this code creates the table. A successful Fill goes to the upgrade branch.
        If RecCount = -2147217865 Then

            '------------------------Create the ShoppingCartFavorites Table-------------------------
            Try
                ' If opening fails here, the message is returned through the function name and
                ' nothing is created.
                OleDbConnection1.Open()
            Catch exp As Exception
                CheckShoppingCartFavoritesTable = exp.Message
                Exit Function
            End Try
            Try
                objCommand2.ExecuteNonQuery()
            Catch exp As Exception
                OleDbConnection1.Close()
                CheckShoppingCartFavoritesTable = exp.Message
                Exit Function
            End Try
            Try
                OleDbConnection1.Close()
            Catch exp As Exception
            End Try

            Return CommandPull & " Table = Created"

        Else

            ' Existing-table path; from here on, each ALTER statement overwrites objCommand's
            ' text.
            Try
                OleDbConnection1.Open()
            Catch exp As Exception
                CheckShoppingCartFavoritesTable = exp.Message
                Exit Function
            End Try

            Ret = CommandPull & " Table"
            '------------------FIELD---------ADDs----------------------------------------------------------

            objCommand.CommandText = "ALTER TABLE " & CommandPull & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "

            Try
                objCommand.ExecuteNonQuery()
                Result = False
            Catch exp As Exception
                Result = True
            End Try

            If Not Result Then
                Ret = Ret & vbCr & "AutoNumber Field  Added "
            End If

            ' Runs only when the combined AutoNumber ADD threw; if it succeeds, it appends its own
            ' line to Ret.
            If Result Then
                objCommand.CommandText = "ALTER TABLE " & CommandPull & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "

                Try
                    objCommand.ExecuteNonQuery()
                    Result = False
                Catch exp As Exception
                    Result = True
                End Try

                If Not Result Then
                    Ret = Ret & vbCr & "AutoNumber Field PRIMARY KEY Added "
                End If
            End If

            ' Because ADD is tried first, a column that already exists always costs one failed
            ' statement before its ALTER COLUMN attempt.
            For i = 1 To j
                objCommand.CommandText = "ALTER TABLE " & CommandPull & " ADD " & MyPull(i)
                Try
                    objCommand.ExecuteNonQuery()
                    Result = False
                Catch exp As Exception
                    Result = True
                End Try

                If Not Result Then
                    Ret = Ret & vbCr & MyPull(i) & " Field  Added "
                End If

                ' No column in this table contains LONGTEXT, so this test always passes for
                ' ShoppingCartFavorites.
                If InStr(MyPull(i), "LONGTEXT") = 0 Then
                    If Result Then
                        objCommand.CommandText = "ALTER TABLE " & CommandPull & " ALTER COLUMN " & MyPull(i)

                        Try
                            objCommand.ExecuteNonQuery()
                            Result = False
                        Catch exp As Exception
                            Result = True
                        End Try
                    End If
                End If

            Next

            Try
                OleDbConnection1.Close()
            Catch exp As Exception

            End Try

            ' FixNulls is handed objCommand, whose text is now the last ALTER statement run for
            ' ImageFilename rather than the SELECT.
            Ret = Ret & FixNulls(objCommand, OleDbDataAdapter1, DataSet1, CommandPull, "Quantity")

            ' The comparison is exact, so any text FixNulls returns, even whitespace, prevents the
            ' NO Changes result.
            If Ret = CommandPull & " Table" Then
                Ret = CommandPull & " Table = NO Changes"
            End If
            Return Ret

        End If

    End Function
	
    '********************************************************************************************
    '* CheckShoppingCartOrdersTable() Function :                                                  *
    '*                                                                                          *
    '* Tests for the existence of the ShoppingCartOrders Table.                                    *
    '* If it does not exist, it creates the Table and all of                                    *
    '* the necessary Fields.                                                                    *
    '* If it does exist, it tests all existing Fields to make sure they have the required       *
    '* data type.  Then tests for the existence of all other required Fields.                   *
    '* Missing Fields are added, Fields with improper data types are changed.                   *
    '********************************************************************************************
    Public Function CheckShoppingCartOrdersTable() As String

        Dim objCommand As OleDbCommand
        Dim objCommand2 As OleDbCommand

        Dim MyPull() As String
        Dim MyConnectionStringSettings As New ConnectionStrings
        Dim MyConnectionStrings(10) As String
        MyConnectionStrings = CType(MyConnectionStringSettings.ReadAccessDBOwnerConnectionStrings(), String())

        Dim OleDbDataAdapter1 As OleDbDataAdapter
        Dim DataSet1 As DataSet
        Dim OleDbConnection1 As OleDbConnection

        Dim i As Integer
        ' ShoppingCartOrders follows the same create-or-upgrade steps; its column list holds
        ' order, contact and status fields.
        Dim CommandPull As String = "ShoppingCartOrders"

        Dim Ret As String
        Dim Result As Boolean
        Dim RecCount As Long

        OleDbDataAdapter1 = New OleDbDataAdapter
        DataSet1 = New DataSet

        OleDbConnection1 = New OleDbConnection(MyConnectionStrings(2))
        objCommand = New OleDbCommand(CommandPull, OleDbConnection1)
        objCommand2 = New OleDbCommand(CommandPull, OleDbConnection1)

        objCommand.Connection = OleDbConnection1
        objCommand2.Connection = OleDbConnection1
        objCommand.CommandText = "SELECT * FROM " & CommandPull

        OleDbDataAdapter1.SelectCommand = objCommand

        DataSet1.Clear()
        RecCount = 0

        '****************************************************************
        '* Test to see if the Table exists.                             *
        '* If it doesn't exist, create the Table and add ALL the Fields.*
        '****************************************************************
        objCommand2.CommandText = "CREATE TABLE ShoppingCartOrders (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY " &
            " , CustomerOrderNum TEXT(25) " &
            " , CustomerName TEXT(60) " &
            " , ContactName TEXT(25) " &
            " , ManfPartNum TEXT(40) " &
            " , Quantity LONG NOT NULL default 0 " &
            " , DateOrdered DATETIME " &
            " , CartID  TEXT(50) " &
            " , IpAddress TEXT(25) " &
            " , EmailAddress TEXT(50) " &
            " , SalesOrderNum TEXT(25) " &
            " , Pending LOGICAL NOT NULL " &
            " , Comment LONGTEXT " &
            " ) "

        ' Twelve column pieces follow the header, so j is 12; Pending is declared LOGICAL NOT NULL
        ' with no default, and Comment, the last piece, is LONGTEXT.
        MyPull = objCommand2.CommandText.Split(","c)
        Dim j As Integer = MyPull.GetUpperBound(0)
        ' The last piece " Comment LONGTEXT  ) " trims to 19 characters, so Mid keeps 18, giving "
        ' Comment LONGTEXT ".
        MyPull(j) = Mid(MyPull(j), 1, Len(Trim(MyPull(j))) - 1)

        ' The schema listing here has twelve lines after the table name, with CustomerOrderNum
        ' first and Comment last.
        If GlobalS.GetDatabaseSchema = True Then
            Ret = CommandPull
            For i = 1 To j
                Ret = Ret & vbCr & MyPull(i)
            Next
            Return Ret
        End If

        '---------------------Is the Table there?-----------------------------------
        Try
            OleDbDataAdapter1.Fill(DataSet1, CommandPull)
        Catch exp As Exception

            If TypeOf exp Is OleDbException Then
                RecCount = CType(exp, OleDbException).ErrorCode
            End If
            ' Same rule as the other tables: a successful probe leaves RecCount at 0 and leads to
            ' the upgrade branch, and only the create code reaches the create branch.
            If RecCount <> -2147217865 Then Return exp.Message

        End Try

        ' Only this code creates the table. A successful Fill goes to the upgrade branch.
        If RecCount = -2147217865 Then

            '------------------------Create the ShoppingCartOrders Table-------------------------
            Try
                OleDbConnection1.Open()
            Catch exp As Exception
                CheckShoppingCartOrdersTable = exp.Message
                Exit Function
            End Try
            Try
                ' Creates the table with all thirteen columns, AutoNumber included, in one
                ' statement.
                objCommand2.ExecuteNonQuery()
            Catch exp As Exception
                OleDbConnection1.Close()
                CheckShoppingCartOrdersTable = exp.Message
                Exit Function
            End Try
            Try
                OleDbConnection1.Close()
            Catch exp As Exception
            End Try

            Return CommandPull & " Table = Created"

        Else

            Try
                OleDbConnection1.Open()
            Catch exp As Exception
                CheckShoppingCartOrdersTable = exp.Message
                Exit Function
            End Try

            Ret = CommandPull & " Table"
            '------------------FIELD---------ADDs----------------------------------------------------------

            objCommand.CommandText = "ALTER TABLE " & CommandPull & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "

            Try
                objCommand.ExecuteNonQuery()
                Result = False
            Catch exp As Exception
                Result = True
            End Try

            If Not Result Then
                Ret = Ret & vbCr & "AutoNumber Field  Added "
            End If

            ' If both AutoNumber attempts fail, Ret is left unchanged and the loop still runs for
            ' the other columns.
            If Result Then
                objCommand.CommandText = "ALTER TABLE " & CommandPull & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "

                Try
                    objCommand.ExecuteNonQuery()
                    Result = False
                Catch exp As Exception
                    Result = True
                End Try

                If Not Result Then
                    Ret = Ret & vbCr & "AutoNumber Field PRIMARY KEY Added "
                End If
            End If

            ' Pending is added as LOGICAL NOT NULL; if that ADD throws, the same definition is
            ' tried with ALTER COLUMN.
            For i = 1 To j
                objCommand.CommandText = "ALTER TABLE " & CommandPull & " ADD " & MyPull(i)
                Try
                    objCommand.ExecuteNonQuery()
                    Result = False
                Catch exp As Exception
                    Result = True
                End Try

                If Not Result Then
                    Ret = Ret & vbCr & MyPull(i) & " Field  Added "
                End If

                ' Comment, the LONGTEXT column, is the only column in this table skipped for ALTER
                ' COLUMN.
                If InStr(MyPull(i), "LONGTEXT") = 0 Then
                    If Result Then
                        objCommand.CommandText = "ALTER TABLE " & CommandPull & " ALTER COLUMN " & MyPull(i)

                        Try
                            objCommand.ExecuteNonQuery()
                            Result = False
                        Catch exp As Exception
                            Result = True
                        End Try
                    End If
                End If

            Next

            Try
                OleDbConnection1.Close()
            Catch exp As Exception

            End Try

            ' Quantity, the one column here declared with default 0, is the only one passed to
            ' FixNulls.
            Ret = Ret & FixNulls(objCommand, OleDbDataAdapter1, DataSet1, CommandPull, "Quantity")

            If Ret = CommandPull & " Table" Then
                ' The returned text is either the NO Changes line or the table name followed by
                ' one carriage-return-separated line per added field, plus any FixNulls text.
                Ret = CommandPull & " Table = NO Changes"
            End If
            Return Ret

        End If

    End Function

End Class
End Namespace
