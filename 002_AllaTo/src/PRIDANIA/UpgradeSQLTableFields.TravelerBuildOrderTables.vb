Imports System.Data.SqlClient

Namespace PRIDANIA
Partial Public Class UpgradeSQLTableFields

    ''' <summary>
    ''' Checks WorkOrderTravelerItems. In schema mode it returns the column layout. Otherwise it
    ''' creates the table when missing, or adds or alters each column. It returns a report string,
    ''' or an exception message on failure.
    ''' </summary>
    Public Function CheckWorkOrderTravelerItemsTable() As String


        Dim sqlA As SqlCommand
        Dim sqlX As SqlCommand
        Dim ConnectionStrings As New ConnectionStrings
        Dim CS(10) As String

        CS = ConnectionStrings.ReadSQLDBOwnerConnectionStrings

        Dim sResult As Boolean

        Dim lError As Long

        Dim Fields() As String
        Dim FieldCount As Integer

        Dim ADOXSQLcmd As New SqlDataAdapter
        Dim sADOXtatus As String
        Dim Changes As String

        Dim sTableName As String = "WorkOrderTravelerItems"

        Dim ds As New DataSet()
        ' CREATE names the database explicitly, but SELECT and ALTER use the bare table name, so
        ' they resolve against the connection's default database. This connection string must
        ' point at Assembly_Sql, or the probe and the changes hit a different database from the
        ' one the table is created in.
        Dim sqlConnection1 As New SqlConnection(CS(3))
        sqlA = New SqlCommand(sTableName, sqlConnection1)
        sqlX = New SqlCommand(sTableName, sqlConnection1)

        sqlA.Connection = sqlConnection1
        sqlX.Connection = sqlConnection1

        sqlA.CommandText = "SELECT * FROM " & sTableName
        ADOXSQLcmd.SelectCommand = sqlA
        ds.Clear()
        lError = 0

        sqlX.CommandText = "CREATE TABLE Assembly_Sql.dbo.WorkOrderTravelerItems (" & _
              "AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " & _
              "WorkOrderTravelerNum nvarchar(55) NULL , " & _
              "AssemblyNum nvarchar(25) NULL , " & _
              "AssemblyName nvarchar(100) NULL , " & _
              "RevNum nvarchar(15) NULL , " & _
              "ItemQty INT NOT NULL default 0 , " & _
              "ItemComment ntext NULL , " & _
              "OperationName nvarchar(50) NULL , " & _
              "ProcessSignoffName nvarchar(50) NULL , " & _
              "OperationEmployeeMemo ntext NULL , " & _
              "ProcessSignoffEmployeeMemo ntext NULL , " & _
              "OperationComment ntext NULL , " & _
              "OperationItemNum INT NOT NULL default 0 , " & _
              "SignOffItemNum INT NOT NULL default 0 , " & _
              "LeadDays INT NOT NULL default 0 " & _
              ") "


        'Grab each Field out and put in array 
        Fields = sqlX.CommandText.Split(CChar(","))
        ' Splitting on every comma also cuts IDENTITY(1,1) in two. Fields(0) holds the CREATE
        ' header up to "IDENTITY(1" and Fields(1) holds "1) NOT NULL PRIMARY KEY". Real columns
        ' start at index 2, which is why every loop below starts at 2. FieldCount is the last
        ' index, 15 here.
        FieldCount = Fields.GetUpperBound(0)
        ' Strips the closing parenthesis from the last column. The piece is " LeadDays INT NOT
        ' NULL default 0 ) ", with one space before and one after. Trimmed it has length L, and
        ' taking L-1 characters from the untrimmed start drops " )", leaving " LeadDays INT NOT
        ' NULL default 0". This relies on exactly one space on each side.
        Fields(FieldCount) = Mid(Fields(FieldCount), 1, (Len(Trim(Fields(FieldCount))) - 1))
        ' Fields(1) is used only here. The hard-coded indexes below follow the column order in the
        ' CREATE text: 6 ItemQty, 13 OperationItemNum, 14 SignOffItemNum, 15 LeadDays. Adding or
        ' moving a column in the CREATE text shifts them.
        Fields(0) = Fields(0) & "," & Fields(1)

        'Take care of trapping and reseting default values to zero instead of null
        Fields(6) = " ItemQty int NOT NULL CONSTRAINT ItemQty DEFAULT (0)"

        'Take care of trapping and reseting default values to zero instead of null
        Fields(13) = " OperationItemNum int NOT NULL CONSTRAINT OperationItemNum DEFAULT (0)"

        'Take care of trapping and reseting default values to zero instead of null
        Fields(14) = " SignOffItemNum int NOT NULL CONSTRAINT SignOffItemNum DEFAULT (0)"

        'Take care of trapping and reseting default values to zero instead of null
        Fields(15) = " LeadDays int NOT NULL CONSTRAINT LeadDays DEFAULT (0)"

        ' In schema mode the layout is returned without touching the database: the header, then
        ' one column per line separated by vbCr.
        If GlobalS.GetDatabaseSchema = True Then
            Changes = Fields(0)
            For I As Integer = 2 To FieldCount
                Changes &= vbCr & Fields(I)
            Next

            Return Changes
        End If

        Try
            ' Fill opens and closes the connection on its own. Here it only probes whether the
            ' table exists.
            ADOXSQLcmd.Fill(ds, sTableName)
        Catch exc As Exception
            ' Error 208 keeps only its number; any other error returns its message. If the table
            ' exists, lError stays 0.
            If TypeOf exc Is SqlException Then lError = CType(exc, SqlException).Number   'Whatever problem we have it not an exist table error
            If lError <> 208 Then Return exc.Message
        End Try


        ' 208 is SQL Server's invalid object name error, meaning the table is missing. Success
        ' takes the ALTER path below; a different error has returned its message.
        If lError = 208 Then 'can't grab table then there are NO tables

            Try
                sqlConnection1.Open()
            Catch exc As Exception
                sADOXtatus = exc.Message
                ' On any failure the caller gets the exception message in place of a change
                ' report.
                GoTo ConnectionError
            End Try

            'there are no tables add them all
            Try
                sqlX.ExecuteNonQuery()
            Catch exc As Exception
                sqlConnection1.Close()
                ' The connection is closed before jumping, because the label only returns.
                sADOXtatus = exc.Message
                GoTo ConnectionError
            End Try

            Try
                sqlConnection1.Close()
            Catch exc As Exception

            End Try

            Return sTableName & " Table = Created"

        Else

            Try
                sqlConnection1.Open()
            Catch exc As Exception
                sADOXtatus = exc.Message
                GoTo ConnectionError
            End Try

            Changes = sTableName & " Table"

            ' Each column is first tried as ADD. A failure, such as the column already existing,
            ' falls through to ALTER COLUMN with the same definition. Only successful ADDs are
            ' listed in Changes. DropConstraint runs for every column whichever branch was taken.
            For I As Integer = 2 To FieldCount

                sqlA.CommandText = "ALTER TABLE " & sTableName & " ADD " & Fields(I)

                'add new field
                Try
                    sqlA.ExecuteNonQuery()
                    sResult = False
                Catch ex As Exception
                    sResult = True 'need to change it
                End Try

                If sResult = False Then
                    Changes &= vbCr & Fields(I) & " Field  Added "
                End If

                'Change Field
                If sResult = True Then
                    sqlA.CommandText = "ALTER TABLE " & sTableName & " ALTER COLUMN " & AlterColumnText(Fields(I))

                    Try
                        sqlA.ExecuteNonQuery()
                        sResult = False
                    Catch ex As Exception
                        sResult = True 'need to change it
                    End Try
                End If

                'Drop and add constraint
                DropConstraint(Fields(I), sTableName, sqlA, Changes)

            Next I

            Try
                ' Close errors are ignored because the report is already built.
                sqlConnection1.Close()
            Catch exc As Exception
            End Try

            ' If the header is unchanged, no ADD succeeded. ALTERs are never listed, so the report
            ' says NO Changes even when columns were altered.
            If Changes = sTableName & " Table" Then
                Changes = sTableName & " Table = NO Changes"
            End If

            Return Changes
        End If

ConnectionError:

        Return sADOXtatus

    End Function

    ''' <summary>
    ''' Same steps as CheckWorkOrderTravelerItemsTable, for WorkOrderTravelerParts in
    ''' WholeSaleRequisitions_Sql.
    ''' </summary>
    Public Function CheckWorkOrderTravelerPartsTable() As String

        Dim sqlA As SqlCommand
        Dim sqlX As SqlCommand
        Dim ConnectionStrings As New ConnectionStrings
        Dim CS(10) As String

        CS = ConnectionStrings.ReadSQLDBOwnerConnectionStrings
        Dim sResult As Boolean

        Dim lError As Long

        Dim Fields() As String
        Dim FieldCount As Integer

        Dim ADOXSQLcmd As New SqlDataAdapter
        Dim sADOXtatus As String
        Dim Changes As String

        Dim sTableName As String = "WorkOrderTravelerParts"

        Dim ds As New DataSet()
        ' CS(2) must point at WholeSaleRequisitions_Sql, the database named in CREATE, because
        ' SELECT and ALTER use the bare table name.
        Dim sqlConnection1 As New SqlConnection(CS(2))
        sqlA = New SqlCommand(sTableName, sqlConnection1)
        sqlX = New SqlCommand(sTableName, sqlConnection1)

        sqlA.Connection = sqlConnection1
        sqlX.Connection = sqlConnection1

        sqlA.CommandText = "SELECT * FROM " & sTableName
        ADOXSQLcmd.SelectCommand = sqlA
        ds.Clear()
        lError = 0

        sqlX.CommandText = "CREATE TABLE WholeSaleRequisitions_Sql.dbo.WorkOrderTravelerParts (" & _
              "AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " & _
              "WorkOrderTravelerNum nvarchar(55) NULL , " & _
              "AssemblyNumber nvarchar(25) NULL , " & _
              "StockNumNum nvarchar(25) NULL , " & _
              "QtyUsed INT NOT NULL default 0 , " & _
              "RevNum  nvarchar(15) NULL , " & _
              "Units nvarchar(10) , " & _
              "PartUnitCost float NOT NULL default 0 , " & _
              "SerialNumber ntext NULL " & _
              ") "

        'Grab each Field out and put in array 
        Fields = sqlX.CommandText.Split(CChar(","))
        ' FieldCount is 9 here. Index 5 is QtyUsed and 8 is PartUnitCost, the two columns
        ' rewritten below. Units has no NULL clause, so its nullability follows the server
        ' default.
        FieldCount = Fields.GetUpperBound(0)
        ' The last piece " SerialNumber ntext NULL ) " becomes " SerialNumber ntext NULL".
        Fields(FieldCount) = Mid(Fields(FieldCount), 1, (Len(Trim(Fields(FieldCount))) - 1))
        ' Inserting a column before QtyUsed or PartUnitCost shifts indexes 5 and 8.
        Fields(0) = Fields(0) & "," & Fields(1)

        'Take care of trapping and reseting default values to zero instead of null
        Fields(5) = " QtyUsed int NOT NULL CONSTRAINT QtyUsed DEFAULT (0)"


        'Take care of trapping and reseting default values to zero instead of null
        Fields(8) = " PartUnitCost float NOT NULL CONSTRAINT PartUnitCost DEFAULT (0)"

        If GlobalS.GetDatabaseSchema = True Then
            Changes = Fields(0)
            For I As Integer = 2 To FieldCount
                Changes &= vbCr & Fields(I)
            Next

            Return Changes
        End If

        Try
            ADOXSQLcmd.Fill(ds, sTableName)
        Catch exc As Exception
            If TypeOf exc Is SqlException Then lError = CType(exc, SqlException).Number   'Whatever problem we have it not an exist table error
            If lError <> 208 Then Return exc.Message
        End Try


        ' 208 means the table is missing. Success goes to the ADD or ALTER path.
        If lError = 208 Then 'can't grab table then there are NO tables

            Try
                sqlConnection1.Open()
            Catch exc As Exception
                sADOXtatus = exc.Message
                GoTo ConnectionError
            End Try

            'there are no tables add them all
            Try
                sqlX.ExecuteNonQuery()
            Catch exc As Exception
                sqlConnection1.Close()
                sADOXtatus = exc.Message
                GoTo ConnectionError
            End Try

            Try
                sqlConnection1.Close()
            Catch exc As Exception

            End Try

            Return sTableName & " Table = Created"

        Else

            Try
                sqlConnection1.Open()
            Catch exc As Exception
                sADOXtatus = exc.Message
                GoTo ConnectionError
            End Try

            Changes = sTableName & " Table"

            ' Each column is tried as ADD first, then as ALTER COLUMN if ADD fails. Only ADDs are
            ' reported.
            For I As Integer = 2 To FieldCount

                'add field
                sqlA.CommandText = "ALTER TABLE " & sTableName & " ADD " & Fields(I)

                'add new field
                Try
                    sqlA.ExecuteNonQuery()
                    sResult = False
                Catch ex As Exception
                    sResult = True 'need to change it
                End Try

                If sResult = False Then
                    Changes &= vbCr & Fields(I) & " Field  Added "
                End If

                'Change Field
                If sResult = True Then
                    sqlA.CommandText = "ALTER TABLE " & sTableName & " ALTER COLUMN " & AlterColumnText(Fields(I))

                    Try
                        sqlA.ExecuteNonQuery()
                        sResult = False
                    Catch ex As Exception
                        sResult = True 'need to change it
                    End Try
                End If

                'Drop and add constraint
                DropConstraint(Fields(I), sTableName, sqlA, Changes)

            Next I

            Try
                sqlConnection1.Close()
            Catch exc As Exception
            End Try

            If Changes = sTableName & " Table" Then
                Changes = sTableName & " Table = NO Changes"
            End If

            Return Changes
        End If

ConnectionError:

        Return sADOXtatus

    End Function

    ''' <summary>
    ''' Same steps as CheckWorkOrderTravelerItemsTable, for BuildOrder in Assembly_Sql.
    ''' </summary>
    Public Function CheckBuildOrderTable() As String


        Dim sqlA As SqlCommand
        Dim sqlX As SqlCommand
        Dim ConnectionStrings As New ConnectionStrings
        Dim CS(10) As String

        CS = ConnectionStrings.ReadSQLDBOwnerConnectionStrings

        Dim sResult As Boolean

        Dim lError As Long

        Dim Fields() As String
        Dim FieldCount As Integer

        Dim ADOXSQLcmd As New SqlDataAdapter
        Dim sADOXtatus As String
        Dim Changes As String

        ' The trailing space is only whitespace inside the SQL text, but it carries into every
        ' report, as in "BuildOrder  Table = Created". The NO Changes test compares against the
        ' same string, so it still matches.
        Dim sTableName As String = "BuildOrder "

        Dim ds As New DataSet()
        ' CS(3) must point at Assembly_Sql, the database named in CREATE, because SELECT and ALTER
        ' use the bare table name.
        Dim sqlConnection1 As New SqlConnection(CS(3))
        sqlA = New SqlCommand(sTableName, sqlConnection1)
        sqlX = New SqlCommand(sTableName, sqlConnection1)

        sqlA.Connection = sqlConnection1
        sqlX.Connection = sqlConnection1

        sqlA.CommandText = "SELECT * FROM " & sTableName
        ADOXSQLcmd.SelectCommand = sqlA
        ds.Clear()
        lError = 0

        sqlX.CommandText = "CREATE TABLE Assembly_Sql.dbo.BuildOrder  (" & _
              "AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " & _
              "BuildOrderNum  nvarchar(50) NULL , " & _
              "BuildOrderName nvarchar(255) NULL , " & _
              "BuildStart_DueDate smalldatetime NULL , " & _
              "BuildDateCreated smalldatetime NULL , " & _
              "POPreFix nvarchar(15) NULL , " & _
              "POsCreated  BIT NOT NULL default 0 , " & _
              "BuildComment ntext NULL , " & _
              "POMemo ntext NULL , " & _
              "UseOffsetDays BIT NOT NULL default 0 , " & _
              "UseLeadTime  BIT NOT NULL default 0 , " & _
              "SubtractQtyInStock  BIT NOT NULL default 0 , " & _
             "TotalPOCost float NOT NULL default 0 , " & _
             "IncludeSubAssemblies BIT NOT NULL default 0 , " & _
             "BuildOrderWarehouseNum nvarchar (25) NULL , " & _
             "DropShipAddress ntext NULL , " & _
             "BOClosed BIT NOT NULL default 0 " & _
              ") "

        'Grab each Field out and put in array 
        Fields = sqlX.CommandText.Split(CChar(","))
        ' FieldCount is 17 here. Only index 13, TotalPOCost, is rewritten with a named constraint.
        ' The BIT columns keep their unnamed "default 0" form.
        FieldCount = Fields.GetUpperBound(0)
        ' The last piece " BOClosed BIT NOT NULL default 0 ) " becomes " BOClosed BIT NOT NULL
        ' default 0".
        Fields(FieldCount) = Mid(Fields(FieldCount), 1, (Len(Trim(Fields(FieldCount))) - 1))
        Fields(0) = Fields(0) & "," & Fields(1)

        'Take care of trapping and reseting default values to zero instead of null
        Fields(13) = " TotalPOCost float NOT NULL CONSTRAINT TotalPOCost DEFAULT (0)"


        If GlobalS.GetDatabaseSchema = True Then
            Changes = Fields(0)
            For I As Integer = 2 To FieldCount
                Changes &= vbCr & Fields(I)
            Next

            Return Changes
        End If

        Try
            ADOXSQLcmd.Fill(ds, sTableName)
        Catch exc As Exception
            If TypeOf exc Is SqlException Then lError = CType(exc, SqlException).Number   'Whatever problem we have it not an exist table error
            If lError <> 208 Then Return exc.Message
        End Try


        ' 208 means the table is missing. Success goes to the ADD or ALTER path.
        If lError = 208 Then 'can't grab table then there are NO tables

            Try
                sqlConnection1.Open()
            Catch exc As Exception
                sADOXtatus = exc.Message
                GoTo ConnectionError
            End Try

            'there are no tables add them all
            Try
                sqlX.ExecuteNonQuery()
            Catch exc As Exception
                sqlConnection1.Close()
                sADOXtatus = exc.Message
                GoTo ConnectionError
            End Try

            Try
                sqlConnection1.Close()
            Catch exc As Exception

            End Try

            Return sTableName & " Table = Created"

        Else

            Try
                sqlConnection1.Open()
            Catch exc As Exception
                sADOXtatus = exc.Message
                GoTo ConnectionError
            End Try

            Changes = sTableName & " Table"

            ' Each column is tried as ADD first, then as ALTER COLUMN if ADD fails. Only ADDs are
            ' reported.
            For I As Integer = 2 To FieldCount

                sqlA.CommandText = "ALTER TABLE " & sTableName & " ADD " & Fields(I)

                'add new field
                Try
                    sqlA.ExecuteNonQuery()
                    sResult = False
                Catch ex As Exception
                    sResult = True 'need to change it
                End Try

                If sResult = False Then
                    Changes &= vbCr & Fields(I) & " Field  Added "
                End If

                'Change Field
                If sResult = True Then
                    sqlA.CommandText = "ALTER TABLE " & sTableName & " ALTER COLUMN " & AlterColumnText(Fields(I))

                    Try
                        sqlA.ExecuteNonQuery()
                        sResult = False
                    Catch ex As Exception
                        sResult = True 'need to change it
                    End Try
                End If

                'Drop and add constraint
                DropConstraint(Fields(I), sTableName, sqlA, Changes)

            Next I

            Try
                sqlConnection1.Close()
            Catch exc As Exception
            End Try

            If Changes = sTableName & " Table" Then
                Changes = sTableName & " Table = NO Changes"
            End If

            Return Changes
        End If

ConnectionError:

        Return sADOXtatus

    End Function

    ''' <summary>
    ''' Same steps as CheckWorkOrderTravelerItemsTable, for BuildOrderItems in Assembly_Sql.
    ''' </summary>
    Public Function CheckBuildOrderItemsTable() As String


        Dim sqlA As SqlCommand
        Dim sqlX As SqlCommand
        Dim ConnectionStrings As New ConnectionStrings
        Dim CS(10) As String

        CS = ConnectionStrings.ReadSQLDBOwnerConnectionStrings

        Dim sResult As Boolean

        Dim lError As Long

        Dim Fields() As String
        Dim FieldCount As Integer

        Dim ADOXSQLcmd As New SqlDataAdapter
        Dim sADOXtatus As String
        Dim Changes As String

        ' As with BuildOrder, the trailing space shows up in the report text.
        Dim sTableName As String = "BuildOrderItems "

        Dim ds As New DataSet()
        ' CS(3) must point at Assembly_Sql, the database named in CREATE.
        Dim sqlConnection1 As New SqlConnection(CS(3))
        sqlA = New SqlCommand(sTableName, sqlConnection1)
        sqlX = New SqlCommand(sTableName, sqlConnection1)

        sqlA.Connection = sqlConnection1
        sqlX.Connection = sqlConnection1

        sqlA.CommandText = "SELECT * FROM " & sTableName
        ADOXSQLcmd.SelectCommand = sqlA
        ds.Clear()
        lError = 0

        sqlX.CommandText = "CREATE TABLE Assembly_Sql.dbo.BuildOrderItems (" & _
              "AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " & _
              "BuildOrderNum nvarchar(50) NULL , " & _
              "AssemblyNum  nvarchar(25) NULL , " & _
              "AssemblyName nvarchar(100) NULL , " & _
              "RevNum nvarchar(15) NULL , " & _
              "ItemQty INT NOT NULL default 0 , " & _
              "OffsetDays INT NOT NULL default 0 , " & _
              "POMemo ntext NULL , " & _
              "SubLevel BIT NOT NULL default 0 " & _
              ") "


        'Grab each Field out and put in array 
        Fields = sqlX.CommandText.Split(CChar(","))
        ' FieldCount is 9 here. Index 6 is ItemQty and 7 is OffsetDays, the columns rewritten
        ' below.
        FieldCount = Fields.GetUpperBound(0)
        ' The last piece " SubLevel BIT NOT NULL default 0 ) " becomes " SubLevel BIT NOT NULL
        ' default 0".
        Fields(FieldCount) = Mid(Fields(FieldCount), 1, (Len(Trim(Fields(FieldCount))) - 1))
        Fields(0) = Fields(0) & "," & Fields(1)

        'Take care of trapping and reseting default values to zero instead of null
        Fields(6) = " ItemQty INT NOT NULL CONSTRAINT BuildOrderItemQty DEFAULT (0)"

        'Take care of trapping and reseting default values to zero instead of null
        Fields(7) = " OffsetDays INT NOT NULL CONSTRAINT OffsetDays DEFAULT (0)"

        If GlobalS.GetDatabaseSchema = True Then
            Changes = Fields(0)
            For I As Integer = 2 To FieldCount
                Changes &= vbCr & Fields(I)
            Next

            Return Changes
        End If

        Try
            ADOXSQLcmd.Fill(ds, sTableName)
        Catch exc As Exception
            If TypeOf exc Is SqlException Then lError = CType(exc, SqlException).Number   'Whatever problem we have it not an exist table error
            If lError <> 208 Then Return exc.Message
        End Try


        ' 208 means the table is missing. Success goes to the ADD or ALTER path.
        If lError = 208 Then 'can't grab table then there are NO tables

            Try
                sqlConnection1.Open()
            Catch exc As Exception
                sADOXtatus = exc.Message
                GoTo ConnectionError
            End Try

            'there are no tables add them all
            Try
                sqlX.ExecuteNonQuery()
            Catch exc As Exception
                sqlConnection1.Close()
                sADOXtatus = exc.Message
                GoTo ConnectionError
            End Try

            Try
                sqlConnection1.Close()
            Catch exc As Exception

            End Try

            Return sTableName & " Table = Created"

        Else

            Try
                sqlConnection1.Open()
            Catch exc As Exception
                sADOXtatus = exc.Message
                GoTo ConnectionError
            End Try

            Changes = sTableName & " Table"

            ' Each column is tried as ADD first, then as ALTER COLUMN if ADD fails. Only ADDs are
            ' reported.
            For I As Integer = 2 To FieldCount

                sqlA.CommandText = "ALTER TABLE " & sTableName & " ADD " & Fields(I)

                'add new field
                Try
                    sqlA.ExecuteNonQuery()
                    sResult = False
                Catch ex As Exception
                    sResult = True 'need to change it
                End Try

                If sResult = False Then
                    Changes &= vbCr & Fields(I) & " Field  Added "
                End If

                'Change Field
                If sResult = True Then
                    sqlA.CommandText = "ALTER TABLE " & sTableName & " ALTER COLUMN " & AlterColumnText(Fields(I))

                    Try
                        sqlA.ExecuteNonQuery()
                        sResult = False
                    Catch ex As Exception
                        sResult = True 'need to change it
                    End Try
                End If

                'Drop and add constraint
                DropConstraint(Fields(I), sTableName, sqlA, Changes)

            Next I

            Try
                sqlConnection1.Close()
            Catch exc As Exception
            End Try

            If Changes = sTableName & " Table" Then
                Changes = sTableName & " Table = NO Changes"
            End If

            Return Changes
        End If

ConnectionError:

        Return sADOXtatus

    End Function

    ''' <summary>
    ''' Same steps as CheckWorkOrderTravelerItemsTable, for BuildOrderParts in
    ''' WholeSaleRequisitions_Sql.
    ''' </summary>
    Public Function CheckBuildOrderPartsTable() As String


        Dim sqlA As SqlCommand
        Dim sqlX As SqlCommand
        Dim ConnectionStrings As New ConnectionStrings
        Dim CS(10) As String

        CS = ConnectionStrings.ReadSQLDBOwnerConnectionStrings

        Dim sResult As Boolean

        Dim lError As Long

        Dim Fields() As String
        Dim FieldCount As Integer

        Dim ADOXSQLcmd As New SqlDataAdapter
        Dim sADOXtatus As String
        Dim Changes As String

        Dim sTableName As String = "BuildOrderParts"

        Dim ds As New DataSet()
        ' CS(2) must point at WholeSaleRequisitions_Sql, the database named in CREATE.
        Dim sqlConnection1 As New SqlConnection(CS(2))
        sqlA = New SqlCommand(sTableName, sqlConnection1)
        sqlX = New SqlCommand(sTableName, sqlConnection1)

        sqlA.Connection = sqlConnection1
        sqlX.Connection = sqlConnection1

        sqlA.CommandText = "SELECT * FROM " & sTableName
        ADOXSQLcmd.SelectCommand = sqlA
        ds.Clear()
        lError = 0

        sqlX.CommandText = "CREATE TABLE WholeSaleRequisitions_Sql.dbo.BuildOrderParts (" & _
              "AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  , " & _
              "BuildOrderNum nvarchar(50) NULL , " & _
              "AssemblyNumber nvarchar(25) NULL , " & _
              "ChildPartNum nvarchar(25) NULL , " & _
              "QtyRequired INT NOT NULL default 0 , " & _
              "AssyQty INT NOT NULL default 0 , " & _
               "OffsetDays INT NOT NULL default 0 , " & _
              "LeadTime float NOT NULL default 0 , " & _
              "PartUnitCost float NOT NULL default 0 , " & _
              "SupplierName nvarchar(60) NULL , " & _
              "DropShip BIT NOT NULL default 0 , " & _
              "CostCode nvarchar(20) NULL , " & _
              "SalesOrderNum nvarchar(20) NULL " & _
              ") "


        'Grab each Field out and put in array 
        Fields = sqlX.CommandText.Split(CChar(","))
        ' FieldCount is 13 here. Indexes 5 through 9 are QtyRequired, AssyQty, OffsetDays,
        ' LeadTime and PartUnitCost, all rewritten below.
        FieldCount = Fields.GetUpperBound(0)
        ' The last piece " SalesOrderNum nvarchar(20) NULL ) " becomes " SalesOrderNum
        ' nvarchar(20) NULL".
        Fields(FieldCount) = Mid(Fields(FieldCount), 1, (Len(Trim(Fields(FieldCount))) - 1))
        Fields(0) = Fields(0) & "," & Fields(1)

        'Take care of trapping and reseting default values to zero instead of null
        Fields(5) = " QtyRequired int NOT NULL CONSTRAINT QtyRequired DEFAULT (0)"

        'Take care of trapping and reseting default values to zero instead of null
        Fields(6) = " AssyQty int NOT NULL CONSTRAINT AssyQty DEFAULT (0)"

        'Take care of trapping and reseting default values to zero instead of null
        Fields(7) = " OffsetDays int NOT NULL CONSTRAINT OffsetDays DEFAULT (0)"

        'Take care of trapping and reseting default values to zero instead of null
        Fields(8) = " LeadTime float NOT NULL CONSTRAINT LeadTime DEFAULT (0)"

        'Take care of trapping and reseting default values to zero instead of null
        Fields(9) = " PartUnitCost float NOT NULL CONSTRAINT BuildOrderPartUnitCost DEFAULT (0)"

        If GlobalS.GetDatabaseSchema = True Then
            Changes = Fields(0)
            For I As Integer = 2 To FieldCount
                Changes &= vbCr & Fields(I)
            Next

            Return Changes
        End If

        Try
            ADOXSQLcmd.Fill(ds, sTableName)
        Catch exc As Exception
            If TypeOf exc Is SqlException Then lError = CType(exc, SqlException).Number   'Whatever problem we have it not an exist table error
            If lError <> 208 Then Return exc.Message
        End Try


        ' 208 means the table is missing. Success goes to the ADD or ALTER path.
        If lError = 208 Then 'can't grab table then there are NO tables

            Try
                sqlConnection1.Open()
            Catch exc As Exception
                sADOXtatus = exc.Message
                GoTo ConnectionError
            End Try

            'there are no tables add them all
            Try
                sqlX.ExecuteNonQuery()
            Catch exc As Exception
                sqlConnection1.Close()
                sADOXtatus = exc.Message
                GoTo ConnectionError
            End Try

            Try
                sqlConnection1.Close()
            Catch exc As Exception

            End Try

            Return sTableName & " Table = Created"

        Else

            Try
                sqlConnection1.Open()
            Catch exc As Exception
                sADOXtatus = exc.Message
                GoTo ConnectionError
            End Try

            Changes = sTableName & " Table"

            ' Each column is tried as ADD first, then as ALTER COLUMN if ADD fails. Only ADDs are
            ' reported.
            For I As Integer = 2 To FieldCount

                sqlA.CommandText = "ALTER TABLE " & sTableName & " ADD " & Fields(I)

                'add new field
                Try
                    sqlA.ExecuteNonQuery()
                    sResult = False
                Catch ex As Exception
                    sResult = True 'need to change it
                End Try

                If sResult = False Then
                    Changes &= vbCr & Fields(I) & " Field  Added "
                End If

                'Change Field
                If sResult = True Then
                    sqlA.CommandText = "ALTER TABLE " & sTableName & " ALTER COLUMN " & AlterColumnText(Fields(I))

                    Try
                        sqlA.ExecuteNonQuery()
                        sResult = False
                    Catch ex As Exception
                        sResult = True 'need to change it
                    End Try
                End If

                'Drop and add constraint
                DropConstraint(Fields(I), sTableName, sqlA, Changes)

            Next I

            Try
                sqlConnection1.Close()
            Catch exc As Exception
            End Try

            If Changes = sTableName & " Table" Then
                Changes = sTableName & " Table = NO Changes"
            End If

            Return Changes
        End If

ConnectionError:

        Return sADOXtatus

    End Function

End Class
End Namespace
