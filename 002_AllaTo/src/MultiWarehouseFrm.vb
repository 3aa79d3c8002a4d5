Option Strict Off
Option Explicit On
''' <summary>
''' Keeps the list of Warehouses (number and name). Add and Edit are two-step buttons: the first click
''' opens the boxes and the second ("Done") checks and saves the entry.
''' </summary>
Public Class MultiWarehouseFrm
    Dim ItemDs As DataSet
    Dim OldNum As String

    Private Sub MultiWarehouseFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetRights()
        FillList()
    End Sub

    Private Sub MultiWarehouseFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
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
        Dim Info As New VIC.WareHouseInfo
        ItemDs = Info.LoadWarehouseDataset
        ItemLst.Items.Clear()
        For Each Row As DataRow In ItemDs.Tables("WarehouseNames").Rows
            ItemLst.Items.Add(Row("WareHouseNum") & "  -  " & Row("WareHouseName"))
        Next
        ShowItem()
    End Sub

    Private Sub ShowItem()
        If ItemLst.SelectedIndex = -1 Then
            NumTxt.Text = ""
            NameTxt.Text = ""
        Else
            NumTxt.Text = ItemDs.Tables("WarehouseNames").Rows(ItemLst.SelectedIndex)("WareHouseNum") & ""
            NameTxt.Text = ItemDs.Tables("WarehouseNames").Rows(ItemLst.SelectedIndex)("WareHouseName") & ""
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

    ' True when the entry is blank or its number is already taken by another Warehouse.
    Private Function BadEntry(ByVal PrevNum As String) As Boolean
        Dim Info As New VIC.WareHouseInfo
        NumTxt.Text = Trim(NumTxt.Text)
        NameTxt.Text = Trim(NameTxt.Text)
        If Len(NumTxt.Text) = 0 Then
            MsgBox("Warehouse # Cannot Be NULL", MsgBoxStyle.Critical, "Information Required")
            Return True
        End If
        If UCase(PrevNum) <> UCase(NumTxt.Text) AndAlso Info.CheckForDupWarehouse(NumTxt.Text) Then
            MsgBox("Duplicate Warehouse # please Change", MsgBoxStyle.Critical, NumTxt.Text)
            Return True
        End If
        Return False
    End Function

    Private Sub AddCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddCmd.Click
        Dim Info As New VIC.WareHouseInfo
        If AddCmd.Text = "Add" Then
            ItemLst.SelectedIndex = -1
            ShowItem()
            SetEditing(True, True)
            AddCmd.Text = "Done"
            AddCmd.Enabled = True
            NumTxt.Focus()
        Else
            If BadEntry("") Then Exit Sub
            Info.AddWarehouse(NumTxt.Text, NameTxt.Text)
            ' Each warehouse keeps its stock in columns of its own in Inventory and Purchase.
            Dim Fields As New VIC.DatabaseFieldInfo
            Dim Result As String = Fields.AddWarehouseInventoryFields(NumTxt.Text)
            If Result = "OK" Then Result = Fields.AddWarehousePurchaseFields(NumTxt.Text)
            If Result = "OK" Then
                Fields.FillInventoryNullFields(NumTxt.Text, New ProgressBar)
                Fields.FillPurchaseNullFields(NumTxt.Text, New ProgressBar)
            Else
                MsgBox(Result, MsgBoxStyle.Critical, NumTxt.Text)
            End If
            AddCmd.Text = "Add"
            SetEditing(False, False)
            FillList()
        End If
    End Sub

    Private Sub EditCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditCmd.Click
        Dim Info As New VIC.WareHouseInfo
        If EditCmd.Text = "Edit" Then
            If ItemLst.SelectedIndex = -1 Then Exit Sub
            OldNum = NumTxt.Text
            SetEditing(True, False)
            EditCmd.Text = "Done"
            EditCmd.Enabled = True
            NameTxt.Focus()
        Else
            If BadEntry(OldNum) Then Exit Sub
            Info.EditWarehouse(NumTxt.Text, NameTxt.Text)
            EditCmd.Text = "Edit"
            SetEditing(False, False)
            FillList()
        End If
    End Sub

    Private Sub DelCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelCmd.Click
        Dim Info As New VIC.WareHouseInfo
        If ItemLst.SelectedIndex = -1 Then Exit Sub
        If MsgBox("Delete " & ItemLst.Text & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Delete Warehouse") <> MsgBoxResult.Yes Then Exit Sub
        Info.DeleteWarehouse(NumTxt.Text)
        Dim Fields As New VIC.DatabaseFieldInfo
        Dim Result As String = Fields.DeleteWarehouseInventoryFields(NumTxt.Text)
        If Result = "OK" Then Result = Fields.DeleteWarehousePurchaseFields(NumTxt.Text)
        If Result <> "OK" Then MsgBox(Result, MsgBoxStyle.Critical, NumTxt.Text)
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
