Option Strict Off
Option Explicit On
''' <summary>
''' Edits the default entries of the FAA 8130 form printed for work order travelers.
''' </summary>
Public Class FAA8130DefaultsFrm
    Private Sub FAA8130DefaultsFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Connection As New VIC.ConnectionStrings
        Dim Field1, Field9, Field21 As String
        Dim TrackingNumEqualsTravelerNum As Boolean
        Connection.ReadWorkOrderTravelerFAA8130Defaults(Field1, TrackingNumEqualsTravelerNum, Field9, Field21)
        Field1Txt.Text = Field1
        TrackingNumChk.Checked = TrackingNumEqualsTravelerNum
        Field9Txt.Text = Field9
        Field21Txt.Text = Field21
    End Sub

    Private Sub SaveCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveCmd.Click
        Dim Connection As New VIC.ConnectionStrings
        Connection.SaveWorkOrderTravelerFAA8130Defaults(Field1Txt.Text, TrackingNumChk.Checked, Field9Txt.Text, Field21Txt.Text)
        Me.Close()
    End Sub

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub
End Class
