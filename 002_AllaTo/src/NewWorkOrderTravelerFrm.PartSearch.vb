Imports AllaTo.PRIDANIA

Partial Public Class NewWorkOrderTravelerFrm
    Inherits System.Windows.Forms.Form

    Private Sub EnterTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles EnterTxt.KeyPress
        Dim i As InventoryInfo
        Dim Keyascii As Short = CShort(Asc(e.KeyChar))
        i = New InventoryInfo
        Dim SearchString As String
        Dim SearchIndex As Short
        Dim SearchCategory As String
        Dim Purchase As New PurchaseInfo
        SearchIndex = Keyascii

        If SearchIndex > 96 And SearchIndex < 123 Then Keyascii = SearchIndex - 32 : e.KeyChar = Chr(Keyascii) 'change search string to uppercase
        If SearchIndex = 39 Or SearchIndex = 124 Or SearchIndex = 91 Or SearchIndex = 93 Then
            'leave without a search and check for malicious characters - paranoia check probably need to add more
            'dont want to ignore empty searches for category location usage and supplier
            Keyascii = 32
            e.Handled = True
            Exit Sub
        End If
        If SearchIndex = 27 Then 'ESCAPE KEY PRESSED
            Cursor = Cursors.Default
            e.Handled = True
            Exit Sub
        End If
        If SearchIndex <> 13 And SearchIndex < 25 Then 'only search when a key is pressed not ctrl etc
            Cursor = Cursors.Default
            Exit Sub
        End If
        If GlobalS.SmartCMBFlag = False Then 'used for searching from the workorder
            If PartNameOpt.Checked = False Then 'regular stock searching old school way 11/24/2006 added new option
                If SearchIndex <> 13 Then Exit Sub
                SearchString = "'" & Replace(EnterTxt.Text, "'", "''") & "%';"
                SearchIndex = 32
            Else
                If SearchIndex = 13 And PartNameOpt.Checked = False Then
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                SearchIndex = Keyascii
                SearchString = "'" & Replace(EnterTxt.Text, "'", "''") & Chr(CInt(SearchIndex)) & "%';"
                If SearchIndex = 13 Then
                    SearchString = "'%" & Replace(EnterTxt.Text, "'", "''") & "%';"
                End If
            End If
        Else 'new way same as the OFM auto location search etc eventually
            If SearchIndex = 13 And PartNameOpt.Checked = False Then
                Cursor = Cursors.Default
                Exit Sub
            End If
            SearchIndex = Keyascii
            SearchString = "'" & Replace(GlobalS.TextWithKey(EnterTxt, Chr(CInt(SearchIndex))), "'", "''") & "%';"
            If SearchIndex = 13 Then
                SearchString = "'%" & Replace(EnterTxt.Text, "'", "''") & "%';"
            End If
        End If
        SearchLst1.Visible = False


        If GlobalS.NeedToClearFlag = True Then
            Call ClearForm()
        End If

        If ManfNumOpt.Checked = True Then
            Dim RowCnt As Integer
            Cursor = Cursors.WaitCursor
            If SearchIndex <> 13 And SearchIndex > 31 Then
                SearchString = Mid(SearchString, 1, Len(SearchString) - 1)
                SearchString = SearchString & " ORDER BY ManfPartNum;"
                SearchDs = i.SearchInventory(SearchString, "ManfPartNum", GlobalS.CurrentUserWarehouse)
                RowCnt = SearchDs.Tables("Inventory").Rows.Count
                If RowCnt = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                GlobalS.DoNotExecFlag = True
                SearchLst.DisplayMember = "ManfPartNum"
                SearchLst.DataSource = SearchDs.Tables("Inventory")
                GlobalS.DoNotExecFlag = False
                If GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
                    NameLbl.Text = CStr(SearchDs.Tables("Inventory").Rows(0).Item("PartDescription"))
                End If
            End If
            Cursor = Cursors.Default
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(CStr(SearchDs.Tables("Inventory").Rows(0).Item("StockNum")))
                Image1.FindImage(Picture1, GlobalS.PictureFilename)
            End If
        End If
        If StockNumOpt.Checked = True Then
            Dim RowCnt As Integer
            Cursor = Cursors.WaitCursor
            If SearchIndex <> 13 And SearchIndex > 31 Then
                SearchString = Mid(SearchString, 1, Len(SearchString) - 1)
                SearchString = SearchString & " ORDER BY StockNum;"
                SearchDs = i.SearchInventory(SearchString, "StockNum", GlobalS.CurrentUserWarehouse)
                RowCnt = SearchDs.Tables("Inventory").Rows.Count
                If RowCnt = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                GlobalS.DoNotExecFlag = True
                SearchLst.DataSource = SearchDs.Tables("Inventory")
                SearchLst.DisplayMember = "StockNum"
                GlobalS.DoNotExecFlag = False
                If GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")) = False Then
                    NameLbl.Text = CStr(SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum"))
                End If
            End If
            Cursor = Cursors.Default
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(CStr(SearchDs.Tables("Inventory").Rows(0).Item("StockNum")))
                Image1.FindImage(Picture1, GlobalS.PictureFilename)
            End If
        End If
        If PartNameOpt.Checked = True And SearchIndex = 13 Then
            Dim RowCnt As Integer
            Cursor = Cursors.WaitCursor
            GlobalS.DataHasBeenRefined = False
            SearchString = Mid(SearchString, 1, Len(SearchString) - 1)
            SearchString = SearchString & " ORDER BY PartDescription;"
            SearchDs = i.SearchInventory(SearchString, "PartDescription", GlobalS.CurrentUserWarehouse)
            RowCnt = SearchDs.Tables("Inventory").Rows.Count
            If RowCnt = 0 Then
                SearchLst.DataSource = Nothing
                SearchLst.Items.Clear()
                Cursor = Cursors.Default
                Exit Sub
            End If
            GlobalS.DoNotExecFlag = True
            SearchLst.DataSource = SearchDs.Tables("Inventory")
            SearchLst.DisplayMember = "PartDescription"
            GlobalS.DoNotExecFlag = False
            SearchLst.SelectedIndex = 0
            If GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")) = False Then
                NameLbl.Text = CStr(SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum"))
            End If
            Cursor = Cursors.Default
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(CStr(SearchDs.Tables("Inventory").Rows(0).Item("StockNum")))
                Image1.FindImage(Picture1, GlobalS.PictureFilename)
            End If
            SearchLst.Visible = True
        End If
        If ManfNameOpt.Checked = True Then
            Dim RowCnt As Integer
            Cursor = Cursors.WaitCursor
            If SearchIndex <> 13 And SearchIndex > 31 Then
                SearchString = Mid(SearchString, 1, Len(SearchString) - 1)
                SearchString = SearchString & " ORDER BY ManfName;"
                SearchDs = i.SearchInventory(SearchString, "ManfName", GlobalS.CurrentUserWarehouse)
                RowCnt = SearchDs.Tables("Inventory").Rows.Count
                If RowCnt = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                GlobalS.DoNotExecFlag = True
                SearchLst.DataSource = SearchDs.Tables("Inventory")
                SearchLst.DisplayMember = "ManfName"
                GlobalS.DoNotExecFlag = False
            End If
            Cursor = Cursors.Default
        End If
        If CategoryOpt.Checked = True Then
            Dim RowCnt As Integer
            Cursor = Cursors.WaitCursor
            If SearchIndex <> 13 And SearchIndex > 31 Then
                SearchString = Mid(SearchString, 1, Len(SearchString) - 1)
                SearchString = SearchString & " ORDER BY Category;"
                SearchDs = i.SearchInventory(SearchString, "Category", GlobalS.CurrentUserWarehouse)
                RowCnt = SearchDs.Tables("Inventory").Rows.Count
                If RowCnt = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                GlobalS.DoNotExecFlag = True
                SearchLst.DataSource = SearchDs.Tables("Inventory")
                SearchLst.DisplayMember = "Category"
                GlobalS.DoNotExecFlag = False
                GlobalS.DoNotExecFlag = False
                SearchLst.SelectedIndex = 0
            End If
            Cursor = Cursors.Default
        End If
        If UsageLocationOpt.Checked = True Then
            Dim RowCnt As Integer
            Cursor = Cursors.WaitCursor
            SearchString = Mid(SearchString, 1, Len(SearchString) - 1)
            SearchString = SearchString & " ORDER BY UsageLocation;"
            SearchDs = i.SearchInventory(SearchString, "UsageLocation", GlobalS.CurrentUserWarehouse)
            RowCnt = SearchDs.Tables("Inventory").Rows.Count
            If RowCnt = 0 Then
                SearchLst.DataSource = Nothing
                SearchLst.Items.Clear()
                Cursor = Cursors.Default
                Exit Sub
            End If
            GlobalS.DoNotExecFlag = True
            SearchLst.DataSource = SearchDs.Tables("Inventory")
            SearchLst.DisplayMember = "UsageLocation"
            GlobalS.DoNotExecFlag = False
            GlobalS.DoNotExecFlag = False
            SearchLst.SelectedIndex = 0
            Cursor = Cursors.Default
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(CStr(SearchDs.Tables("Inventory").Rows(0).Item("StockNum")))
                Image1.FindImage(Picture1, GlobalS.PictureFilename)
            End If
        End If

        If SupplierNumOpt.Checked = True Then
            Dim RowCnt As Integer
            Cursor = Cursors.WaitCursor
            SearchString = Mid(SearchString, 1, Len(SearchString) - 1)
            SearchString = SearchString & " ORDER BY VendorInternalPartNum;"
            SearchDs = Purchase.SearchPurchaseInventory(SearchString, "VendorInternalPartNum")
            RowCnt = SearchDs.Tables("Purchase").Rows.Count
            If RowCnt = 0 Then
                SearchLst.DataSource = Nothing
                SearchLst.Items.Clear()
                Cursor = Cursors.Default
                Exit Sub
            End If
            GlobalS.DoNotExecFlag = True
            SearchLst.DataSource = SearchDs.Tables("Purchase")
            SearchLst.DisplayMember = "VendorInternalPartNum"
            GlobalS.DoNotExecFlag = False
            GlobalS.DoNotExecFlag = False
            SearchLst.SelectedIndex = 0
            Cursor = Cursors.Default
            If SearchDs.Tables("Purchase").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(CStr(SearchDs.Tables("Purchase").Rows(0).Item("StockNum")))
                Image1.FindImage(Picture1, GlobalS.PictureFilename)
            End If
        End If
        If SupplierNameOpt.Checked = True Then
            Dim RowCnt As Integer
            Cursor = Cursors.WaitCursor
            SearchString = Mid(SearchString, 1, Len(SearchString) - 1)
            SearchString = SearchString & " ORDER BY SupplierName;"
            SearchDs = Purchase.SearchPurchaseInventory(SearchString, "SupplierName")
            RowCnt = SearchDs.Tables("Purchase").Rows.Count
            If RowCnt = 0 Then
                SearchLst.DataSource = Nothing
                SearchLst.Items.Clear()
                Cursor = Cursors.Default
                Exit Sub
            End If
            GlobalS.DoNotExecFlag = True
            SearchLst.DataSource = SearchDs.Tables("Purchase")
            SearchLst.DisplayMember = "SupplierName"
            GlobalS.DoNotExecFlag = False
            GlobalS.DoNotExecFlag = False
            SearchLst.SelectedIndex = 0
            Cursor = Cursors.Default
        End If

        If PartNameOpt.Checked = False Then SearchLst.Visible = True
        If Keyascii = 0 Then e.Handled = True


    End Sub
    Private Sub SearchLst_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchLst.DoubleClick
        Dim RowCnt As Integer
        Dim SearchString As String
        Dim PicFilename As String
        Dim Inv As New InventoryInfo
        Dim Purchase As New PurchaseInfo
        Cursor = Cursors.WaitCursor

        If SearchLst.Items.Count < 1 Then Cursor = Cursors.Default : Exit Sub 'right click problem 6/27/2004
        If ManfNameOpt.Checked = True Then
            SearchString = "'" & Replace(SearchLst.Text, "'", "''") & "';"
            SearchString = Mid(SearchString, 1, Len(SearchString) - 1)
            SearchString = SearchString & " ORDER BY ManfPartNum;"
            SearchDs_4 = Inv.SearchInventoryNoDistinct(SearchString, "ManfName", GlobalS.CurrentUserWarehouse)
            SearchLst1.Visible = True
            If GlobalS.NeedToClearFlag = True Then
                Call ClearForm() 'code added to clear form on keydown event instead of color change event 11/10/2008
            End If
            RowCnt = SearchDs_4.Tables("Inventory").Rows.Count
            If RowCnt = 0 Then
                Cursor = Cursors.Default
                Exit Sub
            End If
            GlobalS.DoNotExecFlag = True
            SearchLst1.DataSource = SearchDs_4.Tables("Inventory")
            SearchLst1.DisplayMember = "ManfPartNum"
            GlobalS.DoNotExecFlag = False
            SearchLst1.SelectedIndex = 0
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                PicFilename = CStr(SearchDs_4.Tables("Inventory").Rows(0).Item("StockNum"))
                Image1.FindImage(Picture1, PicFilename)
            End If
            SearchLst.Visible = False
            SearchLst1.Visible = True
            NameLbl.Visible = True
            GlobalS.DoNotExecFlag = False
            If GlobalS.CheckNull(SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
                NameLbl.Text = CStr(SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription"))
            End If
            Cursor = Cursors.Default
            Exit Sub
        End If
        If CategoryOpt.Checked = True Then
            SearchString = "'" & Replace(SearchLst.Text, "'", "''") & "';"
            SearchString = Mid(SearchString, 1, Len(SearchString) - 1)
            SearchString = SearchString & " ORDER BY ManfPartNum;"
            SearchDs_4 = Inv.SearchInventoryNoDistinct(SearchString, "Category", GlobalS.CurrentUserWarehouse)
            SearchLst1.Visible = True
            If GlobalS.NeedToClearFlag = True Then
                Call ClearForm() 'code added to clear form on keydown event instead of color change event 11/10/2008
            End If
            RowCnt = SearchDs_4.Tables("Inventory").Rows.Count
            If RowCnt = 0 Then
                Cursor = Cursors.Default
                Exit Sub
            End If
            GlobalS.DoNotExecFlag = True
            SearchLst1.DataSource = SearchDs_4.Tables("Inventory")
            SearchLst1.DisplayMember = "ManfPartNum"
            GlobalS.DoNotExecFlag = False
            SearchLst1.SelectedIndex = 0
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                PicFilename = CStr(SearchDs_4.Tables("Inventory").Rows(0).Item("StockNum"))
                Image1.FindImage(Picture1, PicFilename)
            End If
            SearchLst.Visible = False
            SearchLst1.Visible = True
            NameLbl.Visible = True
            GlobalS.DoNotExecFlag = False
            If GlobalS.CheckNull(SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
                NameLbl.Text = CStr(SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription"))
            End If
            Cursor = Cursors.Default
            Exit Sub
        End If
        If UsageLocationOpt.Checked = True Then
            SearchString = "'" & Replace(SearchLst.Text, "'", "''") & "';"
            SearchString = Mid(SearchString, 1, Len(SearchString) - 1)
            SearchString = SearchString & " ORDER BY ManfPartNum;"
            SearchDs_4 = Inv.SearchInventoryNoDistinct(SearchString, "UsageLocation", GlobalS.CurrentUserWarehouse)
            SearchLst1.Visible = True
            If GlobalS.NeedToClearFlag = True Then
                Call ClearForm() 'code added to clear form on keydown event instead of color change event 11/10/2008
            End If
            RowCnt = SearchDs_4.Tables("Inventory").Rows.Count
            If RowCnt = 0 Then
                Cursor = Cursors.Default
                Exit Sub
            End If
            GlobalS.DoNotExecFlag = True
            SearchLst1.DataSource = SearchDs_4.Tables("Inventory")
            SearchLst1.DisplayMember = "ManfPartNum"
            GlobalS.DoNotExecFlag = False
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                PicFilename = CStr(SearchDs_4.Tables("Inventory").Rows(0).Item("StockNum"))
                Image1.FindImage(Picture1, PicFilename)
            End If
            SearchLst.Visible = False
            SearchLst1.Visible = True
            NameLbl.Visible = True
            GlobalS.DoNotExecFlag = False
            If GlobalS.CheckNull(SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
                NameLbl.Text = CStr(SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription"))
            End If
            Cursor = Cursors.Default
            Exit Sub
        End If
        If SupplierNameOpt.Checked = True Then
            SearchString = "'" & Replace(SearchLst.Text, "'", "''") & "';"
            SearchString = Mid(SearchString, 1, Len(SearchString) - 1)
            SearchString = SearchString & " ORDER BY ManfPartNum;"
            SearchDs_4 = Purchase.SearchPurchaseInventory(SearchString, "SupplierNameND")
            SearchLst1.Visible = True
            If GlobalS.NeedToClearFlag = True Then
                Call ClearForm()
            End If
            RowCnt = SearchDs_4.Tables("Purchase").Rows.Count
            If RowCnt = 0 Then
                Cursor = Cursors.Default
                Exit Sub
            End If
            GlobalS.DoNotExecFlag = True
            SearchLst1.DataSource = SearchDs_4.Tables("Purchase")
            SearchLst1.DisplayMember = "ManfPartNum"
            GlobalS.DoNotExecFlag = False
            If SearchDs.Tables("Purchase").Rows.Count > 0 Then
                PicFilename = CStr(SearchDs_4.Tables("Purchase").Rows(0).Item("StockNum"))
                Image1.FindImage(Picture1, PicFilename)
            End If
            SearchLst1.SelectedIndex = 0
            SearchLst.Visible = False
            SearchLst1.Visible = True
            NameLbl.Visible = True
            GlobalS.DoNotExecFlag = False
            If GlobalS.CheckNull(SearchDs_4.Tables("Purchase").Rows(0).Item("PartDescription")) = False Then
                NameLbl.Text = CStr(SearchDs_4.Tables("Purchase").Rows(0).Item("PartDescription"))
            End If
            Cursor = Cursors.Default
            Exit Sub
        End If

        If PartNameOpt.Checked = True And GlobalS.DataHasBeenRefined = True Then
            SearchDs = Inv.GetInventoryStockNumInfo(SearchLst.Text)
            DisplayStockScreen(SearchDs)
            Cursor = Cursors.Default
            Exit Sub
        Else
            If SupplierNumOpt.Checked = True Then
                PoNumLst.DisplayMember = "PONum"
                SearchDs_4 = Inv.GetSingleInfo(CStr(SearchLst.SelectedItem("StockNum")), "Stock #", PoNumLst)
                DisplayStockScreen(SearchDs_4)
                Cursor = Cursors.Default
                Exit Sub
            End If
            If ManfNumOpt.Checked = True Then
                PoNumLst.DisplayMember = "PONum"
                DisplayStockScreen(Inv.GetSingleInfo(CStr(SearchLst.Text), "Manf Part #", PoNumLst))
            End If
            If StockNumOpt.Checked = True Then
                PoNumLst.DisplayMember = "PONum"
                DisplayStockScreen(Inv.GetSingleInfo(CStr(SearchLst.Text), "Stock #", PoNumLst))
            End If
            If PartNameOpt.Checked = True Then
                PoNumLst.DisplayMember = "PONum"
                DisplayStockScreen(Inv.GetSingleInfo(CStr(SearchLst.Text), "Part Description", PoNumLst))
            End If
        End If
        Cursor = Cursors.Default
    End Sub
    Private Sub SearchLst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchLst.SelectedIndexChanged
        If GlobalS.DoNotExecFlag = True Then Exit Sub
        If GlobalS.NeedToClearFlag = True Then Call ClearForm()
        NameLbl.Visible = False
        If SearchLst.SelectedIndex = -1 Then Exit Sub
        On Error Resume Next
        If ManfNumOpt.Checked Then
            If SearchDs.Tables("Inventory").Rows.Count = 0 Then Exit Sub
            If GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("PartDescription")) = False Then
                NameLbl.Visible = True
                NameLbl.Text = CStr(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("PartDescription"))
            Else
                NameLbl.Text = ""
            End If
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                    GlobalS.PictureFilename = Trim(CStr(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum")))
                    Image1.FindImage(Picture1, GlobalS.PictureFilename)
                End If
            End If
        End If
        If SupplierNumOpt.Checked = True Then
            If SearchDs.Tables("Purchase").Rows.Count = 0 Then Exit Sub
            If GlobalS.CheckNull(SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex).Item("PartDescription")) = False Then
                NameLbl.Visible = True
                NameLbl.Text = CStr(SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex).Item("PartDescription"))
            Else
                NameLbl.Text = ""
            End If
            If SearchDs.Tables("Purchase").Rows.Count > 0 Then
                If SearchDs.Tables("Purchase").Rows.Count > 0 Then
                    GlobalS.PictureFilename = Trim(CStr(SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex).Item("StockNum")))
                    Image1.FindImage(Picture1, GlobalS.PictureFilename)
                End If
            End If
        End If
        If StockNumOpt.Checked = True Or (PartNameOpt.Checked = True And GlobalS.DataHasBeenRefined = False) Then
            If SearchDs.Tables("Inventory").Rows.Count = 0 Then Exit Sub
            If GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("ManfPartNum")) = False Then
                NameLbl.Visible = True
                NameLbl.Text = CStr(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("ManfPartNum"))
            Else
                NameLbl.Text = ""
            End If
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(CStr(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum")))
                Image1.FindImage(Picture1, GlobalS.PictureFilename)
            End If
        End If
        If PartNameOpt.Checked = True And GlobalS.DataHasBeenRefined = True Then
            If SearchDs.Tables("Inventory").Rows.Count = 0 Then Exit Sub
            If GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("PartDescription")) = False Then
                NameLbl.Visible = True
                NameLbl.Text = CStr(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("PartDescription"))
            Else
                NameLbl.Text = ""
            End If
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                    GlobalS.PictureFilename = Trim(CStr(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum")))
                    Image1.FindImage(Picture1, GlobalS.PictureFilename)
                End If
            End If
        End If
        On Error GoTo 0
    End Sub
End Class 'NewWorkOrderTravelerFrm
