' Runs the usage report form's two-stage part search and loads usage data into DBGrid1. A
' double-click on SearchLst does one of two things. For the manufacturer, category, usage location
' and supplier options it fills SearchLst1 with matching parts. For the single-value options it
' goes straight to DisplayStockScreen. Selecting or double-clicking in SearchLst1 then updates
' NameLbl and Picture1, or opens the part. DisplayGrid1 and DisplayGrid2 build two different
' column layouts over UsageDT, both mapped to "PartUsageInfo", and DisplaySerialNumbers reads the
' current grid row to fill the serial list. DoNotExecFlag is shared state that silences the
' SearchLst1 and serial-number handlers while data sources are being rebound.
#Region "Imports Statements"
Option Strict Off
Option Explicit On
#End Region
Partial Friend Class UsageReportFrm

	Inherits System.Windows.Forms.Form
#Region "Initialize Variables"

#End Region
#Region "Search Button Double Click"
    ''' <summary>
    ''' For the four list-style options, the selected text becomes a quoted value and is passed with
    ''' a column name to a search; the results land in SearchDs_4, and SearchLst1 takes the place of
    ''' SearchLst. For a refined part name and the single-value options, one part is loaded and
    ''' handed to DisplayStockScreen.
    ''' </summary>
    Private Sub SearchLst_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst.DoubleClick
    Dim strSQL As String
    Dim I As Integer
    Dim Inventory As New VIC.InventoryInfo
    Dim strStockNum As String
    Dim Purchase As New VIC.PurchaseInfo

		' With an empty list there is nothing to search for, so the handler returns before the
		' wait cursor is set.
		If SearchLst.Items.Count < 1 Then Exit Sub


		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		If ManfNameOpt.Checked = True Then
			' Single quotes are doubled so a value like O'Brien stays inside the literal: it
			' becomes 'O''Brien'; here.
			strSQL = "'" & Replace(SearchLst.Text, "'", "''") & "';"
			' Mid drops the last character, the semicolon just appended, so 'ACME'; becomes 'ACME'
			' and the next line gives 'ACME' ORDER BY ManfPartNum;.
			strSQL = Mid(strSQL, 1, Len(strSQL) - 1)
			strSQL = strSQL & " ORDER BY ManfPartNum;"
			' The result is read back from a table named "Inventory", both here and in
			' SearchLst1_SelectedIndexChanged.
			SearchDs_4 = Inventory.SearchInventoryNoDistinct(strSQL, "ManfName", "")
			SearchLst1.Visible = True
			' ClearForm runs after the search but before binding, so the previous part's fields
			' are reset without touching the new results.
			If NeedToClearFlag = True Then
				Call ClearForm()
			End If
			I = SearchDs_4.Tables("Inventory").Rows.Count
			' With no rows, the cursor is restored and SearchLst stays visible; everything after
			' this reads row 0.
			If I = 0 Then
				Me.Cursor = System.Windows.Forms.Cursors.Default
				Exit Sub
			End If
			' While the flag is True, SearchLst1_SelectedIndexChanged returns at once, so change
			' events raised by assigning DataSource and DisplayMember don't read SearchDs_4
			' mid-bind.
			DoNotExecFlag = True
			SearchLst1.DataSource = SearchDs_4.Tables("Inventory")
			SearchLst1.DisplayMember = "ManfPartNum"
			DoNotExecFlag = False
			' The index is set after the flag is cleared, so SearchLst1_SelectedIndexChanged runs
			' for row 0 and fills NameLbl and Picture1.
			SearchLst1.SelectedIndex = 0
			If SearchDs.Tables("Inventory").Rows.Count > 0 Then
				strStockNum = SearchDs_4.Tables("Inventory").Rows(0).Item("StockNum")
				Image.FindImage(Picture1, strStockNum)
			End If
			SearchLst.Visible = False
			SearchLst1.Visible = True
			NameLbl.Visible = True
			DoNotExecFlag = False
			' A null description leaves NameLbl holding whatever text it had before.
			If CheckNull(SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
				NameLbl.Text = SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")
			End If
			Me.Cursor = System.Windows.Forms.Cursors.Default
		ElseIf CategoryOpt.Checked = True Then
			strSQL = "'" & Replace(SearchLst.Text, "'", "''") & "';"
			strSQL = Mid(strSQL, 1, Len(strSQL) - 1)
			strSQL = strSQL & " ORDER BY ManfPartNum;"
			' Same quoted value as the manufacturer branch, matched against the Category column.
			SearchDs_4 = Inventory.SearchInventoryNoDistinct(strSQL, "Category", "")
			SearchLst1.Visible = True
			If NeedToClearFlag = True Then
				Call ClearForm()
			End If
			I = SearchDs_4.Tables("Inventory").Rows.Count
			If I = 0 Then
				Me.Cursor = System.Windows.Forms.Cursors.Default
				Exit Sub
			End If
			DoNotExecFlag = True
			SearchLst1.DataSource = SearchDs_4.Tables("Inventory")
			SearchLst1.DisplayMember = "ManfPartNum"
			DoNotExecFlag = False
			SearchLst1.SelectedIndex = 0
			If SearchDs.Tables("Inventory").Rows.Count > 0 Then
				strStockNum = SearchDs_4.Tables("Inventory").Rows(0).Item("StockNum")
				Image.FindImage(Picture1, strStockNum)
			End If
			SearchLst.Visible = False
			SearchLst1.Visible = True
			NameLbl.Visible = True
			DoNotExecFlag = False
			If CheckNull(SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
				NameLbl.Text = SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")
			End If
			Me.Cursor = System.Windows.Forms.Cursors.Default
		ElseIf UsageLocationOpt.Checked = True Then
			strSQL = "'" & Replace(SearchLst.Text, "'", "''") & "';"
			strSQL = Mid(strSQL, 1, Len(strSQL) - 1)
			strSQL = strSQL & " ORDER BY ManfPartNum;"
			' Same quoted value, matched against the UsageLocation column.
			SearchDs_4 = Inventory.SearchInventoryNoDistinct(strSQL, "UsageLocation", "")
			SearchLst1.Visible = True
			If NeedToClearFlag = True Then
				Call ClearForm()
			End If
			I = SearchDs_4.Tables("Inventory").Rows.Count
			If I = 0 Then
				Me.Cursor = System.Windows.Forms.Cursors.Default
				Exit Sub
			End If
			DoNotExecFlag = True
			SearchLst1.DataSource = SearchDs_4.Tables("Inventory")
			SearchLst1.DisplayMember = "ManfPartNum"
			DoNotExecFlag = False
			If SearchDs.Tables("Inventory").Rows.Count > 0 Then
				strStockNum = SearchDs_4.Tables("Inventory").Rows(0).Item("StockNum")
				Image.FindImage(Picture1, strStockNum)
			End If
			SearchLst.Visible = False
			SearchLst1.Visible = True
			NameLbl.Visible = True
			DoNotExecFlag = False
			If CheckNull(SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
				NameLbl.Text = SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")
			End If
			Me.Cursor = System.Windows.Forms.Cursors.Default
			'SupplierNameOpt
		ElseIf SupplierNameOpt.Checked = True Then
			strSQL = "'" & Replace(SearchLst.Text, "'", "''") & "';"
			strSQL = Mid(strSQL, 1, Len(strSQL) - 1)
			strSQL = strSQL & " ORDER BY ManfPartNum;"
			' Supplier searches use the purchase search and come back in a "Purchase" table, which
			' SearchLst1_SelectedIndexChanged reads whenever SupplierNameOpt is checked.
			SearchDs_4 = Purchase.SearchPurchaseInventory(strSQL, "SupplierNameND")
			SearchLst1.Visible = True
			If NeedToClearFlag = True Then
				Call ClearForm()
			End If
			I = SearchDs_4.Tables("Purchase").Rows.Count
			If I = 0 Then
				Me.Cursor = System.Windows.Forms.Cursors.Default
				Exit Sub
			End If
			DoNotExecFlag = True
			SearchLst1.DataSource = SearchDs_4.Tables("Purchase")
			SearchLst1.DisplayMember = "ManfPartNum"
			DoNotExecFlag = False
			If SearchDs.Tables("Purchase").Rows.Count > 0 Then
				strStockNum = SearchDs_4.Tables("Purchase").Rows(0).Item("StockNum")
				Image.FindImage(Picture1, strStockNum)
			End If
			' In this branch the first row is selected after the picture lookup, not before it.
			SearchLst1.SelectedIndex = 0
			SearchLst.Visible = False
			SearchLst1.Visible = True
			NameLbl.Visible = True
			DoNotExecFlag = False
			If CheckNull(SearchDs_4.Tables("Purchase").Rows(0).Item("PartDescription")) = False Then
				NameLbl.Text = SearchDs_4.Tables("Purchase").Rows(0).Item("PartDescription")
			End If
			Me.Cursor = System.Windows.Forms.Cursors.Default
			'PartName
		ElseIf PartNameOpt.Checked = True And DataHasBeenRefined = True Then
			' we want to return all POs that apply to usage
			' completed in stock screen form
			SearchDs = Inventory.GetInventoryStockNumInfo(SearchLst.Text)
			' Row index 0 tells DisplayStockScreen to show the first row of the returned set.
			Call DisplayStockScreen(SearchDs, 0)
		Else
			If SupplierNumOpt.Checked = True Then
				PoNumLst.DisplayMember = "PONum"
				' Supplier-number searches take StockNum from the selected item's row, not from
				' its display text. They exit early so the option checks below are never tested.
				SearchDs_4 = Inventory.GetSingleInfo(SearchLst.SelectedItem("StockNum"), "Stock #", PoNumLst)
				Call DisplayStockScreen(SearchDs_4, 0)
				Me.Cursor = System.Windows.Forms.Cursors.Default
				Exit Sub
			End If
			If ManfNumOpt.Checked = True Then

				PoNumLst.DisplayMember = "PONum"
				' The label string picks the field GetSingleInfo matches on. PoNumLst is passed in
				' with its DisplayMember set to PONum first.
				Call DisplayStockScreen(Inventory.GetSingleInfo(SearchLst.Text, "Manf Part #", PoNumLst), 0)
			End If
			If StockNumOpt.Checked = True Then
				PoNumLst.DisplayMember = "PONum"
				Call DisplayStockScreen(Inventory.GetSingleInfo(SearchLst.Text, "Stock #", PoNumLst), 0)
			End If

			If PartNameOpt.Checked = True Then
				PoNumLst.DisplayMember = "PONum"
				Call DisplayStockScreen(Inventory.GetSingleInfo(SearchLst.Text, "Part Description", PoNumLst), 0)
			End If
			Me.Cursor = System.Windows.Forms.Cursors.Default
		End If
	End Sub

#End Region
#Region "Search Button Selected"
	''' <summary>
	''' Keeps NameLbl and Picture1 in step with the highlighted row of SearchLst1. The same row
	''' index is read from the Purchase table for supplier searches and from the Inventory table
	''' otherwise.
	''' </summary>
	Private Sub SearchLst1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst1.SelectedIndexChanged
		' Events raised while the form is still being built are ignored.
		If UsageReportFrm.DefInstance.IsInitializing = True Then Exit Sub
		If DoNotExecFlag = True Then Exit Sub
		' If the form still holds an earlier part, it is cleared and the second-stage list is
		' brought back with focus.
		If NeedToClearFlag = True Then
			Call ClearForm()
			SearchLst.Visible = False
			SearchLst1.Visible = True
			SearchLst1.Focus()
		End If
		NameLbl.Visible = True
		If SupplierNameOpt.Checked = True Then
			If CheckNull(SearchDs_4.Tables("Purchase").Rows(SearchLst1.SelectedIndex).Item("PartDescription")) = False Then
				NameLbl.Text = SearchDs_4.Tables("Purchase").Rows(SearchLst1.SelectedIndex).Item("PartDescription")
			Else
				' The label is blanked on a null description so the previous part's text doesn't
				' stay on screen.
				NameLbl.Text = ""
			End If
			If SearchDs_4.Tables("Purchase").Rows.Count > 0 Then
				' StockNum is the key for the image lookup and is kept in PictureFilename.
				PictureFilename = SearchDs_4.Tables("Purchase").Rows(SearchLst1.SelectedIndex).Item("StockNum")
				Image.FindImage(Picture1, PictureFilename)
			End If
		Else
			If CheckNull(SearchDs_4.Tables("Inventory").Rows(SearchLst1.SelectedIndex).Item("PartDescription")) = False Then
				NameLbl.Text = SearchDs_4.Tables("Inventory").Rows(SearchLst1.SelectedIndex).Item("PartDescription")
			Else
				NameLbl.Text = ""
			End If
			If SearchDs_4.Tables("Inventory").Rows.Count > 0 Then
				PictureFilename = SearchDs_4.Tables("Inventory").Rows(SearchLst1.SelectedIndex).Item("StockNum")
				Image.FindImage(Picture1, PictureFilename)
			End If
		End If
	End Sub
#End Region
#Region "Double Click on Part to Populate Form"
    ''' <summary>
    ''' Opens the highlighted part from the second-stage list. All four list options look it up by
    ''' manufacturer part number, because SearchLst1 displays ManfPartNum. With any other option,
    ''' only the cursor changes.
    ''' </summary>
    Private Sub SearchLst1_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst1.DoubleClick
    Dim Inventory As New VIC.InventoryInfo
		Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
		If (ManfNameOpt.Checked = True Or CategoryOpt.Checked = True Or UsageLocationOpt.Checked = True Or SupplierNameOpt.Checked = True) Then
			PoNumLst.DisplayMember = "PONum"
			Call DisplayStockScreen(Inventory.GetSingleInfo(SearchLst1.Text, "Manf Part #", PoNumLst), 0)
		End If

		Me.Cursor = System.Windows.Forms.Cursors.Default
	End Sub
#End Region
#Region "Form Closed"
    ''' <summary>
    ''' Disposing when the form closes releases its controls and resources.
    ''' </summary>
    Private Sub UsageReportFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Me.Dispose()
    End Sub
#End Region

	''' <summary>
	''' When the warehouse changes, the part shown in the info frame is reloaded by the stock number
	''' in StockNumLbl. The handler returns during initialization, or when the frame or label is
	''' hidden and no part is on screen.
	''' </summary>
	Private Sub WarehouseCmb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WarehouseCmb.SelectedIndexChanged
		If UsageReportFrm.DefInstance.IsInitializing = True Then Exit Sub
		If PartInfoFrame.Visible = False Then Exit Sub
		If StockNumLbl.Visible = False Then Exit Sub
		Dim SearchDs As DataSet
		Dim Inventory As New VIC.InventoryInfo
		SearchDs = Inventory.GetSingleInfo(StockNumLbl.Text, "Stock #", PoNumLst)
		Call DisplayStockScreen(SearchDs, 0)
	End Sub

#Region "Display Grid1"
    ''' <summary>
    ''' Builds the detailed usage layout in aGridTableStyle and binds UsageDT to DBGrid1 when it has
    ''' rows. It then shows the first row's picture and serial numbers.
    ''' </summary>
    Private Sub DisplayGrid1()
    Dim TextCol As DataGridTextBoxColumn
    Dim PathCol As DataGridTextBoxColumn
    Dim DescCol As DataGridTextBoxColumn
    Dim TranCol As DataGridTextBoxColumn
    Dim QItyCol As DataGridTextBoxColumn
    Dim AisleCol As DataGridTextBoxColumn
    Dim RightCol As DataGridTextBoxColumn
    Dim SectionCol As DataGridTextBoxColumn
    Dim ShelfCol As DataGridTextBoxColumn
    Dim BinCol As DataGridTextBoxColumn
    Dim txt As String

        ' Both styles are removed before one is added, so only one style for "PartUsageInfo" is
        ' registered; the empty Catch absorbs a failed removal.
        Try : DBGrid1.TableStyles.Remove(bGridTableStyle) : Catch ex As Exception : End Try
        Try : DBGrid1.TableStyles.Remove(aGridTableStyle) : Catch ex As Exception : End Try


        ' The mapping name must match the table name the grid shows, or the style is not applied.
        aGridTableStyle.MappingName = "PartUsageInfo"
        ' CurrentAlternatingBackColor holds a color name, and Color.FromName turns it into a
        ' color.
        aGridTableStyle.AlternatingBackColor = System.Drawing.Color.FromName(CurrentAlternatingBackColor)

        ' New column objects are created on each call and added to the reused aGridTableStyle
        ' further down.
        TextCol = New DataGridTextBoxColumn
        PathCol = New DataGridTextBoxColumn
        DescCol = New DataGridTextBoxColumn
        TranCol = New DataGridTextBoxColumn
        QItyCol = New DataGridTextBoxColumn
        AisleCol = New DataGridTextBoxColumn
        RightCol = New DataGridTextBoxColumn
        SectionCol = New DataGridTextBoxColumn
        ShelfCol = New DataGridTextBoxColumn
        BinCol = New DataGridTextBoxColumn

        ' Set TextCol to display the data in the first column of the table.
        With TextCol
            .MappingName = "StockNum"
            .HeaderText = "Stock #"
            .Width = 125
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            ' Disabling each column's edit box keeps the cells from being typed into.
            .TextBox.Enabled = False
        End With
        With PathCol
            .MappingName = "ManfPartNum"
            .HeaderText = "Manf Part #"
            .Width = 200
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
        End With
        With DescCol
            .MappingName = "Description"
            .HeaderText = "Description"
            .Width = 500
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With TranCol
            .MappingName = "Transaction"
            .HeaderText = "Transaction"
            .Width = 65
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With QItyCol
            .MappingName = "QtyUsed"
            .HeaderText = "Qty Used"
            .Width = 60
            .Alignment = HorizontalAlignment.Right
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With AisleCol
            .MappingName = "QtyInStock"
            .HeaderText = "Qty In Stock"
            .Width = 70
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With RightCol
            .MappingName = "ReOrderPoint"
            .HeaderText = "ReOrder Point"
            .Width = 75
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With SectionCol
            .MappingName = "LastUnitCost"
            .HeaderText = "Last Unit Cost"
            .Width = 90
            .Alignment = HorizontalAlignment.Right
            .NullText = ""
            ' Three decimals with thousands separators and a dollar sign: 1234.5 displays as
            ' $1,234.500.
            .Format = "$###,###,###,##0.000"
            .TextBox.Enabled = False
        End With
        With ShelfCol
            .MappingName = "TotalCost"
            .HeaderText = "Qty * Unit Cost"
            .Width = 90
            .Alignment = HorizontalAlignment.Right
            ' Two decimals: 1234.5 displays as $1,234.50.
            .Format = "$###,###,###,##0.00"
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With BinCol
            .MappingName = "UsedSerialNum"
            .HeaderText = "Serial Numbers"
            .Width = 500
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        ' Add the text box columns to the table.
        Try

            ' The Add order sets the on-screen column order, so column 0 is StockNum, which
            ' DisplayGrid1 and DBGrid1_CurrentCellChanged both read.
            With aGridTableStyle.GridColumnStyles()
                .Add(TextCol)
                .Add(PathCol)
                .Add(DescCol)
                .Add(TranCol)
                .Add(QItyCol)
                .Add(AisleCol)
                .Add(RightCol)
                .Add(SectionCol)
                .Add(ShelfCol)
                ' The serial column is added only when SerializedInvFlag is 1; otherwise the
                ' layout has nine columns.
                If SerializedInvFlag = 1 Then .Add(BinCol)
            End With
        Catch ex As Exception
        End Try
        Try : DBGrid1.TableStyles.Add(aGridTableStyle) : Catch ex As Exception : End Try
        '  Bind the DataGrid control to the DataTable.
        If UsageDT.Rows.Count > 0 Then
            ' Rows are expanded and the grid navigated at row 0 under "PartUsageInfo" before it is
            ' made visible.
            With DBGrid1
                .DataSource = UsageDT
                ExpandAllRows(DBGrid1)
                .NavigateTo(0, "PartUsageInfo")
                .Visible = True
            End With
            ' Column 0 holds StockNum, which keys the picture. The serial numbers for that row are
            ' loaded at the same time.
            If CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)) = False Then
                txt = DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)
                Image.FindImage(Picture1, txt)
                Call DisplaySerialNumbers()
            End If

        End If


    End Sub

#End Region
#Region "Display Grid Two"
    ''' <summary>
    ''' Builds the transaction-history layout in bGridTableStyle: stock number, transaction, date,
    ''' quantities in and out, P.O. or S.O. number, and optionally serial numbers.
    ''' </summary>
    Private Sub DisplayGrid2()
    Dim TextCol As DataGridTextBoxColumn
    Dim PathCol As DataGridTextBoxColumn
    Dim DescCol As DataGridTextBoxColumn
    Dim TranCol As DataGridTextBoxColumn
    Dim QItyCol As DataGridTextBoxColumn
    Dim AisleCol As DataGridTextBoxColumn
    Dim BinCol As DataGridTextBoxColumn


        Try : DBGrid1.TableStyles.Remove(bGridTableStyle) : Catch ex As Exception : End Try
        Try : DBGrid1.TableStyles.Remove(aGridTableStyle) : Catch ex As Exception : End Try


        bGridTableStyle.MappingName = "PartUsageInfo"
        bGridTableStyle.AlternatingBackColor = System.Drawing.Color.FromName(CurrentAlternatingBackColor)

        TextCol = New DataGridTextBoxColumn
        PathCol = New DataGridTextBoxColumn
        DescCol = New DataGridTextBoxColumn
        TranCol = New DataGridTextBoxColumn
        QItyCol = New DataGridTextBoxColumn
        AisleCol = New DataGridTextBoxColumn
        BinCol = New DataGridTextBoxColumn

        ' Set TextCol to display the data in the first column of the table.
        With TextCol
            .MappingName = "StockNum"
            .HeaderText = "Stock #"
            .Width = 125
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With TranCol
            .MappingName = "Transaction"
            .HeaderText = "Transaction"
            .Width = 125
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With PathCol
            .MappingName = "TransDate"
            .HeaderText = "Trans Date"
            .Width = 200
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
        End With
        With DescCol
            .MappingName = "Qty_In"
            .HeaderText = "Qty In"
            .Width = 100
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With QItyCol
            .MappingName = "Qty_Out"
            .HeaderText = "Qty Out"
            .Width = 50
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With AisleCol
            .MappingName = "PoNumber"
            .HeaderText = "P.O. # / S.O. #"
            .Width = 100
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With BinCol
            .MappingName = "UsedSerialNum"
            .HeaderText = "Serial Numbers"
            .Width = 500
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        ' Add the text box columns to the table.
        Try

            ' The Add order, not the order of the With blocks, sets display order: Transaction is
            ' second and Trans Date third. With the serial column present, UsedSerialNum is index
            ' 6.
            With bGridTableStyle.GridColumnStyles()
                .Add(TextCol)
                .Add(TranCol)
                .Add(PathCol)
                .Add(DescCol)
                .Add(QItyCol)
                .Add(AisleCol)
                If SerializedInvFlag = 1 Then .Add(BinCol)
            End With
        Catch ex As Exception
        End Try
        Try : DBGrid1.TableStyles.Add(bGridTableStyle) : Catch ex As Exception : End Try
        '  Bind the DataGrid control to the DataTable.
        With DBGrid1
            ' Unlike DisplayGrid1, the grid is bound and shown even when UsageDT is empty;
            ' expansion and serial display happen only when there are rows.
            .DataSource = UsageDT
            If UsageDT.Rows.Count > 0 Then
                ExpandAllRows(DBGrid1)
                .NavigateTo(0, "PartUsageInfo")
                Call DisplaySerialNumbers()
            End If
            .Visible = True
        End With

    End Sub

#End Region
#Region "Display Serial Numbers"
    ''' <summary>
    ''' Shows or hides SerialNumberList for the current grid row, but only when SerializedInvFlag is
    ''' 1. The total-usage option reads serials from UsageDT; the all-transactions options read them
    ''' from the grid cell.
    ''' </summary>
    Private Sub DisplaySerialNumbers()

    Dim strFilter As String
    Dim FoundArray() As System.Data.DataRow
    Dim strSort As String
    Dim txt As String

        ' Skipped while the search lists are being rebound.
        If DoNotExecFlag = True Then Exit Sub

        ' FOR SERIALLED ITEMS GRID TWO
        ' display serial numbers if they exist
        If TotalUsageOpt.Checked = True AndAlso SerializedInvFlag = 1 Then
            ' The current row's column 0 stock number becomes a LIKE pattern with no wildcards, so
            ' rows whose StockNum equals it are selected, sorted by StockNum.
            txt = DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)
            strSort = "StockNum"
            strFilter = "StockNum" & " LIKE '" & txt & "'"
            FoundArray = UsageDT.Select(strFilter, strSort)
            ' GetUpperBound(0) is -1 for an empty array, so the block runs only on a match. With
            ' no match, the serial controls keep their previous visibility.
            If FoundArray.GetUpperBound(0) > -1 Then
                If CheckNull(FoundArray(0).Item("SerialNumber")) = False Then
                    ' Only the first matching row's SerialNumber is passed to FillSerialListBox.
                    Call FillSerialListBox((FoundArray(0).Item("SerialNumber")))
                    SerialNumLbl.Visible = True
                    SerialNumberList.Visible = True
                Else
                    SerialNumLbl.Visible = False
                    SerialNumberList.Visible = False
                End If
            End If
        End If


        ' GRID ONE OR ALL OPTION CLICKED (Also needed to Display a Serialized item's serial numbers REF#7793)
        If (AllTransactionsOpt.Checked = True Or AllTransactionsALLOpt.Checked = True) AndAlso SerializedInvFlag = 1 Then
            ' Column index 6 is read from the displayed grid; in DisplayGrid2's layout that
            ' position is UsedSerialNum.
            If CheckNull(Me.DBGrid1.Item(Me.DBGrid1.CurrentRowIndex, 6)) = False Then
                Call FillSerialListBox((Me.DBGrid1.Item(Me.DBGrid1.CurrentRowIndex, 6)))
                SerialNumLbl.Visible = True
                SerialNumberList.Visible = True
            Else
                SerialNumLbl.Visible = False
                SerialNumberList.Visible = False
            End If
        End If
    End Sub

#End Region

	''' <summary>
	''' On every cell move, the serial numbers are refreshed. The picture is changed only under the
	''' total-usage option, and only when the row's stock number is not null.
	''' </summary>
	Private Sub DBGrid1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DBGrid1.CurrentCellChanged
		Dim strStockNum As String
		' changed for 7793 to work for grid 1 as well as grid two
		If TotalUsageOpt.Checked = True AndAlso CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)) = False Then
			strStockNum = DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)
			Call Image.FindImage(Picture1, strStockNum)
		End If
		Call DisplaySerialNumbers()
	End Sub
End Class
