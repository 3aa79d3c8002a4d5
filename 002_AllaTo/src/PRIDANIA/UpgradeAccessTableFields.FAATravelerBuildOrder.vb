#Region " Option Statements "
Option Strict On
Option Explicit On
#End Region

Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports System.Data
Imports System.Data.Common
Imports System.Data.OleDb
Imports System.Runtime.InteropServices.Marshal
Imports System.Convert

#Region " UpgradeAccessTableFields Class "
Namespace PRIDANIA
Partial Public Class UpgradeAccessTableFields

#Region " Check FAA8130Table "

    ''' <summary>
    ''' Brings the FAA8130 table up to the layout in CmdText and returns a report whose lines are
    ''' separated by Chr(13). When GetDatabaseSchema is True it only lists the column definitions
    ''' and leaves the database alone. When opening or creating fails, the exception message is
    ''' returned instead of a report.
    ''' </summary>
    Public Function CheckFAA8130Table() As String 'Tag
        '
        ' 3 STEPS: Step 1. Make a UNIQUE Table name.
        '          Step 2. Copy this ENTIRE function into the Utilities 
        '                  folder UpgradeAccessTableFields.vb file 
        '                  paste at the END of the last function before the 
        '                  END CLASS Statement.
        '          Step 3. Use F7 + then CodeToStoredProcedure FM to make
        '                  up the proper SQL Create/Alter Dll statement to 
        '                  use in the CmdText statement below.
        '          Step 4. Copy the result from the F7 FM into the CmdText
        '                  below by making a text 1 line (SPACE)( Use Access
        '                  Replace to take off the carriage return characters.

        '*** Step 1 #####################################################################
        Dim UniqueTable As String
        UniqueTable = "FAA8130"
        '*** Step 1 #####################################################################

        Dim SystemStrings(10) As String
        Dim DboConns As New ConnectionStrings
        ' The returned array replaces the one dimensioned above, so its length is whatever
        ' ReadAccessDBOwnerConnectionStrings gives. Element (3) is opened below, so the array must
        ' hold at least four entries.
        SystemStrings = CType(DboConns.ReadAccessDBOwnerConnectionStrings, String()) 'Returns a 9 element array of the needed connection strings. Element (2) is the AccessDatabase connection string with DBO permissions...

        'Declarations
        Const mObjectName As String = "CheckFAA8130Table"
        Dim myAdapter As New OleDb.OleDbDataAdapter
        Dim CmdText As String
        Dim myDataSet As New DataSet
        Dim MyConnection As OleDb.OleDbConnection
        Dim TableCmd As OleDb.OleDbCommand
        Dim FieldCmd As OleDb.OleDbCommand

        Dim Separators() As Char = {","c} 'SQL Command Delimeter
        Dim SplitStringArray() As String 'Split string array for SQL Command
        Dim Counter As Integer
        Dim MyMsg As String
        Dim NotCreated As Boolean
        Dim ErrorCode As Long


        '*** Step 4 #####################################################################
        CmdText = "CREATE TABLE FAA8130 (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , WorkOrderTravelerNum TEXT(55) , StockNum TEXT(25) , Field1 TEXT(30) , Field3 TEXT(20) , Field4A LONGTEXT , Field4B LONGTEXT , Field5 TEXT(20) , Field6 LONG NOT NULL default 0 , Field7 TEXT(100) , Field8 TEXT(40) , Field9 TEXT(30) , Field10 LONG NOT NULL default 0 , Field11 LONGTEXT , Field12 TEXT(20) , Field13 LONGTEXT , Field14A LOGICAL NOT NULL , Field14B LOGICAL NOT NULL , Field15 LONGBINARY , Field16 TEXT(30) , Field17 TEXT(25) , Field18 TEXT(10) , Field19A LOGICAL NOT NULL , Field19B LOGICAL NOT NULL , Field20 LONGBINARY , Field21 TEXT(30) , Field22 TEXT(30) , Field23 TEXT(10)  ) "
        '*** Step 4 #####################################################################

        '--- Form the Alter Table SQL Cmd Text ----
        'So far I have used FCPGrandInvoice and FCPAgreedRates as templates. 
        '(Watch for returns from the F7 FM to contain embedded returns, that need to be removed or corrected!!!)
        '------------------------------------------

        '=== Other possible fields from older Access table ===

        '   WorkOrderTravelerNum, 
        '   StockNum , 
        '   Field1 , 
        '   Field3 , 
        '   Field4A , 
        '   Field4B , 
        '   Field5 , 
        '   Field6 , 
        '   Field7 , 
        '   Field8 , 
        '   Field9 , 
        '   Field10 , 
        '   Field11 , 
        '   Field12 , 
        '   Field13 , 
        '   Field14A , 
        '   Field14B , 
        '   Field15 , 
        '   Field16 , 
        '   Field17 , 
        '   Field18 , 
        '   Field19A , 
        '   Field19B , 
        '   Field20 , 
        '   Field21 , 
        '   Field22 , 
        '   Field23   

        'Connect to the Access Database
        MyConnection = New OleDbConnection(SystemStrings(3))
        TableCmd = New OleDbCommand(UniqueTable, MyConnection)
        FieldCmd = New OleDbCommand(UniqueTable, MyConnection)

        TableCmd.Connection = MyConnection
        FieldCmd.Connection = MyConnection
        TableCmd.CommandText = "SELECT * FROM " & UniqueTable

        'Fill a data set with one row form the description table so that all the fields can be read
        myAdapter.SelectCommand = TableCmd
        'Make sure that the DataSet is empty.
        myDataSet.Clear()
        ErrorCode = 0

        ' CmdText is split on every comma, so no column definition may contain a comma, such as a
        ' two-argument type size. Element 0 holds both the CREATE TABLE prefix and the AutoNumber
        ' key, which is why the key is handled by its own statements below.
        FieldCmd.CommandText = CmdText

        'Split apart the SQL Command Text SplitStringArray() 
        SplitStringArray = FieldCmd.CommandText.Split(Separators)
        ' This upper bound is used by both loops below. The existing-table path never changes
        ' Counter before the column loop.
        Counter = SplitStringArray.GetUpperBound(0)
        ' Strips the closing parenthesis of CREATE TABLE from the last column. Mid counts from the
        ' untrimmed start, so one more character is dropped than there are leading spaces. With "
        ' Field23 TEXT(10)  ) " the trimmed length is 19, so 18 characters are kept, giving "
        ' Field23 TEXT(10) ". The last column therefore needs exactly one leading space and a
        ' space before the parenthesis, or its type gets cut.
        SplitStringArray(Counter) = VB.Mid(SplitStringArray(Counter), 1, VB.Len(VB.Trim(SplitStringArray(Counter))) - 1)

        'If we are getting the schema there is no need to create the table or change the table.
        If GetDatabaseSchema = True Then
            'Print out the old table.
            MyMsg = UniqueTable
            ' The bound is read once when the loop starts, so this covers elements 1 to the last.
            ' Element 0 and the AutoNumber key are not listed.
            For Counter = 1 To Counter
                MyMsg = MyMsg & Chr(13) & SplitStringArray(Counter)
            Next
            Return MyMsg
        Else
            Try
                ' Fill opens and closes the connection by itself. It is used here to learn whether
                ' the table exists, and the DataSet it fills is later handed to FixNulls.
                myAdapter.Fill(myDataSet, UniqueTable)
            Catch ex As Exception
                ' ErrorCode stays 0 when the select succeeds. Any failure other than the
                ' missing-table one returns its message.
                If TypeOf ex Is OleDb.OleDbException Then ErrorCode = CType(ex, OleDb.OleDbException).ErrorCode
                If ErrorCode <> -2147217865 Then Return ex.Message
            End Try

            'The error code is -2147217865 if the table does not exist.
            'When we get this error then it is time to create the table.
            If ErrorCode = -2147217865 Then
                '    'Use Access ODBC to create the new table
                Try
                    MyConnection.Open()
                Catch ex As Exception
                    CheckFAA8130Table = ex.Message
                    ' The return value already holds the error text, so the caller receives the
                    ' message rather than a report.
                    GoTo NormalExit
                End Try
                Try
                    FieldCmd.ExecuteNonQuery()
                Catch ex As Exception
                    ' The connection was opened just above, so it is closed before leaving.
                    MyConnection.Close()
                    CheckFAA8130Table = ex.Message
                    GoTo NormalExit
                End Try
                Try
                    MyConnection.Close()
                Catch ex As Exception
                End Try
                ' CREATE TABLE defines every column, key and default at once, so a new table
                ' returns here without the ALTER steps or FixNulls.
                Return UniqueTable & " Table = Created"
            Else
                'In this case the table exists
                Try
                    MyConnection.Open()
                Catch ex As Exception
                    CheckFAA8130Table = ex.Message
                    GoTo NormalExit
                End Try
                ' The report starts as the bare table name. The final check compares against this
                ' exact text to detect that nothing changed.
                MyMsg = UniqueTable & " Table"
            End If
        End If

        'Add an AutoNumber Field
        TableCmd.CommandText = "ALTER TABLE " & UniqueTable & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        Try
            ' This fails when the AutoNumber column already exists. The next step then tries to
            ' add only the primary key, and if that fails as well the table is left as it is with
            ' nothing reported.
            TableCmd.ExecuteNonQuery()
            NotCreated = False
        Catch ex As Exception
            NotCreated = True
        End Try
        If NotCreated = False Then
            MyMsg = MyMsg & Chr(13) & "AutoNumber Field  Added "
        End If
        'Add an AutoNumber Field PRIMARY KEY
        If NotCreated = True Then
            TableCmd.CommandText = "ALTER TABLE " & UniqueTable & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
            Try
                TableCmd.ExecuteNonQuery()
                NotCreated = False
            Catch ex As Exception
                NotCreated = True
            End Try
            If NotCreated = False Then
                MyMsg = MyMsg & Chr(13) & "AutoNumber Field PRIMARY KEY Added "
            End If
        End If

        '----------------------------------------------
        'Add or Alter the Rest of the Fields
        '----------------------------------------------
        For Counter = 1 To Counter
            'Make an Alter Table Command String
            TableCmd.CommandText = "ALTER TABLE " & UniqueTable & " ADD " & SplitStringArray(Counter)
            Try
                ' ADD failing, usually because the column is already there, is what switches this
                ' column to ALTER COLUMN below.
                TableCmd.ExecuteNonQuery()
                NotCreated = False
            Catch ex As Exception
                NotCreated = True
            End Try
            If NotCreated = False Then
                MyMsg = MyMsg & Chr(13) & SplitStringArray(Counter) & " Field  Added "
            End If
            ' LONGTEXT columns are only ever added, never altered. Every other existing column is
            ' altered to its CmdText definition, and the outcome of that ALTER is not reported.
            If InStr(SplitStringArray(Counter), "LONGTEXT") = 0 Then
                If NotCreated = True Then
                    TableCmd.CommandText = "ALTER TABLE " & UniqueTable & " ALTER COLUMN " & SplitStringArray(Counter)
                    Try
                        TableCmd.ExecuteNonQuery()
                        NotCreated = False
                    Catch ex As Exception
                        NotCreated = True
                    End Try
                End If
            End If
        Next

        Try
            MyConnection.Close()
        Catch ex As Exception
        End Try


        ' FixNulls runs after every column has been added, so each column it names exists by now.
        ' Each column passed is numeric and declared NOT NULL default 0 in CmdText. A new column
        ' of that kind needs its own call here, and the LOGICAL NOT NULL columns get none.
        MyMsg &= FixNulls(TableCmd, myAdapter, myDataSet, UniqueTable, "Field6")

        MyMsg &= FixNulls(TableCmd, myAdapter, myDataSet, UniqueTable, "Field10")


        ' The report reads NO Changes only when neither the key step, the column loop nor FixNulls
        ' appended any text.
        If MyMsg = UniqueTable & " Table" Then
            MyMsg = UniqueTable & " Table = NO Changes"
        End If

        Return MyMsg

' Reached only through GoTo after an error, with the return value already set to the exception
' message.
NormalExit:
    End Function
#End Region
#Region " Check WorkOrderTravelerItemsTable "

    ''' <summary>
    ''' Same steps as CheckFAA8130Table, for the WorkOrderTravelerItems table, after
    ''' CheckAndDropWorkOrderTravelerItemsTable has run.
    ''' </summary>
    Public Function CheckWorkOrderTravelerItemsTable() As String 'Tag
        '
        ' 3 STEPS: Step 1. Make a UNIQUE Table name.
        '          Step 2. Copy this ENTIRE function into the Utilities 
        '                  folder UpgradeAccessTableFields.vb file 
        '                  paste at the END of the last function before the 
        '                  END CLASS Statement.
        '          Step 3. Use F7 + then CodeToStoredProcedure FM to make
        '                  up the proper SQL Create/Alter Dll statement to 
        '                  use in the CmdText statement below.
        '          Step 4. Copy the result from the F7 FM into the CmdText
        '                  below by making a text 1 line (SPACE)( Use Access
        '                  Replace to take off the carriage return characters.

        '*** Step 1 #####################################################################
        Dim UniqueTable As String
        UniqueTable = "WorkOrderTravelerItems"
        '*** Step 1 #####################################################################

        Dim SystemStrings(10) As String
        Dim DboConns As New ConnectionStrings
        ' This runs before the existence check, so whatever it does to the table is what the Fill
        ' below sees when it chooses between create and alter.
        CheckAndDropWorkOrderTravelerItemsTable()
        SystemStrings = CType(DboConns.ReadAccessDBOwnerConnectionStrings, String()) 'Returns a 9 element array of the needed connection strings. Element (2) is the AccessDatabase connection string with DBO permissions...

        'Declarations
        Const mObjectName As String = "CheckWorkOrderTravelerItemsTable"
        Dim myAdapter As New OleDb.OleDbDataAdapter
        Dim CmdText As String
        Dim myDataSet As New DataSet
        Dim MyConnection As OleDb.OleDbConnection
        Dim TableCmd As OleDb.OleDbCommand
        Dim FieldCmd As OleDb.OleDbCommand

        Dim Separators() As Char = {","c} 'SQL Command Delimeter
        Dim SplitStringArray() As String 'Split string array for SQL Command
        Dim Counter As Integer
        Dim MyMsg As String
        Dim NotCreated As Boolean
        Dim ErrorCode As Long

        '*** Step 4 #####################################################################
        CmdText = "CREATE TABLE WorkOrderTravelerItems (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , WorkOrderTravelerNum TEXT(55) , AssemblyNum TEXT(25) , AssemblyName TEXT(100) , RevNum TEXT(15) , ItemQty LONG NOT NULL default 0 , ItemComment LONGTEXT  , OperationName TEXT(50) , ProcessSignoffName TEXT(50) , OperationEmployeeMemo LONGTEXT , ProcessSignoffEmployeeMemo LONGTEXT , OperationComment LONGTEXT , OperationItemNum LONG NOT NULL default 0 , SignOffItemNum LONG NOT NULL default 0 , LeadDays LONG NOT NULL default 0  ) "
        '*** Step 4 #####################################################################

        '--- Form the Alter Table SQL Cmd Text ----
        'So far I have used FCPGrandInvoice and FCPAgreedRates as templates. 
        '(Watch for returns from the F7 FM to contain embedded returns, that need to be removed or corrected!!!)
        '------------------------------------------


        '   WorkOrderTravelerNum , 
        '   AssemblyNum , 
        '   AssemblyName , 
        '   RevNum , 
        '   ItemQty , 
        '   ItemComment , 
        '   OperationName , 
        '   ProcessSignoffName , 
        '   OperationEmployeeMemo , 
        '   ProcessSignoffEmployeeMemo , 
        '   OperationComment , 
        '   OperationItemNum , 
        '   SignOffItemNum , 
        '   LeadDays 


        'Connect to the Access Database
        MyConnection = New OleDbConnection(SystemStrings(3))
        TableCmd = New OleDbCommand(UniqueTable, MyConnection)
        FieldCmd = New OleDbCommand(UniqueTable, MyConnection)

        TableCmd.Connection = MyConnection
        FieldCmd.Connection = MyConnection
        TableCmd.CommandText = "SELECT * FROM " & UniqueTable

        'Fill a data set with one row form the description table so that all the fields can be read
        myAdapter.SelectCommand = TableCmd
        'Make sure that the DataSet is empty.
        myDataSet.Clear()
        ErrorCode = 0

        FieldCmd.CommandText = CmdText

        'Split apart the SQL Command Text SplitStringArray() 
        SplitStringArray = FieldCmd.CommandText.Split(Separators)
        Counter = SplitStringArray.GetUpperBound(0)
        ' With the last element " LeadDays LONG NOT NULL default 0  ) " this drops two characters
        ' of the trimmed text, leaving " LeadDays LONG NOT NULL default 0 ".
        SplitStringArray(Counter) = VB.Mid(SplitStringArray(Counter), 1, VB.Len(VB.Trim(SplitStringArray(Counter))) - 1)

        'If we are getting the schema there is no need to create the table or change the table.
        If GetDatabaseSchema = True Then
            'Print out the old table.
            MyMsg = UniqueTable
            For Counter = 1 To Counter
                MyMsg = MyMsg & Chr(13) & SplitStringArray(Counter)
            Next
            Return MyMsg
        Else
            Try
                myAdapter.Fill(myDataSet, UniqueTable)
            Catch ex As Exception
                If TypeOf ex Is OleDb.OleDbException Then ErrorCode = CType(ex, OleDb.OleDbException).ErrorCode
                If ErrorCode <> -2147217865 Then Return ex.Message
            End Try

            'The error code is -2147217865 if the table does not exist.
            'When we get this error then it is time to create the table.
            If ErrorCode = -2147217865 Then
                '    'Use Access ODBC to create the new table
                Try
                    MyConnection.Open()
                Catch ex As Exception
                    CheckWorkOrderTravelerItemsTable = ex.Message
                    ' The return value holds the error text, and the connection never opened.
                    GoTo NormalExit
                End Try
                Try
                    FieldCmd.ExecuteNonQuery()
                Catch ex As Exception
                    MyConnection.Close()
                    CheckWorkOrderTravelerItemsTable = ex.Message
                    GoTo NormalExit
                End Try
                Try
                    MyConnection.Close()
                Catch ex As Exception
                End Try
                ' Returns without the ALTER steps or the FixNulls passes.
                Return UniqueTable & " Table = Created"
            Else
                'In this case the table exists
                Try
                    MyConnection.Open()
                Catch ex As Exception
                    CheckWorkOrderTravelerItemsTable = ex.Message
                    GoTo NormalExit
                End Try
                MyMsg = UniqueTable & " Table"
            End If
        End If

        'Add an AutoNumber Field
        TableCmd.CommandText = "ALTER TABLE " & UniqueTable & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        Try
            TableCmd.ExecuteNonQuery()
            NotCreated = False
        Catch ex As Exception
            NotCreated = True
        End Try
        If NotCreated = False Then
            MyMsg = MyMsg & Chr(13) & "AutoNumber Field  Added "
        End If
        'Add an AutoNumber Field PRIMARY KEY
        If NotCreated = True Then
            TableCmd.CommandText = "ALTER TABLE " & UniqueTable & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
            Try
                TableCmd.ExecuteNonQuery()
                NotCreated = False
            Catch ex As Exception
                NotCreated = True
            End Try
            If NotCreated = False Then
                MyMsg = MyMsg & Chr(13) & "AutoNumber Field PRIMARY KEY Added "
            End If
        End If


        '----------------------------------------------
        'Add or Alter the Rest of the Fields
        '----------------------------------------------
        For Counter = 1 To Counter
            'Make an Alter Table Command String
            TableCmd.CommandText = "ALTER TABLE " & UniqueTable & " ADD " & SplitStringArray(Counter)
            Try
                TableCmd.ExecuteNonQuery()
                NotCreated = False
            Catch ex As Exception
                NotCreated = True
            End Try
            If NotCreated = False Then
                MyMsg = MyMsg & Chr(13) & SplitStringArray(Counter) & " Field  Added "
            End If
            ' ItemComment and the three memo columns are LONGTEXT, so once present they are never
            ' altered.
            If InStr(SplitStringArray(Counter), "LONGTEXT") = 0 Then
                If NotCreated = True Then
                    TableCmd.CommandText = "ALTER TABLE " & UniqueTable & " ALTER COLUMN " & SplitStringArray(Counter)
                    Try
                        TableCmd.ExecuteNonQuery()
                        NotCreated = False
                    Catch ex As Exception
                        NotCreated = True
                    End Try
                End If
            End If
        Next

        Try
            MyConnection.Close()
        Catch ex As Exception
        End Try

        ' Each of the four LONG NOT NULL default 0 columns of this table gets its own FixNulls
        ' pass.
        MyMsg &= FixNulls(TableCmd, myAdapter, myDataSet, UniqueTable, "ItemQty")

        MyMsg &= FixNulls(TableCmd, myAdapter, myDataSet, UniqueTable, "OperationItemNum")

        MyMsg &= FixNulls(TableCmd, myAdapter, myDataSet, UniqueTable, "SignOffItemNum")

        MyMsg &= FixNulls(TableCmd, myAdapter, myDataSet, UniqueTable, "LeadDays")

        If MyMsg = UniqueTable & " Table" Then
            MyMsg = UniqueTable & " Table = NO Changes"
        End If

        Return MyMsg

NormalExit:
    End Function

#End Region
#Region " Check WorkOrderTravelerPartsTable "

    ''' <summary>
    ''' Same steps as CheckFAA8130Table, for the WorkOrderTravelerParts table.
    ''' </summary>
    Public Function CheckWorkOrderTravelerPartsTable() As String 'Tag
        '
        ' 3 STEPS: Step 1. Make a UNIQUE Table name.
        '          Step 2. Copy this ENTIRE function into the Utilities 
        '                  folder UpgradeAccessTableFields.vb file 
        '                  paste at the END of the last function before the 
        '                  END CLASS Statement.
        '          Step 3. Use F7 + then CodeToStoredProcedure FM to make
        '                  up the proper SQL Create/Alter Dll statement to 
        '                  use in the CmdText statement below.
        '          Step 4. Copy the result from the F7 FM into the CmdText
        '                  below by making a text 1 line (SPACE)( Use Access
        '                  Replace to take off the carriage return characters.

        '*** Step 1 #####################################################################
        Dim UniqueTable As String
        UniqueTable = "WorkOrderTravelerParts"
        '*** Step 1 #####################################################################

        Dim SystemStrings(10) As String
        Dim DboConns As New ConnectionStrings
        ' Element (2) of this array is the connection opened below. The other checks in this file
        ' open element (3).
        SystemStrings = CType(DboConns.ReadAccessDBOwnerConnectionStrings, String()) 'Returns a 9 element array of the needed connection strings. Element (2) is the AccessDatabase connection string with DBO permissions...

        'Declarations
        Const mObjectName As String = "CheckWorkOrderTravelerPartsTable"
        Dim myAdapter As New OleDb.OleDbDataAdapter
        Dim CmdText As String
        Dim myDataSet As New DataSet
        Dim MyConnection As OleDb.OleDbConnection
        Dim TableCmd As OleDb.OleDbCommand
        Dim FieldCmd As OleDb.OleDbCommand

        Dim Separators() As Char = {","c} 'SQL Command Delimeter
        Dim SplitStringArray() As String 'Split string array for SQL Command
        Dim Counter As Integer
        Dim MyMsg As String
        Dim NotCreated As Boolean
        Dim ErrorCode As Long


        '*** Step 4 #####################################################################
        CmdText = "CREATE TABLE WorkOrderTravelerParts (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , WorkOrderTravelerNum TEXT(55) , AssemblyNumber TEXT(25) , StockNumNum TEXT(25) , QtyUsed LONG NOT NULL default 0 , RevNum  TEXT(15) , Units TEXT(10) , PartUnitCost DOUBLE NOT NULL default 0 , SerialNumber LONGTEXT ) "
        '*** Step 4 #####################################################################

        '--- Form the Alter Table SQL Cmd Text ----
        'So far I have used FCPGrandInvoice and FCPAgreedRates as templates. 
        '(Watch for returns from the F7 FM to contain embedded returns, that need to be removed or corrected!!!)
        '------------------------------------------

        '   WorkOrderTravelerNum, 
        '   AssemblyNumber , 
        '   StockNumNum , 
        '   QtyUsed , 
        '   RevNum  , 
        '   Units , 
        '   PartUnitCost , 
        '   SerialNumber    

        'Connect to the Access Database
        MyConnection = New OleDbConnection(SystemStrings(2))
        TableCmd = New OleDbCommand(UniqueTable, MyConnection)
        FieldCmd = New OleDbCommand(UniqueTable, MyConnection)

        TableCmd.Connection = MyConnection
        FieldCmd.Connection = MyConnection
        TableCmd.CommandText = "SELECT * FROM " & UniqueTable

        'Fill a data set with one row form the description table so that all the fields can be read
        myAdapter.SelectCommand = TableCmd
        'Make sure that the DataSet is empty.
        myDataSet.Clear()
        ErrorCode = 0

        FieldCmd.CommandText = CmdText

        'Split apart the SQL Command Text SplitStringArray() 
        SplitStringArray = FieldCmd.CommandText.Split(Separators)
        Counter = SplitStringArray.GetUpperBound(0)
        ' With the last element " SerialNumber LONGTEXT ) " this drops two characters of the
        ' trimmed text, leaving " SerialNumber LONGTEXT".
        SplitStringArray(Counter) = VB.Mid(SplitStringArray(Counter), 1, VB.Len(VB.Trim(SplitStringArray(Counter))) - 1)

        'If we are getting the schema there is no need to create the table or change the table.
        If GetDatabaseSchema = True Then
            'Print out the old table.
            MyMsg = UniqueTable
            For Counter = 1 To Counter
                MyMsg = MyMsg & Chr(13) & SplitStringArray(Counter)
            Next
            Return MyMsg
        Else
            Try
                myAdapter.Fill(myDataSet, UniqueTable)
            Catch ex As Exception
                If TypeOf ex Is OleDb.OleDbException Then ErrorCode = CType(ex, OleDb.OleDbException).ErrorCode
                If ErrorCode <> -2147217865 Then Return ex.Message
            End Try

            'The error code is -2147217865 if the table does not exist.
            'When we get this error then it is time to create the table.
            If ErrorCode = -2147217865 Then
                '    'Use Access ODBC to create the new table
                Try
                    MyConnection.Open()
                Catch ex As Exception
                    CheckWorkOrderTravelerPartsTable = ex.Message
                    GoTo NormalExit
                End Try
                Try
                    FieldCmd.ExecuteNonQuery()
                Catch ex As Exception
                    MyConnection.Close()
                    CheckWorkOrderTravelerPartsTable = ex.Message
                    GoTo NormalExit
                End Try
                Try
                    MyConnection.Close()
                Catch ex As Exception
                End Try
                ' Returns without the ALTER steps or the FixNulls passes.
                Return UniqueTable & " Table = Created"
            Else
                'In this case the table exists
                Try
                    MyConnection.Open()
                Catch ex As Exception
                    CheckWorkOrderTravelerPartsTable = ex.Message
                    GoTo NormalExit
                End Try
                MyMsg = UniqueTable & " Table"
            End If
        End If

        'Add an AutoNumber Field
        TableCmd.CommandText = "ALTER TABLE " & UniqueTable & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        Try
            TableCmd.ExecuteNonQuery()
            NotCreated = False
        Catch ex As Exception
            NotCreated = True
        End Try
        If NotCreated = False Then
            MyMsg = MyMsg & Chr(13) & "AutoNumber Field  Added "
        End If
        'Add an AutoNumber Field PRIMARY KEY
        If NotCreated = True Then
            TableCmd.CommandText = "ALTER TABLE " & UniqueTable & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
            Try
                TableCmd.ExecuteNonQuery()
                NotCreated = False
            Catch ex As Exception
                NotCreated = True
            End Try
            If NotCreated = False Then
                MyMsg = MyMsg & Chr(13) & "AutoNumber Field PRIMARY KEY Added "
            End If
        End If


        '----------------------------------------------
        'Add or Alter the Rest of the Fields
        '----------------------------------------------
        For Counter = 1 To Counter
            'Make an Alter Table Command String
            TableCmd.CommandText = "ALTER TABLE " & UniqueTable & " ADD " & SplitStringArray(Counter)
            Try
                TableCmd.ExecuteNonQuery()
                NotCreated = False
            Catch ex As Exception
                NotCreated = True
            End Try
            If NotCreated = False Then
                MyMsg = MyMsg & Chr(13) & SplitStringArray(Counter) & " Field  Added "
            End If
            ' SerialNumber is LONGTEXT, so an existing SerialNumber column is never altered.
            If InStr(SplitStringArray(Counter), "LONGTEXT") = 0 Then
                If NotCreated = True Then
                    TableCmd.CommandText = "ALTER TABLE " & UniqueTable & " ALTER COLUMN " & SplitStringArray(Counter)
                    Try
                        TableCmd.ExecuteNonQuery()
                        NotCreated = False
                    Catch ex As Exception
                        NotCreated = True
                    End Try
                End If
            End If
        Next

        Try
            MyConnection.Close()
        Catch ex As Exception
        End Try

        ' QtyUsed is LONG and PartUnitCost is DOUBLE. Both are NOT NULL default 0, and each gets a
        ' FixNulls pass.
        MyMsg &= FixNulls(TableCmd, myAdapter, myDataSet, UniqueTable, "QtyUsed")

        MyMsg &= FixNulls(TableCmd, myAdapter, myDataSet, UniqueTable, "PartUnitCost")

        If MyMsg = UniqueTable & " Table" Then
            MyMsg = UniqueTable & " Table = NO Changes"
        End If

        Return MyMsg

NormalExit:
    End Function

#End Region
#Region " Check BuildOrderTable "

    ''' <summary>
    ''' Same steps as CheckFAA8130Table, for the BuildOrder table.
    ''' </summary>
    Public Function CheckBuildOrderTable() As String 'Tag
        '
        ' 3 STEPS: Step 1. Make a UNIQUE Table name.
        '          Step 2. Copy this ENTIRE function into the Utilities 
        '                  folder UpgradeAccessTableFields.vb file 
        '                  paste at the END of the last function before the 
        '                  END CLASS Statement.
        '          Step 3. Use F7 + then CodeToStoredProcedure FM to make
        '                  up the proper SQL Create/Alter Dll statement to 
        '                  use in the CmdText statement below.
        '          Step 4. Copy the result from the F7 FM into the CmdText
        '                  below by making a text 1 line (SPACE)( Use Access
        '                  Replace to take off the carriage return characters.

        '*** Step 1 #####################################################################
        Dim UniqueTable As String
        UniqueTable = "BuildOrder"
        '*** Step 1 #####################################################################

        Dim SystemStrings(10) As String
        Dim DboConns As New ConnectionStrings
        SystemStrings = CType(DboConns.ReadAccessDBOwnerConnectionStrings, String()) 'Returns a 9 element array of the needed connection strings. Element (2) is the AccessDatabase connection string with DBO permissions...

        'Declarations
        Const mObjectName As String = "CheckBuildOrderTable"
        Dim myAdapter As New OleDb.OleDbDataAdapter
        Dim CmdText As String
        Dim myDataSet As New DataSet
        Dim MyConnection As OleDb.OleDbConnection
        Dim TableCmd As OleDb.OleDbCommand
        Dim FieldCmd As OleDb.OleDbCommand

        Dim Separators() As Char = {","c} 'SQL Command Delimeter
        Dim SplitStringArray() As String 'Split string array for SQL Command
        Dim Counter As Integer
        Dim MyMsg As String
        Dim NotCreated As Boolean
        Dim ErrorCode As Long


        '*** Step 4 #####################################################################
        CmdText = "CREATE TABLE BuildOrder (AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  , BuildOrderNum TEXT(50) , BuildOrderName TEXT(255) , BuildDateCreated DATETIME , BuildStart_DueDate  DATETIME , POPreFix TEXT(15) ,  POsCreated LOGICAL NOT NULL , BuildComment LONGTEXT , POMemo  LONGTEXT , UseOffsetDays LOGICAL NOT NULL , UseLeadTime LOGICAL NOT NULL , SubtractQtyInStock LOGICAL NOT NULL , TotalPOCost DOUBLE NOT NULL default 0 , IncludeSubAssemblies LOGICAL NOT NULL , BuildOrderWarehouseNum TEXT(25) , DropShipAddress  LONGTEXT , BOClosed LOGICAL NOT NULL ) "
        '*** Step 4 #####################################################################

        '--- Form the Alter Table SQL Cmd Text ----
        'For NEW SQL STATEMENTS Only!!
        '------------------------------------------


        '   BuildOrderNum , 
        '   BuildOrderName , 
        '   BuildDateCreated, 
        '   BuildStart_DueDate , 
        '   POPreFix , 
        '   POsCreated , 
        '   BuildComment , 
        '   POMemo , 
        '   UseOffsetDays , 
        '   UseLeadTime , 
        '   SubtractQtyInStock , 
        '   TotalPOCost , 
        '   IncludeSubAssemblies , 
        '   BuildOrderWarehouseNum , 
        '   DropShipAddress , 
        '   BOClosed 

        'Connect to the Access Database
        MyConnection = New OleDbConnection(SystemStrings(3))
        TableCmd = New OleDbCommand(UniqueTable, MyConnection)
        FieldCmd = New OleDbCommand(UniqueTable, MyConnection)

        TableCmd.Connection = MyConnection
        FieldCmd.Connection = MyConnection
        TableCmd.CommandText = "SELECT * FROM " & UniqueTable

        'Fill a data set with one row form the description table so that all the fields can be read
        myAdapter.SelectCommand = TableCmd
        'Make sure that the DataSet is empty.
        myDataSet.Clear()
        ErrorCode = 0

        ' Extra spaces inside a piece, as around POsCreated and BuildStart_DueDate, only matter
        ' for the last piece, where the trim below counts its leading spaces.
        FieldCmd.CommandText = CmdText

        'Split apart the SQL Command Text SplitStringArray() 
        SplitStringArray = FieldCmd.CommandText.Split(Separators)
        Counter = SplitStringArray.GetUpperBound(0)
        ' With the last element " BOClosed LOGICAL NOT NULL ) " this drops two characters of the
        ' trimmed text, leaving " BOClosed LOGICAL NOT NULL ".
        SplitStringArray(Counter) = VB.Mid(SplitStringArray(Counter), 1, VB.Len(VB.Trim(SplitStringArray(Counter))) - 1)

        'If we are getting the schema there is no need to create the table or change the table.
        If GetDatabaseSchema = True Then
            'Print out the old table.
            MyMsg = UniqueTable
            For Counter = 1 To Counter
                MyMsg = MyMsg & Chr(13) & SplitStringArray(Counter)
            Next
            Return MyMsg
        Else
            Try
                myAdapter.Fill(myDataSet, UniqueTable)
            Catch ex As Exception
                If TypeOf ex Is OleDb.OleDbException Then ErrorCode = CType(ex, OleDb.OleDbException).ErrorCode
                If ErrorCode <> -2147217865 Then Return ex.Message
            End Try

            'The error code is -2147217865 if the table does not exist.
            'When we get this error then it is time to create the table.
            If ErrorCode = -2147217865 Then
                '    'Use Access ODBC to create the new table
                Try
                    MyConnection.Open()
                Catch ex As Exception
                    CheckBuildOrderTable = ex.Message
                    GoTo NormalExit
                End Try
                Try
                    FieldCmd.ExecuteNonQuery()
                Catch ex As Exception
                    MyConnection.Close()
                    CheckBuildOrderTable = ex.Message
                    GoTo NormalExit
                End Try
                Try
                    MyConnection.Close()
                Catch ex As Exception
                End Try
                ' Returns without the ALTER steps or the FixNulls pass.
                Return UniqueTable & " Table = Created"
            Else
                'In this case the table exists
                Try
                    MyConnection.Open()
                Catch ex As Exception
                    CheckBuildOrderTable = ex.Message
                    GoTo NormalExit
                End Try
                MyMsg = UniqueTable & " Table"
            End If
        End If

        'Add an AutoNumber Field
        TableCmd.CommandText = "ALTER TABLE " & UniqueTable & " ADD AutoNumber COUNTER constraint AutoNumber PRIMARY KEY  "
        Try
            TableCmd.ExecuteNonQuery()
            NotCreated = False
        Catch ex As Exception
            NotCreated = True
        End Try
        If NotCreated = False Then
            MyMsg = MyMsg & Chr(13) & "AutoNumber Field  Added "
        End If
        'Add an AutoNumber Field PRIMARY KEY
        If NotCreated = True Then
            TableCmd.CommandText = "ALTER TABLE " & UniqueTable & " ADD constraint AutoNumber PRIMARY KEY (AutoNumber) "
            Try
                TableCmd.ExecuteNonQuery()
                NotCreated = False
            Catch ex As Exception
                NotCreated = True
            End Try
            If NotCreated = False Then
                MyMsg = MyMsg & Chr(13) & "AutoNumber Field PRIMARY KEY Added "
            End If
        End If


        '----------------------------------------------
        'Add or Alter the Rest of the Fields
        '----------------------------------------------
        For Counter = 1 To Counter
            'Make an Alter Table Command String
            TableCmd.CommandText = "ALTER TABLE " & UniqueTable & " ADD " & SplitStringArray(Counter)
            Try
                TableCmd.ExecuteNonQuery()
                NotCreated = False
            Catch ex As Exception
                NotCreated = True
            End Try
            If NotCreated = False Then
                MyMsg = MyMsg & Chr(13) & SplitStringArray(Counter) & " Field  Added "
            End If
            ' The DATETIME and LOGICAL columns are altered when they already exist. BuildComment,
            ' POMemo and DropShipAddress are LONGTEXT and are only added.
            If InStr(SplitStringArray(Counter), "LONGTEXT") = 0 Then
                If NotCreated = True Then
                    TableCmd.CommandText = "ALTER TABLE " & UniqueTable & " ALTER COLUMN " & SplitStringArray(Counter)
                    Try
                        TableCmd.ExecuteNonQuery()
                        NotCreated = False
                    Catch ex As Exception
                        NotCreated = True
                    End Try
                End If
            End If
        Next

        Try
            MyConnection.Close()
        Catch ex As Exception
        End Try

        ' TotalPOCost is the only NOT NULL default 0 column here. The LOGICAL NOT NULL columns get
        ' no FixNulls pass.
        MyMsg &= FixNulls(TableCmd, myAdapter, myDataSet, UniqueTable, "TotalPOCost")


        If MyMsg = UniqueTable & " Table" Then
            MyMsg = UniqueTable & " Table = NO Changes"
        End If

        Return MyMsg

NormalExit:
    End Function

#End Region

End Class
End Namespace
#End Region
