' Handles input and display for the item master form: it filters keystrokes in the text fields,
' checks for duplicates when the user leaves key fields during an add, re-sorts and rebinds the
' inventory grid, and loads the selected grid row into the detail controls. The form-level
' InventoryDs dataset is the shared source. The sort options replace it, DisplayGrid or SetupGrid
' bind it to DBGrid1, and DisplayInventoryInfo looks up the current grid row's stock number in it.
' Moving the grid's current cell calls DisplayInventoryInfo, which also pulls cost, last purchase
' and supplier data through vic.PurchaseInfo. When MultiWarehouseFlag is 1, bin and quantity
' values come from columns whose names start with the selected warehouse name.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class ItemMasterFrm
	Inherits System.Windows.Forms.Form
			
	''' <summary>
	''' Keystroke filter for the manufacturer part number. A typed space always passes. Any other
	''' key that CheckAndFixSQLChar maps to 32 is swallowed by setting Handled. Unlike the other
	''' filters below, this one has no extra check for a key code of 0.
	''' </summary>
	Private Sub ManfPartNumTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles ManfPartNumTxt.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        ' A real space is let through before the check, because the filter uses 32 as its "reject"
        ' result and a space would otherwise be indistinguishable from a rejected key.
        If KeyAscii <> 32 Then
            If CheckAndFixSQLChar(KeyAscii) = 32 Then
                eventArgs.Handled = True
            End If
        End If
    End Sub
			
	''' <summary>
	''' Runs only while an item is being added (AddCmd shows "Done"). It asks the database whether
	''' the typed manufacturer part number already exists and warns if so.
	''' </summary>
	Private Sub ManfPartNumTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ManfPartNumTxt.Leave
        Dim InventoryInfo As New vic.InventoryInfo
		' This local dataset shadows the form-level InventoryDs, so the duplicate lookup does not
		' replace the data bound to the grid.
		Dim InventoryDs As DataSet
		Dim MsgBoxAnswer As MsgBoxResult

        If AddCmd.Text = "Done" Then

            InventoryDs = InventoryInfo.GetInventoryManfPartNumInfo(ManfPartNumTxt.Text)
            ' Any returned row counts as a duplicate. LanguageFlag 0 shows the English message and
            ' 1 the Spanish one. With any other value no message appears, but focus is still
            ' pulled back.
            If InventoryDs.Tables("Inventory").Rows.Count > 0 Then
                If LanguageFlag = 0 Then
                    MsgBoxAnswer = MsgBox("Duplicate ManfPartNum # Found", MsgBoxStyle.Critical, "Please Change")
                End If
                If LanguageFlag = 1 Then
                    MsgBoxAnswer = MsgBox("Duplicar Número de Parte de Fabricante Encontradas", MsgBoxStyle.Critical, "Por favor, Cambio")
                End If
                ' Returning focus to the field keeps the user on it until the value is changed.
                Me.ManfPartNumTxt.Focus()
            End If
        End If
    End Sub

	Private Sub PartDateCodeTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles PartDateCodeTxt.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		
        If KeyAscii <> 32 Then
            If CheckAndFixSQLChar(KeyAscii) = 32 Then
                eventArgs.Handled = True
            End If
        End If
        ' A key code of 0 is also swallowed, so a NUL character never reaches the text box.
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
			
	Private Sub PartDescriptionTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles PartDescriptionTxt.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        If KeyAscii <> 32 Then
            If CheckAndFixSQLChar(KeyAscii) = 32 Then
                eventArgs.Handled = True
            End If
        End If
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
			
	''' <summary>
	''' RevNumTxt is filled from the last purchase's BuyForWhich column in DisplayInventoryInfo. Its
	''' keystrokes use the same filter as the description field.
	''' </summary>
	Private Sub RevNumTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles RevNumTxt.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        If KeyAscii <> 32 Then
            If CheckAndFixSQLChar(KeyAscii) = 32 Then
                eventArgs.Handled = True
            End If
        End If
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
			
	''' <summary>
	''' CheckedChanged fires on both the option being checked and the one being unchecked. The
	''' Checked test makes only the newly selected option reload the data.
	''' </summary>
	Private Sub SortByManfPartNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SortByManfPartNumOpt.CheckedChanged
		' Skips the reload while the form is still being built, when InventoryDs and the grid may
		' not be ready.
		If DefInstance.IsInitializing Then Exit Sub
        Dim InventoryInfo As New vic.InventoryInfo

        ' eventSender is an Object, so reading Checked relies on late binding under Option Strict
        ' Off.
        If eventSender.Checked Then

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' create the dataset containing all the items in item master
            InventoryDs = InventoryInfo.GetAllInventoryInfo_SortByManfPartNum()

            ' The grid is rebound first so that its current row points into the new dataset.
            ' DisplayInventoryInfo then reads that row.
            Call DisplayGrid()
            Call DisplayInventoryInfo()

            Me.Cursor = System.Windows.Forms.Cursors.Default
        End If
    End Sub

	Private Sub SortByStockNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SortByStockNumOpt.CheckedChanged
		If DefInstance.IsInitializing Then Exit Sub
        Dim InventoryInfo As New vic.InventoryInfo

        ' Same pattern as the manufacturer sort option, but it loads the dataset in its default
        ' order.
        If eventSender.Checked Then

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' create the dataset containing all the items in item master
            InventoryDs = InventoryInfo.GetAllInventoryInfo()

            Call DisplayGrid()
            Call DisplayInventoryInfo()

            Me.Cursor = System.Windows.Forms.Cursors.Default
        End If
    End Sub
			
	''' <summary>
	''' The stock number field uses the CheckAndFixSQLChar4 variant, so its set of rejected keys can
	''' differ from the other text fields.
	''' </summary>
	Private Sub StockNumTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles StockNumTxt.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        If KeyAscii <> 32 Then
            If CheckAndFixSQLChar4(KeyAscii) = 32 Then
                eventArgs.Handled = True
            End If
        End If
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
			
	''' <summary>
	''' Duplicate check for the stock number, with the same add-mode gate, local dataset and
	''' language handling as the manufacturer part number check.
	''' </summary>
	Private Sub StockNumTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StockNumTxt.Leave
        Dim InventoryInfo As New vic.InventoryInfo
		Dim InventoryDs As DataSet
		Dim MsgBoxAnswer As MsgBoxResult

        If AddCmd.Text = "Done" Then

            InventoryDs = InventoryInfo.GetInventoryStockNumInfo(StockNumTxt.Text)

            ' A count of 0 means the stock number is free. Otherwise the user is warned and kept
            ' in the field.
            If InventoryDs.Tables("Inventory").Rows.Count > 0 Then
                If LanguageFlag = 0 Then
                    MsgBoxAnswer = MsgBox("Duplicate Stock # Found", MsgBoxStyle.Critical, "Please Change")
                End If
                If LanguageFlag = 1 Then
                    MsgBoxAnswer = MsgBox("Duplicar Número del Inventario Encontradas", MsgBoxStyle.Critical, "Por favor, Cambio")
                End If
                Me.StockNumTxt.Focus()
            End If
        End If
    End Sub
			
	Private Sub UsageLocationTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles UsageLocationTxt.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        If KeyAscii <> 32 Then
            If CheckAndFixSQLChar(KeyAscii) = 32 Then
                eventArgs.Handled = True
            End If
        End If
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
			
	''' <summary>
	''' The vendor internal part number uses the CheckAndFixSQLChar2 variant of the key filter.
	''' </summary>
	Private Sub VendorInternalPartNumTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles VendorInternalPartNumTxt.KeyPress
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        If KeyAscii <> 32 Then
            If CheckAndFixSQLChar2(KeyAscii) = 32 Then
                eventArgs.Handled = True
            End If
        End If
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub
			
	''' <summary>
	''' Refreshes only the warehouse-dependent fields (bin, quantity in stock, reorder quantity,
	''' max) for the item whose stock number is in StockNumTxt.
	''' </summary>
	Private Sub WarehouseCmb_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WarehouseCmb.SelectedIndexChanged
		
		If DefInstance.IsInitializing Then Exit Sub
		' With no current grid row there is no item to show warehouse values for.
		If Me.DBGrid1.CurrentRowIndex() = - 1 Then Exit Sub
		
		Dim NumRows As Integer
		Dim FoundRows() As DataRow
		Dim SortString As String
		Dim Msg As String
		
		' if this event has triggered as a result of changing the display in ChangeItemInfo
		' AddItem or the Edit Item Info then you can't turn the warehouse lock off until the addItem/EditItem has
		' completed. SO to circumvent that we check to see if we are running AddItem or EditItem
		' (by checking to see if the Done Button has been enabled) before unlocking the warehouse.
		If AddCmd.Text <> "Done" Or EditCmd.Text <> "Done" Then
			
			' find if item selected is in dataset
			' ###############################################################################################
			SortString = "StockNum"
			' The filter matches the stock number text exactly unless it contains LIKE wildcards.
			' Sorting by StockNum makes the first match deterministic.
			Msg = "StockNum LIKE '" & StockNumTxt.Text & "'"
			
			' search the dataset for all items matching the StockNum entered
			FoundRows = InventoryDs.Tables("Inventory").Select(Msg, SortString)
			' GetUpperBound(0) returns -1 for an empty result, so NumRows > -1 means at least one
			' row matched.
			NumRows = FoundRows.GetUpperBound(0)
			
			If NumRows > -1 Then
				' In multi-warehouse mode the column name is the warehouse name plus a suffix. For
				' example, warehouse "Main" reads "MainBinLocation", "MainQtyInStock",
				' "MainReOrderQty" and "MainMaxQty".
				If MultiWarehouseFlag = 1 Then
					' retrieve the record related to the item the user wants to view
					If CheckNull(FoundRows(0).Item(WarehouseCmb.Text & "BinLocation")) = False Then
						BinLocationTxt.Text = FoundRows(0).Item(WarehouseCmb.Text & "BinLocation")
					Else
						BinLocationTxt.Text = ""
					End If
					
					' The format "########0" shows whole numbers with at least one digit. A value
					' of 0 shows "0", and 12.6 is rounded to "13".
					QtyInStockTxt.Text = VB6.Format(FoundRows(0).Item(WarehouseCmb.Text & "QtyInStock"), "########0")
					ReOrderQtyTxt.Text = VB6.Format(FoundRows(0).Item(WarehouseCmb.Text & "ReOrderQty"), "########0")
					MaxTxt.Text = VB6.Format(FoundRows(0).Item(WarehouseCmb.Text & "MaxQty"), "########0")
					MaxTxt.Visible = True
					MaxQtyLbl.Visible = True
				Else
					
					If CheckNull(FoundRows(0).Item("BinLocation")) = False Then
						BinLocationTxt.Text = FoundRows(0).Item("BinLocation")
					Else
						BinLocationTxt.Text = ""
					End If
					
					QtyInStockTxt.Text = VB6.Format(FoundRows(0).Item("QtyInStock"), "########0")
					ReOrderQtyTxt.Text = VB6.Format(FoundRows(0).Item("ReOrderQty"), "########0")
					' Single-warehouse mode has no max quantity column, so the max field and its
					' label are hidden.
					MaxTxt.Visible = False
					MaxQtyLbl.Visible = False
				End If
			End If
		End If
	End Sub
			
	''' <summary>
	''' Builds a table style for the "Inventory" table with four read-only text columns, then binds
	''' the grid. Only columns in the style are shown. StockNum is added first, which
	''' DisplayInventoryInfo relies on when it reads column 0.
	''' </summary>
	Private Sub SetupGrid()
		
		Dim GridStyles As System.Windows.Forms.DataGridTableStyle
		Dim StockNumStyle As System.Windows.Forms.DataGridTextBoxColumn
		Dim ManfPartNumStyle As System.Windows.Forms.DataGridTextBoxColumn
		Dim PartDescriptionStyle As System.Windows.Forms.DataGridTextBoxColumn
		Dim CategoryStyle As System.Windows.Forms.DataGridTextBoxColumn
		
		GridStyles = New System.Windows.Forms.DataGridTableStyle
		' The style takes effect only when the bound table's name equals this mapping name.
		GridStyles.MappingName = "Inventory"
		GridStyles.AlternatingBackColor = System.Drawing.Color.FromName(CurrentAlternatingBackColor)
		
		StockNumStyle = New System.Windows.Forms.DataGridTextBoxColumn
		ManfPartNumStyle = New System.Windows.Forms.DataGridTextBoxColumn
		PartDescriptionStyle = New System.Windows.Forms.DataGridTextBoxColumn
		CategoryStyle = New System.Windows.Forms.DataGridTextBoxColumn
		
		With StockNumStyle
			.MappingName = "StockNum"
			.HeaderText = "Stock #"
			.Width = 175
			.Alignment = HorizontalAlignment.Left
			.NullText = ""
			' Disabling each column's edit box keeps grid cells from being edited in place.
			' Changes go through the detail fields instead.
			.TextBox.Enabled = False
		End With
		
		
		With ManfPartNumStyle
			.MappingName = "ManfPartNum"
			.HeaderText = "Manufacture Part #"
			.Width = 250
			.Alignment = HorizontalAlignment.Left
			' No NullText is set here, so a null manufacturer part number shows the grid's default
			' null text rather than a blank.
			.TextBox.Enabled = False
		End With
		
		
		With PartDescriptionStyle
			.MappingName = "PartDescription"
			.HeaderText = "Part Description"
			.Width = 343
			.Alignment = HorizontalAlignment.Left
			.NullText = ""
			.TextBox.Enabled = False
		End With
		
		With CategoryStyle
			.MappingName = "Category"
			.HeaderText = "Category"
			.Width = 175
			.Alignment = HorizontalAlignment.Left
			.NullText = ""
			.TextBox.Enabled = False
		End With
		
		
		' Add the DataGridTextColumn objects to the DataGridTextColumns
		' collection of the DataGridTableStyle object.
		With GridStyles.GridColumnStyles
			.Add(StockNumStyle)
			.Add(ManfPartNumStyle)
			.Add(PartDescriptionStyle)
			.Add(CategoryStyle)
		End With
		
		' TableStyles rejects a second style with the same mapping name. Swallowing that exception
		' lets this method run again without failing.
		Try 
			DBGrid1.TableStyles.Add(GridStyles)
		Catch TmpException As System.Exception
		End Try
		
		
		' set the datasource for the grid(result of the query)
		With DBGrid1
			' This binding duplicates DisplayGrid. The style above must already be added so that
			' the columns appear as defined.
			.DataSource = InventoryDs.Tables("Inventory")
			
			' Expand all collapsed relationship levels.
			ExpandAllRows(DBGrid1)
			
			' Set the CurrentRowIndex property to the first row.
			If InventoryDs.Tables("Inventory").Rows.Count > 0 Then .NavigateTo(0, "Inventory")
			.Visible = True
		End With
		
	End Sub

    ''' <summary>
    ''' Every move of the grid's current cell reloads the detail fields for that row.
    ''' </summary>
    Private Sub DBGrid1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DBGrid1.CurrentCellChanged
        Call DisplayInventoryInfo()
    End Sub

    ''' <summary>
    ''' Disposes the form when it closes, so a later open needs a new instance.
    ''' </summary>
    Private Sub ItemMasterFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Keeps the subcategory list in step with whatever category text is now selected.
    ''' </summary>
    Private Sub CategoryCmb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CategoryCmb.SelectedIndexChanged
        Call LoadSubCategoryCmb(CategoryCmb.Text)
    End Sub

    ''' <summary>
    ''' Loads every detail control from the grid's current row. It reads the stock number from
    ''' column 0, finds that row in InventoryDs, and copies its fields. It then asks
    ''' vic.PurchaseInfo for unit cost, last purchase details and last supplier. Fields with no
    ''' source value are cleared, except where noted below.
    ''' </summary>
    Public Sub DisplayInventoryInfo()
        ' if user clicks on unpopulated data grid the just exit (Mono's grid gives row 0 for an empty table)
        If Me.DBGrid1.CurrentRowIndex() = -1 OrElse InventoryDs.Tables("Inventory").Rows.Count = 0 Then
            Exit Sub
        End If

        Dim TmpStr As String
        Dim FoundRows() As DataRow
        Dim SortString As String
        Dim TmpSingle As Single
        Dim PurchaseInfo As New vic.PurchaseInfo
        Dim PurchaseDs As DataSet
        Dim UnitCost As Single

        ' find the record for current cell in the datagrid (can not do a FOR loop \
        ' search because when clicking in the data grid for copy info to display the
        ' clicking actually performs a search on the grid because the dataview is set
        ' with sort order and when doing Find search the grid jumps to the sort value entered
        ' into Find(". Thus the value clicked on has record activated.


        Dim StockNum As String = DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)

        ' Loads the item's picture into Picture1 using the stock number taken from the grid.
        Image.FindImage(Picture1, StockNum)

        ' ###############################################################################################
        ' ###############################################################################################
        ' find if item selected is in dataset
        ' ###############################################################################################
        SortString = "StockNum"

        ' The lookup re-finds the row by stock number in the dataset rather than by grid position,
        ' because sorting the view means the grid index and the table row index can differ.
        TmpStr = "StockNum LIKE '" & StockNum & "'"

        ' search the dataset for all items matching the StockNum entered
        FoundRows = InventoryDs.Tables("Inventory").Select(TmpStr, SortString)

        Dim NumRows As Integer
        ' -1 means no row matched, in which case every control keeps its previous value.
        NumRows = FoundRows.GetUpperBound(0)

        If NumRows > -1 Then
            ' retrieve the record related to the item the user wants to view

            ' Category
            If Not CheckNull(FoundRows(0).Item("Category")) Then
                ' If assigning the text leaves the box empty, as happens when the combo only
                ' accepts listed entries, the category is added to the list and assigned again.
                CategoryCmb.Text = FoundRows(0).Item("Category")
                If CategoryCmb.Text = "" Then
                    CategoryCmb.Items.Add(FoundRows(0).Item("Category"))
                    CategoryCmb.Text = FoundRows(0).Item("Category")
                End If
                ' The subcategory list is reloaded for this category before SubCategoryCmb.Text is
                ' set below.
                Call LoadSubCategoryCmb(CategoryCmb.Text)
            Else
                CategoryCmb.Text = ""
            End If

            ' SubCategory
            If Not CheckNull(FoundRows(0).Item("SubCategory")) Then
                SubCategoryCmb.Text = FoundRows(0).Item("SubCategory")
            Else
                SubCategoryCmb.Text = ""
            End If

            ' PartDescription
            If Not CheckNull(FoundRows(0).Item("PartDescription")) Then
                PartDescriptionTxt.Text = FoundRows(0).Item("PartDescription")
            Else
                PartDescriptionTxt.Text = ""
            End If

            ' ManfName
            If Not CheckNull(FoundRows(0).Item("ManfName")) Then
                ' The manufacturer list is cleared and refilled with only this item's name, so the
                ' combo holds a single entry.
                ManfNameCmb.Items.Clear()
                ManfNameCmb.Items.Add(FoundRows(0).Item("ManfName"))
                ManfNameCmb.Text = FoundRows(0).Item("ManfName")
            Else
                ManfNameCmb.Text = ""
                If Len(Trim(ManfNameCmb.Text)) > 0 Then
                    ManfNameCmb.Items.Add("")
                    ManfNameCmb.Text = ""
                End If
            End If

            ' non inventory item
            If FoundRows(0).Item("NonInventory") = True Then
                ' The NonInventory column is compared to True directly, so it is expected to hold
                ' a Boolean.
                NonInvItemChk.Checked = True
            Else
                NonInvItemChk.Checked = False
            End If

            ' PartDateCode
            If Not CheckNull(FoundRows(0).Item("PartDateCode")) Then
                PartDateCodeTxt.Text = FoundRows(0).Item("PartDateCode")
            Else
                PartDateCodeTxt.Text = ""
            End If

            ' CycleCountCode
            If Not CheckNull(FoundRows(0).Item("CycleCountCode")) Then
                CycleCountCodeTxt.Text = FoundRows(0).Item("CycleCountCode")
            Else
                CycleCountCodeTxt.Text = ""
            End If

            ' StockNumTxt
            If Not CheckNull(FoundRows(0).Item("StockNum")) Then
                StockNumTxt.Text = FoundRows(0).Item("StockNum")
            Else
                StockNumTxt.Text = ""
            End If

            ' ManfPart Num
            If Not CheckNull(FoundRows(0).Item("ManfPartNum")) Then
                ManfPartNumTxt.Text = FoundRows(0).Item("ManfPartNum")
            Else
                ManfPartNumTxt.Text = ""
            End If

            ' UsageLocation
            If Not CheckNull(FoundRows(0).Item("UsageLocation")) Then
                UsageLocationTxt.Text = FoundRows(0).Item("UsageLocation")
            Else
                UsageLocationTxt.Text = ""
            End If

            ' This uses the same warehouse-prefixed columns and formatting as
            ' WarehouseCmb_SelectedIndexChanged, keyed on WarehouseCmb's current text.
            If MultiWarehouseFlag = 1 Then
                ' BinLocation
                If Not CheckNull(FoundRows(0).Item(WarehouseCmb.Text & "BinLocation")) Then
                    BinLocationTxt.Text = FoundRows(0).Item(WarehouseCmb.Text & "BinLocation")
                Else
                    BinLocationTxt.Text = ""
                End If

                QtyInStockTxt.Text = VB6.Format(FoundRows(0).Item(WarehouseCmb.Text & "QtyInStock"), "########0")
                ReOrderQtyTxt.Text = VB6.Format(FoundRows(0).Item(WarehouseCmb.Text & "ReOrderQty"), "########0")
                MaxTxt.Text = VB6.Format(FoundRows(0).Item(WarehouseCmb.Text & "MaxQty"), "########0")
                MaxTxt.Visible = True
                MaxQtyLbl.Visible = True
            Else
                If Not CheckNull(FoundRows(0).Item("BinLocation")) Then
                    BinLocationTxt.Text = FoundRows(0).Item("BinLocation")
                Else
                    BinLocationTxt.Text = ""
                End If

                QtyInStockTxt.Text = VB6.Format(FoundRows(0).Item("QtyInStock"), "########0")
                ReOrderQtyTxt.Text = VB6.Format(FoundRows(0).Item("ReOrderQty"), "########0")
                MaxTxt.Visible = False
                MaxQtyLbl.Visible = False
            End If



            ' OEM Selling Price
            Try
                ' The OEM price has its own Try, so a value that cannot convert leaves only this
                ' box with its old text and does not stop the list prices. "#######0.00" turns
                ' 12.5 into "12.50".
                TmpSingle = CSng(FoundRows(0).Item("OemSellingPrice"))
                SellPriceTxt.Text = VB6.Format(TmpSingle, "#######0.00")
            Catch ex As System.Exception
            End Try

            ' All six list prices share one Try. A conversion failure at any price leaves that box
            ' and every later price box showing its previous text.
            Try
                '######################################################################################################
                ' Price 1
                ' price 1 will be greater than zero so always assume that if it fails then the database record has a 
                ' null entry
                TmpSingle = CSng(FoundRows(0).Item("Price1"))
                Price1Txt.Text = VB6.Format(TmpSingle, "#######0.00")
                '######################################################################################################

                '######################################################################################################
                ' Price 2
                TmpSingle = CSng(FoundRows(0).Item("Price2"))
                Price2Txt.Text = VB6.Format(TmpSingle, "#######0.00")
                '######################################################################################################

                '######################################################################################################
                ' Price 3
                TmpSingle = CSng(FoundRows(0).Item("Price3"))
                Price3Txt.Text = VB6.Format(TmpSingle, "#######0.00")
                '######################################################################################################

                '######################################################################################################
                ' Price 4
                TmpSingle = CSng(FoundRows(0).Item("Price4"))
                Price4Txt.Text = VB6.Format(TmpSingle, "#######0.00")
                '######################################################################################################

                '######################################################################################################
                ' Price 5
                TmpSingle = CSng(FoundRows(0).Item("Price5"))
                Price5Txt.Text = VB6.Format(TmpSingle, "#######0.00")
                '######################################################################################################

                '######################################################################################################
                ' Price 6
                TmpSingle = CSng(FoundRows(0).Item("Price6"))
                Price6Txt.Text = VB6.Format(TmpSingle, "#######0.00")
                '######################################################################################################
            Catch ex As System.Exception
            End Try

            ' CustomTxt1
            If Not CheckNull(FoundRows(0).Item("CustomTxt1")) Then
                CustomTxt1.Text = FoundRows(0).Item("CustomTxt1")
            Else
                CustomTxt1.Text = ""
            End If

            ' CustomTxt2
            If Not CheckNull(FoundRows(0).Item("CustomTxt2")) Then
                CustomTxt2.Text = FoundRows(0).Item("CustomTxt2")
            Else
                CustomTxt2.Text = ""
            End If

            ' CustomTxt3
            If Not CheckNull(FoundRows(0).Item("CustomTxt3")) Then
                CustomTxt3.Text = FoundRows(0).Item("CustomTxt3")
            Else
                CustomTxt3.Text = ""
            End If

            ' CustomTxt4
            If Not CheckNull(FoundRows(0).Item("CustomTxt4")) Then
                CustomTxt4.Text = FoundRows(0).Item("CustomTxt4")
            Else
                CustomTxt4.Text = ""
            End If

            ' UnitCostDecimalPlaces picks 2, 3 or 4 decimals with thousands separators. For
            ' example, 1234.5 at 3 places shows "1,234.500". Any other setting leaves UnitCostTxt
            ' unchanged.
            UnitCost = PurchaseInfo.GetItemCost(StockNumTxt.Text)
            If UnitCostDecimalPlaces = 2 Then UnitCostTxt.Text = VB6.Format(UnitCost, "###,###,##0.00")
            If UnitCostDecimalPlaces = 3 Then UnitCostTxt.Text = VB6.Format(UnitCost, "###,###,##0.000")
            If UnitCostDecimalPlaces = 4 Then UnitCostTxt.Text = VB6.Format(UnitCost, "###,###,##0.0000")


            ' get last PurchaseOrder for current item
            PurchaseDs = PurchaseInfo.GetLastPurchaseInfo(StockNumTxt.Text)

            ' When the item has no purchase history, the comment, marked-up price, BuyForWhich and
            ' vendor part fields keep the previous item's values.
            If PurchaseDs.Tables("Purchase").Rows.Count > 0 Then
                ' These form-level values record the last purchase order number and its AutoNumber
                ' key for use outside this method.
                ItemMasterTmpPoNum = PurchaseDs.Tables("Purchase").Rows(0).Item("PoNum")
                ItemMasterTmpPoAutoNum = PurchaseDs.Tables("Purchase").Rows(0).Item("AutoNumber")

                ' Comment
                If Not CheckNull(PurchaseDs.Tables("Purchase").Rows(0).Item("Comment")) Then
                    CommentsRTxt.Text = PurchaseDs.Tables("Purchase").Rows(0).Item("Comment")
                Else
                    CommentsRTxt.Text = ""
                End If

                ' MarkedUpSellingPrice
                TmpSingle = CSng(PurchaseDs.Tables("Purchase").Rows(0).Item("MarkedUpSellingPrice"))
                ' Unlike the other purchase fields, the marked-up price is converted with no null
                ' check or Try.
                MarkedUpSellPriceTxt.Text = VB6.Format(TmpSingle, "#######0.00")

                ' BuyForWhich
                If Not CheckNull(PurchaseDs.Tables("Purchase").Rows(0).Item("BuyForWhich")) Then
                    RevNumTxt.Text = PurchaseDs.Tables("Purchase").Rows(0).Item("BuyForWhich")
                Else
                    RevNumTxt.Text = ""
                End If

                ' VendorInternalPartNum
                If Not CheckNull(PurchaseDs.Tables("Purchase").Rows(0).Item("VendorInternalPartNum")) Then
                    VendorInternalPartNumTxt.Text = PurchaseDs.Tables("Purchase").Rows(0).Item("VendorInternalPartNum")
                Else
                    VendorInternalPartNumTxt.Text = ""
                End If
            End If

            ' If assigning the supplier text throws, the name is added to the list and assigned
            ' again. GetLastPurchaseSupplier is called once more for each step.
            Try
                ' Supplier Name
                SupplierNameCmb.Text = PurchaseInfo.GetLastPurchaseSupplier(StockNumTxt.Text)

            Catch TmpException As System.Exception
                SupplierNameCmb.Items.Add(PurchaseInfo.GetLastPurchaseSupplier(StockNumTxt.Text))
                SupplierNameCmb.Text = PurchaseInfo.GetLastPurchaseSupplier(StockNumTxt.Text)
            End Try


            ' InventoryUnitsLbl
            InventoryUnitsLbl.Text = FoundRows(0).Item("InventoryUnits")

        End If
        ' ###############################################################################################
        ' ###############################################################################################
    End Sub


    ''' <summary>
    ''' Rebinds DBGrid1 to the current InventoryDs without rebuilding column styles. The style added
    ''' by SetupGrid keeps applying because the table name stays "Inventory".
    ''' </summary>
    Private Sub DisplayGrid()

        ' set the datasource for the grid(result of the query)
        With DBGrid1
            .DataSource = InventoryDs.Tables("Inventory")

            ' Expand all collapsed relationship levels.
            ExpandAllRows(DBGrid1)

            ' Set the CurrentRowIndex property to the first row.
            If InventoryDs.Tables("Inventory").Rows.Count > 0 Then .NavigateTo(0, "Inventory")
            ' The grid is shown after binding even when the table has no rows.
            ' DisplayInventoryInfo then returns early for that empty table.
            .Visible = True
        End With

    End Sub

End Class
