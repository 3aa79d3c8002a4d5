' Runs an engineering change order editing form: it walks an assembly's where-used chain and lets
' the user propose adding a part to the bill of materials as a change item. FindWhereUsed fills
' fifteen LevelList boxes, each one assembly level higher than the one before. It then copies them
' into a caller's list and looks up each row's name and revision into WareUsedNameAry and
' RevLevelAry. The two click handlers use their button captions, in English or Spanish, as a state
' machine: one click starts an edit and the next finishes it. State is shared through GlobalS
' flags and the ECOChangeItemsDS dataset.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class EcoFrm
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Creates the shared form lazily and replaces it once it has been disposed. The initializing
	''' flag is True only while that constructor runs. Setting the property to Nothing makes the
	''' next Get build a new form.
	''' </summary>
	Public Shared Property DefInstance() As EcoFrm
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New EcoFrm()
				m_InitializingDefInstance = False
			End If
			' Assigning to the property name sets the Get's return value.
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As EcoFrm)
			m_vb6FormDefInstance = Value
		End Set
	End Property
	
	Public Property IsInitializing() As Boolean
		Get
			Return m_IsInitializing
		End Get
		Set(ByVal Value As Boolean)
			m_IsInitializing = Value
		End Set
	End Property
	
	''' <summary>
	''' Only hides frames and blanks captions and text. It does not change any control's Enabled
	''' state, so it can be paired freely with DisableFrames and EnableFrames.
	''' </summary>
	Public Sub ClearForm()
		AssyInfoFrame.Visible = False
		BomFrame.Visible = False
		EcoItemsFrame.Visible = False
		BomEditDataFrame.Visible = False
		BomEditControlsFrame.Visible = False
		EcoProductionFrame.Visible = False
		UpperLevelLst.Visible = False
		UpperLevelNameLbl.Text = ""
		Image3.Visible = False
		Image1.Visible = False
		
		EcoDateCreatedLbl.Text = ""
		EcoStatusLbl.Text = ""
		EcoDateClosedLbl.Text = ""
		EcoChangeReasonRTxt.Text = ""
		
		BomChangeNameLbl.Text = ""
		InventoryUnitsLbl.Text = ""
		BomChangeRefDesRtxt.Text = ""
		ItemReasonRTxt.Text = ""
		BomChangeQtyTxt.Text = ""
		BomChangeItemNumTxt.Text = ""
		
		Image2.Visible = False
		PreviousRevLbl.Text = ""
		NewRevTxt.Text = ""
		AssemblyNumLbl.Text = ""
		
		
	End Sub
	Public Sub DisableFrames()
		PrintCmd.Enabled = False
		BomFrame.Enabled = False
		EcoItemsFrame.Enabled = False
		BomEditDataFrame.Enabled = False
		BomEditControlsFrame.Enabled = False
		EcoControlFrame.Enabled = False
		SearchList.Enabled = False
		SearchTxtBox.Enabled = False
		UpperLevelsFrame.Enabled = False
		EcoProductionFrame.Enabled = False
	End Sub
	''' <summary>
	''' Unlike DisableFrames, it leaves EcoProductionFrame untouched, so that frame stays disabled
	''' after a Disable/Enable pair.
	''' </summary>
	Public Sub EnableFrames()
		PrintCmd.Enabled = True
		BomFrame.Enabled = True
		EcoItemsFrame.Enabled = True
		BomEditDataFrame.Enabled = True
		BomEditControlsFrame.Enabled = True
		EcoControlFrame.Enabled = True
		SearchList.Enabled = True
		SearchTxtBox.Enabled = True
		UpperLevelsFrame.Enabled = True
		
	End Sub
	''' <summary>
	''' DestList is filled according to GlobalS.EcoControlRevUpperLevelsFlag. If the result has
	''' rows, the first one is selected and the where-used frame is shown; otherwise the frame is
	''' hidden.
	''' </summary>
	Public Sub FindWhereUsed(ByVal Number As String, ByRef DestList As System.Windows.Forms.ListBox)
		Dim MyAssyClass As New VIC.AssemblyInfo
		Dim MyInvClass As New VIC.InventoryInfo
		Dim MyPurchaseClass As New VIC.PurchaseInfo
		
		Dim AssyName As String
		Dim AssyRev As String
		
		Dim ListIndex, LowerIndex As Integer

		
		Cursor = System.Windows.Forms.Cursors.WaitCursor
		
		With MyAssyClass
			' Level 0 receives the assemblies that use Number directly.
			.FindWhereUsedFillListBox(Number, LevelList(0))
			
			' Each entry on level k is looked up and its parents go to level k+1, so level k holds
			' assemblies k+1 steps above Number. For example, if Number is in A and B and A is in
			' C, then level 0 holds A and B, and level 1 holds C. Level 14 is filled but never
			' searched further.
			For LowerIndex = 0 To 13
				For ListIndex = 1 To LevelList(LowerIndex).Items.Count
					.FindWhereUsedFillListBox(LevelList(LowerIndex).Items(ListIndex - 1), LevelList(LowerIndex + 1))
				Next ListIndex
			Next LowerIndex
			
			DestList.Items.Clear()
			' Mode 0 shows only the direct parents. The label is set only when level 0 has
			' entries.
			If GlobalS.EcoControlRevUpperLevelsFlag = 0 Then
				
				For ListIndex = 1 To LevelList(0).Items.Count
					DestList.Items.Add(LevelList(0).Items(ListIndex - 1))
					
					
					WhatTypeOfLevelsLbl.Text = "Sub Assemblies Used In"
					
				Next ListIndex
				
			End If
			
			' Mode 1 interleaves every level. Each pass takes the first remaining entry of each
			' non-empty level, from 14 down to 0, removes it, and ends with a separator. For
			' example, with level 0 holding A and B and level 1 holding C, the output is C, A,
			' separator, B, separator. This empties the LevelList boxes.
			If GlobalS.EcoControlRevUpperLevelsFlag = 1 Then
				DestList.Items.Clear()
				' The test comes after the body, so at least one separator is added even when
				' every level is empty. In this mode DestList is therefore never empty.
				Do 
					For LowerIndex = 14 To 0 Step -1
						
						If LevelList(LowerIndex).Items.Count > 0 Then
							DestList.Items.Add(LevelList(LowerIndex).Items(0))
							LevelList(LowerIndex).Items.RemoveAt(0)
						End If
					Next 
					DestList.Items.Add("------------")
				Loop Until LevelListsEmpty()
				WhatTypeOfLevelsLbl.Text = "Upper Level Assemblies"
				
			End If
			
			If DestList.Items.Count > 0 Then
				' The arrays are sized from the row count, and index ListIndex - 1 matches the
				' DestList row. Separator rows are looked up like any other row.
				ReDim WareUsedNameAry(DestList.Items.Count)
				ReDim RevLevelAry(DestList.Items.Count)
				
				For ListIndex = 1 To DestList.Items.Count
					' The flag is held True during the lookups and cleared only after the frame is
					' shown. The SelectedIndex assignment below therefore runs with it False.
					GlobalS.DoNotExecFlag = True
					AssyName = CStr(DestList.Items(ListIndex - 1))
					
					WareUsedNameAry(ListIndex - 1) = MyAssyClass.GetAssemblyName1(AssyName)
					AssyRev = MyAssyClass.GetAssemblyRevision(AssyName)
					' A blank revision leaves that RevLevelAry slot unassigned rather than
					' empty-trimmed.
					If Len(VB.Trim(AssyRev)) > 0 Then
						RevLevelAry(ListIndex - 1) = VB.Trim(AssyRev)
					End If
				Next ListIndex
				
				DestList.Visible = True
				
				UpperLevelsFrame.Visible = True
				GlobalS.DoNotExecFlag = False
				DestList.SelectedIndex = 0
				
			Else
				
				Image3.Visible = False
				CurrentUpperLevelRevLbl.Text = ""
				
				UpperLevelNameLbl.Text = ""
				UpperLevelsFrame.Visible = False
			End If
			
		End With
		
		Cursor = System.Windows.Forms.Cursors.Default
	End Sub
	
	''' <summary>
	''' Returns True only when all fifteen levels, 0 through 14, have no entries.
	''' </summary>
	Private Function LevelListsEmpty() As Boolean
		Dim LevelIndex As Integer
		For LevelIndex = 0 To 14
			If LevelList(LevelIndex).Items.Count > 0 Then
				Return False
			End If
		Next LevelIndex
		Return True
	End Function
	
	''' <summary>
	''' The first click opens the stock number search and puts the entry fields in edit mode. The
	''' second click validates them and records an "Add" change item. From the search onward,
	''' BomEditDataFrame.Text is used as the stock number of the part being added.
	''' </summary>
	Private Sub AddBomItemCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddBomItemCmd.Click
		Dim StockNumSearchFrmInst As New StockNumSearchFrm
		Dim MyAssyClass As New VIC.AssemblyInfo
		Dim MyPurchaseClass As New VIC.PurchaseInfo
		Dim MyEcoClass As New VIC.ECOInfo
		
		Dim AssyName As String
		Dim LowestRev2 As String
		Dim Response As MsgBoxResult
		Dim ListIndex As Integer
		Dim PartRevDs As DataSet
		Dim I As Integer
		Dim CheckFlag As Boolean
		Dim ChangeItemFlag As Boolean
		
		
		
		If (AddBomItemCmd.Text = "Add B.O.M. Item") Or (AddBomItemCmd.Text = "Añadir Tema") Then
			
			' Set before the dialog opens so the search form can tell which form called it.
			GlobalS.CameFromWhatForm = "Eco"
			
			Cursor = System.Windows.Forms.Cursors.WaitCursor
			
			' If showing the dialog throws, a fresh search form is created and shown once more.
			Try
				StockNumSearchFrmInst.ShowDialog()
			Catch ex As Exception
				StockNumSearchFrmInst = New StockNumSearchFrm
				StockNumSearchFrmInst.ShowDialog()
			End Try
			
			Try
				StockNumSearchFrmInst = Nothing
			Catch e As Exception
				
			End Try
			
			
			Cursor = System.Windows.Forms.Cursors.Default
			
			
			' On cancel the caption is still the Add caption, so the next click starts over.
			If (GlobalS.CancelFlag = True) Then
				Exit Sub
			End If
			
			' If LanguageFlag is neither 0 nor 1, the caption is not changed and the button stays
			' in its Add state.
			If GlobalS.LanguageFlag = 0 Then
				AddBomItemCmd.Text = "Done"
			End If
			
			If GlobalS.LanguageFlag = 1 Then
				AddBomItemCmd.Text = "Completo"
			End If
			
			DBGrid1.Enabled = False
			EditBomItemCmd.Enabled = False
			DeleteBomItemCmd.Enabled = False
			EditLaborCmd.Enabled = False
			EditAssyTypeCmd.Enabled = False
			EditRevNum.Enabled = False
			EditOffsetDaysCmd.Enabled = False
			EditDropShipCmd.Enabled = False
			BomChangeRefDesRtxt.Text = ""
			ItemReasonRTxt.Text = ""
			BomChangeRefDesRtxt.ReadOnly = False
			ItemReasonRTxt.ReadOnly = False
			BomChangeRefDesRtxt.BackColor = System.Drawing.Color.LightYellow
			ItemReasonRTxt.BackColor = System.Drawing.Color.LightYellow
			BomChangeQtyTxt.Text = ""
			BomChangeQtyTxt.ReadOnly = False
			BomChangeQtyTxt.BackColor = System.Drawing.Color.PaleGoldenrod
			BomEditDataFrame.Visible = True
			
			' Proposes the next item number from the last one stored for this change order. For
			' example, a stored 40 gives 41.
			BomChangeItemNumTxt.Text = CStr(MyEcoClass.GetBOMNewLastItemNum(GlobalS.GlobalEcoNumber) + 1)
			BomChangeItemNumTxt.ReadOnly = False
			BomChangeItemNumTxt.BackColor = System.Drawing.Color.PaleGoldenrod
			BomEditDataFrame.Visible = True
			
			' A blank assembly revision means the part's revisions are taken from the Purchase
			' table. The non-null BuyForWhich values are listed, and the first one is preselected.
			LowestRev2 = MyAssyClass.GetAssemblyRevision(BomEditDataFrame.Text)
			If Len(VB.Trim(LowestRev2)) = 0 Then
				PartRevDs = MyPurchaseClass.GetALLPurchaseRevNum(BomEditDataFrame.Text)
				
				PartRevCmb.Items.Clear()
				CheckFlag = False
				For I = 1 To PartRevDs.Tables("Purchase").Rows.Count
					If GlobalS.CheckNull(PartRevDs.Tables("Purchase").Rows(I - 1).Item("BuyForWhich")) = False Then
						PartRevCmb.Items.Add(PartRevDs.Tables("Purchase").Rows(I - 1).Item("BuyForWhich"))
						If CheckFlag = False Then
							PartRevCmb.Text = PartRevDs.Tables("Purchase").Rows(I - 1).Item("BuyForWhich")
							CheckFlag = True
						End If
					End If
				Next I
				PartRevCmb.Visible = True
				PartRevCmb.BackColor = System.Drawing.Color.LightYellow
			Else
				PartRevCmb.Items.Clear()
				PartRevCmb.Items.Add(LowestRev2)
				PartRevCmb.Visible = True
				PartRevCmb.BackColor = System.Drawing.Color.LightYellow
			End If
			
			BomChangeQtyTxt.Focus()
			
		ElseIf (AddBomItemCmd.Text = "Done") Or (AddBomItemCmd.Text = "Completo") Then 
			' Failures of the quantity and item number checks exit while still in edit mode, so
			' the user can correct the field. Later rejections jump to ResetControls and leave
			' edit mode.
			If Len(VB.Trim(BomChangeQtyTxt.Text)) = 0 Then
				If GlobalS.LanguageFlag = 0 Then
					Response = MsgBox("Please Enter the Quantity", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Required")
				End If
				If GlobalS.LanguageFlag = 1 Then
					Response = MsgBox("Por favor, introduzca la cantidad", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
				End If
				BomChangeQtyTxt.Focus()
				Exit Sub
			End If
			
			If Not IsNumeric(BomChangeQtyTxt.Text) Then
				If GlobalS.LanguageFlag = 0 Then
					Response = MsgBox("Please Enter a Numeric Quantity", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Required")
				End If
				If GlobalS.LanguageFlag = 1 Then
					Response = MsgBox("Por favor, introduzca una cantidad numérica", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
				End If
				BomChangeQtyTxt.Focus()
				Exit Sub
			End If
			' IsNumeric accepts decimals, and CInt then rounds them. For example, "0.4" becomes 0
			' and is rejected, while "2.5" rounds to 2 and is stored as 2.
			If CInt(BomChangeQtyTxt.Text) = 0 Then
				If GlobalS.LanguageFlag = 0 Then
					Response = MsgBox("Please Enter a Quantity > 0 ", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Required")
				End If
				If GlobalS.LanguageFlag = 1 Then
					Response = MsgBox("Por favor, introduzca una cantidad > 0 ", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
				End If
				BomChangeQtyTxt.Focus()
				Exit Sub
			End If
			
			If Len(VB.Trim(BomChangeItemNumTxt.Text)) = 0 Then
				If GlobalS.LanguageFlag = 0 Then
					Response = MsgBox("Please Enter Item #", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Required")
				End If
				If GlobalS.LanguageFlag = 1 Then
					Response = MsgBox("Por favor, escriba Número", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
				End If
				BomChangeItemNumTxt.Focus()
				Exit Sub
			End If
			
			If Not IsNumeric(BomChangeItemNumTxt.Text) Then
				If GlobalS.LanguageFlag = 0 Then
					Response = MsgBox("Please Enter Numeric Item #", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Information Required")
				End If
				If GlobalS.LanguageFlag = 1 Then
					Response = MsgBox("Por favor, introduzca una numérica Tema Número", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Información requirió")
				End If
				BomChangeItemNumTxt.Focus()
				Exit Sub
			End If
			
			ChangeItemFlag = False
			' The ElseIf order decides which conflict is reported. Any existing Add or Delete row
			' for the same stock number is checked first, then an Add row with the same item
			' number. The first match ends the scan.
			For ListIndex = 1 To ECOChangeItemsDS.Tables("ECOChangeItems").Rows.Count
				If (ECOChangeItemsDS.Tables("ECOChangeItems").Rows(ListIndex - 1).Item("StockNum") = BomEditDataFrame.Text) And (ECOChangeItemsDS.Tables("ECOChangeItems").Rows(ListIndex - 1).Item("Function") = "Add") Then
					If GlobalS.LanguageFlag = 0 Then
						Response = MsgBox("This Part is already Listed in the E.C.O. to Add", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Use Edit Change to Change the Quantity")
					End If
					If GlobalS.LanguageFlag = 1 Then
						Response = MsgBox("Esta parte ya está en la lista I.C.O. A Añadir", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Utilice Editar cambio A Cambiar la Cantidad")
					End If
					GoTo ResetControls
					
				ElseIf (ECOChangeItemsDS.Tables("ECOChangeItems").Rows(ListIndex - 1).Item("StockNum") = BomEditDataFrame.Text) And (ECOChangeItemsDS.Tables("ECOChangeItems").Rows(ListIndex - 1).Item("Function") = "Delete") Then 
					If GlobalS.LanguageFlag = 0 Then
						Response = MsgBox("This Part is already Listed in the E.C.O. to Delete", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Use Edit Change to Change the Quantity")
					End If
					If GlobalS.LanguageFlag = 1 Then
						Response = MsgBox("Esta parte ya está en la lista I.C.O. A Eliminar", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Utilice Editar cambio A  Cambiar la Cantidad")
					End If
					GoTo ResetControls
					
				ElseIf (ECOChangeItemsDS.Tables("ECOChangeItems").Rows(ListIndex - 1).Item("ItemNum") = CInt(BomChangeItemNumTxt.Text)) And (ECOChangeItemsDS.Tables("ECOChangeItems").Rows(ListIndex - 1).Item("Function") = "Add") Then 
					If GlobalS.LanguageFlag = 0 Then
						Response = MsgBox("This Item # is already Listed in the E.C.O. to Add", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Please Change Item #")
					End If
					If GlobalS.LanguageFlag = 1 Then
						Response = MsgBox("Esta parte ya está en la lista I.C.O. A Añadir", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Por favor, Cambio Tema Número")
					End If
					GoTo ResetControls
					
				ElseIf (ECOChangeItemsDS.Tables("ECOChangeItems").Rows(ListIndex - 1).Item("ItemNum") = CInt(BomChangeItemNumTxt.Text)) And (ECOChangeItemsDS.Tables("ECOChangeItems").Rows(ListIndex - 1).Item("Function") = "Delete") Then 
					' An item number that this change order already deletes may be reused, so the
					' BOM item number check below is skipped.
					ChangeItemFlag = True
				End If
				
			Next ListIndex
			
			
			' If the part being added is listed as a parent of the current assembly, adding it
			' would make the assembly contain itself, so the add is refused.
			AssyName = GlobalS.GlobalAssemblyStockNum
			
			PartRevDs = MyAssyClass.FindWhereUsed(AssyName)
			AssyName = ""
			
			For I = 1 To PartRevDs.Tables("AssemblyMaster").Rows.Count
				AssyName = PartRevDs.Tables("AssemblyMaster").Rows(I - 1).Item("ParentAssemblyNumber")
				
				If PartRevDs.Tables("AssemblyMaster").Rows(I - 1).Item("ParentAssemblyNumber") = BomEditDataFrame.Text Then
					If GlobalS.LanguageFlag = 0 Then
						Response = MsgBox("Part # " & GlobalS.GlobalAssemblyStockNum & vbCr & "Is used in Assembly " & PartRevDs.Tables("AssemblyMaster").Rows(I - 1).Item("ParentAssemblyNumber"), MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "This Would Cause an Endless Loop, No Action Taken")
					End If
					If GlobalS.LanguageFlag = 1 Then
						Response = MsgBox("Parte Número " & GlobalS.GlobalAssemblyStockNum & vbCr & "Es utiliza en la Asamblea" & PartRevDs.Tables("AssemblyMaster").Rows(I - 1).Item("ParentAssemblyNumber"), MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Esto causa un bucle infinito No Acción Tomado")
					End If
					
					GoTo ResetControls
					
				End If
				
			Next I
			
			
			' Comparison ignores case, so "ab1" and "AB1" count as the same assembly. This path
			' also falls through to ResetControls.
			If UCase(BomEditDataFrame.Text) = UCase(GlobalS.GlobalAssemblyStockNum) Then
				If GlobalS.LanguageFlag = 0 Then
					Response = MsgBox("Cannot Add to itself", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "No Action Taken")
				End If
				If GlobalS.LanguageFlag = 1 Then
					Response = MsgBox("No se puede Añadir A la misma Asamblea ", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "No Acción Tomado")
				End If
				
				DispPartsList(GlobalS.GlobalAssemblyStockNum)
			Else
				' A part already in the bill of materials is not added again as a change item.
				If MyAssyClass.CheckIfChildPartNumberExists((GlobalS.GlobalAssemblyStockNum), (BomEditDataFrame.Text)) = True Then
					If GlobalS.LanguageFlag = 0 Then
						Response = MsgBox("This Part is already Listed in the B.O.M.", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Use Edit B.O.M. Item to Change the Quantity")
					End If
					If GlobalS.LanguageFlag = 1 Then
						Response = MsgBox("Esta parte ya está en la lista En la Lista de materiales", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Utilice Editar Tema A Cambio a la Cantidad")
					End If
				Else
					If ChangeItemFlag = False Then
						If MyAssyClass.CheckforValidItemNum((GlobalS.GlobalAssemblyStockNum), BomChangeItemNumTxt.Text) = False Then 
							If GlobalS.LanguageFlag = 0 Then
								Response = MsgBox("This Item # is already Listed in the B.O.M.", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Please Change Item #")
							End If
							If GlobalS.LanguageFlag = 1 Then
								Response = MsgBox("Este Tema Número is ya está en la lista En la Lista de materiales", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Por favor, Cambio Tema Número")
							End If
							GoTo ResetControls
						End If
						
						
					End If
					
					With MyEcoClass
						' The quantity and item number are stored through CInt, so they hold the
						' rounded values described above.
						.AddECOChangeItems((GlobalS.GlobalEcoNumber), CInt(BomChangeItemNumTxt.Text), (BomEditDataFrame.Text), "Add", (BomChangeRefDesRtxt.Text), CInt(BomChangeQtyTxt.Text), InventoryUnitsLbl.Text, BomChangeNameLbl.Text, (GlobalS.GlobalAssemblyStockNum), 0, "", 0, False, ItemReasonRTxt.Text, PartRevCmb.Text)
						' Records the item number just used, so the next proposal at the Add step
						' is one higher.
						.UpdateBOMNewLastItemNum((GlobalS.GlobalEcoNumber), CInt(BomChangeItemNumTxt.Text))
						
					End With
				End If
			End If
			
			
' Reached on success and on every GoTo rejection. It restores the read-only fields, colours,
' caption and buttons, and hides the part revision list.
ResetControls:
			GlobalS.DoNotExecFlag = False
			DBGrid1.Enabled = True
			DisplayGrid()
			
			' With no change rows left for the order, the edit data frame is hidden.
			If ECOChangeItemsDS.Tables("ECOChangeItems").Rows.Count < 1 Then
				BomEditDataFrame.Visible = False
			End If
			
			If GlobalS.LanguageFlag = 0 Then
				AddBomItemCmd.Text = "Add B.O.M. Item"
			End If
			
			If GlobalS.LanguageFlag = 1 Then
				AddBomItemCmd.Text = "Añadir Tema"
			End If
			
			EditBomItemCmd.Enabled = True
			DeleteBomItemCmd.Enabled = True
			EditLaborCmd.Enabled = True
			EditAssyTypeCmd.Enabled = True
			BomChangeRefDesRtxt.ReadOnly = True
			ItemReasonRTxt.ReadOnly = True
			EditRevNum.Enabled = True
			EditOffsetDaysCmd.Enabled = True
			EditDropShipCmd.Enabled = True
			BomChangeRefDesRtxt.BackColor = System.Drawing.Color.White
			ItemReasonRTxt.BackColor = System.Drawing.Color.White
			BomChangeQtyTxt.ReadOnly = True
			BomChangeQtyTxt.BackColor = System.Drawing.Color.White
			BomChangeItemNumTxt.ReadOnly = True
			BomChangeItemNumTxt.BackColor = System.Drawing.Color.White
			PartRevCmb.Visible = False
			
		End If
	End Sub
	
	''' <summary>
	''' Toggles between showing the BOM edit buttons and showing the item data frame. The edit and
	''' delete change buttons are disabled while the edit buttons are shown.
	''' </summary>
	Private Sub AddEcoChangeCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddEcoChangeCmd.Click
		
		If (AddEcoChangeCmd.Text = "Add Change") Or (AddEcoChangeCmd.Text = "Añadir Cambio") Then
			If GlobalS.LanguageFlag = 0 Then
				AddEcoChangeCmd.Text = "Done"
			End If
			
			If GlobalS.LanguageFlag = 1 Then
				AddEcoChangeCmd.Text = "Completo"
			End If
			EditEcoChangeCmd.Enabled = False
			DeleteEcoChangeCmd.Enabled = False
			BomEditControlsFrame.Visible = True
			BomEditDataFrame.Visible = False
			
		ElseIf (AddEcoChangeCmd.Text = "Done") Or (AddEcoChangeCmd.Text = "Completo") Then 
			
			If GlobalS.LanguageFlag = 0 Then
				' Finishing is refused while any BOM edit button still shows its Done caption in
				' the current language, so a pending edit must be completed first.
				If (AddBomItemCmd.Text = "Done") Or (EditBomItemCmd.Text = "Done") Or (EditLaborCmd.Text = "Done") Or (EditAssyTypeCmd.Text = "Done") Or (EditLaborCmd.Text = "Done") Or (EditAssyTypeCmd.Text = "Done") Or (EditRevNum.Text = "Done") Or (EditOffsetDaysCmd.Text = "Done") Or (EditDropShipCmd.Text = "Done") Then
					Exit Sub
					
				End If
			End If
			If GlobalS.LanguageFlag = 1 Then
				If (AddBomItemCmd.Text = "Completo") Or (EditBomItemCmd.Text = "Completo") Or (EditLaborCmd.Text = "Completo") Or (EditAssyTypeCmd.Text = "Completo") Or (EditLaborCmd.Text = "Completo") Or (EditAssyTypeCmd.Text = "Completo") Or (EditRevNum.Text = "Completo") Or (EditOffsetDaysCmd.Text = "Completo") Or (EditDropShipCmd.Text = "Completo") Then
					Exit Sub
					
				End If
			End If
			
			If GlobalS.LanguageFlag = 0 Then
				AddEcoChangeCmd.Text = "Add Change"
			End If
			
			If GlobalS.LanguageFlag = 1 Then
				AddEcoChangeCmd.Text = "Añadir Cambio"
			End If
			
			EditEcoChangeCmd.Enabled = True
			DeleteEcoChangeCmd.Enabled = True
			BomEditControlsFrame.Visible = False
			BomEditDataFrame.Visible = True
			
		End If
	End Sub
End Class
