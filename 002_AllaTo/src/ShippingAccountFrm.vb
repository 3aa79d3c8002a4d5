Option Strict Off
Option Explicit On
''' <summary>
''' Keeps the list of Shipping Account #s. Add and Edit are two-step buttons: the first click opens the
''' text box and the second ("Done") checks and saves the entry.
''' </summary>
Public Class ShippingAccountFrm
    Dim ItemDs As DataSet
    Dim OldItem As String

    Private Sub ShippingAccountFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetRights()
        FillList()
    End Sub

    Private Sub ShippingAccountFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub SetRights()
        If UCase(GlobalPassword) <> SP Then
            AddCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("EmployeeAdd")
            EditCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("EmployeeEdit")
            DelCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("EmployeeDelete")
        Else
            AddCmd.Enabled = True
            EditCmd.Enabled = True
            DelCmd.Enabled = True
        End If
    End Sub

    Private Sub FillList()
        Dim Info As New VIC.ShippingAccountInfo
        ItemDs = Info.GetAllInfo
        ItemLst.Items.Clear()
        For Each Row As DataRow In ItemDs.Tables("ShippingAccount").Rows
            ItemLst.Items.Add(Row("ShippingAccountNum") & "")
        Next
        ItemTxt.Text = ""
    End Sub

    Private Sub ItemLst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemLst.SelectedIndexChanged
        If ItemTxt.ReadOnly = True Then ItemTxt.Text = ItemLst.Text
    End Sub

    ' True when the entry is blank or names another Shipping Account # than OldName.
    Private Function BadEntry(ByVal OldName As String) As Boolean
        Dim Info As New VIC.ShippingAccountInfo
        ItemTxt.Text = Trim(ItemTxt.Text)
        If Len(ItemTxt.Text) = 0 Then
            ItemTxt.Focus()
            Return True
        End If
        If Info.GetSingleInfo(ItemTxt.Text).Tables("ShippingAccount").Rows.Count > 0 And UCase(OldName) <> UCase(ItemTxt.Text) Then
            MsgBox("Duplicate Shipping Account # please Change", MsgBoxStyle.Critical, ItemTxt.Text)
            ItemTxt.Focus()
            Return True
        End If
        Return False
    End Function

    Private Sub AddCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddCmd.Click
        Dim Info As New VIC.ShippingAccountInfo
        If AddCmd.Text = "Add" Then
            AddCmd.Text = "Done"
            EditCmd.Enabled = False
            DelCmd.Enabled = False
            ItemLst.Enabled = False
            ItemTxt.ReadOnly = False
            ItemTxt.Text = ""
            ItemTxt.Focus()
        Else
            If BadEntry("") Then Exit Sub
            Info.AddAccount(ItemTxt.Text)
            AddCmd.Text = "Add"
            ItemTxt.ReadOnly = True
            ItemLst.Enabled = True
            SetRights()
            FillList()
        End If
    End Sub

    Private Sub EditCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditCmd.Click
        Dim Info As New VIC.ShippingAccountInfo
        If EditCmd.Text = "Edit" Then
            If ItemLst.SelectedIndex = -1 Then Exit Sub
            OldItem = ItemLst.Text
            EditCmd.Text = "Done"
            AddCmd.Enabled = False
            DelCmd.Enabled = False
            ItemLst.Enabled = False
            ItemTxt.ReadOnly = False
            ItemTxt.Text = OldItem
            ItemTxt.Focus()
        Else
            If BadEntry(OldItem) Then Exit Sub
            Info.EditAccount(OldItem, ItemTxt.Text)
            EditCmd.Text = "Edit"
            ItemTxt.ReadOnly = True
            ItemLst.Enabled = True
            SetRights()
            FillList()
        End If
    End Sub

    Private Sub DelCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelCmd.Click
        Dim Info As New VIC.ShippingAccountInfo
        If ItemLst.SelectedIndex = -1 Then Exit Sub
        If MsgBox("Delete " & ItemLst.Text & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Delete Shipping Account #") <> MsgBoxResult.Yes Then Exit Sub
        Info.DeleteAccount(ItemLst.Text)
        FillList()
    End Sub

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub
End Class
