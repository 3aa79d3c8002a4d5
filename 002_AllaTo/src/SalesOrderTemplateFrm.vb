Option Strict Off
Option Explicit On
''' <summary>
''' Sales order templates: the stock numbers, quantities and prices that a new sales order can
''' start from. A new template (number and name from NewSalesOrderTemplateFrm) is kept once its
''' first item is added.
''' </summary>
Public Class SalesOrderTemplateFrm
    Dim TemplateNum As String
    Dim TemplateName As String
    Dim ItemDs As DataSet

    Private Sub SalesOrderTemplateFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillTemplates()
    End Sub
    Private Sub SalesOrderTemplateFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub FillTemplates()
        Dim Sales As New VIC.SalesInfo
        TemplateLst.Items.Clear()
        For Each Row As DataRow In Sales.GetSalesOrderTemplateList.Tables("SalesOrderTemplate").Rows
            If Not TemplateLst.Items.Contains(Row("TemplateNum") & "") Then TemplateLst.Items.Add(Row("TemplateNum") & "")
        Next
        DBGrid1.DataSource = Nothing
        TemplateNum = ""
    End Sub

    Private Sub DisplayGrid()
        Dim Sales As New VIC.SalesInfo
        ItemDs = Sales.GetSalesOrderTemplate(TemplateNum)
        DBGrid1.DataSource = ItemDs.Tables("SalesOrderTemplate")
        If ItemDs.Tables("SalesOrderTemplate").Rows.Count > 0 Then TemplateName = ItemDs.Tables("SalesOrderTemplate").Rows(0)("TemplateName") & ""
    End Sub

    Private Sub TemplateLst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TemplateLst.SelectedIndexChanged
        If TemplateLst.SelectedIndex = -1 Then Exit Sub
        TemplateNum = TemplateLst.Text
        DisplayGrid()
    End Sub

    Private Sub NewCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewCmd.Click
        Dim NewForm As New NewSalesOrderTemplateFrm
        CancelFlag = False
        NewForm.ShowDialog()
        If CancelFlag = True Then
            CancelFlag = False
            Exit Sub
        End If
        TemplateNum = GlobalAssemblyStockNum
        TemplateName = GlobalAssemblyName
        TemplateLst.SelectedIndex = TemplateLst.Items.Add(TemplateNum)
        StockNumTxt.Focus()
    End Sub

    Private Sub AddItemCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddItemCmd.Click
        Dim Sales As New VIC.SalesInfo
        Dim Inventory As New VIC.InventoryInfo
        If Len(TemplateNum) = 0 Then Exit Sub
        StockNumTxt.Text = Trim(StockNumTxt.Text)
        If Inventory.GetInfo(StockNumTxt.Text).Tables("Inventory").Rows.Count = 0 Then
            MsgBox("Stock # Not Found", MsgBoxStyle.Critical, StockNumTxt.Text)
            Exit Sub
        End If
        If Not IsNumeric(QtyTxt.Text) Or Not IsNumeric(PriceTxt.Text) Then
            MsgBox("Qty and Price must be numbers", MsgBoxStyle.Critical, "Information Required")
            Exit Sub
        End If
        If Sales.CheckForDupSalesOrderTemplateStockNum(TemplateNum, StockNumTxt.Text) Then
            MsgBox("Stock # is already in this Template", MsgBoxStyle.Critical, StockNumTxt.Text)
            Exit Sub
        End If
        Sales.AddSalesOrderTemplateStockNum(TemplateNum, StockNumTxt.Text, TemplateName, CInt(QtyTxt.Text), CSng(PriceTxt.Text))
        StockNumTxt.Text = ""
        DisplayGrid()
    End Sub

    Private Sub DelItemCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelItemCmd.Click
        Dim Sales As New VIC.SalesInfo
        If ItemDs Is Nothing OrElse ItemDs.Tables("SalesOrderTemplate").Rows.Count = 0 OrElse DBGrid1.CurrentRowIndex = -1 Then Exit Sub
        Sales.DeleteSalesOrderTemplateItem(TemplateNum, ItemDs.Tables("SalesOrderTemplate").Rows(DBGrid1.CurrentRowIndex)("StockNum"))
        DisplayGrid()
    End Sub

    Private Sub DelCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelCmd.Click
        Dim Sales As New VIC.SalesInfo
        If TemplateLst.SelectedIndex = -1 Then Exit Sub
        If MsgBox("Delete Template " & TemplateLst.Text & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Delete Template") <> MsgBoxResult.Yes Then Exit Sub
        Sales.DeleteSalesOrderTemplate(TemplateLst.Text)
        FillTemplates()
    End Sub

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub
End Class
