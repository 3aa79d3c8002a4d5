' Handles the form's two search result lists and keeps NameLbl and Picture1 in step with the row
' picked. SearchLst shows first-level results held in SearchDs. Selecting a row reads the same row
' index from the table chosen by the checked option, then shows either a description or a
' manufacturer part number and loads a picture by the row's StockNum. Double-clicking under the
' manufacturer name, category, usage location or supplier name options runs a second query into
' SearchDs_4, binds it to SearchLst1 and shows SearchLst1 in place of SearchLst. DoNotExecFlag is
' raised around each binding so the SelectedIndexChanged handlers ignore the events it fires.
Option Strict Off
Option Explicit On
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Partial Friend Class PartsListFrm
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Rows are read by SearchLst.SelectedIndex, so the list order must match the row order of the
	''' table named below. More than one block can run for one selection, and each later block
	''' overwrites the label and picture.
	''' </summary>
	Private Sub SearchLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst.SelectedIndexChanged
		
		' Skips events raised while the form is still being built or while a list is being
		' rebound.
		If DefInstance.IsInitializing Then Exit Sub
		If DoNotExecFlag Then Exit Sub
        If NeedToClearFlag Then
            Picture1.Visible = False
        End If
        NameLbl.Visible = False
		
		' From here until error handling is reset, any failing statement is skipped and the next
		' one runs. An index past the end of a table therefore leaves the label or picture
		' unchanged rather than stopping the program.
		On Error Resume Next
		' A value of -1 means nothing is selected, so there is no row to read.
		If SearchLst.SelectedIndex = -1 Then Exit Sub
		
		If ManfNumOpt.Checked = True Then
            If SearchDs.Tables("Inventory").Rows.Count = 0 Then Exit Sub
            ' When the description is null, the text is cleared but the label stays hidden,
            ' because it was hidden above and is only shown on the non-null path.
            If CheckNull(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex)("PartDescription")) = False Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex)("PartDescription")
            Else
                NameLbl.Text = ""
            End If
			
			If SearchDs.Tables("Inventory").Rows.Count > 0 Then
				If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                    PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                    Call Image.FindImage(Picture1, PictureFilename)
                End If
			End If
		End If
		
		' Supplier number results come from the Purchase table, not Inventory, so both the label
		' and the picture are read from there.
		If SupplierNumOpt.Checked = True Then
            If SearchDs.Tables("Purchase").Rows.Count = 0 Then Exit Sub
            If CheckNull(SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex)("PartDescription")) = False Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex)("PartDescription")
            Else
                NameLbl.Text = ""
            End If
			
			If SearchDs.Tables("Purchase").Rows.Count > 0 Then
				If SearchDs.Tables("Purchase").Rows.Count > 0 Then
                    PictureFilename = Trim(SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                    Call Image.FindImage(Picture1, PictureFilename)
				End If
			End If
		End If
		
		' When the part name search has not been refined, the rows are still Inventory rows keyed
		' like a stock number search, so the manufacturer part number is shown. In that case the
		' next block also runs and sets the same label and picture again.
		If StockNumOpt.Checked = True Or (PartNameOpt.Checked = True And DataHasBeenRefined = False) Then
            If SearchDs.Tables("Inventory").Rows.Count = 0 Then Exit Sub
            If CheckNull(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex)("ManfPartNum")) = False Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex)("ManfPartNum")
            Else
                NameLbl.Text = ""
            End If
			
			If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                Call Image.FindImage(Picture1, PictureFilename)
            End If
		End If
		
		If PartNameOpt.Checked = True Then
            If SearchDs.Tables("Inventory").Rows.Count = 0 Then Exit Sub
            If CheckNull(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex)("ManfPartNum")) = False Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex)("ManfPartNum")
            Else
                NameLbl.Text = ""
            End If
			
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                    PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                    Call Image.FindImage(Picture1, PictureFilename)
                End If
            End If
		End If
		
        ' Each of the five custom search options reads the description from Inventory.
        If CustomSearch1Opt.Checked = True Or CustomSearch2Opt.Checked = True Or CustomSearch3Opt.Checked = True Or CustomSearch4Opt.Checked = True Or CustomSearch5Opt.Checked = True Then
            If SearchDs.Tables("Inventory").Rows.Count = 0 Then Exit Sub
            If CheckNull(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex)("PartDescription")) = False Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex)("PartDescription")
            Else
                NameLbl.Text = ""
            End If

            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                    PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                    Call Image.FindImage(Picture1, PictureFilename)
                End If
            End If
        End If

		' Restores normal error handling before leaving.
		On Error GoTo 0
		Exit Sub
		
	End Sub
	
	
	
	''' <summary>
	''' Double-clicking a grouping value, such as a manufacturer name, fetches every matching part
	''' into SearchDs_4 and switches to the second list. The other options leave SearchLst showing,
	''' and only set display members or reload data.
	''' </summary>
	Private Sub SearchLst_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst.DoubleClick
        Dim g_InventoryInfo As New VIC.InventoryInfo
        Dim g_SearchParam As String
        Dim PictureFilename As String
        Dim g_PurchaseInfo As New VIC.PurchaseInfo
        Dim RecordCount As Integer

		
		Me.Cursor = Cursors.WaitCursor
		'Exit if no items in search list
		If SearchLst.Items.Count < 1 Then Me.Cursor = Cursors.Default : Exit Sub
		
		If ManfNameOpt.Checked = True Then
			
			' Quotes the selected text as a literal and doubles any single quote. The trailing
			' semicolon is then removed and an ordering clause appended. For example, O'Neil
			' becomes 'O''Neil'; and then 'O''Neil' ORDER BY ManfPartNum;.
			g_SearchParam = "'" & Replace(SearchLst.Text, "'", "''") & "';"
			g_SearchParam = Mid(g_SearchParam, 1, Len(g_SearchParam) - 1)
			g_SearchParam = g_SearchParam & " ORDER BY ManfPartNum;"
			
			' The value string and the column name "ManfName" go to the inventory search, and the
			' result replaces SearchDs_4.
			SearchDs_4 = g_InventoryInfo.SearchInventoryNoDistinct((g_SearchParam), "ManfName", "")
			SearchLst1.Visible = True
			RecordCount = SearchDs_4.Tables("Inventory").Rows.Count
			' With no rows, SearchLst1 has already been made visible, but it is not rebound and
			' SearchLst is not hidden.
			If RecordCount = 0 Then Me.Cursor = Cursors.Default : Exit Sub
			' The flag stays set only while the data source and display member are assigned. It is
			' cleared before SelectedIndex is set, so any change event from that assignment
			' reaches SearchLst1_SelectedIndexChanged.
			DoNotExecFlag = True
			SearchLst1.DataSource = SearchDs_4.Tables("Inventory")
			SearchLst1.DisplayMember = "ManfPartNum"
            DoNotExecFlag = False
			SearchLst1.SelectedIndex = 0
            ' The guard checks the first-level SearchDs, but the file name comes from the first
            ' row of SearchDs_4 and is not trimmed here.
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                PictureFilename = SearchDs_4.Tables("Inventory").Rows(0).Item("StockNum")
                Call Image.FindImage(Picture1, PictureFilename)
            End If
            SearchLst.Visible = False
            SearchLst1.Visible = True
			NameLbl.Visible = True
            DoNotExecFlag = False
            ' When the description is null, NameLbl keeps whatever text it already had.
            If CheckNull(SearchDs_4.Tables("Inventory").Rows(0)("PartDescription")) = False Then NameLbl.Text = SearchDs_4.Tables("Inventory").Rows(0)("PartDescription")
			Me.Cursor = Cursors.Default : Exit Sub
		End If
		
		If CategoryOpt.Checked = True Then
			
			g_SearchParam = "'" & Replace(SearchLst.Text, "'", "''") & "';"
			g_SearchParam = Mid(g_SearchParam, 1, Len(g_SearchParam) - 1)
			g_SearchParam = g_SearchParam & " ORDER BY ManfPartNum;"
			
			' This branch follows the same steps as the manufacturer name branch, searching on the
			' "Category" column.
			SearchDs_4 = g_InventoryInfo.SearchInventoryNoDistinct((g_SearchParam), "Category", "")
			SearchLst1.Visible = True
			RecordCount = SearchDs_4.Tables("Inventory").Rows.Count
			If RecordCount = 0 Then Me.Cursor = Cursors.Default : Exit Sub
			DoNotExecFlag = True
			SearchLst1.DataSource = SearchDs_4.Tables("Inventory")
			SearchLst1.DisplayMember = "ManfPartNum"
            DoNotExecFlag = False
			SearchLst1.SelectedIndex = 0
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                PictureFilename = SearchDs_4.Tables("Inventory").Rows(0).Item("StockNum")
                Call Image.FindImage(Picture1, PictureFilename)
            End If
            SearchLst.Visible = False
            SearchLst1.Visible = True
			NameLbl.Visible = True
            DoNotExecFlag = False
            If CheckNull(SearchDs_4.Tables("Inventory").Rows(0)("PartDescription")) = False Then NameLbl.Text = SearchDs_4.Tables("Inventory").Rows(0)("PartDescription")
			Me.Cursor = Cursors.Default : Exit Sub
		End If
		If UsageLocationOpt.Checked = True Then
			
			g_SearchParam = "'" & Replace(SearchLst.Text, "'", "''") & "';"
			g_SearchParam = Mid(g_SearchParam, 1, Len(g_SearchParam) - 1)
			g_SearchParam = g_SearchParam & " ORDER BY ManfPartNum;"
			
			' This branch follows the same steps for "UsageLocation", but it does not set
			' SearchLst1.SelectedIndex to 0 afterwards.
			SearchDs_4 = g_InventoryInfo.SearchInventoryNoDistinct((g_SearchParam), "UsageLocation", "")
			SearchLst1.Visible = True
			RecordCount = SearchDs_4.Tables("Inventory").Rows.Count
			If RecordCount = 0 Then Me.Cursor = Cursors.Default : Exit Sub
			DoNotExecFlag = True
			SearchLst1.DataSource = SearchDs_4.Tables("Inventory")
			SearchLst1.DisplayMember = "ManfPartNum"
            DoNotExecFlag = False
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                PictureFilename = SearchDs_4.Tables("Inventory").Rows(0).Item("StockNum")
                Call Image.FindImage(Picture1, PictureFilename)
            End If
            SearchLst.Visible = False
            SearchLst1.Visible = True
			NameLbl.Visible = True
            DoNotExecFlag = False
            If CheckNull(SearchDs_4.Tables("Inventory").Rows(0)("PartDescription")) = False Then NameLbl.Text = SearchDs_4.Tables("Inventory").Rows(0)("PartDescription")
			Me.Cursor = Cursors.Default : Exit Sub
		End If
		
		If SupplierNameOpt.Checked = True Then
			
			g_SearchParam = "'" & Replace(SearchLst.Text, "'", "''") & "';"
			g_SearchParam = Mid(g_SearchParam, 1, Len(g_SearchParam) - 1)
			g_SearchParam = g_SearchParam & " ORDER BY ManfPartNum;"
			
			' Supplier name searches go through the purchase lookup with "SupplierNameND", and the
			' rows land in the Purchase table of SearchDs_4. The later handlers rely on that table
			' name.
			SearchDs_4 = g_PurchaseInfo.SearchPurchaseInventory((g_SearchParam), "SupplierNameND")
			SearchLst1.Visible = True
			RecordCount = SearchDs_4.Tables("Purchase").Rows.Count
			If RecordCount = 0 Then Me.Cursor = Cursors.Default : Exit Sub
			DoNotExecFlag = True
			SearchLst1.DataSource = SearchDs_4.Tables("Purchase")
			SearchLst1.DisplayMember = "ManfPartNum"
            DoNotExecFlag = False
            If SearchDs.Tables("Purchase").Rows.Count > 0 Then
                PictureFilename = SearchDs_4.Tables("Purchase").Rows(0).Item("StockNum")
                Call Image.FindImage(Picture1, PictureFilename)
            End If
            SearchLst1.SelectedIndex = 0
            SearchLst.Visible = False
            SearchLst1.Visible = True
			NameLbl.Visible = True
            DoNotExecFlag = False
            If CheckNull(SearchDs_4.Tables("Purchase").Rows(0)("PartDescription")) = False Then NameLbl.Text = SearchDs_4.Tables("Purchase").Rows(0)("PartDescription")
			Me.Cursor = Cursors.Default : Exit Sub
		End If
		
		
		' A refined part name search replaces SearchDs with stock number details for the selected
		' text. No list is rebound here.
		If PartNameOpt.Checked = True And DataHasBeenRefined = True Then
			SearchDs = g_InventoryInfo.GetInventoryStockNumInfo((SearchLst.Text))
			Me.Cursor = Cursors.Default : Exit Sub
		End If
		
		
		If SupplierNumOpt.Checked = True Then
			PoNumLst.DisplayMember = "PONum"
            ' The selected item's StockNum is read through a late-bound indexer and passed with
            ' PoNumLst, which GetSingleInfo receives as an argument.
            SearchDs_4 = g_InventoryInfo.GetSingleInfo(CStr(SearchLst.SelectedItem("StockNum")), "Stock #", PoNumLst)
			Me.Cursor = Cursors.Default : Exit Sub
		End If
		
		' For these options a double-click only sets PoNumLst's display member.
		If ManfNumOpt.Checked = True Then
			
			PoNumLst.DisplayMember = "PONum"
		End If
		
		If StockNumOpt.Checked = True Then
			
			PoNumLst.DisplayMember = "PONum"
		End If
		
		If PartNameOpt.Checked = True Then
			
			PoNumLst.DisplayMember = "PONum"
		End If
		
        If CustomSearch1Opt.Checked = True Or CustomSearch2Opt.Checked = True Or CustomSearch3Opt.Checked = True Or CustomSearch4Opt.Checked = True Or CustomSearch5Opt.Checked = True Then

            PoNumLst.DisplayMember = "PONum"
        End If

		Me.Cursor = Cursors.Default : Exit Sub
		
	End Sub
	
	
	''' <summary>
	''' Mirrors the first list's handler, but reads SearchDs_4 at SearchLst1.SelectedIndex. The
	''' table is Purchase when the supplier name option is checked and Inventory otherwise. No error
	''' trap covers this handler, so a valid selection and a matching table are required.
	''' </summary>
	Private Sub SearchLst1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst1.SelectedIndexChanged
		
		If DefInstance.IsInitializing Then Exit Sub
		If DoNotExecFlag Then Exit Sub
        ' With the clear flag set, the picture is hidden and SearchLst1 is kept in front with
        ' focus, so the user stays in the second-stage list.
        If NeedToClearFlag Then
            Picture1.Visible = False
            SearchLst.Visible = False
            SearchLst1.Visible = True
            SearchLst1.Focus()
        End If
		NameLbl.Visible = True
        If SupplierNameOpt.Checked = True Then
            If CheckNull(SearchDs_4.Tables("Purchase").Rows(SearchLst1.SelectedIndex)("PartDescription")) = False Then
                NameLbl.Text = SearchDs_4.Tables("Purchase").Rows(SearchLst1.SelectedIndex)("PartDescription")
            Else
                NameLbl.Text = ""
            End If
			
            If SearchDs_4.Tables("Purchase").Rows.Count > 0 Then
                PictureFilename = SearchDs_4.Tables("Purchase").Rows(SearchLst1.SelectedIndex).Item("StockNum")
                Call Image.FindImage(Picture1, PictureFilename)
            End If
		Else
            If CheckNull(SearchDs_4.Tables("Inventory").Rows(SearchLst1.SelectedIndex)("PartDescription")) = False Then
                NameLbl.Text = SearchDs_4.Tables("Inventory").Rows(SearchLst1.SelectedIndex)("PartDescription")
            Else
                NameLbl.Text = ""
            End If
			
			If SearchDs_4.Tables("Inventory").Rows.Count > 0 Then
                PictureFilename = SearchDs_4.Tables("Inventory").Rows(SearchLst1.SelectedIndex).Item("StockNum")
                Call Image.FindImage(Picture1, PictureFilename)
			End If
		End If
		
	End Sub
	
	''' <summary>
	''' For the four options that fill SearchLst1, a double-click only sets PoNumLst's display
	''' member. Every path resets the cursor.
	''' </summary>
	Private Sub SearchLst1_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst1.DoubleClick
		
        Dim g_InventoryInfo As New VIC.InventoryInfo
		Me.Cursor = Cursors.WaitCursor
		
		If ManfNameOpt.Checked = True Or CategoryOpt.Checked = True Or UsageLocationOpt.Checked = True Or SupplierNameOpt.Checked = True Then
			
			PoNumLst.DisplayMember = "PONum"
		End If
		Me.Cursor = Cursors.Default : Exit Sub
		
	End Sub
End Class
