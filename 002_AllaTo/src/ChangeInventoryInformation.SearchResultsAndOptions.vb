' Runs the search side of the inventory-change form. A double-click on the first result list
' (SearchLst) does one of two things, depending on the checked search option. For grouping
' searches by manufacturer name, category, usage location or supplier name, it runs a second
' query, keeps the result in SearchDs_4 and fills a second list (SearchLst1) with the matching
' part numbers. For other searches, it loads a single item straight into the stock screen through
' DisplayStockScreen. A double-click on SearchLst1 then loads the chosen part by manufacturer part
' number, and each option handler resets the entry controls when the search type changes.
' DoNotExecFlag is held True while lists and combos are rebound, and Option Strict Off lets the
' handlers read Checked and row columns through late binding.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Friend Class ChangeInventoryInformation
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks the action from whichever search option is checked; the four grouping branches each
    ''' end with Exit Sub, so they never reach the single-item lookups further down.
    ''' </summary>
    Private Sub SearchLst_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst.DoubleClick
        Dim SearchBy As String
        Dim TempStockNum As String
        Dim SearchInventory As New AllaTo.PRIDANIA.InventoryInfo
        Dim x As Integer
        Dim SearchPurchase As New AllaTo.PRIDANIA.PurchaseInfo

        ' An empty list has nothing to act on, so the handler returns before showing the wait
        ' cursor.
        If SearchLst.Items.Count < 1 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor

        If ManfNameOpt.Checked Then
            ' Builds the quoted criterion with embedded quotes doubled, e.g. O'Neil becomes
            ' 'O''Neil'; then Mid drops the trailing semicolon and the sort clause is appended,
            ' giving 'O''Neil' ORDER BY ManfPartNum;.
            SearchBy = "'" & Replace(SearchLst.Text, "'", "''") & "';"
            SearchBy = Mid(SearchBy, 1, Len(SearchBy) - 1)
            SearchBy = SearchBy & " ORDER BY ManfPartNum;"
            ' The second argument names the column to match and the warehouse combo text is passed
            ' along, so the results are filtered by the chosen warehouse.
            SearchDs_4 = SearchInventory.SearchInventoryNoDistinct(SearchBy, "ManfName", WarehouseCmb.Text)
            SearchLst1.Visible = True

            ' ClearForm runs before the row count is checked, so with NeedToClearFlag set the form
            ' is cleared even when the search then finds nothing.
            If NeedToClearFlag Then
                ClearForm()
            End If

            x = SearchDs_4.Tables("Inventory").Rows.Count
            ' With no rows, the handler resets the cursor and returns, leaving SearchLst on screen
            ' and SearchLst1 unbound.
            If x = 0 Then
                Me.Cursor = System.Windows.Forms.Cursors.Default 'Change the cursor back
                Exit Sub
            End If

            ' Held True only while the DataSource and DisplayMember change, so code that tests the
            ' flag skips the selection changes that rebinding raises.
            DoNotExecFlag = True
            SearchLst1.DataSource = SearchDs_4.Tables("Inventory")
            SearchLst1.DisplayMember = "ManfPartNum"
            DoNotExecFlag = False
            ' Selecting row 0 keeps the highlighted entry in step with the picture and the
            ' description shown below, which are both taken from row 0.
            SearchLst1.SelectedIndex = 0

            If SearchDs_4.Tables("Inventory").Rows.Count > 0 Then
                TempStockNum = SearchDs_4.Tables("Inventory").Rows(0).Item("StockNum")
                ' The picture is looked up by the StockNum of the first row, not by the
                ' manufacturer part number shown in the list.
                Image1.FindImage(Picture1, TempStockNum)
            End If

            SearchLst.Visible = False
            SearchLst1.Visible = True

            NameLbl.Visible = True
            DoNotExecFlag = False 'When true stops this from executing
            ' A null description leaves NameLbl's previous text in place instead of assigning a
            ' null.
            If Not CheckNull(SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")) Then
                NameLbl.Text = SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")
            End If
            Me.Cursor = System.Windows.Forms.Cursors.Default 'Change the cursor back
            Exit Sub

        End If

        ' Same sequence as the manufacturer-name branch; only the matched column, Category,
        ' differs.
        If CategoryOpt.Checked Then
            SearchBy = "'" & Replace(SearchLst.Text, "'", "''") & "';"
            SearchBy = Mid(SearchBy, 1, Len(SearchBy) - 1)
            SearchBy = SearchBy & " ORDER BY ManfPartNum;"
            SearchDs_4 = SearchInventory.SearchInventoryNoDistinct(SearchBy, "Category", WarehouseCmb.Text)
            SearchLst1.Visible = True

            If NeedToClearFlag Then
                ClearForm()
            End If

            x = SearchDs_4.Tables("Inventory").Rows.Count
            If x = 0 Then
                Me.Cursor = System.Windows.Forms.Cursors.Default 'Change the cursor back
                Exit Sub
            End If

            DoNotExecFlag = True
            SearchLst1.DataSource = SearchDs_4.Tables("Inventory")
            SearchLst1.DisplayMember = "ManfPartNum"
            DoNotExecFlag = False
            SearchLst1.SelectedIndex = 0

            If SearchDs_4.Tables("Inventory").Rows.Count > 0 Then
                TempStockNum = SearchDs_4.Tables("Inventory").Rows(0).Item("StockNum")
                Image1.FindImage(Picture1, TempStockNum)
            End If

            SearchLst.Visible = False
            SearchLst1.Visible = True


            NameLbl.Visible = True

            DoNotExecFlag = False 'When true stops this from executing
            If Not CheckNull(SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")) Then
                NameLbl.Text = SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")
            End If
            Me.Cursor = System.Windows.Forms.Cursors.Default 'Change the cursor back
            Exit Sub

        End If

        ' Same sequence again, matching the UsageLocation column.
        If UsageLocationOpt.Checked Then
            SearchBy = "'" & Replace(SearchLst.Text, "'", "''") & "';"
            SearchBy = Mid(SearchBy, 1, Len(SearchBy) - 1)
            SearchBy = SearchBy & " ORDER BY ManfPartNum;"
            SearchDs_4 = SearchInventory.SearchInventoryNoDistinct(SearchBy, "UsageLocation", WarehouseCmb.Text)
            SearchLst1.Visible = True

            If NeedToClearFlag Then
                ClearForm()
            End If

            x = SearchDs_4.Tables("Inventory").Rows.Count
            If x = 0 Then
                Me.Cursor = System.Windows.Forms.Cursors.Default 'Change the cursor back
                Exit Sub
            End If

            DoNotExecFlag = True
            SearchLst1.DataSource = SearchDs_4.Tables("Inventory")
            SearchLst1.DisplayMember = "ManfPartNum"
            DoNotExecFlag = False

            If SearchDs_4.Tables("Inventory").Rows.Count > 0 Then
                TempStockNum = SearchDs_4.Tables("Inventory").Rows(0).Item("StockNum")
                Image1.FindImage(Picture1, TempStockNum)
            End If

            SearchLst.Visible = False
            SearchLst1.Visible = True

            NameLbl.Visible = True
            DoNotExecFlag = False 'When true stops this from executing
            If Not CheckNull(SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")) Then
                NameLbl.Text = SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")
            End If
            Me.Cursor = System.Windows.Forms.Cursors.Default 'Change the cursor back
            Exit Sub
        End If

        ' Supplier names come from the purchase data rather than the inventory, so the rows are
        ' read from the "Purchase" table, and no warehouse is passed.
        If SupplierNameOpt.Checked Then
            SearchBy = "'" & Replace(SearchLst.Text, "'", "''") & "';"
            SearchBy = Mid(SearchBy, 1, Len(SearchBy) - 1)
            SearchBy = SearchBy & " ORDER BY ManfPartNum;"
            SearchDs_4 = SearchPurchase.SearchPurchaseInventory(SearchBy, "SupplierNameND")
            SearchLst1.Visible = True

            If NeedToClearFlag Then
                ClearForm()
            End If

            x = SearchDs_4.Tables("Purchase").Rows.Count
            If x = 0 Then
                Me.Cursor = System.Windows.Forms.Cursors.Default 'Change the cursor back
                Exit Sub
            End If

            DoNotExecFlag = True
            SearchLst1.DataSource = SearchDs_4.Tables("Purchase")
            SearchLst1.DisplayMember = "ManfPartNum"
            DoNotExecFlag = False

            If SearchDs_4.Tables("Purchase").Rows.Count > 0 Then
                TempStockNum = SearchDs_4.Tables("Purchase").Rows(0).Item("StockNum")
                Image1.FindImage(Picture1, TempStockNum)
            End If

            SearchLst1.SelectedIndex = 0

            SearchLst.Visible = False
            SearchLst1.Visible = True

            NameLbl.Visible = True

            DoNotExecFlag = False 'When true stops this from executing
            If Not CheckNull(SearchDs_4.Tables("Purchase").Rows(0).Item("PartDescription")) Then
                NameLbl.Text = SearchDs_4.Tables("Purchase").Rows(0).Item("PartDescription")
            End If
            Me.Cursor = System.Windows.Forms.Cursors.Default 'Change the cursor back
            Exit Sub
        End If

        ' A refined part-name list holds values that GetInventoryStockNumInfo resolves directly;
        ' returning here keeps the general part-name lookup below from running as well.
        If PartNameOpt.Checked And DataHasBeenRefined Then
            SearchDs = SearchInventory.GetInventoryStockNumInfo(SearchLst.Text)
            DisplayStockScreen(SearchDs)
            Me.Cursor = System.Windows.Forms.Cursors.Default 'Change the cursor back
            Exit Sub
        End If

        ' Reads the StockNum column of the selected row rather than the displayed text, then looks
        ' the item up as a stock number.
        If SupplierNumOpt.Checked Then
            ' Set before GetSingleInfo receives PoNumLst, so anything bound to that list displays
            ' its PONum column.
            PoNumLst.DisplayMember = "PONum"
			SearchDs_4 = SearchInventory.GetSingleInfo(SearchLst.SelectedItem("StockNum"), "Stock #", PoNumLst)
            DisplayStockScreen(SearchDs_4)
            Me.Cursor = System.Windows.Forms.Cursors.Default 'Change the cursor back
            Exit Sub
        End If

        ' These last lookups do not exit early; control falls through to the cursor reset at the
        ' end of the method.
        If ManfNumOpt.Checked Then
            PoNumLst.DisplayMember = "PONum"
			DisplayStockScreen(SearchInventory.GetSingleInfo(SearchLst.Text, "Manf Part #", PoNumLst))
        End If

        If StockNumOpt.Checked Then
            PoNumLst.DisplayMember = "PONum"
			DisplayStockScreen(SearchInventory.GetSingleInfo(SearchLst.Text, "Stock #", PoNumLst))
        End If

        ' Reached only when the list has not been refined, because the refined case above has
        ' already returned.
        If PartNameOpt.Checked Then
            PoNumLst.DisplayMember = "PONum"
			DisplayStockScreen(SearchInventory.GetSingleInfo(SearchLst.Text, "Part Description", PoNumLst))
        End If

        If BinLocationOpt.Checked Then
            PoNumLst.DisplayMember = "PONum"
			' The selected row's ManfPartNum column is used as the key, and it is searched as a
			' manufacturer part number, not as a bin location.
			DisplayStockScreen(SearchInventory.GetSingleInfo(SearchLst.SelectedItem("ManfPartNum"), "Manf Part #", PoNumLst))
        End If

        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub
    ''' <summary>
    ''' Second-level list used by the four grouping searches; each entry displays a ManfPartNum, so
    ''' the chosen text is looked up as a manufacturer part number.
    ''' </summary>
    Private Sub SearchLst1_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst1.DoubleClick
        Dim SearchInventory As New AllaTo.PRIDANIA.InventoryInfo
        Me.Cursor = Cursors.WaitCursor
        ' For any other checked option, SearchLst1 has no lookup here and only the cursor changes.
        If ManfNameOpt.Checked = True Or CategoryOpt.Checked = True Or UsageLocationOpt.Checked = True Or SupplierNameOpt.Checked = True Then
            PoNumLst.DisplayMember = "PONum"
			DisplayStockScreen(SearchInventory.GetSingleInfo(SearchLst1.Text, "Manf Part #", PoNumLst))
        End If
        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub
    ''' <summary>
    ''' Every search-option handler follows this pattern: it returns the form to an empty entry
    ''' state with both result lists and the picture hidden, then puts focus in EnterTxt.
    ''' </summary>
    Private Sub CategoryOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CategoryOpt.CheckedChanged
        ' Skips the reset while the form is still being built, when setting a default option would
        ' otherwise clear fields.
        If DefInstance.IsInitializing Then Exit Sub
        ' CheckedChanged fires for both the button being checked and the one being unchecked; only
        ' the newly checked one does the reset.
        If eventSender.Checked Then

            If NeedToClearFlag Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            RefineCmd.Visible = False

            SearchLst.Visible = False
            SearchLst1.Visible = False

            ' Hides the image left over from the previous result so it cannot be mistaken for the
            ' new search.
            Picture1.Visible = False
            EnterTxt.Focus()

        End If
    End Sub
    ''' <summary>
    ''' Same reset as CategoryOpt_CheckedChanged, with Refine kept hidden.
    ''' </summary>
    Private Sub ManfNameOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ManfNameOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then

            If NeedToClearFlag Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""

            SearchLst.Visible = False
            SearchLst1.Visible = False

            EnterTxt.Visible = True
            EnterTxt.Text = ""
            RefineCmd.Visible = False
            Picture1.Visible = False
            EnterTxt.Focus()

        End If
    End Sub
    ''' <summary>
    ''' Same reset, with Refine kept hidden.
    ''' </summary>
    Private Sub ManfNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ManfNumOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then

            If NeedToClearFlag Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False

            RefineCmd.Visible = False
            Picture1.Visible = False
            EnterTxt.Focus()

        End If
    End Sub
    ''' <summary>
    ''' Same reset, but this is the option that makes RefineCmd available.
    ''' </summary>
    Private Sub PartNameOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PartNameOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then

            If NeedToClearFlag Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            ' Shown only for part-name searches, because RefineCmd_Click does nothing unless
            ' PartNameOpt is checked.
            RefineCmd.Visible = True
            Picture1.Visible = False
            EnterTxt.Focus()

        End If
    End Sub
    ''' <summary>
    ''' Same reset, with Refine kept hidden.
    ''' </summary>
    Private Sub StockNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StockNumOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then

            If NeedToClearFlag Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False

            Picture1.Visible = False
            RefineCmd.Visible = False
            EnterTxt.Focus()

        End If
    End Sub
    ''' <summary>
    ''' Same reset, with Refine kept hidden.
    ''' </summary>
    Private Sub SupplierNameOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SupplierNameOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then

            If NeedToClearFlag Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            RefineCmd.Visible = False
            SearchLst.Visible = False
            SearchLst1.Visible = False
            Picture1.Visible = False
            EnterTxt.Focus()

        End If
    End Sub
    ''' <summary>
    ''' Same reset, with Refine kept hidden.
    ''' </summary>
    Private Sub SupplierNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SupplierNumOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then

            If NeedToClearFlag Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            RefineCmd.Visible = False
            Picture1.Visible = False
            EnterTxt.Focus()

        End If
    End Sub
    ''' <summary>
    ''' Same reset, with Refine kept hidden.
    ''' </summary>
    Private Sub UsageLocationOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UsageLocationOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then

            If NeedToClearFlag Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            RefineCmd.Visible = False
            SearchLst.Visible = False
            SearchLst1.Visible = False
            Picture1.Visible = False
            EnterTxt.Focus()

        End If
    End Sub
    ''' <summary>
    ''' Same reset for bin-location searches.
    ''' </summary>
    Private Sub BinLocationOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BinLocationOpt.CheckedChanged
        If eventSender.Checked Then

            If NeedToClearFlag Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst1.Visible = False
            SearchLst.Visible = False
            RefineCmd.Visible = False
            Picture1.Visible = False
            EnterTxt.Focus()

        End If
    End Sub
    ''' <summary>
    ''' Narrows the current part-name results using the text in EnterTxt; RefineInfoListBox receives
    ''' both SearchLst and PoNumLst to work on.
    ''' </summary>
    Private Sub RefineCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RefineCmd.Click
        Dim SearchInventory As New AllaTo.PRIDANIA.InventoryInfo

        ' With an empty SearchLst there are no results to refine, so the handler returns before
        ' raising the flag.
        If SearchLst.Text = "" Then Exit Sub
        ' Raised around the refine call so code that tests the flag ignores the list changes the
        ' refine makes.
        DoNotExecFlag = True

        If PartNameOpt.Checked Then
            SearchInventory.RefineInfoListBox(EnterTxt.Text, SearchLst, PoNumLst)
        End If

        DoNotExecFlag = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Rebuilds SubCategoryCmb from the subcategories returned for the given category name.
    ''' </summary>
    Public Sub LoadSubCategoryCmb(ByVal CategoryName As String)
        'This sub just fills the combo box
        Dim SearchCategory As New AllaTo.PRIDANIA.CategoryInfo
        Dim SearchDs As DataSet
        Dim x As Integer

        SearchDs = SearchCategory.GetSubCategoryInfo(CategoryName)
        ' Raised before clearing the combo so code that tests the flag ignores the selection
        ' changes caused by Clear and Add.
        DoNotExecFlag = True
        SubCategoryCmb.Items.Clear()
        ' The blank first entry lets the user choose no subcategory, and it remains the only entry
        ' when the category has none.
        SubCategoryCmb.Items.Add("")
        ' The loop counts from 1 and indexes with x - 1, so 3 rows read indexes 0 to 2; 0 rows
        ' skip the loop entirely.
        For x = 1 To SearchDs.Tables("SubCategory").Rows.Count
            ' Rows with a null name are skipped and the rest are trimmed, so the combo may hold
            ' fewer entries than the table has rows.
            If Not CheckNull(SearchDs.Tables("SubCategory").Rows(x - 1).Item("SubCategoryName")) Then
                SubCategoryCmb.Items.Add(Trim(SearchDs.Tables("SubCategory").Rows(x - 1).Item("SubCategoryName")))
            End If
        Next

        DoNotExecFlag = False 'When true stops this from executing
    End Sub

    ''' <summary>
    ''' Help for this form opens an external page through gotoweb instead of a local help file.
    ''' </summary>
    Private Sub ChangeInventoryInformation_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        gotoweb("http://www.help-vendor.example/HtmlHelpFiles/Changing-Inventory-Information.htm")
    End Sub

    ''' <summary>
    ''' Switches the edit area to entering a cycle count code, pre-filled with the current value
    ''' from CycleCountCodeLbl.
    ''' </summary>
    Private Sub CycleCountCodeOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CycleCountCodeOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If sender.Checked Then
            ' While EditCmd is visible the handler returns and leaves the edit area unchanged.
            If EditCmd.Visible Then Exit Sub
            NewNumLbl.Text = "Enter Cycle Count Code"
            ChangeTxt.Text = CycleCountCodeLbl.Text
            ' Input is limited to three characters.
            ChangeTxt.MaxLength = 3
            ChangeTxt.Visible = True
            ' Hides both category combos so only the text box is offered for the new value.
            CategoryCmb.Visible = False
            SubCategoryCmb.Visible = False
        End If
    End Sub
End Class
