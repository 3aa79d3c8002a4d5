' Checks the RMA table on the SQL Server database and brings it in line with a built-in column
' list. When the table is missing it is created from a CREATE TABLE script; otherwise each column
' of that script is added, or altered if adding fails. The same script is split on commas into
' per-column definitions, which drive both the alter loop and the schema listing. DropConstraint
' and AlterColumnText serve that loop, which holds the connection open while they run, and each
' step appends to one message string that the function returns.
Namespace PRIDANIA
Partial Public Class UpgradeSQLTableFields
#Region "RMA Table"
    Function CheckRMATable() As String
        Dim TempDataAdapter As SqlClient.SqlDataAdapter
        Dim TempDataSet As DataSet
        Dim TempCommand1, TempCommand2 As SqlClient.SqlCommand
        Dim TempConnection As SqlClient.SqlConnection
        Dim tempTableName As String

        Dim TempError As Boolean
        Dim TempNum As Long

        Dim TempMessage As String

        Dim tempStr As String
        Dim tempint As Integer

        Dim MyConnectionStrings As New ConnectionStrings

        Dim MyStrings(10) As String

        ' Index 3 of the owner connection strings is the one used by every command here.
        MyStrings = MyConnectionStrings.ReadSQLDBOwnerConnectionStrings

        tempTableName = "RMA"

        TempDataAdapter = New SqlClient.SqlDataAdapter
        TempDataSet = New DataSet
        TempConnection = New SqlClient.SqlConnection(MyStrings(3))
        TempCommand1 = New SqlClient.SqlCommand(tempTableName, TempConnection)
        TempCommand2 = New SqlClient.SqlCommand(tempTableName, TempConnection)
        TempCommand1.Connection = TempConnection
        TempCommand2.Connection = TempConnection

        TempCommand1.CommandText = "SELECT * FROM " & tempTableName
        TempDataAdapter.SelectCommand = TempCommand1
        TempDataSet.Clear()

        TempNum = 0

        'Create Table script   
        TempCommand2.CommandText = "CREATE TABLE Assembly_Sql.dbo.RMA (" & _
        "AutoNumber int IDENTITY(1,1) NOT NULL PRIMARY KEY  " & _
        ", RMANum nvarchar(20) NULL " & _
        ", RMAName nvarchar(100) NULL " & _
        ", RMAComment ntext NULL " & _
        ", RMADateCreated  smalldatetime NULL " & _
        ", CustomerName nvarchar(60) NULL " & _
        ", DueDate smalldatetime NULL " & _
        ", UserDef1 nvarchar(40) NULL " & _
        ", UserDef2 nvarchar(40) NULL " & _
        ", UserDef3 nvarchar(40) NULL " & _
        ", UserDef4 nvarchar(40) NULL " & _
        ", SerialNum ntext NULL " & _
        ", LogoImage image NULL " & _
        ", CustomerOrderNum  nvarchar(20) NULL " & _
        ", WorkStatus nvarchar(20) NULL " & _
        ", AssemblyNum nvarchar(25) NULL " & _
        ", AssemblyName nvarchar(100) NULL " & _
        ", RevNum nvarchar(15) NULL " & _
        ", ItemQty INT NOT NULL default 0 " & _
        ", ItemComment ntext NULL " & _
        ", WorkOrderTravelerNum nvarchar(55) NULL " & _
        ", ManfPartNum nvarchar(40) NULL " & _
        ", WO_Open_Closed nvarchar(15) NULL , " & _
        "WODateCreated smalldatetime NULL , WODateClosed smalldatetime NULL ) "
        Dim FieldStr As String
        FieldStr = TempCommand2.CommandText

        ' ADD fields here
        Dim FieldList() As String
        Dim Counter As Integer
        Dim Len1 As Integer
        ' Splitting on commas gives one column definition per element, except that IDENTITY(1,1)
        ' is cut in two. Element 0 holds the CREATE header up to "IDENTITY(1" and element 1 holds
        ' the rest of the key, so the join below rejoins them; with 26 elements, Len1 is 25.
        FieldList = FieldStr.Split(",")
        Len1 = FieldList.GetUpperBound(0)
        ' The last element is " WODateClosed smalldatetime NULL ) ", which trims to 33 characters.
        ' Keeping the first 32 characters of the untrimmed text drops the closing " )" and leaves
        ' a plain column definition.
        FieldList(Len1) = Mid(FieldList(Len1), 1, (Len(Trim(FieldList(Len1))) - 1))
        FieldList(0) = FieldList(0) & "," & FieldList(1)
        ' Element 19 is the ItemQty column, replaced by a form whose default is a constraint named
        ' ItemQty; this is the text both the ADD loop and the schema listing use.
        FieldList(19) = " ItemQty int NOT NULL CONSTRAINT ItemQty DEFAULT (0)"

        ' When GetDatabaseSchema is True the database is never touched: the header element and
        ' elements 2 to Len1 are returned joined by carriage returns.
        If GetDatabaseSchema = True Then
            tempStr = FieldList(0)
            For Counter = 2 To Len1
                tempStr = tempStr & vbCr & FieldList(Counter)
            Next
            CheckRMATable = tempStr
            Exit Function
        End If


        Try
            ' Fill opens and closes the connection itself, so the later steps open it explicitly.
            ' Success leads to the alter branch; any error other than 208 returns its message.
            TempDataAdapter.Fill(TempDataSet, tempTableName)
        Catch aErr As Exception
            ' Exceptions that are not SQL errors leave TempNum at 0, so the check below returns
            ' their message.
            If TypeOf aErr Is SqlClient.SqlException Then TempNum = CType(aErr, SqlClient.SqlException).Number
            If TempNum <> 208 Then Return aErr.Message
        End Try


        If TempNum = 208 Then   ' invalid object name  
            Try
                TempConnection.Open()
            Catch eErr As Exception
                TempMessage = eErr.Message
                GoTo ErrorHandler
            End Try

            ' Create New Table
            Try
                ' Any failure here closes the connection before leaving with the error text.
                TempCommand2.ExecuteNonQuery()
            Catch aErr As Exception
                TempConnection.Close()
                TempMessage = aErr.Message
                GoTo ErrorHandler
            End Try
            Try
                TempConnection.Close()
            Catch aErr As Exception

            End Try

            TempMessage = tempTableName & " Table = Created"

        Else

            Try
                TempConnection.Open()
            Catch eErr As Exception
                TempMessage = eErr.Message
                GoTo ErrorHandler
            End Try
            TempMessage = tempTableName & " Table"
            ' Only elements 2 onward are tried, so the identity key held in elements 0 and 1 is
            ' never added or altered.
            For tempint = 2 To Len1
                TempCommand1.CommandText = "ALTER TABLE " & tempTableName & " ADD " & FieldList(tempint)
                Try
                    TempCommand1.ExecuteNonQuery()
                    TempError = False
                Catch xErr As Exception
                    TempError = True
                End Try
                If TempError = False Then
                    TempMessage = TempMessage & vbCr & FieldList(tempint) & " Field  Added "
                End If
                ' ADD fails when the column already exists, among other reasons. The fallback
                ' ALTER COLUMN uses the definition without its default, so " ItemQty int NOT NULL
                ' CONSTRAINT ItemQty DEFAULT (0)" becomes " ItemQty int NOT NULL". Its outcome
                ' never reaches the message.
                If TempError = True Then
                    TempCommand1.CommandText = "ALTER TABLE " & tempTableName & " ALTER COLUMN " & AlterColumnText(FieldList(tempint))

                    Try
                        TempCommand1.ExecuteNonQuery()
                        TempError = False
                    Catch xErr As Exception
                        TempError = True
                    End Try
                End If
                ' Runs for every column whether or not ADD or ALTER succeeded, on the same open
                ' connection and command.
                DropConstraint(FieldList(tempint), tempTableName, TempCommand1, TempMessage)
            Next

            Try
                TempConnection.Close()
            Catch eErr As Exception

            End Try

            ' The message is still the bare header only when no field was added and no constraint
            ' was dropped.
            If TempMessage = (tempTableName & " Table") Then
                TempMessage = tempTableName & " Table = NO Changes"
            End If

        End If
        Return TempMessage

' Reached only from the open and create failures, with TempMessage holding the exception text.
ErrorHandler:

        Return TempMessage

    End Function


    ''' <summary>
    ''' Drops the zero-length check constraint SSMA_CC$table$column$disallow_zero_length for a
    ''' nullable column. The column name is the text from the second character up to the next space,
    ''' so " RMANum nvarchar(20) NULL " gives RMANum. Comm must already be on an open connection,
    ''' and its CommandText is left overwritten.
    ''' </summary>
    Public Sub DropConstraint(ByVal Field As String, ByVal TableName As String, ByRef Comm As SqlClient.SqlCommand, ByRef ReturnMsg As String)
        Dim TempError As Boolean
        Dim Field1 As String
        Dim Temp2 As Integer
        Field1 = ""
        ' The search is case-sensitive, so only definitions containing upper-case "NOT NULL" are
        ' skipped.
        If InStr(Field, "NOT NULL", CompareMethod.Binary) = 0 Then
            Try
                Field1 = Mid(Field, 2, Len(Field))

                Temp2 = InStr(Field1, " ", CompareMethod.Binary)
                ' If no space follows the name, the length passed to Mid is negative and Mid
                ' throws, which the catch handles like a failed drop.
                Field1 = Mid(Field1, 1, Temp2 - 1)
                Comm.CommandText = "ALTER TABLE " & TableName & " DROP CONSTRAINT SSMA_CC$" & TableName & "$" & Field1 & "$disallow_zero_length"
                Comm.ExecuteNonQuery()
                TempError = False
            Catch aErr As Exception
                ' A missing constraint or any other error is ignored; only a successful drop is
                ' appended to ReturnMsg.
                TempError = True
            End Try
            If TempError = False Then
                ReturnMsg = ReturnMsg & vbCr & " " & "DROP CONSTRAINT SSMA_CC$" & TableName & "$" & Field1 & "$disallow_zero_length"
            End If
        End If
        ' Lets the application process pending window messages between columns.
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' A column definition without its DEFAULT clause, named or not, which ALTER COLUMN does not take.
    ''' </summary>
    Public Function AlterColumnText(ByVal Field As String) As String
        ' Cuts at the first " CONSTRAINT ", then at the first " default " in any letter case,
        ' keeping the text before each cut; a field with neither is returned unchanged.
        Return Split(Split(Field, " CONSTRAINT ")(0), " default ", -1, CompareMethod.Text)(0)
    End Function

#End Region

End Class
End Namespace
