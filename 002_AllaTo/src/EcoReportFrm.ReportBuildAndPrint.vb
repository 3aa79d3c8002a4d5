Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Friend Class EcoReportFrm
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' The search each report option runs (ECOInfo.GetSearchInfo), with what it asks for: a
	''' number, a name or a date range.
	''' </summary>
	Private Function SearchWhat() As String
		If ReportOpt1.Checked Then Return "EcoNum"
		If ReportOpt2.Checked Then Return "AssyNum"
		If ReportOpt3.Checked Then Return "AssyNumDates"
		If ReportOpt4.Checked Then Return "StockNum"
		If ReportOpt5.Checked Then Return "StockNumDates"
		If ReportOpt6.Checked Then Return "EcoDates"
		If ReportOpt7.Checked Then Return "OpenEco"
		If ReportOpt8.Checked Then Return "ClosedEco"
		If ReportOpt16.Checked Then Return "SignedBy"
		Return ""
	End Function

	Private Sub EcoReportFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim Employee As New VIC.EmployeeInfo
		Dim DS As DataSet
		Dim I As Integer

		DS = Employee.GetInfo
		EmployeeCmb.Items.Clear()
		For I = 1 To DS.Tables("Employee").Rows.Count
			EmployeeCmb.Items.Add(DS.Tables("Employee").Rows(I - 1).Item("Name"))
		Next I
		StartDateTxt.Value = Today.AddMonths(-1)
		EndDateTxt.Value = Today
		ReportOpt1.Checked = True
		ReportOpt_CheckedChanged(ReportOpt1, New System.EventArgs())
	End Sub

	Private Sub ReportOpt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportOpt1.CheckedChanged, ReportOpt2.CheckedChanged, ReportOpt3.CheckedChanged, ReportOpt4.CheckedChanged, ReportOpt5.CheckedChanged, ReportOpt6.CheckedChanged, ReportOpt7.CheckedChanged, ReportOpt8.CheckedChanged, ReportOpt16.CheckedChanged
		Dim What As String
		If Not sender.Checked Then Exit Sub
		What = SearchWhat()
		SearchTxt.Visible = (What = "EcoNum" Or What = "AssyNum" Or What = "AssyNumDates" Or What = "StockNum" Or What = "StockNumDates")
		EmployeeCmb.Visible = (What = "SignedBy")
		StartDateTxt.Visible = (What = "AssyNumDates" Or What = "StockNumDates" Or What = "EcoDates")
		EndDateTxt.Visible = StartDateTxt.Visible
		FromLbl.Visible = StartDateTxt.Visible
		ToLbl.Visible = StartDateTxt.Visible
		FromLbl.Text = "From"
		ToLbl.Text = "To"
		Select Case What
			Case "EcoNum"
				InfoLbl.Text = "Enter E.C.O. #"
			Case "AssyNum", "AssyNumDates"
				InfoLbl.Text = "Enter Assembly #"
			Case "StockNum", "StockNumDates"
				InfoLbl.Text = "Enter Stock #"
			Case "SignedBy"
				InfoLbl.Text = "Select Project Manager"
			Case Else
				InfoLbl.Text = ""
		End Select
		InfoLbl2.Text = ""
	End Sub

	''' <summary>
	''' One report row per change of every E.C.O. found (one row for an E.C.O. without changes),
	''' in the ECOInfo table that the E.C.O. print uses.
	''' </summary>
	Private Function BuildReportTable() As DataTable
		Dim EcoInfoObj As New VIC.ECOInfo
		Dim AssyInfoObj As New VIC.AssemblyInfo
		Dim EcoDs, ItemsDs As DataSet
		Dim ReportDT As DataTable
		Dim Rw As DataRow
		Dim What As String
		Dim KeySearch As String = ""
		Dim Done As New Collection
		Dim EcoNum As String
		Dim I, J As Integer

		What = SearchWhat()
		If SearchTxt.Visible Then
			If Len(Trim(SearchTxt.Text)) = 0 Then
				SearchTxt.Focus()
				Return Nothing
			End If
			KeySearch = Trim(SearchTxt.Text) & "%"
		End If
		If EmployeeCmb.Visible Then
			If Len(Trim(EmployeeCmb.Text)) = 0 Then
				EmployeeCmb.Focus()
				Return Nothing
			End If
			KeySearch = EmployeeCmb.Text
		End If
		EcoDs = EcoInfoObj.GetSearchInfo(KeySearch, What, VB.Format(StartDateTxt.Value, "MM/dd/yyyy"), VB.Format(EndDateTxt.Value, "MM/dd/yyyy"), "EcoNum")
		ReportDT = EcoInfoObj.CreateBlankDT
		For I = 1 To EcoDs.Tables("ECOControl").Rows.Count
			EcoNum = EcoDs.Tables("ECOControl").Rows(I - 1).Item("EcoNum")
			' The stock number searches give one row per change; each E.C.O. is reported once.
			If Done.Contains(EcoNum) Then Continue For
			Done.Add(EcoNum, EcoNum)
			ItemsDs = EcoInfoObj.ECOChangeItemsInfo(EcoNum)
			For J = 0 To Math.Max(ItemsDs.Tables("ECOChangeItems").Rows.Count, 1) - 1
				Rw = ReportDT.NewRow
				With EcoDs.Tables("ECOControl").Rows(I - 1)
					Rw.Item("EcoNum") = EcoNum
					If GlobalS.CheckNull(.Item("AssemblyNum")) = False Then
						Rw.Item("AssemblyNum") = .Item("AssemblyNum")
						Rw.Item("AssemblyName") = AssyInfoObj.GetAssemblyName1(.Item("AssemblyNum"))
					End If
					If GlobalS.CheckNull(.Item("PrevRevLevel")) = False Then Rw.Item("PrevRevLevel") = .Item("PrevRevLevel")
					If GlobalS.CheckNull(.Item("NewRevLevel")) = False Then Rw.Item("NewRevLevel") = .Item("NewRevLevel")
					If GlobalS.CheckNull(.Item("DateCreated")) = False Then Rw.Item("DateCreated") = .Item("DateCreated")
					If GlobalS.CheckNull(.Item("DateClosed")) = False Then Rw.Item("DateClosed") = .Item("DateClosed")
					If .Item("EcoClosed") = True Then Rw.Item("EcoClosedTxt") = "Closed" Else Rw.Item("EcoClosedTxt") = "Open"
					If GlobalS.CheckNull(.Item("ChangeReason")) = False Then Rw.Item("ChangeReason") = .Item("ChangeReason")
					If GlobalS.CheckNull(.Item("EffectitvityDate")) = False Then Rw.Item("EffectitvityDate") = .Item("EffectitvityDate")
					If .Item("StopProduction") = True Then Rw.Item("StopProductionTxt") = "Stop Production NOW"
					If .Item("WhatToDo") = 0 Then Rw.Item("WhatToDoTxt") = "Rework to E.C.O."
					If .Item("WhatToDo") = 1 Then Rw.Item("WhatToDoTxt") = "Use As Is"
					If .Item("WhatToDo") = 2 Then Rw.Item("WhatToDoTxt") = "Scrap and Rebuild"
					If GlobalS.CheckNull(.Item("PreparedBy")) = False Then Rw.Item("PreparedBy") = .Item("PreparedBy")
					If GlobalS.CheckNull(.Item("ProjectMgr")) = False Then Rw.Item("ProjectMgr") = .Item("ProjectMgr")
					If GlobalS.CheckNull(.Item("DrawingNums")) = False Then Rw.Item("DrawingNums") = .Item("DrawingNums")
					Rw.Item("NewLastItemNum") = .Item("NewLastItemNum")
					Rw.Item("LaborHrs") = .Item("LaborHrs")
					If GlobalS.CheckNull(.Item("AssemblyType")) = False Then Rw.Item("AssemblyType") = .Item("AssemblyType")
				End With
				If J < ItemsDs.Tables("ECOChangeItems").Rows.Count Then
					With ItemsDs.Tables("ECOChangeItems").Rows(J)
						If GlobalS.CheckNull(.Item("ItemNum")) = False Then Rw.Item("C_ItemNum") = .Item("ItemNum")
						If GlobalS.CheckNull(.Item("StockNum")) = False Then Rw.Item("C_StockNum") = .Item("StockNum")
						If GlobalS.CheckNull(.Item("Function")) = False Then Rw.Item("C_Function") = .Item("Function")
						If GlobalS.CheckNull(.Item("RefDes")) = False Then Rw.Item("C_RefDes") = .Item("RefDes")
						If GlobalS.CheckNull(.Item("Qty")) = False Then Rw.Item("C_Qty") = .Item("Qty")
						If GlobalS.CheckNull(.Item("Units")) = False Then Rw.Item("C_Units") = .Item("Units")
						If GlobalS.CheckNull(.Item("PartName")) = False Then Rw.Item("C_PartName") = .Item("PartName")
						If GlobalS.CheckNull(.Item("ItemRev")) = False Then Rw.Item("C_PartRev") = .Item("ItemRev")
					End With
				End If
				ReportDT.Rows.Add(Rw)
			Next J
		Next I
		ReportDT.AcceptChanges()
		InfoLbl2.Text = Done.Count & " E.C.O.(s) Found"
		Return ReportDT
	End Function

	Private Sub ViewCmd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ViewCmd.Click
		Dim ReportDT As DataTable
		Dim PrinterFrm As System.Windows.Forms.Form

		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		ReportDT = BuildReportTable()
		Me.Cursor = System.Windows.Forms.Cursors.Default
		If ReportDT Is Nothing Then Exit Sub
		If ReportDT.Rows.Count = 0 Then Exit Sub
		GlobalS.PrintReportName = "ecoprint.rpt"
		GlobalS.PrintDt = ReportDT
		PrinterFrm = New PrintLandscape
		PrinterFrm.Show()
	End Sub

	Private Sub PrintCmd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintCmd.Click
		Dim ReportDT As DataTable
		Dim myReportDoc As New CrystalDecisions.CrystalReports.Engine.ReportDocument

		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		ReportDT = BuildReportTable()
		If Not ReportDT Is Nothing Then
			If ReportDT.Rows.Count > 0 Then
				GlobalS.PrintReportName = "ecoprint.rpt"
				myReportDoc.Load(GlobalS.SystemReportDir & GlobalS.PrintReportName)
				myReportDoc.SetDataSource(ReportDT)
				myReportDoc.PrintToPrinter(1, False, 0, 0)
			End If
		End If
		Me.Cursor = System.Windows.Forms.Cursors.Default
	End Sub
End Class
