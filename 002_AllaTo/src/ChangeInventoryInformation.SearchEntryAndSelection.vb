Option Strict Off
Option Explicit On
Partial Friend Class ChangeInventoryInformation
	Inherits System.Windows.Forms.Form
	'ViewImage Instance

    Private Sub EnterTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles EnterTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim SearchPhrase As String
        Dim Counter As Short
        Dim inventory As New VIC.InventoryInfo
        Dim purchaseinfo As New VIC.PurchaseInfo
        Select Case KeyAscii
            Case 97 To 122 'convert ALL a-z to upper automatically
                KeyAscii = KeyAscii - 32
                eventArgs.KeyChar = Chr(KeyAscii)
            Case 39, 124, 91, 93 '' "|[] no no chars
                KeyAscii = 32
                eventArgs.Handled = True
                Exit Sub
            Case 27
                Me.Cursor = Cursors.Default
                eventArgs.Handled = True
                Exit Sub
            Case 13
                'do nothing
            Case Is < 25
                Me.Cursor = Cursors.Default
                Exit Sub
        End Select
        If SmartCMBFlag = False AndAlso PartNameOpt.Checked = False Then
            If KeyAscii <> 13 Then Exit Sub
            SearchPhrase = "'" & Replace(EnterTxt.Text, "'", "''") & "%';"
            KeyAscii = 32
        Else
            If KeyAscii = 13 And PartNameOpt.Checked = False Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            KeyAscii = KeyAscii
            SearchPhrase = "'" & Replace(GlobalS.TextWithKey(EnterTxt, Chr(KeyAscii)), "'", "''") & "%';"
            If KeyAscii = 13 Then SearchPhrase = "'%" & Replace(EnterTxt.Text, "'", "''") & "%';"
        End If
        SearchLst1.Visible = False
        If NeedToClearFlag = True Then Call ClearForm()
        If ManfNumOpt.Checked = True Then
            Me.Cursor = Cursors.WaitCursor
            If KeyAscii <> 13 And KeyAscii > 31 Then
                SearchPhrase = Mid(SearchPhrase, 1, Len(SearchPhrase) - 1)
                SearchPhrase = SearchPhrase & " ORDER BY ManfPartNum;"
                SearchDs = inventory.SearchInventory(SearchPhrase, "ManfPartNum", WarehouseCmb.Text)
                Counter = SearchDs.Tables("Inventory").Rows.Count
                If Counter = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Picture1.Visible = False
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                DoNotExecFlag = True
                SearchLst.DisplayMember = "ManfPartNum"
                SearchLst.DataSource = SearchDs.Tables("Inventory")
                DoNotExecFlag = False
                If CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")
            End If
            Me.Cursor = Cursors.Default
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
                Image1.FindImage(Picture1, PictureFilename)
            End If
        End If
        '''''''''''''''''''''''''''''''auto continuous search''''''''''''''''''''''''''''''''''
        If StockNumOpt.Checked = True Then
            Me.Cursor = Cursors.WaitCursor
            If KeyAscii <> 13 And KeyAscii > 31 Then
                SearchPhrase = Mid(SearchPhrase, 1, Len(SearchPhrase) - 1)
                SearchPhrase = SearchPhrase & " ORDER BY StockNum;"
                SearchDs = inventory.SearchInventory(SearchPhrase, "StockNum", WarehouseCmb.Text)
                Counter = SearchDs.Tables("Inventory").Rows.Count
                If Counter = 0 Then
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
                If CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")) = False Then NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")
            End If
            Me.Cursor = Cursors.Default
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
                Image1.FindImage(Picture1, PictureFilename)
            End If
        End If
        If PartNameOpt.Checked = True And KeyAscii = 13 Then
            Me.Cursor = Cursors.WaitCursor
            DataHasBeenRefined = False
            SearchPhrase = Mid(SearchPhrase, 1, Len(SearchPhrase) - 1)
            SearchPhrase = SearchPhrase & " ORDER BY PartDescription;"
            SearchDs = inventory.SearchInventory(SearchPhrase, "PartDescription", WarehouseCmb.Text)
            Counter = SearchDs.Tables("Inventory").Rows.Count
            If Counter = 0 Then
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
            SearchLst.SelectedIndex = 0
            If CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")) = False Then NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")
            Me.Cursor = Cursors.Default
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
                Image1.FindImage(Picture1, PictureFilename)
            End If
            SearchLst.Visible = True
        End If
        If ManfNameOpt.Checked = True Then
            Me.Cursor = Cursors.WaitCursor
            If KeyAscii <> 13 And KeyAscii > 31 Then
                SearchPhrase = Mid(SearchPhrase, 1, Len(SearchPhrase) - 1)
                SearchPhrase = SearchPhrase & " ORDER BY ManfName;"
                SearchDs = inventory.SearchInventory(SearchPhrase, "ManfName", WarehouseCmb.Text)
                Counter = SearchDs.Tables("Inventory").Rows.Count
                If Counter = 0 Then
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
        If CategoryOpt.Checked = True Then
            Me.Cursor = Cursors.WaitCursor
            If KeyAscii <> 13 And KeyAscii > 31 Then
                SearchPhrase = Mid(SearchPhrase, 1, Len(SearchPhrase) - 1)
                SearchPhrase = SearchPhrase & " ORDER BY Category;"
                SearchDs = inventory.SearchInventory(SearchPhrase, "Category", WarehouseCmb.Text)
                Counter = SearchDs.Tables("Inventory").Rows.Count
                If Counter = 0 Then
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
        If UsageLocationOpt.Checked = True Then
            Me.Cursor = Cursors.WaitCursor
            SearchPhrase = Mid(SearchPhrase, 1, Len(SearchPhrase) - 1)
            SearchPhrase = SearchPhrase & " ORDER BY UsageLocation;"
            SearchDs = inventory.SearchInventory(SearchPhrase, "UsageLocation", WarehouseCmb.Text)
            Counter = SearchDs.Tables("Inventory").Rows.Count
            If Counter = 0 Then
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
                PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
                Image1.FindImage(Picture1, PictureFilename)
            End If
        End If
        'start supplier search info
        If SupplierNumOpt.Checked = True Then
            Me.Cursor = Cursors.WaitCursor
            SearchPhrase = Mid(SearchPhrase, 1, Len(SearchPhrase) - 1)
            SearchPhrase = SearchPhrase & " ORDER BY VendorInternalPartNum;"
            SearchDs = purchaseinfo.SearchPurchaseInventory(SearchPhrase, "VendorInternalPartNum")
            Counter = SearchDs.Tables("Purchase").Rows.Count
            If Counter = 0 Then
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
                PictureFilename = Trim(SearchDs.Tables("Purchase").Rows(0).Item("StockNum"))
                Image1.FindImage(Picture1, PictureFilename)
            End If
        End If
        If SupplierNameOpt.Checked = True Then
            Me.Cursor = Cursors.WaitCursor
            SearchPhrase = Mid(SearchPhrase, 1, Len(SearchPhrase) - 1)
            SearchPhrase = SearchPhrase & " ORDER BY SupplierName;"
            SearchDs = purchaseinfo.SearchPurchaseInventory(SearchPhrase, "SupplierName")
            Counter = SearchDs.Tables("Purchase").Rows.Count
            If Counter = 0 Then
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
        'end supplier search info
        If BinLocationOpt.Checked = True Then
            Me.Cursor = Cursors.WaitCursor
            If KeyAscii <> 13 And KeyAscii > 31 Then
                SearchPhrase = Mid(SearchPhrase, 1, Len(SearchPhrase) - 1)
                SearchPhrase = SearchPhrase & " ORDER BY BinLocation;"
                SearchDs = inventory.SearchInventoryNoDistinct(SearchPhrase, "BinLocation", WarehouseCmb.Text)
                Counter = SearchDs.Tables("Inventory").Rows.Count
                If Counter = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Picture1.Visible = False
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                DoNotExecFlag = True
                SearchLst.DataSource = SearchDs.Tables("Inventory")
                SearchLst.DisplayMember = "BinLocation"
                DoNotExecFlag = False
                SearchLst.SelectedIndex = 0
                If CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")) = False Then NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")
            End If
            Me.Cursor = Cursors.Default
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
                Image1.FindImage(Picture1, PictureFilename)
            End If
        End If
        If PartNameOpt.Checked = False Then SearchLst.Visible = True
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    Private Sub SearchLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst.SelectedIndexChanged
        If DefInstance.IsInitializing Then Exit Sub
        If DoNotExecFlag = True Then Exit Sub
        If NeedToClearFlag = True Then Call ClearForm()
        NameLbl.Visible = False
        If SearchLst.SelectedIndex = -1 Then Exit Sub
        If ManfNumOpt.Checked = True Then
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
                    Image1.FindImage(Picture1, PictureFilename)
                End If
            End If
        End If
        If SupplierNumOpt.Checked = True Then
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
                    Image1.FindImage(Picture1, PictureFilename)
                End If
            End If
        End If
        If StockNumOpt.Checked = True Or (PartNameOpt.Checked = True And DataHasBeenRefined = False) Then
            If SearchDs.Tables("Inventory").Rows.Count = 0 Then Exit Sub
            If CheckNull(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("ManfPartNum")) = False Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("ManfPartNum")
            Else
                NameLbl.Text = ""
            End If
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                Image1.FindImage(Picture1, PictureFilename)
            End If
        End If
        If PartNameOpt.Checked = True Then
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
                    Image1.FindImage(Picture1, PictureFilename)
                End If
            End If
        End If
        If BinLocationOpt.Checked = True Then
            If SearchDs.Tables("Inventory").Rows.Count = 0 Then Exit Sub
            If CheckNull(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("ManfPartNum")) = False Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("ManfPartNum")
            Else
                NameLbl.Text = ""
            End If
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                Image1.FindImage(Picture1, PictureFilename)
            End If
        End If
        On Error GoTo 0
        Exit Sub
        On Error Resume Next
    End Sub

    Private Sub SearchLst1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst1.SelectedIndexChanged
        If DefInstance.IsInitializing Then Exit Sub
        If DoNotExecFlag = True Then Exit Sub
        If NeedToClearFlag = True Then Call ClearForm() : SearchLst.Visible = False : SearchLst1.Visible = True : SearchLst1.Focus()
        NameLbl.Visible = True
        If SupplierNameOpt.Checked = True Then
            If CheckNull(SearchDs_4.Tables("Purchase").Rows(SearchLst1.SelectedIndex).Item("PartDescription")) = False Then
                NameLbl.Text = SearchDs_4.Tables("Purchase").Rows(SearchLst1.SelectedIndex).Item("PartDescription")
            Else
                NameLbl.Text = ""
            End If
            If SearchDs_4.Tables("Purchase").Rows.Count > 0 Then
                PictureFilename = SearchDs_4.Tables("Purchase").Rows(SearchLst1.SelectedIndex).Item("StockNum")
                Image1.FindImage(Picture1, PictureFilename)
            End If
        Else
            If CheckNull(SearchDs_4.Tables("Inventory").Rows(SearchLst1.SelectedIndex).Item("PartDescription")) = False Then
                NameLbl.Text = SearchDs_4.Tables("Inventory").Rows(SearchLst1.SelectedIndex).Item("PartDescription")
            Else
                NameLbl.Text = ""
            End If
            If SearchDs_4.Tables("Inventory").Rows.Count > 0 Then
                PictureFilename = SearchDs_4.Tables("Inventory").Rows(SearchLst1.SelectedIndex).Item("StockNum")
                Image1.FindImage(Picture1, PictureFilename)
            End If
        End If
    End Sub


End Class
