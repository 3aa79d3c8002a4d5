Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient
Partial Public Class NewRMAFrm
	Inherits System.Windows.Forms.Form
	Private SearchDs As DataSet
	'DataSet object that holds the multiple table results of the search
	Dim SearchDs_4 As DataSet
	''' <summary>
	''' Main result list. Its DisplayMember is switched to the column of the checked search option
	''' each time it is rebound.
	''' </summary>
	Public WithEvents SearchLst As System.Windows.Forms.ListBox
	Public WithEvents EnterTxt As System.Windows.Forms.TextBox
	''' <summary>
	''' The checked option picks the column the typed text is matched on, the ORDER BY column, the
	''' table read from SearchDs and what a double-click does. The handlers test every option in
	''' sequence with separate If blocks.
	''' </summary>
	Public WithEvents SupplierNameOpt As System.Windows.Forms.RadioButton
	Public WithEvents SupplierNumOpt As System.Windows.Forms.RadioButton
	Public WithEvents UsageLocationOpt As System.Windows.Forms.RadioButton
	Public WithEvents CategoryOpt As System.Windows.Forms.RadioButton
	Public WithEvents StockNumOpt As System.Windows.Forms.RadioButton
	Public WithEvents ManfNumOpt As System.Windows.Forms.RadioButton
	Public WithEvents ManfNameOpt As System.Windows.Forms.RadioButton
	Public WithEvents PartNameOpt As System.Windows.Forms.RadioButton
	''' <summary>
	''' Second-level list, bound to SearchDs_4. It replaces SearchLst after a double-click on a
	''' manufacturer, category, usage location or supplier name, and is hidden again at the start of
	''' each keystroke search.
	''' </summary>
	Public WithEvents SearchLst1 As System.Windows.Forms.ListBox

	''' <summary>
	''' Receives the part image that Image1.FindImage looks up by stock number.
	''' </summary>
	Public WithEvents Picture1 As System.Windows.Forms.PictureBox

	'object that will bring up the picture of the part

    Private Image1 As New VIC.ViewImage

	''' <summary>
	''' Passed to InventoryInfo.GetSingleInfo for the single-part lookups. Its DisplayMember is set
	''' to "PONum" before each of those calls.
	''' </summary>
	Public WithEvents PoNumLst As System.Windows.Forms.ListBox
	''' <summary>
	''' Shows one detail of the first or selected row. That is the part description for
	''' manufacturer-number and part-name searches, and the manufacturer part number for
	''' stock-number searches.
	''' </summary>
	Public WithEvents NameLbl As System.Windows.Forms.Label

	''' <summary>
	''' Runs a search on each keystroke or only on Enter, depending on GlobalS.SmartCMBFlag and the
	''' option. It builds a quoted pattern ending in %, passes it with a column name to a VIC search
	''' method, and binds the rows to SearchLst.
	''' </summary>
	Private Sub EnterTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles EnterTxt.KeyPress
		' Key code as a Short. It is rewritten below, so later tests see the upper-cased code or
		' 32 rather than the raw key.
		Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
		Dim Lkup As Integer
		Dim InvtInfo As VIC.InventoryInfo
		Dim SQLStr As String
		Dim PInfo As VIC.PurchaseInfo

        InvtInfo = New VIC.InventoryInfo
        Dim TempStr As String
        PInfo = New VIC.PurchaseInfo
		Select Case KeyAscii
            ' Lower-case letters become upper case: 'a' (97) minus 32 gives 65, 'A'. Writing it
            ' back to KeyChar makes the text box show the upper-case letter too.
            Case 97 To 122
                KeyAscii = KeyAscii - 32
                eventArgs.KeyChar = Chr(KeyAscii)
            ' Besides the quote, the pipe (124) and square brackets (91, 93) are also dropped.
            ' Marking the event handled keeps the character out of the text box, and no search
            ' runs.
            Case 39, 124, 91, 93 'This is the single quote. This character messes up the db comparisons.
                KeyAscii = 32
                eventArgs.Handled = True 'Don't display the character
                Exit Sub
			' Escape is swallowed and only restores the cursor; the search text is left as it is.
			Case 27
                Cursor = System.Windows.Forms.Cursors.Default
                eventArgs.Handled = True
				Exit Sub
            ' Enter has no action here so that it reaches the search logic below instead of the
            ' control-key case that follows.
            Case 13
            ' Other control codes below 25, such as Backspace (8), leave the handler without a
            ' search. The key is not marked handled, so the text box still applies it.
            Case Is < 25
                Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
		End Select
        ' Without SmartCMB mode, and when not searching by part name, only Enter searches, using
        ' the whole text box as a prefix. Typing O'NEIL then Enter gives 'O''NEIL%'; with the
        ' quote doubled.
        If GlobalS.SmartCMBFlag = False AndAlso PartNameOpt.Checked = False Then
            If KeyAscii = 13 Then
                TempStr = "'" & Replace(EnterTxt.Text, "'", "''") & "%';"
                ' Enter is turned into a space code so the option blocks below, which skip key 13,
                ' still run the search.
                KeyAscii = 32
            Else
                Exit Sub
            End If
        Else
            ' In SmartCMB mode Enter does nothing, except for part-name searches, which run only
            ' on Enter.
            If KeyAscii = 13 And PartNameOpt.Checked = False Then
                Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            Else
                Lkup = CInt(KeyAscii)
                ' The pattern comes from GlobalS.TextWithKey given the text box and the pressed
                ' key. KeyPress fires before the character reaches EnterTxt.Text.
                TempStr = "'" & Replace(GlobalS.TextWithKey(EnterTxt, Chr(Lkup)), "'", "''") & "%';"
                ' A part-name search on Enter gets a leading % as well, so it matches anywhere in
                ' the description: BOLT gives '%BOLT%';.
                If KeyAscii = 13 Then
                    TempStr = "'%" & Replace(EnterTxt.Text, "'", "''") & "%';"
                End If
            End If
        End If
		'Hide the multiples table. It will be invisible until they click on a
		'description name in the main list 
		SearchLst1.Visible = False
		' ClearForm runs when GlobalS.NeedToClearFlag asks for it, before any new results are
		' bound.
		If GlobalS.NeedToClearFlag = True Then
			ClearForm()
		End If
		If ManfNumOpt.Checked = True Then
			Cursor = System.Windows.Forms.Cursors.WaitCursor
			' Runs only for printable keys; in the Enter-only mode, Enter has already become 32
			' above.
			If KeyAscii <> 13 And KeyAscii > 31 Then 'Else from Enter Key
				' Drops the trailing semicolon and appends the sort, so 'AB%'; becomes 'AB%' ORDER
				' BY ManfPartNum;. That string is handed to SearchInventory with the column name
				' and the user's warehouse.
				TempStr = Mid(TempStr, 1, Len(TempStr) - 1)
                TempStr = TempStr & " ORDER BY ManfPartNum;"
                SearchDs = InvtInfo.SearchInventory(TempStr, "ManfPartNum", GlobalS.CurrentUserWarehouse)
				Lkup = SearchDs.Tables("Inventory").Rows.Count
				' No match empties the list and stops, leaving the previous picture and label in
				' place.
				If Lkup = 0 Then
					SearchLst.DataSource = Nothing
					SearchLst.Items.Clear()
                    Cursor = System.Windows.Forms.Cursors.Default
					Exit Sub
				Else
					' DoNotExecFlag is raised while the list is rebound, so
					' SearchLst_SelectedIndexChanged returns at once for the change events that
					' binding raises. It is lowered once binding finishes.
					GlobalS.DoNotExecFlag = True
					SearchLst.DisplayMember = "ManfPartNum"
					SearchLst.DataSource = SearchDs.Tables("Inventory")
					GlobalS.DoNotExecFlag = False
					' The value is copied to the label only when GlobalS.CheckNull returns False
					' for it; otherwise the label keeps its previous text.
					If GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
						NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")
					End If
				End If
			End If
            Cursor = System.Windows.Forms.Cursors.Default
            ' The picture follows the first result row. Its StockNum is trimmed and stored in
            ' GlobalS.PictureFilename, which FindImage then uses.
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
                Image1.FindImage(Picture1, GlobalS.PictureFilename)
            End If

		End If


		' Same flow as the manufacturer-number search, but sorted on StockNum and with the
		' manufacturer part number shown in the label.
		If StockNumOpt.Checked = True Then
			Cursor = System.Windows.Forms.Cursors.WaitCursor
			If KeyAscii <> 13 And KeyAscii > 31 Then 'Else from Enter Key
				TempStr = Mid(TempStr, 1, Len(TempStr) - 1)
                TempStr = TempStr & " ORDER BY StockNum;"
                SearchDs = InvtInfo.SearchInventory(TempStr, "StockNum", GlobalS.CurrentUserWarehouse)
				Lkup = SearchDs.Tables("Inventory").Rows.Count
				If Lkup = 0 Then
					SearchLst.DataSource = Nothing
					SearchLst.Items.Clear()
                    Cursor = System.Windows.Forms.Cursors.Default
					Exit Sub
				Else
					GlobalS.DoNotExecFlag = True
					SearchLst.DataSource = SearchDs.Tables("Inventory")
					SearchLst.DisplayMember = "StockNum"
					GlobalS.DoNotExecFlag = False
					If GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")) = False Then
						NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")
					End If
				End If
			End If
            Cursor = System.Windows.Forms.Cursors.Default
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
                Image1.FindImage(Picture1, GlobalS.PictureFilename)
            End If

		End If


		' Part-name searches run only on Enter and clear GlobalS.DataHasBeenRefined. Both list
		' handlers read that flag to choose how a row is looked up.
		If PartNameOpt.Checked = True And KeyAscii = 13 Then
			Cursor = System.Windows.Forms.Cursors.WaitCursor
			GlobalS.DataHasBeenRefined = False
			TempStr = Mid(TempStr, 1, Len(TempStr) - 1)
            TempStr = TempStr & " ORDER BY PartDescription;"
            SearchDs = InvtInfo.SearchInventory(TempStr, "PartDescription", GlobalS.CurrentUserWarehouse)
			Lkup = SearchDs.Tables("Inventory").Rows.Count
			If Lkup = 0 Then
				SearchLst.DataSource = Nothing
				SearchLst.Items.Clear()
                Cursor = System.Windows.Forms.Cursors.Default
				Exit Sub
			Else
				GlobalS.DoNotExecFlag = True
				SearchLst.DataSource = SearchDs.Tables("Inventory")
				SearchLst.DisplayMember = "PartDescription"
				GlobalS.DoNotExecFlag = False
				' Row 0 is selected after the flag is lowered, so SearchLst_SelectedIndexChanged
				' processes that row if the index changes.
				SearchLst.SelectedIndex = 0
				If GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")) = False Then
					NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")
				End If
			End If
            Cursor = System.Windows.Forms.Cursors.Default
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
                Image1.FindImage(Picture1, GlobalS.PictureFilename)
            End If

			' The list is made visible here for part-name searches; the other options show it at
			' the end of the handler.
			SearchLst.Visible = True
		End If


		' Manufacturer names are only listed, and the label and picture are left unchanged. A
		' double-click on a name opens its parts in SearchLst1.
		If ManfNameOpt.Checked = True Then
			Cursor = System.Windows.Forms.Cursors.WaitCursor
			If KeyAscii <> 13 And KeyAscii > 31 Then 'Else from Enter Key
				TempStr = Mid(TempStr, 1, Len(TempStr) - 1)
                TempStr = TempStr & " ORDER BY ManfName;"
                SearchDs = InvtInfo.SearchInventory(TempStr, "ManfName", GlobalS.CurrentUserWarehouse)
				Lkup = SearchDs.Tables("Inventory").Rows.Count
				If Lkup = 0 Then
					SearchLst.DataSource = Nothing
					SearchLst.Items.Clear()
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


        ' Lists categories for the double-click drill-down, with the first row selected.
        If CategoryOpt.Checked = True Then
            Cursor = System.Windows.Forms.Cursors.WaitCursor
            If KeyAscii <> 13 And KeyAscii > 31 Then 'Else from Enter Key
                TempStr = Mid(TempStr, 1, Len(TempStr) - 1)
                TempStr = TempStr & " ORDER BY Category;"
                SearchDs = InvtInfo.SearchInventory(TempStr, "Category", GlobalS.CurrentUserWarehouse)
                Lkup = SearchDs.Tables("Inventory").Rows.Count
                If Lkup = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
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

        ' Unlike the options above, there is no key-code guard here. Enter only reaches this point
        ' after being turned into 32, since in SmartCMB mode it exits earlier.
        If UsageLocationOpt.Checked = True Then
            Cursor = System.Windows.Forms.Cursors.WaitCursor
            TempStr = Mid(TempStr, 1, Len(TempStr) - 1)
            TempStr = TempStr & " ORDER BY UsageLocation;"
            SearchDs = InvtInfo.SearchInventory(TempStr, "UsageLocation", GlobalS.CurrentUserWarehouse)
            Lkup = SearchDs.Tables("Inventory").Rows.Count
            If Lkup = 0 Then
                SearchLst.DataSource = Nothing
                SearchLst.Items.Clear()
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
                Image1.FindImage(Picture1, GlobalS.PictureFilename)
            End If

        End If

		' Supplier searches go through PurchaseInfo.SearchPurchaseInventory, which takes no
		' warehouse argument, and read the "Purchase" table instead of "Inventory".
		If SupplierNumOpt.Checked = True Then
            Cursor = System.Windows.Forms.Cursors.WaitCursor
            TempStr = Mid(TempStr, 1, Len(TempStr) - 1)
            TempStr = TempStr & " ORDER BY VendorInternalPartNum;"
            SearchDs = PInfo.SearchPurchaseInventory(TempStr, "VendorInternalPartNum")
            Lkup = SearchDs.Tables("Purchase").Rows.Count
            If Lkup = 0 Then
                SearchLst.DataSource = Nothing
                SearchLst.Items.Clear()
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
                Image1.FindImage(Picture1, GlobalS.PictureFilename)
            End If

        End If

        ' Supplier names are listed with the first row selected; a supplier's parts are shown on
        ' double-click.
        If SupplierNameOpt.Checked = True Then
            Cursor = System.Windows.Forms.Cursors.WaitCursor
            TempStr = Mid(TempStr, 1, Len(TempStr) - 1)
            TempStr = TempStr & " ORDER BY SupplierName;"
            SearchDs = PInfo.SearchPurchaseInventory(TempStr, "SupplierName")
            Lkup = SearchDs.Tables("Purchase").Rows.Count
            If Lkup = 0 Then
                SearchLst.DataSource = Nothing
                SearchLst.Items.Clear()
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

		If PartNameOpt.Checked = False Then
			SearchLst.Visible = True
		End If
		If KeyAscii = 0 Then
			eventArgs.Handled = True 'Don't process this keystroke
		End If

	End Sub
	''' <summary>
	''' A double-click either drills down into SearchLst1 or opens a single part through
	''' DisplayStockScreen. Each drill-down branch exits when done, so the first matching option
	''' decides.
	''' </summary>
	Private Sub SearchLst_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst.DoubleClick
		Dim InvtInfo As VIC.InventoryInfo
		Dim SQLStr As String
		Dim StockNum As String
		Dim CatNum As Integer
        Dim PInfo As VIC.PurchaseInfo
		InvtInfo = New VIC.InventoryInfo
		PInfo = New VIC.PurchaseInfo
        Cursor = System.Windows.Forms.Cursors.WaitCursor

		' An empty list has no text to look up.
		If SearchLst.Items.Count < 1 Then
			Cursor = System.Windows.Forms.Cursors.Default
			Exit Sub
		End If
		If ManfNameOpt.Checked = True Then
			' The drill-down uses an exact match on the selected text rather than a prefix. ACME
			' becomes 'ACME' ORDER BY ManfPartNum; and goes to SearchInventoryNoDistinct on the
			' ManfName column.
			SQLStr = "'" & Replace(SearchLst.Text, "'", "''") & "';"
			SQLStr = Mid(SQLStr, 1, Len(SQLStr) - 1)
			SQLStr = SQLStr & " ORDER BY ManfPartNum;"
            SearchDs_4 = InvtInfo.SearchInventoryNoDistinct(SQLStr, "ManfName", GlobalS.CurrentUserWarehouse)
			SearchLst1.Visible = True
			If GlobalS.NeedToClearFlag = True Then
				ClearForm()
			End If
			' With no rows, the handler exits with SearchLst1 visible and SearchLst not hidden.
			CatNum = SearchDs_4.Tables("Inventory").Rows.Count
			If CatNum = 0 Then
                Cursor = System.Windows.Forms.Cursors.Default
				Exit Sub
			Else
				' SearchLst1 shows manufacturer part numbers. The flag is raised around binding as
				' in the keystroke search.
				GlobalS.DoNotExecFlag = True
				SearchLst1.DataSource = SearchDs_4.Tables("Inventory")
				SearchLst1.DisplayMember = "ManfPartNum"
				GlobalS.DoNotExecFlag = False
				SearchLst1.SelectedIndex = 0
				' The picture and label come from row 0 of SearchDs_4, the first part in the
				' drill-down list.
				If SearchDs.Tables("Inventory").Rows.Count > 0 Then
					StockNum = SearchDs_4.Tables("Inventory").Rows(0).Item("StockNum")
                    Image1.FindImage(Picture1, StockNum)
				End If

				' The drill-down list takes the main list's place on screen; the next keystroke
				' search hides SearchLst1 again.
				SearchLst.Visible = False
                SearchLst1.Visible = True
                NameLbl.Visible = True
				GlobalS.DoNotExecFlag = False
				If GlobalS.CheckNull(SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
					NameLbl.Text = SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")
				End If
			End If
            Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
		End If
        ' Category drill-down follows the manufacturer-name flow, matching the Category column
        ' exactly.
        If CategoryOpt.Checked = True Then
            SQLStr = "'" & Replace(SearchLst.Text, "'", "''") & "';"
            SQLStr = Mid(SQLStr, 1, Len(SQLStr) - 1)
            SQLStr = SQLStr & " ORDER BY ManfPartNum;"
            SearchDs_4 = InvtInfo.SearchInventoryNoDistinct(SQLStr, "Category", GlobalS.CurrentUserWarehouse)
            SearchLst1.Visible = True
            If GlobalS.NeedToClearFlag = True Then
                ClearForm()
            End If
            CatNum = SearchDs_4.Tables("Inventory").Rows.Count
            If CatNum = 0 Then
                Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            Else
                GlobalS.DoNotExecFlag = True
                SearchLst1.DataSource = SearchDs_4.Tables("Inventory")
                SearchLst1.DisplayMember = "ManfPartNum"
                GlobalS.DoNotExecFlag = False
                SearchLst1.SelectedIndex = 0
                If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                    StockNum = SearchDs_4.Tables("Inventory").Rows(0).Item("StockNum")
                    Image1.FindImage(Picture1, StockNum)
                End If

                SearchLst.Visible = False
                SearchLst1.Visible = True
                NameLbl.Visible = True
                GlobalS.DoNotExecFlag = False
                If GlobalS.CheckNull(SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
                    NameLbl.Text = SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")
                End If
            End If
            Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        ' Usage-location drill-down follows the same flow, but SearchLst1 gets no explicit
        ' selected index here.
        If UsageLocationOpt.Checked = True Then
            SQLStr = "'" & Replace(SearchLst.Text, "'", "''") & "';"
            SQLStr = Mid(SQLStr, 1, Len(SQLStr) - 1)
            SQLStr = SQLStr & " ORDER BY ManfPartNum;"
            SearchDs_4 = InvtInfo.SearchInventoryNoDistinct(SQLStr, "UsageLocation", GlobalS.CurrentUserWarehouse)
            SearchLst1.Visible = True
            If GlobalS.NeedToClearFlag = True Then
                ClearForm()
            End If
            CatNum = SearchDs_4.Tables("Inventory").Rows.Count
            If CatNum = 0 Then
                Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            Else
                GlobalS.DoNotExecFlag = True
                SearchLst1.DataSource = SearchDs_4.Tables("Inventory")
                SearchLst1.DisplayMember = "ManfPartNum"
                GlobalS.DoNotExecFlag = False
                If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                    StockNum = SearchDs_4.Tables("Inventory").Rows(0).Item("StockNum")
                    Image1.FindImage(Picture1, StockNum)
                End If

                SearchLst.Visible = False
                SearchLst1.Visible = True
                NameLbl.Visible = True
                GlobalS.DoNotExecFlag = False
                If GlobalS.CheckNull(SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
                    NameLbl.Text = SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")
                End If
            End If
            Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        ' Supplier-name drill-down queries purchases with the column key "SupplierNameND" and
        ' reads the "Purchase" table of both DataSets.
        If SupplierNameOpt.Checked = True Then
            SQLStr = "'" & Replace(SearchLst.Text, "'", "''") & "';"
            SQLStr = Mid(SQLStr, 1, Len(SQLStr) - 1)
            SQLStr = SQLStr & " ORDER BY ManfPartNum;"
            SearchDs_4 = PInfo.SearchPurchaseInventory(SQLStr, "SupplierNameND")
            SearchLst1.Visible = True
            If GlobalS.NeedToClearFlag = True Then
                ClearForm()
            End If
            CatNum = SearchDs_4.Tables("Purchase").Rows.Count
            If CatNum = 0 Then
                Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            Else
                GlobalS.DoNotExecFlag = True
                SearchLst1.DataSource = SearchDs_4.Tables("Purchase")
                SearchLst1.DisplayMember = "ManfPartNum"
                GlobalS.DoNotExecFlag = False
                If SearchDs.Tables("Purchase").Rows.Count > 0 Then
                    StockNum = SearchDs_4.Tables("Purchase").Rows(0).Item("StockNum")
                    Image1.FindImage(Picture1, StockNum)
                End If
                SearchLst1.SelectedIndex = 0
                SearchLst.Visible = False
                SearchLst1.Visible = True
                NameLbl.Visible = True
                GlobalS.DoNotExecFlag = False
                If GlobalS.CheckNull(SearchDs_4.Tables("Purchase").Rows(0).Item("PartDescription")) = False Then
                    NameLbl.Text = SearchDs_4.Tables("Purchase").Rows(0).Item("PartDescription")
                End If
            End If
            Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If
		' A refined part-name list is looked up by stock number through GetInventoryStockNumInfo,
		' and the result replaces SearchDs.
		If PartNameOpt.Checked = True And GlobalS.DataHasBeenRefined = True Then
            SearchDs = InvtInfo.GetInventoryStockNumInfo(SearchLst.Text)
			DisplayStockScreen(SearchDs)
			Exit Sub
		End If
		If SupplierNumOpt.Checked = True Then
			PoNumLst.DisplayMember = "PONum"
            ' SelectedItem is the DataRowView of the chosen "Purchase" row. Indexing it with
            ' "StockNum" reads that row's stock number through late binding, which Option Strict
            ' Off allows.
            SearchDs_4 = InvtInfo.GetSingleInfo(SearchLst.SelectedItem("StockNum"), "Stock #", PoNumLst)
			DisplayStockScreen(SearchDs_4)
			Cursor = System.Windows.Forms.Cursors.Default
			Exit Sub
		End If
        ' The remaining options pass the list text with a label naming the lookup field. These
        ' blocks do not exit early, so each checked option among them runs its own lookup.
        If ManfNumOpt.Checked = True Then
            PoNumLst.DisplayMember = "PONum"
            DisplayStockScreen((InvtInfo.GetSingleInfo(SearchLst.Text, "Manf Part #", PoNumLst)))
        End If
		If StockNumOpt.Checked = True Then
			PoNumLst.DisplayMember = "PONum"
            DisplayStockScreen((InvtInfo.GetSingleInfo(SearchLst.Text, "Stock #", PoNumLst)))
		End If
        ' Reached for part names only when DataHasBeenRefined is False, because the refined case
        ' exits above.
        If PartNameOpt.Checked = True Then
            PoNumLst.DisplayMember = "PONum"
            DisplayStockScreen((InvtInfo.GetSingleInfo(SearchLst.Text, "Part Description", PoNumLst)))
        End If
		Cursor = System.Windows.Forms.Cursors.Default
	End Sub
    'handles the selected index change
	Private Sub SearchLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst.SelectedIndexChanged
		Dim StockNum As String
		' The search handlers raise this flag while binding. Returning here keeps a half-bound
		' list from being read.
		If GlobalS.DoNotExecFlag = True Then Exit Sub
		If GlobalS.NeedToClearFlag = True Then
			ClearForm()
		End If
        NameLbl.Visible = False
		' -1 means no row is selected, as after the list is cleared.
		If SearchLst.SelectedIndex = -1 Then Exit Sub
		If ManfNumOpt.Checked = True Then
			' The list is bound to this table, so SelectedIndex is also the row index here.
			If SearchDs.Tables("Inventory").Rows.Count = 0 Then Exit Sub 'This fixes out of range error
			If GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("PartDescription")) = False Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("PartDescription")
            Else
                NameLbl.Text = ""
            End If
			If SearchDs.Tables("Inventory").Rows.Count > 0 Then
				If SearchDs.Tables("Inventory").Rows.Count > 0 Then
					GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))
					Image1.FindImage(Picture1, GlobalS.PictureFilename)
				End If
			End If
		End If
		' Supplier-number results live in the "Purchase" table of SearchDs.
		If SupplierNumOpt.Checked = True Then
			If SearchDs.Tables("Purchase").Rows.Count = 0 Then Exit Sub 'This fixes out of range error
			If GlobalS.CheckNull(SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex)("PartDescription")) = False Then
                NameLbl.Visible = True
				NameLbl.Text = SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex).Item("PartDescription")
            Else
                NameLbl.Text = ""
			End If
			If SearchDs.Tables("Purchase").Rows.Count > 0 Then
				If SearchDs.Tables("Purchase").Rows.Count > 0 Then
					GlobalS.PictureFilename = Trim(SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex).Item("StockNum"))
					Image1.FindImage(Picture1, GlobalS.PictureFilename)
				End If
			End If
		End If
		' And binds tighter than Or, so this runs for stock-number searches or for part-name
		' searches not yet refined. For an unrefined part name it first shows ManfPartNum, then
		' the next block overwrites the label with PartDescription.
		If StockNumOpt.Checked = True Or PartNameOpt.Checked = True And GlobalS.DataHasBeenRefined = False Then
			If SearchDs.Tables("Inventory").Rows.Count = 0 Then Exit Sub 'This fixes out of range error
			If GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("ManfPartNum")) = False Then
				NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("ManfPartNum")
            Else
                NameLbl.Text = ""
			End If
			If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                Image1.FindImage(Picture1, GlobalS.PictureFilename)
			End If
		End If
		' Runs for every part-name selection, refined or not, and leaves the description as the
		' label's final text.
		If PartNameOpt.Checked = True Then
			If SearchDs.Tables("Inventory").Rows.Count = 0 Then Exit Sub 'This fixes out of range error
			If GlobalS.CheckNull(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("PartDescription")) = False Then
				NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("PartDescription")
            Else
                NameLbl.Text = ""
            End If
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                    GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                    Image1.FindImage(Picture1, GlobalS.PictureFilename)
                End If
            End If
		End If
		On Error GoTo 0
		Exit Sub
		On Error Resume Next
	End Sub
End Class
