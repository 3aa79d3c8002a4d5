Option Strict Off
Option Explicit On
''' <summary>
''' Renames an assembly: a new number is carried into its bill of materials, released copy, levels
''' and plans; a new name changes the name only.
''' </summary>
Public Class ChangeAssemblyNameFrm
    Dim AssyDs As DataSet

    Private Sub ChangeAssemblyNameFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If UCase(GlobalPassword) <> SP Then ChangeCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("AssyEdit")
        FillList()
    End Sub
    Private Sub ChangeAssemblyNameFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub FillList()
        Dim Assy As New VIC.AssemblyInfo
        AssyDs = Assy.GetAllAssemblyNameInfo
        AssyNumCmb.Items.Clear()
        For Each Row As DataRow In AssyDs.Tables(0).Rows
            AssyNumCmb.Items.Add(Row("AssemblyNumber") & "")
        Next
        AssyNameLbl.Text = ""
    End Sub

    Private Sub AssyNumCmb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AssyNumCmb.SelectedIndexChanged
        If AssyNumCmb.SelectedIndex = -1 Then Exit Sub
        AssyNameLbl.Text = AssyDs.Tables(0).Rows(AssyNumCmb.SelectedIndex)("AssemblyName") & ""
        NewAssyNumTxt.Text = AssyNumCmb.Text
        NewAssyNameTxt.Text = AssyNameLbl.Text
    End Sub

    Private Sub ChangeCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeCmd.Click
        Dim Assy As New VIC.AssemblyInfo
        Dim Plan As New VIC.PlanInfo
        Dim OldNum As String = AssyNumCmb.Text
        Dim NewNum As String = Trim(NewAssyNumTxt.Text)
        If AssyNumCmb.SelectedIndex = -1 Then Exit Sub
        If Len(NewNum) = 0 Then
            MsgBox("New Assembly # Cannot Be NULL", MsgBoxStyle.Critical, "Information Required")
            Exit Sub
        End If
        If UCase(NewNum) <> UCase(OldNum) AndAlso Assy.GetAssemblyName(NewNum).Tables(0).Rows.Count > 0 Then
            MsgBox("Duplicate Assembly # please Change", MsgBoxStyle.Critical, NewNum)
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        If NewAssyNameTxt.Text <> AssyNameLbl.Text Then Assy.ChangeAssemblyNameData(OldNum, NewAssyNameTxt.Text, "AssyName")
        If NewNum <> OldNum Then
            Assy.ChangeAssemblyNameData(OldNum, NewNum, "AssyNum")
            Assy.ChangeAssemblyMasterParentAssyNum(OldNum, NewNum)
            Assy.ChangeReleasedReleasedAssemblyName(OldNum, NewNum)
            Assy.ChangeReleasedAssemblyMasterParentAssyNum(OldNum, NewNum)
            Assy.ChangeAssemblyLevelsPartNum(OldNum, NewNum)
            Plan.ChangeAssemblyNumber(OldNum, NewNum)
        End If
        Me.Cursor = Cursors.Default
        FillList()
        NewAssyNumTxt.Text = ""
        NewAssyNameTxt.Text = ""
    End Sub

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub
End Class
