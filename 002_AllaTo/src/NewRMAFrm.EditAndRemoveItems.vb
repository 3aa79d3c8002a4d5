Partial Public Class NewRMAFrm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    Private Sub EditItemCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditItemCmd.Click
        ' Purpose: Changes the quantity and comment of an item on the RMA being created.
        '
        ' Modifications: 2009-02-04 - Created
        Dim RowsToEdit() As DataRow
        Dim Criteria, SortColumn As String
        ' The button caption doubles as the mode flag, so both language captions are checked for
        ' each state.
        If EditItemCmd.Text = "Edit" Or EditItemCmd.Text = "Editar" Then
            If DBGrid1.CurrentRowIndex = -1 Then Exit Sub
            ' The grid and other commands stay disabled until Done, because Done finds the row
            ' through CurrentRowIndex, which must not move meanwhile.
            DBGrid1.Enabled = False
            If LanguageFlag = 0 Then EditItemCmd.Text = "Done"
            If LanguageFlag = 1 Then EditItemCmd.Text = "Completo"
            AddItemCmd.Enabled = False
            RemoveItemCmd.Enabled = False
            SearchFrame.Enabled = False
            CreateCmd.Enabled = False
            ItemCommentRTxt.ReadOnly = False
            ItemCommentRTxt.BackColor = Color.LightYellow
            ' Shows the quantity as a whole number without separators, e.g. 1500 shows as "1500"
            ' and 0 as "0".
            ItemQtyTxt.Text = Format(DBGrid1.Item(DBGrid1.CurrentRowIndex, 2), "#############0")
            ItemQtyLbl.Visible = True
            ItemQtyTxt.Visible = True
            ItemQtyTxt.Focus()
        ElseIf EditItemCmd.Text = "Done" Or EditItemCmd.Text = "Completo" Then
            ' Validate the quantity entry
            If IsNumeric(ItemQtyTxt.Text) = False OrElse Math.Round(CDbl(ItemQtyTxt.Text)) > Integer.MaxValue OrElse Math.Round(CDbl(ItemQtyTxt.Text)) < Integer.MinValue Then
                If LanguageFlag = 0 Then MsgBox("Please Enter a Numeric Quantity", vbCritical, "Information Required")
                If LanguageFlag = 1 Then MsgBox("Por favor, escriba Un numérico Cantidad", vbCritical, "Información requirió")
                ItemQtyTxt.Focus()
                Exit Sub
            End If
            ' Inputs are validated, update the item in the DataTable
            SortColumn = "AssemblyNum"
            ' Only the first of the sorted matches on the grid's assembly number is changed. With
            ' no match the table is untouched, but the controls are still restored.
            Criteria = "AssemblyNum = '" & Replace(CStr(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)), "'", "''") & "'"
            RowsToEdit = ItemsDT.Select(Criteria, SortColumn)
            If RowsToEdit.GetUpperBound(0) > -1 Then
                RowsToEdit(0).BeginEdit()
                ' IsNumeric accepts decimals, which CInt rounds to even, e.g. "2.5" gives 2 and
                ' "3.5" gives 4. A value beyond the Integer range is rejected by the check above.
                RowsToEdit(0).Item("ItemQty") = CInt(ItemQtyTxt.Text)
                If Len(Trim(ItemCommentRTxt.Text)) > 0 Then
                    RowsToEdit(0).Item("ItemComment") = Trim(ItemCommentRTxt.Text)
                Else
                    ' A blank comment is stored as an empty string, not DBNull.
                    RowsToEdit(0).Item("ItemComment") = ""
                End If
                RowsToEdit(0).EndEdit()
                DisplayGrid()
            End If
            DBGrid1.Enabled = True
            If LanguageFlag = 0 Then EditItemCmd.Text = "Edit"
            If LanguageFlag = 1 Then EditItemCmd.Text = "Editar"
            AddItemCmd.Enabled = True
            RemoveItemCmd.Enabled = True
            SearchFrame.Enabled = True
            CreateCmd.Enabled = True
            ItemCommentRTxt.ReadOnly = True
            ItemCommentRTxt.BackColor = Color.White

            ItemQtyLbl.Visible = False
            ItemQtyTxt.Visible = False
        End If
    End Sub

    Private Sub RemoveItemCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveItemCmd.Click
        ' Purpose: Removes an Item from the RMA being created.
        '
        ' Modifications: 2009-02-04 - Created
        Dim RowsToDelete() As DataRow
        Dim Criteria, SortColumn As String
        Dim PromptText As MsgBoxResult

        If DBGrid1.CurrentRowIndex = -1 Then Exit Sub

        ' Verify that the user wants to Remove this Item
        If LanguageFlag = 0 Then PromptText = MsgBox("Are you sure you want to Remove this Item", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Confirm Delete")
        If LanguageFlag = 1 Then PromptText = MsgBox("¿Está seguro de que desea Eliminar este Tema", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Confirmar Eliminar")
        ' No is the default button. If LanguageFlag is neither 0 nor 1, no prompt appears and
        ' nothing is removed.
        If PromptText = MsgBoxResult.Yes Then
            ' Get the item from the Datatable to be Removed
            SortColumn = "AssemblyNum"
            Criteria = "AssemblyNum = '" & Replace(CStr(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)), "'", "''") & "'"
            RowsToDelete = ItemsDT.Select(Criteria, SortColumn)

            ' If it is found in the DataTable, mark it for deletion
            If RowsToDelete.GetUpperBound(0) > -1 Then
                RowsToDelete(0).Delete()
                DisplayGrid()
            End If
        End If
    End Sub

    Private Sub RMANumTxt_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RMANumTxt.KeyPress
        ' Purpose: Keeps the user from typing bad characters into a textbox
        '
        '  Called by: RMANumTxt_KeyPress Event
        ' Calls: CheckAndFixSQLChar
        ' Modifications: 2009-02-04 - Created

        Dim PressedKey As Short

        PressedKey = Asc(e.KeyChar)

        ' A space is always let through. Any other key is blocked when CheckAndFixSQLChar returns
        ' 32 for it.
        If PressedKey <> 32 Then
            If CheckAndFixSQLChar(PressedKey) = 32 Then e.Handled = True
        End If

        ' The NUL character is always blocked.
        If PressedKey = 0 Then e.Handled = True  ' Invalid input
    End Sub
End Class
