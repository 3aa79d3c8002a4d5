' Lets the user change the quantity and comment of the selected grid item, or remove it, writing
' the change to the matching ItemsDT row. The Edit button toggles between starting an edit and
' committing it. While editing, the grid and other commands are locked. Both handlers find the
' ItemsDT row by the AssemblyNum in grid column 0, change it, then call DisplayGrid to refresh.
' LanguageFlag 0 or 1 picks English or Spanish text.
Option Strict Off
Option Explicit On

Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports System.Data
Imports System.Data.OleDb

Partial Public Class NewWorkOrderTravelerFrm
	Inherits System.Windows.Forms.Form

    Private Sub EditItemCmd_Click(sender As Object, e As EventArgs) Handles EditItemCmd.Click
        Dim ItemFilter, ItemsSort As String
        Dim ItemsFoundRows() As DataRow
        ' The button caption holds the mode, so both language captions are checked for each state.
        If EditItemCmd.Text = "Edit" Or EditItemCmd.Text = "Editar" Then
            If DBGrid1.CurrentRowIndex = -1 Then Exit Sub
            ' Locking the grid keeps CurrentRowIndex fixed, because the commit step reads it again
            ' to find the row.
            DBGrid1.Enabled = False
            If LanguageFlag = 0 Then EditItemCmd.Text = "Done"
            If LanguageFlag = 1 Then EditItemCmd.Text = "Completo"
            AddItemCmd.Enabled = False
            RemoveItemCmd.Enabled = False
            SearchFrame.Enabled = False
            CreateCmd.Enabled = False
            ItemCommentRTxt.ReadOnly = False
            ItemCommentRTxt.BackColor = Color.LightYellow
            ' Column 2 holds the quantity, and the format shows no decimals, so 12.6 displays as
            ' "13".
            ItemQtyTxt.Text = Format(DBGrid1.Item(DBGrid1.CurrentRowIndex, 2), "#############0")
            ItemQtyLbl.Visible = True
            ItemQtyTxt.Visible = True
            ItemQtyTxt.Focus()
        ElseIf EditItemCmd.Text = "Done" Or EditItemCmd.Text = "Completo" Then
            ' Rounding before the range test matches how CInt rounds, so 2147483647.4 passes but
            ' 2147483647.6 is rejected.
            If Not IsNumeric(ItemQtyTxt.Text) OrElse Math.Round(CDbl(ItemQtyTxt.Text)) < Integer.MinValue _
             OrElse Math.Round(CDbl(ItemQtyTxt.Text)) > Integer.MaxValue Then
                If LanguageFlag = 0 Then MsgBox("Please Enter a Numeric Quantity", MsgBoxStyle.Critical, "Information Required")
                If LanguageFlag = 1 Then MsgBox("Por favor, escriba Un numérico Cantidad", MsgBoxStyle.Critical, "Información requirió")
                ItemQtyTxt.Focus()
                Exit Sub
            End If
            ' Single quotes are doubled so the filter stays a valid string literal. Appending ""
            ' turns a null cell into an empty string.
            ItemFilter = "AssemblyNum = '" & Replace(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0) & "", "'", "''") & "'"
            ItemsSort = "AssemblyNum"
            ItemsFoundRows = ItemsDT.Select(ItemFilter, ItemsSort)
            ' Only the first matching row is updated. If none matches, the input is dropped, but
            ' the form still returns to browse mode below.
            If ItemsFoundRows.GetUpperBound(0) > -1 Then
                ItemsFoundRows(0).BeginEdit()
                ' IsNumeric accepts decimals such as "2.5", which CInt rounds to 2; values outside
                ' the Integer range are turned away by the check above.
                ItemsFoundRows(0)("ItemQty") = CInt(ItemQtyTxt.Text)
                ' A blank or whitespace-only comment is stored as an empty string.
                If Len(Trim(ItemCommentRTxt.Text)) > 0 Then
                    ItemsFoundRows(0)("ItemComment") = Trim(ItemCommentRTxt.Text)
                Else
                    ItemsFoundRows(0)("ItemComment") = ""
                End If
                ItemsFoundRows(0).EndEdit()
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

    Private Sub RemoveItemCmd_Click(sender As Object, e As EventArgs) Handles RemoveItemCmd.Click
        Dim ItemFilter, ItemsSort As String
        Dim MsgText As MsgBoxResult
        Dim ItemsFoundRows() As DataRow
        If DBGrid1.CurrentRowIndex = -1 Then Exit Sub
        ' DefaultButton2 makes No the default. If LanguageFlag is neither 0 nor 1, MsgText keeps
        ' its default, which is not Yes, so nothing is removed.
        If LanguageFlag = 0 Then MsgText = MsgBox("Are you sure you want to Remove this Item", _
         MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.YesNo, "Confirm Delete")
        If LanguageFlag = 1 Then MsgText = MsgBox("¿Está seguro de que desea Eliminar este Tema", _
         MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.YesNo, "Confirmar Eliminar")
        If MsgText = MsgBoxResult.Yes Then
            ItemFilter = "AssemblyNum = '" & Replace(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0) & "", "'", "''") & "'"
            ItemsSort = "AssemblyNum"
            ItemsFoundRows = ItemsDT.Select(ItemFilter, ItemsSort)
            If ItemsFoundRows.GetUpperBound(0) > -1 Then
                ' Delete marks a loaded row as deleted, while a row added since the last accept is
                ' removed at once.
                ItemsFoundRows(0).Delete()
                DisplayGrid()
            End If
        End If
    End Sub
End Class
