' Stores and retrieves work-order templates in a WorkOrderTemplate table over OleDb, where one
' template is every row sharing a TemplateName and each row is an assembly line with quantity,
' offset days, sub-level and flags. Reads fill a DataSet, and the name listings hand the table to
' SelectDistinct keyed on TemplateName. Writes fill the table, change rows in memory, and let an
' OleDbCommandBuilder generate the SQL that DataAdapter.Update runs. Editing a template deletes
' its rows first and then inserts the supplied table, so that order matters. SearchInventory reads
' a separate connection and drops inventory rows whose stock number already exists as an assembly
' number.
Option Explicit On 

Imports System.Data
Imports System.Data.OleDb
Imports System.Web
Imports System.Web.HttpContext

Namespace PRIDANIA
Public Class WorkOrderTemplate

    ''' <summary>
    ''' The name is bound to a LIKE parameter unchanged, so any wildcard characters the caller
    ''' includes pass straight to the provider. A null name becomes an empty string.
    ''' </summary>
    Public Function GetDistinctWorkOrderTemplateInfo(ByVal TemplateName As String) As DataSet
        Dim DBConnection As OleDbConnection
        Dim DBCommand As OleDbCommand
        Dim DBAdapter As New OleDbDataAdapter
        Dim DSData As New DataSet
        Dim SearchTerm As String

        DBConnection = New OleDbConnection(ConnectionString3)

        DBCommand = New OleDbCommand("WorkOrderTemplate", DBConnection)
        SearchTerm = If(TemplateName, "")

        DBCommand.Connection = DBConnection
        ' OleDb binds "?" placeholders by position, so only the order of AddWithValue calls
        ' matters and the parameter name is ignored.
        DBCommand.CommandText = "SELECT * FROM WorkOrderTemplate WHERE TemplateName LIKE ? ORDER BY TemplateName ;"
        DBCommand.Parameters.AddWithValue("@TemplateName", SearchTerm)

        DBAdapter.SelectCommand = DBCommand
        DSData.Clear()
        ' Fill opens the closed connection itself and closes it again afterwards, which is why no
        ' Open or Close call appears here.
        DBAdapter.Fill(DSData, "WorkOrderTemplate")

        Return SelectDistinct(DSData.Tables("WorkOrderTemplate"), "WorkOrderTemplate", New String() {"TemplateName"})

    End Function

    ''' <summary>
    ''' Exact match on the name, ordered by AssemblyNumber, returned without reduction: all the
    ''' lines of a single template.
    ''' </summary>
    Public Function GetWorkOrderTemplateInfo(ByVal TemplateName As String) As DataSet
        Dim DBConnection As OleDbConnection
        Dim DBCommand As OleDbCommand
        Dim DBAdapter As New OleDbDataAdapter
        Dim DSData As New DataSet
        Dim SearchTerm As String

        DBConnection = New OleDbConnection(ConnectionString3)

        DBCommand = New OleDbCommand("WorkOrderTemplate", DBConnection)
        SearchTerm = If(TemplateName, "")

        DBCommand.Connection = DBConnection
        DBCommand.CommandText = "SELECT * FROM WorkOrderTemplate WHERE TemplateName = ? ORDER BY AssemblyNumber ;"
        DBCommand.Parameters.AddWithValue("@TemplateName", SearchTerm)

        DBAdapter.SelectCommand = DBCommand
        DSData.Clear()
        DBAdapter.Fill(DSData, "WorkOrderTemplate")

        Return DSData

    End Function

    ''' <summary>
    ''' Same listing as the filtered version, but over the whole table with no parameter.
    ''' </summary>
    Public Function GetALLDistinctWorkOrderTemplateInfo() As DataSet
        Dim DBConnection As OleDbConnection
        Dim DBCommand As OleDbCommand
        Dim DBAdapter As New OleDbDataAdapter
        Dim DSData As New DataSet

        DBConnection = New OleDbConnection(ConnectionString3)

        DBCommand = New OleDbCommand("WorkOrderTemplate", DBConnection)

        DBCommand.Connection = DBConnection
        DBCommand.CommandText = "SELECT * FROM WorkOrderTemplate ORDER BY TemplateName ;"

        DBAdapter.SelectCommand = DBCommand
        DSData.Clear()
        DBAdapter.Fill(DSData, "WorkOrderTemplate")

        Return SelectDistinct(DSData.Tables("WorkOrderTemplate"), "WorkOrderTemplate", New String() {"TemplateName"})

    End Function

    ''' <summary>
    ''' Appends every row of DT as a new row. Existing rows are neither matched nor replaced, so
    ''' saving the same table twice stores its lines twice.
    ''' </summary>
    Public Sub SaveWorkOrderTemplate(ByVal DT As System.Data.DataTable)
        Dim DBConnection As OleDbConnection
        Dim DBCommand As OleDbCommand
        Dim DBAdapter As New OleDbDataAdapter
        Dim DSData As New DataSet
        Dim CommandBuild As OleDbCommandBuilder
        Dim DRows As DataRowCollection
        Dim DRow As DataRow
        Dim i As Integer

        DBConnection = New OleDbConnection(ConnectionString3)

        DBCommand = New OleDbCommand("WorkOrderTemplate", DBConnection)

        DBCommand.Connection = DBConnection
        DBCommand.CommandText = "SELECT * FROM WorkOrderTemplate  ORDER BY AssemblyNumber ;"

        DBAdapter.SelectCommand = DBCommand
        DSData.Clear()
        ' The fill supplies the table schema, so NewRow has the right columns. The loaded rows
        ' stay Unchanged, so Update sends only the added ones.
        DBAdapter.Fill(DSData, "WorkOrderTemplate")

        DRows = DSData.Tables("WorkOrderTemplate").Rows

        ' With an empty DT the loop body never runs, and Update has nothing to send.
        For i = 1 To DT.Rows.Count
            DRow = DSData.Tables("WorkOrderTemplate").NewRow()

            ' The text columns are copied only when CheckNull returns False, so the new row keeps
            ' its column default otherwise. The numeric and flag columns below are copied as-is,
            ' nulls included.
            If CheckNull(DT.Rows(i - 1)("TemplateName")) = False Then
                DRow.Item("TemplateName") = DT.Rows(i - 1)("TemplateName")
            End If

            If CheckNull(DT.Rows(i - 1)("AssemblyNumber")) = False Then
                DRow.Item("AssemblyNumber") = DT.Rows(i - 1)("AssemblyNumber")

            End If

            If CheckNull(DT.Rows(i - 1)("AssemblyName")) = False Then
                DRow.Item("AssemblyName") = DT.Rows(i - 1)("AssemblyName")
            End If

            If CheckNull(DT.Rows(i - 1)("CostCode")) = False Then
                DRow.Item("CostCode") = DT.Rows(i - 1)("CostCode")
            End If

            If CheckNull(DT.Rows(i - 1)("AccountNum")) = False Then
                DRow.Item("AccountNum") = DT.Rows(i - 1)("AccountNum")
            End If
            DRow.Item("Qty") = DT.Rows(i - 1)("Qty")
            DRow.Item("OffsetDays") = DT.Rows(i - 1)("OffsetDays")
            DRow.Item("SubLevel") = DT.Rows(i - 1)("SubLevel")
            DRow.Item("IsPiecePart") = DT.Rows(i - 1)("IsPiecePart")
            DRow.Item("DropShip") = DT.Rows(i - 1)("DropShip")


            DRows.Add(DRow)
        Next

        ' The builder derives the INSERT from the SELECT above. It must exist before Update is
        ' called.
        CommandBuild = New OleDbCommandBuilder(DBAdapter)
        DBAdapter.Update(DSData, "WorkOrderTemplate")

    End Sub

    ''' <summary>
    ''' Only TemplateName chooses which stored rows are removed. The inserted rows carry whatever
    ''' TemplateName each DT row holds. The deletes are committed by their own Update before
    ''' SaveWorkOrderTemplate runs, with no transaction spanning both steps.
    ''' </summary>
    Public Sub EditWorkOrderTemplateInfo(ByVal TemplateName As String, ByVal DT As DataTable)
        Dim DBConnection As OleDbConnection
        Dim DBCommand As OleDbCommand
        Dim DBAdapter As New OleDbDataAdapter
        Dim DSData As New DataSet
        Dim CommandBuild As OleDbCommandBuilder
        Dim SearchTerm As String
        Dim i As Integer

        DBConnection = New OleDbConnection(ConnectionString3)

        DBCommand = New OleDbCommand("WorkOrderTemplate", DBConnection)
        SearchTerm = If(TemplateName, "")

        DBCommand.Connection = DBConnection
        DBCommand.CommandText = "SELECT * FROM WorkOrderTemplate WHERE TemplateName = ? ORDER BY AssemblyNumber ;"
        DBCommand.Parameters.AddWithValue("@TemplateName", SearchTerm)

        DBAdapter.SelectCommand = DBCommand
        DSData.Clear()
        DBAdapter.Fill(DSData, "WorkOrderTemplate")

        ' Delete on a freshly loaded row only marks it Deleted and leaves it in the collection, so
        ' index i-1 stays valid. With three rows, indices 0, 1 and 2 are all marked.
        For i = 1 To DSData.Tables("WorkOrderTemplate").Rows.Count
            DSData.Tables("WorkOrderTemplate").Rows(i - 1).Delete()
        Next

        ' To generate DELETE statements, the builder needs the selected table to expose a primary
        ' key or unique column.
        CommandBuild = New OleDbCommandBuilder(DBAdapter)
        DBAdapter.Update(DSData, "WorkOrderTemplate")
        SaveWorkOrderTemplate(DT)
    End Sub

    ''' <summary>
    ''' Uses the same mark-and-update removal as the edit path, with nothing inserted afterwards.
    ''' </summary>
    Public Sub DeleteWorkOrderTemplateInfo(ByVal TemplateName As String)
        Dim DBConnection As OleDbConnection
        Dim DBCommand As OleDbCommand
        Dim DBAdapter As New OleDbDataAdapter
        Dim DSData As New DataSet
        Dim CommandBuild As OleDbCommandBuilder
        Dim SearchTerm As String
        Dim i As Integer

        DBConnection = New OleDbConnection(ConnectionString3)

        DBCommand = New OleDbCommand("WorkOrderTemplate", DBConnection)
        SearchTerm = If(TemplateName, "")


        DBCommand.Connection = DBConnection
        DBCommand.CommandText = "SELECT * FROM WorkOrderTemplate WHERE TemplateName = ? ORDER BY AssemblyNumber ;"
        DBCommand.Parameters.AddWithValue("@TemplateName", SearchTerm)

        DBAdapter.SelectCommand = DBCommand
        DSData.Clear()
        DBAdapter.Fill(DSData, "WorkOrderTemplate")

        For i = 1 To DSData.Tables("WorkOrderTemplate").Rows.Count
            DSData.Tables("WorkOrderTemplate").Rows(i - 1).Delete()
        Next

        CommandBuild = New OleDbCommandBuilder(DBAdapter)
        DBAdapter.Update(DSData, "WorkOrderTemplate")
    End Sub

    ''' <summary>
    ''' SearchWhat picks the column to match. Any other value leaves the command text as it was
    ''' passed to the constructor.
    ''' </summary>
    Public Function SearchInventory(ByVal KeySearch As String, ByVal SearchWhat As String) As DataSet
        Dim DBConnection As OleDbConnection
        Dim DBCommand As OleDbCommand
        Dim DBAdapter As New OleDbDataAdapter
        Dim DSData As New DataSet
        Dim DSDataMatch As New DataSet
        Dim SearchTerm As String
        Dim i As Integer
        Dim SearchByField As String
        Dim FoundRows() As System.Data.DataRow
        Dim PRIDANIA As New AssemblyInfo
        Dim DSData1 As DataSet

        DBConnection = New OleDbConnection(ConnectionString1)

        DBCommand = New OleDbCommand("Inventory", DBConnection)
        DSData1 = New DataSet
        DBCommand.Connection = DBConnection

        If SearchWhat = "StockNum" Then
            DBCommand.CommandText = "SELECT  * FROM Inventory WHERE StockNum LIKE ?"
        End If
        If SearchWhat = "PartDescription" Then
            DBCommand.CommandText = "SELECT  * FROM Inventory WHERE PartDescription LIKE ?"
        End If
        If SearchWhat = "ManfPartNum" Then
            DBCommand.CommandText = "SELECT  * FROM Inventory WHERE ManfPartNum LIKE ?"
        End If
        ' The key is first passed through LikePattern, so a quoted search term is sent without its
        ' quotes.
        DBCommand.Parameters.AddWithValue("@KeySearch", LikePattern(KeySearch))

        DBAdapter.SelectCommand = DBCommand

        DSData.Clear()

        DBAdapter.Fill(DSData, "Inventory")
        ' Loads the assembly numbers that each inventory row is checked against.
        DSData1 = PRIDANIA.GetALLAssemblyNameInfo_JustAssyNum()

        SearchByField = "AssemblyNumber"

        For i = 1 To DSData.Tables("Inventory").Rows.Count


            ' The filter is a DataTable expression, so single quotes in the stock number are
            ' doubled to keep the value one string literal. For example, A'1 becomes 'A''1'.
            ' Without wildcards, LIKE here behaves as equality.
            SearchTerm = "AssemblyNumber LIKE '" & Convert.ToString(DSData.Tables("Inventory").Rows(i - 1)("StockNum")).Replace("'", "''") & "'"
            FoundRows = DSData1.Tables("AssemblyName").Select(SearchTerm, SearchByField)

            ' GetUpperBound(0) on an empty array is -1, so this branch means at least one assembly
            ' matched.
            If FoundRows.GetUpperBound(0) > -1 Then

                ' The row is only marked here, so later indices do not shift during the loop.
                DSData.Tables("Inventory").Rows(i - 1).Delete()

            End If

        Next
        ' AcceptChanges removes the marked rows. The caller receives only the inventory rows with
        ' no matching assembly, and no pending changes.
        DSData.AcceptChanges()
        Return DSData
    End Function

    ''' <summary>
    ''' Strips one pair of matching outer quotes and undoubles that quote inside. For example,
    ''' 'ab''c' gives ab'c and "x" gives x. Mismatched ends, or input shorter than two characters,
    ''' are returned unchanged, and a null input becomes an empty string.
    ''' </summary>
    Private Function LikePattern(ByVal KeySearch As String) As String
        Dim Pattern As String = If(KeySearch, "")
        If Pattern.Length >= 2 Then
            Dim Q As String = Pattern.Substring(0, 1)
            If (Q = "'" OrElse Q = """") AndAlso Pattern.EndsWith(Q) Then
                Pattern = Pattern.Substring(1, Pattern.Length - 2).Replace(Q & Q, Q)
            End If
        End If
        Return Pattern
    End Function

    ''' <summary>
    ''' Returns an empty typed table with the template columns, for callers to fill and pass to
    ''' SaveWorkOrderTemplate or EditWorkOrderTemplateInfo.
    ''' </summary>
    Public Function CreateBlankDT() As DataTable
        Dim DT As New ReportDataset.WorkOrderTemplateDataTable()
        Return DT
    End Function

    ''' <summary>
    ''' Renames in place: each row of the old template gets the new name, and the builder turns the
    ''' modified rows into UPDATE statements, which also need a key column.
    ''' </summary>
    Public Sub EditWorkOrderTemplateName(ByVal OldTemplateName As String, ByVal NewTemplateName As String)
        Dim DBConnection As OleDbConnection
        Dim DBCommand As OleDbCommand
        Dim DBAdapter As New OleDbDataAdapter
        Dim DSData As New DataSet
        Dim CommandBuild As OleDbCommandBuilder
        Dim SearchTerm As String
        Dim i As Integer

        DBConnection = New OleDbConnection(ConnectionString3)

        DBCommand = New OleDbCommand("WorkOrderTemplate", DBConnection)
        SearchTerm = If(OldTemplateName, "")


        DBCommand.Connection = DBConnection
        DBCommand.CommandText = "SELECT * FROM WorkOrderTemplate WHERE TemplateName = ? ORDER BY AssemblyNumber ;"
        DBCommand.Parameters.AddWithValue("@TemplateName", SearchTerm)

        DBAdapter.SelectCommand = DBCommand
        DSData.Clear()
        DBAdapter.Fill(DSData, "WorkOrderTemplate")

        For i = 1 To DSData.Tables("WorkOrderTemplate").Rows.Count
            ' BeginEdit and EndEdit wrap the assignment, so the row ends in the Modified state
            ' that Update sends.
            DSData.Tables("WorkOrderTemplate").Rows(i - 1).BeginEdit()
            DSData.Tables("WorkOrderTemplate").Rows(i - 1)("TemplateName") = NewTemplateName
            DSData.Tables("WorkOrderTemplate").Rows(i - 1).EndEdit()
        Next

        CommandBuild = New OleDbCommandBuilder(DBAdapter)
        DBAdapter.Update(DSData, "WorkOrderTemplate")
    End Sub


End Class
End Namespace
