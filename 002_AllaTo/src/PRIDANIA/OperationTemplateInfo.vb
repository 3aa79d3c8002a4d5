' Stores operation templates in the OperationTemplate table, where a template is the set of rows
' sharing a TemplateName, each row naming one operation and its ItemNum. Read methods fill a fresh
' DataSet per call from ConnectionString1, sorted by template name or by ItemNum. Writers take a
' table built from CreateBlankDT: AddOperationTemplate appends its rows, EditOperationTemplate
' deletes the template's stored rows and inserts the new set, and DeleteOperationTemplate only
' deletes. Updates go through an OleDbCommandBuilder on the same adapter that ran the select.
Imports System.Data.OleDb
Namespace PRIDANIA
Public Class OperationTemplateInfo
#Region "Information"
    ''' <summary>
    ''' Returns every row of every template, grouped together by the TemplateName sort.
    ''' </summary>
    Public Function GetAllInfo() As DataSet
        Dim MyAdapter As New OleDbDataAdapter
        Dim MyDataset As New DataSet
        Dim MyConnection As New OleDbConnection(ConnectionString1)
        Dim MyCommand As New OleDbCommand("OperationTemplate", MyConnection)

        Dim SQLString As String
        MyCommand.Connection = MyConnection
        SQLString = "SELECT * FROM OperationTemplate ORDER BY TemplateName ;"
        MyCommand.CommandText = SQLString
        MyAdapter.SelectCommand = MyCommand
        MyDataset.Clear()
        MyAdapter.Fill(MyDataset, "OperationTemplate")
        Return MyDataset
    End Function
    ''' <summary>
    ''' Same lookup as GetOperationTemplateInfo1 but sorted by TemplateName, so rows within one
    ''' template come back in no guaranteed order. The ItemNum-sorted version gives step order.
    ''' </summary>
    Public Function GetOperationTemplateInfo(ByVal TemplateName As String) As DataSet
        Dim MyAdapter As New OleDbDataAdapter
        Dim MyDataset As New DataSet
        Dim MyConnection As New OleDbConnection(ConnectionString1)
        Dim MyCommand As New OleDbCommand("OperationTemplate", MyConnection)

        Dim SQLString As String
        ' A Nothing name is sent as an empty string. Since the match is LIKE, wildcard characters
        ' in TemplateName can pull in several templates.
        MyCommand.Parameters.AddWithValue("TemplateName", If(TemplateName, String.Empty))
        MyCommand.Connection = MyConnection
        SQLString = "SELECT * FROM OperationTemplate WHERE TemplateName LIKE ? ORDER BY TemplateName ;"
        MyCommand.CommandText = SQLString
        MyAdapter.SelectCommand = MyCommand
        MyDataset.Clear()
        MyAdapter.Fill(MyDataset, "OperationTemplate")
        Return MyDataset
    End Function
    ''' <summary>
    ''' Returns one template's rows in ItemNum order.
    ''' </summary>
    Public Function GetOperationTemplateInfo1(ByVal TemplateName As String) As DataSet
        Dim MyAdapter As New OleDbDataAdapter
        Dim MyDataset As New DataSet
        Dim MyConnection As New OleDbConnection(ConnectionString1)
        Dim MyCommand As New OleDbCommand("OperationTemplate", MyConnection)

        Dim SQLString As String
        MyCommand.Parameters.AddWithValue("TemplateName", If(TemplateName, String.Empty))
        MyCommand.Connection = MyConnection
        SQLString = "SELECT * FROM OperationTemplate WHERE TemplateName LIKE ? ORDER BY ItemNum ;"
        MyCommand.CommandText = SQLString
        MyAdapter.SelectCommand = MyCommand
        MyDataset.Clear()
        MyAdapter.Fill(MyDataset, "OperationTemplate")
        Return MyDataset
    End Function
    ''' <summary>
    ''' Fills with all rows first; the DataSet returned is the one SelectDistinct builds from the
    ''' TemplateName column, which replaces the filled one.
    ''' </summary>
    Public Function GetAllDistinctInfo() As DataSet
        Dim MyAdapter As New OleDbDataAdapter
        Dim MyDataset As New DataSet
        Dim MyConnection As New OleDbConnection(ConnectionString1)
        Dim MyCommand As New OleDbCommand("OperationTemplate", MyConnection)

        Dim SQLString As String
        MyCommand.Connection = MyConnection
        SQLString = "SELECT * FROM OperationTemplate ORDER BY TemplateName ;"
        MyCommand.CommandText = SQLString
        MyAdapter.SelectCommand = MyCommand
        MyDataset.Clear()
        MyAdapter.Fill(MyDataset, "OperationTemplate")

        'Take all of the rows and make sure none of them have any duplicate template names
        MyDataset = SelectDistinct(MyDataset.Tables("OperationTemplate"), "OperationTemplate", "TemplateName")
        Return MyDataset

    End Function
    ''' <summary>
    ''' Gives callers an empty table to fill with TemplateName, OperationName and ItemNum before
    ''' passing it to AddOperationTemplate or EditOperationTemplate.
    ''' </summary>
    Public Function CreateBlankDT() As DataTable
        Dim MyTbl As New ReportDataset.OperationTemplateDataTable
        Return MyTbl
    End Function
    ''' <summary>
    ''' Appends every row of Tbl with no check against stored rows. Adding a template name that
    ''' already exists therefore mixes old and new rows under one name.
    ''' </summary>
    Public Sub AddOperationTemplate(ByVal Tbl As DataTable)
        Dim MyAdapter As New OleDbDataAdapter
        Dim MyDataset As New DataSet
        Dim MyConnection As New OleDbConnection(ConnectionString1)
        Dim MyCommand As New OleDbCommand("OperationTemplate", MyConnection)
        Dim MyBuilder As OleDbCommandBuilder

        Dim SQLString As String

        MyCommand.Connection = MyConnection
        SQLString = "SELECT * FROM OperationTemplate  ORDER BY OperationName ;"
        MyCommand.CommandText = SQLString
        MyAdapter.SelectCommand = MyCommand
        MyDataset.Clear()
        ' The whole table is loaded only to get a table with the stored schema to append to. Those
        ' loaded rows stay Unchanged, so Update sends nothing for them.
        MyAdapter.Fill(MyDataset, "OperationTemplate")

        Dim MyRows As DataRowCollection
        Dim MyRow As DataRow


        MyRows = MyDataset.Tables("OperationTemplate").Rows

        Dim x As Int32
        ' The loop runs from 1 to Count and reads index x - 1. An empty Tbl skips it, and Update
        ' then writes nothing.
        For x = 1 To Tbl.Rows.Count
            MyRow = MyDataset.Tables("OperationTemplate").NewRow
            ' A null source value leaves that column unset in the new row, so it takes the column
            ' default.
            If CheckNull(Tbl.Rows(x - 1).Item("TemplateName")) = False Then
                MyRow("TemplateName") = Tbl.Rows(x - 1).Item("TemplateName")
            End If
            If CheckNull(Tbl.Rows(x - 1).Item("OperationName")) = False Then
                MyRow("OperationName") = Tbl.Rows(x - 1).Item("OperationName")
            End If
            If CheckNull(Tbl.Rows(x - 1).Item("ItemNum")) = False Then
                MyRow("ItemNum") = Tbl.Rows(x - 1).Item("ItemNum")
            End If

            MyRows.Add(MyRow)

        Next

        MyBuilder = New OleDbCommandBuilder(MyAdapter)
        MyAdapter.Update(MyDataset, "OperationTemplate")


    End Sub
    ''' <summary>
    ''' Replaces a template by deleting every stored row whose TemplateName equals the argument,
    ''' then inserting all rows of Tbl. Rows are inserted with their own TemplateName, which can
    ''' differ from the argument.
    ''' </summary>
    Public Sub EditOperationTemplate(ByVal Tbl As DataTable, ByVal TemplateName As String)
        Dim MyAdapter As New OleDbDataAdapter
        Dim MyDataset As New DataSet
        Dim MyConnection As New OleDbConnection(ConnectionString1)
        Dim MyCommand As New OleDbCommand("OperationTemplate", MyConnection)
        Dim MyBuilder As OleDbCommandBuilder
        Dim SQLString As String
        MyCommand.Parameters.AddWithValue("TemplateName", If(TemplateName, String.Empty))
        MyCommand.Connection = MyConnection
        ' Unlike the read methods this uses = rather than LIKE, so only the exact name is
        ' replaced.
        SQLString = "SELECT * FROM OperationTemplate WHERE TemplateName = ?  ORDER BY OperationName ;"
        MyCommand.CommandText = SQLString
        MyAdapter.SelectCommand = MyCommand
        MyDataset.Clear()
        MyAdapter.Fill(MyDataset, "OperationTemplate")

        ' When no stored row has this name the method returns before inserting anything, so this
        ' method cannot create a new template; AddOperationTemplate does that.
        If MyDataset.Tables("OperationTemplate").Rows.Count = 0 Then
            Exit Sub
        Else
            Dim x As Int32
            ' Delete only marks each row as Deleted and leaves it in the collection, so the count
            ' and the x - 1 index stay valid through the loop.
            For x = 1 To MyDataset.Tables("OperationTemplate").Rows.Count
                MyDataset.Tables("OperationTemplate").Rows(x - 1).Delete()
            Next
            MyBuilder = New OleDbCommandBuilder(MyAdapter)
            ' This Update commits the deletions on its own. If the inserts below then fail, the
            ' template is left with none of its rows.
            MyAdapter.Update(MyDataset, "OperationTemplate")
        End If

        ' The next query has no ? marker, so the leftover parameter is removed. Clear drops the
        ' rows already deleted before the full table is reloaded to append to.
        MyCommand.Parameters.Clear()
        MyCommand.CommandText = "SELECT * FROM OperationTemplate  ORDER BY OperationName ;"
        MyAdapter.SelectCommand = MyCommand
        MyDataset.Clear()
        MyAdapter.Fill(MyDataset, "OperationTemplate")

        Dim MyRows As DataRowCollection
        Dim MyRow As DataRow


        MyRows = MyDataset.Tables("OperationTemplate").Rows

        Dim x1 As Int32
        For x1 = 1 To Tbl.Rows.Count
            MyRow = MyDataset.Tables("OperationTemplate").NewRow
            If CheckNull(Tbl.Rows(x1 - 1).Item("TemplateName")) = False Then
                MyRow("TemplateName") = Tbl.Rows(x1 - 1).Item("TemplateName")
            End If
            If CheckNull(Tbl.Rows(x1 - 1).Item("OperationName")) = False Then
                MyRow("OperationName") = Tbl.Rows(x1 - 1).Item("OperationName")
            End If
            If CheckNull(Tbl.Rows(x1 - 1).Item("ItemNum")) = False Then
                MyRow("ItemNum") = Tbl.Rows(x1 - 1).Item("ItemNum")
            End If

            MyRows.Add(MyRow)

        Next
        MyBuilder = New OleDbCommandBuilder(MyAdapter)
        MyAdapter.Update(MyDataset, "OperationTemplate")
    End Sub
    ''' <summary>
    ''' Deletes every row of the template whose name equals the argument exactly; an unknown name
    ''' leaves the table unchanged.
    ''' </summary>
    Public Sub DeleteOperationTemplate(ByVal TemplateName As String)
        Dim MyAdapter As New OleDbDataAdapter
        Dim MyDataset As New DataSet
        Dim MyConnection As New OleDbConnection(ConnectionString1)
        Dim MyCommand As New OleDbCommand("OperationTemplate", MyConnection)
        Dim MyBuilder As OleDbCommandBuilder
        Dim SQLString As String
        MyCommand.Parameters.AddWithValue("TemplateName", If(TemplateName, String.Empty))
        MyCommand.Connection = MyConnection
        SQLString = "SELECT * FROM OperationTemplate WHERE TemplateName = ?  ORDER BY OperationName ;"
        MyCommand.CommandText = SQLString
        MyAdapter.SelectCommand = MyCommand
        MyDataset.Clear()
        MyAdapter.Fill(MyDataset, "OperationTemplate")

        If MyDataset.Tables("OperationTemplate").Rows.Count = 0 Then
            Exit Sub
        Else
            Dim x As Int32
            For x = 1 To MyDataset.Tables("OperationTemplate").Rows.Count
                MyDataset.Tables("OperationTemplate").Rows(x - 1).Delete()
            Next
            MyBuilder = New OleDbCommandBuilder(MyAdapter)
            MyAdapter.Update(MyDataset, "OperationTemplate")
        End If

    End Sub
#End Region

End Class
End Namespace
