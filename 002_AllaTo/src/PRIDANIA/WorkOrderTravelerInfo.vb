' Reads and writes the work order traveler tables through OleDb: the WorkOrderTraveler header,
' WorkOrderTravelerItems, the FAA8130 form table and the settings row in WOTravelerItemInfoBox.
' Every database method follows one pattern. It builds a SELECT on a new connection made from a
' GlobalS connection string and fills a DataSet. For writes, it then changes DataRows and lets an
' OleDbCommandBuilder derive the commands for the adapter's Update. In the items table,
' OperationName and ProcessSignoffName tell item, operation and sign-off rows apart, and the query
' methods filter on them. Operation and sign-off rows are copied from item rows already stored, so
' AddWorkOrderTravelerItems must run before the two template methods, which otherwise exit without
' writing. Signature images are read as byte arrays from files under GlobalS.SystemImageDir.
Imports System.IO
Imports System.Data.OleDb

Namespace PRIDANIA
''' <summary>
''' Keeps no fields: each method makes its own connection, command, adapter and DataSet, so nothing
''' carries over from one call to the next.
''' </summary>
Public Class WorkOrderTravelerInfo


    ''' <summary>
    ''' Returns every row of WOTravelerItemInfoBox ordered by AutoNumber, in a table of that name;
    ''' SaveAllInfo writes only the first of these rows.
    ''' </summary>
    Public Function GetAllItemBoxInfo() As System.Data.DataSet
        Dim myConnection1 As OleDbConnection
        Dim myCommand1 As OleDbCommand
        Dim myDataAdapter1 As New OleDbDataAdapter
        Dim myDataSet1 As New DataSet

        ' This settings table is reached through ConnectionString1, while every other table method
        ' here uses ConnectionString3, so the two may point at different databases.
        myConnection1 = New OleDbConnection(GlobalS.ConnectionString1)
        ' The text passed to the constructor is replaced by the SELECT set on CommandText below;
        ' only the connection argument takes effect.
        myCommand1 = New OleDbCommand("WOTravelerItemInfoBox", myConnection1)

        myCommand1.Connection = myConnection1

        myCommand1.CommandText = "SELECT * FROM WOTravelerItemInfoBox ORDER BY AutoNumber ;"
        myDataAdapter1.SelectCommand = myCommand1


        myDataSet1.Clear()

        ' Fill opens the closed connection itself and closes it again when done, which is why no
        ' Open or Close call appears anywhere in this class.
        myDataAdapter1.Fill(myDataSet1, "WOTravelerItemInfoBox")


        '------------------returns DataSet 1
        Return myDataSet1

    End Function

    ''' <summary>
    ''' Stores which fields appear in the item info box, plus up to four user-defined labels with
    ''' their link targets. It updates the first settings row if one exists, or inserts one if the
    ''' table is empty, so at most one row is written per call.
    ''' </summary>
    Public Sub SaveAllInfo(ByVal UsePn As Boolean, ByVal usePd As Boolean, ByVal useMn As Boolean, ByVal UseSn As Boolean, ByVal UseDef1 As Boolean, ByVal UseDef2 As Boolean, ByVal UseDef3 As Boolean, ByVal UseDef4 As Boolean, ByVal Def1 As String, ByVal Def2 As String, ByVal Def3 As String, ByVal Def4 As String, ByVal Def1LinkTo As String, _
ByVal Def2LinkTo As String, ByVal Def3LinkTo As String, ByVal Def4LinkTo As String)
        Dim myConnection1 As OleDbConnection
        Dim myCommand1 As OleDbCommand
        Dim myDataRow As DataRow
        Dim myDataRows As DataRowCollection
        Dim myDataAdapter1 As New OleDbDataAdapter
        Dim myDataSet1 As New DataSet

        myConnection1 = New OleDbConnection(GlobalS.ConnectionString1)
        myCommand1 = New OleDbCommand("WOTravelerItemInfoBox", myConnection1)

        myCommand1.Connection = myConnection1

        myCommand1.CommandText = "SELECT * FROM WOTravelerItemInfoBox ORDER BY AutoNumber ;"
        myDataAdapter1.SelectCommand = myCommand1


        myDataSet1.Clear()

        myDataAdapter1.Fill(myDataSet1, "WOTravelerItemInfoBox")

        ' The row count decides between editing and inserting; with two or more rows present, only
        ' Rows(0), the one with the lowest AutoNumber, is changed.
        If myDataSet1.Tables("WOTravelerItemInfoBox").Rows.Count > 0 Then
            ' BeginEdit holds the new values as proposed until EndEdit, after which the row is
            ' marked Modified, so Update turns it into an UPDATE statement.
            myDataSet1.Tables("WOTravelerItemInfoBox").Rows(0).BeginEdit()


            myDataSet1.Tables("WOTravelerItemInfoBox").Rows(0).Item("IncludePartNum") = UsePn
            myDataSet1.Tables("WOTravelerItemInfoBox").Rows(0).Item("IncludePartDescription") = usePd
            myDataSet1.Tables("WOTravelerItemInfoBox").Rows(0).Item("IncludeManfName") = useMn
            myDataSet1.Tables("WOTravelerItemInfoBox").Rows(0).Item("IncludeSerialNum") = UseSn
            myDataSet1.Tables("WOTravelerItemInfoBox").Rows(0).Item("IncludeUserDef1") = UseDef1
            myDataSet1.Tables("WOTravelerItemInfoBox").Rows(0).Item("IncludeUserDef2") = UseDef2
            myDataSet1.Tables("WOTravelerItemInfoBox").Rows(0).Item("IncludeUserDef3") = UseDef3
            myDataSet1.Tables("WOTravelerItemInfoBox").Rows(0).Item("IncludeUserDef4") = UseDef4

            ' Trim of Nothing yields an empty string in Visual Basic, so a Nothing, empty or
            ' all-space label counts as blank and Nothing is assigned in place of the old text; a
            ' non-blank label is stored untrimmed, spaces included.
            If Len(Trim(Def1)) > 0 Then
                myDataSet1.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef1") = Def1
            Else
                myDataSet1.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef1") = Nothing
            End If
            If Len(Trim(Def2)) > 0 Then
                myDataSet1.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef2") = Def2
            Else
                myDataSet1.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef2") = Nothing
            End If
            If Len(Trim(Def3)) > 0 Then
                myDataSet1.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef3") = Def3
            Else
                myDataSet1.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef3") = Nothing
            End If
            If Len(Trim(Def4)) > 0 Then
                myDataSet1.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef4") = Def4
            Else
                myDataSet1.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef4") = Nothing
            End If
            If Len(Trim(Def1LinkTo)) > 0 Then
                myDataSet1.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef1LinkTo") = Def1LinkTo
            Else
                myDataSet1.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef1LinkTo") = Nothing
            End If
            If Len(Trim(Def2LinkTo)) > 0 Then
                myDataSet1.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef2LinkTo") = Def2LinkTo
            Else
                myDataSet1.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef2LinkTo") = Nothing
            End If
            If Len(Trim(Def3LinkTo)) > 0 Then
                myDataSet1.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef3LinkTo") = Def3LinkTo
            Else
                myDataSet1.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef3LinkTo") = Nothing
            End If
            If Len(Trim(Def4LinkTo)) > 0 Then
                myDataSet1.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef4LinkTo") = Def4LinkTo
            Else
                myDataSet1.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef4LinkTo") = Nothing
            End If

            myDataSet1.Tables("WOTravelerItemInfoBox").Rows(0).EndEdit()

            ' The command builder reads the adapter's SELECT to generate the UPDATE, INSERT and
            ' DELETE commands. It must exist before Update runs, and its UPDATE and DELETE need a
            ' primary key or unique column among the selected columns.
            Dim myCommandBuilder2 As New OleDbCommandBuilder(myDataAdapter1)
            ' Update writes only rows whose state is not Unchanged, here the single edited row,
            ' and opens and closes the connection the same way Fill does.
            myDataAdapter1.Update(myDataSet1, "WOTravelerItemInfoBox")
        Else

            ' The filled table is empty in this branch but still carries the table's columns, so
            ' NewRow yields a row of the right shape, which stays detached until it is added
            ' below.
            myDataRows = myDataSet1.Tables("WOTravelerItemInfoBox").Rows
            myDataRow = myDataSet1.Tables("WOTravelerItemInfoBox").NewRow

            myDataRow.Item("IncludePartNum") = UsePn
            myDataRow.Item("IncludePartDescription") = usePd
            myDataRow.Item("IncludeManfName") = useMn
            myDataRow.Item("IncludeSerialNum") = UseSn
            myDataRow.Item("IncludeUserDef1") = UseDef1
            myDataRow.Item("IncludeUserDef2") = UseDef2
            myDataRow.Item("IncludeUserDef3") = UseDef3
            myDataRow.Item("IncludeUserDef4") = UseDef4

            ' Unlike the edit branch, blank labels are left unset here, so those columns take
            ' whatever default the new row or the database supplies.
            If Len(Trim(Def1)) > 0 Then
                myDataRow.Item("UserDef1") = Def1
            End If
            If Len(Trim(Def2)) > 0 Then
                myDataRow.Item("UserDef2") = Def2
            End If
            If Len(Trim(Def3)) > 0 Then
                myDataRow.Item("UserDef3") = Def3
            End If
            If Len(Trim(Def4)) > 0 Then
                myDataRow.Item("UserDef4") = Def4
            End If
            If Len(Trim(Def1LinkTo)) > 0 Then
                myDataRow.Item("UserDef1LinkTo") = Def1LinkTo
            Else
                ' A blank link target is stored as the text No Link when inserting, whereas the
                ' edit branch above assigns Nothing for the same input, so the stored value for a
                ' blank link depends on whether the row already existed.
                myDataRow.Item("UserDef1LinkTo") = "No Link"
            End If
            If Len(Trim(Def2LinkTo)) > 0 Then
                myDataRow.Item("UserDef2LinkTo") = Def2LinkTo
            Else
                myDataRow.Item("UserDef2LinkTo") = "No Link"
            End If
            If Len(Trim(Def3LinkTo)) > 0 Then
                myDataRow.Item("UserDef3LinkTo") = Def3LinkTo
            Else
                myDataRow.Item("UserDef3LinkTo") = "No Link"
            End If
            If Len(Trim(Def4LinkTo)) > 0 Then
                myDataRow.Item("UserDef4LinkTo") = Def4LinkTo
            Else
                myDataRow.Item("UserDef4LinkTo") = "No Link"
            End If

            '-------------------add to the database
            myDataRows.Add(myDataRow)
            ' Adding the row marks it Added, so this Update issues a single INSERT built by the
            ' command builder.
            Dim myCommandBuilder As New OleDbCommandBuilder(myDataAdapter1)
            myDataAdapter1.Update(myDataSet1, "WOTravelerItemInfoBox")

        End If

    End Sub

    ''' <summary>
    ''' Each of these factories returns a new, empty typed table from ReportDataset, giving the
    ''' caller a table with fixed columns to fill; no rows are loaded and no database is touched.
    ''' </summary>
    Public Function CreateBlankWorkOrderItemsDT() As DataTable

        Dim TempDT As DataTable

        TempDT = New ReportDataset.WorkOrderTravelerItemsDataTable()

        Return TempDT

    End Function
    Public Function CreateBlankStartStopDT() As DataTable

        Dim TempDT As DataTable

        TempDT = New ReportDataset.TravelerStartStopDataTable()

        Return TempDT

    End Function
    ''' <summary>
    ''' The sign-off factory returns the WorkOrderTravelerItems1 table type, so sign-off data uses
    ''' the column layout of that second items table.
    ''' </summary>
    Public Function CreateBlankWorkOrderSignOffDT() As DataTable

        Dim TempDT As DataTable

        TempDT = New ReportDataset.WorkOrderTravelerItems1DataTable()

        Return TempDT

    End Function

    Public Function CreateBlankWorkOrderTravelerReqDT() As DataTable

        Dim TempDT As DataTable

        TempDT = New ReportDataset.WorkOrderTravelerReqInfoDataTable()

        Return TempDT

    End Function


    '-----------will add a work order travelr in database, db properly sets other fields to default values
    Public Sub AddWorkOrderTraveler(ByVal WorkOrderTravelerNum As String, ByVal WorkOrderTravelerName As String, ByVal WOComment As String, ByVal WODateCreated As String, ByVal CustomerName As String, ByVal DueDate As String, _
ByVal UserDef1 As String, ByVal UserDef2 As String, ByVal UserDef3 As String, ByVal UserDef4 As String, ByVal SerialNums As String, ByVal CustomerOrderNum As String, _
ByVal WorkStatus As String)
        Dim myConnection1 As OleDbConnection
        Dim myCommand1 As OleDbCommand
        Dim myDataRow As DataRow
        Dim myDataRows As DataRowCollection
        Dim myDataAdapter1 As New OleDbDataAdapter
        Dim myDataSet1 As New DataSet
        Dim s1 As String


        ' Inserts one header row. The table is filled first only so that the DataSet knows its
        ' columns and the command builder has a SELECT from which to derive the INSERT.
        myConnection1 = New OleDbConnection(GlobalS.ConnectionString3)
        myCommand1 = New OleDbCommand("WorkOrderTraveler", myConnection1)

        ' The fixed dash string serves as the LIKE pattern, so the Fill matches only rows whose
        ' number is that literal text; any such rows stay Unchanged and are not written back.
        s1 = "'" & "---------------" & "'"
        myCommand1.Connection = myConnection1

        myCommand1.CommandText = "SELECT * FROM WorkOrderTraveler WHERE WorkOrderTravelerNum LIKE " & s1 & "  ORDER BY AutoNumber ;"
        myDataAdapter1.SelectCommand = myCommand1


        myDataSet1.Clear()

        myDataAdapter1.Fill(myDataSet1, "WorkOrderTraveler")

        myDataRows = myDataSet1.Tables("WorkOrderTraveler").Rows
        myDataRow = myDataSet1.Tables("WorkOrderTraveler").NewRow

        ' Blank inputs are skipped so the column keeps its default. The number, name, comment and
        ' customer name are trimmed, so " 42 " becomes "42", while the dates, user fields, serial
        ' numbers, order number and status are stored as passed.
        If Len(Trim(WorkOrderTravelerNum)) > 0 Then
            myDataRow.Item("WorkOrderTravelerNum") = Trim(WorkOrderTravelerNum)
        End If
        If Len(Trim(WorkOrderTravelerName)) > 0 Then
            myDataRow.Item("WorkOrderTravelerName") = Trim(WorkOrderTravelerName)
        End If
        If Len(Trim(WOComment)) > 0 Then
            myDataRow.Item("WOComment") = Trim(WOComment)
        End If
        ' The dates arrive as strings and are assigned as they are; converting them to the
        ' column's type is left to the DataRow and the database.
        If Len(Trim(WODateCreated)) > 0 Then
            myDataRow.Item("WODateCreated") = WODateCreated
        End If

        If Len(Trim(CustomerName)) > 0 Then
            myDataRow.Item("CustomerName") = Trim(CustomerName)
        End If
        If Len(Trim(DueDate)) > 0 Then
            myDataRow.Item("DueDate") = DueDate
        End If
        If Len(Trim(UserDef1)) > 0 Then
            myDataRow.Item("UserDef1") = UserDef1
        End If
        If Len(Trim(UserDef2)) > 0 Then
            myDataRow.Item("UserDef2") = UserDef2
        End If
        If Len(Trim(UserDef3)) > 0 Then
            myDataRow.Item("UserDef3") = UserDef3
        End If
        If Len(Trim(UserDef4)) > 0 Then
            myDataRow.Item("UserDef4") = UserDef4
        End If
        If Len(Trim(SerialNums)) > 0 Then
            ' The SerialNums parameter fills the SerialNum column, the same column
            ' EditWorkOrderTraveler later writes.
            myDataRow.Item("SerialNum") = SerialNums
        End If
        If Len(Trim(CustomerOrderNum)) > 0 Then
            myDataRow.Item("CustomerOrderNum") = CustomerOrderNum
        End If
        If Len(Trim(WorkStatus)) > 0 Then
            myDataRow.Item("WorkStatus") = WorkStatus
        End If

        ' Totals begin at zero and are later replaced, not added to, by
        ' EditWorkOrderTravelerTotalHrs.
        myDataRow.Item("WOTotalHours") = 0
        myDataRow.Item("WOTotalCost") = 0

        ' A new traveler starts open; CloseWorkOrderTraveler sets this flag to True and
        ' ReOpenWorkOrderTraveler sets it back to False.
        myDataRow.Item("WOClosed") = False

        '-------------------add to the database
        myDataRows.Add(myDataRow)
        Dim myCommandBuilder As New OleDbCommandBuilder(myDataAdapter1)
        ' No existing header with the same number is looked for before this INSERT, so whether a
        ' duplicate is refused depends on the table's keys or indexes.
        myDataAdapter1.Update(myDataSet1, "WorkOrderTraveler")

    End Sub

    ''' <summary>
    ''' Copies every row of the given table into WorkOrderTravelerItems as a plain item row under
    ''' one traveler number. DT must have AssemblyNum, AssemblyName, ItemComment, ItemQty and RevNum
    ''' columns, since each is read by name.
    ''' </summary>
    Public Sub AddWorkOrderTravelerItems(ByVal WorkOrderTravelerNum As String, ByVal DT As DataTable)
        Dim myConnection1 As OleDbConnection
        Dim myCommand1 As OleDbCommand
        Dim myDataRow As DataRow
        Dim myDataRows As DataRowCollection
        Dim myDataAdapter1 As New OleDbDataAdapter
        Dim myDataSet1 As New DataSet
        Dim s1 As String

        myConnection1 = New OleDbConnection(GlobalS.ConnectionString3)
        myCommand1 = New OleDbCommand("WorkOrderTravelerItems", myConnection1)

        ' The same dash pattern as in AddWorkOrderTraveler: the Fill supplies the column layout
        ' and a SELECT for the command builder without loading real items.
        s1 = "'" & "---------------" & "'"
        myCommand1.Connection = myConnection1

        myCommand1.CommandText = "SELECT * FROM WorkOrderTravelerItems WHERE WorkOrderTravelerNum LIKE " & s1 & "  ORDER BY AutoNumber ;"
        myDataAdapter1.SelectCommand = myCommand1


        myDataSet1.Clear()

        myDataAdapter1.Fill(myDataSet1, "WorkOrderTravelerItems")

        myDataRows = myDataSet1.Tables("WorkOrderTravelerItems").Rows

        '----------------------need to get all items that need to be added
        For i = 1 To DT.Rows.Count

            ' One new row is built per source row. Rows 1 to Count are read at index i - 1 because
            ' DataTable rows are zero-based, so a three-row table reads indexes 0, 1 and 2, and an
            ' empty table adds nothing.
            myDataRow = myDataSet1.Tables("WorkOrderTravelerItems").NewRow

            ' A blank traveler number leaves this column unset on every new row, while the lookups
            ' in this class all filter on it.
            If Len(Trim(WorkOrderTravelerNum)) > 0 Then
                myDataRow.Item("WorkOrderTravelerNum") = Trim(WorkOrderTravelerNum)
            End If

            ' Each source column is copied only when GlobalS.CheckNull returns False for it;
            ' otherwise the target column keeps its default.
            If GlobalS.CheckNull(DT.Rows(i - 1).Item("AssemblyNum")) = False Then
                myDataRow.Item("AssemblyNum") = Trim(DT.Rows(i - 1).Item("AssemblyNum"))
            End If
            If GlobalS.CheckNull(DT.Rows(i - 1).Item("AssemblyName")) = False Then
                myDataRow.Item("AssemblyName") = Trim(DT.Rows(i - 1).Item("AssemblyName"))
            End If
            If GlobalS.CheckNull(DT.Rows(i - 1).Item("ItemComment")) = False Then
                myDataRow.Item("ItemComment") = Trim(DT.Rows(i - 1).Item("ItemComment"))
            End If
            If GlobalS.CheckNull(DT.Rows(i - 1).Item("ItemQty")) = False Then
                ' ItemQty goes through Trim, which takes a String, so the value becomes text
                ' before assignment and the column's type decides how it is converted back.
                myDataRow.Item("ItemQty") = Trim(DT.Rows(i - 1).Item("ItemQty"))
            End If
            If GlobalS.CheckNull(DT.Rows(i - 1).Item("RevNum")) = False Then
                myDataRow.Item("RevNum") = Trim(DT.Rows(i - 1).Item("RevNum"))
            End If
            ' Both item-number columns and LeadDays start at zero; ADDWorkOrderTravelerOperations
            ' later writes a template ItemNum into OperationItemNum, and sign-off rows get theirs
            ' in SignOffItemNum.
            myDataRow.Item("OperationItemNum") = 0
            myDataRow.Item("SignOffItemNum") = 0
            myDataRow.Item("LeadDays") = 0

            '-------------------add to the database
            myDataRows.Add(myDataRow)
        Next

        Dim myCommandBuilder As New OleDbCommandBuilder(myDataAdapter1)
        ' All new rows go out in one Update with no transaction, so if one INSERT fails, the rows
        ' sent before it remain in the table.
        myDataAdapter1.Update(myDataSet1, "WorkOrderTravelerItems")

    End Sub
    ''' <summary>
    ''' Does the same copy as AddWorkOrderTravelerItems, but the source rows come from the table
    ''' named RMA inside the passed DataSet, which must exist and carry the same five columns.
    ''' </summary>
    Public Sub AddWorkOrderTravelerItemsDS(ByVal WorkOrderTravelerNum As String, ByVal DT As DataSet) '-------------------------for starting the operation from WO
        Dim myConnection1 As OleDbConnection
        Dim myCommand1 As OleDbCommand
        Dim myDataRow As DataRow
        Dim myDataRows As DataRowCollection
        Dim myDataAdapter1 As New OleDbDataAdapter
        Dim myDataSet1 As New DataSet
        Dim s1 As String

        myConnection1 = New OleDbConnection(GlobalS.ConnectionString3)
        myCommand1 = New OleDbCommand("WorkOrderTravelerItems", myConnection1)

        s1 = "'" & "---------------" & "'"
        myCommand1.Connection = myConnection1

        myCommand1.CommandText = "SELECT * FROM WorkOrderTravelerItems WHERE WorkOrderTravelerNum LIKE " & s1 & "  ORDER BY AutoNumber ;"
        myDataAdapter1.SelectCommand = myCommand1


        myDataSet1.Clear()

        myDataAdapter1.Fill(myDataSet1, "WorkOrderTravelerItems")

        myDataRows = myDataSet1.Tables("WorkOrderTravelerItems").Rows

        '----------------------need to get all items that need to be added
        For i = 1 To DT.Tables("RMA").Rows.Count

            ' Each pass reads row i - 1 of the RMA table and builds one new item row from it, so N
            ' source rows yield N inserts.
            myDataRow = myDataSet1.Tables("WorkOrderTravelerItems").NewRow

            If Len(Trim(WorkOrderTravelerNum)) > 0 Then
                myDataRow.Item("WorkOrderTravelerNum") = Trim(WorkOrderTravelerNum)
            End If

            If GlobalS.CheckNull(DT.Tables("RMA").Rows(i - 1).Item("AssemblyNum")) = False Then
                myDataRow.Item("AssemblyNum") = Trim(DT.Tables("RMA").Rows(i - 1).Item("AssemblyNum"))
            End If
            If GlobalS.CheckNull(DT.Tables("RMA").Rows(i - 1).Item("AssemblyName")) = False Then
                myDataRow.Item("AssemblyName") = Trim(DT.Tables("RMA").Rows(i - 1).Item("AssemblyName"))
            End If
            If GlobalS.CheckNull(DT.Tables("RMA").Rows(i - 1).Item("ItemComment")) = False Then
                myDataRow.Item("ItemComment") = Trim(DT.Tables("RMA").Rows(i - 1).Item("ItemComment"))
            End If
            If GlobalS.CheckNull(DT.Tables("RMA").Rows(i - 1).Item("ItemQty")) = False Then
                myDataRow.Item("ItemQty") = Trim(DT.Tables("RMA").Rows(i - 1).Item("ItemQty"))
            End If
            If GlobalS.CheckNull(DT.Tables("RMA").Rows(i - 1).Item("RevNum")) = False Then
                myDataRow.Item("RevNum") = Trim(DT.Tables("RMA").Rows(i - 1).Item("RevNum"))
            End If
            myDataRow.Item("OperationItemNum") = 0
            myDataRow.Item("SignOffItemNum") = 0
            myDataRow.Item("LeadDays") = 0

            '-------------------add to the database
            myDataRows.Add(myDataRow)
        Next

        Dim myCommandBuilder As New OleDbCommandBuilder(myDataAdapter1)
        ' One Update sends all the added rows as INSERTs, in the order they were added.
        myDataAdapter1.Update(myDataSet1, "WorkOrderTravelerItems")

    End Sub


    ''' <summary>
    ''' Returns the header rows for one traveler. LIKE with no wildcard in the value acts as an
    ''' equality test, so "WO5" does not match "WO50", though a % or _ inside the value would act as
    ''' a wildcard. A Nothing number becomes an empty string and matches only empty numbers.
    ''' </summary>
    Public Function GetWorkOrderTravelerInfo(ByVal WorkOrderTravelerNum As String) As System.Data.DataSet
        Dim myConnection1 As OleDbConnection
        Dim myCommand1 As OleDbCommand
        Dim myDataAdapter1 As New OleDbDataAdapter
        Dim myDataSet1 As New DataSet

        myConnection1 = New OleDbConnection(GlobalS.ConnectionString3)
        myCommand1 = New OleDbCommand("WorkOrderTraveler", myConnection1)

        myCommand1.Connection = myConnection1

        myCommand1.CommandText = "SELECT * FROM WorkOrderTraveler WHERE WorkOrderTravelerNum LIKE ?  ORDER BY AutoNumber ;"
        ' OleDb binds ? placeholders by position, not by name, so AddWithValue calls must follow
        ' the order of the question marks; the @ names only label the parameters.
        myCommand1.Parameters.AddWithValue("@WorkOrderTravelerNum", If(WorkOrderTravelerNum, ""))
        myDataAdapter1.SelectCommand = myCommand1


        myDataSet1.Clear()

        myDataAdapter1.Fill(myDataSet1, "WorkOrderTraveler")


        '------------------returns DataSet 1
        Return myDataSet1

    End Function

    ''' <summary>
    ''' Loads every items-table row of one traveler, operation and sign-off rows included, then asks
    ''' GlobalS.SelectDistinct for one row per AssemblyNum; the result table is named
    ''' WorkOrderTravelerItems like the source.
    ''' </summary>
    Public Function GetWorkOrderTravelerItemsDistinct(ByVal WorkOrderTravelerNum As String) As System.Data.DataSet
        Dim myConnection1 As OleDbConnection
        Dim myCommand1 As OleDbCommand
        Dim myDataAdapter1 As New OleDbDataAdapter
        Dim myDataSet1 As New DataSet

        myConnection1 = New OleDbConnection(GlobalS.ConnectionString3)
        myCommand1 = New OleDbCommand("WorkOrderTravelerItems", myConnection1)

        myCommand1.Connection = myConnection1

        myCommand1.CommandText = "SELECT * FROM WorkOrderTravelerItems WHERE WorkOrderTravelerNum LIKE ?  ORDER BY AutoNumber ;"
        myCommand1.Parameters.AddWithValue("@WorkOrderTravelerNum", If(WorkOrderTravelerNum, ""))
        myDataAdapter1.SelectCommand = myCommand1


        myDataSet1.Clear()

        myDataAdapter1.Fill(myDataSet1, "WorkOrderTravelerItems")

        '------------------------------get distinct AssemblyNum
        Dim ds1 As DataSet
        ' Dim with upper bound 0 makes a one-element array, so the distinct key is the single
        ' column AssemblyNum.
        Dim saColumnNames(0) As String ' string array
        saColumnNames(0) = "AssemblyNum"

        ds1 = GlobalS.SelectDistinct(myDataSet1.Tables("WorkOrderTravelerItems"), "WorkOrderTravelerItems", saColumnNames)

        Return ds1

    End Function

    ''' <summary>
    ''' Returns the distinct operation names for one assembly of one traveler; ORDER BY
    ''' OperationItemNum fixes the order in which rows reach SelectDistinct.
    ''' </summary>
    Public Function GetWorkOrderTravelerOperationsDistinct(ByVal WorkOrderTravelerNum As String, ByVal AssemblyNum As String) As System.Data.DataSet
        Dim myConnection1 As OleDbConnection
        Dim myCommand1 As OleDbCommand
        Dim myDataAdapter1 As New OleDbDataAdapter
        Dim myDataSet1 As New DataSet

        myConnection1 = New OleDbConnection(GlobalS.ConnectionString3)
        myCommand1 = New OleDbCommand("WorkOrderTravelerItems", myConnection1)

        myCommand1.Connection = myConnection1

        ' OperationName IS NOT NULL keeps only operation rows; plain item rows and sign-off rows
        ' drop out.
        myCommand1.CommandText = "SELECT * FROM WorkOrderTravelerItems WHERE WorkOrderTravelerNum LIKE ? AND AssemblyNum LIKE ? AND OperationName IS NOT NULL ORDER BY OperationItemNum ;"
        myCommand1.Parameters.AddWithValue("@WorkOrderTravelerNum", If(WorkOrderTravelerNum, ""))
        myCommand1.Parameters.AddWithValue("@AssemblyNum", If(AssemblyNum, ""))
        myDataAdapter1.SelectCommand = myCommand1

        myDataSet1.Clear()

        myDataAdapter1.Fill(myDataSet1, "WorkOrderTravelerItems")


        '------------------------------get distinct operation name
        Dim ds1 As DataSet
        Dim saColumnNames(0) As String ' string array
        saColumnNames(0) = "OperationName"

        ds1 = GlobalS.SelectDistinct(myDataSet1.Tables("WorkOrderTravelerItems"), "WorkOrderTravelerItems", saColumnNames)

        ' Setting DefaultView.Sort orders only the view, not the Rows collection, so callers see
        ' OperationItemNum order only when reading through DefaultView; the sort also requires the
        ' distinct table to contain an OperationItemNum column.
        ds1.Tables("WorkOrderTravelerItems").DefaultView.Sort = "OperationItemNum"

        Return ds1

    End Function
    ''' <summary>
    ''' Selects rows with no OperationName and a ProcessSignoffName, which fits
    ''' ADDWorkOrderTravelerSignoff: it sets ProcessSignoffName and leaves OperationName unset on
    ''' the rows it adds. The distinct key is the sign-off name.
    ''' </summary>
    Public Function GetWorkOrderTravelerSignOffDistinct(ByVal WorkOrderTravelerNum As String, ByVal AssemblyNum As String) As System.Data.DataSet
        Dim myConnection1 As OleDbConnection
        Dim myCommand1 As OleDbCommand
        Dim myDataAdapter1 As New OleDbDataAdapter
        Dim myDataSet1 As New DataSet

        myConnection1 = New OleDbConnection(GlobalS.ConnectionString3)
        myCommand1 = New OleDbCommand("WorkOrderTravelerItems", myConnection1)

        myCommand1.Connection = myConnection1

        myCommand1.CommandText = "SELECT * FROM WorkOrderTravelerItems WHERE WorkOrderTravelerNum LIKE ? AND AssemblyNum LIKE ? AND OperationName IS NULL AND ProcessSignoffName IS NOT NULL ORDER BY SignOffItemNum ;"
        myCommand1.Parameters.AddWithValue("@WorkOrderTravelerNum", If(WorkOrderTravelerNum, ""))
        myCommand1.Parameters.AddWithValue("@AssemblyNum", If(AssemblyNum, ""))
        myDataAdapter1.SelectCommand = myCommand1

        myDataSet1.Clear()

        myDataAdapter1.Fill(myDataSet1, "WorkOrderTravelerItems")


        '------------------------------get distinct sign off name
        Dim ds1 As DataSet
        Dim saColumnNames(0) As String ' string array
        saColumnNames(0) = "ProcessSignoffName"

        ds1 = GlobalS.SelectDistinct(myDataSet1.Tables("WorkOrderTravelerItems"), "WorkOrderTravelerItems", saColumnNames)

        ' As in the operation query, the sort applies to DefaultView only and requires the
        ' distinct table to keep the SignOffItemNum column.
        ds1.Tables("WorkOrderTravelerItems").DefaultView.Sort = "SignOffItemNum"

        Return ds1

    End Function

    ''' <summary>
    ''' Runs a prefix search on the traveler number. Appending % turns the value into a starts-with
    ''' pattern, so "WO1" finds WO1, WO10 and WO1A, and a Nothing or empty value becomes "%" and
    ''' returns every header row.
    ''' </summary>
    Public Function GetSearchInfo(ByVal WorkOrderTravelerNum As String) As System.Data.DataSet
        Dim myConnection1 As OleDbConnection
        Dim myCommand1 As OleDbCommand
        Dim myDataAdapter1 As New OleDbDataAdapter
        Dim myDataSet1 As New DataSet

        myConnection1 = New OleDbConnection(GlobalS.ConnectionString3)
        myCommand1 = New OleDbCommand("WorkOrderTraveler", myConnection1)

        myCommand1.Connection = myConnection1

        myCommand1.CommandText = "SELECT * FROM WorkOrderTraveler WHERE WorkOrderTravelerNum LIKE ?  ORDER BY AutoNumber ;"
        myCommand1.Parameters.AddWithValue("@WorkOrderTravelerNum", WorkOrderTravelerNum & "%")
        myDataAdapter1.SelectCommand = myCommand1


        myDataSet1.Clear()

        myDataAdapter1.Fill(myDataSet1, "WorkOrderTraveler")


        '------------------returns DataSet 1
        Return myDataSet1

    End Function

    ''' <summary>
    ''' Returns every header row, ordered by traveler number rather than by AutoNumber as the other
    ''' header queries are.
    ''' </summary>
    Public Function GetALLTravelerInfo() As System.Data.DataSet
        Dim myConnection1 As OleDbConnection
        Dim myCommand1 As OleDbCommand
        Dim myDataAdapter1 As New OleDbDataAdapter
        Dim myDataSet1 As New DataSet

        myConnection1 = New OleDbConnection(GlobalS.ConnectionString3)
        myCommand1 = New OleDbCommand("WorkOrderTraveler", myConnection1)

        myCommand1.Connection = myConnection1

        myCommand1.CommandText = "SELECT * FROM WorkOrderTraveler  ORDER BY WorkOrderTravelerNum ;"
        myDataAdapter1.SelectCommand = myCommand1


        myDataSet1.Clear()

        myDataAdapter1.Fill(myDataSet1, "WorkOrderTraveler")


        '------------------returns DataSet 1
        Return myDataSet1

    End Function

    ''' <summary>
    ''' Expands item rows with the steps of an operation template. The existing item rows receive
    ''' the first template step, and every later step becomes a new row copied from each item.
    ''' AllItems True takes every item of the traveler; False takes only those of AssemblyNum.
    ''' </summary>
    Public Sub ADDWorkOrderTravelerOperations(ByVal WorkOrderTravelerNum As String, ByVal AllItems As Boolean, ByVal AssemblyNum As String, ByVal OperationTemplate As String)
        Dim myCommandBuilder As OleDbCommandBuilder
        Dim myConnection1 As OleDbConnection
        Dim myCommand1 As OleDbCommand
        Dim myDataRow As DataRow
        ' The GetOperationTemplateInfo1 result must hold a table named OperationTemplate with
        ' OperationName and ItemNum columns, since both are read by name below.
        Dim TempOperationTemplateInfo As New OperationTemplateInfo
        Dim myDataRows As DataRowCollection
        Dim myDataAdapter1 As New OleDbDataAdapter
        Dim myDataSet1 As New DataSet, myDataSet2 As DataSet
        Dim ItemNumCounter As Integer

        myConnection1 = New OleDbConnection(GlobalS.ConnectionString3)
        myCommand1 = New OleDbCommand("WorkOrderTravelerItems", myConnection1)

        myCommand1.Connection = myConnection1

        ' Rows that already carry an OperationName from an earlier call are left out, so only
        ' plain item rows are used.
        If AllItems = False Then
            myCommand1.CommandText = "SELECT * FROM WorkOrderTravelerItems WHERE WorkOrderTravelerNum LIKE ? AND AssemblyNum LIKE ? AND ProcessSignoffName IS NULL AND OperationName IS NULL ORDER BY AutoNumber ;"
            myCommand1.Parameters.AddWithValue("@WorkOrderTravelerNum", If(WorkOrderTravelerNum, ""))
            myCommand1.Parameters.AddWithValue("@AssemblyNum", If(AssemblyNum, ""))
        Else
            myCommand1.CommandText = "SELECT * FROM WorkOrderTravelerItems WHERE WorkOrderTravelerNum LIKE ? AND ProcessSignoffName IS NULL AND OperationName IS NULL ORDER BY AutoNumber ;"
            myCommand1.Parameters.AddWithValue("@WorkOrderTravelerNum", If(WorkOrderTravelerNum, ""))
        End If

        myDataAdapter1.SelectCommand = myCommand1


        myDataSet1.Clear()

        myDataAdapter1.Fill(myDataSet1, "WorkOrderTravelerItems")

        ' With no matching item rows, the method ends without loading the template and without
        ' writing.
        If myDataSet1.Tables("WorkOrderTravelerItems").Rows.Count = 0 Then
            Exit Sub
        End If

        '----------------------------now get the operationTemplate info
        myDataSet2 = TempOperationTemplateInfo.GetOperationTemplateInfo1(OperationTemplate)
        ' An empty template also ends the method before any row is changed.
        If myDataSet2.Tables("OperationTemplate").Rows.Count = 0 Then
            Exit Sub
        End If
        '-----------------------can now use this info by going thru each wo traveler item and adding operationitems to it


        myDataRows = myDataSet1.Tables("WorkOrderTravelerItems").Rows


        ' Visual Basic evaluates the For upper bound once, so rows added inside the loop do not
        ' extend it. New rows are appended after the originals, so index i - 1 keeps pointing at
        ' an original item row throughout.
        For i = 1 To myDataSet1.Tables("WorkOrderTravelerItems").Rows.Count

            ' ItemNumCounter starts at 0, so it equals 1 only on the first outer pass; the block
            ' below therefore runs once and stamps all item rows before any new row exists.
            ItemNumCounter = ItemNumCounter + 1

            If ItemNumCounter = 1 Then
                ' Every fetched item row becomes the first operation in place. It takes template
                ' row 0's ItemNum as OperationItemNum, and that row's OperationName when CheckNull
                ' returns False for it.
                For j = 1 To myDataSet1.Tables("WorkOrderTravelerItems").Rows.Count
                    myDataSet1.Tables("WorkOrderTravelerItems").Rows(j - 1).BeginEdit()
                    If GlobalS.CheckNull(myDataSet2.Tables("OperationTemplate").Rows(0).Item("OperationName")) = False Then
                        myDataSet1.Tables("WorkOrderTravelerItems").Rows(j - 1).Item("OperationName") = Trim(myDataSet2.Tables("OperationTemplate").Rows(0).Item("OperationName"))
                    End If

                    myDataSet1.Tables("WorkOrderTravelerItems").Rows(j - 1).Item("OperationItemNum") = Trim(myDataSet2.Tables("OperationTemplate").Rows(0).Item("ItemNum"))
                    myDataSet1.Tables("WorkOrderTravelerItems").Rows(j - 1).EndEdit()
                Next
            End If



            ' Template rows 2 to Count become new rows for item i; with a one-step template this
            ' loop does not run. For example, 3 items and a 4-step template give 3 stamped rows
            ' plus 3 x 3 = 9 new rows, 12 operation rows in all.
            For k = 2 To myDataSet2.Tables("OperationTemplate").Rows.Count

                myDataRow = myDataSet1.Tables("WorkOrderTravelerItems").NewRow

                ' The new row repeats the item's identity fields, so queries by traveler and
                ' assembly find it together with the item.
                If GlobalS.CheckNull(myDataSet1.Tables("WorkOrderTravelerItems").Rows(i - 1).Item("WorkOrderTravelerNum")) = False Then
                    myDataRow.Item("WorkOrderTravelerNum") = Trim(myDataSet1.Tables("WorkOrderTravelerItems").Rows(i - 1).Item("WorkOrderTravelerNum"))
                End If
                If GlobalS.CheckNull(myDataSet1.Tables("WorkOrderTravelerItems").Rows(i - 1).Item("AssemblyNum")) = False Then
                    myDataRow.Item("AssemblyNum") = Trim(myDataSet1.Tables("WorkOrderTravelerItems").Rows(i - 1).Item("AssemblyNum"))
                End If
                If GlobalS.CheckNull(myDataSet1.Tables("WorkOrderTravelerItems").Rows(i - 1).Item("AssemblyName")) = False Then
                    myDataRow.Item("AssemblyName") = Trim(myDataSet1.Tables("WorkOrderTravelerItems").Rows(i - 1).Item("AssemblyName"))
                End If
                If GlobalS.CheckNull(myDataSet1.Tables("WorkOrderTravelerItems").Rows(i - 1).Item("ItemComment")) = False Then
                    myDataRow.Item("ItemComment") = Trim(myDataSet1.Tables("WorkOrderTravelerItems").Rows(i - 1).Item("ItemComment"))
                End If
                If GlobalS.CheckNull(myDataSet1.Tables("WorkOrderTravelerItems").Rows(i - 1).Item("ItemQty")) = False Then
                    ' ItemQty is copied as it is, without Trim, unlike the text columns around it.
                    myDataRow.Item("ItemQty") = myDataSet1.Tables("WorkOrderTravelerItems").Rows(i - 1).Item("ItemQty")
                End If
                If GlobalS.CheckNull(myDataSet1.Tables("WorkOrderTravelerItems").Rows(i - 1).Item("RevNum")) = False Then
                    myDataRow.Item("RevNum") = Trim(myDataSet1.Tables("WorkOrderTravelerItems").Rows(i - 1).Item("RevNum"))
                End If
                ' OperationItemNum takes the step's ItemNum, the key the operation query sorts by;
                ' SignOffItemNum and LeadDays start at zero.
                myDataRow.Item("OperationItemNum") = myDataSet2.Tables("OperationTemplate").Rows(k - 1).Item("ItemNum")
                myDataRow.Item("SignOffItemNum") = 0
                myDataRow.Item("LeadDays") = 0
                If GlobalS.CheckNull(myDataSet2.Tables("OperationTemplate").Rows(k - 1).Item("OperationName")) = False Then
                    myDataRow.Item("OperationName") = Trim(myDataSet2.Tables("OperationTemplate").Rows(k - 1).Item("OperationName"))
                End If


                '-------------------add to the database
                myDataRows.Add(myDataRow)

            Next

        Next
            ' One Update sends UPDATEs for the stamped original rows and INSERTs for the new rows,
            ' so the command builder needs a key in the selected columns for the UPDATE part.
            myCommandBuilder = New OleDbCommandBuilder(myDataAdapter1)
            myDataAdapter1.Update(myDataSet1, "WorkOrderTravelerItems")
    End Sub

    ''' <summary>
    ''' Adds a sign-off template to each distinct assembly: for every assembly found among rows
    ''' without a ProcessSignoffName, one new row per template step is inserted, and existing rows
    ''' are not changed. AllItems False limits the search to AssemblyNum.
    ''' </summary>
    Public Sub ADDWorkOrderTravelerSignoff(ByVal WorkOrderTravelerNum As String, ByVal AllItems As Boolean, ByVal AssemblyNum As String, ByVal SignOffTemplate As String)
        Dim myCommandBuilder As OleDbCommandBuilder
        Dim myConnection1 As OleDbConnection
        Dim myCommand1 As OleDbCommand
        Dim myDataRow As DataRow
        Dim myDataRows As DataRowCollection
        Dim TempProcessSignoffTemplateInfo As New ProcessSignoffTemplateInfo
        Dim myDataAdapter1 As New OleDbDataAdapter
        Dim myDataSet1 As New DataSet, myDataSet2 As DataSet, myDataSet3 As New DataSet


        myConnection1 = New OleDbConnection(GlobalS.ConnectionString3)
        myCommand1 = New OleDbCommand("WorkOrderTravelerItems", myConnection1)

        myCommand1.Connection = myConnection1

        If AllItems = False Then
            ' Operation rows count here too, since only ProcessSignoffName is tested; the
            ' selection serves only to find which assemblies exist and to supply their field
            ' values.
            myCommand1.CommandText = "SELECT * FROM WorkOrderTravelerItems WHERE WorkOrderTravelerNum LIKE ? AND AssemblyNum LIKE ? AND ProcessSignoffName IS NULL ORDER BY AutoNumber ;"
            myCommand1.Parameters.AddWithValue("@WorkOrderTravelerNum", If(WorkOrderTravelerNum, ""))
            myCommand1.Parameters.AddWithValue("@AssemblyNum", If(AssemblyNum, ""))
        Else
            myCommand1.CommandText = "SELECT * FROM WorkOrderTravelerItems WHERE WorkOrderTravelerNum LIKE ? AND ProcessSignoffName IS NULL ORDER BY AutoNumber ;"
            myCommand1.Parameters.AddWithValue("@WorkOrderTravelerNum", If(WorkOrderTravelerNum, ""))
        End If

        myDataAdapter1.SelectCommand = myCommand1


        myDataSet1.Clear()

        myDataAdapter1.Fill(myDataSet1, "WorkOrderTravelerItems")


        '------------------------------get distinct AssemblyNum
        Dim saColumnNames(0) As String ' string array
        saColumnNames(0) = "AssemblyNum"

        ' SelectDistinct reduces the rows to one per AssemblyNum. The loop below reads
        ' WorkOrderTravelerNum, AssemblyName, ItemComment, ItemQty and RevNum from those distinct
        ' rows, so the result must carry those columns as well.
        myDataSet3 = GlobalS.SelectDistinct(myDataSet1.Tables("WorkOrderTravelerItems"), "WorkOrderTravelerItems", saColumnNames)

        ' No assemblies means no template lookup and no write.
        If myDataSet3.Tables("WorkOrderTravelerItems").Rows.Count = 0 Then
            Exit Sub
        End If

        '----------------------------now get the sign off template info
        myDataSet2 = TempProcessSignoffTemplateInfo.GetProcessSignOffTemplateInfo1(SignOffTemplate)
        ' An empty sign-off template also ends the method with nothing written.
        If myDataSet2.Tables("ProcessSignOffTemplate").Rows.Count = 0 Then
            Exit Sub
        End If
        '-----------------------can now use this info by going thru each assembly and adding sign off items to it


        myDataRows = myDataSet1.Tables("WorkOrderTravelerItems").Rows

        ' Each pair of distinct assembly and template step gives one new row, so 2 assemblies and
        ' a 3-step template add 2 x 3 = 6 sign-off rows. Calling again for the same traveler adds
        ' another full set: the new rows drop out of the assembly search, but the item and
        ' operation rows that found the assemblies are still there.
        For i = 1 To myDataSet3.Tables("WorkOrderTravelerItems").Rows.Count
            For k = 1 To myDataSet2.Tables("ProcessSignOffTemplate").Rows.Count

                myDataRow = myDataSet1.Tables("WorkOrderTravelerItems").NewRow

                If GlobalS.CheckNull(myDataSet3.Tables("WorkOrderTravelerItems").Rows(i - 1).Item("WorkOrderTravelerNum")) = False Then
                    myDataRow.Item("WorkOrderTravelerNum") = Trim(myDataSet3.Tables("WorkOrderTravelerItems").Rows(i - 1).Item("WorkOrderTravelerNum"))
                End If
                If GlobalS.CheckNull(myDataSet3.Tables("WorkOrderTravelerItems").Rows(i - 1).Item("AssemblyNum")) = False Then
                    myDataRow.Item("AssemblyNum") = Trim(myDataSet3.Tables("WorkOrderTravelerItems").Rows(i - 1).Item("AssemblyNum"))
                End If
                If GlobalS.CheckNull(myDataSet3.Tables("WorkOrderTravelerItems").Rows(i - 1).Item("AssemblyName")) = False Then
                    myDataRow.Item("AssemblyName") = Trim(myDataSet3.Tables("WorkOrderTravelerItems").Rows(i - 1).Item("AssemblyName"))
                End If
                If GlobalS.CheckNull(myDataSet3.Tables("WorkOrderTravelerItems").Rows(i - 1).Item("ItemComment")) = False Then
                    myDataRow.Item("ItemComment") = Trim(myDataSet3.Tables("WorkOrderTravelerItems").Rows(i - 1).Item("ItemComment"))
                End If
                If GlobalS.CheckNull(myDataSet3.Tables("WorkOrderTravelerItems").Rows(i - 1).Item("ItemQty")) = False Then
                    myDataRow.Item("ItemQty") = myDataSet3.Tables("WorkOrderTravelerItems").Rows(i - 1).Item("ItemQty")
                End If
                If GlobalS.CheckNull(myDataSet3.Tables("WorkOrderTravelerItems").Rows(i - 1).Item("RevNum")) = False Then
                    myDataRow.Item("RevNum") = Trim(myDataSet3.Tables("WorkOrderTravelerItems").Rows(i - 1).Item("RevNum"))
                End If
                If GlobalS.CheckNull(myDataSet2.Tables("ProcessSignOffTemplate").Rows(k - 1).Item("ProcessSignoffName")) = False Then
                    myDataRow.Item("ProcessSignoffName") = Trim(myDataSet2.Tables("ProcessSignOffTemplate").Rows(k - 1).Item("ProcessSignoffName"))
                End If
                ' SignOffItemNum holds the step's ItemNum, the sort key of the sign-off query, and
                ' OperationItemNum is zero.
                myDataRow.Item("SignOffItemNum") = Trim(myDataSet2.Tables("ProcessSignOffTemplate").Rows(k - 1).Item("ItemNum"))
                myDataRow.Item("OperationItemNum") = 0
                myDataRow.Item("LeadDays") = 0

                '-------------------add to the database
                myDataRows.Add(myDataRow)

            Next

        Next
        ' Only added rows are pending, so Update issues INSERTs alone.
        myCommandBuilder = New OleDbCommandBuilder(myDataAdapter1)
        myDataAdapter1.Update(myDataSet1, "WorkOrderTravelerItems")
    End Sub

    ''' <summary>
    ''' Appends a start or stop entry to the OperationEmployeeMemo of one items row chosen by its
    ''' AutoNumber; an AutoNumber with no row ends the method without writing.
    ''' </summary>
    Public Sub ADDWorkOrderTravelerOperationStart_Stop(ByVal AutoNumber As Integer, ByVal UserName As String, ByVal Start_Stop As String)
        Dim myCommand1 As OleDbCommand
        Dim myCommandBuilder As OleDbCommandBuilder
        Dim myConnection1 As OleDbConnection
        Dim TempOperationTemplateInfo As New OperationTemplateInfo
        Dim TheDate As String
        Dim myDataAdapter1 As New OleDbDataAdapter
        Dim myDataSet1 As New DataSet

        myConnection1 = New OleDbConnection(GlobalS.ConnectionString3)
        myCommand1 = New OleDbCommand("WorkOrderTravelerItems", myConnection1)
        ' Format with "G" gives the current culture's short date plus long time, so the stored
        ' text differs between machines with different regional settings.
        TheDate = Format(Now, "G")
        myCommand1.Connection = myConnection1
        ' AutoNumber is an Integer, so the concatenated text is plain digits, and the equality
        ' test picks the row with that number.
        myCommand1.CommandText = "SELECT * FROM WorkOrderTravelerItems WHERE AutoNumber = " & AutoNumber & "  ORDER BY AutoNumber ;"
        myDataAdapter1.SelectCommand = myCommand1

        myDataSet1.Clear()

        myDataAdapter1.Fill(myDataSet1, "WorkOrderTravelerItems")

        If myDataSet1.Tables("WorkOrderTravelerItems").Rows.Count = 0 Then

            Exit Sub

        End If
        myDataSet1.Tables("WorkOrderTravelerItems").Rows(0).BeginEdit()

        ' Start_Stop is compared case-sensitively with Start and Stop; any other value changes
        ' nothing, yet the Update below still runs.
        If Start_Stop = "Start" Then
            If GlobalS.CheckNull(myDataSet1.Tables("WorkOrderTravelerItems").Rows(0).Item("OperationEmployeeMemo")) = False Then
                ' An existing memo gets a carriage return followed by user,Start,date, so each
                ' event sits on its own line; for a user TECH1 the new line reads TECH1,Start,
                ' followed by the formatted time.
                myDataSet1.Tables("WorkOrderTravelerItems").Rows(0).Item("OperationEmployeeMemo") = myDataSet1.Tables("WorkOrderTravelerItems").Rows(0).Item("OperationEmployeeMemo") + ControlChars.Cr + UserName + "," + "Start" + "," + TheDate
            Else
                ' Runs when GlobalS.CheckNull returns True for the memo and writes the entry
                ' without a leading carriage return, so the first line has no separator in front
                ' of it.
                myDataSet1.Tables("WorkOrderTravelerItems").Rows(0).Item("OperationEmployeeMemo") = myDataSet1.Tables("WorkOrderTravelerItems").Rows(0).Item("OperationEmployeeMemo") + UserName + "," + "Start" + "," + TheDate
            End If
        End If

        If Start_Stop = "Stop" Then
            If GlobalS.CheckNull(myDataSet1.Tables("WorkOrderTravelerItems").Rows(0).Item("OperationEmployeeMemo")) = False Then
                myDataSet1.Tables("WorkOrderTravelerItems").Rows(0).Item("OperationEmployeeMemo") = myDataSet1.Tables("WorkOrderTravelerItems").Rows(0).Item("OperationEmployeeMemo") + ControlChars.Cr + UserName + "," + "Stop" + "," + TheDate
            Else
                myDataSet1.Tables("WorkOrderTravelerItems").Rows(0).Item("OperationEmployeeMemo") = myDataSet1.Tables("WorkOrderTravelerItems").Rows(0).Item("OperationEmployeeMemo") + UserName + "," + "Stop" + "," + TheDate
            End If
        End If
        myDataSet1.Tables("WorkOrderTravelerItems").Rows(0).EndEdit()

        myCommandBuilder = New OleDbCommandBuilder(myDataAdapter1)
        ' The generated UPDATE writes the changed memo back to the same row.
        myDataAdapter1.Update(myDataSet1, "WorkOrderTravelerItems")
    End Sub
    ''' <summary>
    ''' Logs start and stop entries the same way as the operation version, but into
    ''' ProcessSignoffEmployeeMemo, the memo column for sign-off rows.
    ''' </summary>
    Public Sub ADDWorkOrderTravelerSignOffStart_Stop(ByVal AutoNumber As Integer, ByVal UserName As String, ByVal Start_Stop As String)
        Dim myCommand1 As OleDbCommand
        Dim myCommandBuilder As OleDbCommandBuilder
        Dim myConnection1 As OleDbConnection
        Dim TempOperationTemplateInfo As New OperationTemplateInfo
        Dim TheDate As String
        Dim myDataAdapter1 As New OleDbDataAdapter
        Dim myDataSet1 As New DataSet

        myConnection1 = New OleDbConnection(GlobalS.ConnectionString3)
        myCommand1 = New OleDbCommand("WorkOrderTravelerItems", myConnection1)
        TheDate = Format(Now, "G")
        myCommand1.Connection = myConnection1
        myCommand1.CommandText = "SELECT * FROM WorkOrderTravelerItems WHERE AutoNumber = " & AutoNumber & "  ORDER BY AutoNumber ;"
        myDataAdapter1.SelectCommand = myCommand1

        myDataSet1.Clear()

        myDataAdapter1.Fill(myDataSet1, "WorkOrderTravelerItems")

        If myDataSet1.Tables("WorkOrderTravelerItems").Rows.Count = 0 Then

            Exit Sub

        End If
        myDataSet1.Tables("WorkOrderTravelerItems").Rows(0).BeginEdit()

        If Start_Stop = "Start" Then
            If GlobalS.CheckNull(myDataSet1.Tables("WorkOrderTravelerItems").Rows(0).Item("ProcessSignoffEmployeeMemo")) = False Then
                myDataSet1.Tables("WorkOrderTravelerItems").Rows(0).Item("ProcessSignoffEmployeeMemo") = myDataSet1.Tables("WorkOrderTravelerItems").Rows(0).Item("ProcessSignoffEmployeeMemo") + ControlChars.Cr + UserName + "," + "Start" + "," + TheDate
            Else
                myDataSet1.Tables("WorkOrderTravelerItems").Rows(0).Item("ProcessSignoffEmployeeMemo") = myDataSet1.Tables("WorkOrderTravelerItems").Rows(0).Item("ProcessSignoffEmployeeMemo") + UserName + "," + "Start" + "," + TheDate
            End If
        End If

        If Start_Stop = "Stop" Then
            If GlobalS.CheckNull(myDataSet1.Tables("WorkOrderTravelerItems").Rows(0).Item("ProcessSignoffEmployeeMemo")) = False Then
                myDataSet1.Tables("WorkOrderTravelerItems").Rows(0).Item("ProcessSignoffEmployeeMemo") = myDataSet1.Tables("WorkOrderTravelerItems").Rows(0).Item("ProcessSignoffEmployeeMemo") + ControlChars.Cr + UserName + "," + "Stop" + "," + TheDate
            Else
                myDataSet1.Tables("WorkOrderTravelerItems").Rows(0).Item("ProcessSignoffEmployeeMemo") = myDataSet1.Tables("WorkOrderTravelerItems").Rows(0).Item("ProcessSignoffEmployeeMemo") + UserName + "," + "Stop" + "," + TheDate
            End If
        End If
        myDataSet1.Tables("WorkOrderTravelerItems").Rows(0).EndEdit()

        myCommandBuilder = New OleDbCommandBuilder(myDataAdapter1)
        myDataAdapter1.Update(myDataSet1, "WorkOrderTravelerItems")
    End Sub

    ''' <summary>
    ''' Removes every items-table row of one traveler, plain items, operations and sign-offs alike,
    ''' since the filter is only the traveler number; the header row is left to
    ''' DeleteWorkOrderTraveler.
    ''' </summary>
    Public Sub DeleteWorkOrderTravelerItems(ByVal WorkOrderTravelerNum As String)
        Dim myConnection1 As OleDbConnection
        Dim myCommand1 As OleDbCommand
        Dim myDataAdapter1 As New OleDbDataAdapter
        Dim myDataSet1 As New DataSet

        myConnection1 = New OleDbConnection(GlobalS.ConnectionString3)
        myCommand1 = New OleDbCommand("WorkOrderTravelerItems", myConnection1)

        myCommand1.Connection = myConnection1

        myCommand1.CommandText = "SELECT * FROM WorkOrderTravelerItems WHERE WorkOrderTravelerNum LIKE ?  ORDER BY AutoNumber ;"
        myCommand1.Parameters.AddWithValue("@WorkOrderTravelerNum", If(WorkOrderTravelerNum, ""))
        myDataAdapter1.SelectCommand = myCommand1


        myDataSet1.Clear()

        myDataAdapter1.Fill(myDataSet1, "WorkOrderTravelerItems")

        '-----------------------loop thru all rows of data and delete them

        For i = 1 To myDataSet1.Tables("WorkOrderTravelerItems").Rows.Count
            ' Delete on a loaded row only marks it Deleted and leaves it in Rows until changes are
            ' accepted, so indexing by i - 1 stays valid through the whole loop.
            myDataSet1.Tables("WorkOrderTravelerItems").Rows(i - 1).Delete()
        Next

        Dim myCommandBuilder As New OleDbCommandBuilder(myDataAdapter1)
        ' Each marked row becomes a DELETE built by the command builder, which needs a key column
        ' among the selected columns to target the row.
        myDataAdapter1.Update(myDataSet1, "WorkOrderTravelerItems")

    End Sub
    ''' <summary>
    ''' Deletes the header row of one traveler; only the first match by AutoNumber is removed, and
    ''' the traveler's items stay in their table.
    ''' </summary>
    Public Sub DeleteWorkOrderTraveler(ByVal WorkOrderTravelerNum As String)
        Dim myConnection1 As OleDbConnection
        Dim myCommand1 As OleDbCommand
        Dim myDataAdapter1 As New OleDbDataAdapter
        Dim myDataSet1 As New DataSet

        myConnection1 = New OleDbConnection(GlobalS.ConnectionString3)
        myCommand1 = New OleDbCommand("WorkOrderTraveler", myConnection1)

        myCommand1.Connection = myConnection1

        myCommand1.CommandText = "SELECT * FROM WorkOrderTraveler WHERE WorkOrderTravelerNum LIKE ?  ORDER BY AutoNumber ;"
        myCommand1.Parameters.AddWithValue("@WorkOrderTravelerNum", If(WorkOrderTravelerNum, ""))
        myDataAdapter1.SelectCommand = myCommand1


        myDataSet1.Clear()

        myDataAdapter1.Fill(myDataSet1, "WorkOrderTraveler")

        If myDataSet1.Tables("WorkOrderTraveler").Rows.Count = 0 Then

            Exit Sub

        End If

        myDataSet1.Tables("WorkOrderTraveler").Rows(0).Delete()

        Dim myCommandBuilder As New OleDbCommandBuilder(myDataAdapter1)
        myDataAdapter1.Update(myDataSet1, "WorkOrderTraveler")

    End Sub

    ''' <summary>
    ''' Overwrites the editable header fields of one traveler; the traveler number serves only as
    ''' the lookup key and is not changed. With no matching header, nothing happens.
    ''' </summary>
    Public Sub EditWorkOrderTraveler(ByVal WorkOrderTravelerNum As String, ByVal WorkOrderTravelerName As String, ByVal WOComment As String, ByVal CustomerName As String, ByVal DueDate As String, _
ByVal UserDef1 As String, ByVal UserDef2 As String, ByVal UserDef3 As String, ByVal UserDef4 As String, ByVal SerialNum As String, ByVal CustomerOrderNum As String, ByVal WorkStatus As String)
        Dim myConnection1 As OleDbConnection
        Dim myCommand1 As OleDbCommand
        Dim myDataAdapter1 As New OleDbDataAdapter
        Dim myDataSet1 As New DataSet

        myConnection1 = New OleDbConnection(GlobalS.ConnectionString3)
        myCommand1 = New OleDbCommand("WorkOrderTraveler", myConnection1)

        myCommand1.Connection = myConnection1

        myCommand1.CommandText = "SELECT * FROM WorkOrderTraveler WHERE WorkOrderTravelerNum LIKE ?  ORDER BY AutoNumber ;"
        myCommand1.Parameters.AddWithValue("@WorkOrderTravelerNum", If(WorkOrderTravelerNum, ""))
        myDataAdapter1.SelectCommand = myCommand1


        myDataSet1.Clear()

        myDataAdapter1.Fill(myDataSet1, "WorkOrderTraveler")

        If myDataSet1.Tables("WorkOrderTraveler").Rows.Count = 0 Then
            Exit Sub
        End If

        myDataSet1.Tables("WorkOrderTraveler").Rows(0).BeginEdit()

        ' A blank name, comment, user field, serial number, order number or status clears the
        ' stored value, while a blank CustomerName or DueDate below keeps the old one.
        If Len(Trim(WorkOrderTravelerName)) > 0 Then
            myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("WorkOrderTravelerName") = WorkOrderTravelerName
        Else
            myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("WorkOrderTravelerName") = Nothing
        End If

        If Len(Trim(WOComment)) > 0 Then
            myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("WOComment") = WOComment
        Else
            myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("WOComment") = Nothing

        End If
        ' CustomerName and DueDate have no Else branch, so passing an empty string leaves the
        ' previous customer and due date in place.
        If Len(Trim(CustomerName)) > 0 Then
            myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("CustomerName") = CustomerName
        End If
        If Len(Trim(DueDate)) > 0 Then
            myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("DueDate") = DueDate
        End If
        If Len(Trim(UserDef1)) > 0 Then
            myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("UserDef1") = UserDef1
        Else
            myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("UserDef1") = Nothing
        End If
        If Len(Trim(UserDef2)) > 0 Then
            myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("UserDef2") = UserDef2
        Else
            myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("UserDef2") = Nothing
        End If
        If Len(Trim(UserDef3)) > 0 Then
            myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("UserDef3") = UserDef3
        Else
            myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("UserDef3") = Nothing
        End If
        If Len(Trim(UserDef4)) > 0 Then
            myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("UserDef4") = UserDef4
        Else
            myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("UserDef4") = Nothing
        End If
        If Len(Trim(SerialNum)) > 0 Then
            myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("SerialNum") = SerialNum
        Else
            myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("SerialNum") = Nothing
        End If


        If Len(Trim(CustomerOrderNum)) > 0 Then
            myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("CustomerOrderNum") = CustomerOrderNum
        Else
            myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("CustomerOrderNum") = Nothing
        End If
        If Len(Trim(WorkStatus)) > 0 Then
            myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("WorkStatus") = WorkStatus
        Else
            myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("WorkStatus") = Nothing
        End If
        myDataSet1.Tables("WorkOrderTraveler").Rows(0).EndEdit()

        Dim myCommandBuilder As New OleDbCommandBuilder(myDataAdapter1)
        myDataAdapter1.Update(myDataSet1, "WorkOrderTraveler")


    End Sub

    ''' <summary>
    ''' Replaces the header's total hours and cost with the given Single values rather than adding
    ''' to them, so the full totals must be passed each time.
    ''' </summary>
    Public Sub EditWorkOrderTravelerTotalHrs(ByVal WorkOrderTravelerNum As String, ByVal Hrs As Single, ByVal Cost As Single)
        Dim myConnection1 As OleDbConnection
        Dim myCommand1 As OleDbCommand
        Dim myDataAdapter1 As New OleDbDataAdapter
        Dim myDataSet1 As New DataSet

        myConnection1 = New OleDbConnection(GlobalS.ConnectionString3)
        myCommand1 = New OleDbCommand("WorkOrderTraveler", myConnection1)

        myCommand1.Connection = myConnection1

        myCommand1.CommandText = "SELECT * FROM WorkOrderTraveler WHERE WorkOrderTravelerNum LIKE ?  ORDER BY AutoNumber ;"
        myCommand1.Parameters.AddWithValue("@WorkOrderTravelerNum", If(WorkOrderTravelerNum, ""))
        myDataAdapter1.SelectCommand = myCommand1

        myDataSet1.Clear()

        myDataAdapter1.Fill(myDataSet1, "WorkOrderTraveler")

        If myDataSet1.Tables("WorkOrderTraveler").Rows.Count = 0 Then
            Exit Sub
        End If

        myDataSet1.Tables("WorkOrderTraveler").Rows(0).BeginEdit()

        myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("WOTotalHours") = Hrs
        myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("WOTotalCost") = Cost

        myDataSet1.Tables("WorkOrderTraveler").Rows(0).EndEdit()

        Dim myCommandBuilder As New OleDbCommandBuilder(myDataAdapter1)
        myDataAdapter1.Update(myDataSet1, "WorkOrderTraveler")

    End Sub

    ''' <summary>
    ''' Writes SalesOrderNum as passed, including an empty string or Nothing, since no blank test is
    ''' made here.
    ''' </summary>
    Public Sub EditWorkOrderTravelerSalesOrderNum(ByVal WorkOrderTravelerNum As String, ByVal SalesOrderNum As String)
        Dim myConnection1 As OleDbConnection
        Dim myCommand1 As OleDbCommand
        Dim myDataAdapter1 As New OleDbDataAdapter
        Dim myDataSet1 As New DataSet

        myConnection1 = New OleDbConnection(GlobalS.ConnectionString3)
        myCommand1 = New OleDbCommand("WorkOrderTraveler", myConnection1)

        myCommand1.Connection = myConnection1

        myCommand1.CommandText = "SELECT * FROM WorkOrderTraveler WHERE WorkOrderTravelerNum LIKE ?  ORDER BY AutoNumber ;"
        myCommand1.Parameters.AddWithValue("@WorkOrderTravelerNum", If(WorkOrderTravelerNum, ""))
        myDataAdapter1.SelectCommand = myCommand1

        myDataSet1.Clear()

        myDataAdapter1.Fill(myDataSet1, "WorkOrderTraveler")

        If myDataSet1.Tables("WorkOrderTraveler").Rows.Count = 0 Then
            Exit Sub
        End If

        myDataSet1.Tables("WorkOrderTraveler").Rows(0).BeginEdit()

        myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("SalesOrderNum") = SalesOrderNum

        myDataSet1.Tables("WorkOrderTraveler").Rows(0).EndEdit()

        Dim myCommandBuilder As New OleDbCommandBuilder(myDataAdapter1)
        myDataAdapter1.Update(myDataSet1, "WorkOrderTraveler")

    End Sub
    ''' <summary>
    ''' Sets or clears the comment on the first items row, by AutoNumber, of one assembly in one
    ''' traveler; other rows of that assembly keep their comments.
    ''' </summary>
    Public Sub EditWorkOrderTravelerItem(ByVal WorkOrderTravelerNum As String, ByVal AssemblyNum As String, ByVal ItemComment As String)
        Dim myConnection1 As OleDbConnection
        Dim myCommand1 As OleDbCommand
        Dim myDataAdapter1 As New OleDbDataAdapter
        Dim myDataSet1 As New DataSet

        myConnection1 = New OleDbConnection(GlobalS.ConnectionString3)
        myCommand1 = New OleDbCommand("WorkOrderTravelerItems", myConnection1)

        myCommand1.Connection = myConnection1

        myCommand1.CommandText = "SELECT * FROM WorkOrderTravelerItems WHERE WorkOrderTravelerNum LIKE ? AND AssemblyNum LIKE ? ORDER BY AutoNumber ;"
        myCommand1.Parameters.AddWithValue("@WorkOrderTravelerNum", If(WorkOrderTravelerNum, ""))
        myCommand1.Parameters.AddWithValue("@AssemblyNum", If(AssemblyNum, ""))
        myDataAdapter1.SelectCommand = myCommand1

        myDataSet1.Clear()

        myDataAdapter1.Fill(myDataSet1, "WorkOrderTravelerItems")

        If myDataSet1.Tables("WorkOrderTravelerItems").Rows.Count = 0 Then
            Exit Sub
        End If
        myDataSet1.Tables("WorkOrderTravelerItems").Rows(0).BeginEdit()

        If Len(Trim(ItemComment)) > 0 Then
            myDataSet1.Tables("WorkOrderTravelerItems").Rows(0).Item("ItemComment") = ItemComment
        Else
            myDataSet1.Tables("WorkOrderTravelerItems").Rows(0).Item("ItemComment") = Nothing
        End If

        myDataSet1.Tables("WorkOrderTravelerItems").Rows(0).EndEdit()

        Dim myCommandBuilder As New OleDbCommandBuilder(myDataAdapter1)
        myDataAdapter1.Update(myDataSet1, "WorkOrderTravelerItems")

    End Sub
    ''' <summary>
    ''' Renames an assembly across every items row of the traveler that carries the old number,
    ''' whether item, operation or sign-off, and gives each row the new description and quantity.
    ''' </summary>
    Public Sub ChangeWorkOrderTravelerItemNumber(ByVal WorkOrderTravelerNum As String, ByVal OldStockNum As String, ByVal StockNum As String, ByVal PartDescription As String, ByVal Qty As Integer)
        Dim myConnection1 As OleDbConnection
        Dim myCommand1 As OleDbCommand
        Dim myDataAdapter1 As New OleDbDataAdapter
        Dim myDataSet1 As New DataSet

        myConnection1 = New OleDbConnection(GlobalS.ConnectionString3)
        myCommand1 = New OleDbCommand("WorkOrderTravelerItems", myConnection1)

        myCommand1.Connection = myConnection1

        myCommand1.CommandText = "SELECT * FROM WorkOrderTravelerItems WHERE WorkOrderTravelerNum LIKE ? AND AssemblyNum LIKE ? ORDER BY AutoNumber ;"
        myCommand1.Parameters.AddWithValue("@WorkOrderTravelerNum", If(WorkOrderTravelerNum, ""))
        ' Although it is named @OldStockNum, this value fills the second placeholder, AssemblyNum
        ' LIKE ?, because OleDb binds by position.
        myCommand1.Parameters.AddWithValue("@OldStockNum", If(OldStockNum, ""))
        myDataAdapter1.SelectCommand = myCommand1

        myDataSet1.Clear()

        myDataAdapter1.Fill(myDataSet1, "WorkOrderTravelerItems")

        If myDataSet1.Tables("WorkOrderTravelerItems").Rows.Count = 0 Then
            Exit Sub
        End If

        ' All matching rows are edited before the single Update, so the change reaches the
        ' database as one UPDATE per row.
        For i = 1 To myDataSet1.Tables("WorkOrderTravelerItems").Rows.Count
            myDataSet1.Tables("WorkOrderTravelerItems").Rows(i - 1).BeginEdit()
            myDataSet1.Tables("WorkOrderTravelerItems").Rows(i - 1).Item("AssemblyNum") = StockNum
            myDataSet1.Tables("WorkOrderTravelerItems").Rows(i - 1).Item("AssemblyName") = PartDescription
            myDataSet1.Tables("WorkOrderTravelerItems").Rows(i - 1).Item("ItemQty") = Qty
            myDataSet1.Tables("WorkOrderTravelerItems").Rows(i - 1).EndEdit()
        Next

        Dim myCommandBuilder As New OleDbCommandBuilder(myDataAdapter1)
        myDataAdapter1.Update(myDataSet1, "WorkOrderTravelerItems")
    End Sub
    ''' <summary>
    ''' Sets or clears OperationComment on the first row whose OperationName matches, within one
    ''' traveler and assembly; the parameters are added as traveler, operation, assembly to match
    ''' the placeholders.
    ''' </summary>
    Public Sub EditWorkOrderTravelerItemOperationComment(ByVal WorkOrderTravelerNum As String, ByVal Operation As String, ByVal Comment As String, ByVal AssemblyNum As String)
        Dim myConnection1 As OleDbConnection
        Dim myCommand1 As OleDbCommand
        Dim myDataAdapter1 As New OleDbDataAdapter
        Dim myDataSet1 As New DataSet

        myConnection1 = New OleDbConnection(GlobalS.ConnectionString3)
        myCommand1 = New OleDbCommand("WorkOrderTravelerItems", myConnection1)

        myCommand1.Connection = myConnection1

        myCommand1.CommandText = "SELECT * FROM WorkOrderTravelerItems WHERE WorkOrderTravelerNum LIKE ? AND OperationName LIKE ? AND AssemblyNum LIKE ? ORDER BY AutoNumber ;"
        myCommand1.Parameters.AddWithValue("@WorkOrderTravelerNum", If(WorkOrderTravelerNum, ""))
        myCommand1.Parameters.AddWithValue("@Operation", If(Operation, ""))
        myCommand1.Parameters.AddWithValue("@AssemblyNum", If(AssemblyNum, ""))
        myDataAdapter1.SelectCommand = myCommand1

        myDataSet1.Clear()

        myDataAdapter1.Fill(myDataSet1, "WorkOrderTravelerItems")

        ' No matching operation row ends the method without writing.
        If myDataSet1.Tables("WorkOrderTravelerItems").Rows.Count = 0 Then
            Exit Sub
        End If
        myDataSet1.Tables("WorkOrderTravelerItems").Rows(0).BeginEdit()

        If Len(Trim(Comment)) > 0 Then
            myDataSet1.Tables("WorkOrderTravelerItems").Rows(0).Item("OperationComment") = Comment
        Else
            myDataSet1.Tables("WorkOrderTravelerItems").Rows(0).Item("OperationComment") = Nothing
        End If

        myDataSet1.Tables("WorkOrderTravelerItems").Rows(0).EndEdit()

        Dim myCommandBuilder As New OleDbCommandBuilder(myDataAdapter1)
        myDataAdapter1.Update(myDataSet1, "WorkOrderTravelerItems")

    End Sub
    ''' <summary>
    ''' Stores LeadDays on the first matching operation row, found the same way as in the comment
    ''' method; the integer is written as given, zero included.
    ''' </summary>
    Public Sub EditWorkOrderTravelerItemOperationLeadDays(ByVal WorkOrderTravelerNum As String, ByVal Operation As String, ByVal LeadDays As Integer, ByVal AssemblyNum As String)
        Dim myConnection1 As OleDbConnection
        Dim myCommand1 As OleDbCommand
        Dim myDataAdapter1 As New OleDbDataAdapter
        Dim myDataSet1 As New DataSet

        myConnection1 = New OleDbConnection(GlobalS.ConnectionString3)
        myCommand1 = New OleDbCommand("WorkOrderTravelerItems", myConnection1)

        myCommand1.Connection = myConnection1

        myCommand1.CommandText = "SELECT * FROM WorkOrderTravelerItems WHERE WorkOrderTravelerNum LIKE ? AND OperationName LIKE ? AND AssemblyNum LIKE ? ORDER BY AutoNumber ;"
        myCommand1.Parameters.AddWithValue("@WorkOrderTravelerNum", If(WorkOrderTravelerNum, ""))
        myCommand1.Parameters.AddWithValue("@Operation", If(Operation, ""))
        myCommand1.Parameters.AddWithValue("@AssemblyNum", If(AssemblyNum, ""))
        myDataAdapter1.SelectCommand = myCommand1

        myDataSet1.Clear()

        myDataAdapter1.Fill(myDataSet1, "WorkOrderTravelerItems")

        If myDataSet1.Tables("WorkOrderTravelerItems").Rows.Count = 0 Then
            Exit Sub
        End If
        myDataSet1.Tables("WorkOrderTravelerItems").Rows(0).BeginEdit()
        myDataSet1.Tables("WorkOrderTravelerItems").Rows(0).Item("LeadDays") = LeadDays
        myDataSet1.Tables("WorkOrderTravelerItems").Rows(0).EndEdit()

        Dim myCommandBuilder As New OleDbCommandBuilder(myDataAdapter1)
        myDataAdapter1.Update(myDataSet1, "WorkOrderTravelerItems")

    End Sub
    ''' <summary>
    ''' Returns the rows for printing one assembly of a traveler: each items row is joined with its
    ''' header, so header fields such as name, totals, sign-offs and their images repeat on every
    ''' row.
    ''' </summary>
    Public Function PrintWorkOrderTraveler(ByVal WorkOrderTravelerNum As String, ByVal AssemblyNum As String) As DataSet
        Dim myConnection1 As OleDbConnection
        Dim myCommand1 As OleDbCommand
        Dim myDataAdapter1 As New OleDbDataAdapter
        Dim myDataSet1 As New DataSet

        myConnection1 = New OleDbConnection(GlobalS.ConnectionString3)
        myCommand1 = New OleDbCommand("WorkOrderTraveler", myConnection1)

        myCommand1.Connection = myConnection1

        ' The INNER JOIN drops items rows whose traveler number has no header; the two parameters
        ' filter first by traveler number and then by assembly.
        myCommand1.CommandText = "SELECT WorkOrderTravelerItems.* , WorkOrderTraveler.WorkOrderTravelerName , " & _
        "WorkOrderTraveler.WOTotalHours , WorkOrderTraveler.WOTotalCost , WorkOrderTraveler.WOClosed , " & _
    "WorkOrderTraveler.WOComment , WorkOrderTraveler.WODateCreated , WorkOrderTraveler.WODateClosed , WorkOrderTraveler.CustomerName ," & _
    " WorkOrderTraveler.DueDate , WorkOrderTraveler.UserDef1 , WorkOrderTraveler.UserDef2 ," & _
    " WorkOrderTraveler.UserDef3 , WorkOrderTraveler.UserDef4 , WorkOrderTraveler.SerialNum , WorkOrderTraveler.LogoImage , WorkOrderTraveler.CustomerOrderNum , WorkOrderTraveler.WorkStatus , " & _
    "WorkOrderTraveler.CompletionSignOff , WorkOrderTraveler.TechnicianSignOff , WorkOrderTraveler.InspectionSignOff ," & _
    " WorkOrderTraveler.CompletionSignOffSig , WorkOrderTraveler.TechnicianSignOffSig , WorkOrderTraveler.InspectionSignOffSig , WorkOrderTraveler.ReturnToService" & _
" FROM WorkOrderTravelerItems INNER JOIN WorkOrderTraveler ON WorkOrderTraveler.WorkOrderTravelerNum = " & _
" WorkOrderTravelerItems.WorkOrderTravelerNum  WHERE WorkOrderTravelerItems.WorkOrderTravelerNum LIKE ?" & _
" AND AssemblyNum LIKE ? ORDER BY WorkOrderTravelerItems.AutoNumber ;"
        myCommand1.Parameters.AddWithValue("@WorkOrderTravelerNum", If(WorkOrderTravelerNum, ""))
        myCommand1.Parameters.AddWithValue("@AssemblyNum", If(AssemblyNum, ""))
        myDataAdapter1.SelectCommand = myCommand1


        myDataSet1.Clear()

        ' The joined result is loaded under the name WorkOrderTravelerItems, so callers find the
        ' header columns inside that table.
        myDataAdapter1.Fill(myDataSet1, "WorkOrderTravelerItems")


        '------------------returns DataSet 1
        Return myDataSet1

    End Function

    ''' <summary>
    ''' Returns the FAA8130 rows for a traveler and stock number; the AssemblyNum argument fills the
    ''' StockNum placeholder by position.
    ''' </summary>
    Public Function Get8130Info(ByVal WorkOrderTravelerNum As String, ByVal AssemblyNum As String) As DataSet
        Dim myConnection1 As OleDbConnection
        Dim myCommand1 As OleDbCommand
        Dim myDataAdapter1 As New OleDbDataAdapter
        Dim myDataSet1 As New DataSet

        myConnection1 = New OleDbConnection(GlobalS.ConnectionString3)
        myCommand1 = New OleDbCommand("FAA8130", myConnection1)

        myCommand1.Connection = myConnection1

        myCommand1.CommandText = "SELECT * FROM FAA8130 WHERE WorkOrderTravelerNum LIKE ? AND StockNum LIKE ? ORDER BY AutoNumber ;"
        myCommand1.Parameters.AddWithValue("@WorkOrderTravelerNum", If(WorkOrderTravelerNum, ""))
        myCommand1.Parameters.AddWithValue("@AssemblyNum", If(AssemblyNum, ""))
        myDataAdapter1.SelectCommand = myCommand1


        myDataSet1.Clear()

        myDataAdapter1.Fill(myDataSet1, "FAA8130")

        '------------------returns DataSet 1
        Return myDataSet1

    End Function

    ''' <summary>
    ''' Deletes only the first FAA8130 row of the traveler, whatever its stock number; rows for
    ''' other stock numbers remain.
    ''' </summary>
    Public Sub DeleteFAA8130(ByVal WorkOrderTravelerNum As String)
        Dim myConnection1 As OleDbConnection
        Dim myCommand1 As OleDbCommand
        Dim myDataAdapter1 As New OleDbDataAdapter
        Dim myDataSet1 As New DataSet

        myConnection1 = New OleDbConnection(GlobalS.ConnectionString3)
        myCommand1 = New OleDbCommand("FAA8130", myConnection1)

        myCommand1.Connection = myConnection1

        myCommand1.CommandText = "SELECT * FROM FAA8130 WHERE WorkOrderTravelerNum LIKE ? ORDER BY AutoNumber ;"
        myCommand1.Parameters.AddWithValue("@WorkOrderTravelerNum", If(WorkOrderTravelerNum, ""))
        myDataAdapter1.SelectCommand = myCommand1


        myDataSet1.Clear()

        myDataAdapter1.Fill(myDataSet1, "FAA8130")

        If myDataSet1.Tables("FAA8130").Rows.Count = 0 Then

            Exit Sub

        End If

        myDataSet1.Tables("FAA8130").Rows(0).Delete()

        Dim myCommandBuilder As New OleDbCommandBuilder(myDataAdapter1)
        myDataAdapter1.Update(myDataSet1, "FAA8130")

    End Sub
    ''' <summary>
    ''' Updates Field18 or Field23 of one FAA8130 row chosen by AutoNumber; blank data leaves the
    ''' column as it was instead of clearing it.
    ''' </summary>
    Public Sub EditWorkOrderTravelerFAA8130Field_18_23(ByVal AutoNumber As Integer, ByVal FieldData As String, ByVal Field As String)
        Dim myConnection1 As OleDbConnection
        Dim myCommand1 As OleDbCommand
        Dim myDataAdapter1 As New OleDbDataAdapter
        Dim myDataSet1 As New DataSet

        myConnection1 = New OleDbConnection(GlobalS.ConnectionString3)
        myCommand1 = New OleDbCommand("FAA8130", myConnection1)

        myCommand1.Connection = myConnection1

        ' The Integer AutoNumber is concatenated as plain digits, so the query selects the row
        ' with exactly that number.
        myCommand1.CommandText = "SELECT * FROM FAA8130 WHERE AutoNumber = " & AutoNumber & " ORDER BY AutoNumber ;"
        myDataAdapter1.SelectCommand = myCommand1


        myDataSet1.Clear()

        myDataAdapter1.Fill(myDataSet1, "FAA8130")

        If myDataSet1.Tables("FAA8130").Rows.Count = 0 Then

            Exit Sub

        End If

        myDataSet1.Tables("FAA8130").Rows(0).BeginEdit()

        ' Field must equal Field18 or Field23 exactly; any other name passes both tests and the
        ' row is saved unchanged.
        If Field = "Field18" Then
            If Len(Trim(FieldData)) > 0 Then
                myDataSet1.Tables("FAA8130").Rows(0).Item("Field18") = FieldData
            End If

        End If
        If Field = "Field23" Then
            If Len(Trim(FieldData)) > 0 Then
                myDataSet1.Tables("FAA8130").Rows(0).Item("Field23") = FieldData
            End If

        End If

        myDataSet1.Tables("FAA8130").Rows(0).EndEdit()

        Dim myCommandBuilder As New OleDbCommandBuilder(myDataAdapter1)
        myDataAdapter1.Update(myDataSet1, "FAA8130")

    End Sub

    ''' <summary>
    ''' Creates or updates the FAA8130 row for one traveler and stock number. With no row yet, a new
    ''' one is filled from the non-blank arguments; otherwise the first row is overwritten, with
    ''' blanks clearing text fields. Field15 and Field20 hold signature images read from files named
    ''' after Field17 and Field22.
    ''' </summary>
    Public Sub Create_EditFAA8130(ByVal WorkOrderTravelerNum As String, ByVal StockNum As String, ByVal Field1 As String, ByVal Field3 As String, ByVal Field4A As String, ByVal Field4B As String, ByVal Field5 As String, ByVal Field6 As Integer, _
    ByVal Field7 As String, ByVal Field8 As String, ByVal Field9 As String, ByVal Field10 As Integer, ByVal Field11 As String, ByVal Field12 As String, ByVal Field13 As String, ByVal Field14A As Boolean, ByVal Field14B As Boolean, ByVal Field16 As String, _
    ByVal Field17 As String, ByVal Field18 As String, ByVal Field19A As Boolean, ByVal Field19B As Boolean, ByVal Field21 As String, ByVal Field22 As String, ByVal Field23 As String)
        Dim myConnection1 As OleDbConnection
        Dim myCommand1 As OleDbCommand
        Dim myDataAdapter1 As New OleDbDataAdapter
        Dim myDataSet1 As New DataSet
        Dim myDataRow As DataRow
        Dim myDataRows As DataRowCollection
        Dim TempEmplInfo As New EmployeeInfo
        Dim TempString, FileType As String
        Dim filename1 As String
        Dim TempFileNum As Integer
        Dim TempBool As Boolean
        Dim myCommandBuilder As OleDbCommandBuilder

        myConnection1 = New OleDbConnection(GlobalS.ConnectionString3)
        myCommand1 = New OleDbCommand("FAA8130", myConnection1)

        myCommand1.Connection = myConnection1

        ' Parameters fill the placeholders in order: traveler number, then stock number.
        myCommand1.CommandText = "SELECT * FROM FAA8130 WHERE WorkOrderTravelerNum LIKE ? AND StockNum LIKE ? ORDER BY AutoNumber ;"
        myCommand1.Parameters.AddWithValue("@WorkOrderTravelerNum", If(WorkOrderTravelerNum, ""))
        myCommand1.Parameters.AddWithValue("@StockNum", If(StockNum, ""))
        myDataAdapter1.SelectCommand = myCommand1


        myDataSet1.Clear()

        myDataAdapter1.Fill(myDataSet1, "FAA8130")

        ' In the insert branch, blank text arguments are skipped, so those columns keep their
        ' defaults.
        If myDataSet1.Tables("FAA8130").Rows.Count = 0 Then

            myDataRows = myDataSet1.Tables("FAA8130").Rows
            myDataRow = myDataSet1.Tables("FAA8130").NewRow

            If Len(Trim(WorkOrderTravelerNum)) > 0 Then
                myDataRow.Item("WorkOrderTravelerNum") = WorkOrderTravelerNum
            End If
            If Len(Trim(StockNum)) > 0 Then
                myDataRow.Item("StockNum") = StockNum
            End If
            If Len(Trim(Field1)) > 0 Then
                myDataRow.Item("Field1") = Field1
            End If
            If Len(Trim(Field3)) > 0 Then
                myDataRow.Item("Field3") = Field3
            End If
            If Len(Trim(Field4A)) > 0 Then
                myDataRow.Item("Field4A") = Field4A
            End If
            If Len(Trim(Field4B)) > 0 Then
                myDataRow.Item("Field4B") = Field4B
            End If
            If Len(Trim(Field5)) > 0 Then
                myDataRow.Item("Field5") = Field5
            End If
            ' Integer and Boolean fields have no blank test, so Field6, Field10, Field14A,
            ' Field14B, Field19A and Field19B are written in both branches, zero and False
            ' included.
            myDataRow.Item("Field6") = Field6
            If Len(Trim(Field7)) > 0 Then
                myDataRow.Item("Field7") = Field7
            End If
            If Len(Trim(Field8)) > 0 Then
                myDataRow.Item("Field8") = Field8
            End If
            If Len(Trim(Field9)) > 0 Then
                myDataRow.Item("Field9") = Field9
            End If
            myDataRow.Item("Field10") = Field10
            If Len(Trim(Field11)) > 0 Then
                myDataRow.Item("Field11") = Field11
            End If
            If Len(Trim(Field12)) > 0 Then
                myDataRow.Item("Field12") = Field12
            End If
            If Len(Trim(Field13)) > 0 Then
                myDataRow.Item("Field13") = Field13
            End If
            myDataRow.Item("Field14A") = Field14A
            myDataRow.Item("Field14B") = Field14B


            ' A signer name in Field17 is mapped through EmployeeInfo.GetBarcodeName to a file
            ' base name, and _Sig plus GlobalS.PictureType is appended; if GetBarcodeName returns
            ' B7, the file looked up is B7_Sig with that extension inside SystemImageDir.
            If Len(Trim(Field17)) > 0 Then
                '--------------------now I have to get the image and make sure it is there
                TempString = TempEmplInfo.GetBarcodeName(Field17)
                TempString = TempString & "_Sig"
                TempFileNum = FreeFile()
                FileType = GlobalS.PictureType
                filename1 = GlobalS.SystemImageDir & TempString & FileType
                TempBool = File.Exists(filename1)
                ' When the signature file is missing, Field15 is left unset on the new row.
                If TempBool = True Then
                    TempFileNum = FreeFile()
                    Dim filestream1 As New FileStream(GlobalS.SystemImageDir & TempString & FileType, FileMode.OpenOrCreate, FileAccess.Read)
                    ' VB arrays are declared by upper bound, so Length - 1 gives exactly Length
                    ' bytes: a 2048-byte file yields indexes 0 to 2047, and an empty file yields
                    ' an empty array.
                    Dim Buffer1(filestream1.Length - 1) As Byte

                    filestream1.Read(Buffer1, 0, filestream1.Length)
                    filestream1.Close()
                    ' The file's bytes are stored as a byte array in the column.
                    myDataRow.Item("Field15") = Buffer1
                End If
            End If

            If Len(Trim(Field16)) > 0 Then
                myDataRow.Item("Field16") = Field16
            End If
            If Len(Trim(Field17)) > 0 Then
                myDataRow.Item("Field17") = Field17
            End If
            If Len(Trim(Field18)) > 0 Then
                myDataRow.Item("Field18") = Field18
            End If
            myDataRow.Item("Field19A") = Field19A
            myDataRow.Item("Field19B") = Field19B

            ' Field22 names the second signer, whose signature image goes into Field20 by the same
            ' lookup used for Field15.
            If Len(Trim(Field22)) > 0 Then
                '--------------------now I have to get the image and make sure it is there
                TempString = TempEmplInfo.GetBarcodeName(Field22)
                TempString = TempString & "_Sig"
                TempFileNum = FreeFile()
                FileType = GlobalS.PictureType
                filename1 = GlobalS.SystemImageDir & TempString & FileType
                TempBool = File.Exists(filename1)
                If TempBool = True Then
                    TempFileNum = FreeFile()
                    Dim filestream1 As New FileStream(GlobalS.SystemImageDir & TempString & FileType, FileMode.OpenOrCreate, FileAccess.Read)
                    Dim Buffer1(filestream1.Length - 1) As Byte

                    filestream1.Read(Buffer1, 0, filestream1.Length)
                    filestream1.Close()
                    myDataRow.Item("Field20") = Buffer1
                End If
            End If

            If Len(Trim(Field21)) > 0 Then
                myDataRow.Item("Field21") = Field21
            End If
            If Len(Trim(Field22)) > 0 Then
                myDataRow.Item("Field22") = Field22
            End If
            If Len(Trim(Field23)) > 0 Then
                myDataRow.Item("Field23") = Field23
            End If
            '-------------------add to the database
            myDataRows.Add(myDataRow)


        Else

            ' In the edit branch, only Rows(0), the lowest AutoNumber for this traveler and stock
            ' number, is changed.
            myDataSet1.Tables("FAA8130").Rows(0).BeginEdit()

            If Len(Trim(Field1)) > 0 Then
                myDataSet1.Tables("FAA8130").Rows(0).Item("Field1") = Field1
            Else
                myDataSet1.Tables("FAA8130").Rows(0).Item("Field1") = Nothing
            End If
            If Len(Trim(Field3)) > 0 Then
                myDataSet1.Tables("FAA8130").Rows(0).Item("Field3") = Field3
            Else
                myDataSet1.Tables("FAA8130").Rows(0).Item("Field3") = Nothing
            End If
            If Len(Trim(Field4A)) > 0 Then
                myDataSet1.Tables("FAA8130").Rows(0).Item("Field4A") = Field4A
            Else
                myDataSet1.Tables("FAA8130").Rows(0).Item("Field4A") = Nothing
            End If
            If Len(Trim(Field4B)) > 0 Then
                myDataSet1.Tables("FAA8130").Rows(0).Item("Field4B") = Field4B
            Else
                myDataSet1.Tables("FAA8130").Rows(0).Item("Field4B") = Nothing
            End If
            If Len(Trim(Field5)) > 0 Then
                myDataSet1.Tables("FAA8130").Rows(0).Item("Field5") = Field5
            Else
                myDataSet1.Tables("FAA8130").Rows(0).Item("Field5") = Nothing
            End If
            myDataSet1.Tables("FAA8130").Rows(0).Item("Field6") = Field6
            If Len(Trim(Field7)) > 0 Then
                myDataSet1.Tables("FAA8130").Rows(0).Item("Field7") = Field7
            Else
                myDataSet1.Tables("FAA8130").Rows(0).Item("Field7") = Nothing
            End If
            If Len(Trim(Field8)) > 0 Then
                myDataSet1.Tables("FAA8130").Rows(0).Item("Field8") = Field8
            Else
                myDataSet1.Tables("FAA8130").Rows(0).Item("Field8") = Nothing
            End If
            If Len(Trim(Field9)) > 0 Then
                myDataSet1.Tables("FAA8130").Rows(0).Item("Field9") = Field9
            Else
                myDataSet1.Tables("FAA8130").Rows(0).Item("Field9") = Nothing
            End If
            myDataSet1.Tables("FAA8130").Rows(0).Item("Field10") = Field10
            If Len(Trim(Field11)) > 0 Then
                myDataSet1.Tables("FAA8130").Rows(0).Item("Field11") = Field11
            Else
                myDataSet1.Tables("FAA8130").Rows(0).Item("Field11") = Nothing
            End If
            If Len(Trim(Field12)) > 0 Then
                myDataSet1.Tables("FAA8130").Rows(0).Item("Field12") = Field12
            Else
                myDataSet1.Tables("FAA8130").Rows(0).Item("Field12") = Nothing
            End If
            If Len(Trim(Field13)) > 0 Then
                myDataSet1.Tables("FAA8130").Rows(0).Item("Field13") = Field13
            Else
                myDataSet1.Tables("FAA8130").Rows(0).Item("Field13") = Nothing
            End If

            myDataSet1.Tables("FAA8130").Rows(0).Item("Field14A") = Field14A
            myDataSet1.Tables("FAA8130").Rows(0).Item("Field14B") = Field14B


            ' Unlike the insert branch, the edit branch writes an image to Field15 on every call:
            ' the signer's file when Field17 is set and the file exists, otherwise the SCRATCH1
            ' image from SystemImageDir.
            If Len(Trim(Field17)) > 0 Then
                '--------------------now I have to get the image and make sure it is there
                TempString = TempEmplInfo.GetBarcodeName(Field17)
                TempString = TempString & "_Sig"
                TempFileNum = FreeFile()
                FileType = GlobalS.PictureType
                filename1 = GlobalS.SystemImageDir & TempString & FileType
            Else

                filename1 = GlobalS.SystemImageDir & "SCRATCH1" & GlobalS.PictureType

            End If
            TempBool = File.Exists(filename1)
            ' A named signer whose file is missing also falls back to SCRATCH1, so the old Field15
            ' image is overwritten rather than kept.
            If TempBool = False Then
                filename1 = GlobalS.SystemImageDir & "SCRATCH1" & GlobalS.PictureType
            End If
            TempFileNum = FreeFile()
            ' The chosen file is read whole into Buffer1, whose bytes replace the previous Field15
            ' content.
            Dim filestream1 As New FileStream(filename1, FileMode.OpenOrCreate, FileAccess.Read)
            Dim Buffer1(filestream1.Length - 1) As Byte

            filestream1.Read(Buffer1, 0, filestream1.Length)
            filestream1.Close()
            myDataSet1.Tables("FAA8130").Rows(0).Item("Field15") = Buffer1

            If Len(Trim(Field16)) > 0 Then
                myDataSet1.Tables("FAA8130").Rows(0).Item("Field16") = Field16
            Else
                myDataSet1.Tables("FAA8130").Rows(0).Item("Field16") = Nothing
            End If
            If Len(Trim(Field17)) > 0 Then
                myDataSet1.Tables("FAA8130").Rows(0).Item("Field17") = Field17
            Else
                myDataSet1.Tables("FAA8130").Rows(0).Item("Field17") = Nothing
            End If
            If Len(Trim(Field18)) > 0 Then
                myDataSet1.Tables("FAA8130").Rows(0).Item("Field18") = Field18
            Else
                myDataSet1.Tables("FAA8130").Rows(0).Item("Field18") = Nothing
            End If

            myDataSet1.Tables("FAA8130").Rows(0).Item("Field19A") = Field19A
            myDataSet1.Tables("FAA8130").Rows(0).Item("Field19B") = Field19B


            ' Field20 follows the same rule with Field22: the signer's image if the file exists,
            ' SCRATCH1 otherwise, read through a separate stream and buffer.
            If Len(Trim(Field22)) > 0 Then
                '--------------------now I have to get the image and make sure it is there
                TempString = TempEmplInfo.GetBarcodeName(Field22)
                TempString = TempString & "_Sig"
                TempFileNum = FreeFile()
                FileType = GlobalS.PictureType
                filename1 = GlobalS.SystemImageDir & TempString & FileType
            Else

                filename1 = GlobalS.SystemImageDir & "SCRATCH1" & GlobalS.PictureType

            End If
            TempBool = File.Exists(filename1)
            If TempBool = False Then
                filename1 = GlobalS.SystemImageDir & "SCRATCH1" & GlobalS.PictureType
            End If
            TempFileNum = FreeFile()
            Dim filestream2 As New FileStream(filename1, FileMode.OpenOrCreate, FileAccess.Read)
            Dim Buffer2(filestream2.Length - 1) As Byte

            filestream2.Read(Buffer2, 0, filestream2.Length)
            filestream2.Close()
            myDataSet1.Tables("FAA8130").Rows(0).Item("Field20") = Buffer2


            If Len(Trim(Field21)) > 0 Then
                myDataSet1.Tables("FAA8130").Rows(0).Item("Field21") = Field21
            Else
                myDataSet1.Tables("FAA8130").Rows(0).Item("Field21") = Nothing
            End If
            If Len(Trim(Field22)) > 0 Then
                myDataSet1.Tables("FAA8130").Rows(0).Item("Field22") = Field22
            Else
                myDataSet1.Tables("FAA8130").Rows(0).Item("Field22") = Nothing
            End If
            If Len(Trim(Field23)) > 0 Then
                myDataSet1.Tables("FAA8130").Rows(0).Item("Field23") = Field23
            Else
                myDataSet1.Tables("FAA8130").Rows(0).Item("Field23") = Nothing
            End If
            myDataSet1.Tables("FAA8130").Rows(0).EndEdit()

        End If


        myCommandBuilder = New OleDbCommandBuilder(myDataAdapter1)
        ' Update sends an INSERT for a new row or an UPDATE for the edited one; only one of the
        ' two is pending, depending on the branch taken.
        myDataAdapter1.Update(myDataSet1, "FAA8130")
    End Sub

    ''' <summary>
    ''' Marks one traveler closed, stamps the close time, and records up to three signers with their
    ''' signature images: completion, technician and inspection. A blank name clears that signer and
    ''' stores the SCRATCH1 image when that file exists.
    ''' </summary>
    Public Sub CloseWorkOrderTraveler(ByVal WorkOrderTravelerNum As String, ByVal SignoffName As String, ByVal TechName As String, ByVal InspName As String, ByVal ReturnToService As String)
        Dim myConnection1 As OleDbConnection
        Dim myCommand1 As OleDbCommand
        Dim myDataAdapter1 As New OleDbDataAdapter
        Dim myDataSet1 As New DataSet
        Dim TempEmplInfo As New EmployeeInfo
        Dim TempString, FileType As String
        Dim TempFileNum As Integer
        Dim TempBool As Boolean

        myConnection1 = New OleDbConnection(GlobalS.ConnectionString3)
        myCommand1 = New OleDbCommand("WorkOrderTraveler", myConnection1)

        myCommand1.Connection = myConnection1

        myCommand1.CommandText = "SELECT * FROM WorkOrderTraveler WHERE WorkOrderTravelerNum LIKE ?  ORDER BY AutoNumber ;"
        myCommand1.Parameters.AddWithValue("@WorkOrderTravelerNum", If(WorkOrderTravelerNum, ""))
        myDataAdapter1.SelectCommand = myCommand1


        myDataSet1.Clear()

        myDataAdapter1.Fill(myDataSet1, "WorkOrderTraveler")

        If myDataSet1.Tables("WorkOrderTraveler").Rows.Count = 0 Then
            Exit Sub
        End If

        myDataSet1.Tables("WorkOrderTraveler").Rows(0).BeginEdit()

        myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("WOClosed") = True
        ' Now is stored as a date value holding the current local time, unlike the start and stop
        ' memos, which store formatted text.
        myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("WODateClosed") = Now
        ' A blank return-to-service text clears the stored value.
        If Len(Trim(ReturnToService)) > 0 Then
            myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("ReturnToService") = ReturnToService
        Else
            myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("ReturnToService") = Nothing
        End If

        ' The completion signer's name is stored first, then the signer's image is looked up
        ' through GetBarcodeName with _Sig and PictureType, as in Create_EditFAA8130.
        If Len(Trim(SignoffName)) > 0 Then
            myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("CompletionSignOff") = SignoffName
            '--------------------now I have to get the image and make sure it is there
            TempString = TempEmplInfo.GetBarcodeName(SignoffName)
            TempString = TempString & "_Sig"
            TempFileNum = FreeFile()
            FileType = GlobalS.PictureType
            Dim filename1 As String = GlobalS.SystemImageDir & TempString & FileType
            TempBool = File.Exists(filename1)
            ' If the file is missing, CompletionSignOffSig is not touched and keeps whatever image
            ' it held before, even though the name column already shows the new signer.
            If TempBool = True Then
                TempFileNum = FreeFile()
                Dim filestream1 As New FileStream(GlobalS.SystemImageDir & TempString & FileType, FileMode.OpenOrCreate, FileAccess.Read)
                Dim Buffer1(filestream1.Length - 1) As Byte

                filestream1.Read(Buffer1, 0, filestream1.Length)
                filestream1.Close()
                myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("CompletionSignOffSig") = Buffer1

            End If
        Else
            ' With no completion signer the name is cleared, and the SCRATCH1 image, if present,
            ' replaces the signature; without SCRATCH1 the old image stays.
            myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("CompletionSignOff") = Nothing
            'Create temp image for db
            TempFileNum = FreeFile()
            Dim filename1 As String = GlobalS.SystemImageDir & "SCRATCH1" & GlobalS.PictureType
            TempBool = File.Exists(filename1)
            If TempBool = True Then
                'open the image file
                TempFileNum = FreeFile()
                Dim filestream1 As New FileStream(filename1, FileMode.OpenOrCreate, FileAccess.Read)
                Dim Buffer1(filestream1.Length - 1) As Byte

                filestream1.Read(Buffer1, 0, filestream1.Length)
                filestream1.Close()
                myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("CompletionSignOffSig") = Buffer1
            End If


        End If

        ' The technician and inspection signers below repeat the same pattern with their own name
        ' and Sig columns.
        If Len(Trim(TechName)) > 0 Then
            myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("TechnicianSignOff") = TechName
            '--------------------now I have to get the image and make sure it is there
            TempString = TempEmplInfo.GetBarcodeName(TechName)
            TempString = TempString & "_Sig"
            TempFileNum = FreeFile()
            FileType = GlobalS.PictureType
            Dim filename1 As String = GlobalS.SystemImageDir & TempString & FileType
            TempBool = File.Exists(filename1)
            If TempBool = True Then
                TempFileNum = FreeFile()
                Dim filestream1 As New FileStream(GlobalS.SystemImageDir & TempString & FileType, FileMode.OpenOrCreate, FileAccess.Read)
                Dim Buffer1(filestream1.Length - 1) As Byte

                filestream1.Read(Buffer1, 0, filestream1.Length)
                filestream1.Close()
                myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("TechnicianSignOffSig") = Buffer1
            End If
        Else
            myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("TechnicianSignOff") = Nothing
            'Create temp image for db
            TempFileNum = FreeFile()
            Dim filename1 As String = GlobalS.SystemImageDir & "SCRATCH1" & GlobalS.PictureType
            TempBool = File.Exists(filename1)
            If TempBool = True Then
                'open the image file
                TempFileNum = FreeFile()
                Dim filestream1 As New FileStream(filename1, FileMode.OpenOrCreate, FileAccess.Read)
                Dim Buffer1(filestream1.Length - 1) As Byte

                filestream1.Read(Buffer1, 0, filestream1.Length)
                filestream1.Close()
                myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("TechnicianSignOffSig") = Buffer1
            End If
        End If

        If Len(Trim(InspName)) > 0 Then
            myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("InspectionSignOff") = InspName
            '--------------------now I have to get the image and make sure it is there
            TempString = TempEmplInfo.GetBarcodeName(InspName)
            TempString = TempString & "_Sig"
            TempFileNum = FreeFile()
            FileType = GlobalS.PictureType
            Dim filename1 As String = GlobalS.SystemImageDir & TempString & FileType
            TempBool = File.Exists(filename1)
            If TempBool = True Then
                TempFileNum = FreeFile()
                Dim filestream1 As New FileStream(GlobalS.SystemImageDir & TempString & FileType, FileMode.OpenOrCreate, FileAccess.Read)
                Dim Buffer1(filestream1.Length - 1) As Byte

                filestream1.Read(Buffer1, 0, filestream1.Length)
                filestream1.Close()
                myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("InspectionSignOffSig") = Buffer1
            End If
        Else
            myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("InspectionSignOff") = Nothing
            'Create temp image for db
            TempFileNum = FreeFile()
            Dim filename1 As String = GlobalS.SystemImageDir & "SCRATCH1" & GlobalS.PictureType
            TempBool = File.Exists(filename1)
            If TempBool = True Then
                'open the image file
                TempFileNum = FreeFile()
                Dim filestream1 As New FileStream(filename1, FileMode.OpenOrCreate, FileAccess.Read)
                Dim Buffer1(filestream1.Length - 1) As Byte

                filestream1.Read(Buffer1, 0, filestream1.Length)
                filestream1.Close()
                myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("InspectionSignOffSig") = Buffer1
            End If
        End If

        myDataSet1.Tables("WorkOrderTraveler").Rows(0).EndEdit()

        Dim myCommandBuilder As New OleDbCommandBuilder(myDataAdapter1)
        ' One UPDATE writes the flag, date, names and images together.
        myDataAdapter1.Update(myDataSet1, "WorkOrderTraveler")

    End Sub

    ''' <summary>
    ''' Reopens a traveler by setting WOClosed back to False; the sign-off names and images written
    ''' at closing are left as they were.
    ''' </summary>
    Public Sub ReOpenWorkOrderTraveler(ByVal WorkOrderTravelerNum As String, ByVal SignoffName As String, ByVal TechName As String, ByVal InspName As String)
        Dim myConnection1 As OleDbConnection
        Dim myCommand1 As OleDbCommand
        Dim myDataAdapter1 As New OleDbDataAdapter
        Dim myDataSet1 As New DataSet
        Dim TempEmplInfo As New EmployeeInfo

        myConnection1 = New OleDbConnection(GlobalS.ConnectionString3)
        myCommand1 = New OleDbCommand("WorkOrderTraveler", myConnection1)

        myCommand1.Connection = myConnection1

        myCommand1.CommandText = "SELECT * FROM WorkOrderTraveler WHERE WorkOrderTravelerNum LIKE ?  ORDER BY AutoNumber ;"
        myCommand1.Parameters.AddWithValue("@WorkOrderTravelerNum", If(WorkOrderTravelerNum, ""))
        myDataAdapter1.SelectCommand = myCommand1


        myDataSet1.Clear()

        myDataAdapter1.Fill(myDataSet1, "WorkOrderTraveler")

        If myDataSet1.Tables("WorkOrderTraveler").Rows.Count = 0 Then
            Exit Sub
        End If

        myDataSet1.Tables("WorkOrderTraveler").Rows(0).BeginEdit()

        myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("WOClosed") = False
        ' WODateClosed is overwritten with the reopen time rather than cleared, so it no longer
        ' holds the moment of closing.
        myDataSet1.Tables("WorkOrderTraveler").Rows(0).Item("WODateClosed") = Now

        myDataSet1.Tables("WorkOrderTraveler").Rows(0).EndEdit()

        Dim myCommandBuilder As New OleDbCommandBuilder(myDataAdapter1)
        myDataAdapter1.Update(myDataSet1, "WorkOrderTraveler")

    End Sub

End Class
End Namespace
