' Drives a backorder screen: a two-stage part search, a stock detail panel and a backorder grid.
' Double-clicking SearchLst either narrows to a second list, SearchLst1, of manufacturer part
' numbers (manufacturer name, category, usage location and supplier name modes), or goes straight
' to one stock record through DisplayStockScreen. SearchDs_4 holds the narrowed results, and
' SearchLst1's handlers read its rows by list index. GlobalS.DoNotExecFlag mutes SearchLst1's
' selection handler while the list is rebound, and GlobalS.NeedToClearFlag, set once a record is
' displayed, makes the next search call ClearForm first. SetupGrid styles and binds the BackOrder
' table of BackOrderDS to DBGrid1.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class BackorderFrm
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' SetupGrid reads its "BackOrder" table, so that table must exist before SetupGrid runs.
    ''' </summary>
    Dim BackOrderDS As DataSet
    ''' <summary>
    ''' FindImage loads a picture into a PictureBox, keyed by a stock number for Picture1 or an
    ''' employee's barcode name for Picture2.
    ''' </summary>
    Dim Image As VIC.ViewImage
    ''' <summary>
    ''' Holds the refined part-name lookup that is passed straight to DisplayStockScreen.
    ''' </summary>
    Dim SearchDs As DataSet
    ''' <summary>
    ''' Second-stage results; SearchLst1 is bound directly to its "Inventory" or "Purchase" table,
    ''' so row N of that table is item N of the list.
    ''' </summary>
    Dim SearchDs_4 As DataSet

    Public WithEvents WarehouseCmb As System.Windows.Forms.ComboBox
    Public WithEvents QtyInStockLbl As System.Windows.Forms.Label
    Public WithEvents ReOrderQtyLbl As System.Windows.Forms.Label
    Public WithEvents AccountNumCmb As System.Windows.Forms.ComboBox
    Public WithEvents UserNameCmb As System.Windows.Forms.ComboBox
    Public WithEvents SearchLst As System.Windows.Forms.ListBox
    Public WithEvents SearchLst1 As System.Windows.Forms.ListBox
    Public WithEvents NameLbl As System.Windows.Forms.Label
    Public WithEvents ManfPartNumLbl As System.Windows.Forms.Label
    Public WithEvents PartDescriptionLbl As System.Windows.Forms.Label
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public WithEvents Picture2 As System.Windows.Forms.PictureBox
    Friend WithEvents DBGrid1 As System.Windows.Forms.DataGrid
    Public WithEvents PartNameOpt As System.Windows.Forms.RadioButton
    Public WithEvents ManfNameOpt As System.Windows.Forms.RadioButton
    Public WithEvents ManfNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents StockNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents CategoryOpt As System.Windows.Forms.RadioButton
    Public WithEvents UsageLocationOpt As System.Windows.Forms.RadioButton
    Public WithEvents SupplierNumOpt As System.Windows.Forms.RadioButton
    Public WithEvents SupplierNameOpt As System.Windows.Forms.RadioButton
    Public WithEvents BinLocationOpt As System.Windows.Forms.RadioButton
    Public WithEvents PoNumLst As System.Windows.Forms.ListBox
    Public WithEvents StockNumLbl As System.Windows.Forms.Label
    Public WithEvents CustomerNameLbl1 As System.Windows.Forms.Label
    Public WithEvents CustomerNameLbl As System.Windows.Forms.Label

	''' <summary>
	''' The checked option decides the path: four modes fill SearchLst1 and exit, a refined
	''' part-name search shows the record at once, and the remaining modes each look up one record
	''' with GetSingleInfo and display it.
	''' </summary>
	Private Sub SearchLst_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst.DoubleClick
		
        Dim Inventory As New VIC.InventoryInfo
		Dim SSQL, PictureFilename As String
        Dim Purchase As New VIC.PurchaseInfo

        Cursor = Cursors.WaitCursor
		' An empty list has nothing to search on, so the cursor is restored and the handler
		' leaves.
		If SearchLst.Items.Count < 1 Then
            Cursor = Cursors.Default
            Exit Sub
        End If
		If ManfNameOpt.Checked = True Then 'Manufacturer name option button
			' Quotes the selected value and doubles embedded quotes, e.g. O'Neil gives 'O''Neil';
			' (10 characters), Mid keeps the first 9 to drop the semicolon, and the next line
			' appends the sort, giving 'O''Neil' ORDER BY ManfPartNum; as the criteria for the
			' ManfName field.
			SSQL = "'" & Replace(SearchLst.Text, "'", "''") & "';"
			SSQL = Mid(SSQL, 1, Len(SSQL) - 1)
            SSQL = SSQL & " ORDER BY ManfPartNum;"
            SearchDs_4 = Inventory.SearchInventoryNoDistinct(SSQL, "ManfName", WarehouseCmb.Text)
            SearchLst1.Visible = True
            ' ClearForm runs after the query but before binding, wiping a record shown by an
            ' earlier DisplayStockScreen.
            If GlobalS.NeedToClearFlag = True Then
                ClearForm()
            End If

            ' With no matches the handler leaves before binding, so the Rows(0) reads below are
            ' never reached on an empty table.
            Dim Count As Integer = SearchDs_4.Tables("Inventory").Rows.Count
            If Count = 0 Then
                Cursor = Cursors.Default
                Exit Sub
            End If
            ' Binding a DataSource raises SelectedIndexChanged; the flag makes that handler exit
            ' early, and it is cleared before SelectedIndex is set so that assignment is not
            ' suppressed.
            GlobalS.DoNotExecFlag = True
            SearchLst1.DataSource = SearchDs_4.Tables("Inventory")
            SearchLst1.DisplayMember = "ManfPartNum"
            GlobalS.DoNotExecFlag = False
            SearchLst1.SelectedIndex = 0
            If SearchDs_4.Tables("Inventory").Rows.Count > 0 Then
                ' The stock number doubles as the picture file key for FindImage.
                PictureFilename = SearchDs_4.Tables("Inventory").Rows(0).Item("StockNum")
                Image.FindImage(Picture1, PictureFilename)
            End If
            ' Swaps the lists so the user now picks from the narrowed part numbers.
            SearchLst.Visible = False
            SearchLst1.Visible = True
            NameLbl.Visible = True
            GlobalS.DoNotExecFlag = False
            If CheckNull(SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then _
                NameLbl.Text = (SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription"))
            Cursor = Cursors.Default
            Exit Sub

		ElseIf CategoryOpt.Checked = True Then 'Category option button
			SSQL = "'" & Replace(SearchLst.Text, "'", "''") & "';"
			SSQL = Mid(SSQL, 1, Len(SSQL) - 1)
            SSQL = SSQL & " ORDER BY ManfPartNum;"
            SearchDs_4 = Inventory.SearchInventoryNoDistinct(SSQL, "Category", WarehouseCmb.Text)
            SearchLst1.Visible = True

            If GlobalS.NeedToClearFlag = True Then
                ClearForm()
            End If

            Dim Count As Integer = SearchDs_4.Tables("Inventory").Rows.Count
            If Count = 0 Then
                Cursor = Cursors.Default
                Exit Sub
            End If
            GlobalS.DoNotExecFlag = True
            SearchLst1.DataSource = SearchDs_4.Tables("Inventory")
            SearchLst1.DisplayMember = "ManfPartNum"
            GlobalS.DoNotExecFlag = False
            SearchLst1.SelectedIndex = 0
            If SearchDs_4.Tables("Inventory").Rows.Count > 0 Then
                PictureFilename = SearchDs_4.Tables("Inventory").Rows(0).Item("StockNum")
                Image.FindImage(Picture1, PictureFilename)
            End If
            SearchLst.Visible = False
            SearchLst1.Visible = True
            NameLbl.Visible = True
            GlobalS.DoNotExecFlag = False
            If CheckNull(SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then _
                NameLbl.Text = (SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription"))
            Cursor = Cursors.Default
            Exit Sub
        ElseIf UsageLocationOpt.Checked = True Then 'Usage Location option button
            SSQL = "'" & Replace(SearchLst.Text, "'", "''") & "';"
            SSQL = Mid(SSQL, 1, Len(SSQL) - 1)
            SSQL = SSQL & " ORDER BY ManfPartNum;"
            SearchDs_4 = Inventory.SearchInventoryNoDistinct(SSQL, "UsageLocation", WarehouseCmb.Text)
            SearchLst1.Visible = True

            If GlobalS.NeedToClearFlag = True Then
                ClearForm()
            End If

            Dim Count As Integer = SearchDs_4.Tables("Inventory").Rows.Count
            If Count = 0 Then
                Cursor = Cursors.Default
                Exit Sub
            End If
            GlobalS.DoNotExecFlag = True
            SearchLst1.DataSource = SearchDs_4.Tables("Inventory")
            SearchLst1.DisplayMember = "ManfPartNum"
            GlobalS.DoNotExecFlag = False
            If SearchDs_4.Tables("Inventory").Rows.Count > 0 Then
                PictureFilename = SearchDs_4.Tables("Inventory").Rows(0).Item("StockNum")
                Image.FindImage(Picture1, PictureFilename)
            End If
            SearchLst.Visible = False
            SearchLst1.Visible = True
            NameLbl.Visible = True
            GlobalS.DoNotExecFlag = False
            If CheckNull(SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then _
                NameLbl.Text = (SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription"))
            Cursor = Cursors.Default
            Exit Sub
        ElseIf SupplierNameOpt.Checked = True Then 'Supplier Name option button
            SSQL = "'" & Replace(SearchLst.Text, "'", "''") & "';"
            SSQL = Mid(SSQL, 1, Len(SSQL) - 1)
            SSQL = SSQL & " ORDER BY ManfPartNum;"
            SearchDs_4 = Purchase.SearchPurchaseInventory(SSQL, "SupplierNameND")
            SearchLst1.Visible = True

            If GlobalS.NeedToClearFlag = True Then
                ClearForm()
            End If

            Dim Count As Integer = SearchDs_4.Tables("Purchase").Rows.Count
            If Count = 0 Then
                Cursor = Cursors.Default
                Exit Sub
            End If
            GlobalS.DoNotExecFlag = True
            SearchLst1.DataSource = SearchDs_4.Tables("Purchase")
            SearchLst1.DisplayMember = "ManfPartNum"
            GlobalS.DoNotExecFlag = False
            If SearchDs_4.Tables("Purchase").Rows.Count > 0 Then
                PictureFilename = SearchDs_4.Tables("Purchase").Rows(0).Item("StockNum")
                Image.FindImage(Picture1, PictureFilename)
            End If
            ' Here the first item is selected only after the picture has been loaded.
            SearchLst1.SelectedIndex = 0
            SearchLst.Visible = False
            SearchLst1.Visible = True
            NameLbl.Visible = True
            GlobalS.DoNotExecFlag = False
            If CheckNull(SearchDs_4.Tables("Purchase").Rows(0).Item("PartDescription")) = False Then _
                NameLbl.Text = (SearchDs_4.Tables("Purchase").Rows(0).Item("PartDescription"))
            Cursor = Cursors.Default
            Exit Sub

        ElseIf PartNameOpt.Checked = True And GlobalS.DataHasBeenRefined = True Then
            SearchDs = Inventory.GetInventoryStockNumInfo(SearchLst.Text)
            DisplayStockScreen(SearchDs)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' The modes from here on are separate If blocks; each sets PoNumLst to show the PONum
        ' column before GetSingleInfo, which receives PoNumLst.
        If SupplierNumOpt.Checked = True Then 'Supplier Number option button
            PoNumLst.DisplayMember = "PONum"
            ' SelectedItem("StockNum") is late bound under Option Strict Off and needs SearchLst
            ' to hold data rows with a StockNum column.
            SearchDs_4 = Inventory.GetSingleInfo(SearchLst.SelectedItem("StockNum"), "Stock #", PoNumLst)
            DisplayStockScreen(SearchDs_4)
            Cursor = Cursors.Default
            Exit Sub
        End If
        If ManfNumOpt.Checked = True Then 'Manufacturer number option button
            PoNumLst.DisplayMember = "PONum"
            DisplayStockScreen(Inventory.GetSingleInfo(SearchLst.Text, "Manf Part #", PoNumLst))
        End If
        If StockNumOpt.Checked = True Then 'Stock number option button
            PoNumLst.DisplayMember = "PONum"
            DisplayStockScreen(Inventory.GetSingleInfo(SearchLst.Text, "Stock #", PoNumLst))
        End If
        If PartNameOpt.Checked = True Then 'Part Description option button
            PoNumLst.DisplayMember = "PONum"
            DisplayStockScreen(Inventory.GetSingleInfo(SearchLst.Text, "Part Description", PoNumLst))
        End If
        If BinLocationOpt.Checked = True Then 'Bin Location option button
            PoNumLst.DisplayMember = "PONum"
            ' Bin location results are looked up by the ManfPartNum column of the selected row,
            ' searching on "Manf Part #".
            DisplayStockScreen(Inventory.GetSingleInfo(SearchLst.SelectedItem("ManfPartNum"), "Manf Part #", PoNumLst))

        End If
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Shows the description and picture of the SearchDs_4 row at the selected index; the index
    ''' only matches the row because SearchLst1 is bound to that same table.
    ''' </summary>
    Private Sub SearchLst1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst1.SelectedIndexChanged

        ' Skips events raised while the form is being built or while the list is rebound.
        If DefInstance.IsInitializing Then Exit Sub
        If GlobalS.DoNotExecFlag = True Then Exit Sub

        ' If a stock record is on screen, clears it and returns to the narrowed list with focus on
        ' it.
        If GlobalS.NeedToClearFlag = True Then
            ClearForm()
            SearchLst.Visible = False
            SearchLst1.Visible = True
            SearchLst1.Focus()
        End If
        NameLbl.Visible = True

        If SupplierNameOpt.Checked = True Then
            ' A null description blanks the label, so text from the previous selection is not left
            ' behind.
            If CheckNull(SearchDs_4.Tables("Purchase").Rows(SearchLst1.SelectedIndex).Item("PartDescription")) = False Then
                NameLbl.Text = SearchDs_4.Tables("Purchase").Rows(SearchLst1.SelectedIndex).Item("PartDescription")
            Else
                NameLbl.Text = ""
            End If

            If SearchDs_4.Tables("Purchase").Rows.Count > 0 Then
                ' The stock number is kept in GlobalS.PictureFilename before the picture is
                ' loaded.
                GlobalS.PictureFilename = SearchDs_4.Tables("Purchase").Rows(SearchLst1.SelectedIndex).Item("StockNum")
                Image.FindImage(Picture1, GlobalS.PictureFilename)
            End If
        Else
            If CheckNull(SearchDs_4.Tables("Inventory").Rows(SearchLst1.SelectedIndex).Item("PartDescription")) = False Then
                NameLbl.Text = SearchDs_4.Tables("Inventory").Rows(SearchLst1.SelectedIndex).Item("PartDescription")
            Else
                NameLbl.Text = ""
            End If

            If SearchDs_4.Tables("Inventory").Rows.Count > 0 Then
                GlobalS.PictureFilename = SearchDs_4.Tables("Inventory").Rows(SearchLst1.SelectedIndex).Item("StockNum")
                Image.FindImage(Picture1, GlobalS.PictureFilename)
            End If
        End If
    End Sub
	''' <summary>
	''' SearchLst1 displays ManfPartNum, so its text is the manufacturer part number used to fetch
	''' the full record in the four narrowing modes; other modes ignore the double-click.
	''' </summary>
	Private Sub SearchLst1_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst1.DoubleClick
		
		Dim Inventory As New VIC.InventoryInfo

        Cursor = Cursors.WaitCursor
		If ManfNameOpt.Checked = True Or CategoryOpt.Checked = True Or UsageLocationOpt.Checked = True Or SupplierNameOpt.Checked = True Then
			PoNumLst.DisplayMember = "PONum"
            DisplayStockScreen(Inventory.GetSingleInfo(SearchLst1.Text, "Manf Part #", PoNumLst))
		End If
        Cursor = Cursors.Default
	End Sub
    ''' <summary>
    ''' Shows the chosen user's barcode image from the first matching employee row and, in web
    ''' shopping cart mode, the customer name for that login and account.
    ''' </summary>
    Private Sub UserNameCmb_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UserNameCmb.SelectedIndexChanged
        If DefInstance.IsInitializing Then Exit Sub

        Dim Employee As New VIC.EmployeeInfo
        Dim Customer As New VIC.CustomerInfo
        Dim Ds As DataSet

        Ds = Employee.GetSingleFullNameInfo(UserNameCmb.Text)
        If Ds.Tables("Employee").Rows.Count > 0 Then
            Image.FindImage(Picture2, Ds.Tables("Employee").Rows(0).Item("BarcodeName"))
        End If
        If GlobalS.WebShoppingCartFlag = 1 Then
            CustomerNameLbl1.Visible = True
            CustomerNameLbl.Visible = True
            CustomerNameLbl.Text = Customer.GetCustomerNameFromLoginAndAccountNum(UserNameCmb.Text, AccountNumCmb.Text)
        End If

    End Sub
    ''' <summary>
    ''' Column names join the warehouse name to a suffix, e.g. warehouse Main reads MainQtyInStock
    ''' and MainReOrderQty; the format "########0" prints a whole number with at least one digit, so
    ''' 0 shows as 0.
    ''' </summary>
    Public Sub DisplayMultiWarehouseInfoOnly(ByRef Ds As DataSet)
        'This sub displays NON STOCK specific info ONLY

        Dim Purchase As New VIC.PurchaseInfo

        QtyInStockLbl.Text = VB6.Format((Ds.Tables("Inventory").Rows(0).Item(WarehouseCmb.Text & "QtyInStock")), "########0")
        ReOrderQtyLbl.Text = VB6.Format((Ds.Tables("Inventory").Rows(0).Item(WarehouseCmb.Text & "ReOrderQty")), "########0")

    End Sub
    ''' <summary>
    ''' Reads only row 0 of the "Inventory" table, so Ds must hold at least one row. A null field
    ''' leaves that label's earlier text in place. The labels turn red to mark a displayed record.
    ''' </summary>
    Public Sub DisplayStockScreen(ByRef Ds As DataSet)
        Dim Serial As New VIC.SerialNumberInfo
        Dim Customer As New VIC.CustomerInfo
        Dim Stock As String

        If CheckNull(Ds.Tables("Inventory").Rows(0).Item("StockNum")) = False Then
            Stock = Ds.Tables("Inventory").Rows(0).Item("StockNum")
        Else
            Stock = " "
        End If

        If CheckNull(Ds.Tables("Inventory").Rows(0).Item("StockNum")) = False Then _
        StockNumLbl.Text = Ds.Tables("Inventory").Rows(0).Item("StockNum")
        StockNumLbl.Visible = True

        If CheckNull(Ds.Tables("Inventory").Rows(0).Item("ManfPartNum")) = False Then _
            ManfPartNumLbl.Text = Ds.Tables("Inventory").Rows(0).Item("ManfPartNum")
        ManfPartNumLbl.Visible = True

        If CheckNull(Ds.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then _
            PartDescriptionLbl.Text = Ds.Tables("Inventory").Rows(0).Item("PartDescription")
        PartDescriptionLbl.Visible = True
        StockNumLbl.ForeColor = Color.Red
        ManfPartNumLbl.ForeColor = Color.Red
        PartDescriptionLbl.ForeColor = Color.Red

        ' The customer name comes from the current user and account combo boxes, not from Ds.
        If GlobalS.WebShoppingCartFlag = 1 Then
            CustomerNameLbl1.Visible = True
            CustomerNameLbl.Visible = True
            CustomerNameLbl.Text = Customer.GetCustomerNameFromLoginAndAccountNum(UserNameCmb.Text, AccountNumCmb.Text)
        End If

        ' Multi-warehouse mode reads the per-warehouse columns named as in
        ' DisplayMultiWarehouseInfoOnly; otherwise the plain QtyInStock and ReOrderQty columns.
        If GlobalS.MultiWarehouseFlag = 1 Then
            QtyInStockLbl.Text = VB6.Format((Ds.Tables("Inventory").Rows(0).Item(WarehouseCmb.Text & "QtyInStock")), "########0")
            QtyInStockLbl.Visible = True
            ReOrderQtyLbl.Text = VB6.Format((Ds.Tables("Inventory").Rows(0).Item(WarehouseCmb.Text & "ReOrderQty")), "########0")
            ReOrderQtyLbl.Visible = True
        Else
            QtyInStockLbl.Text = VB6.Format((Ds.Tables("Inventory").Rows(0).Item("QtyInStock")), "########0")
            QtyInStockLbl.Visible = True
            ReOrderQtyLbl.Text = VB6.Format((Ds.Tables("Inventory").Rows(0).Item("ReOrderQty")), "########0")
            ReOrderQtyLbl.Visible = True
        End If
        ' Marks the form as showing a record, so the next search or list selection clears it
        ' first.
        GlobalS.NeedToClearFlag = True

        Image.FindImage(Picture1, Ds.Tables("Inventory").Rows(0).Item("StockNum"))
    End Sub
    ''' <summary>
    ''' Builds one table style for the "BackOrder" table with seven read-only text columns in
    ''' display order, then binds the table to DBGrid1 only when it has rows.
    ''' </summary>
    Private Sub SetupGrid()
        Dim CsBackOrder As DataGridTableStyle
        Dim AutoNumberColumn, StockNumColumn, UserNameColumn, AccountNumColumn, QtyBackOrderColumn, DateBackOrderColumn, PoNum As DataGridTextBoxColumn

        CsBackOrder = New DataGridTableStyle
        With CsBackOrder
            .MappingName = "BackOrder"
            ' The alternating row color is looked up by name from
            ' GlobalS.CurrentAlternatingBackColor.
            .AlternatingBackColor = System.Drawing.Color.FromName(GlobalS.CurrentAlternatingBackColor)

            StockNumColumn = New DataGridTextBoxColumn
            UserNameColumn = New DataGridTextBoxColumn
            AccountNumColumn = New DataGridTextBoxColumn
            QtyBackOrderColumn = New DataGridTextBoxColumn
            DateBackOrderColumn = New DataGridTextBoxColumn
            PoNum = New DataGridTextBoxColumn
            AutoNumberColumn = New DataGridTextBoxColumn

            With StockNumColumn
                .MappingName = "StockNum"
                .HeaderText = "Stock #"
                .Width = 175
                .Alignment = HorizontalAlignment.Left
                .NullText = ""
                .TextBox.Enabled = False
            End With
            With UserNameColumn
                .MappingName = "UserName"
                .HeaderText = "User Name"
                .Width = 125
                .Alignment = HorizontalAlignment.Left
                .TextBox.Enabled = False
            End With
            With AccountNumColumn
                .MappingName = "AccountNum"
                .HeaderText = "Account #"
                .Width = 175
                .Alignment = HorizontalAlignment.Left
                .NullText = ""
                .TextBox.Enabled = False
            End With
            With QtyBackOrderColumn
                .MappingName = "QtyBackOrder"
                .HeaderText = "B.O. Qty"
                .Width = 60
                .Alignment = HorizontalAlignment.Left
                .NullText = ""
                .TextBox.Enabled = False
            End With
            With DateBackOrderColumn
                .MappingName = "DateBackOrder"
                .HeaderText = "B.O. Date"
                .Width = 63
                .Alignment = HorizontalAlignment.Left
                .NullText = ""
                .TextBox.Enabled = False
                ' Backorder dates use the format string kept in GlobalS.ComputerDateFormat.
                .Format = GlobalS.ComputerDateFormat
            End With
            With PoNum
                .MappingName = "PONum"
                .HeaderText = "P.O. #"
                .Width = 125
                .Alignment = HorizontalAlignment.Left
                .NullText = ""
                .TextBox.Enabled = False
            End With
            With AutoNumberColumn
                .MappingName = "AutoNumber"
                .HeaderText = "AutoNumber"
                ' A width of 0 keeps AutoNumber in the style but hides it from view.
                .Width = 0
                .Alignment = HorizontalAlignment.Left
                .NullText = ""
                .TextBox.Enabled = False
            End With


            .GridColumnStyles.Add(StockNumColumn)
            .GridColumnStyles.Add(UserNameColumn)
            .GridColumnStyles.Add(AccountNumColumn)
            .GridColumnStyles.Add(QtyBackOrderColumn)
            .GridColumnStyles.Add(DateBackOrderColumn)
            .GridColumnStyles.Add(PoNum)
            .GridColumnStyles.Add(AutoNumberColumn)
        End With
        ' Adding a style whose MappingName is already in the collection throws; the empty Catch
        ' ignores this, so a repeat call keeps the style that was added first.
        Try
            DBGrid1.TableStyles.Add(CsBackOrder)
        Catch ex As Exception

        End Try
        ' An empty table leaves the grid unbound and its visibility unchanged; otherwise rows are
        ' expanded and the grid moves from row 0 along the relation named BackOrder.
        If BackOrderDS.Tables("BackOrder").Rows.Count > 0 Then
            With DBGrid1
                .DataSource = BackOrderDS.Tables("BackOrder")
                ExpandAllRows(DBGrid1)
                .NavigateTo(0, "BackOrder")
                .Visible = True
            End With
        End If


    End Sub
End Class
