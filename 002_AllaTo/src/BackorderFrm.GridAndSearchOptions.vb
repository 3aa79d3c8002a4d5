' Shows backorder records in a grid and keeps the detail panel beside it matched to the selected
' row. It also resets the search entry controls when the user picks a search type. DisplayGrid
' reloads BackOrderDS, binds it to DBGrid1 and fills the panel once; DBGrid1_CurrentCellChanged
' repeats the same panel fill on each later cell move without reloading. Both read the grid's
' current row, look up employee and item images and stock quantities, copy part fields into
' labels, and total the backordered quantity for that stock number across the whole table.
' WarehouseCmb refreshes only the per-warehouse quantities. Option Strict Off lets the handlers
' read sender.Checked late-bound and assign Object grid cells straight to strings.
Option Strict Off
Option Explicit On
Imports System.Drawing.Color
Imports Microsoft.VisualBasic.Compatibility
Imports VB = Microsoft.VisualBasic

Partial Friend Class BackorderFrm
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' Declared WithEvents so this form's handlers can attach to these controls through Handles
	''' clauses.
	''' </summary>
	Public WithEvents RefineCmd As System.Windows.Forms.Button
	Public WithEvents EnterTxt As System.Windows.Forms.TextBox
    Public WithEvents InfoLbl As System.Windows.Forms.Label
	Public WithEvents ManfPartNumLbl1 As System.Windows.Forms.Label
	Public WithEvents PartDescriptionLbl1 As System.Windows.Forms.Label
	Public WithEvents TotalBackorderQty As System.Windows.Forms.Label
	Public WithEvents StockNumLbl1 As System.Windows.Forms.Label
	
    ''' <summary>
    ''' Loads the backorder data, shows it in the grid and fills the detail panel for the current
    ''' row. The panel steps below are repeated in DBGrid1_CurrentCellChanged, so a change to one
    ''' usually needs the same change in the other.
    ''' </summary>
    Private Sub DisplayGrid()
        Dim Customer As New VIC.CustomerInfo
        Dim EmpInfo As New VIC.EmployeeInfo
        Dim Inventory As New VIC.InventoryInfo

        ' Replaces BackOrderDS with a fresh load. Everything below reads this table, and
        ' DBGrid1_CurrentCellChanged later reads the same instance.
        Call GetDatasetInfo()

        ' With no backorder rows the grid is neither bound nor shown, and the panel keeps whatever
        ' it showed before.
        If (BackOrderDS.Tables("BackOrder").Rows.Count > 0) Then

            '*****SET UP GRID PROPERTIES *****
            With DBGrid1
                .DataSource = BackOrderDS.Tables("BackOrder")
                ExpandAllRows(DBGrid1)
                .NavigateTo(0, "BackOrder")
                .Visible = True
            End With

            '*****[Image] of the Item *****
            Dim SearchString As String
            Dim BarcodeName As String
            Dim rc2 As Integer
            Dim AccountNum, UserName As String
            Dim DS, EmployeeDS As DataSet

            ' Column 1 holds the employee name. The name is mapped to that employee's BarcodeName
            ' for the image search. If no employee matches, the raw name is searched instead.
            If GlobalS.CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 1)) = False Then 'EMPNAME
                SearchString = DBGrid1.Item(DBGrid1.CurrentRowIndex, 1)
                DS = EmpInfo.GetSingleFullNameInfo((SearchString))
                If (DS.Tables("Employee").Rows.Count > 0) Then
                    SearchString = DS.Tables("Employee").Rows(0).Item("BarcodeName")
                End If
                Image.FindImage(Picture2, SearchString)
            End If
            ' Column 0 holds the stock number, which serves both as the item image key and as the
            ' key for the stock quantity lookup.
            If GlobalS.CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)) = False Then
                SearchString = DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)
                Image.FindImage(Picture1, SearchString)

                '*** STOCK QUANTITY INFO ****
                DS = Inventory.GetInventoryStockNumInfo((DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)))
                If (DS.Tables("Inventory").Rows.Count > 0) Then
                    ' With several warehouses, the column name is built from the selected
                    ' warehouse; a WarehouseCmb text of Main reads MainQtyInStock and
                    ' MainReorderQty. The format adds digit grouping, so 12345 shows as 12,345 and
                    ' zero shows as 0.
                    If MultiWarehouseFlag Then
                        QtyInStockLbl.Text = VB6.Format(DS.Tables("Inventory").Rows(0)(WarehouseCmb.Text & "QtyInStock"), "###,###,###,###,##0")
                        ReOrderQtyLbl.Text = VB6.Format(DS.Tables("Inventory").Rows(0)(WarehouseCmb.Text & "ReorderQty"), "###,###,###,###,##0")
                    Else
                        QtyInStockLbl.Text = VB6.Format(DS.Tables("Inventory").Rows(0)("QtyInStock"), "###,###,###,###,##0")
                        ReOrderQtyLbl.Text = VB6.Format(DS.Tables("Inventory").Rows(0)("ReOrderQty"), "###,###,###,###,##0")
                    End If
                Else
                    ' When there is no inventory record, the quantities are blanked rather than
                    ' left showing the previous item's figures.
                    QtyInStockLbl.Text = ""
                    ReOrderQtyLbl.Text = ""
                End If
            End If


            ManfPartNumLbl1.Visible = True
            ManfPartNumLbl.Visible = True
            PartDescriptionLbl1.Visible = True
            PartDescriptionLbl.Visible = True
            StockNumLbl.Visible = True
            StockNumLbl1.Visible = True

            ' BackOrderDS rows are indexed by the grid's CurrentRowIndex, which assumes the grid
            ' lists the table rows in their stored order. A null field leaves its label holding
            ' the text from the previously shown row.
            If (GlobalS.CheckNull(BackOrderDS.Tables("BackOrder").Rows(DBGrid1.CurrentRowIndex).Item("ManfPartNum")) = False) Then
                ManfPartNumLbl.Text = BackOrderDS.Tables("BackOrder").Rows(DBGrid1.CurrentRowIndex).Item("ManfPartNum")
            End If
            If (GlobalS.CheckNull(BackOrderDS.Tables("BackOrder").Rows(DBGrid1.CurrentRowIndex).Item("PartDescription")) = False) Then
                PartDescriptionLbl.Text = BackOrderDS.Tables("BackOrder").Rows(DBGrid1.CurrentRowIndex).Item("PartDescription")
            End If
            If (GlobalS.CheckNull(BackOrderDS.Tables("BackOrder").Rows(DBGrid1.CurrentRowIndex).Item("StockNum")) = False) Then
                StockNumLbl.Text = BackOrderDS.Tables("BackOrder").Rows(DBGrid1.CurrentRowIndex).Item("StockNum")
            End If
            ' AccountNum and UserName stay Nothing when their fields are null, and are passed that
            ' way to the customer lookup.
            If (GlobalS.CheckNull(BackOrderDS.Tables("BackOrder").Rows(DBGrid1.CurrentRowIndex).Item("AccountNum")) = False) Then
                AccountNum = BackOrderDS.Tables("BackOrder").Rows(DBGrid1.CurrentRowIndex).Item("AccountNum")
            End If
            If (GlobalS.CheckNull(BackOrderDS.Tables("BackOrder").Rows(DBGrid1.CurrentRowIndex).Item("UserName")) = False) Then
                UserName = BackOrderDS.Tables("BackOrder").Rows(DBGrid1.CurrentRowIndex).Item("UserName")
            End If

            ' Customer names are shown only when the web shopping cart flag is exactly 1;
            ' otherwise the customer labels are not touched.
            If GlobalS.WebShoppingCartFlag = 1 Then
                ' FILL IN THE NAMES FOR THE CUSTOMERS
                CustomerNameLbl1.Visible = True
                CustomerNameLbl.Visible = True
                CustomerNameLbl.Text = Customer.GetCustomerNameFromLoginAndAccountNum(UserName, AccountNum)
            End If

            ' Restores black text on the detail labels, whatever color they were given elsewhere.
            StockNumLbl.ForeColor = Color.Black
            ManfPartNumLbl.ForeColor = Color.Black
            PartDescriptionLbl.ForeColor = Color.Black

            Dim TestQtySum, rc_object As Integer
            TestQtySum = 0
            Dim strKey As String
            strKey = "StockNum"
            Dim objDV As DataView
            Dim wantedBarcode As String
            ' Builds a DataTable.Select filter on the displayed stock number. Apostrophes are
            ' doubled so the value stays inside the quoted literal; AB'1 becomes StockNum LIKE
            ' 'AB''1'. With no wildcard characters, LIKE matches the whole value exactly.
            wantedBarcode = "StockNum LIKE '" & Replace(StockNumLbl.Text, "'", "''") & "'"

            Dim drarrayQty() As DataRow
            drarrayQty = BackOrderDS.Tables("BackOrder").Select(wantedBarcode, strKey)
            ' Select returns an empty array when nothing matches, and its upper bound is -1, so
            ' the loop is skipped and the total stays 0. Otherwise QtyBackOrder from every
            ' matching row is added; two rows of 3 and 5 give 8.
            If (drarrayQty.GetUpperBound(0) > -1) Then
                For rc_object = 0 To drarrayQty.GetUpperBound(0)
                    TestQtySum = TestQtySum + drarrayQty(rc_object).Item("QtyBackOrder")
                Next
            End If
            TotalBackorderQty.Text = VB6.Format(TestQtySum, "###,###,###,###,##0")
        End If

    End Sub


    ''' <summary>
    ''' Fills the form-level BackOrderDS from VIC.BackOrderInfo.GetAllInfo, replacing the previous
    ''' dataset, which the grid and both panel routines then read.
    ''' </summary>
    Private Sub GetDatasetInfo()
        Dim BO As New VIC.BackOrderInfo
        BackOrderDS = BO.GetAllInfo
    End Sub

    ''' <summary>
    ''' Refreshes the detail panel for the row the user moved to. It follows the same steps as
    ''' DisplayGrid but works on the already loaded BackOrderDS, with no reload or rebinding. It
    ''' fires on any cell change, including moves within the same row, so the lookups run again even
    ''' when the row is unchanged.
    ''' </summary>
    Private Sub DBGrid1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DBGrid1.CurrentCellChanged
        Dim BO As New VIC.BackOrderInfo
        Dim Customer As New VIC.CustomerInfo
        Dim EmpInfo As New VIC.EmployeeInfo
        ' A new image viewer is created on every call and used for both picture boxes.
        Dim Image As New VIC.ViewImage
        Dim INV As New VIC.InventoryInfo

        Dim DS As DataSet
        Dim SearchString As String
        ' Same employee-name-to-BarcodeName mapping as DisplayGrid; the raw name is the fallback
        ' when no employee record is found.
        If GlobalS.CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 1)) = False Then 'EMPNAME
            SearchString = DBGrid1.Item(DBGrid1.CurrentRowIndex, 1)
            DS = EmpInfo.GetSingleFullNameInfo((SearchString))
            If (DS.Tables("Employee").Rows.Count > 0) Then
                SearchString = DS.Tables("Employee").Rows(0).Item("BarcodeName")
            End If
            Image.FindImage(Picture2, SearchString)
        End If
        If GlobalS.CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)) = False Then
            SearchString = DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)
            Image.FindImage(Picture1, SearchString)

            '*** STOCK QUANTITY INFO ****
            DS = INV.GetInventoryStockNumInfo((DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)))
            If (DS.Tables("Inventory").Rows.Count > 0) Then
                If MultiWarehouseFlag Then
                    QtyInStockLbl.Text = VB6.Format(DS.Tables("Inventory").Rows(0)(WarehouseCmb.Text & "QtyInStock"), "###,###,###,###,##0")
                    ReOrderQtyLbl.Text = VB6.Format(DS.Tables("Inventory").Rows(0)(WarehouseCmb.Text & "ReorderQty"), "###,###,###,###,##0")
                Else
                    QtyInStockLbl.Text = VB6.Format(DS.Tables("Inventory").Rows(0)("QtyInStock"), "###,###,###,###,##0")
                    ReOrderQtyLbl.Text = VB6.Format(DS.Tables("Inventory").Rows(0)("ReOrderQty"), "###,###,###,###,##0")
                End If
            Else
                QtyInStockLbl.Text = ""
                ReOrderQtyLbl.Text = ""
            End If
        End If

        ManfPartNumLbl1.Visible = True
        ManfPartNumLbl.Visible = True
        PartDescriptionLbl1.Visible = True
        PartDescriptionLbl.Visible = True
        StockNumLbl.Visible = True
        StockNumLbl1.Visible = True

        Dim AccountNum, UserName As String
        ' Indexes BackOrderDS by grid row position, and null fields keep the previous text,
        ' exactly as in DisplayGrid.
        If (GlobalS.CheckNull(BackOrderDS.Tables("BackOrder").Rows(DBGrid1.CurrentRowIndex).Item("ManfPartNum")) = False) Then
            ManfPartNumLbl.Text = BackOrderDS.Tables("BackOrder").Rows(DBGrid1.CurrentRowIndex).Item("ManfPartNum")
        End If
        If (GlobalS.CheckNull(BackOrderDS.Tables("BackOrder").Rows(DBGrid1.CurrentRowIndex).Item("PartDescription")) = False) Then
            PartDescriptionLbl.Text = BackOrderDS.Tables("BackOrder").Rows(DBGrid1.CurrentRowIndex).Item("PartDescription")
        End If
        If (GlobalS.CheckNull(BackOrderDS.Tables("BackOrder").Rows(DBGrid1.CurrentRowIndex).Item("StockNum")) = False) Then
            StockNumLbl.Text = BackOrderDS.Tables("BackOrder").Rows(DBGrid1.CurrentRowIndex).Item("StockNum")
        End If
        If (GlobalS.CheckNull(BackOrderDS.Tables("BackOrder").Rows(DBGrid1.CurrentRowIndex).Item("AccountNum")) = False) Then
            AccountNum = BackOrderDS.Tables("BackOrder").Rows(DBGrid1.CurrentRowIndex).Item("AccountNum")
        End If
        If (GlobalS.CheckNull(BackOrderDS.Tables("BackOrder").Rows(DBGrid1.CurrentRowIndex).Item("UserName")) = False) Then
            UserName = BackOrderDS.Tables("BackOrder").Rows(DBGrid1.CurrentRowIndex).Item("UserName")
        End If

        If GlobalS.WebShoppingCartFlag = 1 Then
            ' FILL IN THE NAMES FOR THE CUSTOMERS
            CustomerNameLbl1.Visible = True
            CustomerNameLbl.Visible = True
            CustomerNameLbl.Text = Customer.GetCustomerNameFromLoginAndAccountNum(UserName, AccountNum)
        End If

        StockNumLbl.ForeColor = Color.Black
        ManfPartNumLbl.ForeColor = Color.Black
        PartDescriptionLbl.ForeColor = Color.Black

        Dim TestQtySum, rc_object As Integer
        TestQtySum = 0
        Dim strKey As String
        strKey = "StockNum"
        Dim objDV As DataView
        Dim wantedBarcode As String
        ' Uses the same apostrophe-doubled LIKE filter and summing as DisplayGrid, so the total
        ' covers every backorder row for this stock number, not just the selected one.
        wantedBarcode = "StockNum LIKE '" & Replace(StockNumLbl.Text, "'", "''") & "'"

        Dim drarrayQty() As DataRow
        drarrayQty = BackOrderDS.Tables("BackOrder").Select(wantedBarcode, strKey)
        If (drarrayQty.GetUpperBound(0) > -1) Then
            For rc_object = 0 To drarrayQty.GetUpperBound(0)
                TestQtySum = TestQtySum + drarrayQty(rc_object).Item("QtyBackOrder")
            Next
        End If
        TotalBackorderQty.Text = VB6.Format(TestQtySum, "###,###,###,###,##0")

    End Sub

    ''' <summary>
    ''' Every search-type handler below follows one pattern. It ignores events while the form is
    ''' initializing and acts only for the option that became checked, because CheckedChanged also
    ''' fires for the option being cleared. It may clear the form, then empties and focuses the
    ''' entry box and hides the result lists and info label. This one also hides Picture1 and
    ''' RefineCmd.
    ''' </summary>
    Private Sub ManfNumOpt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ManfNumOpt.CheckedChanged
        If BackorderFrm.DefInstance.IsInitializing Then Exit Sub
        ' sender is typed Object, so reading Checked is late-bound and relies on Option Strict
        ' Off.
        If CBool(sender.Checked) Then
            ' ClearForm runs only when the shared flag asks for it; the entry box is emptied below
            ' either way.
            If GlobalS.NeedToClearFlag Then
                Call ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            RefineCmd.Visible = False
            Picture1.Visible = False
            InfoLbl.Visible = False
            EnterTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same reset as the other options, but Picture1 keeps its current visibility.
    ''' </summary>
    Private Sub StockNumOpt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles StockNumOpt.CheckedChanged
        If BackorderFrm.DefInstance.IsInitializing Then Exit Sub
        If CBool(sender.Checked) Then
            If GlobalS.NeedToClearFlag Then
                Call ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            InfoLbl.Visible = False
            RefineCmd.Visible = False
            EnterTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Part name is the only search type that shows RefineCmd. Like ManfNumOpt, it also hides
    ''' Picture1.
    ''' </summary>
    Private Sub PartNameOpt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PartNameOpt.CheckedChanged
        If BackorderFrm.DefInstance.IsInitializing Then Exit Sub
        If CBool(sender.Checked) Then
            If GlobalS.NeedToClearFlag Then
                Call ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            RefineCmd.Visible = True
            Picture1.Visible = False
            InfoLbl.Visible = False
            EnterTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same reset as StockNumOpt: RefineCmd is hidden and Picture1 is left as it is.
    ''' </summary>
    Private Sub ManfNameOpt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ManfNameOpt.CheckedChanged
        If BackorderFrm.DefInstance.IsInitializing Then Exit Sub
        If CBool(sender.Checked) Then
            If GlobalS.NeedToClearFlag Then
                Call ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            RefineCmd.Visible = False
            InfoLbl.Visible = False
            EnterTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same reset as StockNumOpt; RefineCmd is hidden and Picture1 is untouched.
    ''' </summary>
    Private Sub CategoryOpt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CategoryOpt.CheckedChanged
        'Category Identifier
        If BackorderFrm.DefInstance.IsInitializing Then Exit Sub
        If CBool(sender.Checked) Then
            If GlobalS.NeedToClearFlag Then
                Call ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            RefineCmd.Visible = False
            SearchLst.Visible = False
            SearchLst1.Visible = False
            InfoLbl.Visible = False
            EnterTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same reset as StockNumOpt; RefineCmd is hidden and Picture1 is untouched.
    ''' </summary>
    Private Sub UsageLocationOpt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UsageLocationOpt.CheckedChanged
        'Usage Location Identifier
        If BackorderFrm.DefInstance.IsInitializing Then Exit Sub
        If CBool(sender.Checked) Then
            If GlobalS.NeedToClearFlag Then
                Call ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            RefineCmd.Visible = False
            SearchLst.Visible = False
            SearchLst1.Visible = False
            InfoLbl.Visible = False
            EnterTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same reset as StockNumOpt; RefineCmd is hidden and Picture1 is untouched.
    ''' </summary>
    Private Sub SupplierNumOpt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SupplierNumOpt.CheckedChanged
        If BackorderFrm.DefInstance.IsInitializing Then Exit Sub
        If CBool(sender.Checked) Then
            If GlobalS.NeedToClearFlag Then
                Call ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            RefineCmd.Visible = False
            InfoLbl.Visible = False
            EnterTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same reset as StockNumOpt; RefineCmd is hidden and Picture1 is untouched.
    ''' </summary>
    Private Sub SupplierNameOpt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SupplierNameOpt.CheckedChanged
        If BackorderFrm.DefInstance.IsInitializing Then Exit Sub
        If CBool(sender.Checked) Then
            If GlobalS.NeedToClearFlag Then
                Call ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            RefineCmd.Visible = False
            SearchLst.Visible = False
            SearchLst1.Visible = False
            InfoLbl.Visible = False
            EnterTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same reset as StockNumOpt; RefineCmd is hidden and Picture1 is untouched.
    ''' </summary>
    Private Sub BinLocationOpt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BinLocationOpt.CheckedChanged
        'Location Identifier
        If BackorderFrm.DefInstance.IsInitializing Then Exit Sub
        If CBool(sender.Checked) Then
            If GlobalS.NeedToClearFlag Then
                Call ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst1.Visible = False
            SearchLst.Visible = False
            RefineCmd.Visible = False
            InfoLbl.Visible = False
            EnterTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Refreshes only the quantity figures for the newly chosen warehouse. It returns early when
    ''' DoNotExecFlag is set, while the form is initializing, or when no stock number is displayed
    ''' yet (blank or only spaces). A warehouse change before any row has been shown therefore does
    ''' nothing.
    ''' </summary>
    Private Sub WarehouseCmb_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WarehouseCmb.SelectedIndexChanged

        If GlobalS.DoNotExecFlag Then Exit Sub

        Dim DS As DataSet
        Dim INV As New VIC.InventoryInfo

        If BackorderFrm.DefInstance.IsInitializing Then Exit Sub
        '*** STOCK QUANTITY INFO ****
        If Len(Trim(StockNumLbl.Text)) = 0 Then Exit Sub
        ' The lookup is keyed on the stock number currently in StockNumLbl, not on the grid cell.
        ' The label may therefore hold a value left from an earlier row when the current row's
        ' StockNum is null.
        DS = INV.GetInventoryStockNumInfo(StockNumLbl.Text)
        Call DisplayMultiWarehouseInfoOnly(DS)
    End Sub

    ''' <summary>
    ''' Opens the backorder help page through GlobalS.gotoweb when the user requests help on this
    ''' form, for example with F1.
    ''' </summary>
    Private Sub BackorderFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        GlobalS.gotoweb("http://www.helpdesk.example/HtmlHelpFiles/Adding-Inventory-Stockroom-Backorders.htm")
    End Sub

    Private Sub DBGrid1_Navigate(ByVal sender As Object, ByVal ne As System.Windows.Forms.NavigateEventArgs) Handles DBGrid1.Navigate

    End Sub
End Class
