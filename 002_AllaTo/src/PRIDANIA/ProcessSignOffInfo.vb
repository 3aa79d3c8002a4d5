' Two classes read and write two OleDb tables: ProcessSignoff, which holds sign-off names, and
' ProcessSignOffTemplate, whose rows link a TemplateName, a ProcessSignOffName and an ItemNum.
' Every method opens nothing itself. It builds a connection from ConnectionString1, lets an
' OleDbDataAdapter fill a fresh DataSet, and returns that DataSet for reads. For writes it changes
' rows in memory, then calls Update, so an OleDbCommandBuilder generates the matching INSERT,
' UPDATE or DELETE. No state is kept between calls, so the methods can be called in any order.
Imports System.Data.OleDb

Namespace PRIDANIA
''' <summary>
''' Add, rename and delete go through the same step: first select the rows for one exact name, then
''' act on what was found.
''' </summary>
Public Class ProcessSignOffInfo
    Public Function GetAllInfo() As DataSet

        Dim Data As New OleDbDataAdapter
        Dim DataCommand As OleDbCommand
        Dim DataConn As OleDbConnection
        Dim Info As New DataSet

        DataConn = New OleDbConnection(ConnectionString1)
        ' The text passed to the constructor is overwritten by the CommandText set below, so only
        ' the connection argument matters here.
        DataCommand = New OleDbCommand("ProcessSignoff", DataConn)
        DataCommand.Connection = DataConn

        DataCommand.CommandText = "SELECT * FROM ProcessSignoff ORDER BY ProcessSignoffName ;"
        Data.SelectCommand = DataCommand

        Info.Clear()
        ' Callers read the rows through Tables("ProcessSignoff"), which exists but is empty when
        ' the table has no rows.
        Data.Fill(Info, "ProcessSignoff")

        Return Info
    End Function
    Public Function GetSingleInfo(ByVal ProcessSignoffName As String) As DataSet

        Dim Data As New OleDbDataAdapter
        Dim DataCommand As OleDbCommand
        Dim DataConn As OleDbConnection
        Dim Info As New DataSet
        Dim strPRIDANIA As String

        strPRIDANIA = ProcessSignoffName

        DataConn = New OleDbConnection(ConnectionString1)
        DataCommand = New OleDbCommand("ProcessSignoff", DataConn)
        DataCommand.Connection = DataConn

        ' LIKE keeps any wildcard characters the caller puts in the value, so this can return
        ' several rows. With no wildcards it matches only the exact name.
        DataCommand.CommandText = "SELECT * FROM ProcessSignoff WHERE ProcessSignoffName LIKE ? ORDER BY ProcessSignoffName ;"
        ' OleDb parameters are positional, so the "?" name is ignored and only the order of
        ' AddWithValue calls binds values to placeholders.
        DataCommand.Parameters.AddWithValue("?", strPRIDANIA)
        Data.SelectCommand = DataCommand

        Info.Clear()
        Data.Fill(Info, "ProcessSignoff")

        Return Info
    End Function
    ''' <summary>
    ''' Nothing is inserted when an exact match already exists, so calling this twice with "Weld"
    ''' leaves one "Weld" row.
    ''' </summary>
    Public Sub AddProcessSignoffName(ByVal ProcessSignoffName As String)


        Dim Data As New OleDbDataAdapter
        Dim DataCommand As OleDbCommand
        Dim DataConn As OleDbConnection
        Dim Info As New DataSet
        Dim NewRow As DataRow

        Dim strPRIDANIA As String = ProcessSignoffName

        DataConn = New OleDbConnection(ConnectionString1)

        DataCommand = New OleDbCommand("ProcessSignoff", DataConn)

        DataCommand.Connection = DataConn
        DataCommand.CommandText = "SELECT * FROM ProcessSignoff WHERE ProcessSignoffName = ? ORDER BY ProcessSignoffName ;"
        DataCommand.Parameters.AddWithValue("?", strPRIDANIA)

        Data.SelectCommand = DataCommand

        Info.Clear()
        Data.Fill(Info, "ProcessSignoff")

        If Info.Tables("ProcessSignoff").Rows.Count > 0 Then
            Exit Sub
        End If

        With Info.Tables("ProcessSignoff").Rows

            NewRow = Info.Tables("ProcessSignoff").NewRow

            ' A name that is empty or only spaces, e.g. "  " (Len(Trim) = 0), still adds a row,
            ' but the name column is left unassigned.
            If Len(Trim(ProcessSignoffName)) > 0 Then NewRow("ProcessSignoffName") = ProcessSignoffName

            .Add(NewRow)
        End With
        ' The builder hooks the adapter and derives the INSERT from the SELECT * above. For the
        ' UPDATE and DELETE used in the methods below, the selected columns must include a primary
        ' key or unique column.
        Dim NewCB1 As New OleDbCommandBuilder(Data)

        Data.Update(Info, "ProcessSignoff")
    End Sub
    ''' <summary>
    ''' OldNum is the current name to find by exact match, and ProcessSignoffName is the new value.
    ''' An unknown OldNum changes nothing.
    ''' </summary>
    Public Sub EditProcessSignoffName(ByVal OldNum As String, ByVal ProcessSignoffName As String)


        Dim Data As New OleDbDataAdapter
        Dim DataCommand As OleDbCommand
        Dim DataConn As OleDbConnection
        Dim Info As New DataSet

        Dim strPRIDANIA As String = OldNum

        DataConn = New OleDbConnection(ConnectionString1)

        DataCommand = New OleDbCommand("ProcessSignoff", DataConn)

        DataCommand.Connection = DataConn
        DataCommand.CommandText = "SELECT * FROM ProcessSignoff WHERE ProcessSignoffName = ? ORDER BY ProcessSignoffName ;"
        DataCommand.Parameters.AddWithValue("?", strPRIDANIA)
        Data.SelectCommand = DataCommand

        Info.Clear()
        Data.Fill(Info, "ProcessSignoff")
        If Info.Tables("ProcessSignoff").Rows.Count > 0 Then
            With Info.Tables("ProcessSignoff").Rows

                ' BeginEdit/EndEdit group the change so the row is marked Modified once before
                ' Update sends it.
                Info.Tables("ProcessSignoff").Rows(0).BeginEdit()

                Info.Tables("ProcessSignoff").Rows(0)("ProcessSignoffName") = ProcessSignoffName

                Info.Tables("ProcessSignoff").Rows(0).EndEdit()
                Dim NewCB1 As New OleDbCommandBuilder(Data)
                Data.Update(Info, "ProcessSignoff")

            End With
        End If
    End Sub
    Public Sub DeleteProcessSignoffName(ByVal ProcessSignoffName As String)

        Dim Data As New OleDbDataAdapter
        Dim DataCommand As OleDbCommand
        Dim DataConn As OleDbConnection
        Dim Info As New DataSet

        Dim strPRIDANIA As String = ProcessSignoffName

        DataConn = New OleDbConnection(ConnectionString1)

        DataCommand = New OleDbCommand("ProcessSignoff", DataConn)

        DataCommand.Connection = DataConn
        DataCommand.CommandText = "SELECT * FROM ProcessSignoff WHERE ProcessSignoffName = ? ORDER BY ProcessSignoffName ;"
        DataCommand.Parameters.AddWithValue("?", strPRIDANIA)
        Data.SelectCommand = DataCommand

        Info.Clear()
        Data.Fill(Info, "ProcessSignoff")

        If Info.Tables("ProcessSignoff").Rows.Count > 0 Then
            With Info.Tables("ProcessSignoff").Rows

                ' Only the first match is deleted.
                Info.Tables("ProcessSignoff").Rows(0).Delete()

            End With
            ' Update sends a DELETE for the row marked Deleted and leaves any other rows with that
            ' name in the database.
            Dim NewCB1 As New OleDbCommandBuilder(Data)
            Data.Update(Info, "ProcessSignoff")
        End If
    End Sub
End Class
''' <summary>
''' Each template is stored as several rows that share a TemplateName, one per sign-off item, so
''' template methods work on whole row groups.
''' </summary>
Public Class ProcessSignoffTemplateInfo
    Public Function GetAllInfo() As DataSet

        Dim Data As New OleDbDataAdapter
        Dim DataCommand As OleDbCommand
        Dim DataConn As OleDbConnection
        Dim Info As New DataSet

        DataConn = New OleDbConnection(ConnectionString1)
        DataCommand = New OleDbCommand("ProcessSignOffTemplate", DataConn)
        DataCommand.Connection = DataConn

        DataCommand.CommandText = "SELECT * FROM ProcessSignOffTemplate ORDER BY TemplateName ;"
        Data.SelectCommand = DataCommand

        Info.Clear()
        Data.Fill(Info, "ProcessSignOffTemplate")

        Return Info
    End Function
    Public Function GetProcessSignOffTemplateInfo(ByVal TemplateName As String) As DataSet

        Dim Data As New OleDbDataAdapter
        Dim DataCommand As OleDbCommand
        Dim DataConn As OleDbConnection
        Dim Info As New DataSet
        Dim strvic As String

        DataConn = New OleDbConnection(ConnectionString1)
        DataCommand = New OleDbCommand("ProcessSignOffTemplate", DataConn)
        strvic = TemplateName
        DataCommand.Connection = DataConn

        DataCommand.CommandText = "SELECT * FROM ProcessSignOffTemplate WHERE TemplateName LIKE ? ORDER BY TemplateName ;"
        DataCommand.Parameters.AddWithValue("?", strvic)
        Data.SelectCommand = DataCommand

        Info.Clear()
        Data.Fill(Info, "ProcessSignOffTemplate")

        Return Info
    End Function
    ''' <summary>
    ''' Same filter as GetProcessSignOffTemplateInfo, but the rows come back in ItemNum order, the
    ''' order of the items within a template.
    ''' </summary>
    Public Function GetProcessSignOffTemplateInfo1(ByVal TemplateName As String) As DataSet

        Dim Data As New OleDbDataAdapter
        Dim DataCommand As OleDbCommand
        Dim DataConn As OleDbConnection
        Dim Info As New DataSet
        Dim strvic As String

        DataConn = New OleDbConnection(ConnectionString1)
        DataCommand = New OleDbCommand("ProcessSignOffTemplate", DataConn)
        strvic = TemplateName
        DataCommand.Connection = DataConn

        DataCommand.CommandText = "SELECT * FROM ProcessSignOffTemplate WHERE TemplateName LIKE ? ORDER BY ItemNum ;"
        DataCommand.Parameters.AddWithValue("?", strvic)
        Data.SelectCommand = DataCommand

        Info.Clear()
        Data.Fill(Info, "ProcessSignOffTemplate")

        Return Info
    End Function
    Public Function GetAllDistinctInfo() As DataSet

        Dim Data As New OleDbDataAdapter
        Dim DataCommand As OleDbCommand
        Dim DataConn As OleDbConnection
        Dim Info As New DataSet

        DataConn = New OleDbConnection(ConnectionString1)
        DataCommand = New OleDbCommand("ProcessSignOffTemplate", DataConn)
        DataCommand.Connection = DataConn

        DataCommand.CommandText = "SELECT * FROM ProcessSignOffTemplate ORDER BY TemplateName ;"
        Data.SelectCommand = DataCommand

        Info.Clear()
        Data.Fill(Info, "ProcessSignOffTemplate")

        ' The filled table, a result table name and the TemplateName column are passed to
        ' SelectDistinct, and its result is what callers receive.
        Return SelectDistinct(Info.Tables("ProcessSignOffTemplate"), "ProcessSignOffTemplate", "TemplateName")
    End Function
    ''' <summary>
    ''' Returns an empty ReportDataset table that callers can fill and pass to the add or edit
    ''' methods, which read the TemplateName, ProcessSignOffName and ItemNum columns by name.
    ''' </summary>
    Public Function CreateBlankDT() As DataTable

        Dim Tbl As New ReportDataset.ProcessSignoffTemplateDataTable

        Return Tbl

    End Function
    ''' <summary>
    ''' Every row of Tbl becomes a new database row. No check is made for an existing template of
    ''' the same name, so adding the same table twice stores each item twice.
    ''' </summary>
    Public Sub AddProcessSignOffTemplate(ByVal Tbl As DataTable)


        Dim Data As New OleDbDataAdapter
        Dim DataCommand As OleDbCommand
        Dim DataConn As OleDbConnection
        Dim Info As New DataSet
        Dim NewRow As DataRow
        Dim i As Integer

        DataConn = New OleDbConnection(ConnectionString1)

        DataCommand = New OleDbCommand("ProcessSignOffTemplate", DataConn)

        DataCommand.Connection = DataConn
        DataCommand.CommandText = "SELECT * FROM ProcessSignOffTemplate  ORDER BY ProcessSignOffName ;"

        Data.SelectCommand = DataCommand

        Info.Clear()
        ' The whole table is loaded only so the DataSet has the schema that NewRow and the command
        ' builder need.
        Data.Fill(Info, "ProcessSignOffTemplate")

        'insert new rows
        With Info.Tables("ProcessSignOffTemplate").Rows

            For i = 1 To Tbl.Rows.Count

                NewRow = Info.Tables("ProcessSignOffTemplate").NewRow
                ' The loop is 1-based, hence i - 1. A value is copied only when CheckNull returns
                ' False for it, otherwise that column stays unassigned in the new row.
                If Not CheckNull(Tbl.Rows(i - 1).Item("TemplateName")) Then NewRow("TemplateName") = Tbl.Rows(i - 1).Item("TemplateName")
                If Not CheckNull(Tbl.Rows(i - 1).Item("ProcessSignOffName")) Then NewRow("ProcessSignOffName") = Tbl.Rows(i - 1).Item("ProcessSignOffName")
                If Not CheckNull(Tbl.Rows(i - 1).Item("ItemNum")) Then NewRow("ItemNum") = Tbl.Rows(i - 1).Item("ItemNum")
                .Add(NewRow)
            Next

        End With
        Dim NewCB1 As New OleDbCommandBuilder(Data)
        Data.Update(Info, "ProcessSignOffTemplate")
    End Sub
    ''' <summary>
    ''' The template is replaced rather than patched. Its stored rows are deleted in one Update, and
    ''' then every row of Tbl is inserted in a second Update.
    ''' </summary>
    Public Sub EditProcessSignOffTemplate(ByVal Tbl As DataTable, ByVal TemplateName As String)

        ' ok so first delete everything, then insert everything
        Dim Data As New OleDbDataAdapter
        Dim DataCommand As OleDbCommand
        Dim DataConn As OleDbConnection
        Dim Info As New DataSet
        Dim NewRow As DataRow
        Dim i As Integer
        Dim strPRIDANIA As String = TemplateName

        DataConn = New OleDbConnection(ConnectionString1)

        DataCommand = New OleDbCommand("ProcessSignOffTemplate", DataConn)

        DataCommand.Connection = DataConn
        DataCommand.CommandText = "SELECT * FROM ProcessSignOffTemplate WHERE TemplateName = ?  ORDER BY ProcessSignOffName ;"
        DataCommand.Parameters.AddWithValue("?", strPRIDANIA)

        Data.SelectCommand = DataCommand

        Info.Clear()
        Data.Fill(Info, "ProcessSignOffTemplate")
        'Check if row even exists
        If Info.Tables("ProcessSignOffTemplate").Rows.Count = 0 Then Exit Sub
        ' ok delete everything for this template
        For i = 1 To Info.Tables("ProcessSignOffTemplate").Rows.Count
            ' Freshly filled rows are Unchanged, so Delete only marks them Deleted and keeps them
            ' in the collection. That keeps the indices valid for the whole loop; with 3 rows,
            ' indices 0, 1 and 2 are all marked.
            Info.Tables("ProcessSignOffTemplate").Rows(i - 1).Delete()
        Next
        Dim NewCB1 As New OleDbCommandBuilder(Data)
        ' Both Updates run without a transaction. If the inserts below fail, the rows deleted here
        ' stay deleted.
        Data.Update(Info, "ProcessSignOffTemplate")

        DataCommand.CommandText = "SELECT * FROM ProcessSignOffTemplate  ORDER BY ProcessSignOffName ;"
        ' The new SELECT has no placeholder, so the old TemplateName parameter is removed before
        ' the adapter reuses the command.
        DataCommand.Parameters.Clear()

        Data.SelectCommand = DataCommand

        Info.Clear()
        ' After the delete Update, the removed rows have been accepted out of the table. Clearing
        ' and refilling gives a current copy of the whole table to add to.
        Data.Fill(Info, "ProcessSignOffTemplate")

        'insert new rows
        With Info.Tables("ProcessSignOffTemplate").Rows

            For i = 1 To Tbl.Rows.Count

                NewRow = Info.Tables("ProcessSignOffTemplate").NewRow
                ' TemplateName comes from each row of Tbl, not from the TemplateName argument. A
                ' Tbl row holding another name is saved under that name.
                If Not CheckNull(Tbl.Rows(i - 1).Item("TemplateName")) Then NewRow("TemplateName") = Tbl.Rows(i - 1).Item("TemplateName")
                If Not CheckNull(Tbl.Rows(i - 1).Item("ProcessSignOffName")) Then NewRow("ProcessSignOffName") = Tbl.Rows(i - 1).Item("ProcessSignOffName")
                If Not CheckNull(Tbl.Rows(i - 1).Item("ItemNum")) Then NewRow("ItemNum") = Tbl.Rows(i - 1).Item("ItemNum")
                .Add(NewRow)
            Next

        End With
        Dim NewCB As New OleDbCommandBuilder(Data)
        ' Only the rows added above are Added, so this Update sends one INSERT per row of Tbl.
        Data.Update(Info, "ProcessSignOffTemplate")
    End Sub
    ''' <summary>
    ''' Deletes every row of the template by exact name, the same steps as the first half of
    ''' EditProcessSignOffTemplate. An unknown name does nothing.
    ''' </summary>
    Public Sub DeleteProcessSignOffTemplate(ByVal TemplateName As String)

        Dim Data As New OleDbDataAdapter
        Dim DataCommand As OleDbCommand
        Dim DataConn As OleDbConnection
        Dim Info As New DataSet
        Dim i As Integer
        Dim strPRIDANIA As String = TemplateName

        DataConn = New OleDbConnection(ConnectionString1)

        DataCommand = New OleDbCommand("ProcessSignOffTemplate", DataConn)

        DataCommand.Connection = DataConn
        DataCommand.CommandText = "SELECT * FROM ProcessSignOffTemplate WHERE TemplateName = ?  ORDER BY ProcessSignOffName ;"
        DataCommand.Parameters.AddWithValue("?", strPRIDANIA)

        Data.SelectCommand = DataCommand

        Info.Clear()
        Data.Fill(Info, "ProcessSignOffTemplate")
        'Check if row even exists
        If Info.Tables("ProcessSignOffTemplate").Rows.Count = 0 Then Exit Sub
        ' ok delete everything for this template
        For i = 1 To Info.Tables("ProcessSignOffTemplate").Rows.Count
            Info.Tables("ProcessSignOffTemplate").Rows(i - 1).Delete()
        Next
        Dim NewCB As New OleDbCommandBuilder(Data)
        ' One Update sends a DELETE for each marked row, e.g. 4 stored items produce 4 DELETE
        ' statements.
        Data.Update(Info, "ProcessSignOffTemplate")

    End Sub
End Class
End Namespace
