' Reads, adds, edits and deletes rows of the RMA table through OleDb, with every method except
' CreateBlankRMADT building its own connection from ConnectionString3, command, adapter and
' DataSet, so no state is shared between calls. The lookup methods fill a DataSet table named
' "RMA" sorted by RMANum descending, and callers read it as Tables("RMA"). The write methods share
' one pattern: fill a DataSet with the target rows, change or add rows in memory, then attach an
' OleDbCommandBuilder and call Update so the adapter generates the INSERT, UPDATE or DELETE
' statements from the SELECT. Each RMA is stored as one row per item, with the header fields
' repeated on every row. WO_Open_Closed starts as "No Traveler" in AddRMA, becomes "Open" once a
' traveler number is attached, and then moves between "Closed" and "Open".
Namespace PRIDANIA
Public Class RMAInfo

    ''' <summary>
    ''' Field picks which column is searched. For the first four cases Num is passed unchanged as
    ''' the LIKE pattern, so the caller must supply any wildcards; without one, LIKE acts as an
    ''' exact match. The last two cases append "%" themselves, making a prefix search.
    ''' </summary>
    Public Function GetRMAInfo(ByVal Num As String, ByVal Field As String) As DataSet
        'This function will return a dataset that meets the criterea specified.

        Dim MyCommand As OleDb.OleDbCommand
        Dim strSQLCmd As String
        Dim MyConnection As OleDb.OleDbConnection
        Dim MyDataAdapter As New OleDb.OleDbDataAdapter
        Dim MyDataSet As New DataSet

        MyConnection = New OleDb.OleDbConnection(ConnectionString3)
        ' The "RMA" given to the constructor is only the initial command text; each Case below
        ' replaces it with a full SELECT.
        MyCommand = New OleDb.OleDbCommand("RMA", MyConnection)
        MyCommand.Connection = MyConnection

        Select Case Field
            Case "Stock #"
                ' If(Num, "") turns Nothing into an empty string so AddWithValue always receives a
                ' string value. OleDb parameters are positional, so the "?" name is ignored and
                ' only the order of Add calls matters.
                strSQLCmd = If(Num, "")
                MyCommand.CommandText = "SELECT * FROM RMA WHERE AssemblyNum LIKE ? ORDER BY RMANum DESC;"
                MyCommand.Parameters.AddWithValue("?", strSQLCmd)
            Case "Manf Part #"
                strSQLCmd = If(Num, "")
                MyCommand.CommandText = "SELECT * FROM RMA WHERE ManfPartNum LIKE ? ORDER BY RMANum DESC;"
                MyCommand.Parameters.AddWithValue("?", strSQLCmd)
            Case "Part Description"
                strSQLCmd = If(Num, "")
                MyCommand.CommandText = "SELECT * FROM RMA WHERE AssemblyName LIKE ? ORDER BY RMANum DESC;"
                MyCommand.Parameters.AddWithValue("?", strSQLCmd)
            Case "RMANum"
                strSQLCmd = If(Num, "")
                MyCommand.CommandText = "SELECT * FROM RMA WHERE RMANum LIKE ? ORDER BY RMANum DESC;"
                MyCommand.Parameters.AddWithValue("?", strSQLCmd)
            Case "CustomerName"
                ' For example Num "Ac" becomes "Ac%", matching "Acme" and "Acorn". If Num is
                ' Nothing, concatenation gives just "%", which matches every non-null
                ' CustomerName.
                strSQLCmd = Num & "%"
                MyCommand.CommandText = "SELECT * FROM RMA WHERE CustomerName LIKE ? ORDER BY RMANum DESC;"
                MyCommand.Parameters.AddWithValue("?", strSQLCmd)
            Case "CustomerOrderNum"
                strSQLCmd = Num & "%"
                MyCommand.CommandText = "SELECT * FROM RMA WHERE CustomerOrderNum LIKE ? ORDER BY RMANum DESC;"
                MyCommand.Parameters.AddWithValue("?", strSQLCmd)
        End Select

        MyDataAdapter.SelectCommand = MyCommand
        MyDataSet.Clear()
        ' Fill opens the closed connection itself and closes it again afterwards, so nothing here
        ' opens or disposes it.
        MyDataAdapter.Fill(MyDataSet, "RMA")
        Return MyDataSet
    End Function

    ''' <summary>
    ''' Unlike GetRMAInfo, the "ALL" cases ignore Num and filter only on traveler state, while the
    ''' last three cases use Num as the LIKE pattern.
    ''' </summary>
    Public Function GetRMAPrintInfo(ByVal Num As String, ByVal Field As String) As DataSet
        'This function will return a dataset that meets the criterea specified.

        Dim MyCommand As OleDb.OleDbCommand
        Dim strSQLCmd As String
        Dim MyConnection As OleDb.OleDbConnection
        Dim MyDataAdapter As New OleDb.OleDbDataAdapter
        Dim MyDataSet As New DataSet

        MyConnection = New OleDb.OleDbConnection(ConnectionString3)
        MyCommand = New OleDb.OleDbCommand("RMA", MyConnection)
        MyCommand.Connection = MyConnection

        Select Case Field
            Case "ALL"
                MyCommand.CommandText = "SELECT * FROM RMA ORDER BY RMANum DESC;"
            Case "ALL_WITH_TRAVELER"
                ' The IS NOT NULL and IS NULL cases split the table by whether
                ' MarkRMAWithTravelerNum has ever set WorkOrderTravelerNum on the row.
                MyCommand.CommandText = "SELECT * FROM RMA WHERE WorkOrderTravelerNum IS NOT NULL ORDER BY RMANum DESC;"
            Case "ALL_WITH_OPEN_TRAVELER"
                ' The status is a fixed literal, so it is spliced into the SQL with its quotes
                ' rather than passed as a parameter. Without a wildcard, this LIKE matches only
                ' rows whose value is exactly Open.
                strSQLCmd = "'Open'" 'Add single quotes
                MyCommand.CommandText = "SELECT * FROM RMA WHERE WO_Open_Closed LIKE " & strSQLCmd & " ORDER BY RMANum DESC;"
            Case "ALL_WITH_CLOSED_TRAVELER"
                strSQLCmd = "'Closed'" 'Add single quotes
                MyCommand.CommandText = "SELECT * FROM RMA WHERE WO_Open_Closed LIKE " & strSQLCmd & " ORDER BY RMANum DESC;"
            Case "ALL_WITH_NO_TRAVELER"
                MyCommand.CommandText = "SELECT * FROM RMA WHERE WorkOrderTravelerNum IS NULL ORDER BY RMANum DESC;"

            Case "WITH_CUSTOMER"
                strSQLCmd = If(Num, "")
                ' No "%" is appended here, unlike the "CustomerName" case in GetRMAInfo, so a
                ' prefix search requires the caller to include the wildcard in Num.
                MyCommand.CommandText = "SELECT * FROM RMA WHERE CustomerName LIKE ? ORDER BY RMANum DESC;"
                MyCommand.Parameters.AddWithValue("?", strSQLCmd)
            Case "STOCK#"
                strSQLCmd = If(Num, "")
                MyCommand.CommandText = "SELECT * FROM RMA WHERE AssemblyNum LIKE ? ORDER BY RMANum DESC;"
                MyCommand.Parameters.AddWithValue("?", strSQLCmd)

            Case "MANFPART#"
                strSQLCmd = If(Num, "")
                MyCommand.CommandText = "SELECT * FROM RMA WHERE ManfPartNum LIKE ? ORDER BY RMANum DESC;"
                MyCommand.Parameters.AddWithValue("?", strSQLCmd)
        End Select

        MyDataAdapter.SelectCommand = MyCommand
        MyDataSet.Clear()
        MyDataAdapter.Fill(MyDataSet, "RMA")
        Return MyDataSet
    End Function

    ''' <summary>
    ''' Returns the same rows and order as GetRMAPrintInfo with Field "ALL".
    ''' </summary>
    Public Function GetAllRMAInfo() As DataSet
        'This function will return a dataset of ALL RMA in the RMA file

        Dim MyCommand As OleDb.OleDbCommand
        Dim MyConnection As OleDb.OleDbConnection
        Dim MyDataAdapter As New OleDb.OleDbDataAdapter
        Dim MyDataSet As New DataSet

        MyConnection = New OleDb.OleDbConnection(ConnectionString3)
        MyCommand = New OleDb.OleDbCommand("RMA", MyConnection)
        MyCommand.Connection = MyConnection

        MyCommand.CommandText = "SELECT * FROM RMA  ORDER BY RMANum DESC;"

        MyDataAdapter.SelectCommand = MyCommand
        MyDataSet.Clear()
        MyDataAdapter.Fill(MyDataSet, "RMA")
        Return MyDataSet
    End Function

    ''' <summary>
    ''' Only creates an empty typed table from ReportDataset and never touches the database. Rows
    ''' are added by callers for report building.
    ''' </summary>
    Public Function CreateBlankRMADT() As DataTable
        'This function will create a blank DataTable used for creating reports.  It is assumed that the information is retrieved through a queary OUT of the table, the information is NOT being ADDED to the table.
        'This function is in RMAInfo because it is assumed that the information coming from other files will be added to this table.
        'The DataTable MUST be the same design as the RMA table.  The field names MUST be the same, and the data types MUST be the same or better.  IE, if the data type is text 50, it MUST be retrieved as a data type of text 50 or greater.
        Dim DT As New ReportDataset.RMADataTable

        Return DT
    End Function

    ''' <summary>
    ''' Inserts one RMA row for each row in DT. The header values passed in are copied onto every
    ''' new row, and the item columns AssemblyNum, AssemblyName, ItemComment, ItemQty and RevNum
    ''' come from the matching DT row. DT must contain those five columns, or reading Item by name
    ''' throws.
    ''' </summary>
    Public Sub AddRMA(ByVal RMANum As String, ByVal RMAName As String, _
        ByVal RMAComment As String, ByVal RMADateCreated As String, _
        ByVal CustomerName As String, ByVal DueDate As String, _
        ByVal UserDef1 As String, _
        ByVal UserDef2 As String, _
        ByVal UserDef3 As String, _
        ByVal UserDef4 As String, ByVal SerialNums As String, ByVal CustomerOrderNum As String, ByVal WorkStatus As String, _
        ByVal DT As DataTable)

        Dim MyCommand As OleDb.OleDbCommand
        Dim MyConnection As OleDb.OleDbConnection
        Dim MyDataAdapter As New OleDb.OleDbDataAdapter
        Dim MyDataSet As New DataSet
        Dim MyDataRowCollection As DataRowCollection
        Dim MyDataRow As DataRow
        Dim MyCommandBuilder As OleDb.OleDbCommandBuilder
        Dim ManfPartNum As String

        MyConnection = New OleDb.OleDbConnection(ConnectionString3)
        MyCommand = New OleDb.OleDbCommand("RMA", MyConnection)
        Dim APNI As New InventoryInfo
        Dim SQLCommand As String

        'Build a dummy SQL statement just so the Dataset can be filled with something.
        'It is much easier and quicker to add a NEW rowthrough the Dataset and Dataadapter
        'rather than through the actual SQL table.
        SQLCommand = "'---------------'" 'Add single quotes
        MyCommand.Connection = MyConnection
        ' The fill gives the DataSet the table's column schema, and gives the adapter a SELECT the
        ' CommandBuilder can later turn into an INSERT. Unless an RMA number equals that literal,
        ' no existing rows are loaded.
        MyCommand.CommandText = "SELECT * FROM RMA WHERE RMANum LIKE " & SQLCommand & "  ORDER BY AutoNumber ;"
        MyDataAdapter.SelectCommand = MyCommand
        MyDataSet.Clear()
        MyDataAdapter.Fill(MyDataSet, "RMA")
        MyDataRowCollection = MyDataSet.Tables("RMA").Rows
        'Add new information

        For a = 1 To DT.Rows.Count

            MyDataRow = MyDataSet.Tables("RMA").NewRow()

            ' Blank or whitespace-only values leave the column unset, so the new row keeps its
            ' default or DBNull. RMANum, RMAName, RMAComment and CustomerName are stored trimmed,
            ' while the dates, UserDef fields, SerialNum, CustomerOrderNum and WorkStatus are
            ' stored as given once they pass the blank test. Trim and Len treat Nothing as an
            ' empty string.
            If Len(Trim(RMANum)) > 0 Then MyDataRow("RMANum") = Trim(RMANum)
            If Len(Trim(RMAName)) > 0 Then MyDataRow("RMAName") = Trim(RMAName)
            If Len(Trim(RMAComment)) > 0 Then MyDataRow("RMAComment") = Trim(RMAComment)
            If Len(Trim(RMADateCreated)) > 0 Then MyDataRow("RMADateCreated") = RMADateCreated
            If Trim(CustomerName).Length > 0 Then MyDataRow("CustomerName") = Trim(CustomerName)
            If Trim(DueDate).Length > 0 Then MyDataRow("DueDate") = DueDate
            If Len(Trim(UserDef1)) > 0 Then MyDataRow("UserDef1") = UserDef1
            If Len(Trim(UserDef2)) > 0 Then MyDataRow("UserDef2") = UserDef2
            If Len(Trim(UserDef3)) > 0 Then MyDataRow("UserDef3") = UserDef3
            If Len(Trim(UserDef4)) > 0 Then MyDataRow("UserDef4") = UserDef4
            If Len(Trim(SerialNums)) > 0 Then MyDataRow("SerialNum") = SerialNums
            If Len(Trim(CustomerOrderNum)) > 0 Then MyDataRow("CustomerOrderNum") = CustomerOrderNum
            If Len(Trim(WorkStatus)) > 0 Then MyDataRow("WorkStatus") = WorkStatus
            ' Each item column is copied, trimmed, only when CheckNull does not flag the DT value.
            ' The loop counter runs from 1, so a - 1 is the zero-based row index.
            If Not CheckNull((DT.Rows(a - 1).Item("AssemblyNum"))) Then MyDataRow("AssemblyNum") = Trim(DT.Rows(a - 1).Item("AssemblyNum"))
            If Not CheckNull((DT.Rows(a - 1).Item("AssemblyName"))) Then MyDataRow("AssemblyName") = Trim(DT.Rows(a - 1).Item("AssemblyName"))
            If Not CheckNull((DT.Rows(a - 1).Item("ItemComment"))) Then MyDataRow("ItemComment") = Trim(DT.Rows(a - 1).Item("ItemComment"))
            If Not CheckNull((DT.Rows(a - 1).Item("ItemQty"))) Then MyDataRow("ItemQty") = Trim(DT.Rows(a - 1).Item("ItemQty"))
            If Not CheckNull((DT.Rows(a - 1).Item("RevNum"))) Then MyDataRow("RevNum") = Trim(DT.Rows(a - 1).Item("RevNum"))

            'Conditional statement to get the ManfPartNum.  If currently in inventory, assign this Manf Part Number
            ManfPartNum = ""
            ' The lookup goes to InventoryInfo once per item using the trimmed stock number, and a
            ' blank result leaves ManfPartNum unset on the row.
            If Not CheckNull((DT.Rows(a - 1).Item("AssemblyNum"))) Then ManfPartNum = APNI.GetInventoryManfPartNum(Trim(DT.Rows(a - 1).Item("AssemblyNum")))
            If Len(Trim(ManfPartNum)) > 0 Then
                MyDataRow("ManfPartNum") = ManfPartNum
            End If

            ' Every new row gets this status, which the ALL_WITH_OPEN_TRAVELER and
            ' ALL_WITH_CLOSED_TRAVELER filters do not match, until MarkRMAWithTravelerNum sets it
            ' to "Open".
            MyDataRow("WO_Open_Closed") = "No Traveler" 'No WO assigned yet, so obviously not open.

            ' Adding the row to the table's Rows collection marks it Added, and that is what makes
            ' Update issue an INSERT for it.
            MyDataRowCollection.Add(MyDataRow)          'Add the new row

            'Note that with SQL nothing is written to the SQL Database until the update is done below

        Next

        ' The builder registers itself with the adapter and generates the INSERT from the SELECT *
        ' text, so it must be created before Update is called.
        MyCommandBuilder = New OleDb.OleDbCommandBuilder(MyDataAdapter)
        MyDataAdapter.Update(MyDataSet, "RMA")

    End Sub

    ''' <summary>
    ''' Applies the same header values to every stored row of the RMA, one row per item. Blank
    ''' RMAName, ItemComment, RMAComment, UserDef1-4, SerialNum, CustomerOrderNum and WorkStatus
    ''' clear the column to DBNull, but blank CustomerName and DueDate keep their old values.
    ''' ItemComment is written to all item rows alike. Values are stored untrimmed.
    ''' </summary>
    Public Sub EditRMA(ByVal RMANum As String, ByVal RMAName As String, _
        ByVal RMAComment As String, ByVal CustomerName As String, ByVal DueDate As String, ByVal UserDef1 As String, _
                ByVal UserDef2 As String, ByVal UserDef3 As String, _
                ByVal UserDef4 As String, ByVal SerialNum As String, ByVal CustomerOrderNum As String, ByVal WorkStatus As String, ByVal ItemComment As String)

        Dim MyCommand As OleDb.OleDbCommand
        Dim MyCommandBuilder As OleDb.OleDbCommandBuilder
        Dim SQLCommand As String
        Dim MyConnection As OleDb.OleDbConnection
        Dim MyDataAdapter As New OleDb.OleDbDataAdapter
        Dim MyDataSet As New DataSet

        MyConnection = New OleDb.OleDbConnection(ConnectionString3)
        MyCommand = New OleDb.OleDbCommand("RMA", MyConnection)
        ' RMANum is the LIKE pattern, so a wildcard in it would select and edit rows of more than
        ' one RMA.
        SQLCommand = If(RMANum, "")
        MyCommand.Connection = MyConnection
        MyCommand.CommandText = "SELECT * FROM RMA WHERE RMANum LIKE ?  ORDER BY AutoNumber ;"
        MyCommand.Parameters.AddWithValue("?", SQLCommand)
        MyDataAdapter.SelectCommand = MyCommand
        MyDataSet.Clear()
        MyDataAdapter.Fill(MyDataSet, "RMA")

        ' When no row matches, the method returns without touching the database.
        If MyDataSet.Tables("RMA").Rows.Count = 0 Then
            Exit Sub
        End If

        For a = 1 To MyDataSet.Tables("RMA").Rows.Count
            MyDataSet.Tables("RMA").Rows(a - 1).BeginEdit()

            If Len(Trim(RMAName)) > 0 Then
                MyDataSet.Tables("RMA").Rows(a - 1).Item("RMAName") = RMAName
            Else 'Else null the field out
                MyDataSet.Tables("RMA").Rows(a - 1).Item("RMAName") = DBNull.Value
            End If

            If Len(Trim(ItemComment)) > 0 Then
                MyDataSet.Tables("RMA").Rows(a - 1).Item("ItemComment") = ItemComment
            Else 'Else null the field out
                MyDataSet.Tables("RMA").Rows(a - 1).Item("ItemComment") = DBNull.Value
            End If

            If Len(Trim(RMAComment)) > 0 Then
                MyDataSet.Tables("RMA").Rows(a - 1).Item("RMAComment") = RMAComment
            Else 'Else null the field out
                MyDataSet.Tables("RMA").Rows(a - 1).Item("RMAComment") = DBNull.Value
            End If

            ' There is no Else here, so an empty CustomerName can never erase the stored one.
            ' DueDate below behaves the same way.
            If Len(Trim(CustomerName)) > 0 Then
                MyDataSet.Tables("RMA").Rows(a - 1).Item("CustomerName") = CustomerName
            End If

            If Len(Trim(DueDate)) > 0 Then
                MyDataSet.Tables("RMA").Rows(a - 1).Item("DueDate") = DueDate
            End If

            If Len(Trim(UserDef1)) > 0 Then
                MyDataSet.Tables("RMA").Rows(a - 1).Item("UserDef1") = UserDef1
            Else 'Else null the field out
                MyDataSet.Tables("RMA").Rows(a - 1).Item("UserDef1") = DBNull.Value
            End If

            If Len(Trim(UserDef2)) > 0 Then
                MyDataSet.Tables("RMA").Rows(a - 1).Item("UserDef2") = UserDef2
            Else 'Else null the field out
                MyDataSet.Tables("RMA").Rows(a - 1).Item("UserDef2") = DBNull.Value
            End If

            If Len(Trim(UserDef3)) > 0 Then
                MyDataSet.Tables("RMA").Rows(a - 1).Item("UserDef3") = UserDef3
            Else 'Else null the field out
                MyDataSet.Tables("RMA").Rows(a - 1).Item("UserDef3") = DBNull.Value
            End If

            If Len(Trim(UserDef4)) > 0 Then
                MyDataSet.Tables("RMA").Rows(a - 1).Item("UserDef4") = UserDef4
            Else 'Else null the field out
                MyDataSet.Tables("RMA").Rows(a - 1).Item("UserDef4") = DBNull.Value
            End If

            If Len(Trim(SerialNum)) > 0 Then
                MyDataSet.Tables("RMA").Rows(a - 1).Item("SerialNum") = SerialNum
            Else 'Else null the field out
                MyDataSet.Tables("RMA").Rows(a - 1).Item("SerialNum") = DBNull.Value
            End If

            If Len(Trim(CustomerOrderNum)) > 0 Then
                MyDataSet.Tables("RMA").Rows(a - 1).Item("CustomerOrderNum") = CustomerOrderNum
            Else 'Else null the field out
                MyDataSet.Tables("RMA").Rows(a - 1).Item("CustomerOrderNum") = DBNull.Value
            End If

            If Len(Trim(WorkStatus)) > 0 Then
                MyDataSet.Tables("RMA").Rows(a - 1).Item("WorkStatus") = WorkStatus
            Else 'Else null the field out
                MyDataSet.Tables("RMA").Rows(a - 1).Item("WorkStatus") = DBNull.Value
            End If

            ' EndEdit commits the proposed values and leaves the row Modified, which Update turns
            ' into an UPDATE statement.
            MyDataSet.Tables("RMA").Rows(a - 1).EndEdit()
        Next

        'Aggregate the updates to the database
        MyCommandBuilder = New OleDb.OleDbCommandBuilder(MyDataAdapter)
        MyDataAdapter.Update(MyDataSet, "RMA")

    End Sub

    ''' <summary>
    ''' Changes only the first row of the RMA, the one with the lowest AutoNumber because of the
    ''' ascending sort. Any other item rows are left as they are. The values are written without
    ''' blank checks, so an empty string is stored as empty text rather than DBNull.
    ''' </summary>
    Public Sub EditRMAPartNum(ByVal RMANum As String, ByVal StockNum As String, _
        ByVal ManfPartNum As String, ByVal PartDescription As String, ByVal Qty As Integer)

        Dim MyCommand As OleDb.OleDbCommand
        Dim MyCommandBuilder As OleDb.OleDbCommandBuilder
        Dim SQLCommand As String
        Dim MyConnection As OleDb.OleDbConnection
        Dim MyDataAdapter As New OleDb.OleDbDataAdapter
        Dim MyDataSet As New DataSet

        MyConnection = New OleDb.OleDbConnection(ConnectionString3)
        MyCommand = New OleDb.OleDbCommand("RMA", MyConnection)
        SQLCommand = If(RMANum, "")
        MyCommand.Connection = MyConnection
        MyCommand.CommandText = "SELECT * FROM RMA WHERE RMANum LIKE ?  ORDER BY AutoNumber ;"
        MyCommand.Parameters.AddWithValue("?", SQLCommand)
        MyDataAdapter.SelectCommand = MyCommand
        MyDataSet.Clear()
        MyDataAdapter.Fill(MyDataSet, "RMA")

        If MyDataSet.Tables("RMA").Rows.Count = 0 Then
            Exit Sub
        End If

        MyDataSet.Tables("RMA").Rows(0).BeginEdit() 'Begin edit at the first occurance in the file.
        MyDataSet.Tables("RMA").Rows(0).Item("AssemblyNum") = StockNum
        MyDataSet.Tables("RMA").Rows(0).Item("AssemblyName") = PartDescription
        MyDataSet.Tables("RMA").Rows(0).Item("ManfPartNum") = ManfPartNum
        ' Qty is an Integer, so ItemQty here receives a number, while AddRMA copies a trimmed
        ' string into the same column.
        MyDataSet.Tables("RMA").Rows(0).Item("ItemQty") = Qty
        MyDataSet.Tables("RMA").Rows(0).EndEdit()

        'Aggregate the updates to the database
        MyCommandBuilder = New OleDb.OleDbCommandBuilder(MyDataAdapter)
        MyDataAdapter.Update(MyDataSet, "RMA")

    End Sub


    ''' <summary>
    ''' Removes every row of the RMA, one per item, in a single Update. As elsewhere, a wildcard in
    ''' RMANum widens the match.
    ''' </summary>
    Public Sub DeleteRMA(ByVal RMANum As String)

        Dim MyCommand As OleDb.OleDbCommand
        Dim MyCommandBuilder As OleDb.OleDbCommandBuilder
        Dim SQLCommand As String
        Dim MyConnection As OleDb.OleDbConnection
        Dim MyDataAdapter As New OleDb.OleDbDataAdapter
        Dim MyDataSet As New DataSet

        MyConnection = New OleDb.OleDbConnection(ConnectionString3)
        MyCommand = New OleDb.OleDbCommand("RMA", MyConnection)
        SQLCommand = If(RMANum, "")
        MyCommand.Connection = MyConnection
        MyCommand.CommandText = "SELECT * FROM RMA WHERE RMANum LIKE ?  ORDER BY AutoNumber ;"
        MyCommand.Parameters.AddWithValue("?", SQLCommand)
        MyDataAdapter.SelectCommand = MyCommand
        MyDataSet.Clear()
        MyDataAdapter.Fill(MyDataSet, "RMA")

        If MyDataSet.Tables("RMA").Rows.Count = 0 Then
            Exit Sub
        End If

        ' A forward loop by index works because Delete on a row loaded by Fill only marks it
        ' Deleted. The row stays in the collection until changes are accepted, so later indexes do
        ' not shift.
        For a = 1 To MyDataSet.Tables("RMA").Rows.Count
            MyDataSet.Tables("RMA").Rows(a - 1).Delete() 'Delete the information
        Next

        'Aggregate the updates to the database
        MyCommandBuilder = New OleDb.OleDbCommandBuilder(MyDataAdapter)
        MyDataAdapter.Update(MyDataSet, "RMA")

    End Sub

    ''' <summary>
    ''' Attaches the traveler number to every item row of the RMA, marks each one "Open", and stamps
    ''' WODateCreated. After this call the rows move from the ALL_WITH_NO_TRAVELER result to
    ''' ALL_WITH_TRAVELER and ALL_WITH_OPEN_TRAVELER.
    ''' </summary>
    Public Sub MarkRMAWithTravelerNum(ByVal RMANum As String, ByVal TravelerNum As String)

        Dim MyCommand As OleDb.OleDbCommand
        Dim MyCommandBuilder As OleDb.OleDbCommandBuilder
        Dim SQLCommand As String
        Dim MyConnection As OleDb.OleDbConnection
        Dim MyDataAdapter As New OleDb.OleDbDataAdapter
        Dim MyDataSet As New DataSet

        MyConnection = New OleDb.OleDbConnection(ConnectionString3)
        MyCommand = New OleDb.OleDbCommand("RMA", MyConnection)
        SQLCommand = If(RMANum, "")
        MyCommand.Connection = MyConnection
        MyCommand.CommandText = "SELECT * FROM RMA WHERE RMANum LIKE ?  ORDER BY AutoNumber ;"
        MyCommand.Parameters.AddWithValue("?", SQLCommand)
        MyDataAdapter.SelectCommand = MyCommand
        MyDataSet.Clear()
        MyDataAdapter.Fill(MyDataSet, "RMA")

        If MyDataSet.Tables("RMA").Rows.Count = 0 Then
            Exit Sub
        End If

        'Update the traveler info in the RMA table
        For a = 1 To MyDataSet.Tables("RMA").Rows.Count
            MyDataSet.Tables("RMA").Rows(a - 1).BeginEdit()
            MyDataSet.Tables("RMA").Rows(a - 1).Item("WorkOrderTravelerNum") = TravelerNum
            MyDataSet.Tables("RMA").Rows(a - 1).Item("WO_Open_Closed") = "Open"
            ' The timestamp is stored as text formatted with ComputerDateFormat, not as a date
            ' value, so its layout depends on that format string.
            MyDataSet.Tables("RMA").Rows(a - 1).Item("WODateCreated") = Format(Now, ComputerDateFormat)
            MyDataSet.Tables("RMA").Rows(a - 1).EndEdit()
        Next

        'Aggregate the updates to the database
        MyCommandBuilder = New OleDb.OleDbCommandBuilder(MyDataAdapter)
        MyDataAdapter.Update(MyDataSet, "RMA")

    End Sub

    ''' <summary>
    ''' Closing leaves WorkOrderTravelerNum and WODateCreated unchanged, so the rows still count as
    ''' ALL_WITH_TRAVELER and now match ALL_WITH_CLOSED_TRAVELER.
    ''' </summary>
    Public Sub MarkRMAWithTravelerClosed(ByVal TravelerNum As String)
        'This sub will take the TravelerNum and find the RMA with this traveler and will mark the RMA as closed

        Dim MyCommand As OleDb.OleDbCommand
        Dim MyCommandBuilder As OleDb.OleDbCommandBuilder
        Dim SQLCommand As String
        Dim MyConnection As OleDb.OleDbConnection
        Dim MyDataAdapter As New OleDb.OleDbDataAdapter
        Dim MyDataSet As New DataSet

        MyConnection = New OleDb.OleDbConnection(ConnectionString3)
        MyCommand = New OleDb.OleDbCommand("RMA", MyConnection)
        SQLCommand = If(TravelerNum, "")
        MyCommand.Connection = MyConnection
        ' The search key is the traveler number, not RMANum, so every RMA row carrying this
        ' traveler is updated.
        MyCommand.CommandText = "SELECT * FROM RMA WHERE WorkOrderTravelerNum LIKE ?  ORDER BY AutoNumber ;"
        MyCommand.Parameters.AddWithValue("?", SQLCommand)
        MyDataAdapter.SelectCommand = MyCommand
        MyDataSet.Clear()
        MyDataAdapter.Fill(MyDataSet, "RMA")

        If MyDataSet.Tables("RMA").Rows.Count = 0 Then
            Exit Sub
        End If

        'Update the traveler status in the RMA table
        For a = 1 To MyDataSet.Tables("RMA").Rows.Count
            MyDataSet.Tables("RMA").Rows(a - 1).BeginEdit()
            MyDataSet.Tables("RMA").Rows(a - 1).Item("WO_Open_Closed") = "Closed"
            MyDataSet.Tables("RMA").Rows(a - 1).Item("WODateClosed") = Format(Now, ComputerDateFormat)
            MyDataSet.Tables("RMA").Rows(a - 1).EndEdit()
        Next

        'Aggregate the updates to the database
        MyCommandBuilder = New OleDb.OleDbCommandBuilder(MyDataAdapter)
        MyDataAdapter.Update(MyDataSet, "RMA")

    End Sub

    ''' <summary>
    ''' Reopening overwrites WODateCreated with the current time and leaves WODateClosed at its
    ''' earlier value. A reopened row can therefore hold a close date that is older than its
    ''' creation date.
    ''' </summary>
    Public Sub MarkRMAWithTravelerOpened(ByVal TravelerNum As String)
        'This sub will take the TravelerNum and find the RMA with this traveler and will mark the RMA as open

        Dim MyCommand As OleDb.OleDbCommand
        Dim MyCommandBuilder As OleDb.OleDbCommandBuilder
        Dim SQLCommand As String
        Dim MyConnection As OleDb.OleDbConnection
        Dim MyDataAdapter As New OleDb.OleDbDataAdapter
        Dim MyDataSet As New DataSet

        MyConnection = New OleDb.OleDbConnection(ConnectionString3)
        MyCommand = New OleDb.OleDbCommand("RMA", MyConnection)
        SQLCommand = If(TravelerNum, "")
        MyCommand.Connection = MyConnection

        MyCommand.CommandText = "SELECT * FROM RMA WHERE WorkOrderTravelerNum LIKE ?  ORDER BY AutoNumber ;"
        MyCommand.Parameters.AddWithValue("?", SQLCommand)

        MyDataAdapter.SelectCommand = MyCommand
        MyDataSet.Clear()
        MyDataAdapter.Fill(MyDataSet, "RMA")

        If MyDataSet.Tables("RMA").Rows.Count = 0 Then
            Exit Sub
        End If

        'Update the traveler status in the RMA table
        For a = 1 To MyDataSet.Tables("RMA").Rows.Count
            MyDataSet.Tables("RMA").Rows(a - 1).BeginEdit()
            ' "Open" is the same literal that MarkRMAWithTravelerNum writes and that the
            ' ALL_WITH_OPEN_TRAVELER filter matches exactly, so the spelling must stay identical
            ' in all three places.
            MyDataSet.Tables("RMA").Rows(a - 1).Item("WO_Open_Closed") = "Open"
            MyDataSet.Tables("RMA").Rows(a - 1).Item("WODateCreated") = Format(Now, ComputerDateFormat)
            MyDataSet.Tables("RMA").Rows(a - 1).EndEdit()
        Next

        'Aggregate the updates to the database
        MyCommandBuilder = New OleDb.OleDbCommandBuilder(MyDataAdapter)
        MyDataAdapter.Update(MyDataSet, "RMA")

    End Sub

End Class
End Namespace
