Option Strict Off
Option Explicit On
''' <summary>
''' Proposal report: the criteria come from ProposalReportCriteria (through the report globals) and
''' the proposals found are listed.
''' </summary>
Public Class ProposalReportFrm
    Private Sub ProposalReportFrm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        SelectCmd.PerformClick()
    End Sub
    Private Sub ProposalReportFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub SelectCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectCmd.Click
        Dim Proposal As New VIC.ProposalInfo
        Dim CriteriaForm As New ProposalReportCriteria
        ' The criteria screen leaves the report option at 0 when it is closed without a choice.
        GlobalPurchaseReportOpt = 0
        CriteriaForm.ShowDialog()
        If GlobalPurchaseReportOpt = 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        CriteriaLbl.Text = GlobalPurchaseReportOptStr
        DBGrid1.DataSource = Proposal.GetProposalReportInfo(GlobalPurchaseReportOpt, GlobalPurchaseReportDateRangeOpt, GlobalPurchaseReportStartDate, _
            GlobalPurchaseReportEndDate, GlobalPurchaseReportBuyer, GlobalPurchaseReportSupplier, GlobalPurchaseReportCostCode, _
            GlobalPurchaseReportNum, GlobalPurchaseReportPaidOpt, GlobalPurchaseReportWarehouseNum).Tables(0)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub
End Class
