' Runs the search half of the usage report form. A row of option buttons picks which column to
' search, EnterTxt takes the search text, and SearchLst lists the matches while NameLbl and
' Picture1 describe the selected row. Choosing an option resets the entry box and hides earlier
' results. Typing builds a quoted prefix pattern, adds an ORDER BY for the chosen column and
' passes it to VIC.InventoryInfo or VIC.PurchaseInfo, keeping the returned DataSet in SearchDs.
' SearchLst is bound to a table of that DataSet, so the selection handler reads the same row by
' index, and DoNotExecFlag silences that handler while the list is rebound or refined.
Option Strict Off
Option Explicit On

Partial Friend Class UsageReportFrm
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' CheckedChanged fires for the button being cleared as well as the one being set, so only the
	''' newly checked option acts, and nothing runs while DefInstance.IsInitializing is True. The
	''' handlers read Checked from the Object sender through late binding, which Option Strict Off
	''' allows.
	''' </summary>
	Private Sub ManfNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ManfNumOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
		If eventSender.Checked Then
			' When NeedToClearFlag is set, the results of the last lookup are wiped before the new
			' search mode starts.
			If NeedToClearFlag = True Then
				ClearForm()
				EnterTxt.Text = ""
			End If
            ' The box and the description are emptied so each mode starts with no search text and
            ' no details from the previous mode.
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            RefineCmd.Visible = False
            Picture1.Visible = False
            DoubleClickLbl.Visible = False

            PartInfoFrame.Visible = False

            ' Focus returns to the box so the user can type the new search straight away.
            EnterTxt.Focus()
		End If
    End Sub

    ''' <summary>
    ''' Same reset as the manufacturer-number option, for searching by StockNum.
    ''' </summary>
    Private Sub StockNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StockNumOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            If NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            DoubleClickLbl.Visible = False
            RefineCmd.Visible = False

            PartInfoFrame.Visible = False
            EnterTxt.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Resets for part-name search. Unlike the other options it shows RefineCmd, and part-name mode
    ''' is the only one in which RefineCmd_Click refines anything.
    ''' </summary>
    Private Sub PartNameOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PartNameOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            If NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            RefineCmd.Visible = True
            Picture1.Visible = False
            DoubleClickLbl.Visible = False

            PartInfoFrame.Visible = False
            EnterTxt.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Same reset for manufacturer-name search; a search in this mode fills SearchLst but not
    ''' NameLbl or Picture1.
    ''' </summary>
    Private Sub ManfNameOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ManfNameOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            If NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            RefineCmd.Visible = False
            DoubleClickLbl.Visible = False
            PartInfoFrame.Visible = False
            EnterTxt.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Same reset for category search; matches are listed and the first row is selected, with no
    ''' picture lookup.
    ''' </summary>
    Private Sub CategoryOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CategoryOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            If NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            RefineCmd.Visible = False
            SearchLst.Visible = False
            SearchLst1.Visible = False
            DoubleClickLbl.Visible = False
            PartInfoFrame.Visible = False
            EnterTxt.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Same reset for usage-location search.
    ''' </summary>
    Private Sub UsageLocationOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UsageLocationOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            If NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            RefineCmd.Visible = False
            SearchLst.Visible = False
            SearchLst1.Visible = False
            DoubleClickLbl.Visible = False
            PartInfoFrame.Visible = False
            EnterTxt.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Same reset for supplier-number search, which reads from the Purchase table rather than
    ''' Inventory.
    ''' </summary>
    Private Sub SupplierNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SupplierNumOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            If NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            RefineCmd.Visible = False
            DoubleClickLbl.Visible = False
            PartInfoFrame.Visible = False
            EnterTxt.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Same reset for supplier-name search, which also reads from the Purchase table.
    ''' </summary>
    Private Sub SupplierNameOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SupplierNameOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            If NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            RefineCmd.Visible = False
            SearchLst.Visible = False
            SearchLst1.Visible = False
            DoubleClickLbl.Visible = False
            PartInfoFrame.Visible = False
            EnterTxt.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Same reset as the other options.
    ''' </summary>
    Private Sub BinLocationOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BinLocationOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            If NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst1.Visible = False
            SearchLst.Visible = False
            RefineCmd.Visible = False
            DoubleClickLbl.Visible = False
            PartInfoFrame.Visible = False
            EnterTxt.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Turns keystrokes into a search for whichever option is checked and fills SearchLst with the
    ''' matches. In per-key mode, typing "c" after "AB" searches with the pattern 'ABC%', sorted by
    ''' the chosen column.
    ''' </summary>
    Private Sub EnterTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles EnterTxt.KeyPress
        ' KeyAscii is only a working copy of the key. Changing it does not change what the box
        ' receives, which is why the uppercased character is written back into KeyChar.
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim Inv As New VIC.InventoryInfo
        Dim SearchString As String
        Dim Po As New VIC.PurchaseInfo
        Dim Count As Integer

        Select Case KeyAscii
            ' The key is uppercased in the box and in the search text.
            Case 97 To 122
                ' Lowercase a to z sit 32 above their capitals, so "c" (99) becomes "C" (67).
                KeyAscii -= 32
                eventArgs.KeyChar = Chr(KeyAscii)
        End Select

        'change Apostrophes, brackets and pipes to spaces
        If KeyAscii = 39 Or KeyAscii = 124 Or KeyAscii = 91 Or KeyAscii = 93 Then 'Replace an Apostrophe with a space
            'look for alt 0124 (pipe) because it causes sortstring to fail
            KeyAscii = 32
            ' Handled keeps the key out of the box and out of the search.
            eventArgs.Handled = True
            Exit Sub
        End If

        ' ESC is swallowed and only resets the cursor.
        If KeyAscii = 27 Then 'look for ESC
            Me.Cursor = Cursors.Default
            eventArgs.Handled = True
            Exit Sub
        End If

        ' Other control keys below 25, such as Backspace (8), pass through to the box without a
        ' search. EnterTxt_TextChanged hides the results if that leaves the box empty.
        If KeyAscii <> 13 And KeyAscii < 25 Then Me.Cursor = Cursors.Default : Exit Sub

        ' Without SmartCMBFlag, and outside part-name mode, searching waits for Enter and uses the
        ' box text as it stands.
        If ((SmartCMBFlag = False) And (PartNameOpt.Checked = False)) Then
            If KeyAscii = 13 Then 'look for Enter key
                ' Inner quotes are doubled and a wildcard is appended, so "AB" gives "'AB%';".
                SearchString = "'" & Replace(EnterTxt.Text, "'", "''") & "%';"
                ' Enter is turned into 32 so the option blocks below, which search only for keys
                ' above 31, treat it as a search key.
                KeyAscii = 32
            Else
                Exit Sub
            End If
        Else
            ' In per-key mode Enter does nothing unless part-name mode is on, where Enter is what
            ' starts the search.
            If (KeyAscii = 13 And PartNameOpt.Checked = False) Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            KeyAscii = KeyAscii
            ' KeyPress fires before the box takes the key, so EnterTxt.Text does not yet hold it,
            ' and the new character is put in here at the caret, in place of any selected text.
            ' With "AB" in the box, the caret at the end and the key "c", this gives "'ABC%';"
            ' because KeyAscii was already uppercased.
            SearchString = "'" & Replace(GlobalS.TextWithKey(EnterTxt, Chr(KeyAscii)), "'", "''") & "%';"
            ' For part names Enter matches the text anywhere, not only at the start: "AB" gives
            ' "'%AB%';".
            If KeyAscii = 13 Then
                SearchString = "'%" & Replace(EnterTxt.Text, "'", "''") & "%';"
            End If
        End If
        SearchLst1.Visible = False

        ' Earlier results are cleared before the new search fills the list.
        If NeedToClearFlag = True Then
            ClearForm()
        End If

        If ManfNumOpt.Checked Then
            Me.Cursor = Cursors.WaitCursor
            If KeyAscii <> 13 And KeyAscii > 31 Then ' In refine search, don't pay attention to last return
                'make WCtrl correctly select lastest characters
                SearchString = Mid(SearchString, 1, Len(SearchString) - 1)
                SearchString = SearchString & " ORDER BY ManfPartNum;"
                ' SearchDs is form-level, so SearchLst_SelectedIndexChanged later reads its rows
                ' from this same DataSet.
                SearchDs = Inv.SearchInventory(SearchString, "ManfPartNum", "")
                Count = SearchDs.Tables("Inventory").Rows.Count
                ' With no matches the list is unbound and emptied and the picture hidden before
                ' leaving, so old rows are not shown against the new text.
                If Count = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Picture1.Visible = False
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                ' While DoNotExecFlag is True, SearchLst_SelectedIndexChanged returns at once.
                ' Rebinding the list moves its selection, and this keeps the handler from running
                ' mid-binding.
                DoNotExecFlag = True
                SearchLst.DisplayMember = "ManfPartNum"
                SearchLst.DataSource = SearchDs.Tables("Inventory")
                DoNotExecFlag = False

                ' The list starts on row 0, so that row's description goes to NameLbl.
                If Not CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")) Then
                    NameLbl.Visible = True
                    NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")
                End If
            End If

            Me.Cursor = Cursors.Default
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                ' The picture is looked up by the trimmed StockNum of the first row.
                PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0)("StockNum"))
                Image.FindImage(Picture1, PictureFilename)
            End If
        End If

        ' Same steps as the manufacturer-number search, keyed on StockNum, with NameLbl showing
        ' ManfPartNum.
        If StockNumOpt.Checked Then
            Me.Cursor = Cursors.WaitCursor

            If KeyAscii <> 13 And KeyAscii > 31 Then ' In refine search, don't pay attention to last return
                SearchString = Mid(SearchString, 1, Len(SearchString) - 1)
                SearchString = SearchString & " ORDER BY StockNum;"
                SearchDs = Inv.SearchInventory(SearchString, "StockNum", "")
                Count = SearchDs.Tables("Inventory").Rows.Count
                If Count = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Picture1.Visible = False
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                DoNotExecFlag = True
                SearchLst.DataSource = SearchDs.Tables("Inventory")
                SearchLst.DisplayMember = "StockNum"
                DoNotExecFlag = False
                If Not CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")) Then
                    NameLbl.Visible = True
                    NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")
                End If
            End If

            Me.Cursor = Cursors.Default
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0)("StockNum"))
                Image.FindImage(Picture1, PictureFilename)
            End If
        End If
        '--------------------------------------
        If PartNameOpt.Checked = True And KeyAscii = 13 Then
            ' Part-name searches run only on Enter and use the contains pattern built above.
            Me.Cursor = Cursors.WaitCursor
            DataHasBeenRefined = False 'use this to reset datahasbeenrefined variable
            SearchString = Mid(SearchString, 1, Len(SearchString) - 1) 'make WCtrl correctly select lastest characters
            SearchString = SearchString & " ORDER BY PartDescription;"
            SearchDs = Inv.SearchInventory(SearchString, "PartDescription", "")
            Count = SearchDs.Tables("Inventory").Rows.Count
            If Count = 0 Then
                SearchLst.DataSource = Nothing
                SearchLst.Items.Clear()
                Picture1.Visible = False
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            DoNotExecFlag = True
            SearchLst.DataSource = SearchDs.Tables("Inventory")
            SearchLst.DisplayMember = "PartDescription"
            DoNotExecFlag = False

            ' If this changes the selection, the selection handler runs now that the flag is
            ' clear. NameLbl and the picture are set directly here either way.
            SearchLst.SelectedIndex = 0
            If Not CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")) Then
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")
            End If
            Me.Cursor = Cursors.Default

            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0)("StockNum"))
                Image.FindImage(Picture1, PictureFilename)
            End If

            ' The part-name list is shown here because the final step shows SearchLst only when
            ' part-name mode is off.
            SearchLst.Visible = True
        End If

        ' Manufacturer-name matches only fill the list; NameLbl and Picture1 are not touched.
        If ManfNameOpt.Checked Then
            Me.Cursor = Cursors.WaitCursor

            If KeyAscii <> 13 And KeyAscii > 31 Then ' In refine search, don't pay attention to last return
                SearchString = Mid(SearchString, 1, Len(SearchString) - 1)
                SearchString = SearchString & " ORDER BY ManfName;"
                SearchDs = Inv.SearchInventory(SearchString, "ManfName", "")
                Count = SearchDs.Tables("Inventory").Rows.Count
                If Count = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Picture1.Visible = False
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                DoNotExecFlag = True
                SearchLst.DataSource = SearchDs.Tables("Inventory")
                SearchLst.DisplayMember = "ManfName"
                DoNotExecFlag = False
            End If

            Me.Cursor = Cursors.Default
        End If

        ' Category matches are listed and the first row is selected after the flag is lowered.
        If CategoryOpt.Checked = True Then
            Me.Cursor = Cursors.WaitCursor
            If KeyAscii <> 13 And KeyAscii > 31 Then ' In refine search, don't pay attention to last return
                SearchString = Mid(SearchString, 1, Len(SearchString) - 1)
                SearchString = SearchString & " ORDER BY Category;"

                SearchDs = Inv.SearchInventory(SearchString, "Category", "")
                Count = SearchDs.Tables("Inventory").Rows.Count
                If Count = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Picture1.Visible = False
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                DoNotExecFlag = True
                SearchLst.DataSource = SearchDs.Tables("Inventory")
                SearchLst.DisplayMember = "Category"
                DoNotExecFlag = False

                DoNotExecFlag = False
                SearchLst.SelectedIndex = 0
            End If

            Me.Cursor = Cursors.Default
        End If

        ' Unlike the blocks above, this block searches without checking KeyAscii again, then
        ' selects the first row and looks up its picture.
        If UsageLocationOpt.Checked Then
            Me.Cursor = Cursors.WaitCursor

            SearchString = Mid(SearchString, 1, Len(SearchString) - 1)
            SearchString = SearchString & " ORDER BY UsageLocation;"
            SearchDs = Inv.SearchInventory(SearchString, "UsageLocation", "")
            Count = SearchDs.Tables("Inventory").Rows.Count
            If Count = 0 Then
                SearchLst.DataSource = Nothing
                SearchLst.Items.Clear()
                Picture1.Visible = False
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            DoNotExecFlag = True
            SearchLst.DataSource = SearchDs.Tables("Inventory")
            SearchLst.DisplayMember = "UsageLocation"
            DoNotExecFlag = False

            DoNotExecFlag = False
            SearchLst.SelectedIndex = 0

            Me.Cursor = Cursors.Default

            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0)("StockNum"))
                Image.FindImage(Picture1, PictureFilename)
            End If

        End If

        ' Supplier searches go through VIC.PurchaseInfo and bind the "Purchase" table instead of
        ' "Inventory". The selection handler reads from the same table for this option.
        If SupplierNumOpt.Checked = True Then 'check only
            Me.Cursor = Cursors.WaitCursor
            SearchString = Mid(SearchString, 1, Len(SearchString) - 1)
            SearchString = SearchString & " ORDER BY VendorInternalPartNum;"
            SearchDs = Po.SearchPurchaseInventory(SearchString, "VendorInternalPartNum")
            Count = SearchDs.Tables("Purchase").Rows.Count
            If Count = 0 Then
                SearchLst.DataSource = Nothing
                SearchLst.Items.Clear()
                Picture1.Visible = False
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            DoNotExecFlag = True
            SearchLst.DataSource = SearchDs.Tables("Purchase")
            SearchLst.DisplayMember = "VendorInternalPartNum"
            DoNotExecFlag = False

            DoNotExecFlag = False
            SearchLst.SelectedIndex = 0

            Me.Cursor = Cursors.Default

            If SearchDs.Tables("Purchase").Rows.Count > 0 Then
                PictureFilename = Trim(SearchDs.Tables("Purchase").Rows(0)("StockNum"))
                Image.FindImage(Picture1, PictureFilename)
            End If
        End If

        ' Supplier-name matches are listed from the Purchase table, with no picture lookup here.
        If SupplierNameOpt.Checked = True Then 'check only
            Me.Cursor = Cursors.WaitCursor
            SearchString = Mid(SearchString, 1, Len(SearchString) - 1)
            SearchString = SearchString & " ORDER BY SupplierName;"
            SearchDs = Po.SearchPurchaseInventory(SearchString, "SupplierName")
            Count = SearchDs.Tables("Purchase").Rows.Count
            If Count = 0 Then
                SearchLst.DataSource = Nothing
                SearchLst.Items.Clear()
                Picture1.Visible = False
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            DoNotExecFlag = True
            SearchLst.DataSource = SearchDs.Tables("Purchase")
            SearchLst.DisplayMember = "SupplierName"
            DoNotExecFlag = False

            DoNotExecFlag = False
            SearchLst.SelectedIndex = 0

            Me.Cursor = Cursors.Default

        End If

        ' In every mode except part name, the list and the double-click hint are shown after any
        ' key that gets this far.
        If PartNameOpt.Checked = False Then
            SearchLst.Visible = True
            DoubleClickLbl.Visible = True
        End If

        ' A key code of 0 is kept out of the box.
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    ''' <summary>
    ''' Outside part-name mode, emptying the box (or leaving only spaces) hides the list, hint,
    ''' picture and NameLbl. The form is also cleared if NeedToClearFlag is set.
    ''' </summary>
    Private Sub EnterTxt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnterTxt.TextChanged
        If PartNameOpt.Checked = False Then
            If Len(Trim(EnterTxt.Text)) = 0 Then
                If NeedToClearFlag = True Then
                    ClearForm()
                End If
                NameLbl.Visible = False
                SearchLst.Visible = False
                SearchLst1.Visible = False
                Picture1.Visible = False
                DoubleClickLbl.Visible = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Refines the current part-name list by passing the box text, SearchLst and PoNumLst to
    ''' Inv.RefineInfoListBox.
    ''' </summary>
    Private Sub RefineCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RefineCmd.Click
        Dim Inv As New VIC.InventoryInfo
        ' SearchLst.Text is empty when the list has no current item, so there is nothing to
        ' refine.
        If SearchLst.Text = "" Then Exit Sub
        DoNotExecFlag = True 'Global flag to keep VB6 events from switching DB record pointer
        'call the refine search function for each multicolumn listbox
        If PartNameOpt.Checked Then Inv.RefineInfoListBox(EnterTxt.Text, SearchLst, PoNumLst)
        ' The flag is lowered after refining so the user's later selections run the handler again.
        DoNotExecFlag = False
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Shows details for the selected row. SelectedIndex is used directly as the row number in
    ''' SearchDs, which matches because SearchLst is bound to that same table.
    ''' </summary>
    Private Sub SearchLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst.SelectedIndexChanged
        If DefInstance.IsInitializing Then Exit Sub
        If DoNotExecFlag = True Then Exit Sub 'set this flag to prevent events from moving the DB record
        If NeedToClearFlag = True Then
            ClearForm()
        End If
        ' NameLbl is hidden first and is shown again only by a branch that finds a value.
        NameLbl.Visible = False
        If SearchLst.SelectedIndex = -1 Then Exit Sub 'check to see if user changed name position from app or kbd

        ' For manufacturer numbers, NameLbl shows the part description. A null one leaves the
        ' label hidden with blank text.
        If ManfNumOpt.Checked Then
            If SearchDs.Tables("Inventory").Rows.Count = 0 Then Exit Sub
            If Not CheckNull(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("PartDescription")) Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("PartDescription")
            Else
                NameLbl.Text = ""
            End If


            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                Image.FindImage(Picture1, PictureFilename)
            End If

        End If

        ' Supplier numbers read from the Purchase table, the one the key handler bound for this
        ' option.
        If SupplierNumOpt.Checked = True Then
            If SearchDs.Tables("Purchase").Rows.Count = 0 Then Exit Sub
            If Not CheckNull(SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex).Item("PartDescription")) Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex).Item("PartDescription")
            Else
                NameLbl.Text = ""
            End If


            If SearchDs.Tables("Purchase").Rows.Count > 0 Then
                PictureFilename = Trim(SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                Image.FindImage(Picture1, PictureFilename)
            End If

        End If

        ' In part-name mode this branch runs only while DataHasBeenRefined is False, which the
        ' Enter search resets. The part-name branch below then runs too, and its StockNum replaces
        ' the ManfPartNum shown here.
        If StockNumOpt.Checked = True Or (PartNameOpt.Checked = True And DataHasBeenRefined = False) Then
            If SearchDs.Tables("Inventory").Rows.Count = 0 Then Exit Sub
            If Not CheckNull(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("ManfPartNum")) Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("ManfPartNum")
            Else
                NameLbl.Text = ""
            End If

            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                Image.FindImage(Picture1, PictureFilename)
            End If
        End If

        ' Part-name mode shows StockNum in NameLbl and looks up the picture by that same value.
        If PartNameOpt.Checked Then
            If SearchDs.Tables("Inventory").Rows.Count = 0 Then Exit Sub
            If Not CheckNull(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum")) Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum")
            Else
                NameLbl.Text = ""
            End If
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                Image.FindImage(Picture1, PictureFilename)
            End If

        End If
        On Error GoTo 0
        Exit Sub
        On Error Resume Next

    End Sub
End Class
