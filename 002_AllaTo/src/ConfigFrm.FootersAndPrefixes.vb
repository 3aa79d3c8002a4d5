' Configuration-form handlers that put the purchase-order and sales footers and the traveler,
' sales, purchase and proposal number prefixes behind a system password, and keep related check
' boxes and frames in step. Each Edit button's caption is its state: in the edit state a click
' shows SystemPasswordFrm, compares the shared SystemPasswordEntered with SP and, on a match,
' unlocks the text box and switches the caption. In the save state a click locks the box again and
' writes the value through CompanyInformation.UpdateInfo (footers) or a ConnectionStrings Save
' method (prefixes). Captions switch between English and Spanish when LanguageFlag is 0 or 1.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports AllaTo.PRIDANIA
Partial Friend Class ConfigFrm
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
#End Region 
	
	''' <summary>
	''' Toggles the purchase-order footer between locked and editable; the caption on
	''' EditPoFooterCmd decides which branch runs, so it must always hold one of the four captions
	''' tested below.
	''' </summary>
	Private Sub EditPoFooterCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EditPoFooterCmd.Click
		Dim CI As New CompanyInformation
		'UPGRADE_NOTE: MsgBox was upgraded to MsgBoxResult. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A905E6A8-7E1A-4842-A4FD-4D8BC63FE730"'
		Dim MsgBoxResult As MsgBoxResult
		Dim SPT As SystemPasswordFrm
		
		SPT = New SystemPasswordFrm
		' A caption other than the four tested ones matches neither branch, and the click then
		' does nothing.
		If EditPoFooterCmd.Text = "Edit" Or EditPoFooterCmd.Text = "Editar" Then  'prompt password
			Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
			' If showing the dialog throws, a fresh SystemPasswordFrm is created and shown once
			' more; a second failure is not caught here.
			Try
				SPT.ShowDialog()
			Catch ex As Exception
				SPT = New SystemPasswordFrm
				SPT.ShowDialog()
			End Try
			' Any error while disposing the dialog is swallowed so the cursor is still reset and
			' the password check still runs.
			Try
				SPT.Dispose()
				SPT = Nothing
			Catch ex As Exception
			End Try
			Me.Cursor = System.Windows.Forms.Cursors.Default
			' Both sides are upper-cased first, so the match ignores case: "abc" and "ABC" unlock
			' the box alike.
			If UCase(SystemPasswordEntered) = UCase(SP) Then
				If LanguageFlag = 0 Then
					EditPoFooterCmd.Text = "Update and Save"
				End If
				If LanguageFlag = 1 Then
					EditPoFooterCmd.Text = "Actualizar Y Salvar"
				End If
				POFooterRichTxt.ReadOnly = False
				POFooterRichTxt.BackColor = System.Drawing.Color.LightYellow
				POFooterRichTxt.Focus()
			Else
				' When SystemPasswordEntered holds "Cancel", no message is shown; with a
				' LanguageFlag other than 0 or 1 no message is shown either.
				If SystemPasswordEntered <> "Cancel" Then
					If LanguageFlag = 0 Then
						MsgBoxResult = MsgBox("Incorrect System Password", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "No Action Taken")
					End If
					If LanguageFlag = 1 Then
						MsgBoxResult = MsgBox("incorrecta Sistema contraseña", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Información Incorrecta")
					End If
				End If
				' Leaving here keeps the caption at Edit and the footer read-only.
				Exit Sub
			End If
		ElseIf EditPoFooterCmd.Text = "Update and Save" Or EditPoFooterCmd.Text = "Actualizar Y Salvar" Then 'save info
			' Save branch: the box is locked and the caption set back before the write, so the UI
			' looks saved even while UpdateInfo runs.
			POFooterRichTxt.ReadOnly = True
			If LanguageFlag = 0 Then
				EditPoFooterCmd.Text = "Edit"
			End If
			If LanguageFlag = 1 Then
				EditPoFooterCmd.Text = "Editar"
			End If
			'save memo
			PoFooterMemo = POFooterRichTxt.Text
			POFooterRichTxt.BackColor = System.Drawing.Color.White
			' UpdateInfo takes the whole company record, so every other stored field, the
			' authentication check boxes and name/password text included, is written again
			' alongside the new footer; SalesFooterMemo keeps its current value.
			Call CI.UpdateInfo(CompanyName1, CompanyStreet, CompanyCity, CompanyState, CompanyZip, CompanyPhone, CompanyFax, CompanyLogo, PoFooterMemo, EmailServer, EmailPurchaseSubject, EmailPurchaseBody, UseAuthentication.Checked, UserAuthentication.Checked, SystemAuthentication.Checked, AuthenticationNameTxt.Text, AuthenticationPasswordTxt.Text, SalesFooterMemo)
		End If
	End Sub
	
	''' <summary>
	''' Same locked/editable toggle for the sales footer, but only the English captions "Edit" and
	''' "Update and Save" are tested, and the captions set here are always English whatever
	''' LanguageFlag is.
	''' </summary>
	Private Sub EditSalesFooterCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EditSalesFooterCmd.Click
		Dim CI As New CompanyInformation
		'UPGRADE_NOTE: MsgBox was upgraded to MsgBoxResult. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A905E6A8-7E1A-4842-A4FD-4D8BC63FE730"'
		Dim MsgBoxResult As MsgBoxResult
		Dim SPT As SystemPasswordFrm
		
		SPT = New SystemPasswordFrm
		If EditSalesFooterCmd.Text = "Edit" Then  'prompt password
			Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
			Try
				SPT.ShowDialog()
			Catch ex As Exception
				SPT = New SystemPasswordFrm
				SPT.ShowDialog()
			End Try
			Try
				SPT.Dispose()
				SPT = Nothing
			Catch ex As Exception
			End Try
			Me.Cursor = System.Windows.Forms.Cursors.Default
			' The same case-insensitive comparison as the purchase-order footer decides whether
			' the box is unlocked.
			If UCase(SystemPasswordEntered) = UCase(SP) Then
				EditSalesFooterCmd.Text = "Update and Save"
				SalesFooterRichTxt.ReadOnly = False
				SalesFooterRichTxt.BackColor = System.Drawing.Color.LightYellow
				SalesFooterRichTxt.Focus()
			Else
				If SystemPasswordEntered <> "Cancel" Then
					If LanguageFlag = 0 Then
						MsgBoxResult = MsgBox("Incorrect System Password", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "No Action Taken")
					End If
					If LanguageFlag = 1 Then
						MsgBoxResult = MsgBox("incorrecta Sistema contraseña", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Información Incorrecta")
					End If
				End If
				Exit Sub
			End If
		ElseIf EditSalesFooterCmd.Text = "Update and Save" Then 'save info
			SalesFooterRichTxt.ReadOnly = True
			EditSalesFooterCmd.Text = "Edit"
			'save memo
			SalesFooterMemo = SalesFooterRichTxt.Text
			SalesFooterRichTxt.BackColor = System.Drawing.Color.White
			' PoFooterMemo goes in unchanged, so saving the sales footer re-stores the last
			' purchase-order footer along with the rest of the company record.
			Call CI.UpdateInfo(CompanyName1, CompanyStreet, CompanyCity, CompanyState, CompanyZip, CompanyPhone, CompanyFax, CompanyLogo, PoFooterMemo, EmailServer, EmailPurchaseSubject, EmailPurchaseBody, UseAuthentication.Checked, UserAuthentication.Checked, SystemAuthentication.Checked, AuthenticationNameTxt.Text, AuthenticationPasswordTxt.Text, SalesFooterMemo)
		End If
	End Sub
	
	''' <summary>
	''' Password-gated edit of the work-order traveler prefix; the caption cycles Edit/Editar to
	''' Done/Completo and back, and the text is cleaned character by character before it is saved.
	''' </summary>
	Private Sub TravelerPrefixEditCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TravelerPrefixEditCmd.Click
		Dim CS As New ConnectionStrings
		'UPGRADE_NOTE: MsgBox was upgraded to MsgBoxResult. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A905E6A8-7E1A-4842-A4FD-4D8BC63FE730"'
		Dim MsgBoxResult As MsgBoxResult
		Dim SPT As SystemPasswordFrm
		Dim TempStr As String
		Dim I As Integer
		
		SPT = New SystemPasswordFrm
		If TravelerPrefixEditCmd.Text = "Edit" Or TravelerPrefixEditCmd.Text = "Editar" Then  'prompt password
			Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
			Try
				SPT.ShowDialog()
			Catch ex As Exception
				SPT = New SystemPasswordFrm
				SPT.ShowDialog()
			End Try
			Try
				SPT.Dispose()
				SPT = Nothing
			Catch ex As Exception
			End Try
			Me.Cursor = System.Windows.Forms.Cursors.Default
			If UCase(SystemPasswordEntered) = UCase(SP) Then
				' EditCustomFields stays disabled from unlock until Done is clicked, and only on
				' Done is it enabled again.
				EditCustomFields.Enabled = False
				If LanguageFlag = 0 Then
					TravelerPrefixEditCmd.Text = "Done"
				End If
				If LanguageFlag = 1 Then
					TravelerPrefixEditCmd.Text = "Completo"
				End If
				TravelerPrefixTxt.BackColor = System.Drawing.Color.LightYellow
				TravelerPrefixTxt.ReadOnly = False
				TravelerPrefixTxt.Focus()
			Else
				If SystemPasswordEntered <> "Cancel" Then
					If LanguageFlag = 0 Then
						MsgBoxResult = MsgBox("Incorrect System Password", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "No Action Taken")
					End If
					If LanguageFlag = 1 Then
						MsgBoxResult = MsgBox("incorrecta Sistema contraseña", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Información Incorrecta")
					End If
				End If
				Exit Sub
			End If
		ElseIf TravelerPrefixEditCmd.Text = "Done" Or TravelerPrefixEditCmd.Text = "Completo" Then 'save info
			'REMOVE SINGLE QUOTES and others
			If Len(TravelerPrefixTxt.Text) > 0 Then
				TempStr = ""
				For I = 1 To Len(TravelerPrefixTxt.Text)
					TempStr = TempStr & CheckAndFixSQLChar1(Mid(TravelerPrefixTxt.Text, I, 1))
				Next I
				' Writing the cleaned text back means the box shows exactly what is stored.
				TravelerPrefixTxt.Text = TempStr
			End If
			' An empty box skips the loop above and the empty string is still saved.
			Call CS.SaveWorkOrderTravelerPrefix(TravelerPrefixTxt.Text)
			EditCustomFields.Enabled = True
			If LanguageFlag = 0 Then
				TravelerPrefixEditCmd.Text = "Edit"
			End If
			If LanguageFlag = 1 Then
				TravelerPrefixEditCmd.Text = "Editar"
			End If
			TravelerPrefixTxt.BackColor = System.Drawing.Color.White
			TravelerPrefixTxt.ReadOnly = True
		End If
	End Sub
	
	''' <summary>
	''' Filters keystrokes in the traveler prefix box before they reach the text, so typed
	''' characters stay in line with the cleaning done on save.
	''' </summary>
	Private Sub TravelerPrefixTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles TravelerPrefixTxt.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		' Any key other than the space (code 32) for which CheckAndFixSQLChar returns 32 is marked
		' handled and never inserted; a typed space itself is let through.
		If KeyAscii <> 32 AndAlso CheckAndFixSQLChar(KeyAscii) = 32 Then
			eventArgs.Handled = True
			Exit Sub
		End If
		' A key whose code is 0 is also swallowed.
		If KeyAscii = 0 Then
			eventArgs.Handled = True
		End If
	End Sub
	
	''' <summary>
	''' Checking the work-order cost-code prompt clears the assembly-template one; clearing a box
	''' never checks the other, so both may end up unchecked but never both checked.
	''' </summary>
	Private Sub WorkOrderPromptForCostCodeChk_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WorkOrderPromptForCostCodeChk.CheckedChanged
		If WorkOrderPromptForCostCodeChk.Checked = True Then
			AssyTemplatePromptForCostCodeChk.Checked = False
		End If
	End Sub
	
	''' <summary>
	''' The account-number prompts follow the same rule: this box being checked clears the
	''' assembly-template account-number box.
	''' </summary>
	Private Sub WorkOrderPromptForAccountNumChk_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WorkOrderPromptForAccountNumChk.CheckedChanged
		If WorkOrderPromptForAccountNumChk.Checked = True Then
			AssyTemplatePromptForAccountNumChk.Checked = False
		End If
	End Sub
	
	''' <summary>
	''' Setting the other box to False raises its CheckedChanged, but that handler acts only on
	''' True, so the pair cannot bounce back and forth.
	''' </summary>
	Private Sub AssyTemplatePromptForCostCodeChk_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AssyTemplatePromptForCostCodeChk.CheckedChanged
		If AssyTemplatePromptForCostCodeChk.Checked = True Then
			WorkOrderPromptForCostCodeChk.Checked = False
		End If
	End Sub
	
	''' <summary>
	''' Mirror of the work-order account-number handler, clearing that box whenever this one becomes
	''' checked.
	''' </summary>
	Private Sub AssyTemplatePromptForAccountNumChk_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AssyTemplatePromptForAccountNumChk.CheckedChanged
		If AssyTemplatePromptForAccountNumChk.Checked = True Then
			WorkOrderPromptForAccountNumChk.Checked = False
		End If
	End Sub
	
	''' <summary>
	''' The traveler prefix controls are shown only while work-order travelers are enabled; hiding
	''' them leaves the stored prefix as it is.
	''' </summary>
	Private Sub WorkOrderTravelerChk_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WorkOrderTravelerChk.CheckedChanged
		If WorkOrderTravelerChk.Checked = True Then
			TravelerPrefixFrame.Visible = True
		Else
			TravelerPrefixFrame.Visible = False
		End If
	End Sub
	
	''' <summary>
	''' The defaults frame follows EnableFAA8130Chk, shown when checked and hidden when not.
	''' </summary>
	Private Sub EnableFAA8130Chk_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EnableFAA8130Chk.CheckedChanged
		If EnableFAA8130Chk.Checked = True Then
			FAA8130DefailtsFrame.Visible = True
		Else
			FAA8130DefailtsFrame.Visible = False
		End If
	End Sub
	
	''' <summary>
	''' While ItemMasterChk is checked, text field 5 and its label are hidden and the field is
	''' switched off; unchecking shows them again but does not turn the field back on.
	''' </summary>
	Private Sub ItemMasterChk_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ItemMasterChk.CheckedChanged
		If ItemMasterChk.Checked = True Then
			Label43.Visible = False
			TxtField5LabelTxt.Visible = False
			TxtField5UseChk.Visible = False
			' Clearing TxtField5UseChk raises its CheckedChanged, which in turn hides and clears
			' SearchableTextField5Chk.
			TxtField5UseChk.Checked = False
		Else
			Label43.Visible = True
			TxtField5LabelTxt.Visible = True
			TxtField5UseChk.Visible = True
		End If
	End Sub
	
	''' <summary>
	''' A text field can be marked searchable only while it is in use; switching it off also clears
	''' the searchable flag, so no unused field stays searchable.
	''' </summary>
	Private Sub TxtField1UseChk_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtField1UseChk.CheckedChanged
		If TxtField1UseChk.Checked = True Then
			SearchableTextField1Chk.Visible = True
		Else
			SearchableTextField1Chk.Visible = False
			SearchableTextField1Chk.Checked = False
		End If
	End Sub
	
	''' <summary>
	''' Same rule for text field 2.
	''' </summary>
	Private Sub TxtField2UseChk_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtField2UseChk.CheckedChanged
		If TxtField2UseChk.Checked = True Then
			SearchableTextField2Chk.Visible = True
		Else
			SearchableTextField2Chk.Visible = False
			SearchableTextField2Chk.Checked = False
		End If
	End Sub
	
	''' <summary>
	''' Same rule for text field 3.
	''' </summary>
	Private Sub TxtField3UseChk_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtField3UseChk.CheckedChanged
		If TxtField3UseChk.Checked = True Then
			SearchableTextField3Chk.Visible = True
		Else
			SearchableTextField3Chk.Visible = False
			SearchableTextField3Chk.Checked = False
		End If
	End Sub
	
	''' <summary>
	''' Same rule for text field 4.
	''' </summary>
	Private Sub TxtField4UseChk_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtField4UseChk.CheckedChanged
		If TxtField4UseChk.Checked = True Then
			SearchableTextField4Chk.Visible = True
		Else
			SearchableTextField4Chk.Visible = False
			SearchableTextField4Chk.Checked = False
		End If
	End Sub
	
	''' <summary>
	''' Same rule for text field 5, also reached through ItemMasterChk clearing this box.
	''' </summary>
	Private Sub TxtField5UseChk_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TxtField5UseChk.CheckedChanged
		If TxtField5UseChk.Checked = True Then
			SearchableTextField5Chk.Visible = True
		Else
			SearchableTextField5Chk.Visible = False
			SearchableTextField5Chk.Checked = False
		End If
	End Sub
	
	''' <summary>
	''' Sales-order prefix edit, following the traveler prefix steps: password to unlock,
	''' per-character cleaning on Done, then SaveSalesOrderPrefix.
	''' </summary>
	Private Sub SalesPrefixEditCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SalesPrefixEditCmd.Click
		Dim CS As New ConnectionStrings
		'UPGRADE_NOTE: MsgBox was upgraded to MsgBoxResult. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A905E6A8-7E1A-4842-A4FD-4D8BC63FE730"'
		Dim MsgBoxResult As MsgBoxResult
		Dim SPT As SystemPasswordFrm
		Dim TempStr As String
		Dim I As Integer
		
		SPT = New SystemPasswordFrm
		If SalesPrefixEditCmd.Text = "Edit" Or SalesPrefixEditCmd.Text = "Editar" Then  'prompt password
			Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
			Try
				SPT.ShowDialog()
			Catch ex As Exception
				SPT = New SystemPasswordFrm
				SPT.ShowDialog()
			End Try
			Try
				SPT.Dispose()
				SPT = Nothing
			Catch ex As Exception
			End Try
			Me.Cursor = System.Windows.Forms.Cursors.Default
			If UCase(SystemPasswordEntered) = UCase(SP) Then
				' Another prefix being edited at once disables the same EditCustomFields button;
				' the first Done re-enables it.
				EditCustomFields.Enabled = False
				If LanguageFlag = 0 Then
					SalesPrefixEditCmd.Text = "Done"
				End If
				If LanguageFlag = 1 Then
					SalesPrefixEditCmd.Text = "Completo"
				End If
				SalesOrderPrefixTxt.BackColor = System.Drawing.Color.LightYellow
				SalesOrderPrefixTxt.ReadOnly = False
				SalesOrderPrefixTxt.Focus()
			Else
				If SystemPasswordEntered <> "Cancel" Then
					If LanguageFlag = 0 Then
						MsgBoxResult = MsgBox("Incorrect System Password", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "No Action Taken")
					End If
					If LanguageFlag = 1 Then
						MsgBoxResult = MsgBox("incorrecta Sistema contraseña", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Información Incorrecta")
					End If
				End If
				Exit Sub
			End If
		ElseIf SalesPrefixEditCmd.Text = "Done" Or SalesPrefixEditCmd.Text = "Completo" Then 'save info
			'REMOVE SINGLE QUOTES and others
			If Len(SalesOrderPrefixTxt.Text) > 0 Then
				TempStr = ""
				For I = 1 To Len(SalesOrderPrefixTxt.Text)
					TempStr = TempStr & CheckAndFixSQLChar1(Mid(SalesOrderPrefixTxt.Text, I, 1))
				Next I
				SalesOrderPrefixTxt.Text = TempStr
			End If
			' The cleaned text, possibly empty, is passed as is.
			Call CS.SaveSalesOrderPrefix(SalesOrderPrefixTxt.Text)
			EditCustomFields.Enabled = True
			If LanguageFlag = 0 Then
				SalesPrefixEditCmd.Text = "Edit"
			End If
			If LanguageFlag = 1 Then
				SalesPrefixEditCmd.Text = "Editar"
			End If
			SalesOrderPrefixTxt.BackColor = System.Drawing.Color.White
			SalesOrderPrefixTxt.ReadOnly = True
		End If
	End Sub
	
	''' <summary>
	''' Purchase-order prefix edit with the same unlock, cleaning and save steps, ending in
	''' SavePurchaseOrderPrefix.
	''' </summary>
	Private Sub PurchasePrefixEditCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PurchasePrefixEditCmd.Click
		Dim CS As New ConnectionStrings
		'UPGRADE_NOTE: MsgBox was upgraded to MsgBoxResult. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A905E6A8-7E1A-4842-A4FD-4D8BC63FE730"'
		Dim MsgBoxResult As MsgBoxResult
		Dim SPT As SystemPasswordFrm
		Dim TempStr As String
		Dim I As Integer
		
		SPT = New SystemPasswordFrm
		If PurchasePrefixEditCmd.Text = "Edit" Or PurchasePrefixEditCmd.Text = "Editar" Then  'prompt password
			Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
			Try
				SPT.ShowDialog()
			Catch ex As Exception
				SPT = New SystemPasswordFrm
				SPT.ShowDialog()
			End Try
			Try
				SPT.Dispose()
				SPT = Nothing
			Catch ex As Exception
			End Try
			Me.Cursor = System.Windows.Forms.Cursors.Default
			If UCase(SystemPasswordEntered) = UCase(SP) Then
				EditCustomFields.Enabled = False
				If LanguageFlag = 0 Then
					PurchasePrefixEditCmd.Text = "Done"
				End If
				If LanguageFlag = 1 Then
					PurchasePrefixEditCmd.Text = "Completo"
				End If
				PurchaseOrderPrefixTxt.BackColor = System.Drawing.Color.LightYellow
				PurchaseOrderPrefixTxt.ReadOnly = False
				PurchaseOrderPrefixTxt.Focus()
			Else
				If SystemPasswordEntered <> "Cancel" Then
					If LanguageFlag = 0 Then
						MsgBoxResult = MsgBox("Incorrect System Password", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "No Action Taken")
					End If
					If LanguageFlag = 1 Then
						MsgBoxResult = MsgBox("incorrecta Sistema contraseña", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Información Incorrecta")
					End If
				End If
				Exit Sub
			End If
		ElseIf PurchasePrefixEditCmd.Text = "Done" Or PurchasePrefixEditCmd.Text = "Completo" Then 'save info
			'REMOVE SINGLE QUOTES and others
			If Len(PurchaseOrderPrefixTxt.Text) > 0 Then
				TempStr = ""
				For I = 1 To Len(PurchaseOrderPrefixTxt.Text)
					TempStr = TempStr & CheckAndFixSQLChar1(Mid(PurchaseOrderPrefixTxt.Text, I, 1))
				Next I
				PurchaseOrderPrefixTxt.Text = TempStr
			End If
			' The value stored is the text after cleaning, matching what the box now shows.
			Call CS.SavePurchaseOrderPrefix(PurchaseOrderPrefixTxt.Text)
			EditCustomFields.Enabled = True
			If LanguageFlag = 0 Then
				PurchasePrefixEditCmd.Text = "Edit"
			End If
			If LanguageFlag = 1 Then
				PurchasePrefixEditCmd.Text = "Editar"
			End If
			PurchaseOrderPrefixTxt.BackColor = System.Drawing.Color.White
			PurchaseOrderPrefixTxt.ReadOnly = True
		End If
	End Sub
	
	''' <summary>
	''' Proposal prefix edit with the same unlock, cleaning and save steps, ending in
	''' SaveProposalOrderPrefix.
	''' </summary>
	Private Sub ProposalPrefixEditCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ProposalPrefixEditCmd.Click
		Dim CS As New ConnectionStrings
		'UPGRADE_NOTE: MsgBox was upgraded to MsgBoxResult. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="A905E6A8-7E1A-4842-A4FD-4D8BC63FE730"'
		Dim MsgBoxResult As MsgBoxResult
		Dim SPT As SystemPasswordFrm
		Dim TempStr As String
		Dim I As Integer
		
		SPT = New SystemPasswordFrm
		If ProposalPrefixEditCmd.Text = "Edit" Or ProposalPrefixEditCmd.Text = "Editar" Then  'prompt password
			Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
			Try
				SPT.ShowDialog()
			Catch ex As Exception
				SPT = New SystemPasswordFrm
				SPT.ShowDialog()
			End Try
			Try
				SPT.Dispose()
				SPT = Nothing
			Catch ex As Exception
			End Try
			Me.Cursor = System.Windows.Forms.Cursors.Default
			If UCase(SystemPasswordEntered) = UCase(SP) Then
				EditCustomFields.Enabled = False
				If LanguageFlag = 0 Then
					ProposalPrefixEditCmd.Text = "Done"
				End If
				If LanguageFlag = 1 Then
					ProposalPrefixEditCmd.Text = "Completo"
				End If
				ProposalPrefixTxt.BackColor = System.Drawing.Color.LightYellow
				ProposalPrefixTxt.ReadOnly = False
				ProposalPrefixTxt.Focus()
			Else
				If SystemPasswordEntered <> "Cancel" Then
					If LanguageFlag = 0 Then
						MsgBoxResult = MsgBox("Incorrect System Password", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "No Action Taken")
					End If
					If LanguageFlag = 1 Then
						MsgBoxResult = MsgBox("incorrecta Sistema contraseña", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "Información Incorrecta")
					End If
				End If
				Exit Sub
			End If
		ElseIf ProposalPrefixEditCmd.Text = "Done" Or ProposalPrefixEditCmd.Text = "Completo" Then 'save info
			'REMOVE SINGLE QUOTES and others
			If Len(ProposalPrefixTxt.Text) > 0 Then
				TempStr = ""
				For I = 1 To Len(ProposalPrefixTxt.Text)
					TempStr = TempStr & CheckAndFixSQLChar1(Mid(ProposalPrefixTxt.Text, I, 1))
				Next I
				ProposalPrefixTxt.Text = TempStr
			End If
			' The caption and colour are reset only after this call returns, so an exception here
			' leaves the box editable with Done still showing.
			Call CS.SaveProposalOrderPrefix(ProposalPrefixTxt.Text)
			EditCustomFields.Enabled = True
			If LanguageFlag = 0 Then
				ProposalPrefixEditCmd.Text = "Edit"
			End If
			If LanguageFlag = 1 Then
				ProposalPrefixEditCmd.Text = "Editar"
			End If
			ProposalPrefixTxt.BackColor = System.Drawing.Color.White
			ProposalPrefixTxt.ReadOnly = True
		End If
	End Sub
	
	''' <summary>
	''' The proposal prefix frame is visible only while the proposal screen option is checked.
	''' </summary>
	Private Sub ProposalScreenChk_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ProposalScreenChk.CheckedChanged
		If ProposalScreenChk.Checked = True Then
			ProposalPrefixFrame.Visible = True
		Else
			ProposalPrefixFrame.Visible = False
		End If
	End Sub
	
	''' <summary>
	''' The return-to-service frame follows PromptReturnToServiceChk in the same way.
	''' </summary>
	Private Sub PromptReturnToServiceChk_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PromptReturnToServiceChk.CheckedChanged
		If PromptReturnToServiceChk.Checked = True Then
			ReturnToServiceFrame.Visible = True
		Else
			ReturnToServiceFrame.Visible = False
		End If
	End Sub
End Class
