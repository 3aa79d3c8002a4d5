Option Strict Off
Option Explicit On
Imports AllaTo.PRIDANIA

Partial Friend Class PlanningFrm
	Inherits System.Windows.Forms.Form

	Private Sub PlanningFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim Plan As New PlanInfo

		' The option and check box handlers test DefInstance.IsInitializing, so this form becomes
		' the default instance and leaves the initializing state once it is built.
		DefInstance = Me
		IsInitializing = False
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		PlanFrame.Visible = False
		ShortageGenFrame.Visible = False
		ShortagePrintFrame.Visible = False
		PartShortFrame.Visible = False
		WipFrame.Visible = False
		LeadTimeTxt.Visible = LeadTimeOpt.Checked
		ProgressBar1.Visible = False
		PlanDs = Plan.GetAllPlanInfo
		SetupGrid()
		DisplayGrid()
		If PlanDs.Tables("Plan").Rows.Count > 0 Then
			DBGrid1_CurrentCellChanged(DBGrid1, New System.EventArgs())
		End If
		Me.Cursor = System.Windows.Forms.Cursors.Default
	End Sub

	Private Sub PlanningFrm_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
		Me.Cursor = System.Windows.Forms.Cursors.Default
	End Sub

	Private Sub PlanningFrm_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
		If m_vb6FormDefInstance Is Me Then m_vb6FormDefInstance = Nothing
		Dispose()
	End Sub

	Private Sub IncludePlanAllocationChk_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IncludePlanAllocationChk.CheckStateChanged
		If DefInstance.IsInitializing Then Exit Sub
		' The prior plan date is only asked for when earlier plans are allocated.
		PriorPlanDate.Visible = IncludePlanAllocationChk.Checked
		Label2.Visible = IncludePlanAllocationChk.Checked
		Label3.Visible = IncludePlanAllocationChk.Checked
	End Sub

	Private Sub LeadTimeOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LeadTimeOpt.CheckedChanged
		If DefInstance.IsInitializing Then Exit Sub
		If eventSender.Checked Then
			If LeadTimeOpt.Checked Then
				LeadTimeTxt.Visible = True
				If Not IsNumeric(LeadTimeTxt.Text) Then LeadTimeTxt.Text = "0"
				LeadTimeTxt.Focus()
			End If
		End If
	End Sub

	Private Sub OpenPoOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles OpenPoOpt.CheckedChanged
		If DefInstance.IsInitializing Then Exit Sub
		If eventSender.Checked Then
			If OpenPoOpt.Checked Then
				LeadTimeTxt.Visible = False
			End If
		End If
	End Sub

	''' <summary>
	''' Shows stock, shortage and open PO of the part picked in the shortage list. The list holds
	''' only rows with QtyShort above 0, so the part is found by its number, the text before the
	''' padding.
	''' </summary>
	Private Sub PartShortageLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PartShortageLst.SelectedIndexChanged
		Dim PartNum As String
		Dim FoundRows() As DataRow

		If DefInstance.IsInitializing Then Exit Sub
		If GlobalS.DoNotExecFlag = True Then Exit Sub
		If PartShortageLst.SelectedIndex = -1 Then Exit Sub
		If CurrentShortPartsDs Is Nothing Then Exit Sub

		PartNum = Trim(Strings.Left(PartShortageLst.Text, 25))
		FoundRows = CurrentShortPartsDs.Tables("PlanShortage").Select("ChildPartNum = '" & Replace(PartNum, "'", "''") & "'")
		If FoundRows.GetUpperBound(0) = -1 Then Exit Sub

		QtyInStockLbl.Text = FoundRows(0).Item("QtyInStock")
		QtyShortLbl.Text = FoundRows(0).Item("QtyShort")
		If Not GlobalS.CheckNull(FoundRows(0).Item("TotalQtyRequired")) Then
			QtyRequiredLbl.Text = FoundRows(0).Item("TotalQtyRequired")
		Else
			QtyRequiredLbl.Text = ""
		End If
		If Not GlobalS.CheckNull(FoundRows(0).Item("ManfPartNum")) Then
			ManfPartNumLbl.Text = Trim(FoundRows(0).Item("ManfPartNum"))
		Else
			ManfPartNumLbl.Text = ""
		End If
		CheckAndDispOpenPo(PartNum)
		GlobalS.PictureFilename = PartNum
		Image.FindImage(Picture2, GlobalS.PictureFilename)
	End Sub

	Private Sub PlanItemQtyTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PlanItemQtyTxt.Leave
		If PlanItemQtyTxt.ReadOnly = True Then Exit Sub
		If Not IsNumeric(PlanItemQtyTxt.Text) Then
			MsgBox("Please enter a valid quantity.", MsgBoxStyle.Exclamation)
			PlanItemQtyTxt.Text = CStr(OldItemQty)
			PlanItemQtyTxt.Focus()
		End If
	End Sub

	''' <summary>
	''' Fills the shared PO memos of the shortage printout from the part's open purchase lines
	''' (PO numbers, open quantities, ship dates and lead times, one a line). True when the part
	''' has an open line.
	''' </summary>
	Private Function GetPoInfo(ByVal PartNum As String) As Boolean
		Dim Purchase As New PurchaseInfo
		Dim PurchaseDs As DataSet
		Dim Index As Integer
		Dim OpenQty As Integer

		GlobalS.GlobalGetOpenPoPoNumMemo = ""
		GlobalS.GlobalGetOpenPoQtyOnOrderMemo = ""
		GlobalS.GlobalGetOpenPoShipDateMemo = ""
		GlobalS.GlobalGetOpenPoLeadTimeMemo = ""
		GlobalS.GlobalGetOpenPoTotQty = 0
		PurchaseDs = Purchase.GetLastOpenPurchaseInfo(PartNum)
		If PurchaseDs.Tables("Purchase").Rows.Count = 0 Then Return False

		For Index = 1 To PurchaseDs.Tables("Purchase").Rows.Count
			With PurchaseDs.Tables("Purchase").Rows(Index - 1)
				OpenQty = .Item("Qty") - (.Item("QtyRecv1") + .Item("QtyRecv2") + .Item("QtyRecv3"))
				GlobalS.GlobalGetOpenPoTotQty = CInt(GlobalS.GlobalGetOpenPoTotQty) + OpenQty
				If Not GlobalS.CheckNull(.Item("PoNum")) Then
					GlobalS.GlobalGetOpenPoPoNumMemo = AddMemoLine(GlobalS.GlobalGetOpenPoPoNumMemo, Trim(.Item("PoNum")))
					GlobalS.GlobalGetOpenPoQtyOnOrderMemo = AddMemoLine(GlobalS.GlobalGetOpenPoQtyOnOrderMemo, CStr(OpenQty))
					If Not GlobalS.CheckNull(.Item("LeadTime")) Then
						GlobalS.GlobalGetOpenPoLeadTimeMemo = AddMemoLine(GlobalS.GlobalGetOpenPoLeadTimeMemo, CStr(.Item("LeadTime")))
					End If
				End If
				If Not GlobalS.CheckNull(.Item("DateShip")) Then
					GlobalS.GlobalGetOpenPoShipDateMemo = AddMemoLine(GlobalS.GlobalGetOpenPoShipDateMemo, Format(.Item("DateShip"), GlobalS.ComputerDateFormat))
				End If
			End With
		Next Index
		Return True
	End Function

	''' <summary>
	''' With the open-PO filter: True when the part has an open purchase line, whose memos then
	''' go on the printout.
	''' </summary>
	Private Function GetOpenPo(ByVal PartNum As String) As Boolean
		Return GetPoInfo(PartNum)
	End Function

	''' <summary>
	''' The lead time of the part's newest purchase, 0 when it was never purchased.
	''' </summary>
	Private Function GetPoLeadTime(ByVal PartNum As String) As Single
		Dim Purchase As New PurchaseInfo
		Return Purchase.GetLastPurchaseLeadTime(PartNum)
	End Function

	Private Function AddMemoLine(ByVal Memo As String, ByVal Line As String) As String
		If Len(Trim(Memo)) < 1 Then Return Line
		Return Memo & Chr(13) & Line
	End Function
End Class
