Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Friend Class EcoFrm
	Inherits System.Windows.Forms.Form

	Private Sub EcoFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
		GlobalS.gotoweb("http://help.example/HtmlHelpFiles/Inventory-ECO.htm")
	End Sub

#Region "E.C.O. search"

	Private Sub SearchTxtBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchTxtBox.TextChanged
		If Len(Trim(SearchTxtBox.Text)) = 0 Then
			SearchList.DataSource = Nothing
			SearchList.Items.Clear()
			Image1.Visible = False
			AssemblyNumLbl.Text = ""
		End If
	End Sub

	''' <summary>
	''' Every printable key lists the E.C.O. numbers that start with the text.
	''' </summary>
	Private Sub SearchTxtBox_KeyPress(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles SearchTxtBox.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim EcoInfoObj As New VIC.ECOInfo
		Dim SearchText As String

		If KeyAscii = 39 Or KeyAscii = 124 Or KeyAscii = 91 Or KeyAscii = 93 Then
			eventArgs.Handled = True
			Exit Sub
		End If
		If KeyAscii <> 13 And KeyAscii < 25 Then Exit Sub
		If KeyAscii = 13 Then
			SearchText = SearchTxtBox.Text
			eventArgs.Handled = True
		Else
			SearchText = GlobalS.TextWithKey(SearchTxtBox, Chr(KeyAscii))
		End If
		Cursor = System.Windows.Forms.Cursors.WaitCursor
		ECOSearchDs = EcoInfoObj.GetSearchInfo(SearchText & "%", "EcoNum", "", "", "EcoNum")
		GlobalS.DoNotExecFlag = True
		SearchList.DataSource = Nothing
		SearchList.Items.Clear()
		If ECOSearchDs.Tables("ECOControl").Rows.Count > 0 Then
			SearchList.DisplayMember = "EcoNum"
			SearchList.DataSource = ECOSearchDs.Tables("ECOControl")
		End If
		GlobalS.DoNotExecFlag = False
		If SearchList.Items.Count > 0 Then
			SearchList.SelectedIndex = 0
			SearchList_SelectedIndexChanged(SearchList, New System.EventArgs())
		End If
		Cursor = System.Windows.Forms.Cursors.Default
	End Sub

	Private Sub SearchList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchList.DoubleClick
		If SearchList.SelectedIndex = -1 Or ECOSearchDs Is Nothing Then Exit Sub
		DisplayEco(ECOSearchDs.Tables("ECOControl").Rows(SearchList.SelectedIndex).Item("EcoNum"))
	End Sub

	''' <summary>
	''' Shows an E.C.O.: its header, the assembly's values as they were when it was made, the
	''' current B.O.M., the changes and the upper level assemblies.
	''' </summary>
	Private Sub DisplayEco(ByVal EcoNum As String)
		Dim EcoInfoObj As New VIC.ECOInfo
		Dim AssyInfoObj As New VIC.AssemblyInfo
		Dim EcoDs As DataSet

		EcoDs = EcoInfoObj.GetInfo(EcoNum)
		If EcoDs.Tables("ECOControl").Rows.Count = 0 Then Exit Sub
		Cursor = System.Windows.Forms.Cursors.WaitCursor
		ClearForm()
		With EcoDs.Tables("ECOControl").Rows(0)
			GlobalS.GlobalEcoNumber = .Item("EcoNum")
			GlobalS.GlobalAssemblyStockNum = .Item("AssemblyNum")
			GlobalS.GlobalAssemblyName = AssyInfoObj.GetAssemblyName1(GlobalS.GlobalAssemblyStockNum)
			GlobalS.GlobalLaborHrs = VB.Format(.Item("LaborHrs"), "############0.000")
			GlobalS.GlobalOffsetDays = .Item("OffsetDays")
			GlobalS.GlobalDropShip = .Item("DropShip")
			If GlobalS.CheckNull(.Item("AssemblyType")) = False Then GlobalS.GlobalAssyType = .Item("AssemblyType") Else GlobalS.GlobalAssyType = ""
			If GlobalS.CheckNull(.Item("PrevRevLevel")) = False Then PreviousRevLbl.Text = .Item("PrevRevLevel")
			If GlobalS.CheckNull(.Item("NewRevLevel")) = False Then NewRevTxt.Text = .Item("NewRevLevel")
			If GlobalS.CheckNull(.Item("PreparedBy")) = False Then OriginatorLbl.Text = .Item("PreparedBy") Else OriginatorLbl.Text = ""
			If GlobalS.CheckNull(.Item("ChangeReason")) = False Then EcoChangeReasonRTxt.Text = .Item("ChangeReason")
			If GlobalS.CheckNull(.Item("EffectitvityDate")) = False Then ReleaseDatePicker.Value = .Item("EffectitvityDate") Else ReleaseDatePicker.Value = Today
			If GlobalS.CheckNull(.Item("DateCreated")) = False Then EcoDateCreatedLbl.Text = VB.Format(.Item("DateCreated"), GlobalS.ComputerDateFormat)
			If GlobalS.CheckNull(.Item("DateClosed")) = False Then EcoDateClosedLbl.Text = VB.Format(.Item("DateClosed"), GlobalS.ComputerDateFormat)
			StopProductionChk.Checked = .Item("StopProduction")
			ReworkOpt.Checked = (.Item("WhatToDo") = 0)
			UseAsIsOpt.Checked = (.Item("WhatToDo") = 1)
			ScrapOpt.Checked = (.Item("WhatToDo") = 2)
			If .Item("EcoClosed") = True Then
				If GlobalS.LanguageFlag = 1 Then EcoStatusLbl.Text = "Cerrado" Else EcoStatusLbl.Text = "Closed"
				EcoStatusLbl.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF)
			Else
				If GlobalS.LanguageFlag = 1 Then EcoStatusLbl.Text = "Abrir" Else EcoStatusLbl.Text = "Open"
				EcoStatusLbl.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF0000)
			End If
		End With
		AssemblyNumLbl.Text = GlobalS.GlobalAssemblyStockNum
		LaborHrsTxt.Text = GlobalS.GlobalLaborHrs
		AssyType.Text = GlobalS.GlobalAssyType
		OffsetDaysTxt.Text = VB.Format(GlobalS.GlobalOffsetDays, "###########0")
		DropShipChk.Checked = GlobalS.GlobalDropShip
		Image.FindImage(Image1, GlobalS.GlobalAssemblyStockNum)
		Text = "E.C.O. # " & GlobalS.GlobalEcoNumber & " : Assembly # " & GlobalS.GlobalAssemblyStockNum & " : " & GlobalS.GlobalAssemblyName
		AssyInfoFrame.Visible = True
		EcoItemsFrame.Visible = True
		EcoProductionFrame.Visible = True
		BomEditDataFrame.Visible = True
		' Only an open E.C.O. takes changes.
		EcoModifyFrame.Visible = (EcoStatusLbl.Text = "Open" Or EcoStatusLbl.Text = "Abrir")
		DispPartsList(GlobalS.GlobalAssemblyStockNum)
		DisplayGrid()
		FindWhereUsed(GlobalS.GlobalAssemblyStockNum, UpperLevelLst)
		NeedToClearFlag = True
		Cursor = System.Windows.Forms.Cursors.Default
	End Sub

	Private Sub UpperLevelLst_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UpperLevelLst.SelectedIndexChanged
		If UpperLevelLst.SelectedIndex = -1 Then Exit Sub
		If GlobalS.DoNotExecFlag = True Then Exit Sub
		' The arrays were sized and filled from this list in FindWhereUsed.
		If Len(Trim(WareUsedNameAry(UpperLevelLst.SelectedIndex))) > 0 Then
			UpperLevelNameLbl.Text = WareUsedNameAry(UpperLevelLst.SelectedIndex)
		Else
			UpperLevelNameLbl.Text = ""
		End If
		If Len(Trim(RevLevelAry(UpperLevelLst.SelectedIndex))) > 0 Then
			CurrentUpperLevelRevLbl.Text = RevLevelAry(UpperLevelLst.SelectedIndex)
		Else
			CurrentUpperLevelRevLbl.Text = ""
		End If
		Image.FindImage(Image3, UpperLevelLst.Text)
	End Sub

#End Region

#Region "E.C.O. control"

	''' <summary>
	''' Two clicks: the first makes the E.C.O. entered in NewECOFrm and opens it for its changes,
	''' the second ("Done") saves its new revision, effectivity and production orders.
	''' </summary>
	Private Sub CreateNewEcoCmd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CreateNewEcoCmd.Click
		Dim EcoInfoObj As New VIC.ECOInfo
		Dim AssyInfoObj As New VIC.AssemblyInfo
		Dim OldEcoNum As String

		If CreateNewEcoCmd.Text = "Done" Or CreateNewEcoCmd.Text = "Completo" Then
			If Not SaveEcoControl() Then Exit Sub
			If GlobalS.LanguageFlag = 1 Then CreateNewEcoCmd.Text = "Crear Nueva I.C.O." Else CreateNewEcoCmd.Text = "Create New Eco"
			EndEcoEdit()
			Exit Sub
		End If

		OldEcoNum = GlobalS.GlobalEcoNumber
		GlobalS.GlobalEcoNumber = ""
		GlobalS.CancelFlag = False
		Cursor = System.Windows.Forms.Cursors.WaitCursor
		NewECOFrm.DefInstance.ShowDialog()
		Cursor = System.Windows.Forms.Cursors.Default
		If GlobalS.CancelFlag = True Or Len(Trim(GlobalS.GlobalEcoNumber)) = 0 Then
			GlobalS.GlobalEcoNumber = OldEcoNum
			Exit Sub
		End If
		EcoInfoObj.CreateNewECOControlItem(Trim(GlobalS.GlobalEcoNumber), GlobalS.GlobalAssemblyStockNum, GlobalS.GlobalRevLevel, "", GlobalS.GlobalOriginator, _
		                                   AssyInfoObj.GetLastItemNum(GlobalS.GlobalAssemblyStockNum), Val(GlobalS.GlobalLaborHrs), GlobalS.GlobalAssyType, GlobalS.GlobalOffsetDays, GlobalS.GlobalDropShip)
		DisplayEco(Trim(GlobalS.GlobalEcoNumber))
		If GlobalS.LanguageFlag = 1 Then CreateNewEcoCmd.Text = "Completo" Else CreateNewEcoCmd.Text = "Done"
		StartEcoEdit(CreateNewEcoCmd)
	End Sub

	''' <summary>
	''' Two clicks on the shown open E.C.O.: the first opens its header for editing, the second
	''' ("Done") saves it.
	''' </summary>
	Private Sub EditEcoCmd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditEcoCmd.Click
		If EditEcoCmd.Text = "Done" Or EditEcoCmd.Text = "Completo" Then
			If Not SaveEcoControl() Then Exit Sub
			If GlobalS.LanguageFlag = 1 Then EditEcoCmd.Text = "Editar I.C.O." Else EditEcoCmd.Text = "Edit Eco"
			EndEcoEdit()
			Exit Sub
		End If
		If AssyInfoFrame.Visible = False Or Len(Trim(GlobalS.GlobalEcoNumber)) = 0 Then Exit Sub
		If EcoStatusLbl.Text = "Closed" Or EcoStatusLbl.Text = "Cerrado" Then
			If GlobalS.LanguageFlag = 0 Then MsgBox("This E.C.O. is Closed", MsgBoxStyle.Critical, "Cannot Edit this E.C.O.")
			If GlobalS.LanguageFlag = 1 Then MsgBox("Esta I.C.O. es Cerrado", MsgBoxStyle.Critical, "Usted No puede Editar esta I.C.O.")
			Exit Sub
		End If
		If GlobalS.LanguageFlag = 1 Then EditEcoCmd.Text = "Completo" Else EditEcoCmd.Text = "Done"
		StartEcoEdit(EditEcoCmd)
	End Sub

	Private Sub StartEcoEdit(ByVal Cmd As System.Windows.Forms.Button)
		CreateNewEcoCmd.Enabled = (Cmd Is CreateNewEcoCmd)
		EditEcoCmd.Enabled = (Cmd Is EditEcoCmd)
		DeleteEcoCmd.Enabled = False
		SignOffCmd.Enabled = False
		SearchList.Enabled = False
		SearchTxtBox.Enabled = False
		NewRevTxt.ReadOnly = False
		NewRevTxt.BackColor = System.Drawing.Color.PaleGoldenrod
		EcoChangeReasonRTxt.ReadOnly = False
		EcoChangeReasonRTxt.BackColor = System.Drawing.Color.LightYellow
		ReleaseDatePicker.Enabled = True
		EcoProductionFrame.Enabled = True
		EcoModifyFrame.Visible = True
		NewRevTxt.Focus()
	End Sub

	Private Sub EndEcoEdit()
		If UCase(GlobalS.GlobalPassword) <> GlobalS.SP Then
			CreateNewEcoCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("ECOCreateNew"))
			EditEcoCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("ECOEdit"))
			DeleteEcoCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("ECODelete"))
			SignOffCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("ECOSignOff"))
		Else
			CreateNewEcoCmd.Enabled = True
			EditEcoCmd.Enabled = True
			DeleteEcoCmd.Enabled = True
			SignOffCmd.Enabled = True
		End If
		SearchList.Enabled = True
		SearchTxtBox.Enabled = True
		NewRevTxt.ReadOnly = True
		NewRevTxt.BackColor = System.Drawing.Color.White
		EcoChangeReasonRTxt.ReadOnly = True
		EcoChangeReasonRTxt.BackColor = System.Drawing.Color.White
		ReleaseDatePicker.Enabled = False
		EcoProductionFrame.Enabled = False
	End Sub

	''' <summary>
	''' Saves the header fields of the shown E.C.O.; the new revision must be given and must
	''' differ from the previous one.
	''' </summary>
	Private Function SaveEcoControl() As Boolean
		Dim EcoInfoObj As New VIC.ECOInfo
		Dim WhatToDo As Integer

		' Any pending change entry is finished first.
		If AddEcoChangeCmd.Text = "Done" Or AddEcoChangeCmd.Text = "Completo" Or EditEcoChangeCmd.Text = "Done" Or EditEcoChangeCmd.Text = "Completo" Then Return False
		If Len(Trim(NewRevTxt.Text)) = 0 Or Trim(NewRevTxt.Text) = Trim(PreviousRevLbl.Text) Then
			If GlobalS.LanguageFlag = 0 Then MsgBox("Please Enter the New Revision", MsgBoxStyle.Critical, "Information Required")
			If GlobalS.LanguageFlag = 1 Then MsgBox("Por favor, introduzca la nueva revisión", MsgBoxStyle.Critical, "Información requirió")
			NewRevTxt.Focus()
			Return False
		End If
		If UseAsIsOpt.Checked Then WhatToDo = 1
		If ScrapOpt.Checked Then WhatToDo = 2
		EcoInfoObj.EditECOControlItem(GlobalS.GlobalEcoNumber, NewRevTxt.Text, VB.Format(ReleaseDatePicker.Value, GlobalS.ComputerDateFormat), StopProductionChk.Checked, WhatToDo, EcoChangeReasonRTxt.Text)
		Return True
	End Function

	''' <summary>
	''' Deletes the shown open E.C.O. with all its changes.
	''' </summary>
	Private Sub DeleteEcoCmd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteEcoCmd.Click
		Dim EcoInfoObj As New VIC.ECOInfo
		Dim Response As MsgBoxResult

		If AssyInfoFrame.Visible = False Or Len(Trim(GlobalS.GlobalEcoNumber)) = 0 Then Exit Sub
		If EcoStatusLbl.Text = "Closed" Or EcoStatusLbl.Text = "Cerrado" Then
			If GlobalS.LanguageFlag = 0 Then MsgBox("This E.C.O. is Closed", MsgBoxStyle.Critical, "Cannot Delete this E.C.O.")
			If GlobalS.LanguageFlag = 1 Then MsgBox("Esta I.C.O. es Cerrado", MsgBoxStyle.Critical, "Usted No puede Eliminar esta I.C.O.")
			Exit Sub
		End If
		If GlobalS.LanguageFlag = 1 Then
			Response = MsgBox("¿Eliminar I.C.O. # " & GlobalS.GlobalEcoNumber & "?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirmar")
		Else
			Response = MsgBox("OK to Delete E.C.O. # " & GlobalS.GlobalEcoNumber, MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Delete")
		End If
		If Response <> MsgBoxResult.Yes Then Exit Sub
		EcoInfoObj.DeleteALLECOChangeItems(GlobalS.GlobalEcoNumber)
		EcoInfoObj.DeleteECOControlItem(GlobalS.GlobalEcoNumber)
		GlobalS.GlobalEcoNumber = ""
		ClearForm()
		SearchTxtBox.Text = ""
		Text = "E.C.O."
	End Sub

	''' <summary>
	''' Opens the sign off of the shown E.C.O. and shows it again afterwards.
	''' </summary>
	Private Sub SignOffCmd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SignOffCmd.Click
		Dim SignOffForm As New SignOffEcoFrm
		Dim EcoNum As String

		If AssyInfoFrame.Visible = False Or Len(Trim(GlobalS.GlobalEcoNumber)) = 0 Then Exit Sub
		If EcoStatusLbl.Text = "Closed" Or EcoStatusLbl.Text = "Cerrado" Then Exit Sub
		EcoNum = GlobalS.GlobalEcoNumber
		SignOffForm.ShowDialog()
		DisplayEco(EcoNum)
	End Sub

#End Region

#Region "E.C.O. changes"

	''' <summary>
	''' Two clicks on the B.O.M. part selected in PartListLst: the first opens its quantity,
	''' reference designators and item number, the second ("Done") lists the edit in the E.C.O.
	''' </summary>
	Private Sub EditBomItemCmd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditBomItemCmd.Click
		Dim EcoInfoObj As New VIC.ECOInfo
		Dim StockNum As String
		Dim Counter As Integer

		If PartListLst.SelectedIndex = -1 Or CurrentPLDS Is Nothing Then Exit Sub
		StockNum = CurrentPLDS.Tables("AssemblyMaster").Rows(PartListLst.SelectedIndex).Item("ChildPartNum")
		If EditBomItemCmd.Text = "Edit Bom Item" Or EditBomItemCmd.Text = "Editar Tema" Then
			With CurrentPLDS.Tables("AssemblyMaster").Rows(PartListLst.SelectedIndex)
				BomEditDataFrame.Text = StockNum
				If GlobalS.CheckNull(.Item("PartDescription")) = False Then BomChangeNameLbl.Text = .Item("PartDescription") Else BomChangeNameLbl.Text = ""
				If GlobalS.CheckNull(.Item("Units")) = False Then InventoryUnitsLbl.Text = .Item("Units") Else InventoryUnitsLbl.Text = "Each"
				BomChangeQtyTxt.Text = VB.Format(.Item("Quantity"), "##########0")
				If GlobalS.CheckNull(.Item("RefDes")) = False Then BomChangeRefDesRtxt.Text = .Item("RefDes") Else BomChangeRefDesRtxt.Text = ""
				If GlobalS.CheckNull(.Item("ItemNumber")) = False Then BomChangeItemNumTxt.Text = .Item("ItemNumber") Else BomChangeItemNumTxt.Text = ""
			End With
			ItemReasonRTxt.Text = ""
			If GlobalS.LanguageFlag = 0 Then EditBomItemCmd.Text = "Done"
			If GlobalS.LanguageFlag = 1 Then EditBomItemCmd.Text = "Completo"
			SetBomEntry(True, EditBomItemCmd)
			BomEditDataFrame.Visible = True
			BomChangeQtyTxt.Focus()
			Exit Sub
		End If

		If Not IsNumeric(BomChangeQtyTxt.Text) Or Not IsNumeric(BomChangeItemNumTxt.Text) Then
			If GlobalS.LanguageFlag = 0 Then MsgBox("Please Enter a Numeric Quantity and Item #", MsgBoxStyle.Critical, "Information Required")
			If GlobalS.LanguageFlag = 1 Then MsgBox("Por favor, introduzca una cantidad y un Tema numéricos", MsgBoxStyle.Critical, "Información requirió")
			BomChangeQtyTxt.Focus()
			Exit Sub
		End If
		' A part carries one pending change at a time.
		For Counter = 1 To ECOChangeItemsDS.Tables("ECOChangeItems").Rows.Count
			If ECOChangeItemsDS.Tables("ECOChangeItems").Rows(Counter - 1).Item("StockNum") = StockNum And _
			   ECOChangeItemsDS.Tables("ECOChangeItems").Rows(Counter - 1).Item("Function") <> "Rev Change" Then
				If GlobalS.LanguageFlag = 0 Then MsgBox("This Part is already Listed in the E.C.O.", MsgBoxStyle.Critical, "Use Edit Change to Change it")
				If GlobalS.LanguageFlag = 1 Then MsgBox("Esta parte ya está en la lista I.C.O.", MsgBoxStyle.Critical, "Utilice Editar cambio")
				GoTo ResetControls
			End If
		Next Counter
		EcoInfoObj.AddECOChangeItems(GlobalS.GlobalEcoNumber, CInt(BomChangeItemNumTxt.Text), StockNum, "Edit", BomChangeRefDesRtxt.Text, CInt(BomChangeQtyTxt.Text), _
		                             InventoryUnitsLbl.Text, BomChangeNameLbl.Text, GlobalS.GlobalAssemblyStockNum, 0, "", 0, False, ItemReasonRTxt.Text, RevNumAry(PartListLst.SelectedIndex))
ResetControls:
		If GlobalS.LanguageFlag = 0 Then EditBomItemCmd.Text = "Edit Bom Item"
		If GlobalS.LanguageFlag = 1 Then EditBomItemCmd.Text = "Editar Tema"
		SetBomEntry(False, EditBomItemCmd)
		DisplayGrid()
	End Sub

	''' <summary>
	''' Opens or closes the change entry fields, with only the given button left enabled while
	''' they are open.
	''' </summary>
	Private Sub SetBomEntry(ByVal Open As Boolean, ByVal Cmd As System.Windows.Forms.Button)
		Dim EntryColor As System.Drawing.Color
		AddBomItemCmd.Enabled = Not Open Or Cmd Is AddBomItemCmd
		EditBomItemCmd.Enabled = Not Open Or Cmd Is EditBomItemCmd
		DeleteBomItemCmd.Enabled = Not Open
		EditLaborCmd.Enabled = Not Open
		EditAssyTypeCmd.Enabled = Not Open Or Cmd Is EditAssyTypeCmd
		EditRevNum.Enabled = Not Open
		EditOffsetDaysCmd.Enabled = Not Open
		EditDropShipCmd.Enabled = Not Open
		DBGrid1.Enabled = Not Open
		If Open Then EntryColor = System.Drawing.Color.LightYellow Else EntryColor = System.Drawing.Color.White
		BomChangeQtyTxt.ReadOnly = Not Open
		BomChangeRefDesRtxt.ReadOnly = Not Open
		ItemReasonRTxt.ReadOnly = Not Open
		BomChangeItemNumTxt.ReadOnly = Not Open
		BomChangeQtyTxt.BackColor = EntryColor
		BomChangeRefDesRtxt.BackColor = EntryColor
		ItemReasonRTxt.BackColor = EntryColor
		BomChangeItemNumTxt.BackColor = EntryColor
	End Sub

	''' <summary>
	''' Lists the B.O.M. part selected in PartListLst in the E.C.O. to be deleted.
	''' </summary>
	Private Sub DeleteBomItemCmd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteBomItemCmd.Click
		Dim EcoInfoObj As New VIC.ECOInfo
		Dim Response As MsgBoxResult
		Dim StockNum As String
		Dim Counter As Integer

		If PartListLst.SelectedIndex = -1 Or CurrentPLDS Is Nothing Then Exit Sub
		StockNum = CurrentPLDS.Tables("AssemblyMaster").Rows(PartListLst.SelectedIndex).Item("ChildPartNum")
		For Counter = 1 To ECOChangeItemsDS.Tables("ECOChangeItems").Rows.Count
			If ECOChangeItemsDS.Tables("ECOChangeItems").Rows(Counter - 1).Item("StockNum") = StockNum Then
				If GlobalS.LanguageFlag = 0 Then MsgBox("This Part is already Listed in the E.C.O.", MsgBoxStyle.Critical, "Use Delete Change to Remove the Change First")
				If GlobalS.LanguageFlag = 1 Then MsgBox("Esta parte ya está en la lista I.C.O.", MsgBoxStyle.Critical, "Utilice Eliminar Cambio primero")
				Exit Sub
			End If
		Next Counter
		If GlobalS.LanguageFlag = 1 Then
			Response = MsgBox("¿Eliminar " & StockNum & " de la lista de materiales?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirmar")
		Else
			Response = MsgBox("OK to List " & StockNum & " in the E.C.O. to Delete from the B.O.M.", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Delete")
		End If
		If Response <> MsgBoxResult.Yes Then Exit Sub
		With CurrentPLDS.Tables("AssemblyMaster").Rows(PartListLst.SelectedIndex)
			EcoInfoObj.AddECOChangeItems(GlobalS.GlobalEcoNumber, IIf(GlobalS.CheckNull(.Item("ItemNumber")), 0, .Item("ItemNumber")), StockNum, "Delete", IIf(GlobalS.CheckNull(.Item("RefDes")), "", .Item("RefDes")), _
			                             .Item("Quantity"), IIf(GlobalS.CheckNull(.Item("Units")), "Each", .Item("Units")), IIf(GlobalS.CheckNull(.Item("PartDescription")), "", .Item("PartDescription")), _
			                             GlobalS.GlobalAssemblyStockNum, 0, "", 0, False, "", RevNumAry(PartListLst.SelectedIndex))
		End With
		DisplayGrid()
		BomEditDataFrame.Visible = True
	End Sub

	''' <summary>
	''' Two clicks: the first opens the assembly type, the second ("Done") lists the new type in
	''' the E.C.O.
	''' </summary>
	Private Sub EditAssyTypeCmd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditAssyTypeCmd.Click
		Dim EcoInfoObj As New VIC.ECOInfo
		Dim Counter As Integer

		If EditAssyTypeCmd.Text = "Edit Assy Type" Or EditAssyTypeCmd.Text = "Editar Tipo" Then
			If GlobalS.LanguageFlag = 0 Then EditAssyTypeCmd.Text = "Done"
			If GlobalS.LanguageFlag = 1 Then EditAssyTypeCmd.Text = "Completo"
			SetBomEntry(True, EditAssyTypeCmd)
			BomChangeQtyTxt.ReadOnly = True
			BomChangeItemNumTxt.ReadOnly = True
			AssyType.Enabled = True
			AssyType.BackColor = System.Drawing.Color.PaleGoldenrod
			AssyType.Focus()
			Exit Sub
		End If

		For Counter = 1 To ECOChangeItemsDS.Tables("ECOChangeItems").Rows.Count
			If ECOChangeItemsDS.Tables("ECOChangeItems").Rows(Counter - 1).Item("StockNum") = GlobalS.GlobalAssemblyStockNum And _
			   ECOChangeItemsDS.Tables("ECOChangeItems").Rows(Counter - 1).Item("Function") = "Chng Assy Type" Then
				If GlobalS.LanguageFlag = 0 Then MsgBox("This is already Listed in the E.C.O. to Change Assy Type", MsgBoxStyle.Critical, "Use Delete Change to Remove the Change")
				If GlobalS.LanguageFlag = 1 Then MsgBox("Esta parte ya está en la lista I.C.O. A Cambio Tipo", MsgBoxStyle.Critical, "Use suprimir cambio para eliminar el cambio")
				GoTo Zzz
			End If
		Next Counter
		If AssyType.Text <> GlobalS.GlobalAssyType And Len(Trim(AssyType.Text)) > 0 Then
			ItemReasonRTxt.Text = ""
			BomChangeRefDesRtxt.Text = " Change From " & GlobalS.GlobalAssyType & " To " & AssyType.Text
			EcoInfoObj.AddECOChangeItems(GlobalS.GlobalEcoNumber, 0, GlobalS.GlobalAssemblyStockNum, "Chng Assy Type", BomChangeRefDesRtxt.Text, _
			                             0, "Each", GlobalS.GlobalAssemblyName, GlobalS.GlobalAssemblyStockNum, 0, AssyType.Text, _
			                             0, False, ItemReasonRTxt.Text, "")
		End If
Zzz:
		If GlobalS.LanguageFlag = 0 Then EditAssyTypeCmd.Text = "Edit Assy Type"
		If GlobalS.LanguageFlag = 1 Then EditAssyTypeCmd.Text = "Editar Tipo"
		SetBomEntry(False, EditAssyTypeCmd)
		AssyType.Enabled = False
		AssyType.BackColor = System.Drawing.Color.White
		' The box goes back to the stored type; the new one lives in the change until sign-off.
		AssyType.Text = GlobalS.GlobalAssyType
		DisplayGrid()
	End Sub

	''' <summary>
	''' Two clicks on the change selected in the grid: the first opens its quantity, reference
	''' designators, item number and reason, the second ("Done") saves them.
	''' </summary>
	Private Sub EditEcoChangeCmd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditEcoChangeCmd.Click
		Dim EcoInfoObj As New VIC.ECOInfo

		If ECOChangeItemsDS Is Nothing Then Exit Sub
		If ECOChangeItemsDS.Tables("ECOChangeItems").Rows.Count = 0 Or DBGrid1.CurrentRowIndex = -1 Then Exit Sub
		If EditEcoChangeCmd.Text = "Edit Eco Change" Or EditEcoChangeCmd.Text = "Editar Cambio" Then
			If GlobalS.LanguageFlag = 0 Then EditEcoChangeCmd.Text = "Done"
			If GlobalS.LanguageFlag = 1 Then EditEcoChangeCmd.Text = "Completo"
			AddEcoChangeCmd.Enabled = False
			DeleteEcoChangeCmd.Enabled = False
			SetBomEntry(True, EditEcoChangeCmd)
			BomEditDataFrame.Visible = True
			BomChangeQtyTxt.Focus()
			Exit Sub
		End If

		If Not IsNumeric(BomChangeQtyTxt.Text) Or Not IsNumeric(BomChangeItemNumTxt.Text) Then
			If GlobalS.LanguageFlag = 0 Then MsgBox("Please Enter a Numeric Quantity and Item #", MsgBoxStyle.Critical, "Information Required")
			If GlobalS.LanguageFlag = 1 Then MsgBox("Por favor, introduzca una cantidad y un Tema numéricos", MsgBoxStyle.Critical, "Información requirió")
			BomChangeQtyTxt.Focus()
			Exit Sub
		End If
		EcoInfoObj.EditECOChangeItems(ECOChangeItemsDS.Tables("ECOChangeItems").Rows(DBGrid1.CurrentRowIndex).Item("AutoNumber"), BomChangeRefDesRtxt.Text, _
		                              CInt(BomChangeQtyTxt.Text), CInt(BomChangeItemNumTxt.Text), ItemReasonRTxt.Text)
		If GlobalS.LanguageFlag = 0 Then EditEcoChangeCmd.Text = "Edit Eco Change"
		If GlobalS.LanguageFlag = 1 Then EditEcoChangeCmd.Text = "Editar Cambio"
		AddEcoChangeCmd.Enabled = True
		DeleteEcoChangeCmd.Enabled = True
		SetBomEntry(False, EditEcoChangeCmd)
		DisplayGrid()
	End Sub

	''' <summary>
	''' Removes the change selected in the grid from the E.C.O.
	''' </summary>
	Private Sub DeleteEcoChangeCmd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteEcoChangeCmd.Click
		Dim EcoInfoObj As New VIC.ECOInfo
		Dim Response As MsgBoxResult

		If ECOChangeItemsDS Is Nothing Then Exit Sub
		If ECOChangeItemsDS.Tables("ECOChangeItems").Rows.Count = 0 Or DBGrid1.CurrentRowIndex = -1 Then Exit Sub
		With ECOChangeItemsDS.Tables("ECOChangeItems").Rows(DBGrid1.CurrentRowIndex)
			If GlobalS.LanguageFlag = 1 Then
				Response = MsgBox("¿Eliminar el cambio " & .Item("Function") & " " & .Item("StockNum") & "?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirmar")
			Else
				Response = MsgBox("OK to Delete the Change " & .Item("Function") & " " & .Item("StockNum"), MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Delete")
			End If
			If Response <> MsgBoxResult.Yes Then Exit Sub
			EcoInfoObj.DeleteECOChangeItem(.Item("AutoNumber"))
		End With
		DisplayGrid()
	End Sub

#End Region

End Class
