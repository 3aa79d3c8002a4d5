' Shows the details of one inventory row, splits a colon-separated serial-number memo into a list,
' switches the form between total-usage and all-transactions modes, and prints or exports the
' usage table. Load fills the warehouse choice and the dates, then clears IsInitializing so the
' option handlers start reacting. The two option handlers toggle the search controls and call
' ClearForm. PrintCmd_Click reads UsageDT, attaches image bytes to every row, and hands the table
' to a report form through PrintDt and PrintReportName.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.Compatibility
Imports AllaTo.PRIDANIA
Imports VB = Microsoft.VisualBasic

Partial Friend Class UsageReportFrm
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Builds a new form on first use, or again after the previous one was disposed.
	''' m_InitializingDefInstance is True only while the constructor runs.
	''' </summary>
	Public Shared Property DefInstance() As UsageReportFrm
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New UsageReportFrm()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As UsageReportFrm)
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
	''' Blanks every part label and hides the grid, picture, part frame and serial list. It also
	''' disables PrintCmd, so callers get a fully reset screen.
	''' </summary>
	Sub ClearForm()
		StockNumLbl.Text = ""
		ManfPartNumLbl.Text = ""
		DateCodeLbl.Text = ""
		ManfNameLbl.Text = ""
		PartDescriptionLbl.Text = ""
		BinLocationLbl.Text = ""
		CategoryLbl.Text = ""
		ReOrderPointLbl.Text = ""
		QtyInStockLbl.Text = ""
		UsageLocationLbl.Text = ""
		Picture1.Visible = False
		DBGrid1.Visible = False
		PrintCmd.Enabled = False
		PartInfoFrame.Visible = False
		SerialNumLbl.Visible = False
		SerialNumberList.Visible = False
	End Sub
	
	''' <summary>
	''' Scans the memo one character at a time and appends every non-colon character to SerialNum.
	''' Each colon flushes the collected text to the list if that text is not blank.
	''' </summary>
	Public Sub FillSerialListBox(ByVal SerialNumMemo As String)
		Dim StartPos As Integer
		Dim SerialNum As String
		Dim FoundFlag As Boolean
		SerialNum = "'"
		SerialNumberList.Items.Clear()
		For StartPos = 1 To Len(Trim(SerialNumMemo))
			If Mid(SerialNumMemo, StartPos, 1) <> ":" Then
				SerialNum = SerialNum & Mid(SerialNumMemo, StartPos, 1)
			End If
			If Mid(SerialNumMemo, StartPos, 1) = ":" And Len(Trim(SerialNum)) <> 0 Then
				SerialNumberList.Items.Add((SerialNum))
				SerialNum = ""
			End If
		Next 
		' Text left after the last colon is added only when no equal entry exists. For example,
		' "Y" is skipped if "Y" is already listed. The check selects each item in turn to read its
		' Text, so the last item stays selected.
		If Len(Trim(SerialNum)) > 0 Then
			FoundFlag = True
			For StartPos = 1 To SerialNumberList.Items.Count
				SerialNumberList.SelectedIndex = StartPos - 1
				If SerialNumberList.Text = SerialNum Then FoundFlag = False
			Next 
			If FoundFlag Then SerialNumberList.Items.Add((SerialNum))
		End If
	End Sub
	Private Sub AllTransactionsOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AllTransactionsOpt.CheckedChanged
		' Skipped while the form is initializing, so CheckedChanged events raised during setup do
		' not clear the screen.
		If Me.DefInstance.IsInitializing Then Exit Sub
		If eventSender.Checked Then
			SearchLst.Visible = True
			EnterTxt.Visible = True
			Label36.Visible = True
			SearchByFrame.Visible = True
			ClearForm()
		End If
	End Sub
	
	''' <summary>
	''' RowCntr must be a valid row index in the "Inventory" table. An empty table only clears the
	''' form. Each nullable column checked with CheckNull shows as a blank label.
	''' </summary>
	Public Sub DisplayStockScreen(ByVal Ds As DataSet, ByVal RowCntr As Integer)
		
		Dim ItemCntr As Integer
		If Ds.Tables("Inventory").Rows.Count = 0 Then
			ClearForm()
			Exit Sub
		End If
		If Not CheckNull(Ds.Tables("Inventory").Rows(RowCntr).Item("StockNum")) Then
			StockNumLbl.Text = Ds.Tables("Inventory").Rows(RowCntr).Item("StockNum")
		Else
			StockNumLbl.Text = ""
		End If
		If CheckNull(Ds.Tables("Inventory").Rows(RowCntr).Item("ManfPartNum")) = False Then
			ManfPartNumLbl.Text = Ds.Tables("Inventory").Rows(RowCntr).Item("ManfPartNum")
		Else
			ManfPartNumLbl.Text = ""
		End If
		If Not CheckNull(Ds.Tables("Inventory").Rows(RowCntr).Item("PartDateCode")) Then
			DateCodeLbl.Text = Ds.Tables("Inventory").Rows(RowCntr).Item("PartDateCode")
		Else
			DateCodeLbl.Text = ""
		End If
		If Not CheckNull(Ds.Tables("Inventory").Rows(RowCntr).Item("ManfName")) Then
			ManfNameLbl.Text = Ds.Tables("Inventory").Rows(RowCntr).Item("ManfName")
		Else
			ManfNameLbl.Text = ""
		End If
		If Not CheckNull(Ds.Tables("Inventory").Rows(RowCntr).Item("PartDescription")) Then
			PartDescriptionLbl.Text = Ds.Tables("Inventory").Rows(RowCntr).Item("PartDescription")
		Else
			PartDescriptionLbl.Text = ""
		End If
		' In multi-warehouse mode the column name starts with the selected warehouse text, so
		' warehouse "2" reads column "2BinLocation".
		If MultiWarehouseFlag = 1 Then
			If Not CheckNull(Ds.Tables("Inventory").Rows(RowCntr).Item(WarehouseCmb.Text & ("BinLocation"))) Then
				BinLocationLbl.Text = Ds.Tables("Inventory").Rows(RowCntr).Item(WarehouseCmb.Text & ("BinLocation"))
			Else
				BinLocationLbl.Text = ""
			End If
		Else
			If Not CheckNull(Ds.Tables("Inventory").Rows(RowCntr).Item("BinLocation")) Then
				BinLocationLbl.Text = Ds.Tables("Inventory").Rows(RowCntr).Item("BinLocation")
			Else
				BinLocationLbl.Text = ""
			End If
		End If
		If Not CheckNull(Ds.Tables("Inventory").Rows(RowCntr).Item("Category")) Then
			CategoryLbl.Text = Ds.Tables("Inventory").Rows(RowCntr).Item("Category")
		Else
			CategoryLbl.Text = ""
		End If
		If MultiWarehouseFlag = 1 Then
			If Not CheckNull(Ds.Tables("Inventory").Rows(RowCntr).Item(WarehouseCmb.Text & ("ReOrderQty"))) Then
				' The pattern "###########0" prints a whole number with at least one digit, so
				' zero shows as "0" rather than an empty string.
				ReOrderPointLbl.Text = VB6.Format(Ds.Tables("Inventory").Rows(RowCntr).Item(WarehouseCmb.Text & ("ReOrderQty")), "###########0")
			Else
				ReOrderPointLbl.Text = ""
			End If
		Else
			If Not CheckNull(Ds.Tables("Inventory").Rows(RowCntr).Item("ReOrderQty")) Then
				ReOrderPointLbl.Text = VB6.Format(Ds.Tables("Inventory").Rows(RowCntr).Item("ReOrderQty"), "###########0")
			Else
				ReOrderPointLbl.Text = ""
			End If
		End If
		If MultiWarehouseFlag = 1 Then
			If Not CheckNull(Ds.Tables("Inventory").Rows(RowCntr).Item(WarehouseCmb.Text & ("QtyinStock"))) Then
				QtyInStockLbl.Text = VB6.Format(Ds.Tables("Inventory").Rows(RowCntr).Item(WarehouseCmb.Text & ("QtyinStock")), "###########0")
			Else
				' A null per-warehouse stock count is shown as "0", not left blank like the other
				' fields.
				QtyInStockLbl.Text = "0"
			End If
		Else
			QtyInStockLbl.Text = VB6.Format(Ds.Tables("Inventory").Rows(RowCntr).Item("QtyInStock"), "###########0")
		End If
		If Not CheckNull(Ds.Tables("Inventory").Rows(RowCntr).Item("UsageLocation")) Then
			UsageLocationLbl.Text = Ds.Tables("Inventory").Rows(RowCntr).Item("UsageLocation")
		Else
			UsageLocationLbl.Text = ""
		End If
		
		' Records that the labels now hold a part's data, and makes the part frame visible.
		NeedToClearFlag = True
		PartInfoFrame.Visible = True
		
	End Sub

	Private Sub UsageReportFrm_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
		
		' Puts the cursor in the search box only when that box is shown, which happens in
		' all-transactions mode.
		If EnterTxt.Visible = True Then
			EnterTxt.Focus()
		End If
		
	End Sub


	Private Sub UsageReportFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Dim ans As MsgBoxResult
		Dim GP As New WareHouseInfo
		Dim WorkDT As New UsageInfo
		Dim I As Integer

		
		If MultiWarehouseFlag = 1 Then
			WarehouseNumDS = GP.LoadWarehouseDataset
			' With no warehouses defined, the form warns and closes before any other setup runs.
			If WarehouseNumDS.Tables("WarehouseNames").Rows.Count = 0 Then
				ans = MsgBox("Must Add a Warehouse First" & Chr(13) & "Select Inventory then Add Warehouse", MsgBoxStyle.Critical, "No Warehouse Found")
				Me.Close()
				Exit Sub
			End If
			' DoNotExecFlag stays True while the combo is bound and the user's warehouse is
			' selected. If several rows match, the last one wins; if none match, the combo keeps
			' its default selection.
			DoNotExecFlag = True
			WarehouseCmb.DataSource = WarehouseNumDS.Tables("WarehouseNames")
			WarehouseCmb.DisplayMember = "WareHouseNum"
			For I = 1 To WarehouseNumDS.Tables("WarehouseNames").Rows.Count
				If WarehouseNumDS.Tables("WarehouseNames").Rows(I - 1).Item("WareHouseNum") = CurrentUserWarehouse Then
					WarehouseCmb.SelectedIndex = I - 1
				End If
			Next 
			WarehouseLbl.Visible = True
			WarehouseCmb.Visible = True
			DoNotExecFlag = False
		End If
		
		StartDateTxt.Value = Today
		EndDateTxt.Value = Today
		
		' The closed-work-orders option is offered only for this program type; for any other type
		' it is forced off.
		If ProgramType = "Inventory/Sales/MRP" Then
			IncludeClosedWorkOrdersChk.Visible = True
		Else
			IncludeClosedWorkOrdersChk.Checked = False
		End If
		' Ends initialization so the option handlers begin acting on user clicks.
		Me.DefInstance.IsInitializing = False
		
	End Sub
	Private Sub PrintCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintCmd.Click
		Dim Gen_Rpt As System.Windows.Forms.Form = New PrintPortrait
		
		Dim PictureDS As DataSet
		
		Dim I As Integer
		
		' Nothing is printed when the usage table is empty.
		If UsageDT.Rows.Count = 0 Then Exit Sub
		' File output sends UsageDT straight to RptToFile and skips the picture loading and the
		' report form.
		If ToFileOpt.Checked Then
			Me.Cursor = Cursors.WaitCursor
			PrintCmd.Enabled = False
			RptToFile(UsageDT)
			Me.Cursor = Cursors.Default
			PrintCmd.Enabled = True
			
			CancelCmd.Visible = False
			CancelFlag = False
			Exit Sub
		End If
		
		ProgressBar1.Maximum = UsageDT.Rows.Count
		ProgressBar1.Visible = True
		CancelCmd.Visible = True
		CancelFlag = False
		For I = 1 To UsageDT.Rows.Count
			ProgressBar1.Value = I
			UsageDT.Rows(I - 1).BeginEdit()
			Dim PictureFileName As String
			Dim ImagetoUse As String
			Dim FileNumber As Integer
			Dim fs As System.IO.FileStream
			Dim ImageData As Byte()
			' Dir returns the file name only if the stock item's image exists. The names are
			' compared case-insensitively, and any item without an image gets the SCRATCH1 image.
			PictureFileName = Dir((SystemImageDir & UsageDT.Rows(I - 1).Item("StockNum")) & PictureType) 'check to see if image file exists
			If UCase(PictureFileName) = UCase(Trim(UsageDT.Rows(I - 1).Item("StockNum") & PictureType)) Then
				ImagetoUse = SystemImageDir + UsageDT.Rows(I - 1).Item("StockNum") + PictureType
			Else
				ImagetoUse = SystemImageDir & "SCRATCH1" & PictureType
			End If
			FileNumber = FreeFile()
			fs = New System.IO.FileStream(ImagetoUse, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Read)
			' The byte array is sized to exactly the file length, and the whole file is read into
			' the row's Picture column.
			ReDim ImageData(CInt(fs.Length) - 1)
			fs.Read(ImageData, 0, CInt(fs.Length))
			fs.Close()
			
			UsageDT.Rows(I - 1).Item("Picture") = ImageData
			UsageDT.Rows(I - 1).EndEdit()
			' DoEvents lets a Cancel click set CancelFlag between rows. On cancel, control jumps
			' past the report, and rows already processed keep their pictures.
			System.Windows.Forms.Application.DoEvents()
			If CancelFlag = True Then GoTo ExitSub
		Next 
		
		ProgressBar1.Visible = False
		' Commits the picture edits before the table is handed to the report.
		UsageDT.AcceptChanges()
		' The report file is picked from the mode and options. Total usage depends on whether
		' pictures are included, and all transactions depends on SerializedInvFlag.
		If TotalUsageOpt.Checked = True And IncludePicturesChk.Checked = True Then PrintReportName = "UsageRpt1Picture.rpt"
		If TotalUsageOpt.Checked = True And IncludePicturesChk.Checked = False Then PrintReportName = "usagerpt1.rpt"
		If AllTransactionsOpt.Checked = True And SerializedInvFlag = 0 Then PrintReportName = "UsageRpt2.rpt"
		If AllTransactionsOpt.Checked = True And SerializedInvFlag = 1 Then PrintReportName = "UsageRpt3.rpt"
		PrintDt = UsageDT
		Gen_Rpt.Show()
		
' Shared cleanup for both normal completion and cancel: hides Cancel, resets the flag and cursor,
' and re-enables printing.
ExitSub: 
		
		CancelCmd.Visible = False
		CancelFlag = False
		Me.Cursor = Cursors.Default
		PrintCmd.Enabled = True
		
	End Sub
	
	Private Sub TotalUsageOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TotalUsageOpt.CheckedChanged
		' Total-usage mode needs no search input, so the search controls are hidden and the part
		' details cleared.
		If Me.DefInstance.IsInitializing Then Exit Sub
		If eventSender.Checked Then
			SearchLst.Visible = False
			EnterTxt.Visible = False
			Label36.Visible = False
			SearchByFrame.Visible = False
			ClearForm()
			PartInfoFrame.Visible = False
		End If
	End Sub
End Class
