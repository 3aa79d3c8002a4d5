Option Strict Off
Option Explicit On

Partial Friend Class EcoFrm
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Column styles of the change item grid, in the order DisplayGrid and DBGrid1_CurrentCellChanged
	''' read them by index: item, stock number, function, ref des, qty, name, units, item rev,
	''' reason.
	''' </summary>
	Private Sub SetupGrid()
		Dim MainTableStyle As New DataGridTableStyle()
		Dim Columns() As String = {"ItemNum", "StockNum", "Function", "RefDes", "Qty", "PartName", "Units", "ItemRev", "ItemReason"}
		Dim Headers() As String = {"Item #", "Stock #", "Function", "Ref Des", "Qty", "Part Name", "Units", "Item Rev", "Reason"}
		Dim Widths() As Integer = {45, 110, 75, 90, 45, 160, 50, 60, 160}
		Dim i As Integer

		MainTableStyle.MappingName = "ECOChangeItems"
		For i = 0 To Columns.GetUpperBound(0)
			Dim Col As New DataGridTextBoxColumn()
			Col.MappingName = Columns(i)
			Col.HeaderText = Headers(i)
			Col.Width = Widths(i)
			Col.ReadOnly = True
			MainTableStyle.GridColumnStyles.Add(Col)
		Next i
		DBGrid1.TableStyles.Clear()
		DBGrid1.TableStyles.Add(MainTableStyle)
		DBGrid1.ReadOnly = True
	End Sub

	''' <summary>
	''' Lists the current B.O.M. of the assembly in PartListLst, as the parts list screen does,
	''' and keeps its rows and numbers in CurrentPLDS and the arrays that
	''' PartListLst_SelectedIndexChanged reads by list index, so each row gets one line.
	''' </summary>
	Public Sub DispPartsList(ByRef AssemblyNum As String)
		Dim AssyInfo As New PRIDANIA.AssemblyInfo
		Dim NoHistory As New System.Windows.Forms.CheckBox
		Dim ItemNum As String
		Dim ChildPartNumber As String
		Dim PartDesc As String
		Dim LenSpaceChild As Integer
		Dim I As Integer

		Cursor = System.Windows.Forms.Cursors.WaitCursor
		PartListLst.Items.Clear()
		CurrentPLDS = AssyInfo.GetAssyInfo(AssemblyNum, NoHistory)
		ReDim RevNumAry(CurrentPLDS.Tables("AssemblyMaster").Rows.Count)
		ReDim StockNumAry(CurrentPLDS.Tables("AssemblyMaster").Rows.Count)
		ReDim ManfNumAry(CurrentPLDS.Tables("AssemblyMaster").Rows.Count)
		ReDim CurrentPLNumAry(CurrentPLDS.Tables("AssemblyMaster").Rows.Count)
		GlobalS.DoNotExecFlag = True
		For I = 1 To CurrentPLDS.Tables("AssemblyMaster").Rows.Count
			With CurrentPLDS.Tables("AssemblyMaster").Rows(I - 1)
				PartDesc = IIf(GlobalS.CheckNull(.Item("PartDescription")), " ", .Item("PartDescription"))
				ManfNumAry(I - 1) = IIf(GlobalS.CheckNull(.Item("ManfPartNum")), " ", .Item("ManfPartNum"))
				RevNumAry(I - 1) = IIf(GlobalS.CheckNull(.Item("RevLevel")), "", .Item("RevLevel"))
				CurrentPLNumAry(I - 1) = CStr(I)
				ItemNum = IIf(GlobalS.CheckNull(.Item("ItemNumber")), " ", .Item("ItemNumber"))
				ChildPartNumber = .Item("ChildPartNum")
				StockNumAry(I - 1) = ChildPartNumber
				LenSpaceChild = 25 - Len(Trim(ChildPartNumber))
				If LenSpaceChild < 1 Then LenSpaceChild = 0
				PartListLst.Items.Add(Space(6 - Len(Trim(ItemNum))) & Trim(ItemNum) & "  " & ChildPartNumber & Space(LenSpaceChild) & PartDesc)
			End With
		Next I
		GlobalS.DoNotExecFlag = False
		If PartListLst.Items.Count > 0 Then PartListLst.SelectedIndex = 0
		BomFrame.Visible = True
		Cursor = System.Windows.Forms.Cursors.Default
	End Sub
End Class
