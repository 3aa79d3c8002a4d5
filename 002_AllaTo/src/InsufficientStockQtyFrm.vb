Option Strict Off
Option Explicit On
''' <summary>
''' Warns that more was asked for than is in stock. The barcoder leaves the part in GlobalStockNum
''' and GlobalManfPartNum, the stock on hand in GlobalPurchaseOrderQty and the quantity asked for in
''' GlobalTotalQtyToRecieve.
''' </summary>
Public Class InsufficientStockQtyFrm
    Private Sub InsufficientStockQtyFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        StockNumLbl.Text = GlobalStockNum
        ManfPartNumLbl.Text = GlobalManfPartNum
        QtyRequestedLbl.Text = CStr(GlobalTotalQtyToRecieve)
        QtyInStockLbl.Text = CStr(GlobalPurchaseOrderQty)
    End Sub

    Private Sub OKCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKCmd.Click
        ' The workstation setting that BarcoderFrm reads (GetInsufficientStockQtyShowFlag).
        If DoNotShowChk.Checked Then
            Dim ConObj As New VIC.ConnectionStrings
            ConObj.SetInsufficientStockQtyShowFlag_False()
        End If
        Me.Close()
    End Sub
End Class
