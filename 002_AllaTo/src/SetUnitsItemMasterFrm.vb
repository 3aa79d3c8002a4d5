Option Strict Off
Option Explicit On
''' <summary>
''' Sets the purchase and inventory units of the item in GlobalStockNum (with GlobalPartDescription)
''' and carries the inventory unit into the assembly lists that use it.
''' </summary>
Public Class SetUnitsItemMasterFrm
    Private Sub SetUnitsItemMasterFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Units As New VIC.UnitsInfo
        Dim Inventory As New VIC.InventoryInfo
        StockNumLbl.Text = GlobalStockNum
        DescriptionLbl.Text = GlobalPartDescription
        For Each Row As DataRow In Units.GetAllInfo.Tables("Units").Rows
            PurchaseUnitsCmb.Items.Add(Row("Unit") & "")
            InventoryUnitsCmb.Items.Add(Row("Unit") & "")
        Next
        PurchaseUnitsCmb.SelectedIndex = PurchaseUnitsCmb.FindStringExact(Inventory.GetPurchaseUnits(GlobalStockNum))
        InventoryUnitsCmb.SelectedIndex = InventoryUnitsCmb.FindStringExact(Inventory.GetInventoryUnits(GlobalStockNum))
        UnitsPerTxt.Text = CStr(Inventory.GetInventoryUnitNumber(GlobalStockNum))
    End Sub

    Private Sub SaveCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveCmd.Click
        Dim Inventory As New VIC.InventoryInfo
        Dim Assy As New VIC.AssemblyInfo
        If PurchaseUnitsCmb.SelectedIndex = -1 Or InventoryUnitsCmb.SelectedIndex = -1 Or Not IsNumeric(UnitsPerTxt.Text) Then
            MsgBox("Please choose both Units and enter the Units per Purchase Unit", MsgBoxStyle.Critical, "Information Required")
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        Inventory.UpdateInventoryUnitInfo(GlobalStockNum, PurchaseUnitsCmb.Text, InventoryUnitsCmb.Text, CInt(UnitsPerTxt.Text))
        Assy.ChangeAssemblyMasterUnits(GlobalStockNum, InventoryUnitsCmb.Text, ProgressBar1)
        Me.Cursor = Cursors.Default
        Me.Close()
    End Sub

    Private Sub CloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseCmd.Click
        Me.Close()
    End Sub
End Class
