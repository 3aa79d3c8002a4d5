Option Strict Off
Option Explicit On
''' <summary>
''' Finds an inventory item for the screen named in CameFromWhatForm. For "Eco" the chosen item goes
''' into the ECO screen's item entry. CancelFlag is True unless an item was chosen.
''' </summary>
Public Class StockNumSearchFrm
    Dim SearchDs As DataSet

    Private Sub StockNumSearchFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CancelFlag = True
    End Sub
    Private Sub StockNumSearchFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub SearchCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchCmd.Click
        Dim Template As New VIC.WorkOrderTemplate
        Dim SearchWhat As String = "StockNum"
        If ManfPartNumOpt.Checked Then SearchWhat = "ManfPartNum"
        If DescriptionOpt.Checked Then SearchWhat = "PartDescription"
        SearchDs = Template.SearchInventory(Trim(SearchTxt.Text) & "%", SearchWhat)
        DBGrid1.DataSource = SearchDs.Tables("Inventory")
    End Sub

    Private Sub SelectCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectCmd.Click
        If SearchDs Is Nothing OrElse SearchDs.Tables("Inventory").Rows.Count = 0 OrElse DBGrid1.CurrentRowIndex = -1 Then Exit Sub
        With SearchDs.Tables("Inventory").Rows(DBGrid1.CurrentRowIndex)
            GlobalStockNum = .Item("StockNum") & ""
            If CameFromWhatForm = "Eco" Then
                EcoForm.BomEditDataFrame.Text = .Item("StockNum") & ""
                EcoForm.BomChangeNameLbl.Text = .Item("PartDescription") & ""
                EcoForm.InventoryUnitsLbl.Text = .Item("InventoryUnits") & ""
            End If
        End With
        CancelFlag = False
        Me.Close()
    End Sub

    Private Sub CancelCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelCmd.Click
        Me.Close()
    End Sub
End Class
