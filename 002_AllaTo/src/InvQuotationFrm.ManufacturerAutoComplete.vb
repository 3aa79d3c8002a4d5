' Adds type-ahead completion to the manufacturer name and part number combo boxes of the quotation
' form. When SmartCMBFlag is set, each keypress builds a query string, fetches matching rows from
' VIC.InventoryInfo and refills the list in upper case. It then shows the first item that starts
' with the typed prefix and highlights the completed tail. The AsciiCheck fields decide whether a
' query starts from the new character alone, and they are cleared after a full completion pass.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class InvQuotationFrm
	Inherits System.Windows.Forms.Form
	
	Private Sub ManfNameCmb_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles ManfNameCmb.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Inventory As New VIC.InventoryInfo
		Dim Tempstring As String
		Dim tempinv As DataSet
		Dim tempInt As Integer
		' Backspace returns before any other check, so the default deletion runs and no lookup
		' happens.
		If KeyAscii = 8 Then Exit Sub
		' A key other than space that CheckAndFixSQLChar maps to 32 is discarded, and nothing else
		' happens.
		If KeyAscii <> 32 AndAlso CheckAndFixSQLChar(KeyAscii) = 32 Then
			eventArgs.Handled = True
			Exit Sub
		End If
		
		
		' Once the trimmed text is longer than 20 characters, every other key is dropped. The
		' Leave handler cuts the text to the same length.
		If VB.Len(Trim(ManfNameCmb.Text)) > 20 Then
			KeyAscii = 0
		Else
			
			If KeyAscii = 13 Then
				KeyAscii = 0
			Else
				If SmartCMBFlag Then
					
					Dim TempAsc As Short
					TempAsc = KeyAscii
					
					' Typing "R" with text "ACME" and the caret at 2 queries "ACR". If the text
					' equals ManfNameAsciiCheck, the query is just "R".
					If ManfNameCmb.Text = ManfNameAsciiCheck Then
						Tempstring = Chr(TempAsc)
					Else
						If ManfNameCmb.SelectionStart > -1 Then
							Tempstring = VB.Left(ManfNameCmb.Text, ManfNameCmb.SelectionStart) & Chr(TempAsc)
						Else
							Tempstring = ManfNameCmb.Text & Chr(TempAsc)
						End If
						
					End If
					
					If VB.Len(Trim(Tempstring)) > 0 Then
						tempinv = Inventory.SmartComboGetManfNameInfo(Tempstring)
						' tempInt keeps the caret position. It stays 0 when the query is blank, so
						' the prefix below is then only the new character.
						If ManfNameCmb.SelectionStart > -1 Then
							tempInt = ManfNameCmb.SelectionStart
						Else
							tempInt = 0
						End If
						' The list is replaced only when rows come back. Otherwise the old items
						' stay and are matched below.
						If tempinv.Tables("Inventory").Rows.Count > 0 Then
							ManfNameCmb.Items.Clear()
							For X As Integer = 1 To tempinv.Tables("Inventory").Rows.Count
								' FindStringExact is a case-insensitive whole-item search, so a name is
								' skipped when an added item already equals it. For example,
								' after "ACME" is added, "Acme" is not added.
								If ManfNameCmb.FindStringExact(tempinv.Tables("Inventory").Rows(X - 1).Item("ManfName")) = -1 Then ManfNameCmb.Items.Add(UCase(tempinv.Tables("Inventory").Rows(X - 1).Item("ManfName")))
							Next 
						End If
					End If
					
					Tempstring = VB.Left(ManfNameCmb.Text, tempInt) & Chr(KeyAscii)
					Dim i As Integer = ManfNameCmb.FindString(Tempstring)
					' With no match and the caret past the start, the character is inserted by
					' hand and the key is marked handled, so it is not typed twice. For example,
					' "ACM" with the caret at 3 and "Z" gives "ACMZ" with the caret at 4.
					If i = -1 And tempInt > 0 Then
						ManfNameCmb.SelectionStart = tempInt
						ManfNameCmb.Text = VB.Left(ManfNameCmb.Text, tempInt) & Chr(TempAsc)
						eventArgs.Handled = True
						ManfNameCmb.SelectionStart = tempInt + 1
						Exit Sub
						
					ElseIf i <> -1 Then 
						' On a match, such as prefix "AC" against item "ACME", the text becomes
						' "ACME" with "ME" highlighted, so the next key replaces the completed
						' part.
						ManfNameCmb.SelectedIndex = i
						ManfNameCmb.Text = Compatibility.VB6.GetItemString(ManfNameCmb, i)
						ManfNameCmb.SelectionStart = Len(Tempstring)
						ManfNameCmb.SelectionLength = Len(ManfNameCmb.Text)
						KeyAscii = 0
					End If
					
					' This line is reached only when the early exit above is not taken, so that
					' path leaves ManfNameAsciiCheck unchanged.
					ManfNameAsciiCheck = ""
				End If
				
				
			End If
		End If
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	Private Sub ManfNameCmb_Leave(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles ManfNameCmb.Leave
		Dim x As String = ""
		Dim i As Short
		' Each character is passed through CheckAndFixSQLChar1 and the results are joined. The
		' text is then cut to 20 characters, with an English message for LanguageFlag 0, a Spanish
		' one for 1 and no message otherwise.
		For i = 1 To Len(ManfNameCmb.Text)
			x = x & CheckAndFixSQLChar1(Mid(ManfNameCmb.Text, i, 1))
		Next 
		ManfNameCmb.Text = x
		If VB.Len(Trim(ManfNameCmb.Text)) > 20 Then
			If LanguageFlag = 0 Then
				Dim msg As Object = MsgBox("Manf Name Is Too Long", MsgBoxStyle.Critical, "Truncating to 20 Char's")
			End If
			If LanguageFlag = 1 Then
				Dim msg As Object = MsgBox("Fabricante Nombre Es demasiado largo", MsgBoxStyle.Critical, "Cortando a 20 Car's")
			End If
			ManfNameCmb.Text = VB.Left(ManfNameCmb.Text, 20)
		End If
		
	End Sub
	''' <summary>
	''' Follows the name handler, but with a 40-character limit, the ManfPartNum column,
	''' CheckAndFixSQLChar2 and a wait cursor. Here the character check runs before the backspace
	''' test.
	''' </summary>
	Private Sub ManfPartNumCmb_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles ManfPartNumCmb.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Inventory As New VIC.InventoryInfo
		Dim Tempstring As String
		Dim tempinv As DataSet
		Dim tempInt As Integer
		If KeyAscii <> 32 AndAlso CheckAndFixSQLChar2(KeyAscii) = 32 Then
			eventArgs.Handled = True
			Exit Sub
		End If
		If KeyAscii = 8 Then Exit Sub
		
		If VB.Len(Trim(ManfPartNumCmb.Text)) > 40 Then
			KeyAscii = 0
		Else
			
			If KeyAscii = 13 Then
				KeyAscii = 0
			Else
				If SmartCMBFlag Then
					' The early exits above return before this line, so the cursor needs resetting
					' only on the no-match exit and at the end.
					Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
					Dim TempAsc As Short
					TempAsc = KeyAscii
					If ManfPartNumCmb.Text = ManfPartNumAsciiCheck Then
						Tempstring = Chr(TempAsc)
					Else
						If ManfPartNumCmb.SelectionStart > -1 Then
							Tempstring = VB.Left(ManfPartNumCmb.Text, ManfPartNumCmb.SelectionStart) & Chr(TempAsc)
						Else
							Tempstring = ManfPartNumCmb.Text & Chr(TempAsc)
						End If
						
					End If
					TempAsc = KeyAscii
					Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
					If VB.Len(Trim(Tempstring)) > 0 Then
						tempinv = Inventory.SmartComboGetManfPartNumInfo(Tempstring)
						If ManfPartNumCmb.SelectionStart > -1 Then
							tempInt = ManfPartNumCmb.SelectionStart
						Else
							tempInt = 0
						End If
						If tempinv.Tables("Inventory").Rows.Count > 0 Then
							ManfPartNumCmb.Items.Clear()
							
							For X As Integer = 1 To tempinv.Tables("Inventory").Rows.Count
								If ManfPartNumCmb.FindStringExact(tempinv.Tables("Inventory").Rows(X - 1).Item("ManfPartNum")) = -1 Then ManfPartNumCmb.Items.Add(UCase(tempinv.Tables("Inventory").Rows(X - 1).Item("ManfPartNum")))
							Next 
						End If
					End If
					
					Tempstring = VB.Left(ManfPartNumCmb.Text, tempInt) & Chr(KeyAscii)
					Dim i As Integer = ManfPartNumCmb.FindString(Tempstring)
					If i = -1 And tempInt > 0 Then
						ManfPartNumCmb.SelectionStart = tempInt
						ManfPartNumCmb.Text = VB.Left(ManfPartNumCmb.Text, tempInt) & Chr(TempAsc)
						eventArgs.Handled = True
						ManfPartNumCmb.SelectionStart = tempInt + 1
						Me.Cursor = System.Windows.Forms.Cursors.Default
						Exit Sub
						
					ElseIf i <> -1 Then 
						ManfPartNumCmb.SelectedIndex = i
						ManfPartNumCmb.Text = Compatibility.VB6.GetItemString(ManfPartNumCmb, i)
						ManfPartNumCmb.SelectionStart = Len(Tempstring)
						ManfPartNumCmb.SelectionLength = Len(ManfPartNumCmb.Text)
						KeyAscii = 0
					End If
					
					ManfPartNumAsciiCheck = ""
				End If
				
				
			End If
		End If
		If KeyAscii = 0 Then eventArgs.Handled = True
		Me.Cursor = System.Windows.Forms.Cursors.Default
	End Sub
End Class
