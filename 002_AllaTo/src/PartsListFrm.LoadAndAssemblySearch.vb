Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports AllaTo.PRIDANIA

Partial Friend Class PartsListFrm
	Inherits System.Windows.Forms.Form

	Private Sub PartsListFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' The option handlers test DefInstance.IsInitializing, so this form becomes the default instance.
		DefInstance = Me
		m_IsInitializing = False
		ProgressBar1.Visible = False
		AssyNumOpt.Checked = True
		SearchAsyLst.Visible = False
		NameLbl.Text = ""
		SetupCategoryAndCompanyName()
		If UCase(GlobalS.GlobalPassword) <> GlobalS.SP Then
			CreateNewCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("AssyNew"))
			EditCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("AssyEdit"))
			DeleteCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("AssyDelete"))
			ImportBomCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("AssyNew"))
			CopyBomCmd.Enabled = CBool(GlobalS.RightsDs.Tables("Passwords").Rows(0).Item("AssyNew"))
		End If
	End Sub

	Private Sub PartsListFrm_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
		' A closed form is no longer the default instance (as PlanningFrm does), so the next one starts clean.
		If m_vb6FormDefInstance Is Me Then m_vb6FormDefInstance = Nothing
		Dispose()
	End Sub

	''' <summary>
	''' Assembly search: by number every printable key searches for numbers that start with the
	''' text, by name Enter searches for names that contain it.
	''' </summary>
	Private Sub EnterAsyTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles EnterAsyTxt.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim AsyInfo As New AssemblyInfo
		Dim SearchStr As String

		If KeyAscii > 96 And KeyAscii < 123 Then KeyAscii = KeyAscii - 32 : eventArgs.KeyChar = Chr(KeyAscii)
		If KeyAscii = 39 Or KeyAscii = 124 Or KeyAscii = 91 Or KeyAscii = 93 Then
			KeyAscii = 32
			eventArgs.Handled = True
			Exit Sub
		End If
		If KeyAscii <> 13 And KeyAscii < 32 Then Exit Sub
		If AssyNameOpt.Checked And KeyAscii <> 13 Then Exit Sub

		Cursor = System.Windows.Forms.Cursors.WaitCursor
		If AssyNumOpt.Checked Then
			If KeyAscii = 13 Then
				SearchStr = "'" & Replace(EnterAsyTxt.Text, "'", "''") & "%'"
			Else
				SearchStr = "'" & Replace(GlobalS.TextWithKey(EnterAsyTxt, Chr(KeyAscii)), "'", "''") & "%'"
			End If
			SearchAssyDS = AsyInfo.SearchAssembly(SearchStr, "AssyNum")
		Else
			SearchStr = "'%" & Replace(EnterAsyTxt.Text, "'", "''") & "%'"
			SearchAssyDS = AsyInfo.SearchAssembly(SearchStr, "AssyName")
		End If
		GlobalS.DoNotExecFlag = True
		SearchAsyLst.DataSource = Nothing
		SearchAsyLst.Items.Clear()
		If SearchAssyDS.Tables("AssemblyName").Rows.Count = 0 Then
			GlobalS.DoNotExecFlag = False
			NameLbl.Text = ""
			AsyPicture.Visible = False
			Cursor = System.Windows.Forms.Cursors.Default
			Exit Sub
		End If
		If AssyNumOpt.Checked Then
			SearchAsyLst.DisplayMember = "AssemblyNumber"
		Else
			SearchAsyLst.DisplayMember = "AssemblyName"
		End If
		SearchAsyLst.DataSource = SearchAssyDS.Tables("AssemblyName")
		GlobalS.DoNotExecFlag = False
		SearchAsyLst.Visible = True
		SearchAsyLst_SelectedIndexChanged(SearchAsyLst, New System.EventArgs())
		Cursor = System.Windows.Forms.Cursors.Default
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub

	Private Sub EnterAsyTxt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnterAsyTxt.TextChanged
		If AssyNameOpt.Checked = False Then
			If Len(Trim(EnterAsyTxt.Text)) = 0 Then
				NameLbl.Text = ""
				SearchAsyLst.Visible = False
				AsyPicture.Visible = False
			End If
		End If
	End Sub

	''' <summary>
	''' Shows the name (or, searching by name, the number) and picture of the picked assembly.
	''' </summary>
	Private Sub SearchAsyLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchAsyLst.SelectedIndexChanged
		If GlobalS.DoNotExecFlag = True Then Exit Sub
		If SearchAsyLst.SelectedIndex = -1 Or SearchAssyDS Is Nothing Then Exit Sub
		With SearchAssyDS.Tables("AssemblyName").Rows(SearchAsyLst.SelectedIndex)
			If AssyNumOpt.Checked Then
				NameLbl.Text = Convert.ToString(.Item("AssemblyName"))
			Else
				NameLbl.Text = Convert.ToString(.Item("AssemblyNumber"))
			End If
			GlobalS.PictureFilename = Trim(Convert.ToString(.Item("AssemblyNumber")))
		End With
		Image.FindImage(AsyPicture, GlobalS.PictureFilename)
	End Sub

	''' <summary>
	''' Opens the picked assembly: its B.O.M., revision, labor hours and multi-level tree.
	''' </summary>
	Private Sub SearchAsyLst_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchAsyLst.DoubleClick
		If SearchAsyLst.SelectedIndex = -1 Or SearchAssyDS Is Nothing Then Exit Sub
		With SearchAssyDS.Tables("AssemblyName").Rows(SearchAsyLst.SelectedIndex)
			GlobalS.GlobalAssemblyStockNum = Convert.ToString(.Item("AssemblyNumber"))
			GlobalS.GlobalAssemblyName = Convert.ToString(.Item("AssemblyName"))
			GlobalS.GlobalRevLevel = Convert.ToString(.Item("RevNum"))
			AssyRevLevelTxt.Text = GlobalS.GlobalRevLevel
			If GlobalS.CheckNull(.Item("LaborHrs")) = False Then
				AssyHrsTxt.Text = VB.Format(.Item("LaborHrs"), "########0.00")
			Else
				AssyHrsTxt.Text = "0.00"
			End If
		End With
		AssyKeySearch = GlobalS.GlobalAssemblyStockNum
		Me.Text = "Assembly # " & GlobalS.GlobalAssemblyStockNum & " : " & GlobalS.GlobalAssemblyName
		DispPartsList(GlobalS.GlobalAssemblyStockNum)
		FillAssemblyTree(GlobalS.GlobalAssemblyStockNum)
	End Sub
End Class
