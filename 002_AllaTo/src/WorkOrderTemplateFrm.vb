Option Strict Off
Option Explicit On
''' <summary>
''' Lists the work order templates with their items. A template is made or edited as operation
''' templates are (OperationTemplateFrm): Create New Template or Edit Template, then parts or
''' assemblies found by the search are added with their quantity, and Done saves them. A template
''' can also be renamed or deleted.
''' </summary>
Public Class WorkOrderTemplateFrm
    Dim WorkOrderTemplateDT As DataTable
    Dim SearchDs As DataSet
    Dim GlobalTemplateName As String

    Private Sub WorkOrderTemplateFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddGridStyle(DBGrid1, "WorkOrderTemplate", "AssemblyNumber", "Assembly / Stock #", 120, "AssemblyName", "Name / Description", 215, "Qty", "Qty", 50, _
            "OffsetDays", "Offset Days", 70, "DropShip", "Drop Ship", 65, "IsPiecePart", "Piece Part", 65)
        ' The search grid shows parts (Inventory) or assemblies (AssemblyName).
        AddGridStyle(SearchGrid, "Inventory", "StockNum", "Stock #", 110, "PartDescription", "Description", 215, "ManfPartNum", "Manf Part #", 130, "QtyInStock", "Qty In Stock", 85)
        AddGridStyle(SearchGrid, "AssemblyName", "AssemblyNumber", "Assembly #", 120, "AssemblyName", "Assembly Name", 250, "RevNum", "Rev #", 50, _
            "OffsetDays", "Offset Days", 75, "DropShip", "Drop Ship", 65)
        FillTemplates()
    End Sub
    Private Sub WorkOrderTemplateFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub FillTemplates()
        Dim Template As New VIC.WorkOrderTemplate
        TemplateLst.Items.Clear()
        For Each Row As DataRow In Template.GetALLDistinctWorkOrderTemplateInfo.Tables(0).Rows
            TemplateLst.Items.Add(Row("TemplateName") & "")
        Next
        DBGrid1.DataSource = Nothing
    End Sub

    Private Sub TemplateLst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TemplateLst.SelectedIndexChanged
        Dim Template As New VIC.WorkOrderTemplate
        If TemplateLst.SelectedIndex = -1 Then Exit Sub
        DBGrid1.DataSource = Template.GetWorkOrderTemplateInfo(TemplateLst.Text).Tables(0)
    End Sub

    Private Sub RenameCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RenameCmd.Click
        Dim Template As New VIC.WorkOrderTemplate
        Dim NewName As String
        If TemplateLst.SelectedIndex = -1 Then Exit Sub
        NewName = Trim(InputBox("Please Enter the New Template Name", "Rename Template", TemplateLst.Text))
        If Len(NewName) = 0 Or NewName = TemplateLst.Text Then Exit Sub
        If TemplateLst.Items.Contains(NewName) Then
            MsgBox("Duplicate Template Name please Change", MsgBoxStyle.Critical, NewName)
            Exit Sub
        End If
        Template.EditWorkOrderTemplateName(TemplateLst.Text, NewName)
        FillTemplates()
    End Sub

    Private Sub DelCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelCmd.Click
        Dim Template As New VIC.WorkOrderTemplate
        If TemplateLst.SelectedIndex = -1 Then Exit Sub
        If MsgBox("Delete Template " & TemplateLst.Text & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Delete Template") <> MsgBoxResult.Yes Then Exit Sub
        Template.DeleteWorkOrderTemplateInfo(TemplateLst.Text)
        FillTemplates()
    End Sub

    Private Sub NewCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewCmd.Click
        Dim Template As New VIC.WorkOrderTemplate
        If NewCmd.Text = "Create New Template" Then
            ' The prompt repeats after OK on a too-long or duplicate name; an empty reply (or Cancel)
            ' ends creation.
            Do
                GlobalTemplateName = Trim(InputBox("Please Enter Template Name", "Template Name 30 Chars Max"))
                If Len(GlobalTemplateName) = 0 Then Exit Sub
                If Len(GlobalTemplateName) > 30 Then
                    If MsgBox("Name MUST be up to 30 Chars Max", MsgBoxStyle.OkCancel, "Invalid Number of Chrs") = MsgBoxResult.Cancel Then Exit Sub
                ElseIf Template.GetWorkOrderTemplateInfo(GlobalTemplateName).Tables("WorkOrderTemplate").Rows.Count > 0 Then
                    If MsgBox("Duplicate Name Please Change", MsgBoxStyle.OkCancel, "Duplicate Name") = MsgBoxResult.Cancel Then Exit Sub
                Else
                    Exit Do
                End If
            Loop
            WorkOrderTemplateDT = Template.CreateBlankDT
            StartEdit(NewCmd)
        Else
            Template.SaveWorkOrderTemplate(WorkOrderTemplateDT)
            EndEdit()
        End If
    End Sub

    Private Sub EditCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditCmd.Click
        Dim Template As New VIC.WorkOrderTemplate
        Dim Dr As DataRow
        If EditCmd.Text = "Edit Template" Then
            If TemplateLst.SelectedIndex = -1 Then Exit Sub
            GlobalTemplateName = TemplateLst.Text
            ' The saved rows are copied into a blank table, and the edits are made on the copy.
            WorkOrderTemplateDT = Template.CreateBlankDT
            For Each Row As DataRow In Template.GetWorkOrderTemplateInfo(GlobalTemplateName).Tables("WorkOrderTemplate").Rows
                Dr = WorkOrderTemplateDT.NewRow
                For Each Col As DataColumn In WorkOrderTemplateDT.Columns
                    If Not CheckNull(Row(Col.ColumnName)) Then Dr(Col.ColumnName) = Row(Col.ColumnName)
                Next
                WorkOrderTemplateDT.Rows.Add(Dr)
            Next
            StartEdit(EditCmd)
        Else
            Template.EditWorkOrderTemplateInfo(GlobalTemplateName, WorkOrderTemplateDT)
            EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Shows the template being made in the grid and the search below it; the button pressed reads
    ''' "Done" and the others are off until it is pressed again.
    ''' </summary>
    Private Sub StartEdit(ByVal Cmd As Button)
        Cmd.Text = "Done"
        For Each Other As Button In New Button() {NewCmd, EditCmd, RenameCmd, DelCmd}
            Other.Enabled = (Other Is Cmd)
        Next
        TemplateLst.Enabled = False
        ItemEditFrame.Visible = True
        Me.Text = "Work Order Template : " & GlobalTemplateName
        WorkOrderTemplateDT.DefaultView.AllowNew = False
        DisplayTemplateGrid()
        SearchTxt.Focus()
    End Sub

    ''' <summary>
    ''' Shows the template anew after each change, and only while it has rows: Mono's DataGrid loses
    ''' its current row for good when rows come into or leave an empty table it shows.
    ''' </summary>
    Private Sub DisplayTemplateGrid()
        DBGrid1.DataSource = Nothing
        If WorkOrderTemplateDT.Rows.Count > 0 Then DBGrid1.DataSource = WorkOrderTemplateDT
    End Sub

    Private Sub EndEdit()
        NewCmd.Text = "Create New Template"
        EditCmd.Text = "Edit Template"
        For Each Other As Button In New Button() {NewCmd, EditCmd, RenameCmd, DelCmd}
            Other.Enabled = True
        Next
        TemplateLst.Enabled = True
        ItemEditFrame.Visible = False
        Me.Text = "Work Order Templates"
        FillTemplates()
        TemplateLst.SelectedIndex = TemplateLst.FindStringExact(GlobalTemplateName)
    End Sub

    ''' <summary>
    ''' Assembly # finds assemblies; the other options find inventory parts (assemblies left out),
    ''' which go into the template as piece parts.
    ''' </summary>
    Private Sub SearchCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchCmd.Click
        Dim Template As New VIC.WorkOrderTemplate
        Dim Assembly As New VIC.AssemblyInfo
        Dim SearchWhat As String = "StockNum"
        If AssyNumOpt.Checked Then
            SearchDs = Assembly.SearchAssembly(Trim(SearchTxt.Text) & "%", "AssyNum")
        Else
            If DescriptionOpt.Checked Then SearchWhat = "PartDescription"
            If ManfPartNumOpt.Checked Then SearchWhat = "ManfPartNum"
            SearchDs = Template.SearchInventory(Trim(SearchTxt.Text) & "%", SearchWhat)
        End If
        SearchDs.Tables(0).DefaultView.AllowNew = False
        SearchGrid.DataSource = SearchDs.Tables(0)
    End Sub

    Private Sub AddItemCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddItemCmd.Click
        Dim Found As DataRow
        Dim Dr As DataRow
        Dim IsAssembly As Boolean
        If SearchDs Is Nothing OrElse SearchDs.Tables(0).Rows.Count = 0 OrElse SearchGrid.CurrentRowIndex = -1 Then Exit Sub
        If Not QtyOK() Then Exit Sub
        Found = SearchDs.Tables(0).DefaultView(SearchGrid.CurrentRowIndex).Row
        IsAssembly = (SearchDs.Tables(0).TableName = "AssemblyName")
        Dr = WorkOrderTemplateDT.NewRow
        Dr("TemplateName") = GlobalTemplateName
        Dr("AssemblyNumber") = Trim(Found(If(IsAssembly, "AssemblyNumber", "StockNum")))
        Dr("AssemblyName") = Found(If(IsAssembly, "AssemblyName", "PartDescription"))
        For Each Row As DataRow In WorkOrderTemplateDT.Rows
            If Row("AssemblyNumber") = Dr("AssemblyNumber") Then
                MsgBox("Duplicate Item " & Dr("AssemblyNumber"), MsgBoxStyle.Critical, "Select a Different Item")
                Exit Sub
            End If
        Next
        Dr("Qty") = CInt(QtyTxt.Text)
        ' An assembly brings its own offset days and drop ship flag; a part has none.
        Dr("OffsetDays") = If(IsAssembly, Val(Found("OffsetDays") & ""), 0)
        Dr("DropShip") = IsAssembly AndAlso Not CheckNull(Found("DropShip")) AndAlso CBool(Found("DropShip"))
        Dr("SubLevel") = False
        Dr("IsPiecePart") = Not IsAssembly
        DBGrid1.DataSource = Nothing
        WorkOrderTemplateDT.Rows.Add(Dr)
        DisplayTemplateGrid()
    End Sub

    ''' <summary>
    ''' Gives the item selected in the template grid the quantity in the Qty box.
    ''' </summary>
    Private Sub EditItemCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditItemCmd.Click
        If WorkOrderTemplateDT.Rows.Count = 0 OrElse DBGrid1.CurrentRowIndex = -1 Then Exit Sub
        If Not QtyOK() Then Exit Sub
        WorkOrderTemplateDT.DefaultView(DBGrid1.CurrentRowIndex).Row("Qty") = CInt(QtyTxt.Text)
        DisplayTemplateGrid()
    End Sub

    Private Sub RemoveItemCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveItemCmd.Click
        Dim Dr As DataRow
        If WorkOrderTemplateDT.Rows.Count = 0 OrElse DBGrid1.CurrentRowIndex = -1 Then Exit Sub
        Dr = WorkOrderTemplateDT.DefaultView(DBGrid1.CurrentRowIndex).Row
        If MsgBox("Are you sure you want to Remove " & Dr("AssemblyNumber"), MsgBoxStyle.YesNo, "Confirm Remove") <> MsgBoxResult.Yes Then Exit Sub
        DBGrid1.DataSource = Nothing
        Dr.Delete()
        WorkOrderTemplateDT.AcceptChanges()
        DisplayTemplateGrid()
    End Sub

    Private Function QtyOK() As Boolean
        If IsNumeric(QtyTxt.Text) AndAlso Val(QtyTxt.Text) >= 1 Then Return True
        MsgBox("Quantity Must be a Number of 1 or More", MsgBoxStyle.Critical, "Information Needed")
        QtyTxt.Focus()
        Return False
    End Function

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub
End Class
