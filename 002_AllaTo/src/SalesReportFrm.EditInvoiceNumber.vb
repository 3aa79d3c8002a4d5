' Lets the user edit the invoice number and paid-in-full flag of the sales row selected in
' DBGrid1, using a button whose caption toggles between edit and save modes. Entering edit mode
' requires the system password check, then unlocks the invoice fields and disables the grids,
' print buttons and SelectCriteria. Clicking "Done" saves through PRIDANIA.SalesInfo, recolours
' the invoice area and re-enables those controls.
Option Strict Off
Option Explicit On
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class SalesReportFrm
	Inherits System.Windows.Forms.Form

	Private Sub AddEditInvoiceNumCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddEditInvoiceNumCmd.Click
		Dim response As MsgBoxResult
		Dim PRIDANIA_SalesInfo_Obj As New PRIDANIA.SalesInfo
		' Nothing is selected, so there is no row to key the save on.
		If DBGrid1.CurrentRowIndex = -1 Then Exit Sub
		Dim PasswordForm As SystemPasswordFrm
		' Column 0 of the current row is the key passed to AddEditInvoiceNum; keeping DBGrid1
		' disabled while editing makes "Done" read the same row.
		Dim TempInvoiceNum As String = DBGrid1(DBGrid1.CurrentRowIndex, 0)
		
		Select Case AddEditInvoiceNumCmd.Text
			
			Case "Add / Edit Invoice #"
				Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
				
                Try
                    ' PasswordForm holds no instance here, so the dialog is created and shown from
                    ' the Catch branch.
                    PasswordForm.ShowDialog()
                Catch Ex As Exception
                    PasswordForm = New SystemPasswordFrm
                    PasswordForm.ShowDialog()
                End Try
                Try
                    PasswordForm.Dispose()
                    PasswordForm = Nothing
                Catch ex As Exception

                End Try
                Me.Cursor = System.Windows.Forms.Cursors.Default
                
                ' UCase makes the password comparison case-insensitive.
                If UCase(GlobalS.SystemPasswordEntered) = UCase(GlobalS.SP) Then
					
					AddEditInvoiceNumCmd.Text = "Done"
					InvoiceNumTxt.ReadOnly = False
					InvoiceNumTxt.BackColor = Color.LightYellow
					PaidInFullChk.Enabled = True
					DBGrid1.Enabled = False
					PrintSalesOrderCmd.Enabled = False
					DBGrid2.Enabled = False
					PrintCmd.Enabled = False
					SelectCriteria.Enabled = False
					Exit Sub
				ElseIf Not GlobalS.SystemPasswordEntered = "Cancel" Then 
					' Flag 0 shows English and 1 shows Spanish; any other value shows nothing.
					If GlobalS.LanguageFlag = 0 Then 
						response = MsgBox("Incorrect System Password",  MsgBoxStyle.Exclamation, "No Action Taken")
					End If 
					If GlobalS.LanguageFlag = 1 Then 
						response = MsgBox("incorrecta Sistema contraseña",  MsgBoxStyle.Exclamation, "Información Incorrecta")
					End If 
					Exit Sub
				Else
					Exit Sub
				End If 
				
			Case "Done"
				AddEditInvoiceNumCmd.Text = "Add / Edit Invoice #"
				InvoiceNumTxt.ReadOnly = True
				InvoiceNumTxt.BackColor = System.Drawing.SystemColors.Window
				PaidInFullChk.Enabled = False
				' The checkbox control itself is passed, not just its Checked value.
				PRIDANIA_SalesInfo_Obj.AddEditInvoiceNum(TempInvoiceNum, InvoiceNumTxt.Text, PaidInFullChk)
				
				' Green marks a paid invoice and gray an unpaid one.
				If PaidInFullChk.Checked Then 
					InvoiceNumLbl.BackColor = System.Drawing.Color.MediumSeaGreen
					InvoicePanel.BackColor = System.Drawing.Color.MediumSeaGreen
					PaidInfullLbl.BackColor = System.Drawing.Color.MediumSeaGreen
					PaidInFullChk.BackColor = System.Drawing.Color.MediumSeaGreen
				Else
					InvoiceNumLbl.BackColor = System.Drawing.Color.DarkGray
					InvoicePanel.BackColor = System.Drawing.Color.DarkGray
					PaidInfullLbl.BackColor = System.Drawing.Color.DarkGray
					PaidInFullChk.BackColor = System.Drawing.Color.DarkGray
				End If 
				' Reverses the locks set when edit mode began.
				DBGrid1.Enabled = True
				PrintSalesOrderCmd.Enabled = True
				DBGrid2.Enabled = True
				PrintCmd.Enabled = True
				SelectCriteria.Enabled = True
		End Select 
	End Sub
End Class
