Option Strict Off
Option Explicit On
''' <summary>
''' Asks for the system password. The entry goes back to the caller through SystemPasswordEntered,
''' or "Cancel" when the user backs out; each caller compares it with SP itself.
''' </summary>
Public Class SystemPasswordFrm
    Private Sub SystemPasswordFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Closing the window any other way than OK counts as a cancel.
        SystemPasswordEntered = "Cancel"
        If LanguageFlag = 1 Then
            Me.Text = "Sistema contraseña"
            Label1.Text = "Entre Sistema contraseña"
            CancelCmd.Text = "Cancelar"
        End If
    End Sub

    Private Sub OKCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKCmd.Click
        SystemPasswordEntered = PasswordTxt.Text
        Me.Close()
    End Sub

    Private Sub CancelCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelCmd.Click
        SystemPasswordEntered = "Cancel"
        Me.Close()
    End Sub
End Class
