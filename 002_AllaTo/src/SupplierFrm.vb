Option Strict Off
Option Explicit On
''' <summary>
''' Supplier (donor) records: search by name, then view, add, edit or delete. The field boxes follow
''' the 1 to 14 layout of VendorInfo.AddVendor/EditVendor.
''' </summary>
Public Class SupplierFrm
    Dim SupplierDs As DataSet
    Dim OldName As String
    ' Column of each field box, in AddVendor's InfoAry order (box I is InfoAry(I)).
    Dim FieldCols() As String = {"", _
        "SupplierName", _
        "AddressMemo", _
        "Phone", _
        "Fax", _
        "ContactName", _
        "EmailAddress", _
        "Comment", _
        "Grade", _
        "SalesTaxPercent", _
        "Terms", _
        "FobPoint", _
        "ShipVia", _
        "Service", _
        "ShippingCompany"}

    Private Shared m_vb6FormDefInstance As SupplierFrm
    Public Shared Property DefInstance() As SupplierFrm
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_vb6FormDefInstance = New SupplierFrm
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As SupplierFrm)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Private Function FieldTxt(ByVal I As Integer) As TextBox
        Return Me.Controls("FieldTxt" & I)
    End Function

    Private Sub SupplierFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If DonationModeFlag = 1 Then Me.Text = "Donor Scan Screen"
        SetRights()
        FillList()
    End Sub

    Private Sub SupplierFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub SetRights()
        If UCase(GlobalPassword) <> SP Then
            AddCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("VendorAdd")
            EditCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("VendorEdit")
            DelCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("VendorDelete")
        Else
            AddCmd.Enabled = True
            EditCmd.Enabled = True
            DelCmd.Enabled = True
        End If
    End Sub

    Private Sub FillList()
        Dim Vendor As New VIC.VendorInfo
        SupplierDs = Vendor.GetSearchInfo(Trim(SearchTxt.Text))
        SupplierLst.Items.Clear()
        For Each Row As DataRow In SupplierDs.Tables("Supplier").Rows
            SupplierLst.Items.Add(Row("SupplierName") & "")
        Next
        ShowSupplier()
    End Sub

    Private Sub ShowSupplier()
        Dim I As Integer
        For I = 1 To 14
            If SupplierLst.SelectedIndex = -1 Then
                FieldTxt(I).Text = ""
            Else
                FieldTxt(I).Text = SupplierDs.Tables("Supplier").Rows(SupplierLst.SelectedIndex)(FieldCols(I)) & ""
            End If
        Next I
    End Sub

    Private Sub SearchTxt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchTxt.TextChanged
        FillList()
    End Sub

    Private Sub SupplierLst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupplierLst.SelectedIndexChanged
        ShowSupplier()
        ' Screens that open this one pick up the chosen supplier from here.
        If SupplierLst.SelectedIndex <> -1 Then GlobalSupplierNum = SupplierLst.Text
    End Sub

    Private Sub SetEditing(ByVal Editing As Boolean)
        Dim I As Integer
        For I = 1 To 14
            FieldTxt(I).ReadOnly = Not Editing
        Next I
        SupplierLst.Enabled = Not Editing
        SearchTxt.Enabled = Not Editing
        If Editing Then
            AddCmd.Enabled = False
            EditCmd.Enabled = False
            DelCmd.Enabled = False
        Else
            SetRights()
        End If
    End Sub

    ' Checks the boxes and returns them in InfoAry order, or Nothing when an entry is wrong.
    Private Function GetInfoAry(ByVal PrevName As String) As String()
        Dim Vendor As New VIC.VendorInfo
        Dim InfoAry(14) As String
        Dim I As Integer
        For I = 1 To 14
            InfoAry(I) = Trim(FieldTxt(I).Text)
        Next I
        If Len(InfoAry(1)) = 0 Then
            MsgBox("Supplier Name Cannot Be NULL", MsgBoxStyle.Critical, "Information Required")
            FieldTxt(1).Focus()
            Return Nothing
        End If
        If UCase(InfoAry(1)) <> UCase(PrevName) AndAlso Vendor.CheckForDupSupplierName(InfoAry(1)) Then
            MsgBox("Duplicate Supplier Name please Change", MsgBoxStyle.Critical, InfoAry(1))
            FieldTxt(1).Focus()
            Return Nothing
        End If
        If (Len(InfoAry(8)) > 0 And Not IsNumeric(InfoAry(8))) Or (Len(InfoAry(9)) > 0 And Not IsNumeric(InfoAry(9))) Then
            MsgBox("Grade and Sales Tax % must be numbers", MsgBoxStyle.Critical, "Information Required")
            Return Nothing
        End If
        Return InfoAry
    End Function

    Private Sub AddCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddCmd.Click
        If AddCmd.Text = "Done" Then
            DoneCmd(AddCmd, False)
            Exit Sub
        End If
        SupplierLst.SelectedIndex = -1
        ShowSupplier()
        SetEditing(True)
        AddCmd.Text = "Done"
        AddCmd.Enabled = True
        FieldTxt(1).Focus()
    End Sub

    Private Sub EditCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditCmd.Click
        If EditCmd.Text = "Done" Then
            DoneCmd(EditCmd, True)
            Exit Sub
        End If
        If SupplierLst.SelectedIndex = -1 Then Exit Sub
        OldName = SupplierLst.Text
        SetEditing(True)
        EditCmd.Text = "Done"
        EditCmd.Enabled = True
        FieldTxt(1).Focus()
    End Sub

    Private Sub DoneCmd(ByVal Btn As Button, ByVal IsEdit As Boolean)
        Dim Vendor As New VIC.VendorInfo
        Dim InfoAry() As String = GetInfoAry(If(IsEdit, OldName, ""))
        If InfoAry Is Nothing Then Exit Sub
        If IsEdit Then
            Vendor.EditVendor(InfoAry, OldName)
        Else
            Vendor.AddVendor(InfoAry)
        End If
        GlobalSupplierNum = InfoAry(1)
        Btn.Text = If(IsEdit, "Edit", "Add")
        SetEditing(False)
        SearchTxt.Text = ""
        FillList()
        SupplierLst.SelectedIndex = SupplierLst.FindStringExact(InfoAry(1))
    End Sub

    Private Sub DelCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelCmd.Click
        Dim Vendor As New VIC.VendorInfo
        If SupplierLst.SelectedIndex = -1 Then Exit Sub
        If MsgBox("Delete Supplier " & SupplierLst.Text & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Delete Supplier") <> MsgBoxResult.Yes Then Exit Sub
        Vendor.DeleteVendor(SupplierLst.Text)
        FillList()
    End Sub

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        ' While adding or editing, Close abandons the entry.
        If AddCmd.Text = "Done" Or EditCmd.Text = "Done" Then
            AddCmd.Text = "Add"
            EditCmd.Text = "Edit"
            SetEditing(False)
            ShowSupplier()
            Exit Sub
        End If
        Me.Close()
    End Sub
End Class
