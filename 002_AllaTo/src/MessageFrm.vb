Option Strict Off
Option Explicit On
''' <summary>
''' Shows the text its caller left in GlobalMessage.
''' </summary>
Public Class MessageFrm
    Private Sub MessageFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MessageRTxt.Text = GlobalMessage
    End Sub

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub
End Class
