' Brings four Access tables up to the layout written in each method's CREATE TABLE statement and
' returns a readable report of what happened. Each method splits its CREATE text into column
' definitions. It then takes one of three paths: it lists those definitions when GetDatabaseSchema
' is set, it runs the CREATE when filling from the table fails with the table-missing code, or it
' opens the connection and tries ADD for the AutoNumber key and every column, falling back to
' ALTER COLUMN. Report lines are joined with vbCr under a header naming the table, and an
' untouched header becomes "Table = NO Changes".
Option Strict Off
Option Explicit On

Imports System
Imports System.Data.OleDb

Namespace PRIDANIA
Partial Public Class UpgradeAccessTableFields

    ''' <summary>
    ''' Checks BuildOrderItems through slot 3 of the owner connection strings. Returns the
    ''' definition list in schema mode, an error message, "Table = Created", a report of added
    ''' fields plus FixNulls output for ItemQty, or "Table = NO Changes".
    ''' </summary>
    Public Function CheckBuildOrderItemsTable() As String
        Dim DBase As OleDbConnection
        Dim ComA As OleDbCommand
        Dim ComB As OleDbCommand
        Dim Cns As ConnectionStrings
        Dim Databases(10) As String
        Cns = New ConnectionStrings
        ' The array declared above is replaced by the one ReadAccessDBOwnerConnectionStrings
        ' returns. The four methods here read indexes 2 to 5, so it must hold at least six
        ' entries.
        Databases = Cns.ReadAccessDBOwnerConnectionStrings
        Dim TableName As String = "BuildOrderItems"
        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim Temp2 As String
        Dim NoTable As Boolean
        Dim ErrorNum As Long
        'Open Database Connection
        DBase = New OleDbConnection(Databases(3))
        ' ComA first serves as the adapter's SELECT and later carries every ALTER statement, while
        ' ComB holds only the CREATE TABLE text. The table name passed here as command text is
        ' overwritten before either command runs.
        ComA = New OleDbCommand(TableName, DBase)
        ComB = New OleDbCommand(TableName, DBase)
        ComA.Connection = DBase
        ComB.Connection = DBase

        ComA.CommandText = "SELECT * FROM " & TableName

        DA.SelectCommand = ComA

        'Wipe out Schema Table Structure
        DS.Clear()
        ErrorNum = 0

        ' This statement is the table's only definition. It runs as-is when the table is missing
        ' and is split below into per-column definitions for the upgrade path, so no definition
        ' may contain a comma of its own, such as a two-argument type, or the split would cut it
        ' in two.
        ComB.CommandText = "CREATE TABLE BuildOrderItems (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , BuildOrderNum TEXT(50) , AssemblyNum TEXT(25) , AssemblyName TEXT(100) , RevNum TEXT(15) , ItemQty LONG NOT NULL default 0 , OffsetDays LONG NOT NULL , POMemo LONGTEXT , SubLevel LOGICAL NOT NULL ) "


        ' Element 0 holds "CREATE TABLE ... (" plus the AutoNumber key, which is why the loops
        ' start at 1. Elements 1 to Indx are single definitions such as " BuildOrderNum TEXT(50)
        ' ".
        Dim NewFields() As String = (ComB.CommandText.Split(","))

        Dim Indx As Integer = NewFields.GetUpperBound(0)
        ' Removes the closing parenthesis from the last definition. Example: " SubLevel LOGICAL
        ' NOT NULL ) " trims to 27 characters, so Mid keeps the first 26 of the untrimmed text, "
        ' SubLevel LOGICAL NOT NULL". This works because the single leading space makes up for the
        ' one dropped trailing space.
        NewFields(Indx) = Mid(NewFields(Indx), 1, Len(Trim(NewFields(Indx))) - 1)
        ' In schema mode nothing is read or altered; the result is the table name followed by one
        ' definition per vbCr-separated line.
        If GetDatabaseSchema Then
            Temp2 = TableName
            For i = 1 To Indx
                Temp2 = Temp2 & vbCr & NewFields(i)
            Next
            Return Temp2
        End If
        Try
            ' Fill tests whether the table exists and gives DS its columns. Any other error
            ' returns its message.
            DA.Fill(DS, TableName)
        Catch Exp As Exception
            ' Only an OleDbException carries ErrorCode; any other exception leaves ErrorNum at 0
            ' and falls into the Return below.
            If TypeOf Exp Is OleDb.OleDbException Then ErrorNum = CType(Exp, OleDb.OleDbException).ErrorCode
            If ErrorNum <> -2147217865 Then Return Exp.Message
        End Try
        ' Creation path: Fill manages the connection on its own, so it is opened here just for the
        ' CREATE, closed again, and the method returns without running the ALTER steps.
        If ErrorNum = -2147217865 Then ' Table does not exist Result
            Try
                DBase.Open()
            Catch Exp As Exception
                Temp2 = Exp.Message
                Return Temp2
            End Try
            Try
                ComB.ExecuteNonQuery()
            Catch Exp As Exception
                DBase.Close()
                Temp2 = Exp.Message
                Return Temp2
            End Try
            Try
                DBase.Close()
            Catch Exp As Exception
            End Try
            Return TableName & " Table = Created"
        End If

        Try
            ' Reaching here means Fill succeeded, so DS holds the existing table's columns even if
            ' it has no rows; the field loop relies on that.
            DBase.Open()
        Catch Exp As Exception
            Temp2 = Exp.Message
            Return Temp2

        End Try
        ' Temp2 starts as this bare header; the final comparison treats an unchanged header as "no
        ' changes".
        Temp2 = TableName & " Table"

        'First Add Autonumber Field
        ComA.CommandText = "ALTER TABLE " & TableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "

        ' NoTable only records whether the last statement failed. If this ADD fails, the second
        ' attempt assumes an AutoNumber column is present and adds just the primary key
        ' constraint; a failure there is also ignored.
        Try
            ComA.ExecuteNonQuery()
            NoTable = False
        Catch Exp As Exception
            NoTable = True
        End Try
        If Not NoTable Then
            Temp2 = Temp2 & vbCr & "AutoNumber Field  Added "
        End If

        If NoTable Then
            ComA.CommandText = "ALTER TABLE " & TableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
            Try
                ComA.ExecuteNonQuery()
                NoTable = False
            Catch Exp As Exception
                NoTable = True
            End Try
            If Not NoTable Then
                Temp2 = Temp2 & vbCr & "AutoNumber Field PRIMARY KEY Added "
            End If
        End If

        For i = 1 To Indx

            ' Each definition is tried as an ADD first, e.g. "ALTER TABLE BuildOrderItems ADD
            ' ItemQty LONG NOT NULL default 0".
            ComA.CommandText = "ALTER TABLE " & TableName & " ADD " & NewFields(i)

            Try
                ComA.ExecuteNonQuery()
                NoTable = False
            Catch Exp As Exception
                NoTable = True
                ' Split(Trim(...))(0) takes the first word, the column name, e.g. "ItemQty". When
                ' DS already has that column the failed ADD is not reported.
                If Not DS.Tables(TableName).Columns.Contains(Split(Trim(NewFields(i)))(0)) Then Temp2 = Temp2 & vbCr & NewFields(i) & " Field NOT Added: " & Exp.Message
            End Try
            If Not NoTable Then
                Temp2 = Temp2 & vbCr & NewFields(i) & " Field  Added "
            End If
            ' LONGTEXT columns never get ALTER COLUMN. A failed ADD is reported, with its
            ' reason, when DS shows the column missing; a failed ALTER COLUMN is not reported.
            If InStr(NewFields(i), "LONGTEXT") = 0 Then ' Got an Invalid Field Type
                If NoTable Then
                    ' Retries the same definition as ALTER COLUMN so an existing column takes the
                    ' declared type, size and NOT NULL. Its outcome only sets NoTable, which the
                    ' next ADD overwrites.
                    ComA.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & NewFields(i)
                    Try
                        ComA.ExecuteNonQuery()
                        NoTable = False
                    Catch Exp As Exception
                        NoTable = True
                    End Try
                End If
            End If
        Next
        Try
            ' The connection is closed before FixNulls, which receives ComA, the adapter and the
            ' filled DS.
            DBase.Close()
        Catch Exp As Exception
        End Try
        ' FixNulls runs for ItemQty, declared NOT NULL default 0 above; any non-empty text it
        ' returns also rules out the NO Changes result.
        Temp2 += FixNulls(ComA, DA, DS, TableName, "ItemQty")

        If Temp2 = TableName & " Table" Then
            Temp2 = TableName & " Table = NO Changes"
        End If
        Return Temp2
    End Function

    ''' <summary>
    ''' Same steps as CheckBuildOrderItemsTable, here for BuildOrderParts through slot 2, followed
    ''' by FixNulls for each of its five numeric NOT NULL default 0 columns.
    ''' </summary>
    Public Function CheckBuildOrderPartsTable() As String
        Dim DBase As OleDbConnection
        Dim ComA As OleDbCommand
        Dim ComB As OleDbCommand
        Dim Cns As ConnectionStrings
        Dim Databases(10) As String
        Cns = New ConnectionStrings
        Databases = Cns.ReadAccessDBOwnerConnectionStrings
        Dim TableName As String = "BuildOrderParts"
        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim Temp2 As String
        Dim NoTable As Boolean
        Dim ErrorNum As Long
        'Open Database Connection
        DBase = New OleDbConnection(Databases(2))
        ComA = New OleDbCommand(TableName, DBase)
        ComB = New OleDbCommand(TableName, DBase)
        ComA.Connection = DBase
        ComB.Connection = DBase

        ComA.CommandText = "SELECT * FROM " & TableName

        DA.SelectCommand = ComA

        'Wipe out Schema Table Structure
        DS.Clear()
        ErrorNum = 0

        ' Twelve column definitions follow the AutoNumber element, so Indx is 12 and the loop
        ' issues at most 12 ADD and 12 ALTER COLUMN statements.
        ComB.CommandText = "CREATE TABLE BuildOrderParts (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , BuildOrderNum TEXT(50) , AssemblyNumber TEXT(25) , ChildPartNum TEXT(25) , QtyRequired LONG NOT NULL default 0 , AssyQty LONG NOT NULL default 0 , OffsetDays LONG NOT NULL default 0 , LeadTime DOUBLE NOT NULL default 0 , PartUnitCost DOUBLE NOT NULL default 0 , SupplierName TEXT(60) , DropShip LOGICAL NOT NULL , CostCode TEXT(20) , SalesOrderNum TEXT(20) ) "


        Dim NewFields() As String = (ComB.CommandText.Split(","))

        Dim Indx As Integer = NewFields.GetUpperBound(0)
        ' " SalesOrderNum TEXT(20) ) " trims to 24 characters, so Mid keeps 23 and yields "
        ' SalesOrderNum TEXT(20)".
        NewFields(Indx) = Mid(NewFields(Indx), 1, Len(Trim(NewFields(Indx))) - 1)
        ' Schema mode returns the twelve definitions without filling DS or altering anything.
        If GetDatabaseSchema Then
            Temp2 = TableName
            For i = 1 To Indx
                Temp2 = Temp2 & vbCr & NewFields(i)
            Next
            Return Temp2
        End If
        ' Only the code on the next check causes creation. Other errors return their message.
        Try
            DA.Fill(DS, TableName)
        Catch Exp As Exception
            If TypeOf Exp Is OleDb.OleDbException Then ErrorNum = CType(Exp, OleDb.OleDbException).ErrorCode
            If ErrorNum <> -2147217865 Then Return Exp.Message
        End Try
        ' Table missing: the full CREATE runs and the method returns early, so FixNulls is never
        ' called on a newly created table.
        If ErrorNum = -2147217865 Then ' Table does not exist Result
            Try
                DBase.Open()
            Catch Exp As Exception
                Temp2 = Exp.Message
                Return Temp2
            End Try
            Try
                ComB.ExecuteNonQuery()
            Catch Exp As Exception
                DBase.Close()
                Temp2 = Exp.Message
                Return Temp2
            End Try
            Try
                DBase.Close()
            Catch Exp As Exception
            End Try
            Return TableName & " Table = Created"
        End If

        Try
            DBase.Open()
        Catch Exp As Exception
            Temp2 = Exp.Message
            Return Temp2

        End Try
        ' Header that the end of the method compares against to detect an unchanged table.
        Temp2 = TableName & " Table"

        'First Add Autonumber Field
        ComA.CommandText = "ALTER TABLE " & TableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "

        Try
            ComA.ExecuteNonQuery()
            NoTable = False
        Catch Exp As Exception
            NoTable = True
        End Try
        If Not NoTable Then
            Temp2 = Temp2 & vbCr & "AutoNumber Field  Added "
        End If

        If NoTable Then
            ' Fallback for a table whose AutoNumber column already exists but may lack the primary
            ' key constraint.
            ComA.CommandText = "ALTER TABLE " & TableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
            Try
                ComA.ExecuteNonQuery()
                NoTable = False
            Catch Exp As Exception
                NoTable = True
            End Try
            If Not NoTable Then
                Temp2 = Temp2 & vbCr & "AutoNumber Field PRIMARY KEY Added "
            End If
        End If

        For i = 1 To Indx

            ComA.CommandText = "ALTER TABLE " & TableName & " ADD " & NewFields(i)

            Try
                ComA.ExecuteNonQuery()
                NoTable = False
            Catch Exp As Exception
                NoTable = True
                ' For example, a failed ADD of " ChildPartNum TEXT(25) " is reported only if DS
                ' has no ChildPartNum column.
                If Not DS.Tables(TableName).Columns.Contains(Split(Trim(NewFields(i)))(0)) Then Temp2 = Temp2 & vbCr & NewFields(i) & " Field NOT Added: " & Exp.Message
            End Try
            If Not NoTable Then
                Temp2 = Temp2 & vbCr & NewFields(i) & " Field  Added "
            End If
            ' No definition of this table contains LONGTEXT, so every failed ADD here is followed
            ' by an ALTER COLUMN.
            If InStr(NewFields(i), "LONGTEXT") = 0 Then ' Got an Invalid Field Type
                If NoTable Then
                    ComA.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & NewFields(i)
                    Try
                        ComA.ExecuteNonQuery()
                        NoTable = False
                    Catch Exp As Exception
                        NoTable = True
                    End Try
                End If
            End If
        Next
        Try
            DBase.Close()
        Catch Exp As Exception
        End Try
        ' One FixNulls call per column declared NOT NULL default 0 (QtyRequired, AssyQty,
        ' OffsetDays, LeadTime, PartUnitCost), each reusing ComA, DA and DS after the connection
        ' is closed.
        Temp2 += FixNulls(ComA, DA, DS, TableName, "QtyRequired")
        Temp2 += FixNulls(ComA, DA, DS, TableName, "AssyQty")
        Temp2 += FixNulls(ComA, DA, DS, TableName, "OffsetDays")
        Temp2 += FixNulls(ComA, DA, DS, TableName, "LeadTime")
        Temp2 += FixNulls(ComA, DA, DS, TableName, "PartUnitCost")
        If Temp2 = TableName & " Table" Then
            Temp2 = TableName & " Table = NO Changes"
        End If
        Return Temp2
    End Function

    ''' <summary>
    ''' Same steps for the Drawing table through slot 4, with no FixNulls pass; none of its columns
    ''' is declared NOT NULL.
    ''' </summary>
    Public Function CheckDrawingTable() As String
        Dim DBase As OleDbConnection
        Dim ComA As OleDbCommand
        Dim ComB As OleDbCommand
        Dim Cns As ConnectionStrings
        Dim Databases(10) As String
        Cns = New ConnectionStrings
        Databases = Cns.ReadAccessDBOwnerConnectionStrings
        Dim TableName As String = "Drawing"
        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim Temp2 As String
        Dim NoTable As Boolean
        Dim ErrorNum As Long
        'Open Database Connection
        DBase = New OleDbConnection(Databases(4))
        ComA = New OleDbCommand(TableName, DBase)
        ComB = New OleDbCommand(TableName, DBase)
        ComA.Connection = DBase
        ComB.Connection = DBase

        ComA.CommandText = "SELECT * FROM " & TableName

        DA.SelectCommand = ComA

        'Wipe out Schema Table Structure
        DS.Clear()
        ErrorNum = 0

        ComB.CommandText = "CREATE TABLE Drawing (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , DrawingNumber TEXT(255) , Title TEXT(255) , StockNum TEXT(50) , DrawingPath TEXT(255) , FileType TEXT(3) ) "


        Dim NewFields() As String = (ComB.CommandText.Split(","))

        Dim Indx As Integer = NewFields.GetUpperBound(0)
        ' " FileType TEXT(3) ) " trims to 18 characters, so Mid keeps 17 and yields " FileType
        ' TEXT(3)".
        NewFields(Indx) = Mid(NewFields(Indx), 1, Len(Trim(NewFields(Indx))) - 1)
        If GetDatabaseSchema Then
            Temp2 = TableName
            For i = 1 To Indx
                Temp2 = Temp2 & vbCr & NewFields(i)
            Next
            Return Temp2
        End If
        Try
            DA.Fill(DS, TableName)
        Catch Exp As Exception
            If TypeOf Exp Is OleDb.OleDbException Then ErrorNum = CType(Exp, OleDb.OleDbException).ErrorCode
            ' The same numeric code as in the other methods separates "table missing", which leads
            ' to creation, from every other failure, which returns its message.
            If ErrorNum <> -2147217865 Then Return Exp.Message
        End Try
        If ErrorNum = -2147217865 Then ' Table does not exist Result
            Try
                DBase.Open()
            Catch Exp As Exception
                Temp2 = Exp.Message
                Return Temp2
            End Try
            Try
                ComB.ExecuteNonQuery()
            Catch Exp As Exception
                DBase.Close()
                Temp2 = Exp.Message
                Return Temp2
            End Try
            Try
                DBase.Close()
            Catch Exp As Exception
            End Try
            Return TableName & " Table = Created"
        End If

        Try
            DBase.Open()
        Catch Exp As Exception
            Temp2 = Exp.Message
            Return Temp2

        End Try
        ' Report header; it is replaced by the NO Changes text only if nothing is appended to it
        ' below.
        Temp2 = TableName & " Table"

        'First Add Autonumber Field
        ComA.CommandText = "ALTER TABLE " & TableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "

        Try
            ComA.ExecuteNonQuery()
            NoTable = False
        Catch Exp As Exception
            NoTable = True
        End Try
        If Not NoTable Then
            Temp2 = Temp2 & vbCr & "AutoNumber Field  Added "
        End If

        If NoTable Then
            ComA.CommandText = "ALTER TABLE " & TableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
            Try
                ComA.ExecuteNonQuery()
                NoTable = False
            Catch Exp As Exception
                NoTable = True
            End Try
            If Not NoTable Then
                Temp2 = Temp2 & vbCr & "AutoNumber Field PRIMARY KEY Added "
            End If
        End If

        ' Existing columns are re-altered to these sizes. A failed ADD of a missing column is
        ' reported; a failed ALTER COLUMN is silent.
        For i = 1 To Indx

            ComA.CommandText = "ALTER TABLE " & TableName & " ADD " & NewFields(i)

            Try
                ComA.ExecuteNonQuery()
                NoTable = False
            Catch Exp As Exception
                NoTable = True
                If Not DS.Tables(TableName).Columns.Contains(Split(Trim(NewFields(i)))(0)) Then Temp2 = Temp2 & vbCr & NewFields(i) & " Field NOT Added: " & Exp.Message
            End Try
            If Not NoTable Then
                Temp2 = Temp2 & vbCr & NewFields(i) & " Field  Added "
            End If
            ' None of Drawing's definitions contains LONGTEXT, so this check never skips the ALTER
            ' COLUMN retry.
            If InStr(NewFields(i), "LONGTEXT") = 0 Then ' Got an Invalid Field Type
                If NoTable Then
                    ComA.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & NewFields(i)
                    Try
                        ComA.ExecuteNonQuery()
                        NoTable = False
                    Catch Exp As Exception
                        NoTable = True
                    End Try
                End If
            End If
        Next
        Try
            DBase.Close()
        Catch Exp As Exception
        End Try
        ' With no FixNulls step here, an unchanged header means no ADD succeeded and no failed ADD
        ' was reported.
        If Temp2 = TableName & " Table" Then
            Temp2 = TableName & " Table = NO Changes"
        End If
        Return Temp2
    End Function

    ''' <summary>
    ''' Same steps for the Customer table through slot 5, without FixNulls; its three LONGTEXT
    ''' columns skip the ALTER COLUMN retry.
    ''' </summary>
    Public Function CheckPendingOrdersDownloadCustomerTable() As String
        Dim DBase As OleDbConnection
        Dim ComA As OleDbCommand
        Dim ComB As OleDbCommand
        Dim Cns As ConnectionStrings
        Dim Databases(10) As String
        Cns = New ConnectionStrings
        Databases = Cns.ReadAccessDBOwnerConnectionStrings
        Dim TableName As String = "Customer"
        Dim DA As New OleDbDataAdapter
        Dim DS As New DataSet
        Dim Temp2 As String
        Dim NoTable As Boolean
        Dim ErrorNum As Long
        'Open Database Connection
        DBase = New OleDbConnection(Databases(5))
        ComA = New OleDbCommand(TableName, DBase)
        ComB = New OleDbCommand(TableName, DBase)
        ComA.Connection = DBase
        ComB.Connection = DBase

        ComA.CommandText = "SELECT * FROM " & TableName

        DA.SelectCommand = ComA

        'Wipe out Schema Table Structure
        DS.Clear()
        ErrorNum = 0

        ' "Comment LONGTEXT," has no space before its comma; the split still yields " Comment
        ' LONGTEXT", and the later Trim and Split still find "Comment".
        ComB.CommandText = "CREATE TABLE Customer (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , CustomerName TEXT(60) , Phone TEXT(20) , Fax TEXT(20) , ContactName TEXT(25) , Comment LONGTEXT, BillingAddressMemo LONGTEXT , ShippingAddressMemo LONGTEXT , EmailAddress TEXT(50) , UserPassword TEXT(25) , AccountNum TEXT(20) , CardType  TEXT(20) , CardHolderName TEXT(25) , CreditCardNum TEXT(30) , CreditCardExpMonth  TEXT(10) , CreditCardExpYear TEXT(4) , CIDNum TEXT(5) , WebGenerated LOGICAL NOT NULL ) "


        Dim NewFields() As String = (ComB.CommandText.Split(","))

        Dim Indx As Integer = NewFields.GetUpperBound(0)
        ' " WebGenerated LOGICAL NOT NULL ) " loses its parenthesis here and becomes "
        ' WebGenerated LOGICAL NOT NULL".
        NewFields(Indx) = Mid(NewFields(Indx), 1, Len(Trim(NewFields(Indx))) - 1)
        If GetDatabaseSchema Then
            Temp2 = TableName
            For i = 1 To Indx
                Temp2 = Temp2 & vbCr & NewFields(i)
            Next
            Return Temp2
        End If
        Try
            DA.Fill(DS, TableName)
        Catch Exp As Exception
            If TypeOf Exp Is OleDb.OleDbException Then ErrorNum = CType(Exp, OleDb.OleDbException).ErrorCode
            ' A message returned here comes before any report header, so callers receive the bare
            ' error text.
            If ErrorNum <> -2147217865 Then Return Exp.Message
        End Try
        If ErrorNum = -2147217865 Then ' Table does not exist Result
            Try
                DBase.Open()
            Catch Exp As Exception
                Temp2 = Exp.Message
                Return Temp2
            End Try
            Try
                ComB.ExecuteNonQuery()
            Catch Exp As Exception
                DBase.Close()
                Temp2 = Exp.Message
                Return Temp2
            End Try
            Try
                DBase.Close()
            Catch Exp As Exception
            End Try
            Return TableName & " Table = Created"
        End If

        Try
            DBase.Open()
        Catch Exp As Exception
            Temp2 = Exp.Message
            Return Temp2

        End Try
        ' Header for the Customer upgrade report.
        Temp2 = TableName & " Table"

        'First Add Autonumber Field
        ComA.CommandText = "ALTER TABLE " & TableName & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "

        Try
            ComA.ExecuteNonQuery()
            NoTable = False
        Catch Exp As Exception
            NoTable = True
        End Try
        If Not NoTable Then
            Temp2 = Temp2 & vbCr & "AutoNumber Field  Added "
        End If

        If NoTable Then
            ComA.CommandText = "ALTER TABLE " & TableName & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
            Try
                ComA.ExecuteNonQuery()
                NoTable = False
            Catch Exp As Exception
                NoTable = True
            End Try
            If Not NoTable Then
                Temp2 = Temp2 & vbCr & "AutoNumber Field PRIMARY KEY Added "
            End If
        End If

        For i = 1 To Indx

            ComA.CommandText = "ALTER TABLE " & TableName & " ADD " & NewFields(i)

            Try
                ComA.ExecuteNonQuery()
                NoTable = False
            Catch Exp As Exception
                NoTable = True
                ' The double space in "CardType  TEXT(20)" makes Split produce an empty second
                ' element, but element 0 is still "CardType", so the DS lookup works.
                If Not DS.Tables(TableName).Columns.Contains(Split(Trim(NewFields(i)))(0)) Then Temp2 = Temp2 & vbCr & NewFields(i) & " Field NOT Added: " & Exp.Message
            End Try
            If Not NoTable Then
                Temp2 = Temp2 & vbCr & NewFields(i) & " Field  Added "
            End If
            ' Comment, BillingAddressMemo and ShippingAddressMemo contain LONGTEXT, so when their
            ' ADD fails no ALTER COLUMN is tried and nothing is reported if DS already has them.
            If InStr(NewFields(i), "LONGTEXT") = 0 Then ' Got an Invalid Field Type
                If NoTable Then
                    ComA.CommandText = "ALTER TABLE " & TableName & " ALTER COLUMN " & NewFields(i)
                    Try
                        ComA.ExecuteNonQuery()
                        NoTable = False
                    Catch Exp As Exception
                        NoTable = True
                    End Try
                End If
            End If
        Next
        Try
            DBase.Close()
        Catch Exp As Exception
        End Try
        ' An unchanged header becomes "Customer Table = NO Changes".
        If Temp2 = TableName & " Table" Then
            Temp2 = TableName & " Table = NO Changes"
        End If
        Return Temp2
    End Function

End Class
End Namespace
