Option Strict Off
Option Explicit On
''' <summary>
''' A larger box for an order's comments. The text comes in and goes back through
''' SampleFrameDisplayInfo; GlobalPurchaseReportDateRangeOpt is 2 when the comments may only be read,
''' and GlobalBuildOrderNum names the kind of order. Cancel (or closing the window) sets CancelFlag.
''' </summary>
Public Class CommentPopupFrm
    Dim Saved As Boolean

    Private Sub CommentPopupFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = GlobalBuildOrderNum & " Comments"
        CommentsRTxt.Text = SampleFrameDisplayInfo
        If GlobalPurchaseReportDateRangeOpt = 2 Then
            CommentsRTxt.ReadOnly = True
            OKCmd.Enabled = False
        End If
    End Sub

    Private Sub OKCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKCmd.Click
        SampleFrameDisplayInfo = CommentsRTxt.Text
        Saved = True
        Me.Close()
    End Sub

    Private Sub CancelCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelCmd.Click
        Me.Close()
    End Sub

    Private Sub CommentPopupFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Not Saved Then CancelFlag = True
    End Sub
End Class
