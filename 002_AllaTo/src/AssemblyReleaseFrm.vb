Option Strict Off
Option Explicit On
''' <summary>
''' Releases assemblies to production (at their current revision), or takes the release back.
''' </summary>
Public Class AssemblyReleaseFrm
    Dim AssyDs As DataSet

    Private Sub AssemblyReleaseFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If UCase(GlobalPassword) <> SP Then
            ReleaseCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("AssyEdit")
            UnReleaseCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("AssyEdit")
        End If
        DisplayGrid()
    End Sub
    Private Sub AssemblyReleaseFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub DisplayGrid()
        Dim Assy As New VIC.AssemblyInfo
        ' 0 not released, 1 released, 2 all.
        Dim Type As Integer = 0
        If ReleasedOpt.Checked Then Type = 1
        If AllOpt.Checked Then Type = 2
        AssyDs = Assy.GetAllAssemblyNameInfoReleased_Y_N_A(Type)
        DBGrid1.DataSource = AssyDs.Tables(0)
    End Sub

    Private Sub Opt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotReleasedOpt.CheckedChanged, ReleasedOpt.CheckedChanged, AllOpt.CheckedChanged
        If CType(sender, RadioButton).Checked And Not AssyDs Is Nothing Then DisplayGrid()
    End Sub

    Private Sub ReleaseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReleaseCmd.Click
        Dim Assy As New VIC.AssemblyInfo
        If AssyDs.Tables(0).Rows.Count = 0 Or DBGrid1.CurrentRowIndex = -1 Then Exit Sub
        With AssyDs.Tables(0).Rows(DBGrid1.CurrentRowIndex)
            If MsgBox("Release Assembly " & .Item("AssemblyNumber") & " to Production ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Release Assembly") <> MsgBoxResult.Yes Then Exit Sub
            Assy.ReleaseAssemblytoProducton(.Item("AssemblyNumber"), .Item("RevNum") & "")
        End With
        DisplayGrid()
    End Sub

    Private Sub UnReleaseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnReleaseCmd.Click
        Dim Assy As New VIC.AssemblyInfo
        If AssyDs.Tables(0).Rows.Count = 0 Or DBGrid1.CurrentRowIndex = -1 Then Exit Sub
        With AssyDs.Tables(0).Rows(DBGrid1.CurrentRowIndex)
            If MsgBox("Remove the Release of Assembly " & .Item("AssemblyNumber") & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Remove Release") <> MsgBoxResult.Yes Then Exit Sub
            Assy.UNReleaseAssemblytoProducton(.Item("AssemblyNumber"))
        End With
        DisplayGrid()
    End Sub

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub
End Class
