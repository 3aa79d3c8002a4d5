' Runs the incremental part search on this form. Each key typed into EnterTxt is filtered,
' uppercased and turned into a quoted pattern ending in the % wildcard, which goes to the
' inventory or purchase query picked by whichever search option is checked. The DataSet that comes
' back is kept in SearchDs and bound to SearchLst, and the column for that option is the display
' member. SearchLst_SelectedIndexChanged reads the row at the list's selected index back out of
' the same SearchDs table, so the list and the table have to stay in step. GlobalS.DoNotExecFlag
' is set while the list is rebound, and NeedToClearFlag makes both handlers call ClearForm before
' new results are shown.
Partial Friend Class GetNewStockNumFrm
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Runs on every key press in EnterTxt, before the character reaches the text box. Depending on
	''' the key and on SmartCMBFlag, it either returns early or builds SearchStr and runs one query
	''' per checked option.
	''' </summary>
	Private Sub EnterTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles EnterTxt.KeyPress
		' The uppercase form from below is written back to eventArgs.KeyChar, so the text box
		' and the search pattern both get it.
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        ' The data helpers are created fresh on each key press; only SearchDs and PictureFilename
        ' keep their values between calls.
        Dim InvDB As New VIC.InventoryInfo
		
        Dim KeyCode As Short
		Dim SearchStr As String
        Dim PurchaseDB As New VIC.PurchaseInfo
        Dim ViewImg As New VIC.ViewImage
		' KeyCode starts as the raw, not yet uppercased key. The early checks below test that raw
		' value, and KeyCode is later reassigned to act as a mode switch for the option branches.
		KeyCode = KeyAscii
		
		'   If KeyAscii is a letter key,
		'   the following line of code converts the letter to its uppercase
		'   equivalent.
		If KeyCode >= Asc("a") And KeyCode <= Asc("z") Then
			' Subtracting 32 maps a to z onto A to Z in ASCII: 'c' (99) becomes 'C' (67). KeyCode
			' still holds 99 until the reassignment further down.
			KeyAscii = KeyCode - 32
			eventArgs.KeyChar = Chr(KeyAscii)
		End If
		' The apostrophe, the pipe and both square brackets are kept out of the text box and
		' out of the search.
		If KeyCode = 39 Or KeyCode = 124 Or KeyCode = 91 Or KeyCode = 93 Then ' '39  '93 ] ''124 | '91 [
			KeyAscii = 32
			' Handled = True stops the text box from receiving the character, and leaving the sub
			' skips the search entirely.
			eventArgs.Handled = True
			Exit Sub
		End If
		If KeyCode = 27 Then ' ESC Exit
			' Escape only resets the cursor and is swallowed; it does not clear the text or the
			' list.
			Me.Cursor = System.Windows.Forms.Cursors.Default
			eventArgs.Handled = True
			Exit Sub
		End If
	
		' Control keys below 25, such as Backspace (8) and Tab (9), leave without searching, so
		' deleting text does not run a new query. Enter (13) is let through.
		If KeyCode <> 13 And KeyCode < 25 Then
			Me.Cursor = System.Windows.Forms.Cursors.Default
			Exit Sub
		End If
		
		' Without SmartCMBFlag, and with the part-name option off, the search only runs on Enter.
		' The pattern is a prefix match on the finished text, such as "AB" giving "'AB%';".
		If Not SmartCMBFlag AndAlso Not (PartNameOpt.Checked) Then 'No looking up of name 
			If KeyCode <> 13 Then Exit Sub
			' Doubling any apostrophe already in the text keeps the whole pattern a single quoted
			' literal.
			SearchStr = "'" & Replace(EnterTxt.Text, "'", "''") & "%'" & ";"
			' Setting KeyCode to 32 makes this Enter press look like a printable key, so the
			' option branches guarded by "KeyCode <> 13 And KeyCode > 31" will run their query.
			KeyCode = 32
		Else
			' In smart mode, Enter only does something for the part-name search; for every other
			' option it is ignored.
			If KeyCode = 13 And PartNameOpt.Checked = False Then
				Me.Cursor = System.Windows.Forms.Cursors.Default
				Exit Sub
			End If
			
			
			' KeyCode now holds the uppercased value, so the key placed into the pattern is the
			' same character the text box receives.
			KeyCode = KeyAscii
			' The typed key is not yet part of EnterTxt.Text while KeyPress runs, so it is put in
			' by hand at the caret, in place of any selected text, in its uppercased form. Example:
			' text "AB", caret at the end and the key "c" give "'ABC%';".
			SearchStr = "'" & Replace(GlobalS.TextWithKey(EnterTxt, Chr(KeyCode)), "'", "''") & "%'" & ";"
			' Enter is rebuilt from EnterTxt.Text, so Chr(13) does not end up in the pattern. The
			' leading % turns it into a contains match: "AB" gives "'%AB%';".
			If KeyCode = 13 Then SearchStr = "'%" & Replace(EnterTxt.Text, "'", "''") & "%'" & ";" ' If Enter is pressed
		End If

		' Only SearchLst1 is hidden here. SearchLst is shown again near the end, or by the
		' part-name branch.
		SearchLst1.Visible = False
		' NeedToClearFlag is tested before any results are bound, so ClearForm cannot wipe the new
		' list.
		If GlobalS.NeedToClearFlag = True Then
			ClearForm()
		End If
		' Rows holds the row count of the latest query and decides whether to bind the list or
		' jump to cleanup.
		Dim Rows As Integer
		'************************ Manf #*************************
		If ManfNumOpt.Checked Then
			' The wait cursor is reset to Default on every path out of this branch, including the
			' zero-row jump.
			Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
			' This guard skips the query for Enter and for control codes 25 to 31. In that case
			' the picture step below works on whatever SearchDs held from the previous search.
			If KeyCode <> 13 And KeyCode > 31 Then
				' Mid with Len - 1 drops the last character, the trailing ';'. That lets ORDER BY
				' follow the pattern: "'AB%';" becomes "'AB%' ORDER BY ManfPartNum;".
				SearchStr = Mid(SearchStr, 1, Len(SearchStr) - 1) 'Delete the % %
				SearchStr = SearchStr & " ORDER BY ManfPartNum;" ' Just get the default record
                ' The column name and CurrentUserWarehouse go to SearchInventory together with the
                ' pattern. The result is read from the table named "Inventory".
                SearchDs = InvDB.SearchInventory(SearchStr, "ManfPartNum", CurrentUserWarehouse)
                Rows = SearchDs.Tables("Inventory").Rows.Count
				' When nothing matches, the list is unbound and emptied, and GoTo cleanup skips
				' every later branch and the final step that shows SearchLst.
				If Rows = 0 Then 'No records were returned
					SearchLst.DataSource = Nothing
					SearchLst.Items.Clear()
					Me.Cursor = System.Windows.Forms.Cursors.Default
					GoTo cleanup
				End If
				' Raising DoNotExecFlag makes SearchLst_SelectedIndexChanged return at once while
				' DataSource and DisplayMember are changing. Otherwise it could read SearchDs rows
				' in the middle of the rebinding.
				GlobalS.DoNotExecFlag = True
				SearchLst.DisplayMember = "ManfPartNum"
				SearchLst.DataSource = SearchDs.Tables("Inventory")
				GlobalS.DoNotExecFlag = False
				' For a manufacturer-number search, the label shows the first match's
				' PartDescription, the same field the selection handler shows for this option.
				If CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")
			End If
			Me.Cursor = System.Windows.Forms.Cursors.Default
            ' The picture comes from the StockNum of row 0, trimmed, because stock numbers are
            ' used as image file names by ViewImg.FindImage.
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
                ViewImg.FindImage(Picture1, PictureFilename)
            End If
		End If
		'************************* Stock Num *************************
		If StockNumOpt.Checked Then
			' This branch repeats the manufacturer-number steps, except that it sorts by StockNum
			' and the label shows the first row's ManfPartNum.
			Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
			If KeyCode <> 13 And KeyCode > 31 Then
				SearchStr = Mid(SearchStr, 1, Len(SearchStr) - 1) 'Delete the % %
				SearchStr = SearchStr & " ORDER BY StockNum;" ' Just get the default record
                SearchDs = InvDB.SearchInventory(SearchStr, "StockNum", CurrentUserWarehouse)
                Rows = SearchDs.Tables("Inventory").Rows.Count
				If Rows = 0 Then
					SearchLst.DataSource = Nothing
					SearchLst.Items.Clear()
					Me.Cursor = System.Windows.Forms.Cursors.Default
					GoTo cleanup
				End If
				GlobalS.DoNotExecFlag = True
				SearchLst.DataSource = SearchDs.Tables("Inventory")
				SearchLst.DisplayMember = "StockNum"
				GlobalS.DoNotExecFlag = False
				' A null ManfPartNum leaves NameLbl unchanged rather than blanking it.
				If CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")) = False Then NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")
			End If
			Me.Cursor = System.Windows.Forms.Cursors.Default
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
                ViewImg.FindImage(Picture1, PictureFilename)
            End If
		End If
		'************************ Part Name *************************
		' Return all valid names
		' Allow the user to cycle through each name until
		' they find one they like
		If PartNameOpt.Checked = True And KeyCode = 13 Then
			' The part-name search only runs on Enter, where SearchStr is the contains pattern
			' "'%TEXT%';".
			Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
			' Resetting DataHasBeenRefined makes the selection handler also run its stock-number
			' branch for part-name results.
			DataHasBeenRefined = False
			SearchStr = Mid(SearchStr, 1, Len(SearchStr) - 1) 'Delete the % %
			SearchStr = SearchStr & " ORDER BY PartDescription;" ' Just get the default record
            SearchDs = InvDB.SearchInventory(SearchStr, "PartDescription", CurrentUserWarehouse)
            Rows = SearchDs.Tables("Inventory").Rows.Count
            If Rows = 0 Then
                SearchLst.DataSource = Nothing
                SearchLst.Items.Clear()
                Me.Cursor = System.Windows.Forms.Cursors.Default
                GoTo cleanup
            End If
            GlobalS.DoNotExecFlag = True
            SearchLst.DataSource = SearchDs.Tables("Inventory")
            SearchLst.DisplayMember = "PartDescription"
            GlobalS.DoNotExecFlag = False

            ' Selecting the first row explicitly, with DoNotExecFlag already cleared, lets the
            ' selection handler react to the new list.
            SearchLst.SelectedIndex = 0

            If CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")) = False Then NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")

            Me.Cursor = System.Windows.Forms.Cursors.Default
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
                ViewImg.FindImage(Picture1, PictureFilename)
            End If
            ' This branch shows SearchLst itself because the final visibility step leaves it out
            ' when PartNameOpt is checked.
            SearchLst.Visible = True
        End If
		
		'************************* Manf Name *************************
		If ManfNameOpt.Checked Then
			' A manufacturer-name search only fills the list. The label and the picture are left
			' as they were, and the selection handler has no manufacturer-name branch.
			Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
			If KeyCode <> 13 And KeyCode > 31 Then
				SearchStr = Mid(SearchStr, 1, Len(SearchStr) - 1) 'Delete the % %
				SearchStr = SearchStr & " ORDER BY ManfName;" ' Just get the default record
                SearchDs = InvDB.SearchInventory(SearchStr, "ManfName", CurrentUserWarehouse)
                Rows = SearchDs.Tables("Inventory").Rows.Count
				If Rows = 0 Then
					SearchLst.DataSource = Nothing
					SearchLst.Items.Clear()
					Me.Cursor = System.Windows.Forms.Cursors.Default
					GoTo cleanup
				End If
				GlobalS.DoNotExecFlag = True
				SearchLst.DataSource = SearchDs.Tables("Inventory")
				SearchLst.DisplayMember = "ManfName"
				GlobalS.DoNotExecFlag = False
			End If
			Me.Cursor = System.Windows.Forms.Cursors.Default
		End If
		
		'************************* Category *************************
		If CategoryOpt.Checked Then
			' A category search binds the list and selects row 0, but does not change the label or
			' the picture here.
			Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
			If KeyCode <> 13 And KeyCode > 31 Then
				SearchStr = Mid(SearchStr, 1, Len(SearchStr) - 1) 'Delete the % %
				SearchStr = SearchStr & " ORDER BY Category;" ' Just get the default record
                SearchDs = InvDB.SearchInventory(SearchStr, "Category", CurrentUserWarehouse)
                Rows = SearchDs.Tables("Inventory").Rows.Count
				If Rows = 0 Then
					SearchLst.DataSource = Nothing
					SearchLst.Items.Clear()
					Me.Cursor = System.Windows.Forms.Cursors.Default
					GoTo cleanup
				End If

				GlobalS.DoNotExecFlag = True
                SearchLst.DataSource = SearchDs.Tables("Inventory")
				SearchLst.DisplayMember = "Category"
				GlobalS.DoNotExecFlag = False

				GlobalS.DoNotExecFlag = False
                ' With the flag lowered, this selection reaches the handler, which has no category
                ' branch, so the only effect there is hiding NameLbl.
                SearchLst.SelectedIndex = 0
			End If

			Me.Cursor = System.Windows.Forms.Cursors.Default
			
		End If
		
		'************************* Location *************************
		If UsageLocationOpt.Checked Then
			' Usage location has no KeyCode guard, so it queries on every key that gets past the
			' early exits.
			Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
			SearchStr = Mid(SearchStr, 1, Len(SearchStr) - 1) 'Delete the % %
			SearchStr = SearchStr & " ORDER BY UsageLocation;" ' Just get the default record
            ' After binding, row 0 is selected and its StockNum picks the picture, as in the other
            ' inventory branches.
            SearchDs = InvDB.SearchInventory(SearchStr, "UsageLocation", CurrentUserWarehouse)
            Rows = SearchDs.Tables("Inventory").Rows.Count
			If Rows = 0 Then
				SearchLst.DataSource = Nothing
				SearchLst.Items.Clear()
				Me.Cursor = System.Windows.Forms.Cursors.Default
				GoTo cleanup
			End If
			GlobalS.DoNotExecFlag = True
            SearchLst.DataSource = SearchDs.Tables("Inventory")
			SearchLst.DisplayMember = "UsageLocation"
			GlobalS.DoNotExecFlag = False
			GlobalS.DoNotExecFlag = False

			SearchLst.SelectedIndex = 0
			Me.Cursor = System.Windows.Forms.Cursors.Default
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
                ViewImg.FindImage(Picture1, PictureFilename)
            End If
        End If
		
		' The supplier searches query the purchase data through PurchaseDB with no warehouse
		' argument. They read the table named "Purchase", which the selection handler also uses
		' for the supplier-number option.
		If SupplierNumOpt.Checked Then
			Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
			SearchStr = Mid(SearchStr, 1, Len(SearchStr) - 1) 'Delete the % %
			SearchStr = SearchStr & " ORDER BY VendorInternalPartNum;" ' Just get the default record
			' The pattern has the same form as for inventory; only the column and the table
			' change.
			SearchDs = PurchaseDB.SearchPurchaseInventory(SearchStr, "VendorInternalPartNum")
			Rows = SearchDs.Tables("Purchase").Rows.Count
			If Rows = 0 Then
				SearchLst.DataSource = Nothing
				SearchLst.Items.Clear()
				Me.Cursor = System.Windows.Forms.Cursors.Default
				GoTo cleanup
			End If
			GlobalS.DoNotExecFlag = True
			SearchLst.DataSource = SearchDs.Tables("Purchase")
			SearchLst.DisplayMember = "VendorInternalPartNum"
			GlobalS.DoNotExecFlag = False
			GlobalS.DoNotExecFlag = False
			SearchLst.SelectedIndex = 0
			Me.Cursor = System.Windows.Forms.Cursors.Default
			If SearchDs.Tables("Purchase").Rows.Count > 0 Then
				' Purchase rows carry a StockNum too, so the image is looked up in the same way as
				' for inventory results.
				PictureFilename = Trim(SearchDs.Tables("Purchase").Rows(0).Item("StockNum"))
				ViewImg.FindImage(Picture1, PictureFilename)
			End If
		End If
		
		' A supplier-name search binds and selects row 0, but sets no label or picture. The
		' selection handler has no branch for this option either.
		If SupplierNameOpt.Checked Then
			Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
			SearchStr = Mid(SearchStr, 1, Len(SearchStr) - 1) 'Delete the % %
			SearchStr = SearchStr & " ORDER BY SupplierName;" ' Just get the default record
			SearchDs = PurchaseDB.SearchPurchaseInventory(SearchStr, "SupplierName")
			Rows = SearchDs.Tables("Purchase").Rows.Count
			If Rows = 0 Then
				SearchLst.DataSource = Nothing
				SearchLst.Items.Clear()
				Me.Cursor = System.Windows.Forms.Cursors.Default
				GoTo cleanup
			End If

			GlobalS.DoNotExecFlag = True
			SearchLst.DataSource = SearchDs.Tables("Purchase")
			SearchLst.DisplayMember = "SupplierName"
			GlobalS.DoNotExecFlag = False

			GlobalS.DoNotExecFlag = False
            SearchLst.SelectedIndex = 0
            Me.Cursor = System.Windows.Forms.Cursors.Default
			
		End If
		
		' The five custom-text searches are identical apart from the column CustomTxt1 to
		' CustomTxt5. They differ from the manufacturer-number branch only in hiding Picture1 when
		' nothing matches.
		If CustomSearch1Opt.Checked = True Then ' ''''''''''''CUSTOM SEARCHES
			Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
			If KeyCode <> 13 And KeyCode > 31 Then
				SearchStr = Mid(SearchStr, 1, Len(SearchStr) - 1) 'Delete the % %
				SearchStr = SearchStr & " ORDER BY CustomTxt1;" ' Just get the default record
                SearchDs = InvDB.SearchInventory(SearchStr, "CustomTxt1", CurrentUserWarehouse)
                Rows = SearchDs.Tables("Inventory").Rows.Count
				If Rows = 0 Then
					SearchLst.DataSource = Nothing
					SearchLst.Items.Clear()
					' An empty custom search hides the picture so no image from an earlier match
					' stays on screen.
					Picture1.Visible = False
					Me.Cursor = System.Windows.Forms.Cursors.Default
					GoTo cleanup
				End If
				GlobalS.DoNotExecFlag = True
                SearchLst.DataSource = SearchDs.Tables("Inventory")
				SearchLst.DisplayMember = "CustomTxt1"
				GlobalS.DoNotExecFlag = False
				If CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")
			End If
			Me.Cursor = System.Windows.Forms.Cursors.Default
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
                ViewImg.FindImage(Picture1, PictureFilename)
            End If
        End If
        ' This repeats the custom search for CustomTxt2.
        If CustomSearch2Opt.Checked = True Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            If KeyCode <> 13 And KeyCode > 31 Then
                SearchStr = Mid(SearchStr, 1, Len(SearchStr) - 1) 'Delete the % %
                SearchStr = SearchStr & " ORDER BY CustomTxt2;" ' Just get the default record
                SearchDs = InvDB.SearchInventory(SearchStr, "CustomTxt2", CurrentUserWarehouse)
                Rows = SearchDs.Tables("Inventory").Rows.Count
                If Rows = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Picture1.Visible = False
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    GoTo cleanup
                End If
                GlobalS.DoNotExecFlag = True
                SearchLst.DataSource = SearchDs.Tables("Inventory")
                SearchLst.DisplayMember = "CustomTxt2"
                GlobalS.DoNotExecFlag = False
                If CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")
            End If
            Me.Cursor = System.Windows.Forms.Cursors.Default
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
                ViewImg.FindImage(Picture1, PictureFilename)
            End If
        End If
        ' This repeats the custom search for CustomTxt3.
        If CustomSearch3Opt.Checked Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            If KeyCode <> 13 And KeyCode > 31 Then
                SearchStr = Mid(SearchStr, 1, Len(SearchStr) - 1) 'Delete the % %
                SearchStr = SearchStr & " ORDER BY CustomTxt3;" ' Just get the default record
                SearchDs = InvDB.SearchInventory(SearchStr, "CustomTxt3", CurrentUserWarehouse)
                Rows = SearchDs.Tables("Inventory").Rows.Count
                If Rows = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Picture1.Visible = False
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    GoTo cleanup
                End If
                GlobalS.DoNotExecFlag = True
                SearchLst.DataSource = SearchDs.Tables("Inventory")
                SearchLst.DisplayMember = "CustomTxt3"
                GlobalS.DoNotExecFlag = False
                If CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")
            End If
            Me.Cursor = System.Windows.Forms.Cursors.Default
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
                ViewImg.FindImage(Picture1, PictureFilename)
            End If
        End If
        ' This repeats the custom search for CustomTxt4.
        If CustomSearch4Opt.Checked Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            If KeyCode <> 13 And KeyCode > 31 Then
                SearchStr = Mid(SearchStr, 1, Len(SearchStr) - 1) 'Delete the % %
                SearchStr = SearchStr & " ORDER BY CustomTxt4;" ' Just get the default record
                SearchDs = InvDB.SearchInventory(SearchStr, "CustomTxt4", CurrentUserWarehouse)
                Rows = SearchDs.Tables("Inventory").Rows.Count
                If Rows = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Picture1.Visible = False
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    GoTo cleanup
                End If
                GlobalS.DoNotExecFlag = True
                SearchLst.DataSource = SearchDs.Tables("Inventory")
                SearchLst.DisplayMember = "CustomTxt4"
                GlobalS.DoNotExecFlag = False
                If CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")
            End If
            Me.Cursor = System.Windows.Forms.Cursors.Default
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
                ViewImg.FindImage(Picture1, PictureFilename)
            End If
        End If
        ' This repeats the custom search for CustomTxt5.
        If CustomSearch5Opt.Checked Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            If KeyCode <> 13 And KeyCode > 31 Then
                SearchStr = Mid(SearchStr, 1, Len(SearchStr) - 1) 'Delete the % %
                SearchStr = SearchStr & " ORDER BY CustomTxt5;" ' Just get the default record
                SearchDs = InvDB.SearchInventory(SearchStr, "CustomTxt5", CurrentUserWarehouse)
                Rows = SearchDs.Tables("Inventory").Rows.Count
                If Rows = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Picture1.Visible = False
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    GoTo cleanup
                End If
                GlobalS.DoNotExecFlag = True
                SearchLst.DataSource = SearchDs.Tables("Inventory")
                SearchLst.DisplayMember = "CustomTxt5"
                GlobalS.DoNotExecFlag = False
                If CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")
            End If
            Me.Cursor = System.Windows.Forms.Cursors.Default
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
                ViewImg.FindImage(Picture1, PictureFilename)
            End If
        End If
        ' This is reached only when no branch jumped to cleanup, so an empty result leaves
        ' SearchLst as it was.
        If PartNameOpt.Checked = False Then SearchLst.Visible = True
		
' Every zero-row branch jumps here, past the remaining options.
cleanup:
		If KeyAscii = 0 Then eventArgs.Handled = True
	End Sub
	
    ''' <summary>
    ''' Shows the label and picture for the row the user selects in SearchLst. The list index is
    ''' used directly as a row index into the SearchDs table bound for the checked option.
    ''' </summary>
    Private Sub SearchLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst.SelectedIndexChanged
        ' Selection changes raised while the form is still being built are ignored.
        If DefInstance.IsInitializing Then Exit Sub
        ' KeyPress sets this flag while it rebinds SearchLst, so changes raised by the rebinding
        ' are ignored here.
        If DoNotExecFlag Then Exit Sub
        Dim ViewImg As New VIC.ViewImage

        ' ClearForm runs before the label is updated, so the selected row's details are not wiped
        ' afterwards.
        If NeedToClearFlag Then
            ClearForm()
        End If
  
        ' The label stays hidden unless a branch below finds a non-null value for the selected
        ' row, so options without a branch leave it hidden.
        NameLbl.Visible = False
        ' An index of -1 means nothing is selected, for example after the list is unbound; any row
        ' lookup would fail.
        If SearchLst.SelectedIndex = -1 Then Exit Sub
        '************************* Manf #'s *************************
        If ManfNumOpt.Checked Then
            ' The zero-row check comes before the row lookup. The later Rows.Count > 0 tests are
            ' therefore always true when they are reached.
            If SearchDs.Tables("Inventory").Rows.Count = 0 Then Exit Sub
            ' For a manufacturer-number result, the label shows the selected row's
            ' PartDescription. A null clears the text and leaves the label hidden.
            If CheckNull(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("PartDescription")) = False Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("PartDescription")
            Else
                NameLbl.Text = ""
            End If
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                    PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                    ViewImg.FindImage(Picture1, PictureFilename)
                End If
            End If
        End If
        '************************* Supplier's # *************************
        If SupplierNumOpt.Checked Then
            ' The supplier-number search binds the "Purchase" table, so that table is read here
            ' instead of "Inventory".
            If SearchDs.Tables("Purchase").Rows.Count = 0 Then Exit Sub
            If CheckNull(SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex).Item("PartDescription")) = False Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex).Item("PartDescription")
            Else
                NameLbl.Text = ""
            End If
            If SearchDs.Tables("Purchase").Rows.Count > 0 Then
                If SearchDs.Tables("Purchase").Rows.Count > 0 Then
                    PictureFilename = Trim(SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                    ViewImg.FindImage(Picture1, PictureFilename)
                End If
            End If
        End If

        '************************* Stock Num  *************************
        If StockNumOpt.Checked Or (PartNameOpt.Checked And Not DataHasBeenRefined) Then
            ' This branch also runs for part-name results until DataHasBeenRefined is set. It
            ' shows ManfPartNum, and the part-name branch below then overwrites the label with
            ' PartDescription and loads the picture a second time.
            If SearchDs.Tables("Inventory").Rows.Count = 0 Then Exit Sub
            If CheckNull(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("ManfPartNum")) = False Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("ManfPartNum")
            Else
                NameLbl.Text = ""
            End If
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                ViewImg.FindImage(Picture1, PictureFilename)
            End If

        End If

        '************************* Part Name  *************************
        If PartNameOpt.Checked Then
            ' For part-name results, the label shows the selected row's PartDescription and the
            ' picture comes from its StockNum.
            If SearchDs.Tables("Inventory").Rows.Count = 0 Then Exit Sub
            If CheckNull(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("PartDescription")) = False Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("PartDescription")
            Else
                NameLbl.Text = ""
            End If
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                    PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                    ViewImg.FindImage(Picture1, PictureFilename)
                End If
            End If
        End If
        '************************* Customs  *************************
        If CustomSearch1Opt.Checked Or CustomSearch2Opt.Checked Or CustomSearch3Opt.Checked Or CustomSearch4Opt.Checked Or CustomSearch5Opt.Checked Then
            ' All five custom searches bind "Inventory", so one branch serves them, showing
            ' PartDescription and the StockNum picture.
            If SearchDs.Tables("Inventory").Rows.Count = 0 Then Exit Sub
            If CheckNull(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("PartDescription")) = False Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("PartDescription")
            Else
                NameLbl.Text = ""
            End If
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                    PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                    ViewImg.FindImage(Picture1, PictureFilename)
                End If
            End If
        End If
        On Error GoTo 0
        Exit Sub
        On Error Resume Next

    End Sub
End Class
