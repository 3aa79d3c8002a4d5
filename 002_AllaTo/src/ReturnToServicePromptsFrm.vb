''' <summary>
''' Edits the two return-to-service prompt texts: loading fills the OK and not-OK boxes through
''' VIC.ConnectionStrings, and saving writes both back before closing.
''' </summary>
Public Class ReturnToServicePromptsFrm

    Private Sub ReturnToServicePromptsFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim connect As New VIC.ConnectionStrings
        connect.ReadReturnToServicePrompts(OkPromptTxt.Text, NOTOkPromptTxt.Text)

    End Sub

    Private Sub ReturnToServicePromptsFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Me.Dispose()
    End Sub

    Private Sub SaveCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveCmd.Click

        Dim connect As New VIC.ConnectionStrings

        connect.SaveReturnToServicePrompts(OkPromptTxt.Text, NOTOkPromptTxt.Text)

        ' Closing raises the Closed handler, which disposes the form.
        Me.Close()
    End Sub
End Class
