' Drives a planning form that lists the assemblies on the current plan order, adds new ones, and
' shows part shortages for the order. DispPlanItemList loads the order's items into
' CurrentPlanItemsDs and fills PlanItemList in row order, so a list index is also a dataset row
' index; the selection handler depends on that. AddItemCmd_Click works in two clicks: the first
' unlocks the entry fields, and the "Done" click saves through PlanInfo, rebuilds the BOM snapshot
' and reloads the list. DisplayPlanItemShortage reads the shortage rows for
' GlobalS.GlobalPlanOrderNum and takes part descriptions from one full inventory read.
' GlobalS.DoNotExecFlag mutes the PlanItemList handler while lists are filled by code, and
' NeedToClearShortageFlag records that the shortage panel holds data.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Imports AllaTo.PRIDANIA
Partial Friend Class PlanningFrm
	Inherits System.Windows.Forms.Form
	
	
	
	'strictly reserved for the VB6 Framework
	Public Shared Property DefInstance() As PlanningFrm
		Get
			' A new form is built when none exists yet or the last one was closed and disposed, so
			' the getter never returns a disposed instance; m_InitializingDefInstance is True only
			' while the constructor runs.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New PlanningFrm()
				m_InitializingDefInstance = False
			End If
			Return m_vb6FormDefInstance
		End Get
		Set
			' Assigning Nothing here makes the next Get build a fresh form.
			m_vb6FormDefInstance = Value
		End Set
	End Property
	'end of VB6 Framework code
	
	
	Public Property IsInitializing() As Boolean
		Get
			' Every CheckedChanged and SelectedIndexChanged handler in this form reads this flag
			' on DefInstance and returns at once while it is True.
			IsInitializing = m_IsInitializing
		End Get
		Set(ByVal value As Boolean)
			m_IsInitializing = value
		End Set
	End Property
	
	
	
	''' <summary>
	''' Takes the first row of the last open purchase for the part. The labels are blanked first,
	''' and when there is no open purchase the on-order label shows "0" rather than staying blank.
	''' </summary>
	Sub CheckAndDispOpenPo(ByVal PartNum As String)
		
		Dim PurchaseDs As DataSet
		Dim curQtyOnOrder As Integer
		Dim Purchase As PurchaseInfo
		
		Purchase = New PurchaseInfo
		
		PoNumLbl.Text = ""
		ShipDateLbl.Text = ""
		QtyOnOrderLbl.Text = ""
		PurchaseDs = Purchase.GetLastOpenPurchaseInfo(PartNum)
		
		If PurchaseDs.Tables("Purchase").Rows.Count > 0 Then
			' On-order quantity is the ordered Qty less the three received amounts, e.g. Qty 100
			' with 40, 25 and 0 received gives 35.
			curQtyOnOrder = PurchaseDs.Tables("Purchase").Rows(0).Item("Qty") - (PurchaseDs.Tables("Purchase").Rows(0).Item("QtyRecv1") + PurchaseDs.Tables("Purchase").Rows(0).Item("QtyRecv2") + PurchaseDs.Tables("Purchase").Rows(0).Item("QtyRecv3"))
			QtyOnOrderLbl.Text = CStr(curQtyOnOrder)
			If Not GlobalS.CheckNull(PurchaseDs.Tables("Purchase").Rows(0).Item("DateShip")) Then
				ShipDateLbl.Text = Format(PurchaseDs.Tables("Purchase").Rows(0).Item("DateShip"), GlobalS.ComputerDateFormat)
			Else
				ShipDateLbl.Text = ""
			End If
			If Not GlobalS.CheckNull(PurchaseDs.Tables("Purchase").Rows(0).Item("PoNum")) Then
				PoNumLbl.Text = Trim(PurchaseDs.Tables("Purchase").Rows(0).Item("PoNum"))
			Else
				PoNumLbl.Text = ""
			End If
		Else 'no PO
			PoNumLbl.Text = ""
			ShipDateLbl.Text = ""
			QtyOnOrderLbl.Text = "0"
		End If
		
	End Sub
	
	''' <summary>
	''' Lowering NeedToClearShortageFlag here stops the PlanItemList handler from clearing the panel
	''' a second time.
	''' </summary>
	Sub ClearPartShortageList()
		
		PartShortageLst.Items.Clear()
		QtyInStockLbl.Text = ""
		QtyShortLbl.Text = ""
        PoNumLbl.Text = ""
        ShipDateLbl.text = ""
		ManfPartNumLbl.Text = ""
		QtyOnOrderLbl.Text = ""
		Picture2.Visible = False
		NeedToClearShortageFlag = False
		
	End Sub
	
	''' <summary>
	''' IncludeLevelsChk is left as it is; only the list, the text boxes and both pictures are
	''' reset.
	''' </summary>
	Sub ClearPlanItemList()
		
		PlanItemList.Items.Clear()
		PlanItemQtyTxt.Text = ""
		PlanItemRevTxt.Text = ""
		PlanCommentTxt.Text = ""
		Picture2.Visible = False
		Picture3.Visible = False
		
	End Sub
	
	
	''' <summary>
	''' With sub-levels, AssemblyInfo first fills SubLevelLst and SubLevelQtyLst for the assembly,
	''' and CreateBomSnapShot2 then reads those lists. Without them, CreateBomSnapShot1 works on the
	''' assembly alone. Both calls take the quantity from PlanItemQtyTxt.Text through CInt, so that
	''' box must hold a whole number when this runs.
	''' </summary>
	Sub CreateBOMSnapShot(ByVal AssyNum As String, ByVal Qty As Integer, ByVal IncludeSublevel As Boolean)
		
		Dim Plan As PlanInfo
		
		Plan = New PlanInfo
		
		Dim Assy As AssemblyInfo
		
		Assy = New AssemblyInfo
		
		If IncludeSublevel = True Then
			Assy.FillSubLevelList((AssyNum), SubLevelLst, SubLevelQtyLst, ProgressBar1)
			Plan.CreateBomSnapShot2((GlobalS.GlobalPlanOrderNum), IncludeSublevel, CInt(PlanItemQtyTxt.Text), ProgressBar1, SubLevelLst, SubLevelQtyLst, AssyNum)
		Else
			Plan.CreateBomSnapShot1((GlobalS.GlobalPlanOrderNum), AssyNum, IncludeSublevel, CInt(PlanItemQtyTxt.Text), ProgressBar1)
		End If
	End Sub
	
	
	'This sub displays the shortage for all the parts in the current assemblies
	'on the order. Only those with a qty are displayed
	
	Sub DisplayPlanItemShortage()
		Dim Filter As String
		Dim Sort As String
		Dim FoundRows() As DataRow
		
		Dim PartNum As String
		Dim PartDes As String
		Dim SpaceLen As Integer
		Dim TempStr As String
		
		Dim Inventory As InventoryInfo
		
		Dim Plan As PlanInfo
		
		Plan = New PlanInfo
		
		Inventory = New InventoryInfo
		
		Dim InventoryDs As DataSet
		
		' With no plan item text selected, nothing is cleared or reloaded.
		If Len(Trim(PlanItemList.Text)) < 1 Then Exit Sub
		
		ClearPartShortageList()
		
		InventoryDs = Inventory.GetAllInventoryInfo
		Sort = "PlanOrderNum" ' the column to use to sort
		' The Plan row for the current order supplies the date the shortage was last calculated,
		' shown in the frame title; PlanDs must already hold a "Plan" table.
		Filter = "PlanOrderNum LIKE '" & GlobalS.GlobalPlanOrderNum & "'"
		FoundRows = PlanDs.Tables("Plan").Select(Filter, Sort)
		If FoundRows.GetUpperBound(0) > -1 Then
			PartShortFrame.Text = "Part Shortage as of : " & Format(FoundRows(0).Item("ShortageDateCalc"), GlobalS.ComputerDateFormat)
		End If
		
		' Set so that picking another plan item clears this shortage list before that item's
		' fields are shown.
		NeedToClearShortageFlag = True
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		CurrentShortPartsDs = Plan.GetPlanShortageInfo(GlobalS.GlobalPlanOrderNum)
		ProgressBar1.Visible = True
		
		DisplayShortageCmd.Enabled = False
		
		If CurrentShortPartsDs.Tables("PlanShortage").Rows.Count > 0 Then
			ProgressBar1.Maximum = CurrentShortPartsDs.Tables("PlanShortage").Rows.Count
			' Raised while the list is filled and its first entry selected, then lowered at the
			' end; the PlanItemList handler returns at once while it is set.
			GlobalS.DoNotExecFlag = True
			Dim Qty As Integer
			Dim Cnt As Integer
			' The count runs from 1 so that ProgressBar1.Value reaches Maximum on the last row;
			' rows are read at Cnt - 1.
			For Cnt = 1 To CurrentShortPartsDs.Tables("PlanShortage").Rows.Count
				ProgressBar1.Value = Cnt
				' Only rows with a positive QtyShort are listed; zero or negative shortages are
				' skipped.
				If CurrentShortPartsDs.Tables("PlanShortage").Rows.Item(Cnt - 1).Item("QtyShort") > 0 Then
					
					Sort = "StockNum" ' the column to use to sort
					Filter = "StockNum LIKE '" & CurrentShortPartsDs.Tables("PlanShortage").Rows.Item(Cnt - 1).Item("ChildPartNum") & "'"
					
					' Descriptions come from the inventory read once before the loop; a part
					' missing from it, or one with no description, is listed with a blank
					' description.
					FoundRows = InventoryDs.Tables("Inventory").Select(Filter, Sort)
					If FoundRows.GetUpperBound(0) > -1 Then
						If Not GlobalS.CheckNull(FoundRows(0).Item("PartDescription")) Then
							PartDes = Trim(FoundRows(0).Item("PartDescription"))
						Else
							PartDes = ""
						End If
					Else
						PartDes = ""
					End If
					' Pads the part number to 25 characters so descriptions line up: "AB-1234" (7
					' characters) gets 18 spaces, and a part number of 25 or more characters still
					' gets one space.
					SpaceLen = 25 - Len(Trim(CurrentShortPartsDs.Tables("PlanShortage").Rows.Item(Cnt - 1).Item("ChildPartNum")))
					If SpaceLen < 1 Then SpaceLen = 1
					TempStr = Trim(CurrentShortPartsDs.Tables("PlanShortage").Rows.Item(Cnt - 1).Item("ChildPartNum")) & Space(SpaceLen) & PartDes
					PartShortageLst.Items.Add((TempStr))
				End If
				
			Next Cnt
			If PartShortageLst.Items.Count > 0 Then
				PartShortageLst.SelectedIndex = 0
			End If
			GlobalS.DoNotExecFlag = False
		End If
		DisplayShortageCmd.Enabled = True
		PartShortFrame.Visible = True
		ProgressBar1.Visible = False
		Me.Cursor = System.Windows.Forms.Cursors.Default
		
	End Sub
	
	''' <summary>
	''' Rows are added in dataset order, so PlanItemList.SelectedIndex matches the row index in
	''' CurrentPlanItemsDs. An empty result leaves the list cleared and restores the cursor before
	''' returning.
	''' </summary>
	Sub DispPlanItemList(ByVal Number As String)
		
		Dim Plan As PlanInfo
        Dim CntMax As Integer
		Dim Length As Integer
		Dim TempStr As String
        Dim AsyNum As String
        Dim Assembly As String
		Plan = New PlanInfo
		
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		PlanItemList.Items.Clear()
		ClearPlanItemList()
		
		CurrentPlanItemsDs = Plan.GetPlanItemsInfo(Number)
		
		If CurrentPlanItemsDs.Tables("PlanItems").Rows.Count < 1 Then
			Me.Cursor = System.Windows.Forms.Cursors.Default
			Exit Sub
		End If
		
		For CntMax = 1 To CurrentPlanItemsDs.Tables("PlanItems").Rows.Count
			
			
			If Not GlobalS.CheckNull(CurrentPlanItemsDs.Tables("PlanItems").Rows.Item(CntMax - 1).Item("AssemblyName")) Then
				Assembly = CurrentPlanItemsDs.Tables("PlanItems").Rows.Item(CntMax - 1).Item("AssemblyName")
			Else
				Assembly = ""
			End If
			
			If Not GlobalS.CheckNull(CurrentPlanItemsDs.Tables("PlanItems").Rows.Item(CntMax - 1).Item("AssemblyNum")) Then
				AsyNum = CurrentPlanItemsDs.Tables("PlanItems").Rows.Item(CntMax - 1).Item("AssemblyNum")
			Else
				AsyNum = ""
			End If
			
			' Unlike the shortage list, a long number here gets no separating space, because
			' Length is clamped to 0; "ASM-100" gets 18 spaces, and every line starts with two
			' spaces.
			Length = 25 - Len(Trim(AsyNum))
			If Length < 1 Then Length = 0
			TempStr = "  " & AsyNum & Space(Length) & Assembly
			' Raised before the first Add, so the selection events from filling the list and from
			' setting index 0 are ignored; row 0's fields are filled directly below instead, and
			' the flag is lowered after that.
			GlobalS.DoNotExecFlag = True
			
			PlanItemList.Items.Add((TempStr))
			
		Next CntMax
		
		If CurrentPlanItemsDs.Tables("PlanItems").Rows.Count > 0 Then
			PlanItemList.SelectedIndex = 0
			PlanItemQtyTxt.Text = CurrentPlanItemsDs.Tables("PlanItems").Rows.Item(0).Item("ItemQty")
			If Not GlobalS.CheckNull(CurrentPlanItemsDs.Tables("PlanItems").Rows.Item(0).Item("RevNum")) Then
				PlanItemRevTxt.Text = Trim(CurrentPlanItemsDs.Tables("PlanItems").Rows.Item(0).Item("RevNum"))
			Else
				PlanItemRevTxt.Text = ""
			End If
			If Not GlobalS.CheckNull(CurrentPlanItemsDs.Tables("PlanItems").Rows.Item(0).Item("ItemComment")) Then
				PlanCommentTxt.Text = Trim(CurrentPlanItemsDs.Tables("PlanItems").Rows.Item(0).Item("ItemComment"))
			Else
				PlanCommentTxt.Text = ""
			End If
			If Not GlobalS.CheckNull(CurrentPlanItemsDs.Tables("PlanItems").Rows.Item(0).Item("AssemblyNum")) Then
				' The trimmed assembly number is stored in GlobalS.PictureFilename and then handed
				' to Image.FindImage together with Picture3.
				GlobalS.PictureFilename = Trim(CurrentPlanItemsDs.Tables("PlanItems").Rows.Item(0).Item("AssemblyNum"))
				Image.FindImage(Picture3, GlobalS.PictureFilename)
			Else
				Picture3.Visible = False
			End If
			If CurrentPlanItemsDs.Tables("PlanItems").Rows.Item(0).Item("IncludeLevels") = True Then
				IncludeLevelsChk.Checked = True
			Else
				IncludeLevelsChk.Checked = False
			End If
		End If
		GlobalS.DoNotExecFlag = False
		GlobalS.NeedToClearFlag = True
		Me.Cursor = System.Windows.Forms.Cursors.Default
		
	End Sub
	
	''' <summary>
	''' Returns without change during form setup, while DoNotExecFlag is set, when nothing is
	''' selected, or when no items are loaded; otherwise it reads the dataset row at the selected
	''' index.
	''' </summary>
	Private Sub PlanItemList_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PlanItemList.SelectedIndexChanged
		If DefInstance.IsInitializing Then Exit Sub
		If GlobalS.DoNotExecFlag = True Then Exit Sub
		
		If PlanItemList.SelectedIndex = -1 Then
			Picture3.Visible = False
			Exit Sub
		End If
		If CurrentPlanItemsDs.Tables("PlanItems").Rows.Count < 1 Then
			Picture3.Visible = False
			Exit Sub
		End If
		' A shortage list that is showing belongs to the item selected before, so it is cleared
		' and its frame hidden.
		If NeedToClearShortageFlag = True Then
			ClearPartShortageList()
			PartShortFrame.Visible = False
		End If
		PlanItemQtyTxt.Text = CurrentPlanItemsDs.Tables("PlanItems").Rows.Item(PlanItemList.SelectedIndex).Item("ItemQty")
		If Not GlobalS.CheckNull(CurrentPlanItemsDs.Tables("PlanItems").Rows.Item(PlanItemList.SelectedIndex).Item("RevNum")) Then
			PlanItemRevTxt.Text = Trim(CurrentPlanItemsDs.Tables("PlanItems").Rows.Item(PlanItemList.SelectedIndex).Item("RevNum"))
		Else
			PlanItemRevTxt.Text = ""
		End If
		If Not GlobalS.CheckNull(CurrentPlanItemsDs.Tables("PlanItems").Rows.Item(PlanItemList.SelectedIndex).Item("ItemComment")) Then
			PlanCommentTxt.Text = Trim(CurrentPlanItemsDs.Tables("PlanItems").Rows.Item(PlanItemList.SelectedIndex).Item("ItemComment"))
		Else
			PlanCommentTxt.Text = ""
		End If
		If Not GlobalS.CheckNull(CurrentPlanItemsDs.Tables("PlanItems").Rows.Item(PlanItemList.SelectedIndex).Item("AssemblyNum")) Then
			GlobalS.PictureFilename = Trim(CurrentPlanItemsDs.Tables("PlanItems").Rows.Item(PlanItemList.SelectedIndex).Item("AssemblyNum"))
			Image.FindImage(Picture3, GlobalS.PictureFilename)
		Else
			Picture3.Visible = False
		End If
		If CurrentPlanItemsDs.Tables("PlanItems").Rows.Item(PlanItemList.SelectedIndex).Item("IncludeLevels") = True Then
			IncludeLevelsChk.Checked = True
		Else
			IncludeLevelsChk.Checked = False
		End If
		
	End Sub
	
	
	Sub AddToBOMSnapShot(ByVal AssyNum As String)
		Dim Plan As PlanInfo
		
		Plan = New PlanInfo
		
	End Sub
	
	''' <summary>
	''' Hands the current order, the assembly and the first LvlList entry to PlanInfo, with
	''' ProgressBar1 for progress.
	''' </summary>
	Sub RemoveFromBOMSnapShot(ByVal AssyNum As String)
		Dim Plan As PlanInfo
		
		Plan = New PlanInfo
		
		Plan.RemoveFromBOMSnapShot((GlobalS.GlobalPlanOrderNum), AssyNum, ProgressBar1, LvlList(0))
	End Sub
	
	''' <summary>
	''' Unlike RemoveFromBOMSnapShot, no LvlList entry is passed.
	''' </summary>
	Sub DeleteFromBOMSnapShot(ByVal AssyNum As String)
		
		Dim Plan As PlanInfo
		
		Plan = New PlanInfo
		
		Plan.DeleteFromBOMSnapShot((GlobalS.GlobalPlanOrderNum), AssyNum, ProgressBar1)
	End Sub
	
	''' <summary>
	''' Needs a selection in SearchAsyLst. Depending on the search option, the list text is either
	''' the assembly number or its name, and NameLbl holds the other.
	''' </summary>
	Private Sub AddItemCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddItemCmd.Click
		
		Dim AsyName As String
		Dim AsyNum As String
		Dim PActions As DataSet
		Dim IsThereMore As Boolean
		Dim CurrentRow As Integer
		Dim LastRow As Integer
		Dim CntrlNum As Integer
		Dim curStockNum As String
		Dim oldStockNum As String
		Dim FoundRows() As DataRow
		Dim Filter As String
		Dim Sort As String
		Dim Response As MsgBoxResult
		
		'Initialize variables
		
		Dim Plan As PlanInfo
		
		Dim b2 As Boolean
		
		Plan = New PlanInfo
		
		If SearchAsyLst.SelectedIndex = -1 Then Exit Sub
		If Len(Trim(SearchAsyLst.Text)) < 1 Then
			EnterAsyTxt.Focus()
			Beep()
			Exit Sub
		End If
		If AssyNumOpt.Checked = True Then
			AsyNum = Trim(SearchAsyLst.Text)
			AsyName = Trim(NameLbl.Text)
		End If
		If AssyNameOpt.Checked = True Then
			AsyNum = Trim(NameLbl.Text)
			AsyName = Trim(SearchAsyLst.Text)
		End If
		' An assembly already on the plan is rejected; the check runs on both clicks.
		If CurrentPlanItemsDs.Tables("PlanItems").Rows.Count > 0 Then
			' Does this new assembly already exist in the list
			Sort = "AssemblyNum" ' the column to use to sort
			Filter = "AssemblyNum LIKE '" & AsyNum & "'"
			FoundRows = CurrentPlanItemsDs.Tables("PlanItems").Select(Filter, Sort)
			If FoundRows.GetUpperBound(0) > -1 Then 'found one
				Response = MsgBox("Please Select a Different Assembly", MsgBoxStyle.Critical, "Duplicate Assembly #")
				Exit Sub
			End If
		End If
		
		'check to see if this is adding or changing a stockitem.
		' - if this is Add Item then data should be entered into the box and changged
		'to Done.
		If AddItemCmd.Text = "Add Item" Then 'initial hit
			' Locks the grid, the search controls and the other edit buttons, so the chosen
			' assembly cannot change between the two clicks; quantity defaults to 1.
			AddItemCmd.Text = "Done"
			DBGrid1.Enabled = False
			Frame1.Enabled = False
			EditItemCmd.Enabled = False
			RemoveItemCmd.Enabled = False
			PlanItemQtyTxt.Text = "1"
			' &HC0FFFF is a light yellow that marks fields open for entry; the system Window and
			' button-face colors (SystemColors) are used when they are locked
			' again.
			PlanItemQtyTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			PlanItemQtyTxt.ReadOnly = False
			PlanCommentTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			PlanCommentTxt.ReadOnly = False
			PlanCommentTxt.Text = ""
			PlanItemRevTxt.TabStop = False
			AssySearchByFrame.Enabled = False
			RefineAsyCmd.Enabled = False
			SearchAsyLst.Enabled = False
			EnterAsyTxt.Enabled = False
			IncludeLevelsChk.Enabled = True
			IncludeLevelsChk.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
			' The revision comes from the SearchBOMDs row at the same index as the SearchAsyLst
			' selection, so that list and the AssemblyName table must stay in the same order.
			If Not GlobalS.CheckNull(SearchBOMDs.Tables("AssemblyName").Rows.Item(SearchAsyLst.SelectedIndex).Item("RevNum")) Then
				PlanItemRevTxt.Text = SearchBOMDs.Tables("AssemblyName").Rows.Item(SearchAsyLst.SelectedIndex).Item("RevNum")
			Else
				PlanItemRevTxt.Text = ""
			End If
			PlanItemQtyTxt.Focus()
			Exit Sub
		End If
		If AddItemCmd.Text = "Done" Then
			' A non-numeric or zero quantity ends the click with the fields still open for entry.
			If Not IsNumeric(PlanItemQtyTxt.Text) OrElse Val(PlanItemQtyTxt.Text) = 0 Then Exit Sub
			If AssyNumOpt.Checked = True Then
				' Locals do not survive from the first click, so the number and name are read
				' again here.
				AsyNum = Trim(SearchAsyLst.Text)
				AsyName = Trim(NameLbl.Text)
			End If
			If AssyNameOpt.Checked = True Then
				AsyNum = Trim(NameLbl.Text)
				AsyName = Trim(SearchAsyLst.Text)
			End If
			' A blank number returns before any control is unlocked or any data saved.
			If Len(Trim(AsyNum)) < 1 Then Exit Sub
			AddItemCmd.Text = "Add Item"
			Frame1.Enabled = True
			EditItemCmd.Enabled = True
			RemoveItemCmd.Enabled = True
			PlanItemQtyTxt.BackColor = System.Drawing.SystemColors.Window
			PlanItemQtyTxt.ReadOnly = True
			PlanCommentTxt.BackColor = System.Drawing.SystemColors.Window
			PlanCommentTxt.ReadOnly = True
			PlanItemRevTxt.TabStop = True
			AssySearchByFrame.Enabled = True
			RefineAsyCmd.Enabled = True
			SearchAsyLst.Enabled = True
			EnterAsyTxt.Enabled = True
			DBGrid1.Enabled = True
			IncludeLevelsChk.Enabled = False
			IncludeLevelsChk.BackColor = System.Drawing.SystemColors.Control
			Dim tempQty As Integer
			' The saves run in a fixed order: add the item, recalculate the shortage date, disable
			' the shortage buttons, build the snapshot, then reload the list so the new row
			' appears and list and dataset indexes line up again.
			tempQty = CInt(PlanItemQtyTxt.Text)
			Plan.AddPlanItem((GlobalS.GlobalPlanOrderNum), AsyNum, AsyName, PlanItemRevTxt.Text, CInt(PlanItemQtyTxt.Text), PlanCommentTxt.Text, IncludeLevelsChk.Checked)
			Call Plan.EditPlanShortageDateCalc((GlobalS.GlobalPlanOrderNum))
			DisplayShortageCmd.Enabled = False
			PrintShortageCmd.Enabled = False
			CreateBOMSnapShot(AsyNum, tempQty, IncludeLevelsChk.Checked)
			DispPlanItemList(GlobalS.GlobalPlanOrderNum)
			Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
			ProgressBar1.Visible = True
			ProgressBar1.Visible = False
			Me.Cursor = System.Windows.Forms.Cursors.Default
			GlobalS.DoNotExecFlag = False
			Exit Sub
		End If
		
	End Sub
	
	Private Sub AllShortagesOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AllShortagesOpt.CheckedChanged
		If DefInstance.IsInitializing Then Exit Sub
		' The handler fires on both checking and unchecking; only the checked state acts, and
		' LeadTimeTxt is not shown again here.
		If eventSender.Checked Then
			
			If AllShortagesOpt.Checked Then
				LeadTimeTxt.Visible = False
			End If
			
		End If
	End Sub
	
	Private Sub AssyNameOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AssyNameOpt.CheckedChanged
		If DefInstance.IsInitializing Then Exit Sub
		' Switching search mode clears the input and results, since entries from the other mode
		' would put number and name in the wrong places for AddItemCmd_Click.
		If eventSender.Checked Then
			
			EnterAsyTxt.Text = ""
			NameLbl.Text = ""
			SearchAsyLst.Items.Clear()
			EnterAsyTxt.Visible = True
			EnterAsyTxt.Text = ""
			SearchAsyLst.Visible = True
			EnterAsyTxt.Focus()
			
		End If
	End Sub
	
	Private Sub AssyNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AssyNumOpt.CheckedChanged
		If DefInstance.IsInitializing Then Exit Sub
		' Same reset as the name option: list entries found by name would be read as numbers here.
		If eventSender.Checked Then
			
			EnterAsyTxt.Text = ""
			NameLbl.Text = ""
			SearchAsyLst.Items.Clear()
			EnterAsyTxt.Visible = True
			EnterAsyTxt.Text = ""
			SearchAsyLst.Visible = True
			EnterAsyTxt.Focus()
			
		End If
	End Sub
	
End Class
