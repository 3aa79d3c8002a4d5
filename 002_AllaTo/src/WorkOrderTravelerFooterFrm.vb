Option Strict Off
Option Explicit On
''' <summary>
''' Edits the footer text printed on work order travelers.
''' </summary>
Public Class WorkOrderTravelerFooterFrm
    Private Sub WorkOrderTravelerFooterFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Company As New VIC.CompanyInformation
        FooterRTxt.Text = Company.GetWorkOrderTravelerFooter
    End Sub

    Private Sub SaveCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveCmd.Click
        Dim Company As New VIC.CompanyInformation
        Company.SaveWorkOrderTravelerFooter(FooterRTxt.Text)
        Me.Close()
    End Sub

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub
End Class
