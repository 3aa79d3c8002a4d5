Option Strict Off
Option Explicit On
''' <summary>
''' Keeps the list of Accounts (number and name). Add and Edit are two-step buttons: the first click
''' opens the boxes and the second ("Done") checks and saves the entry.
''' </summary>
Public Class ReqAccountFrm
    Dim ItemDs As DataSet
    Dim OldNum As String

    Private Sub ReqAccountFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetRights()
        FillList()
    End Sub

    Private Sub ReqAccountFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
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
        Dim Info As New VIC.AccountInfo
        ItemDs = Info.GetInfo("AccountNum")
        ItemLst.Items.Clear()
        For Each Row As DataRow In ItemDs.Tables("ReqAccount").Rows
            ItemLst.Items.Add(Row("AccountNum") & "  -  " & Row("AccountName"))
        Next
        ShowItem()
    End Sub

    Private Sub ShowItem()
        If ItemLst.SelectedIndex = -1 Then
            NumTxt.Text = ""
            NameTxt.Text = ""
        Else
            NumTxt.Text = ItemDs.Tables("ReqAccount").Rows(ItemLst.SelectedIndex)("AccountNum") & ""
            NameTxt.Text = ItemDs.Tables("ReqAccount").Rows(ItemLst.SelectedIndex)("AccountName") & ""
        End If
    End Sub

    Private Sub ItemLst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemLst.SelectedIndexChanged
        ShowItem()
    End Sub

    Private Sub SetEditing(ByVal Editing As Boolean, ByVal NumToo As Boolean)
        NumTxt.ReadOnly = Not (Editing And NumToo)
        NameTxt.ReadOnly = Not Editing
        ItemLst.Enabled = Not Editing
        If Editing Then
            AddCmd.Enabled = False
            EditCmd.Enabled = False
            DelCmd.Enabled = False
        Else
            SetRights()
        End If
    End Sub

    ' True when the entry is blank or its number is already taken by another Account.
    Private Function BadEntry(ByVal PrevNum As String) As Boolean
        Dim Info As New VIC.AccountInfo
        NumTxt.Text = Trim(NumTxt.Text)
        NameTxt.Text = Trim(NameTxt.Text)
        If Len(NumTxt.Text) = 0 Then
            MsgBox("Account # Cannot Be NULL", MsgBoxStyle.Critical, "Information Required")
            Return True
        End If
        If UCase(PrevNum) <> UCase(NumTxt.Text) AndAlso Info.GetSingleAccountInfo(NumTxt.Text).Tables("ReqAccount").Rows.Count > 0 Then
            MsgBox("Duplicate Account # please Change", MsgBoxStyle.Critical, NumTxt.Text)
            Return True
        End If
        Return False
    End Function

    Private Sub AddCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddCmd.Click
        Dim Info As New VIC.AccountInfo
        If AddCmd.Text = "Add" Then
            ItemLst.SelectedIndex = -1
            ShowItem()
            SetEditing(True, True)
            AddCmd.Text = "Done"
            AddCmd.Enabled = True
            NumTxt.Focus()
        Else
            If BadEntry("") Then Exit Sub
            Info.AddAccount(NumTxt.Text, NameTxt.Text)
            AddCmd.Text = "Add"
            SetEditing(False, False)
            FillList()
        End If
    End Sub

    Private Sub EditCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditCmd.Click
        Dim Info As New VIC.AccountInfo
        If EditCmd.Text = "Edit" Then
            If ItemLst.SelectedIndex = -1 Then Exit Sub
            OldNum = NumTxt.Text
            SetEditing(True, True)
            EditCmd.Text = "Done"
            EditCmd.Enabled = True
            NameTxt.Focus()
        Else
            If BadEntry(OldNum) Then Exit Sub
            Info.EditAccount(OldNum, NumTxt.Text, NameTxt.Text)
            EditCmd.Text = "Edit"
            SetEditing(False, False)
            FillList()
        End If
    End Sub

    Private Sub DelCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelCmd.Click
        Dim Info As New VIC.AccountInfo
        If ItemLst.SelectedIndex = -1 Then Exit Sub
        If MsgBox("Delete " & ItemLst.Text & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Delete Account") <> MsgBoxResult.Yes Then Exit Sub
        Info.DeleteAccount(NumTxt.Text)
        FillList()
    End Sub

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        ' While adding or editing, Close abandons the entry.
        If AddCmd.Text = "Done" Or EditCmd.Text = "Done" Then
            AddCmd.Text = "Add"
            EditCmd.Text = "Edit"
            SetEditing(False, False)
            ShowItem()
            Exit Sub
        End If
        Me.Close()
    End Sub
End Class
