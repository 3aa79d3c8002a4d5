' Lets the user type a search into EnterTxt and shows matching inventory or purchase rows in
' SearchLst, with a description label and a picture for the selected row. The KeyPress handler
' builds a quoted LIKE-style pattern from the text, adds an ORDER BY for the checked search
' option, runs the search and binds the resulting table to the list. The results are kept in the
' shared SearchDs, so SelectedIndexChanged can use the list index as a row index into that same
' table. GlobalS.DoNotExecFlag is raised around every rebind so the selection handler ignores the
' index changes that binding causes.
Option Strict Off
Option Explicit On

Partial Friend Class MultiWarehouseTransferFrm
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
#End Region

    Private Sub EnterTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles EnterTxt.KeyPress
        Dim Cnt As Integer
        ' KeyStroke carries the character as it will be entered, and KeyAscii keeps the original
        ' code for the tests below until it is reassigned.
        Dim KeyStroke As Short = Asc(eventArgs.KeyChar)
        ' SearchInv serves the inventory search options, and SearchPurse serves the two supplier
        ' options, which read a "Purchase" table.
        Dim SearchInv As New VIC.InventoryInfo
        Dim SQLString As String, KeyAscii As Short
        Dim SearchPurse As New VIC.PurchaseInfo

        KeyAscii = KeyStroke
        ' Lowercase a to z (97 to 122) are shifted down by 32 to uppercase, so 97 "a" becomes 65
        ' "A". The text box and the search pattern both get the shifted value.
        If KeyAscii > 96 And KeyAscii < 123 Then KeyStroke = KeyAscii - 32 : eventArgs.KeyChar = Chr(KeyStroke)
        ' Quote, pipe and square brackets are kept out of the text box and out of the pattern.
        If KeyAscii = 39 Or KeyAscii = 124 Or KeyAscii = 91 Or KeyAscii = 93 Then
            KeyStroke = 32
            'Must also block ' from being inserted into the text box
            eventArgs.Handled = True
            Exit Sub
        End If
        If KeyAscii = 27 Then
            'Block out escape key
            'Must block the ding sound the computer makes when invalid characters are typed
            eventArgs.Handled = True
            Exit Sub
        End If
        ' Other control codes below 25, such as backspace (8), end the handler with no search, so
        ' deleting characters never re-runs a query.
        If KeyAscii <> 13 And KeyAscii < 25 Then
            Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If
        ' In this mode only Enter searches, and the pattern is built from the text already in the
        ' box, since Enter adds no character.
        If GlobalS.SmartCMBFlag = False AndAlso PartNameOpt.Checked = False Then
            If KeyAscii = 13 Then
                ' Single quotes are doubled so the text stays inside one SQL string literal, so
                ' "AB" gives 'AB%'; and O'B gives 'O''B%';.
                SQLString = "'" & Replace(EnterTxt.Text, "'", "''") & "%';"
                ' Enter is turned into a space code so the "KeyAscii <> 13 And KeyAscii > 31"
                ' guards in the option blocks below let the search run.
                KeyAscii = 32
            Else
                Exit Sub
            End If
        Else
            ' Here SmartCMBFlag is set or the part-name option is checked, so Enter is ignored
            ' unless searching by part name.
            If KeyAscii = 13 And PartNameOpt.Checked = False Then
                Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            Else
                KeyAscii = KeyStroke
                ' KeyPress fires before the key reaches the text box, so the pattern is the
                ' current text with the key being typed put in at the caret, in place of any
                ' selected text. Typing "c" after "AB" gives 'ABC%'; which is a prefix match with
                ' the letter in uppercase.
                SQLString = "'" & Replace(GlobalS.TextWithKey(EnterTxt, Chr(KeyAscii)), "'", "''") & "%';"
                ' Only the part-name option reaches here with Enter, and it gets a contains match:
                ' "BOLT" becomes '%BOLT%'; and matches text anywhere in the field.
                If KeyAscii = 13 Then
                    SQLString = "'" & "%" & Replace(EnterTxt.Text, "'", "''") & "%';"
                End If
            End If
        End If
        SearchLst1.Visible = False
        ' ClearForm runs before the new results are bound, so fields from an earlier selection are
        ' wiped first.
        If GlobalS.NeedToClearFlag = True Then ClearForm()
        If ManfNumOpt.Checked = True Then
            Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' Codes 25 to 31 (other than 27) get this far but skip the query, leaving SearchDs as
            ' it was.
            If KeyAscii <> 13 And KeyAscii > 31 Then
                ' The trailing semicolon is dropped before the ORDER BY is added: 'AB%'; has
                ' length 6, Mid keeps 5 characters to give 'AB%', and the result is 'AB%' ORDER BY
                ' ManfPartNum;.
                SQLString = Mid(SQLString, 1, Len(SQLString) - 1)
                SQLString = SQLString & " ORDER BY ManfPartNum;"

                ' The second argument names the column the pattern is matched against, and the
                ' rows come back in a table named "Inventory".
                SearchDs = SearchInv.SearchInventory(SQLString, "ManfPartNum", "")
                Cnt = SearchDs.Tables("Inventory").Rows.Count()
                If Cnt = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Picture1.Visible = False
                    Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                Else
                    ' Setting DataSource and DisplayMember can raise SelectedIndexChanged, and the
                    ' raised flag makes that handler return at once while the list is rebuilt.
                    GlobalS.DoNotExecFlag = True
                    SearchLst.DisplayMember = "ManfPartNum"
                    SearchLst.DataSource = SearchDs.Tables("Inventory")
                    GlobalS.DoNotExecFlag = False
                    ' Binding leaves the first row current without running the selection handler,
                    ' so its description is shown here by hand.
                    If GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
                        NameLbl.Visible = True
                        NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")
                    End If
                End If
            End If
            Cursor = System.Windows.Forms.Cursors.Default
            ' When the query above was skipped, this reads the first row of whatever SearchDs
            ' still holds from an earlier search.
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                ' StockNum, trimmed of padding, is the name Image.FindImage uses to load the
                ' part's picture into Picture1.
                GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
                Image.FindImage(Picture1, GlobalS.PictureFilename)
            End If
        End If

        ' The stock-number search works like the manufacturer-number one, but the label shows the
        ' manufacturer part number instead of the description.
        If StockNumOpt.Checked = True Then
            Cursor = System.Windows.Forms.Cursors.WaitCursor

            If KeyAscii <> 13 And KeyAscii > 31 Then
                SQLString = Mid(SQLString, 1, Len(SQLString) - 1)
                SQLString = SQLString & " ORDER BY StockNum;"

                SearchDs = SearchInv.SearchInventory(SQLString, "StockNum", "")
                Cnt = SearchDs.Tables("Inventory").Rows.Count()
                If Cnt = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Picture1.Visible = False
                    Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                Else
                    GlobalS.DoNotExecFlag = True
                    SearchLst.DataSource = SearchDs.Tables("Inventory")
                    SearchLst.DisplayMember = "StockNum"
                    GlobalS.DoNotExecFlag = False
                    If GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")) = False Then
                        NameLbl.Visible = True
                        NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")
                    End If
                End If
            End If
            Cursor = System.Windows.Forms.Cursors.Default
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
                Image.FindImage(Picture1, GlobalS.PictureFilename)
            End If
        End If

        ' Part-name searches run only on Enter, and unlike the other options they run with no
        ' printable-key guard.
        If PartNameOpt.Checked = True And KeyAscii = 13 Then
            Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' Clearing DataHasBeenRefined lets the selection handler treat the rows as the plain
            ' inventory result and show ManfPartNum for them.
            GlobalS.DataHasBeenRefined = False
            SQLString = Mid(SQLString, 1, Len(SQLString) - 1)
            SQLString = SQLString & " ORDER BY PartDescription;"

            SearchDs = SearchInv.SearchInventory(SQLString, "PartDescription", "")
            Cnt = SearchDs.Tables("Inventory").Rows.Count()
            If Cnt = 0 Then
                SearchLst.DataSource = Nothing
                SearchLst.Items.Clear()
                Picture1.Visible = False
                Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            Else
                GlobalS.DoNotExecFlag = True
                SearchLst.DataSource = SearchDs.Tables("Inventory")
                SearchLst.DisplayMember = "PartDescription"
                GlobalS.DoNotExecFlag = False
                ' The first row is selected after the flag is lowered, so this selection is no
                ' longer suppressed by the flag.
                SearchLst.SelectedIndex = 0

                If GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")) = False Then
                    NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")
                End If

            End If
            Cursor = System.Windows.Forms.Cursors.Default
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
                Image.FindImage(Picture1, GlobalS.PictureFilename)
            End If
            ' For part-name searches the list is shown here, because the block near the end shows
            ' it only for the other options.
            SearchLst.Visible = True
        End If

        ' A manufacturer-name search only fills the list: it sets no label and no picture.
        If ManfNameOpt.Checked = True Then
            Cursor = System.Windows.Forms.Cursors.WaitCursor

            If KeyAscii <> 13 And KeyAscii > 31 Then
                SQLString = Mid(SQLString, 1, Len(SQLString) - 1)
                SQLString = SQLString & " ORDER BY ManfName;"

                SearchDs = SearchInv.SearchInventory(SQLString, "ManfName", "")
                Cnt = SearchDs.Tables("Inventory").Rows.Count()
                If Cnt = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Picture1.Visible = False
                    Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                Else
                    GlobalS.DoNotExecFlag = True
                    SearchLst.DataSource = SearchDs.Tables("Inventory")
                    SearchLst.DisplayMember = "ManfName"
                    GlobalS.DoNotExecFlag = False
                End If
            End If
            Cursor = System.Windows.Forms.Cursors.Default
        End If

        ' A category search binds the list and selects the first row once the flag is lowered.
        If CategoryOpt.Checked = True Then
            Cursor = System.Windows.Forms.Cursors.WaitCursor


            If KeyAscii <> 13 And KeyAscii > 31 Then
                SQLString = Mid(SQLString, 1, Len(SQLString) - 1)
                SQLString = SQLString & " ORDER BY Category;"

                SearchDs = SearchInv.SearchInventory(SQLString, "Category", "")
                Cnt = SearchDs.Tables("Inventory").Rows.Count()
                If Cnt = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Picture1.Visible = False
                    Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                Else
                    GlobalS.DoNotExecFlag = True
                    SearchLst.DataSource = SearchDs.Tables("Inventory")
                    SearchLst.DisplayMember = "Category"
                    GlobalS.DoNotExecFlag = False
                    GlobalS.DoNotExecFlag = False
                    SearchLst.SelectedIndex = 0
                End If
            End If
            Cursor = System.Windows.Forms.Cursors.Default
        End If

        ' The usage-location, supplier-number and supplier-name blocks have no printable-key
        ' guard, so any key that gets this far re-runs their query.
        If UsageLocationOpt.Checked = True Then
            Cursor = System.Windows.Forms.Cursors.WaitCursor
            SQLString = Mid(SQLString, 1, Len(SQLString) - 1)
            SQLString = SQLString & " ORDER BY UsageLocation;"

            SearchDs = SearchInv.SearchInventory(SQLString, "UsageLocation", "")
            Cnt = SearchDs.Tables("Inventory").Rows.Count()
            If Cnt = 0 Then
                SearchLst.DataSource = Nothing
                SearchLst.Items.Clear()
                Picture1.Visible = False
                Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            Else
                GlobalS.DoNotExecFlag = True
                SearchLst.DataSource = SearchDs.Tables("Inventory")
                SearchLst.DisplayMember = "UsageLocation"
                GlobalS.DoNotExecFlag = False
                GlobalS.DoNotExecFlag = False
                SearchLst.SelectedIndex = 0
            End If
            Cursor = System.Windows.Forms.Cursors.Default
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
                Image.FindImage(Picture1, GlobalS.PictureFilename)
            End If
        End If

        If SupplierNumOpt.Checked = True Then
            Cursor = System.Windows.Forms.Cursors.WaitCursor

            SQLString = Mid(SQLString, 1, Len(SQLString) - 1)
            SQLString = SQLString & " ORDER BY VendorInternalPartNum;"

            ' Supplier searches go through PurchaseInfo, and their rows come back in a table named
            ' "Purchase" that also carries StockNum for the picture.
            SearchDs = SearchPurse.SearchPurchaseInventory(SQLString, "VendorInternalPartNum")
            Cnt = SearchDs.Tables("Purchase").Rows.Count()
            If Cnt = 0 Then
                SearchLst.DataSource = Nothing
                SearchLst.Items.Clear()
                Picture1.Visible = False
                Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            Else
                GlobalS.DoNotExecFlag = True
                SearchLst.DataSource = SearchDs.Tables("Purchase")
                SearchLst.DisplayMember = "VendorInternalPartNum"
                GlobalS.DoNotExecFlag = False
                GlobalS.DoNotExecFlag = False
                SearchLst.SelectedIndex = 0
            End If
            Cursor = System.Windows.Forms.Cursors.Default
            If SearchDs.Tables("Purchase").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(SearchDs.Tables("Purchase").Rows(0).Item("StockNum"))
                Image.FindImage(Picture1, GlobalS.PictureFilename)
            End If
        End If

        ' A supplier-name search fills and selects the list but sets no label and no picture.
        If SupplierNameOpt.Checked = True Then
            Cursor = System.Windows.Forms.Cursors.WaitCursor

            SQLString = Mid(SQLString, 1, Len(SQLString) - 1)
            SQLString = SQLString & " ORDER BY SupplierName;"

            SearchDs = SearchPurse.SearchPurchaseInventory(SQLString, "SupplierName")
            Cnt = SearchDs.Tables("Purchase").Rows.Count()
            If Cnt = 0 Then
                SearchLst.DataSource = Nothing
                SearchLst.Items.Clear()
                Picture1.Visible = False
                Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            Else
                GlobalS.DoNotExecFlag = True
                SearchLst.DataSource = SearchDs.Tables("Purchase")
                SearchLst.DisplayMember = "SupplierName"
                GlobalS.DoNotExecFlag = False
                GlobalS.DoNotExecFlag = False
                SearchLst.SelectedIndex = 0
            End If
            Cursor = System.Windows.Forms.Cursors.Default
        End If

        ' A search that found nothing has already left through an Exit Sub, so the list and its
        ' double-click hint appear only after a search that returned rows or after a key that
        ' skipped the query.
        If PartNameOpt.Checked = False Then
            SearchLst.Visible = True
            DoubleClickLbl.Visible = True
        End If
        If KeyStroke = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Emptying the box, or leaving only spaces, hides every result control, except when searching
    ''' by part name, where the results stay until the next Enter.
    ''' </summary>
    Private Sub EnterTxt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnterTxt.TextChanged
        If PartNameOpt.Checked = False Then
            If Len(Trim(EnterTxt.Text)) = 0 Then
                If GlobalS.NeedToClearFlag = True Then ClearForm()
                NameLbl.Visible = False
                SearchLst.Visible = False
                SearchLst1.Visible = False
                Picture1.Visible = False
                DoubleClickLbl.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refining works only on a list that has a current entry and only in part-name mode, and it
    ''' passes the typed text, the list and PoNumLst to RefineInfoListBox.
    ''' </summary>
    Private Sub RefineCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RefineCmd.Click
        Dim SearchInv As New VIC.InventoryInfo

        If SearchLst.Text = "" Then Exit Sub
        ' The flag stays raised while the list is repopulated, so the selection handler does not
        ' read rows that are being replaced.
        GlobalS.DoNotExecFlag = True
        If PartNameOpt.Checked = True Then
            SearchInv.RefineInfoListBox(EnterTxt.Text, SearchLst, PoNumLst)
        End If
        GlobalS.DoNotExecFlag = False
        Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Shows the label and picture for the chosen row, using SelectedIndex as a row index into the
    ''' SearchDs table bound to the list.
    ''' </summary>
    Private Sub SearchLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst.SelectedIndexChanged
        If DefInstance Is Nothing Then Exit Sub
        If DefInstance.IsInitializing Then Exit Sub
        ' Rebinds in the search and refine handlers raise this flag, so index changes they cause
        ' are ignored here.
        If GlobalS.DoNotExecFlag = True Then Exit Sub


        'If Window is being initialized, exit this code


        If GlobalS.NeedToClearFlag = True Then ClearForm()

        NameLbl.Visible = False
        ' Minus one means nothing is selected, for example after the list was cleared, and no row
        ' can be read.
        If SearchLst.SelectedIndex = -1 Then Exit Sub
        ' The manufacturer-number option shows the row's description, and a null description
        ' leaves the label blank and hidden.
        If ManfNumOpt.Checked = True Then
            If SearchDs.Tables("Inventory").Rows.Count = 0 Then Exit Sub
            If GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("PartDescription")) = False Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("PartDescription")
            Else
                NameLbl.Text = ""
            End If
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                    GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                    Image.FindImage(Picture1, GlobalS.PictureFilename)
                End If
            End If
        End If

        ' The supplier-number option reads the description from the "Purchase" table, which is
        ' bound to the list for this option.
        If SupplierNumOpt.Checked = True Then
            If SearchDs.Tables("Purchase").Rows.Count = 0 Then Exit Sub
            If GlobalS.CheckNull(SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex).Item("PartDescription")) = False Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex).Item("PartDescription")
            Else
                NameLbl.Text = ""
            End If
            If SearchDs.Tables("Purchase").Rows.Count > 0 Then
                If SearchDs.Tables("Purchase").Rows.Count > 0 Then
                    GlobalS.PictureFilename = Trim(SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                    Image.FindImage(Picture1, GlobalS.PictureFilename)
                End If
            End If
        End If

        ' For an unrefined part-name result this block runs and then the next one also runs, so
        ' the label ends up showing StockNum rather than ManfPartNum.
        If StockNumOpt.Checked = True Or (PartNameOpt.Checked = True And GlobalS.DataHasBeenRefined = False) Then
            If SearchDs.Tables("Inventory").Rows.Count = 0 Then Exit Sub
            If GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("ManfPartNum")) = False Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("ManfPartNum")
            Else
                NameLbl.Text = ""
            End If
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                Image.FindImage(Picture1, GlobalS.PictureFilename)
            End If
        End If

        ' In part-name mode the label shows the row's stock number, and StockNum also names the
        ' picture to load.
        If PartNameOpt.Checked = True Then
            If SearchDs.Tables("Inventory").Rows.Count = 0 Then Exit Sub
            If GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum")) = False Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum")
            Else
                NameLbl.Text = ""
            End If
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                    GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                    Image.FindImage(Picture1, GlobalS.PictureFilename)
                End If
            End If
        End If
        On Error GoTo 0
        Exit Sub
bye:
        On Error Resume Next
    End Sub
End Class
