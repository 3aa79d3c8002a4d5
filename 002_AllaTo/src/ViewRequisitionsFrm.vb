Option Strict Off
Option Explicit On
''' <summary>
''' Shows the logged requisitions found by RequisitionInfo.GetInfo for the chosen search and sort.
''' A number search matches the start of the number; the date searches use the From and To dates.
''' </summary>
Public Class ViewRequisitionsFrm

    Private Sub ViewRequisitionsFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CriteriaCmb.Items.AddRange(New Object() {"Stock #", "Manf Part #", "Account Number", "Account Number/Dates", "From / To Date", "Person Req"})
        SortCmb.Items.AddRange(New Object() {"Stock #", "Manf Part #", "Account #", "Person Req", "Date Req", "Qty Req"})
        CriteriaCmb.SelectedIndex = 4
        SortCmb.SelectedIndex = 4
        FromDatePick.Value = Today.AddMonths(-1)
        ToDatePick.Value = Today
    End Sub

    Private Sub ViewRequisitionsFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub SearchCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchCmd.Click
        Dim Req As New VIC.RequisitionInfo
        Dim ReqDs As DataSet
        Me.Cursor = Cursors.WaitCursor
        ' The To date takes in the whole of its day.
        ReqDs = Req.GetInfo(CriteriaCmb.Text, Trim(NumTxt.Text) & "%", SortCmb.Text, CStr(FromDatePick.Value.Date), CStr(ToDatePick.Value.Date.AddDays(1).AddSeconds(-1)))
        DBGrid1.DataSource = ReqDs.Tables("RequisitionInfo")
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub
End Class
