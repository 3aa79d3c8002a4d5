Option Strict Off
Option Explicit On
''' <summary>
''' Shows the program's version and the program type in use.
''' </summary>
Public Class VersionFrm
    Private Sub VersionFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TitleLbl.Text = My.Application.Info.Title
        VersionLbl.Text = "Version " & My.Application.Info.Version.ToString
        ProgramTypeLbl.Text = ProgramType
    End Sub

    Private Sub OKCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKCmd.Click
        Me.Close()
    End Sub
End Class
