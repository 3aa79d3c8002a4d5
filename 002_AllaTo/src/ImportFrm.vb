Option Strict Off
Option Explicit On
''' <summary>
''' Runs the data imports of ImportInfo, one kind of record per button.
''' </summary>
Public Class ImportFrm
    Private Sub RunImport(ByVal What As String)
        Dim Import As New VIC.ImportInfo
        If MsgBox("Import " & What & " ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Import") <> MsgBoxResult.Yes Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Select Case What
            Case "Suppliers" : Import.ImportSupplierInfo(ProgressBar1)
            Case "Customers" : Import.ImportCustomerInfo(ProgressBar1)
            Case "Purchase Orders" : Import.ImportPurchaseInfo(ProgressBar1)
            Case "Sales Orders" : Import.ImportSalesOrderInfo(ProgressBar1)
            Case "Descriptions" : Import.FixDescriptions(ProgressBar1)
        End Select
        Me.Cursor = Cursors.Default
        MsgBox("Import Complete", MsgBoxStyle.Information, What)
    End Sub

    Private Sub ImportSupplierCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportSupplierCmd.Click
        RunImport("Suppliers")
    End Sub

    Private Sub ImportCustomerCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportCustomerCmd.Click
        RunImport("Customers")
    End Sub

    Private Sub ImportPurchaseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportPurchaseCmd.Click
        RunImport("Purchase Orders")
    End Sub

    Private Sub ImportSalesOrderCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportSalesOrderCmd.Click
        RunImport("Sales Orders")
    End Sub

    Private Sub FixDescriptionsCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FixDescriptionsCmd.Click
        RunImport("Descriptions")
    End Sub

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub
End Class
