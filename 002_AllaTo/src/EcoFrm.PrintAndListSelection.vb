' Handles three events of the ECO form. Picking a part-list entry fills its detail labels and
' picture. Picking a search result shows an ECO's dates, status and assembly image and stores its
' assembly and ECO numbers in GlobalS. The print button fetches the ECO header using
' GlobalS.GlobalEcoNumber, so a search pick comes before printing, and builds one report row per
' change item carrying that header, the upper-level assemblies and optional image bytes. It hands
' the finished table to a landscape print form through PrintDt and PrintReportName, and raises
' DoNotExecFlag while the upper-level list is read.
Option Strict Off
Option Explicit On
Imports AllaTo.PRIDANIA
Imports iDTron_Barcode
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports AllaTo.GlobalS
Partial Friend Class EcoFrm
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' The list index is also the row index into the AssemblyMaster table and into RevNumAry,
	''' ManfNumAry and StockNumAry, so all of them are read at the same position as the list item.
	''' </summary>
	Private Sub PartListLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PartListLst.SelectedIndexChanged
		' Nothing changes during form setup, while DoNotExecFlag is raised, on an empty list, or
		' when the selection is cleared (index -1).
		If EcoFrm.DefInstance.IsInitializing Then Exit Sub
		If DoNotExecFlag Then Exit Sub
		If PartListLst.Items.Count < 1 Then Exit Sub
		If PartListLst.SelectedIndex = -1 Then Exit Sub
		
		' The format keeps thousands separators and at least one digit, so 1234567 shows as
		' "1,234,567" and 0 shows as "0".
		QtyLbl.Text = VB.Format(CurrentPLDS.Tables("AssemblyMaster").Rows(PartListLst.SelectedIndex).Item("Quantity"), "###,###,###0")
		' A null RefDes writes a single space, which still replaces the designators left from the
		' previous selection.
		If CheckNull(CurrentPLDS.Tables("AssemblyMaster").Rows(PartListLst.SelectedIndex).Item("RefDes")) = False Then
			RefDesRTxt.Text = CurrentPLDS.Tables("AssemblyMaster").Rows(PartListLst.SelectedIndex).Item("RefDes")
		Else
			RefDesRTxt.Text = " "
		End If
		
		UnitsLbl.Text = CurrentPLDS.Tables("AssemblyMaster").Rows(PartListLst.SelectedIndex).Item("Units")
		RevNumLbl.Text = RevNumAry(PartListLst.SelectedIndex)
		ManfPartNumLbl.Text = ManfNumAry(PartListLst.SelectedIndex)
		
		' PictureFilename is not declared in this method, so this writes the shared variable, not
		' the local of the same name in PrintCmd_Click.
		PictureFilename = Trim(StockNumAry(PartListLst.SelectedIndex))
		Image.FindImage(Picture2, PictureFilename)
	End Sub
	
	''' <summary>
	''' Each report row repeats the header fields from the first ECOControl row, so every change
	''' item carries the full header. An empty change-item table exits before any UI changes.
	''' </summary>
	Private Sub PrintCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintCmd.Click
		Dim ECOControl As New ECOInfo
		Dim Data As New AssemblyInfo
		Dim Answer As DataSet
		Dim Lookup As DataSet
		Dim Extension As String
		Dim PictureFilename As String
		Dim FoundIt As Boolean
		
		Dim ReportDT As DataTable
		Dim Rw As DataRow
		Dim ItemInfo As New VIC.InventoryInfo
		Dim CompanyLogo As String
		Dim K As Integer
		Dim part As New VIC.PurchaseInfo
		Dim PrinterFrm As System.Windows.Forms.Form = New PrintLandscape
		
		If ECOChangeItemsDS.Tables("ECOChangeItems").Rows.Count = 0 Then Exit Sub
		
		' Frames stay disabled until EnableFrames runs on the no-ECO exit or after the loop. The
		' bar maximum equals the item count, which is the top value of I.
		DisableFrames()
		ProgressBar1.Maximum = ECOChangeItemsDS.Tables("ECOChangeItems").Rows.Count
		ProgressBar1.Visible = True
		
		CompanyLogo = GlobalS.CompanyLogo
		K = FreeFile
		Extension = GlobalS.PictureType
		' The logo is read once and the same byte array goes into every row. A missing file falls
		' back to SCRATCH1 with the same extension, e.g. "LOGO" with ".bmp" becomes SystemImageDir
		' & "SCRATCH1.bmp".
		PictureFilename = SystemImageDir & CompanyLogo & Extension
		FoundIt = File.Exists(PictureFilename)
		If FoundIt = False Then
			PictureFilename = SystemImageDir & "SCRATCH1" & Extension
		End If
		
		K = FreeFile
		Dim fs As New FileStream(PictureFilename, FileMode.OpenOrCreate, FileAccess.Read)
		' A VB array bound is the top index, so the buffer holds fs.Length bytes.
		Dim NoPictureByte(fs.Length - 1) As Byte
		fs.Read(NoPictureByte, 0, fs.Length)
		fs.Close()
		
		
		Answer = ECOControl.GetInfo(GlobalS.GlobalEcoNumber)
		
		' With no ECO record the button, bar and frames are restored and no report is built.
		If Answer.Tables("ECOControl").Rows.Count = 0 Then
			PrintCmd.Enabled = True
			ProgressBar1.Visible = False
			EnableFrames()
			Exit Sub
		End If
		
		' now make the search datatable for the top part of each ECO report page
		ReportDT = ECOControl.CreateBlankDT
		With ReportDT.Rows
			For I As Integer = 1 To ECOChangeItemsDS.Tables("ECOChangeItems").Rows.Count
				ProgressBar1.Value = I
				
				Dim UpperLevels As String = ""
				Dim AssemblyNames As String = ""
				Dim RevLevels As String = ""
				' assembly num
				
				Rw = ReportDT.NewRow
				
				' Header fields are copied, trimmed, only when not null; otherwise the column
				' keeps its default.
				If CheckNull(Answer.Tables("ECOControl").Rows(0).Item("EcoNum")) = False Then Rw.Item("EcoNum") = Trim(Answer.Tables("ECOControl").Rows(0).Item("EcoNum"))
				If CheckNull(Answer.Tables("ECOControl").Rows(0).Item("AssemblyNum")) = False Then Rw.Item("AssemblyNum") = Trim(Answer.Tables("ECOControl").Rows(0).Item("AssemblyNum"))
				If CheckNull(Answer.Tables("ECOControl").Rows(0).Item("PrevRevLevel")) = False Then Rw.Item("PrevRevLevel") = Trim(Answer.Tables("ECOControl").Rows(0).Item("PrevRevLevel"))
				If CheckNull(Answer.Tables("ECOControl").Rows(0).Item("NewRevLevel")) = False Then Rw.Item("NewRevLevel") = Trim(Answer.Tables("ECOControl").Rows(0).Item("NewRevLevel"))
				If CheckNull(Answer.Tables("ECOControl").Rows(0).Item("DateCreated")) = False Then Rw.Item("DateCreated") = Trim(Answer.Tables("ECOControl").Rows(0).Item("DateCreated"))
				If CheckNull(Answer.Tables("ECOControl").Rows(0).Item("DateClosed")) = False Then Rw.Item("DateClosed") = Trim(Answer.Tables("ECOControl").Rows(0).Item("DateClosed"))
				' EcoClosed True gives "Closed" and False gives "Open".
				If Answer.Tables("ECOControl").Rows(0).Item("EcoClosed") = True Then Rw.Item("EcoClosedTxt") = "Closed"
				If Answer.Tables("ECOControl").Rows(0).Item("EcoClosed") = False Then Rw.Item("EcoClosedTxt") = "Open"
				If CheckNull(Answer.Tables("ECOControl").Rows(0).Item("ChangeReason")) = False Then Rw.Item("ChangeReason") = Trim(Answer.Tables("ECOControl").Rows(0).Item("ChangeReason"))
				If CheckNull(Answer.Tables("ECOControl").Rows(0).Item("EffectitvityDate")) = False Then Rw.Item("EffectitvityDate") = Trim(Answer.Tables("ECOControl").Rows(0).Item("EffectitvityDate"))
				' StopProductionTxt is set only when StopProduction is True.
				If Answer.Tables("ECOControl").Rows(0).Item("StopProduction") = True Then Rw.Item("StopProductionTxt") = "Stop Production NOW"
				' WhatToDo codes 0, 1 and 2 map to the three disposition texts; any other code
				' leaves WhatToDoTxt unset.
				If Answer.Tables("ECOControl").Rows(0).Item("WhatToDo") = 0 Then Rw.Item("WhatToDoTxt") = "Rework to E.C.O."
				If Answer.Tables("ECOControl").Rows(0).Item("WhatToDo") = 1 Then Rw.Item("WhatToDoTxt") = "Use As Is"
				If Answer.Tables("ECOControl").Rows(0).Item("WhatToDo") = 2 Then Rw.Item("WhatToDoTxt") = "Scrap and Rebuild"
				If CheckNull(Answer.Tables("ECOControl").Rows(0).Item("PreparedBy")) = False Then Rw.Item("PreparedBy") = Trim(Answer.Tables("ECOControl").Rows(0).Item("PreparedBy"))
				If CheckNull(Answer.Tables("ECOControl").Rows(0).Item("ProjectMgr")) = False Then Rw.Item("ProjectMgr") = Trim(Answer.Tables("ECOControl").Rows(0).Item("ProjectMgr"))
				If CheckNull(Answer.Tables("ECOControl").Rows(0).Item("DrawingNums")) = False Then Rw.Item("DrawingNums") = Trim(Answer.Tables("ECOControl").Rows(0).Item("DrawingNums"))
				' LaborHrs, like C_ItemNum and C_Qty below, is copied with no null check, so a
				' DBNull passes straight into the row.
				Rw.Item("LaborHrs") = Answer.Tables("ECOControl").Rows(0).Item("LaborHrs")
				If CheckNull(Answer.Tables("ECOControl").Rows(0).Item("AssemblyType")) = False Then Rw.Item("AssemblyType") = Trim(Answer.Tables("ECOControl").Rows(0).Item("AssemblyType"))
				
				Lookup = Data.GetAssemblyName(Answer.Tables("ECOControl").Rows(0).Item("AssemblyNum"))
				If Lookup.Tables("AssemblyName").Rows.Count > 0 Then
					If CheckNull(Lookup.Tables("AssemblyName").Rows(0).Item("AssemblyName")) = False Then Rw.Item("AssemblyName") = Trim(Lookup.Tables("AssemblyName").Rows(0).Item("AssemblyName"))
				End If
				
				' Revision type and action come from the form's EcoControlRevType and
				' EcoControlRevUpperLevelsFlag, not from the ECOControl row; a type other than 1
				' or 2, or a flag other than 1, leaves the column empty.
				If EcoControlRevType = 1 Then Rw.Item("RevType") = "Auto Numeric Revision"
				If EcoControlRevType = 2 Then Rw.Item("RevType") = "Alpha Manual Revision"
				If EcoControlRevUpperLevelsFlag = 1 Then Rw.Item("RevAction") = "Auto Rev All Upper Levels"
				
				Rw.Item("CompanyLogo") = NoPictureByte
				
				Rw.Item("C_ItemNum") = ECOChangeItemsDS.Tables("ECOChangeItems").Rows(I - 1).Item("ItemNum")
				
				If CheckNull(ECOChangeItemsDS.Tables("ECOChangeItems").Rows(I - 1).Item("StockNum")) = False Then Rw.Item("C_StockNum") = Trim(ECOChangeItemsDS.Tables("ECOChangeItems").Rows(I - 1).Item("StockNum"))
				
				If CheckNull(ECOChangeItemsDS.Tables("ECOChangeItems").Rows(I - 1).Item("Function")) = False Then Rw.Item("C_Function") = Trim(ECOChangeItemsDS.Tables("ECOChangeItems").Rows(I - 1).Item("Function"))
				If CheckNull(ECOChangeItemsDS.Tables("ECOChangeItems").Rows(I - 1).Item("RefDes")) = False Then Rw.Item("C_RefDes") = Trim(ECOChangeItemsDS.Tables("ECOChangeItems").Rows(I - 1).Item("RefDes"))
				Rw.Item("C_Qty") = ECOChangeItemsDS.Tables("ECOChangeItems").Rows(I - 1).Item("Qty")
				If CheckNull(ECOChangeItemsDS.Tables("ECOChangeItems").Rows(I - 1).Item("Units")) = False Then Rw.Item("C_Units") = Trim(ECOChangeItemsDS.Tables("ECOChangeItems").Rows(I - 1).Item("Units"))
				If CheckNull(ECOChangeItemsDS.Tables("ECOChangeItems").Rows(I - 1).Item("ItemRev")) = False Then Rw.Item("C_PartRev") = Trim(ECOChangeItemsDS.Tables("ECOChangeItems").Rows(I - 1).Item("ItemRev"))
				
				' The manufacturer part number is looked up in inventory by stock number; no
				' inventory row leaves C_ManfPartNum empty.
				Lookup = ItemInfo.GetInventoryStockNumInfo(ECOChangeItemsDS.Tables("ECOChangeItems").Rows(I - 1).Item("StockNum"))
				If Lookup.Tables("Inventory").Rows.Count > 0 Then
					If CheckNull(Lookup.Tables("Inventory").Rows(0).Item("ManfPartNum")) = False Then Rw.Item("C_ManfPartNum") = Trim(Lookup.Tables("Inventory").Rows(0).Item("ManfPartNum"))
				End If
				
				If CheckNull(ECOChangeItemsDS.Tables("ECOChangeItems").Rows(I - 1).Item("PartName")) = False Then Rw.Item("C_PartName") = Trim(ECOChangeItemsDS.Tables("ECOChangeItems").Rows(I - 1).Item("PartName"))
				
				
				' now go get the Upperlevel info
				If UpperLevelLst.Items.Count > 0 Then
					' The flag stays raised until it is cleared after the row loop.
					DoNotExecFlag = True ' disable executing of listbox click code
					For J As Integer = 1 To UpperLevelLst.Items.Count
						Lookup = Data.GetAssemblyName(UpperLevelLst.Items(J - 1))
						If Lookup.Tables("AssemblyName").Rows.Count > 0 Then
							UpperLevels = UpperLevels & UpperLevelLst.Items(J - 1) & vbCr
							If CheckNull(Lookup.Tables("AssemblyName").Rows(0).Item("AssemblyName")) = False Then AssemblyNames = AssemblyNames & Trim(Lookup.Tables("AssemblyName").Rows(0).Item("AssemblyName")) & vbCr
							Dim RevLevel As String = Data.GetAssemblyRevision(UpperLevelLst.Items(J - 1))
							If Len(Trim(RevLevel)) > 0 Then
								RevLevels = RevLevels & Trim(RevLevel) & vbCr
							Else
								RevLevels = RevLevels & "Not Found" & vbCr
							End If
						End If
					Next J
				End If
				
				' Trim strips spaces, not the vbCr separators, so the trailing vbCr stays; a
				' column is set only when at least one entry was found.
				If Len(Trim(UpperLevels)) > 0 Then Rw.Item("UpperLevels") = Trim(UpperLevels)
				If Len(Trim(AssemblyNames)) > 0 Then Rw.Item("UpperLevelsName") = Trim(AssemblyNames)
				If Len(Trim(RevLevels)) > 0 Then Rw.Item("UpperLevelsRev") = Trim(RevLevels)
				
				' With pictures, each row gets the item image named by its stock number and the
				' assembly image, each falling back to SCRATCH1 when its file is missing.
				If IncludePicturesChk.Checked = True Then
					
					CompanyLogo = Trim(ECOChangeItemsDS.Tables("ECOChangeItems").Rows(I - 1).Item("StockNum"))
					Extension = GlobalS.PictureType
					PictureFilename = SystemImageDir & CompanyLogo & Extension
					FoundIt = File.Exists(PictureFilename)
					If FoundIt = False Then
						PictureFilename = SystemImageDir & "SCRATCH1" & Extension
					End If
					
					
					K = FreeFile
					Dim fs2 As New FileStream(PictureFilename, FileMode.OpenOrCreate, FileAccess.Read)
					' Sized like the logo buffer, so a zero-length file gives an empty array.
					Dim NoPictureByte2(fs2.Length - 1) As Byte
					fs2.Read(NoPictureByte2, 0, fs2.Length)
					fs2.Close()
					
					Rw.Item("PartImage") = NoPictureByte2
					
					
					CompanyLogo = Trim(Answer.Tables("ECOControl").Rows(0).Item("AssemblyNum"))
					Extension = GlobalS.PictureType
					PictureFilename = SystemImageDir & CompanyLogo & Extension
					FoundIt = File.Exists(PictureFilename)
					If FoundIt = False Then
						PictureFilename = SystemImageDir & "SCRATCH1" & Extension
					End If
					
					
					K = FreeFile
					Dim fs1 As New FileStream(PictureFilename, FileMode.OpenOrCreate, FileAccess.Read)
					Dim NoPictureByte1(fs1.Length - 1) As Byte
					fs1.Read(NoPictureByte1, 0, fs1.Length)
					fs1.Close()
					
					Rw.Item("AssemblyImage") = NoPictureByte1
					
				End If
				
				.Add(Rw)
			Next I
		End With
		
		
		' AcceptChanges marks every added row as unchanged before the table is handed over.
		ReportDT.AcceptChanges()
		
		
		DoNotExecFlag = False
		PrintCmd.Enabled = True
		ProgressBar1.Visible = False
		EnableFrames()
		' The layout is chosen by the same checkbox that decided whether the image columns were
		' filled.
		If IncludePicturesChk.Checked = True Then
			PrintReportName = "ecoprintpicture.rpt"
		Else
			PrintReportName = "ecoprint.rpt"
		End If
		' The table and layout name are stored before the print form is shown.
		PrintDt = ReportDT
		PrinterFrm.Show()
		Me.Cursor = System.Windows.Forms.Cursors.Default
		PrintCmd.Enabled = True
	End Sub
	
	
	''' <summary>
	''' The ECO picked here becomes the one PrintCmd_Click prints, through GlobalEcoNumber.
	''' </summary>
	Private Sub SearchList_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchList.SelectedIndexChanged
		
		If EcoFrm.DefInstance.IsInitializing Then Exit Sub
		If SearchList.SelectedIndex = -1 Then Exit Sub
		
		If GlobalS.DoNotExecFlag Then Exit Sub
		' Without NeedToClearFlag, a null DateCreated or DateClosed leaves the label showing the
		' previous ECO's value.
		If NeedToClearFlag = True Then
			ClearForm()
		End If
		If CheckNull(ECOSearchDs.Tables("ECOControl").Rows(SearchList.SelectedIndex).Item("DateCreated")) = False Then EcoDateCreatedLbl.Text = ECOSearchDs.Tables("ECOControl").Rows(SearchList.SelectedIndex).Item("DateCreated")
		If CheckNull(ECOSearchDs.Tables("ECOControl").Rows(SearchList.SelectedIndex).Item("DateClosed")) = False Then EcoDateClosedLbl.Text = ECOSearchDs.Tables("ECOControl").Rows(SearchList.SelectedIndex).Item("DateClosed")
		
		' LanguageFlag 0 gives English and 1 Spanish text; other values keep the earlier text. OLE
		' colours hold red in the low byte, so &HFF0000 is blue for open and &HFF is red for
		' closed.
		If ECOSearchDs.Tables("ECOControl").Rows(SearchList.SelectedIndex).Item("EcoClosed") = False Then ' eco is open
			If LanguageFlag = 0 Then EcoStatusLbl.Text = "Open"
			If LanguageFlag = 1 Then EcoStatusLbl.Text = "Abrir"
			EcoStatusLbl.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF0000)
		Else ' eco is closed
			If LanguageFlag = 0 Then EcoStatusLbl.Text = "Closed"
			If LanguageFlag = 1 Then EcoStatusLbl.Text = "Cerrado"
			EcoStatusLbl.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF)
		End If
		
		
		' The assembly number stored here also names the image loaded into Image1.
		GlobalS.GlobalAssemblyStockNum = ECOSearchDs.Tables("ECOControl").Rows(SearchList.SelectedIndex).Item("AssemblyNum")
		GlobalS.GlobalEcoNumber = ECOSearchDs.Tables("ECOControl").Rows(SearchList.SelectedIndex).Item("EcoNum")
		Image.FindImage(Image1, GlobalAssemblyStockNum)
		AssemblyNumLbl.Text = GlobalAssemblyStockNum
	End Sub
	
End Class
