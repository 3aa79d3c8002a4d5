Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports AllaTo.PRIDANIA

Partial Friend Class PartsListFrm
	Inherits System.Windows.Forms.Form

	Private Sub PartsListFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
		GlobalS.gotoweb("http://help.example/HtmlHelpFiles/Inventory-Assembly-BOM.htm")
	End Sub

	''' <summary>
	''' Closing is refused while a B.O.M. or a part is being created or edited.
	''' </summary>
	Private Sub PartsListFrm_Closing(ByVal sender As Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
		If CreateNewCmd.Text = "Done" Or EditCmd.Text = "Done" Or AddPartCmd.Text = "Done" Or EditPartCmd.Text = "Done" Then
			MsgBox("Please Click Done to Save the Changes First", MsgBoxStyle.Exclamation, "B.O.M. Being Edited")
			eventArgs.Cancel = True
		End If
	End Sub

#Region "Part search"

	Private Sub SearchOption_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ManfNumOpt.CheckedChanged, StockNumOpt.CheckedChanged, PartNameOpt.CheckedChanged, ManfNameOpt.CheckedChanged, CategoryOpt.CheckedChanged, UsageLocationOpt.CheckedChanged, SupplierNumOpt.CheckedChanged, SupplierNameOpt.CheckedChanged, CustomSearch1Opt.CheckedChanged, CustomSearch2Opt.CheckedChanged, CustomSearch3Opt.CheckedChanged, CustomSearch4Opt.CheckedChanged, CustomSearch5Opt.CheckedChanged
		If m_IsInitializing Then Exit Sub
		If Not eventSender.Checked Then Exit Sub
		NameLbl.Text = ""
		EnterTxt.Text = ""
		EnterTxt.Visible = True
		SearchLst.Visible = False
		SearchLst1.Visible = False
		RefineCmd.Visible = PartNameOpt.Checked
		Picture1.Visible = False
		EnterTxt.Focus()
	End Sub

	Private Sub EnterTxt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnterTxt.TextChanged
		If Len(Trim(EnterTxt.Text)) = 0 Then
			SearchLst.Visible = False
			SearchLst1.Visible = False
			NameLbl.Text = ""
			Picture1.Visible = False
		End If
	End Sub

	''' <summary>
	''' Part search for the B.O.M.: by name Enter searches for descriptions that contain the text,
	''' every other option searches on each printable key for what starts with it.
	''' </summary>
	Private Sub EnterTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles EnterTxt.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Item As New InventoryInfo
		Dim PurchaseItem As New PurchaseInfo
		Dim SearchString As String
		Dim TableName As String = "Inventory"
		Dim Field As String = ""

		If KeyAscii = 39 Or KeyAscii = 124 Or KeyAscii = 91 Or KeyAscii = 93 Then
			eventArgs.Handled = True
			Exit Sub
		End If
		If KeyAscii <> 13 And KeyAscii < 25 Then Exit Sub
		If PartNameOpt.Checked Then
			If KeyAscii <> 13 Then Exit Sub
			SearchString = "'%" & Replace(EnterTxt.Text, "'", "''") & "%'"
			eventArgs.Handled = True
		ElseIf KeyAscii = 13 Then
			SearchString = "'" & Replace(EnterTxt.Text, "'", "''") & "%'"
			eventArgs.Handled = True
		Else
			SearchString = "'" & Replace(GlobalS.TextWithKey(EnterTxt, Chr(KeyAscii)), "'", "''") & "%'"
		End If

		Cursor = System.Windows.Forms.Cursors.WaitCursor
		SearchLst1.Visible = False
		GlobalS.DataHasBeenRefined = False
		If ManfNumOpt.Checked Then Field = "ManfPartNum"
		If StockNumOpt.Checked Then Field = "StockNum"
		If PartNameOpt.Checked Then Field = "PartDescription"
		If ManfNameOpt.Checked Then Field = "ManfName"
		If CategoryOpt.Checked Then Field = "Category"
		If UsageLocationOpt.Checked Then Field = "UsageLocation"
		If CustomSearch1Opt.Checked Then Field = "CustomTxt1"
		If CustomSearch2Opt.Checked Then Field = "CustomTxt2"
		If CustomSearch3Opt.Checked Then Field = "CustomTxt3"
		If CustomSearch4Opt.Checked Then Field = "CustomTxt4"
		If CustomSearch5Opt.Checked Then Field = "CustomTxt5"
		If SupplierNumOpt.Checked Or SupplierNameOpt.Checked Then
			TableName = "Purchase"
			If SupplierNumOpt.Checked Then Field = "VendorInternalPartNum" Else Field = "SupplierName"
			SearchDs = PurchaseItem.SearchPurchaseInventory(SearchString, Field)
		Else
			SearchDs = Item.SearchInventory(SearchString, Field, "")
		End If

		GlobalS.DoNotExecFlag = True
		SearchLst.DataSource = Nothing
		SearchLst.Items.Clear()
		If SearchDs.Tables(TableName).Rows.Count = 0 Then
			GlobalS.DoNotExecFlag = False
			NameLbl.Text = ""
			Picture1.Visible = False
			Cursor = System.Windows.Forms.Cursors.Default
			Exit Sub
		End If
		SearchLst.DisplayMember = Field
		SearchLst.DataSource = SearchDs.Tables(TableName)
		GlobalS.DoNotExecFlag = False
		SearchLst.Visible = True
		SearchLst.SelectedIndex = 0
		SearchLst_SelectedIndexChanged(SearchLst, New System.EventArgs())
		Cursor = System.Windows.Forms.Cursors.Default
	End Sub

	Private Sub RefineCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RefineCmd.Click
		Dim X As New InventoryInfo
		If SearchLst.Text = "" Then Exit Sub
		' Guards SearchLst's selection handler while RefineInfoListBox changes the list.
		GlobalS.DoNotExecFlag = True
		If PartNameOpt.Checked = True Then
			X.RefineInfoListBox(EnterTxt.Text, SearchLst, PoNumLst)
			GlobalS.DataHasBeenRefined = True
		End If
		GlobalS.DoNotExecFlag = False
		Me.Cursor = System.Windows.Forms.Cursors.Default
	End Sub

#End Region

#Region "Parts list"

	''' <summary>
	''' The AssemblyMaster row that a PartListLst entry shows: with history off, DispPartsList
	''' leaves out the retired rows, so entries are counted over the rows shown.
	''' </summary>
	Private Function PartRow(ByVal ListIndex As Integer) As DataRow
		Dim Row As DataRow
		Dim Shown As Integer = -1
		If CurrentPLDS Is Nothing Or ListIndex < 0 Then Return Nothing
		For Each Row In CurrentPLDS.Tables("AssemblyMaster").Rows
			If ViewHistoryChk.CheckState = CheckState.Checked Or CheckNull(Row("OutDate")) Then Shown = Shown + 1
			If Shown = ListIndex Then Return Row
		Next
		Return Nothing
	End Function

	Private Sub PartListLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PartListLst.SelectedIndexChanged
		Dim Row As DataRow
		If m_IsInitializing Then Exit Sub
		If GlobalS.DoNotExecFlag Then Exit Sub
		Row = PartRow(PartListLst.SelectedIndex)
		If Row Is Nothing Then Exit Sub
		QtyTxt.Text = VB.Format(Row("Quantity"), "###,###,###0")
		If CheckNull(Row("RefDes")) = False Then RefDesRTxt.Text = Row("RefDes") Else RefDesRTxt.Text = ""
		If CheckNull(Row("Units")) = False Then UnitsLbl.Text = Row("Units") Else UnitsLbl.Text = ""
		If CheckNull(Row("ItemNumber")) = False Then ItemNumTxt.Text = Row("ItemNumber") Else ItemNumTxt.Text = ""
		If CheckNull(Row("RevLevel")) = False Then RevNumTxt.Text = Row("RevLevel") Else RevNumTxt.Text = ""
		If CheckNull(Row("ManfPartNum")) = False Then ManfPartNumLbl.Text = Row("ManfPartNum") Else ManfPartNumLbl.Text = ""
		If CheckNull(Row("InDate")) = False Then DateInLbl.Text = VB.Format(Row("InDate"), ComputerDateFormat) Else DateInLbl.Text = ""
		If CheckNull(Row("OutDate")) = False Then DateOutLbl.Text = VB.Format(Row("OutDate"), ComputerDateFormat) Else DateOutLbl.Text = ""
		GlobalS.PictureFilename = Trim(Row("ChildPartNum"))
		Image.FindImage(Picture2, GlobalS.PictureFilename)
	End Sub

	Private Sub ViewHistoryChk_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ViewHistoryChk.CheckStateChanged
		If m_IsInitializing Then Exit Sub
		If Len(Trim(GlobalAssemblyStockNum)) = 0 Or PartListLst.Visible = False Then Exit Sub
		DispPartsList(GlobalAssemblyStockNum)
	End Sub

	Private Sub QtyTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles QtyTxt.Leave
		If QtyTxt.ReadOnly Then Exit Sub
		If Len(Trim(QtyTxt.Text)) > 0 And Not IsNumeric(QtyTxt.Text) Then
			MsgBox("Qty Must be Numeric", MsgBoxStyle.Critical, "Information Needed")
			QtyTxt.Focus()
		End If
	End Sub

	''' <summary>
	''' Two clicks on the part selected in the list: the first opens its quantity, reference
	''' designators, item number and revision, the second ("Done") saves them.
	''' </summary>
	Private Sub EditPartCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EditPartCmd.Click
		Dim AssemblyInfoTbl As New AssemblyInfo
		Dim Row As DataRow
		Dim ListIndex As Integer

		Row = PartRow(PartListLst.SelectedIndex)
		If Row Is Nothing Then Exit Sub
		If EditPartCmd.Text = "Edit Part" Then
			If CheckNull(Row("OutDate")) = False Then Exit Sub
			EditPartCmd.Text = "Done"
			AddPartCmd.Enabled = False
			RemovePartCmd.Enabled = False
			RenumberAllCmd.Enabled = False
			PartListLst.Enabled = False
			Frame1.Enabled = False
			OldItemNum = ItemNumTxt.Text
			OldPartQty = Val(QtyTxt.Text)
			OldPartRev = RevNumTxt.Text
			QtyTxt.ReadOnly = False
			RefDesRTxt.ReadOnly = False
			ItemNumTxt.ReadOnly = False
			RevNumTxt.ReadOnly = False
			QtyTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			RefDesRTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			ItemNumTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			RevNumTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			QtyTxt.Focus()
			Exit Sub
		End If

		If Not CheckForValidData() Then Exit Sub
		If Not IsNumeric(QtyTxt.Text) Then
			MsgBox("Qty Must be Numeric", MsgBoxStyle.Critical, "Information Needed")
			QtyTxt.Focus()
			Exit Sub
		End If
		If ItemNumTxt.Text <> OldItemNum Then
			If Not AssemblyInfoTbl.CheckforValidItemNum(GlobalAssemblyStockNum, ItemNumTxt.Text) Then
				MsgBox("Item Number is already used", MsgBoxStyle.Critical, "Invalid Item Number")
				ItemNumTxt.Focus()
				Exit Sub
			End If
		End If
		AssemblyInfoTbl.EditAssemblyPart(GlobalAssemblyStockNum, Row("ChildPartNum"), UnitsLbl.Text, QtyTxt.Text, RefDesRTxt.Text, ItemNumTxt.Text, CurrentUser, RevNumTxt.Text)
		AssemblyInfoTbl.AssemblyNameUpdateLastChangeDate(GlobalAssemblyStockNum, CurrentUser)
		If Val(QtyTxt.Text) <> OldPartQty Then NeedToReCalcCostflag = True
		EditPartCmd.Text = "Edit Part"
		AddPartCmd.Enabled = True
		RemovePartCmd.Enabled = True
		RenumberAllCmd.Enabled = True
		PartListLst.Enabled = True
		Frame1.Enabled = True
		QtyTxt.ReadOnly = True
		RefDesRTxt.ReadOnly = True
		ItemNumTxt.ReadOnly = True
		RevNumTxt.ReadOnly = True
		QtyTxt.BackColor = System.Drawing.SystemColors.Window
		RefDesRTxt.BackColor = System.Drawing.SystemColors.Window
		ItemNumTxt.BackColor = System.Drawing.SystemColors.Window
		RevNumTxt.BackColor = System.Drawing.SystemColors.Window
		ListIndex = PartListLst.SelectedIndex
		DispPartsList(GlobalAssemblyStockNum)
		If ListIndex < PartListLst.Items.Count Then PartListLst.SelectedIndex = ListIndex
	End Sub

	Private Sub RemovePartCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RemovePartCmd.Click
		Dim AssemblyInfoTbl As New AssemblyInfo
		Dim Row As DataRow

		Row = PartRow(PartListLst.SelectedIndex)
		If Row Is Nothing Then Exit Sub
		If CheckNull(Row("OutDate")) = False Then Exit Sub
		If MsgBox("OK to Remove Part " & Row("ChildPartNum") & " from the BOM", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Stock # " & GlobalAssemblyStockNum & " : " & GlobalAssemblyName) <> MsgBoxResult.Yes Then Exit Sub
		Cursor = System.Windows.Forms.Cursors.WaitCursor
		AssemblyInfoTbl.RemoveAssemblyPart(GlobalAssemblyStockNum, Row("ChildPartNum"), CurrentUser)
		AssemblyInfoTbl.AssemblyNameUpdateLastChangeDate(GlobalAssemblyStockNum, CurrentUser)
		NeedToReCalcCostflag = True
		DispPartsList(GlobalAssemblyStockNum)
		Cursor = System.Windows.Forms.Cursors.Default
	End Sub

	Private Sub RenumberAllCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RenumberAllCmd.Click
		Dim AssemblyInfoTbl As New AssemblyInfo
		If Len(Trim(GlobalAssemblyStockNum)) = 0 Or PartListLst.Items.Count = 0 Then Exit Sub
		If MsgBox("OK to Re-Number All the Item Numbers of the BOM", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Stock # " & GlobalAssemblyStockNum & " : " & GlobalAssemblyName) <> MsgBoxResult.Yes Then Exit Sub
		Cursor = System.Windows.Forms.Cursors.WaitCursor
		AssemblyInfoTbl.RenumberAllItemNumbers(GlobalAssemblyStockNum, CurrentUser, ProgressBar1)
		ProgressBar1.Visible = False
		DispPartsList(GlobalAssemblyStockNum)
		Cursor = System.Windows.Forms.Cursors.Default
	End Sub

	''' <summary>
	''' Shows the drawings of the part selected in the list.
	''' </summary>
	Private Sub ViewDocCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ViewDocCmd.Click
		Dim AddDrawingForm As New AddDrawingFrm
		Dim Row As DataRow
		Row = PartRow(PartListLst.SelectedIndex)
		If Row Is Nothing Then Exit Sub
		GlobalStockNumber = Row("ChildPartNum")
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		AddDrawingForm.ShowDialog()
		Me.Cursor = System.Windows.Forms.Cursors.Default
	End Sub

	''' <summary>
	''' Recalculates the levels of every assembly.
	''' </summary>
	Private Sub DoWhatLbl_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DoWhatLbl.DoubleClick
		Dim AssemblyInfoTbl As New AssemblyInfo
		Dim AssyDs As DataSet
		Dim I As Integer
		If CreateNewCmd.Text = "Done" Or EditCmd.Text = "Done" Then Exit Sub
		If MsgBox("Recalculate the Levels of All Assemblies ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Recalculate Levels") <> MsgBoxResult.Yes Then Exit Sub
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		AssyDs = AssemblyInfoTbl.GetALLAssemblyNameInfo_JustAssyNum()
		ProgressBar1.Maximum = Math.Max(AssyDs.Tables("AssemblyName").Rows.Count, 1)
		ProgressBar1.Visible = True
		For I = 1 To AssyDs.Tables("AssemblyName").Rows.Count
			ProgressBar1.Value = I
			AssemblyInfoTbl.CalcLevels(AssyDs.Tables("AssemblyName").Rows(I - 1).Item("AssemblyNumber"))
		Next I
		ProgressBar1.Visible = False
		Me.Cursor = System.Windows.Forms.Cursors.Default
	End Sub

#End Region

#Region "Edit and copy the BOM"

	''' <summary>
	''' Two clicks on the opened assembly: the first opens its revision, labor hours, offset days,
	''' drop ship and parts for editing, the second ("Done") saves them and recalculates its
	''' levels and cost.
	''' </summary>
	Private Sub EditCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EditCmd.Click
		Dim AssemblyInfoTbl As New AssemblyInfo
		Dim AssyCostTbl As New AssemblyCostInfo

		If EditCmd.Text = "Edit BOM" Then
			If Len(Trim(GlobalAssemblyStockNum)) = 0 Or PartListLst.Visible = False Then Exit Sub
			If EcoControlFlag = 1 Then
				If AssemblyInfoTbl.CheckForReleasedAssemblyNum(GlobalAssemblyStockNum) Then
					MsgBox("Cannot Edit Assembly" & vbCr & "Use an E.C.O. to Change it", MsgBoxStyle.Information, "Assembly has been Released to Production")
					Exit Sub
				End If
			End If
			LastAssemblyRev = AssyRevLevelTxt.Text
			LastAssemblyHrs = Val(AssyHrsTxt.Text)
			LastOffsetDays = Val(OffsetDaysTxt.Text)
			LastDropShip = DropShipChk.Checked
			NeedToReCalcCostflag = False
			DoWhatLbl.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF&)
			DoWhatLbl.Text = "Select Part"
			EditCmd.Text = "Done"
			CreateNewCmd.Enabled = False
			DeleteCmd.Enabled = False
			PrintCmd.Enabled = False
			PrintMultiLvlCmd.Enabled = False
			ImportBomCmd.Enabled = False
			CopyBomCmd.Enabled = False
			SearchByFrame.Enabled = False
			SearchAsyLst.Visible = False
			EnterAsyTxt.Visible = False
			AssyTree.Visible = False
			PartsOptFrame.Visible = True
			PLEditFrame.Visible = True
			RenumberAllCmd.Visible = True
			EnterTxt.Visible = True
			AssyRevLevelTxt.ReadOnly = False
			AssyHrsTxt.ReadOnly = False
			OffsetDaysTxt.ReadOnly = False
			DropShipChk.Enabled = True
			AssyRevLevelTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			AssyHrsTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			OffsetDaysTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			EnterTxt.Focus()
			Exit Sub
		End If

		If AddPartCmd.Text = "Done" Or EditPartCmd.Text = "Done" Then Exit Sub
		If Not IsNumeric(AssyHrsTxt.Text) Then AssyHrsTxt.Text = "0.0"
		If Not IsNumeric(OffsetDaysTxt.Text) OrElse CDbl(OffsetDaysTxt.Text) > Integer.MaxValue OrElse CDbl(OffsetDaysTxt.Text) < Integer.MinValue Then OffsetDaysTxt.Text = "0"
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		If AssyRevLevelTxt.Text <> LastAssemblyRev Or CSng(AssyHrsTxt.Text) <> LastAssemblyHrs Or CInt(OffsetDaysTxt.Text) <> LastOffsetDays Or DropShipChk.Checked <> LastDropShip Then
			AssemblyInfoTbl.UpdateRevNumAndLaborHrs(GlobalAssemblyStockNum, UCase(AssyRevLevelTxt.Text), CSng(AssyHrsTxt.Text), CurrentUser, OffsetDaysTxt.Text, DropShipChk.Checked)
			If CSng(AssyHrsTxt.Text) <> LastAssemblyHrs Then NeedToReCalcCostflag = True
			GlobalRevLevel = UCase(AssyRevLevelTxt.Text)
			GlobalLaborHrs = AssyHrsTxt.Text
		End If
		AssemblyInfoTbl.CalcLevels(GlobalAssemblyStockNum)
		FillAssemblyTree(GlobalAssemblyStockNum)
		If NeedToReCalcCostflag Then AssyCostTbl.GetAssemblyCompleteCost(GlobalAssemblyStockNum, ProgressBar1)
		ProgressBar1.Visible = False
		Me.Cursor = System.Windows.Forms.Cursors.Default
		EditCmd.Text = "Edit BOM"
		AssyRevLevelTxt.ReadOnly = True
		AssyHrsTxt.ReadOnly = True
		OffsetDaysTxt.ReadOnly = True
		DropShipChk.Enabled = False
		AssyRevLevelTxt.BackColor = System.Drawing.SystemColors.Window
		AssyHrsTxt.BackColor = System.Drawing.SystemColors.Window
		OffsetDaysTxt.BackColor = System.Drawing.SystemColors.Window
		EndBomEdit()
	End Sub

	''' <summary>
	''' Puts the screen back to the assembly search once a B.O.M. is saved, as Create New BOM's
	''' Done does.
	''' </summary>
	Private Sub EndBomEdit()
		DoWhatLbl.ForeColor = System.Drawing.SystemColors.ControlText
		DoWhatLbl.Text = "Select Assembly"
		If UCase(GlobalPassword) <> SP Then
			CreateNewCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("AssyNew")
			EditCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("AssyEdit")
			DeleteCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("AssyDelete")
			ImportBomCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("AssyNew")
			CopyBomCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("AssyNew")
		Else
			CreateNewCmd.Enabled = True
			EditCmd.Enabled = True
			DeleteCmd.Enabled = True
			ImportBomCmd.Enabled = True
			CopyBomCmd.Enabled = True
		End If
		PrintCmd.Enabled = True
		PrintMultiLvlCmd.Enabled = True
		SearchByFrame.Enabled = True
		SearchAsyLst.Visible = True
		EnterAsyTxt.Visible = True
		AssyTree.Visible = True
		PartsOptFrame.Visible = False
		PLEditFrame.Visible = False
		RenumberAllCmd.Visible = False
		SearchLst.Visible = False
		SearchLst1.Visible = False
		RefineCmd.Visible = False
		EnterTxt.Visible = False
		Picture1.Visible = False
		DispPartsList(GlobalAssemblyStockNum)
	End Sub

	''' <summary>
	''' Copies the current B.O.M. of the opened assembly to a new assembly entered in
	''' NewAssemblyFrm, and opens the new one.
	''' </summary>
	Private Sub CopyBomCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CopyBomCmd.Click
		Dim AssemblyInfoTbl As New AssemblyInfo
		Dim AssyCostTbl As New AssemblyCostInfo
		Dim NewAssyForm As New NewAssemblyFrm
		Dim SourceAssyNum As String

		If Len(Trim(GlobalAssemblyStockNum)) = 0 Or PartListLst.Visible = False Then Exit Sub
		SourceAssyNum = GlobalAssemblyStockNum
		CancelFlag = False
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		NewAssyForm.ShowDialog()
		Me.Cursor = System.Windows.Forms.Cursors.Default
		If CancelFlag Or GlobalAssemblyStockNum = SourceAssyNum Then
			GlobalAssemblyStockNum = SourceAssyNum
			Exit Sub
		End If
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		SetupCategoryAndCompanyName()
		CreatePurchaseOrderRecord()
		CreateSecondSourceRecord()
		CreateAssemblyRecord()
		CreateInventoryRecord()
		CreateLastPoItemRecord()
		AssemblyInfoTbl.CopyAssyMasterInfo(SourceAssyNum, GlobalAssemblyStockNum, ProgressBar1)
		AssemblyInfoTbl.CopyAssyLastItemNum(SourceAssyNum, GlobalAssemblyStockNum)
		AssemblyInfoTbl.CalcLevels(GlobalAssemblyStockNum)
		AssyCostTbl.GetAssemblyCompleteCost(GlobalAssemblyStockNum, ProgressBar1)
		ProgressBar1.Visible = False
		Me.Text = "Assembly # " & GlobalAssemblyStockNum & " : " & GlobalAssemblyName
		AssyRevLevelTxt.Text = GlobalRevLevel
		AssyHrsTxt.Text = GlobalLaborHrs
		OffsetDaysTxt.Text = Format(GlobalOffsetDays, "########0")
		DropShipChk.Checked = GlobalDropShip
		AssyKeySearch = GlobalAssemblyStockNum
		FillAssemblyTree(GlobalAssemblyStockNum)
		DispPartsList(GlobalAssemblyStockNum)
		Me.Cursor = System.Windows.Forms.Cursors.Default
	End Sub

#End Region

#Region "Print"

	Private Sub ToOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ToDisplayOpt.CheckedChanged, ToFileOpt.CheckedChanged
		' Pictures are only shown in a report, not written to a file.
		IncludePicturesChk.Enabled = ToDisplayOpt.Checked
	End Sub

	Private Sub PrintCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintCmd.Click
		Dim AssemblyInfoTbl As New AssemblyInfo
		Dim DS As DataSet
		If Len(Trim(GlobalAssemblyStockNum)) = 0 Or PartListLst.Visible = False Then Exit Sub
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		DS = AssemblyInfoTbl.PrintPartsList(GlobalAssemblyStockNum)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		If DS.Tables("AssemblyMaster").Rows.Count = 0 Then Exit Sub
		ShowPartsList(DS.Tables("AssemblyMaster"), "PrntPl.rpt")
	End Sub

	Private Sub PrintMultiLvlCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintMultiLvlCmd.Click
		Dim AssemblyInfoTbl As New AssemblyInfo
		If Len(Trim(GlobalAssemblyStockNum)) = 0 Or PartListLst.Visible = False Then Exit Sub
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		AssemblyMultiLevelDS = AssemblyInfoTbl.PrintPartsListMulti(GlobalAssemblyStockNum, GlobalAssemblyName, AssyRevLevelTxt.Text, ProgressBar1, IncludePicturesChk)
		ProgressBar1.Visible = False
		Me.Cursor = System.Windows.Forms.Cursors.Default
		If AssemblyMultiLevelDS.Tables("AssemblyMaster") Is Nothing Then Exit Sub
		If AssemblyMultiLevelDS.Tables("AssemblyMaster").Rows.Count = 0 Then Exit Sub
		If IncludePicturesChk.Checked And IncludePicturesChk.Enabled Then
			ShowPartsList(AssemblyMultiLevelDS.Tables("AssemblyMaster"), "PrntMultiPicture.rpt")
		Else
			ShowPartsList(AssemblyMultiLevelDS.Tables("AssemblyMaster"), "PrntMulti.rpt")
		End If
	End Sub

	''' <summary>
	''' Shows the list in its report, or writes it to a tab separated file; without Print Cost
	''' the costs are left out.
	''' </summary>
	Private Sub ShowPartsList(ByVal Tbl As DataTable, ByVal ReportName As String)
		Dim Gen_Rpt As System.Windows.Forms.Form
		Dim Row As DataRow
		If Not PrintCostChk.Checked And Tbl.Columns.Contains("PartCost") Then
			For Each Row In Tbl.Rows
				Row("PartCost") = System.DBNull.Value
			Next
			Tbl.AcceptChanges()
		End If
		If ToFileOpt.Checked Then
			PartsListToFile(Tbl)
			Exit Sub
		End If
		GlobalS.PrintReportName = ReportName
		GlobalS.PrintDt = Tbl
		Gen_Rpt = New PrintPortrait
		Gen_Rpt.Show()
	End Sub

	Private Sub PartsListToFile(ByVal Tbl As DataTable)
		Dim SaveDlg As New SaveFileDialog
		Dim MySW As IO.StreamWriter
		Dim Col As DataColumn
		Dim Row As DataRow
		Dim Line As String

		SaveDlg.FileName = GlobalAssemblyStockNum & "_BOM.xls"
		SaveDlg.Filter = "Excel (*.xls)|*.xls|All Files (*.*)|*.*"
		If SaveDlg.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
		Try
			MySW = New IO.StreamWriter(SaveDlg.FileName, False)
		Catch ex As Exception
			MsgBox("The file Might be Open " & Chr(13) & "Please Close the File and Try Again", MsgBoxStyle.Exclamation, "Cannot Write")
			Exit Sub
		End Try
		Line = ""
		For Each Col In Tbl.Columns
			If Not Col.DataType Is GetType(Byte()) Then Line = Line & Col.ColumnName & vbTab
		Next
		MySW.WriteLine(Line)
		For Each Row In Tbl.Rows
			Line = ""
			For Each Col In Tbl.Columns
				If Not Col.DataType Is GetType(Byte()) Then
					If CheckNull(Row(Col)) Then Line = Line & vbTab Else Line = Line & Replace(Replace(CStr(Row(Col)), vbCr, " "), vbLf, " ") & vbTab
				End If
			Next
			MySW.WriteLine(Line)
		Next
		MySW.Close()
		MsgBox("The file is located in " & SaveDlg.FileName, MsgBoxStyle.Information, "Location of file")
	End Sub

#End Region

End Class
