' Builds the filtered shortage report for the current plan and sets up the plan grid on the
' planning form. The print handler loads the shortage rows for GlobalPlanOrderNum and tests each
' row against the print options on the form. It copies the rows that pass into a blank table, then
' sets the shared PrintReportName and PrintDt before showing a PrintPortrait form. The other
' handlers toggle option controls, remove a plan item and reload the item list, and copy the
' assembly chosen in the search list into the shared Global variables. SetupGrid styles and binds
' the "Plan" table of PlanDs, and DisplayGrid only rebinds it, so both need PlanDs to already hold
' that table.
#Region "Imports"
Imports System.Data.SqlClient
Imports AllaTo.PRIDANIA
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
#End Region

Partial Friend Class PlanningFrm
	Inherits System.Windows.Forms.Form
	'============================================================
	'=============================================================
#Region "MyBlock"
#Region "Routines"
#Region "Print Shortage Report"
	''' <summary>
	''' Handles both print buttons. GoodBomItem starts True for each shortage row, and the option
	''' checks below can only clear it. Only rows still True are copied into the output table, along
	''' with header values taken from the selected plan row and text that describes the chosen
	''' options.
	''' </summary>
	Private Sub PrintShortageCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintShortageCmd.Click, PrintCmd.Click
		Dim PlanInfo As New VIC.PlanInfo
		Dim PurchaseInfo As New VIC.PurchaseInfo
		Dim PlanShortageFormDs As DataSet
		Dim PlanShortageForm2 As Windows.Forms.Form
		Dim PlanShortageForm2Table As DataTable
		Dim PlanShortageForm2Rows As DataRowCollection
		
		Dim PlanShortage2DR As DataRow
		Dim GetReply As MsgBoxResult
		Dim i As Integer
		Dim IncludeWip As String
		Dim ShortDateCalcMemo As String
		Dim DateCreatedMemo As String
		Dim GoodBomItem As Boolean
		Dim GotPoData As Boolean
		
		' The print form is created before validation, but it is shown only at the end, so an
		' early Exit Sub simply discards it.
		PlanShortageForm2 = New PrintPortrait
		
		If LeadTimeOpt.Checked = True And Len(Trim(LeadTimeTxt.Text)) < 1 Then
			GetReply = MsgBox("Please Enter Lead Time Weeks", MsgBoxStyle.Critical, "Information Needed")
			LeadTimeTxt.Focus()
			Exit Sub
		End If
		' Without this check, CSng(LeadTimeTxt.Text) in the lead-time filter would throw on text
		' that is not a number.
		If LeadTimeOpt.Checked = True And IsNumeric(LeadTimeTxt.Text) = False Then
			GetReply = MsgBox("Please Enter Numeric Lead Time Weeks", MsgBoxStyle.Critical, "Information Needed")
			LeadTimeTxt.Focus()
			Exit Sub
		End If
		
		PlanShortageFormDs = PlanInfo.GetPlanShortageInfo(GlobalPlanOrderNum)
		
		' Exits before the cursor, progress bar and button are changed, so nothing needs restoring
		' when the plan has no shortage rows.
		If (PlanShortageFormDs.Tables("PlanShortage").Rows.Count < 1) Then Exit Sub
		
		PlanShortageForm2Table = PlanInfo.CreateBlankShortlistDT
		PlanShortageForm2Rows = PlanShortageForm2Table.Rows
		
		' The loop sets Value from 1 up to the row count, so the bar ends exactly full. For
		' example, 40 rows give Maximum 40, and the last Value is 40.
		ProgressBar1.Maximum = PlanShortageFormDs.Tables("PlanShortage").Rows.Count
		ProgressBar1.Visible = True
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		Me.PrintShortageCmd.Enabled = False
		
		' CurrentRowIndex is used directly as an index into the Plan table, which relies on
		' SetupGrid turning off sorting so that grid order matches table order. A null date
		' becomes an empty string instead of formatted text.
		If Not CheckNull(PlanDs.Tables("Plan").Rows(DBGrid1.CurrentRowIndex).Item("ShortageDateCalc")) = True Then
			ShortDateCalcMemo = Format(PlanDs.Tables("Plan").Rows(DBGrid1.CurrentRowIndex).Item("ShortageDateCalc"), ComputerDateFormat)
		Else
			ShortDateCalcMemo = ""
		End If
		
		If Not CheckNull(PlanDs.Tables("Plan").Rows(DBGrid1.CurrentRowIndex).Item("DateCreated")) = True Then
			DateCreatedMemo = Format(PlanDs.Tables("Plan").Rows(DBGrid1.CurrentRowIndex).Item("DateCreated"), ComputerDateFormat)
		Else
			DateCreatedMemo = ""
		End If
		
		
		' The loop counter is 1-based for the progress bar, so every row is read with i - 1.
		For i = 1 To PlanShortageFormDs.Tables("PlanShortage").Rows.Count
			GoodBomItem = True
			
			' These shared open-PO values are reset for every row, so a row with null memo fields
			' does not print the previous row's PO number, quantity, ship date or lead time.
			GlobalGetOpenPoPoNumMemo = ""
			GlobalGetOpenPoQtyOnOrderMemo = ""
			GlobalGetOpenPoShipDateMemo = ""
			GlobalGetOpenPoTotQty = 0
			GlobalGetOpenPoLeadTimeMemo = ""
			
			ProgressBar1.Value = i
			
			If Not CheckNull(PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("LeadTimeMemo")) = True Then
				GlobalGetOpenPoLeadTimeMemo = Trim(PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("LeadTimeMemo"))
			End If
			If Not CheckNull(PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("PoNumMemo")) = True Then
				GlobalGetOpenPoPoNumMemo = Trim(PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("PoNumMemo"))
			End If
			If Not CheckNull(PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("QtyOnOrderMemo")) = True Then
				GlobalGetOpenPoQtyOnOrderMemo = Trim(PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("QtyOnOrderMemo"))
			End If
			' QtyOnOrder is copied without a null check, unlike the memo fields around it.
			GlobalGetOpenPoTotQty = PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("QtyOnOrder")
			
			If Not CheckNull(PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("DateShipMemo")) = True Then
				GlobalGetOpenPoShipDateMemo = Trim(PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("DateShipMemo"))
			End If
			
			' GetPoInfo is called only when the row has no PO memo of its own, the open-PO option
			' is off and PO inclusion is checked.
			If CheckNull(PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("PoNumMemo")) = True And OpenPoOpt.Checked = False And IncludePOChk.CheckState = System.Windows.Forms.CheckState.Checked Then
				GotPoData = GetPoInfo(PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("ChildPartNum"))
			End If
			
			' GetOpenPo overwrites GoodBomItem instead of only clearing it, so it must stay the
			' first filter; moving it below the others could turn an excluded row back on.
			If OpenPoOpt.Checked = True And SubtractQtyOnOrderChk.Checked = False Then
				GoodBomItem = GetOpenPo(PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("ChildPartNum"))
			End If
			' When quantity on order is subtracted, open-PO mode keeps only rows whose QtyOnOrder
			' is not zero, and GetOpenPo is not called.
			If OpenPoOpt.Checked = True And SubtractQtyOnOrderChk.Checked = True Then
				If PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("QtyOnOrder") = 0 Then
					GoodBomItem = False
				End If
			End If
			
			If QtyInStockZero.Checked = True Then
				' Any non-zero stock drops the row in this mode, and that includes a negative
				' quantity.
				If PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("QtyInStock") <> 0 Then
					GoodBomItem = False
				End If
			End If
			
			If LeadTimeOpt.Checked = True Then
				' Keeps a part only if its lead time is at least the entered number of weeks. With
				' 4 entered, a lead time of 3 drops the row and a lead time of 4 keeps it, which
				' matches the ">=" wording printed in ShortagePrintOpt.
				If GetPoLeadTime(PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("ChildPartNum")) < CSng(LeadTimeTxt.Text) Then
					GoodBomItem = False
				End If
			End If
			
			' Rows with no shortage are dropped whatever options are chosen.
			If PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("QtyShort") = 0 Then
				GoodBomItem = False
			End If
			
			If GoodBomItem = True Then
				PlanShortage2DR = PlanShortageForm2Table.NewRow
				PlanShortage2DR.Item("PlanOrderNum") = GlobalPlanOrderNum
				PlanShortage2DR.Item("PlanDescription") = GlobalPlanDescription
				PlanShortage2DR.Item("PlanDueDate") = CDate(GlobalPlanDueDate)
				
				' When prior allocation is included and a prior date is present, only
				' PastPlansDate is filled and IncludePastPlans keeps its column default. In every
				' other case IncludePastPlans is set to "No".
				If IncludePlanAllocationChk.Checked = True Then
					If Len(Trim(PriorPlanDate.Value)) > 0 Then
						PlanShortage2DR.Item("PastPlansDate") = PriorPlanDate.Value
					Else
						PlanShortage2DR.Item("IncludePastPlans") = "No"
					End If
				Else
					PlanShortage2DR.Item("IncludePastPlans") = "No"
				End If
				
				' If both W.I.P. options were checked, the later assignment would win, giving the
				' "Add Qty Short" text.
				IncludeWip = ""
				If WipChk.CheckState = System.Windows.Forms.CheckState.Checked Then
					If SubtractQtyIssuedOpt.Checked = True Then
						IncludeWip = "Scan W.I.P. and Subtract Qty Issued"
					End If
					If AddQtyShortOpt.Checked = True Then
						IncludeWip = "Scan W.I.P. and Add Qty Short"
					End If
				End If
				PlanShortage2DR.Item("IncludeWIP") = IncludeWip
				
				If SubtractQtyOnOrderChk.CheckState = System.Windows.Forms.CheckState.Checked Then
					PlanShortage2DR.Item("SubtractQtyOnOrder") = "Yes"
				Else
					PlanShortage2DR.Item("SubtractQtyOnOrder") = "No"
				End If
				
				PlanShortage2DR.Item("PlanDateCreated") = DateCreatedMemo
				
				PlanShortage2DR.Item("ShortageDateCalc") = ShortDateCalcMemo
				
				PlanShortage2DR.Item("PlanOrderNumMemo") = PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("PlanOrderNumMemo")
				PlanShortage2DR.Item("AssemblyNumberMemo") = PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("AssemblyNumberMemo")
				PlanShortage2DR.Item("AssemblyNumRevMemo") = PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("RevNumMemo")
				
				PlanShortage2DR.Item("ChildPartNum") = PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("ChildPartNum")
				PlanShortage2DR.Item("ChildPartName") = PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("ChildPartName")
				PlanShortage2DR.Item("ManfPartNum") = PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("ManfPartNum")
				PlanShortage2DR.Item("QtyInStock") = PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("QtyInStock")
				
				PlanShortage2DR.Item("TotalQtyRequired") = PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("TotalQtyRequired")
				
				PlanShortage2DR.Item("QtyInWIP") = PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("QtyInWIP")
				PlanShortage2DR.Item("WorkOrderMemo") = PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("WorkOrderMemo")
				PlanShortage2DR.Item("QtyShort") = PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("QtyShort")
				PlanShortage2DR.Item("PriorPlanAllocation") = PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("PriorPlanAllocation")
				' The quantity and memo columns come from the shared open-PO values, which may
				' have been filled from the shortage row itself or by the PO lookups above.
				PlanShortage2DR.Item("QtyOnOrder") = GlobalGetOpenPoTotQty
				PlanShortage2DR.Item("QtyOnOrderMemo") = GlobalGetOpenPoQtyOnOrderMemo
				PlanShortage2DR.Item("RevNumMemo") = PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("RevNumMemo")
				PlanShortage2DR.Item("ItemNumberMemo") = PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("ItemNumberMemo")
				PlanShortage2DR.Item("RefDes") = PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("RefDes")
				PlanShortage2DR.Item("UnitsMemo") = PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("UnitsMemo")
				PlanShortage2DR.Item("PoNumMemo") = GlobalGetOpenPoPoNumMemo
				PlanShortage2DR.Item("DateShipMemo") = GlobalGetOpenPoShipDateMemo
				' IncludeSublevel is set only to "Yes"; when it is false the column keeps whatever
				' default the blank table gives it.
				If PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("IncludeSublevel") = True Then
					PlanShortage2DR.Item("IncludeSublevel") = "Yes"
				End If
				PlanShortage2DR.Item("WorkOrderQtyShortMemo") = PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("WorkOrderQtyShortMemo")
				PlanShortage2DR.Item("PlanItemAssyNumMemo") = PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("PlanItemAssyNumMemo")
				PlanShortage2DR.Item("PlanItemAssyNameMemo") = PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("PlanItemAssyNameMemo")
				PlanShortage2DR.Item("PlanItemQtyMemo") = PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("PlanItemQtyMemo")
				PlanShortage2DR.Item("PlanItemIncludeSubLevels") = PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("PlanItemIncludeSubLevels")
				
				' These checks run in sequence, so if more than one option were checked the last
				' one would set the label, with lead time taking priority.
				If AllShortagesOpt.Checked = True Then
					PlanShortage2DR.Item("ShortagePrintOpt") = "All Shortages"
				End If
				If OpenPoOpt.Checked = True Then
					PlanShortage2DR.Item("ShortagePrintOpt") = "Only Open P.O. Items"
				End If
				If QtyInStockZero.Checked = True Then
					PlanShortage2DR.Item("ShortagePrintOpt") = "Only Stock = 0 Items"
				End If
				If LeadTimeOpt.Checked = True Then
					PlanShortage2DR.Item("ShortagePrintOpt") = "Only Items with Lead Time >= " & LeadTimeTxt.Text & " Wks"
				End If
				If Len(Trim(GlobalGetOpenPoLeadTimeMemo)) > 0 Then
					PlanShortage2DR.Item("LeadTimeMemo") = GlobalGetOpenPoLeadTimeMemo
				End If
				
				' This makes one supplier lookup for every row that is printed, and a blank result
				' leaves SupplierName unset.
				Dim SupplierName As String = PurchaseInfo.GetLastPurchaseSupplier(PlanShortageFormDs.Tables("PlanShortage").Rows(i - 1).Item("ChildPartNum"))
				If Len(Trim(SupplierName)) > 0 Then
					PlanShortage2DR.Item("SupplierName") = SupplierName
				End If
				
				PlanShortageForm2Rows.Add(PlanShortage2DR)
			End If
		Next i
		
		' AcceptChanges marks the added rows as unchanged before the table is handed to the
		' report.
		PlanShortageForm2Table.AcceptChanges()
		' The report name and data table are stored in shared fields before Show is called.
		PrintReportName = "planshortlistprnt.rpt"
		PrintDt = PlanShortageForm2Table
		PlanShortageForm2.Show()
		
		Me.Cursor = System.Windows.Forms.Cursors.Default
		ProgressBar1.Visible = False
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.PrintShortageCmd.Enabled = True
		
	End Sub
#End Region 
#Region "Qty in Stock = Zero"
	''' <summary>
	''' Hides the lead-time entry box when the stock-zero option becomes checked. Nothing in this
	''' handler shows it again.
	''' </summary>
	Private Sub QtyInStockZero_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles QtyInStockZero.CheckedChanged
		If DefInstance.IsInitializing Then
			Return
		End If
		' eventSender is declared as Object, so Checked is read through late binding.
		If eventSender.Checked Then
			If (QtyInStockZero.Checked = True) Then
				LeadTimeTxt.Visible = False
			End If
		End If
	End Sub


#End Region 
#Region "Remove Part Number From Plan"
	''' <summary>
	''' Removes the selected assembly from the plan after the user confirms, then recomputes the
	''' plan's shortage date and reloads the item list.
	''' </summary>
	Private Sub RemoveItemCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RemoveItemCmd.Click
		Dim PlanInfo As New VIC.PlanInfo
		Dim Reply As MsgBoxResult
		Dim AssemblyN As String
		
		' Exits before the wait cursor is set when the list has no selected text.
		If Len(Trim(PlanItemList.Text)) < 1 Then Exit Sub
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		' SelectedIndex is used as a row index into PlanItems, which relies on list positions
		' matching table row positions.
		If Not CheckNull(CurrentPlanItemsDs.Tables("PlanItems").Rows(PlanItemList.SelectedIndex).Item("AssemblyNum")) = True Then
			AssemblyN = Trim(CurrentPlanItemsDs.Tables("PlanItems").Rows(PlanItemList.SelectedIndex).Item("AssemblyNum"))
		Else
			AssemblyN = ""
		End If
		' DefaultButton2 makes No the default answer, so pressing Enter does not remove the item.
		Reply = MsgBox("OK To Remove Item ", MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.YesNo, " Assembly # " & AssemblyN)
		If Reply = MsgBoxResult.Yes Then
			' The snapshot rows are deleted by assembly number and the plan item by its
			' AutoNumber. The shortage date is then recalculated before the items are reloaded, so
			' the refreshed list reflects the removal.
			DeleteFromBOMSnapShot(AssemblyN)
			PlanInfo.DeletePlanItem(CurrentPlanItemsDs.Tables("PlanItems").Rows(PlanItemList.SelectedIndex).Item("AutoNumber"))
			'here update plan
			PlanInfo.SetPlanShortageDateCalc(GlobalPlanOrderNum)
			CurrentPlanItemsDs = PlanInfo.GetPlanItemsInfo(GlobalPlanOrderNum)
			' Both shortage buttons are disabled after a removal, so a report is not built from
			' shortage data computed before the plan changed.
			DisplayShortageCmd.Enabled = False
			PrintShortageCmd.Enabled = False
			DispPlanItemList(GlobalPlanOrderNum)
		End If
		Me.Cursor = System.Windows.Forms.Cursors.Default
	End Sub
#End Region 
#Region "Search For Assy Listbox"


	
	''' <summary>
	''' Copies the chosen assembly's number, name, revision and labor hours into the shared Global
	''' fields and loads its picture. Both search modes fill the same fields; only the label text
	''' differs.
	''' </summary>
	Private Sub SearchAsyLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchAsyLst.SelectedIndexChanged
		If DefInstance.IsInitializing Then
			Return
		End If
		If SearchAsyLst.SelectedIndex = - 1 Then
			Exit Sub
		End If
		' DoNotExecFlag lets other code fill or change the list without running this handler.
		If DoNotExecFlag = True Then Exit Sub
		
		NameLbl.Visible = True
		
		If AssyNumOpt.Checked = True Then
			' Only AssemblyName is tested for null; AssemblyNumber, RevNum and LaborHrs are read
			' without a check.
			If Not CheckNull(SearchBOMDs.Tables("AssemblyName").Rows(SearchAsyLst.SelectedIndex).Item("AssemblyName")) = True Then
				NameLbl.Text = SearchBOMDs.Tables("AssemblyName").Rows(SearchAsyLst.SelectedIndex).Item("AssemblyName")
				GlobalAssemblyStockNum = SearchBOMDs.Tables("AssemblyName").Rows(SearchAsyLst.SelectedIndex).Item("AssemblyNumber")
				GlobalAssemblyName = SearchBOMDs.Tables("AssemblyName").Rows(SearchAsyLst.SelectedIndex).Item("AssemblyName")
				GlobalRevLevel = SearchBOMDs.Tables("AssemblyName").Rows(SearchAsyLst.SelectedIndex).Item("RevNum")
				' Labor hours are stored as text with two decimals. For example, 3.5 becomes
				' "3.50" and 0 becomes "0.00".
				GlobalLaborHrs = Format(SearchBOMDs.Tables("AssemblyName").Rows(SearchAsyLst.SelectedIndex).Item("LaborHrs"), "########0.00")
			Else
				NameLbl.Text = ""
				GlobalAssemblyStockNum = ""
				GlobalAssemblyName = ""
				GlobalRevLevel = ""
				GlobalLaborHrs = "0"
			End If
		End If
		
		'Changed 4-7-07 to include revision number in reports.
		If AssyNameOpt.Checked = True Then
			If Not CheckNull(SearchBOMDs.Tables("AssemblyName").Rows(SearchAsyLst.SelectedIndex).Item("AssemblyName")) = True Then
				' In name-search mode the label shows the assembly number instead of the name.
				NameLbl.Text = SearchBOMDs.Tables("AssemblyName").Rows(SearchAsyLst.SelectedIndex).Item("AssemblyNumber")
				GlobalAssemblyStockNum = SearchBOMDs.Tables("AssemblyName").Rows(SearchAsyLst.SelectedIndex).Item("AssemblyNumber")
				GlobalAssemblyName = SearchBOMDs.Tables("AssemblyName").Rows(SearchAsyLst.SelectedIndex).Item("AssemblyName")
				GlobalRevLevel = SearchBOMDs.Tables("AssemblyName").Rows(SearchAsyLst.SelectedIndex).Item("RevNum")
				GlobalLaborHrs = Format(SearchBOMDs.Tables("AssemblyName").Rows(SearchAsyLst.SelectedIndex).Item("LaborHrs"), "########0.00")
			Else
				NameLbl.Text = ""
				GlobalAssemblyStockNum = ""
				GlobalAssemblyName = ""
				GlobalRevLevel = ""
				GlobalLaborHrs = "0"
			End If
		End If
		
		' When the row's name is null the stock number is empty, so the image search runs with an
		' empty file name.
		PictureFilename = Trim(GlobalAssemblyStockNum)
		Image.FindImage(Picture1, PictureFilename)
		
	End Sub
#End Region 
#Region "W.I.P. Checked or UnChecked"
	''' <summary>
	''' Shows the W.I.P. option frame only while W.I.P. scanning is checked.
	''' </summary>
	Private Sub WipChk_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WipChk.CheckStateChanged
		If DefInstance.IsInitializing Then
			Return
		End If
		If WipChk.CheckState = System.Windows.Forms.CheckState.Checked Then
			WipFrame.Visible = True
		Else
			WipFrame.Visible = False
		End If
	End Sub


#End Region 
#Region "Set up Datagrid plan information"
	''' <summary>
	''' Builds the column style for the "Plan" table, adds it to DBGrid1 and binds the grid when the
	''' plan has rows. All columns are read-only.
	''' </summary>
	Private Sub SetupGrid()
		Dim MainTableStyle As New DataGridTableStyle()
		Dim planordernumcol, datecreatedcol, duedatecol, descriptioncol, warehousecol, startdatecol As DataGridTextBoxColumn
		
		MainTableStyle.MappingName = "Plan"
		' The alternating row color is looked up by name from CurrentAlternatingBackColor.
		MainTableStyle.AlternatingBackColor = System.Drawing.Color.FromName(CurrentAlternatingBackColor)
		
		planordernumcol = New DataGridTextBoxColumn
		datecreatedcol = New DataGridTextBoxColumn
		duedatecol = New DataGridTextBoxColumn
		descriptioncol = New DataGridTextBoxColumn
		warehousecol = New DataGridTextBoxColumn
		startdatecol = New DataGridTextBoxColumn
		
		With planordernumcol
			.MappingName = "PlanOrderNum"
			.HeaderText = "Plan Number"
			.Width = 125
			.Alignment = HorizontalAlignment.Left
			.NullText = ""
			' Disabling the cell editor makes the column read-only.
			.TextBox.Enabled = False
		End With
		
		With datecreatedcol
			.MappingName = "DateCreated"
			.HeaderText = "Date Created"
			.Width = 75
			.Alignment = HorizontalAlignment.Left
			.TextBox.Enabled = False
			.Format = ComputerDateFormat
		End With
		With duedatecol
			.MappingName = "DueDate"
			.HeaderText = "Due Date"
			.Width = 75
			.Alignment = HorizontalAlignment.Left
			.NullText = ""
			.TextBox.Enabled = False
			.Format = ComputerDateFormat
		End With
		
		' With multiple warehouses the description narrows to 275 to make room for the 125-wide
		' warehouse column. The total width is then 750, compared with 700 when there is one
		' warehouse.
		If MultiWarehouseFlag = 1 Then
			With descriptioncol
				.MappingName = "PlanDescription"
				.HeaderText = "Description"
				.Width = 275
				.Alignment = HorizontalAlignment.Left
				.NullText = ""
				.TextBox.Enabled = False
			End With
		Else
			With descriptioncol
				.MappingName = "PlanDescription"
				.HeaderText = "Description"
				.Width = 350
				.Alignment = HorizontalAlignment.Left
				.NullText = ""
				.TextBox.Enabled = False
			End With
		End If
		
		With warehousecol
			.MappingName = "WarehouseNum"
			.HeaderText = "Warehouse #"
			.Width = 125
			.Alignment = HorizontalAlignment.Left
			.NullText = ""
			.TextBox.Enabled = False
		End With
		
		With startdatecol
			.MappingName = "StartDate"
			.HeaderText = "Start Date"
			.Width = 75
			.Alignment = HorizontalAlignment.Left
			.NullText = ""
			.TextBox.Enabled = False
			.Format = ComputerDateFormat
		End With
		
		
		' Add the col style to the table style
		With MainTableStyle.GridColumnStyles
			.Add(planordernumcol)
			.Add(datecreatedcol)
			.Add(duedatecol)
			.Add(descriptioncol)
			If MultiWarehouseFlag = 1 Then
				.Add(warehousecol)
			End If
			.Add(startdatecol)
		End With
		
		' Sorting stays off so that DBGrid1.CurrentRowIndex still indexes PlanDs directly in the
		' print handler.
		MainTableStyle.AllowSorting = False
		
		' Add the TableStyle to the grid
		Try
			' Adding a second table style with the same MappingName throws, so a repeat call keeps
			' the first style and the error is ignored.
			DBGrid1.TableStyles.Add(MainTableStyle)
		Catch ex As Exception
			
		End Try
		
		' An empty plan table leaves the grid's binding and visibility unchanged.
		If PlanDs.Tables("Plan").Rows.Count > 0 Then
			' Bind to a data source
			With DBGrid1
				.DataSource = PlanDs.Tables("Plan")
				ExpandAllRows(DBGrid1)
				' After binding, the grid moves to the first row of the Plan table.
				.NavigateTo(0, "Plan")
				.Visible = True
			End With
		End If
		
	End Sub
#End Region 
#Region "Display plan Grid"
	''' <summary>
	''' Rebinds the grid to the Plan table without rebuilding the column style, so SetupGrid must
	''' have run first for the columns to be styled.
	''' </summary>
	Private Sub DisplayGrid()
		
		If PlanDs.Tables("Plan").Rows.Count > 0 Then
			' Bind to a data source
			With DBGrid1
				.DataSource = PlanDs.Tables("Plan")
				ExpandAllRows(DBGrid1)
				.NavigateTo(0, "Plan")
				.Visible = True
			End With
		End If
	End Sub
#End Region 
#End Region 
#End Region 
End Class
