' Drives the two-stage part search on the multi-warehouse transfer form, plus a few form-level
' events. A double-click in SearchLst either opens a stock record directly or, for manufacturer
' name, category, usage location and supplier name searches, runs a grouped query into the shared
' SearchDs_4 dataset and binds it to SearchLst1. Selecting a row in SearchLst1 shows that row's
' description and picture by indexing the same dataset, and double-clicking it opens the stock
' screen by manufacturer part number. DoNotExecFlag keeps the selection handler quiet during
' binding, and NeedToClearFlag decides when ClearForm runs first.
Option Strict Off
Option Explicit On
Partial Friend Class MultiWarehouseTransferFrm
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' The search options are tested in order, and the first checked grouped option runs its query
	''' and exits, so only one branch acts per double-click.
	''' </summary>
	Private Sub SearchLst_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst.DoubleClick
		
		Dim TotalMatches As Integer
		Dim WhereClause, Filename As String
		Dim InvInfo As New VIC.InventoryInfo
		Dim purchase As New VIC.PurchaseInfo
		
		' An empty list has nothing to open, so the handler returns before changing the cursor.
		If SearchLst.Items.Count < 1 Then Exit Sub
		
		Cursor = System.Windows.Forms.Cursors.WaitCursor
		
		If ManfNameOpt.Checked = True Then
			' The selected text is quoted with embedded apostrophes doubled. For O'Brien this
			' gives 'O''Brien'; and the next line drops the trailing semicolon, leaving 'O''Brien'
			' ORDER BY ManfPartNum; as the value passed to the search.
			WhereClause = "'" & Replace(SearchLst.Text, "'", "''") & "';"
			WhereClause = Mid(WhereClause, 1, Len(WhereClause) - 1)
			WhereClause = WhereClause & " " & "ORDER BY ManfPartNum" & ";"

			SearchDs_4 = InvInfo.SearchInventoryNoDistinct(WhereClause, "ManfName", "")
			SearchLst1.Visible = True

			If NeedToClearFlag = True Then
				ClearForm()
			End If
			' With no matches the handler returns after restoring the cursor, leaving SearchLst1
			' visible but unbound.
			TotalMatches = SearchDs_4.Tables("Inventory").Rows.Count

			If TotalMatches = 0 Then
				Cursor = System.Windows.Forms.Cursors.Default
				Exit Sub
			End If

			' Assigning the DataSource raises SelectedIndexChanged. The flag makes
			' SearchLst1_SelectedIndexChanged return early until binding is done.
			DoNotExecFlag = True

			SearchLst1.DataSource = SearchDs_4.Tables("Inventory")
			SearchLst1.DisplayMember = "ManfPartNum"
			DoNotExecFlag = False
			' Setting the index after the flag is cleared lets the selection handler fill NameLbl
			' and the picture for the first row.
			SearchLst1.SelectedIndex = 0

			If SearchDs.Tables("Inventory").Rows.Count > 0 Then
				Filename = SearchDs_4.Tables("Inventory").Rows(0).Item("StockNum")
				Call Image.FindImage(Picture1, Filename)
			End If

			SearchLst.Visible = False
			SearchLst1.Visible = True
			NameLbl.Visible = True
			DoNotExecFlag = False
			If Not CheckNull(SearchDs_4.Tables.Item("Inventory").Rows(0).Item("PartDescription")) Then
				NameLbl.Text = SearchDs_4.Tables.Item("Inventory").Rows(0).Item("PartDescription")
			End If
			
			Cursor = System.Windows.Forms.Cursors.Default
			Exit Sub
			
		End If
		
		' Same flow as the manufacturer-name branch, but the grouping column is Category.
		If CategoryOpt.Checked = True Then
			
			WhereClause = "'" & Replace(SearchLst.Text, "'", "''") & "';"
			WhereClause = Mid(WhereClause, 1, Len(WhereClause) - 1)
			WhereClause = WhereClause & " " & "ORDER BY ManfPartNum" & ";"
			
			SearchDs_4 = InvInfo.SearchInventoryNoDistinct(WhereClause, "Category", "")
			SearchLst1.Visible = True
			
			If NeedToClearFlag = True Then
				ClearForm()
			End If
			
			TotalMatches = SearchDs_4.Tables("Inventory").Rows.Count
			
			If TotalMatches = 0 Then
				Cursor = System.Windows.Forms.Cursors.Default
				Exit Sub
			End If
			
			DoNotExecFlag = True
			
			SearchLst1.DataSource = SearchDs_4.Tables("Inventory")
			SearchLst1.DisplayMember = "ManfPartNum"
			DoNotExecFlag = False
			SearchLst1.SelectedIndex = 0
			
			If SearchDs.Tables("Inventory").Rows.Count > 0 Then
				Filename = SearchDs_4.Tables("Inventory").Rows(0).Item("StockNum")
				Call Image.FindImage(Picture1, Filename)
			End If
			
			SearchLst.Visible = False
			SearchLst1.Visible = True
			NameLbl.Visible = True
			DoNotExecFlag = False
			If Not CheckNull(SearchDs_4.Tables.Item("Inventory").Rows(0).Item("PartDescription")) Then
				NameLbl.Text = SearchDs_4.Tables.Item("Inventory").Rows(0).Item("PartDescription")
			End If
			
			Cursor = System.Windows.Forms.Cursors.Default
			Exit Sub
			
		End If
		
		' Same flow, grouped by UsageLocation.
		If UsageLocationOpt.Checked = True Then
			
			WhereClause = "'" & Replace(SearchLst.Text, "'", "''") & "';"
			WhereClause = Mid(WhereClause, 1, Len(WhereClause) - 1)
			WhereClause = WhereClause & " " & "ORDER BY ManfPartNum" & ";"
			
			SearchDs_4 = InvInfo.SearchInventoryNoDistinct(WhereClause, "UsageLocation", "")
			SearchLst1.Visible = True
			
			If NeedToClearFlag = True Then
				ClearForm()
			End If
			
			TotalMatches = SearchDs_4.Tables("Inventory").Rows.Count
			
			If TotalMatches = 0 Then
				Cursor = System.Windows.Forms.Cursors.Default
				Exit Sub
			End If
			
			DoNotExecFlag = True
			
			SearchLst1.DataSource = SearchDs_4.Tables("Inventory")
			SearchLst1.DisplayMember = "ManfPartNum"
			DoNotExecFlag = False
			If SearchDs.Tables("Inventory").Rows.Count > 0 Then
				Filename = SearchDs_4.Tables("Inventory").Rows(0).Item("StockNum")
				Call Image.FindImage(Picture1, Filename)
			End If
			
			SearchLst.Visible = False
			SearchLst1.Visible = True
			NameLbl.Visible = True
			DoNotExecFlag = False
			If Not CheckNull(SearchDs_4.Tables.Item("Inventory").Rows(0).Item("PartDescription")) Then
				NameLbl.Text = SearchDs_4.Tables.Item("Inventory").Rows(0).Item("PartDescription")
			End If
			
			Cursor = System.Windows.Forms.Cursors.Default
			Exit Sub
			
		End If
		
		' Supplier-name searches query purchase data, so this branch and the selection handler
		' read the Purchase table instead of Inventory.
		If SupplierNameOpt.Checked = True Then
			
			WhereClause = "'" & Replace(SearchLst.Text, "'", "''") & "';"
			WhereClause = Mid(WhereClause, 1, Len(WhereClause) - 1)
			WhereClause = WhereClause & " " & "ORDER BY ManfPartNum" & ";"
			
			SearchDs_4 = purchase.SearchPurchaseInventory(WhereClause, "SupplierNameND")
			SearchLst1.Visible = True
			
			If NeedToClearFlag = True Then
				ClearForm()
			End If
			
			TotalMatches = SearchDs_4.Tables("Purchase").Rows.Count
			
			If TotalMatches = 0 Then
				Cursor = System.Windows.Forms.Cursors.Default
				Exit Sub
			End If
			
			DoNotExecFlag = True
			
			SearchLst1.DataSource = SearchDs_4.Tables("Purchase")
			SearchLst1.DisplayMember = "ManfPartNum"
			DoNotExecFlag = False
			If SearchDs.Tables("Purchase").Rows.Count > 0 Then
				Filename = SearchDs_4.Tables("Purchase").Rows(0).Item("StockNum")
				Call Image.FindImage(Picture1, Filename)
			End If
			
			SearchLst1.SelectedIndex = 0
			
			SearchLst.Visible = False
			SearchLst1.Visible = True
			NameLbl.Visible = True
			DoNotExecFlag = False
			
			If Not CheckNull(SearchDs_4.Tables.Item("Purchase").Rows(0).Item("PartDescription")) Then
				NameLbl.Text = SearchDs_4.Tables.Item("Purchase").Rows(0).Item("PartDescription")
			End If
			
			Cursor = System.Windows.Forms.Cursors.Default
			Exit Sub
		End If
		
		' Once part-name data has been refined, the list text is treated as a stock number and
		' loaded into SearchDs rather than SearchDs_4.
		If PartNameOpt.Checked = True And DataHasBeenRefined = True Then
			SearchDs = InvInfo.GetInventoryStockNumInfo(SearchLst.Text)
			
			DisplayStockScreen(SearchDs)
			Exit Sub
		Else
			' DisplayMember is set before GetSingleInfo receives PoNumLst, so any rows it binds
			' there show their PONum column. SelectedItem is a bound row here, so its StockNum
			' field is used instead of the display text.
			If SupplierNumOpt.Checked = True Then
				PoNumLst.DisplayMember = "PONum"
				SearchDs_4 = InvInfo.GetSingleInfo(SearchLst.SelectedItem("StockNum"), "Stock #", PoNumLst)
				DisplayStockScreen(SearchDs_4)
				Cursor = System.Windows.Forms.Cursors.Default
				Exit Sub
			End If
			If ManfNumOpt.Checked = True Then
				PoNumLst.DisplayMember = "PONum"
				DisplayStockScreen(InvInfo.GetSingleInfo(SearchLst.Text, "Manf Part #", PoNumLst))
			End If
			If StockNumOpt.Checked = True Then
				PoNumLst.DisplayMember = "PONum"
				DisplayStockScreen(InvInfo.GetSingleInfo(SearchLst.Text, "Stock #", PoNumLst))
			End If
			If PartNameOpt.Checked = True Then
				PoNumLst.DisplayMember = "PONum"
				DisplayStockScreen(InvInfo.GetSingleInfo(SearchLst.Text, "Part Description", PoNumLst))
			End If
		End If
		
		Cursor = System.Windows.Forms.Cursors.Default
	End Sub
	
	''' <summary>
	''' Row lookup uses SearchLst1.SelectedIndex as a row index into SearchDs_4, which works because
	''' SearchLst1 is bound directly to that table.
	''' </summary>
	Private Sub SearchLst1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst1.SelectedIndexChanged
		
		If DefInstance.IsInitializing Then
			Exit Sub
		End If
		
		' Set by the double-click handler while the data source is being assigned, so display work
		' waits until binding finishes.
		If GlobalS.DoNotExecFlag Then Exit Sub
		
		' When a clear is pending, the form is reset and the view switched to SearchLst1 before
		' the selected row is shown.
		If GlobalS.NeedToClearFlag Then
			ClearForm()
			SearchLst.Visible = False
			SearchLst1.Visible = True
			SearchLst1.Focus()
		End If
		
		NameLbl.Visible = True
		
		' The table name must match the one bound in SearchLst_DoubleClick: Purchase for
		' supplier-name searches, Inventory for the others.
		If SupplierNameOpt.Checked Then
			If Not CheckNull(SearchDs_4.Tables.Item("Purchase").Rows(SearchLst1.SelectedIndex).Item("PartDescription")) Then
				NameLbl.Text = SearchDs_4.Tables.Item("Purchase").Rows(SearchLst1.SelectedIndex).Item("PartDescription")
			Else
				' A null description blanks the label so the previous row's text is not left
				' showing.
				NameLbl.Text = ""
			End If
			If SearchDs_4.Tables("Purchase").Rows.Count > 0 Then
				PictureFilename = SearchDs_4.Tables("Purchase").Rows(SearchLst1.SelectedIndex).Item("StockNum")
				Call Image.FindImage(Picture1, PictureFilename)
			End If
		Else
			If Not CheckNull(SearchDs_4.Tables.Item("Inventory").Rows(SearchLst1.SelectedIndex).Item("PartDescription")) Then
				NameLbl.Text = SearchDs_4.Tables.Item("Inventory").Rows(SearchLst1.SelectedIndex).Item("PartDescription")
			Else
				NameLbl.Text = ""
			End If
			If SearchDs_4.Tables("Inventory").Rows.Count > 0 Then
				' The StockNum of the selected row names the picture that Image.FindImage loads
				' into Picture1.
				PictureFilename = SearchDs_4.Tables("Inventory").Rows(SearchLst1.SelectedIndex).Item("StockNum")
				Call Image.FindImage(Picture1, PictureFilename)
			End If
		End If
		
	End Sub
	
	Private Sub SearchLst1_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst1.DoubleClick
		Dim InvInfo As New VIC.InventoryInfo
		
		Cursor = System.Windows.Forms.Cursors.WaitCursor
		
		' Only the grouped searches fill SearchLst1, and its DisplayMember is ManfPartNum, so its
		' text is looked up as a manufacturer part number.
		If ManfNameOpt.Checked = True Or CategoryOpt.Checked = True Or UsageLocationOpt.Checked = True Or SupplierNameOpt.Checked = True Then
			
			PoNumLst.DisplayMember = "PONum"
			
			DisplayStockScreen(InvInfo.GetSingleInfo(SearchLst1.Text, "Manf Part #", PoNumLst))
		End If
		
		Cursor = System.Windows.Forms.Cursors.Default
	End Sub
	
	Private Sub MultiWarehouseTransferFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
		' Disposing on close frees the form's controls and any bound data once the window goes
		' away.
		Me.Dispose()
	End Sub
	
	
	Private Sub MultiWarehouseTransferFrm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
		' Runs on every activation, so returning to this form always puts the cursor in EnterTxt.
		EnterTxt.Focus()
		
	End Sub
	
	Private Sub MultiWarehouseTransferFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
		' Help (for example the F1 key) opens the page on transferring parts between warehouses
		' through GlobalS.gotoweb.
		GlobalS.gotoweb("http://www.helpdocs.example/HtmlHelpFiles/Transferring-Parts-Between-Warehouses.htm")
	End Sub
End Class
