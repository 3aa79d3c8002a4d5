Option Strict Off
Option Explicit On
''' <summary>
''' Shows the text its caller left in SampleFrameDisplayInfo (a file format, a check's results,
''' a line's serial numbers ...).
''' </summary>
Public Class SampleFrame
    Private Sub SampleFrame_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DisplayRTxt.Text = SampleFrameDisplayInfo
    End Sub

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub
End Class
