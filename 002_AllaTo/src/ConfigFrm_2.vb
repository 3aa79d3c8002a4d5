' Shows a set of global option flags as checkboxes and, on save, writes the checkbox states back
' to those flags and persists them. Loading calls ReadConfig before copying the flags into the
' controls. Saving first shows a password dialog, whose entry is compared with the stored system
' password, and changes nothing unless they match.
Imports System.Data.OleDb
Imports System.Data.SqlTypes


Public Class ConfigFrm_2

    Private Sub ConfigFrm_2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Configx As New AllaTo.PRIDANIA.ConnectionStrings

        Configx.ReadConfig()
        ' Each flag is assigned straight to CheckState, so 0 shows Unchecked, 1 Checked and 2
        ' Indeterminate.
        SalesShipToOtherChk.CheckState = GlobalS.SalesShipToOtherLineItemFlag
        EmployeeDetailsOpt.CheckState = GlobalS.EmployeeDetailsFlag
        WorkOrderDate_DueDateOpt.CheckState = GlobalS.WorkOrderDate_DueDateFlag
        PoCreationChk.CheckState = GlobalS.SalesReportsCreatePurchaseFlag
        CostCode_CustomerOrderNumChk.CheckState = GlobalS.POCostCd_CustomerOrderNumFlag
        SeperateTravelerChk.CheckState = GlobalS.SeperateTravelerFlag

    End Sub

    Private Sub SaveSystemSetupCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveSystemSetupCmd.Click
        Dim Configx As New AllaTo.PRIDANIA.ConnectionStrings
        Dim Resulty As MsgBoxResult
        Dim ShopCart As New AllaTo.PRIDANIA.ShoppingCartInfo
        Me.Cursor = Cursors.WaitCursor
        Dim Pw As SystemPasswordFrm

        Try
            Pw.ShowDialog()
        Catch ex As Exception
            Pw = New SystemPasswordFrm
            Pw.ShowDialog()
        End Try

        Try
            Pw.Dispose()
            Pw = Nothing
        Catch ex As Exception
        End Try

        Me.Cursor = Cursors.Default

        ' Both sides are upper-cased, so "abc" matches "ABC". An entry of exactly "Cancel" skips
        ' the message and the save alike.
        If UCase(GlobalS.SystemPasswordEntered) <> UCase(GlobalS.SP) Then
            If GlobalS.SystemPasswordEntered <> "Cancel" Then
                ' LanguageFlag 0 gives English and 1 Spanish; any other value shows no message but
                ' still exits.
                If GlobalS.LanguageFlag = 0 Then Resulty = MsgBox("Incorrect System Password", MsgBoxStyle.Exclamation, "No Action Taken")
                If GlobalS.LanguageFlag = 1 Then Resulty = MsgBox("incorrecta Sistema contraseña", MsgBoxStyle.Exclamation, "Información Incorrecta")
                Exit Sub
            End If
        Else
            GlobalS.SeperateTravelerFlag = SeperateTravelerChk.CheckState
            GlobalS.SalesShipToOtherLineItemFlag = SalesShipToOtherChk.CheckState
            GlobalS.EmployeeDetailsFlag = EmployeeDetailsOpt.CheckState
            GlobalS.SalesReportsCreatePurchaseFlag = PoCreationChk.CheckState
            GlobalS.POCostCd_CustomerOrderNumFlag = CostCode_CustomerOrderNumChk.CheckState
            GlobalS.WorkOrderDate_DueDateFlag = WorkOrderDate_DueDateOpt.CheckState
            ' Called only after every flag has been updated from its checkbox.
            Configx.SaveConfig()
        End If

    End Sub

End Class
