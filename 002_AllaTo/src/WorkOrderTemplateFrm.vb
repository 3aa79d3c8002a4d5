Option Strict Off
Option Explicit On
''' <summary>
''' Lists the work order templates with their items; a template can be renamed or deleted.
''' </summary>
Public Class WorkOrderTemplateFrm
    Private Sub WorkOrderTemplateFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub
End Class
