Option Strict Off
Option Explicit On
''' <summary>
''' Process signoff templates: an ordered list of signoff names. Select hands the chosen template
''' back to the traveler screen in GlobalManfPartNum and clears CancelFlag; a template is created
''' from the checked signoff names, in their list order.
''' </summary>
Public Class ProcessSignoffTemplateFrm
    Private Sub ProcessSignoffTemplateFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Signoff As New VIC.ProcessSignOffInfo
        For Each Row As DataRow In Signoff.GetAllInfo.Tables("ProcessSignoff").Rows
            SignoffLst.Items.Add(Row("ProcessSignoffName") & "")
        Next
        FillTemplates()
    End Sub
    Private Sub ProcessSignoffTemplateFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub FillTemplates()
        Dim Template As New VIC.ProcessSignoffTemplateInfo
        TemplateLst.Items.Clear()
        StepLst.Items.Clear()
        For Each Row As DataRow In Template.GetAllInfo.Tables("ProcessSignOffTemplate").Rows
            If Not TemplateLst.Items.Contains(Row("TemplateName") & "") Then TemplateLst.Items.Add(Row("TemplateName") & "")
        Next
    End Sub

    Private Sub TemplateLst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TemplateLst.SelectedIndexChanged
        Dim Template As New VIC.ProcessSignoffTemplateInfo
        StepLst.Items.Clear()
        If TemplateLst.SelectedIndex = -1 Then Exit Sub
        For Each Row As DataRow In Template.GetProcessSignOffTemplateInfo1(TemplateLst.Text).Tables("ProcessSignOffTemplate").Rows
            StepLst.Items.Add(Row("ProcessSignOffName") & "")
        Next
    End Sub

    Private Sub SelectCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectCmd.Click
        If TemplateLst.SelectedIndex = -1 Then Exit Sub
        GlobalManfPartNum = TemplateLst.Text
        CancelFlag = False
        Me.Close()
    End Sub

    Private Sub NewCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewCmd.Click
        Dim Template As New VIC.ProcessSignoffTemplateInfo
        Dim Tbl As DataTable
        Dim Row As DataRow
        Dim I As Integer
        TemplateNameTxt.Text = Trim(TemplateNameTxt.Text)
        If Len(TemplateNameTxt.Text) = 0 Or SignoffLst.CheckedItems.Count = 0 Then
            MsgBox("Please Enter a Template Name and check its Signoff Steps", MsgBoxStyle.Critical, "Information Required")
            Exit Sub
        End If
        If TemplateLst.Items.Contains(TemplateNameTxt.Text) Then
            MsgBox("Duplicate Template Name please Change", MsgBoxStyle.Critical, TemplateNameTxt.Text)
            Exit Sub
        End If
        Tbl = Template.CreateBlankDT
        For I = 1 To SignoffLst.CheckedItems.Count
            Row = Tbl.NewRow
            Row("TemplateName") = TemplateNameTxt.Text
            Row("ProcessSignOffName") = SignoffLst.CheckedItems(I - 1)
            Row("ItemNum") = I
            Tbl.Rows.Add(Row)
        Next I
        Template.AddProcessSignOffTemplate(Tbl)
        For I = 0 To SignoffLst.Items.Count - 1
            SignoffLst.SetItemChecked(I, False)
        Next I
        TemplateNameTxt.Text = ""
        FillTemplates()
    End Sub

    Private Sub DelCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelCmd.Click
        Dim Template As New VIC.ProcessSignoffTemplateInfo
        If TemplateLst.SelectedIndex = -1 Then Exit Sub
        If MsgBox("Delete Template " & TemplateLst.Text & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Delete Template") <> MsgBoxResult.Yes Then Exit Sub
        Template.DeleteProcessSignOffTemplate(TemplateLst.Text)
        FillTemplates()
    End Sub

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub
End Class
