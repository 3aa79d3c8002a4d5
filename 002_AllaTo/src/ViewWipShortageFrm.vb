' Shows work-in-progress shortage results in a grid for one of several scopes and prints them as a
' report. In multi-warehouse mode the load step fills the warehouse list and selects the user's
' warehouse, and it builds the two grid layouts once. ViewCmd_Click runs the query for the checked
' scope and stores the result in WorkOrderShortPartsDs. It then binds that result to DBGrid1
' through the layout that fits the scope and shows the picture for the first row's stock number.
' The option handlers hide the grid and disable printing whenever the scope changes, so a result
' can only be printed right after it is viewed. PrintCmd_Click adds report columns to the same
' table and fills them row by row from inventory lookups. It then picks a report file and passes
' the table through the shared PrintDt.
Option Strict Off
Option Explicit On
Public Class ViewWipShortageFrm

    ''' <summary>
    ''' Holds the result of the last view; printing adds columns to its table in place, and
    ''' DetailedOpt clears it.
    ''' </summary>
    Dim WorkOrderShortPartsDs As DataSet

    ''' <summary>
    ''' Finds and shows in Picture1 the image for the stock number in column 0 of the current grid
    ''' row.
    ''' </summary>
    Dim Image As New VIC.ViewImage()

    ''' <summary>
    ''' GridTableStyle1 holds the totalled layout and GridTableStyle3 the per-work-order layout;
    ''' both map to "WorkOrderShortParts", so the grid uses whichever one is in its TableStyles at
    ''' the time.
    ''' </summary>
    Dim GridTableStyle1 As New DataGridTableStyle
    Dim GridTableStyle2 As New DataGridTableStyle
    Dim GridTableStyle3 As New DataGridTableStyle
    Dim GridTableStyle4 As New DataGridTableStyle
    Dim WarehouseDs As DataSet 'Warehouse Info
    ''' <summary>
    ''' Captured at view time, so the report title names the stock or work order that was loaded
    ''' even if the search box is edited before printing.
    ''' </summary>
    Dim ViewedSearchTxt As String 'Search text used for the loaded result

    ''' <summary>
    ''' Warehouse setup runs only when MultiWareHouseFlag is 1; with no warehouse rows the form
    ''' closes before the grid layouts are built.
    ''' </summary>
    Private Sub ViewWipShortageFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim Response As MsgBoxResult
        Dim WarehouseObject As New VIC.WareHouseInfo
        Dim WarehouseIndex As Integer

        If MultiWareHouseFlag = 1 Then
            WarehouseDs = WarehouseObject.LoadWarehouseDataset()

            If WarehouseDs.Tables("WarehouseNames").Rows.Count = 0 Then 'No Warehouse Info Set up
                Response = MsgBox("Must Add a Warehouse First" & Chr(13) & "Select Inventory then Add Warehouse", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "No Warehouse Found")
                Me.Close()
                Exit Sub
            End If

            ' The shared DoNotExecFlag stays True only while the combo is bound and positioned,
            ' and is lowered afterwards.
            DoNotExecFlag = True
            WarehouseCmb.DataSource = WarehouseDs.Tables("WarehouseNames")
            WarehouseCmb.DisplayMember = "WareHouseNum"
            ' The loop is 1-based, so each row is read at WarehouseIndex - 1. With rows W1, W2, W3
            ' and CurrentUserWarehouse W2, SelectedIndex becomes 1. If nothing matches, the combo
            ' keeps the selection it got from binding; if two rows match, the last one wins.
            For WarehouseIndex = 1 To WarehouseDs.Tables("WarehouseNames").Rows.Count
                If WarehouseDs.Tables("WarehouseNames").Rows(WarehouseIndex - 1).Item("WareHouseNum") = CurrentUserWarehouse Then
                    WarehouseCmb.SelectedIndex = WarehouseIndex - 1
                End If
            Next
            WarehouseLbl.Visible = True
            WarehouseCmb.Visible = True
            DoNotExecFlag = False
        End If

        SetupGridStyles()

    End Sub
    ''' <summary>
    ''' Releases the form's controls once it has closed.
    ''' </summary>
    Private Sub ViewWipShortageFrm_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' CheckedChanged fires both when a radio button is checked and when it is unchecked, so the
    ''' Checked test lets only the newly chosen option act. Hiding the grid and disabling Print
    ''' stops a result loaded under another scope from being printed under this one.
    ''' </summary>
    Private Sub StockNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StockNumOpt.CheckedChanged
        If eventSender.Checked Then
            DBGrid1.Visible = False
            Picture1.Visible = False
            InfoLbl.Text = "Enter Stock #"
            SearchTxt.Visible = True
            SearchTxt.Text = ""
            SearchTxt.Focus()
            PrintCmd.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The all-stock scope needs no search value, so the box is hidden and emptied.
    ''' </summary>
    Private Sub AllStockNumsOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AllStockNumsOpt.CheckedChanged
        If eventSender.Checked Then
            DBGrid1.Visible = False
            Picture1.Visible = False
            InfoLbl.Text = ""
            SearchTxt.Visible = False
            SearchTxt.Text = ""
            PrintCmd.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Resets the screen in the same way as AllStockNumsOpt; the two options differ only in which
    ''' query ViewCmd_Click runs.
    ''' </summary>
    Private Sub AllStockNumsOpt1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AllStockNumsOpt1.CheckedChanged
        If eventSender.Checked Then
            DBGrid1.Visible = False
            Picture1.Visible = False
            InfoLbl.Text = ""
            SearchTxt.Visible = False
            SearchTxt.Text = ""
            PrintCmd.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The single work order scope reuses the search box, relabelled for a work order number.
    ''' </summary>
    Private Sub SingleWorkOrderNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SingleWorkOrderNumOpt.CheckedChanged
        If eventSender.Checked Then
            DBGrid1.Visible = False
            Picture1.Visible = False
            InfoLbl.Text = "Enter Work Order #"
            SearchTxt.Visible = True
            SearchTxt.Text = ""
            SearchTxt.Focus()
            PrintCmd.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' The assemblies scope needs no search value, so the box is hidden and emptied.
    ''' </summary>
    Private Sub AllAssembliesOnlyOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AllAssembliesOnlyOpt.CheckedChanged
        If eventSender.Checked Then
            DBGrid1.Visible = False
            Picture1.Visible = False
            InfoLbl.Text = ""
            SearchTxt.Visible = False
            SearchTxt.Text = ""
            PrintCmd.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Builds the column sets for both layouts. It is called only from Load; a second call would
    ''' add the same columns to the same styles again.
    ''' </summary>
    Private Sub SetupGridStyles()

        Dim TextColumn1 As DataGridTextBoxColumn
        Dim TextColumn2 As DataGridTextBoxColumn
        Dim TextColumn3 As DataGridTextBoxColumn
        Dim TextColumn4 As DataGridTextBoxColumn
        Dim TextColumn5 As DataGridTextBoxColumn
        Dim TextColumn6 As DataGridTextBoxColumn
        Dim TextColumn7 As DataGridTextBoxColumn

        'Format Grid for All StockNums Totalled
        GridTableStyle1.MappingName = "WorkOrderShortParts"
        TextColumn1 = New DataGridTextBoxColumn
        TextColumn2 = New DataGridTextBoxColumn
        TextColumn3 = New DataGridTextBoxColumn
        TextColumn4 = New DataGridTextBoxColumn
        TextColumn5 = New DataGridTextBoxColumn
        TextColumn6 = New DataGridTextBoxColumn


        ' Each column sets NullText to "" so DBNull cells show blank, and disables its TextBox so
        ' the cells cannot be edited.
        With TextColumn1
            .MappingName = "ChildPartNum"
            .HeaderText = "Stock #"
            .Width = 125
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With TextColumn2
            .MappingName = "ManfPartNum"
            .HeaderText = "Manf Part #"
            .Width = 175
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With TextColumn3
            .MappingName = "PartDescription"
            .HeaderText = "Part Description"
            .Width = 405
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With TextColumn4
            .MappingName = "QtyShort"
            .HeaderText = "Qty Short"
            .Width = 65
            .Alignment = HorizontalAlignment.Right
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With TextColumn5
            .MappingName = "CurrentQtyInInv"
            .HeaderText = "Inv Qty"
            .Width = 65
            .Alignment = HorizontalAlignment.Right
            .NullText = ""
            .TextBox.Enabled = False
        End With


        ' Width 0 keeps the AutoNumber key in the column definition without showing it.
        With TextColumn6
            .MappingName = "AutoNumber"
            .HeaderText = "AutoNumber"
            .Width = 0
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With


        ' The totalled layout shows five columns, with Stock # first, so column 0 of a grid row is
        ' the stock number used for the picture.
        With GridTableStyle1.GridColumnStyles

            .Add(TextColumn1)
            .Add(TextColumn2)
            .Add(TextColumn3)
            .Add(TextColumn4)
            .Add(TextColumn5)

        End With

        'Format Grid for All Orders with the same Stock Number
        GridTableStyle3.MappingName = "WorkOrderShortParts"
        TextColumn1 = New DataGridTextBoxColumn
        TextColumn2 = New DataGridTextBoxColumn
        TextColumn3 = New DataGridTextBoxColumn
        TextColumn4 = New DataGridTextBoxColumn
        TextColumn5 = New DataGridTextBoxColumn
        TextColumn6 = New DataGridTextBoxColumn
        TextColumn7 = New DataGridTextBoxColumn

        ' Stock # is column 0 here too, so the picture lookup on column 0 works with either
        ' layout.
        With TextColumn1
            .MappingName = "ChildPartNum"
            .HeaderText = "Stock #"
            .Width = 130
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With TextColumn2
            .MappingName = "WorkOrderNum"
            .HeaderText = "Work Order #"
            .Width = 130
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With TextColumn3
            .MappingName = "AssemblyNumber"
            .HeaderText = "Assembly #"
            .Width = 125
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With TextColumn4
            .MappingName = "PartDescription"
            .HeaderText = "Part Description"
            .Width = 330
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With TextColumn5
            .MappingName = "QtyShort"
            .HeaderText = "Qty Short"
            .Width = 60
            .Alignment = HorizontalAlignment.Right
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With TextColumn6
            .MappingName = "CurrentQtyInInv"
            .HeaderText = "Inv Qty"
            .Width = 60
            .Alignment = HorizontalAlignment.Right
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With TextColumn7
            .MappingName = "AutoNumber"
            .HeaderText = "AutoNumber"
            .Width = 0
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        ' The per-work-order layout adds Work Order # and Assembly #, and AutoNumber stays hidden
        ' at width 0.
        With GridTableStyle3.GridColumnStyles

            .Add(TextColumn1)
            .Add(TextColumn2)
            .Add(TextColumn3)
            .Add(TextColumn4)
            .Add(TextColumn5)
            .Add(TextColumn6)
            .Add(TextColumn7)

        End With


    End Sub

    ''' <summary>
    ''' Binds the last result with the totalled layout. Both styles use the same mapping name, and a
    ''' DataGrid rejects two table styles with the same mapping name. Both are therefore removed
    ''' first; each Try lets a missing style pass without stopping the rebind.
    ''' </summary>
    Private Sub SetupGridAllStockNumbers()

        Try 'Clean Up Grids
            DBGrid1.TableStyles.Remove(GridTableStyle1)
        Catch ex As Exception
        End Try
        Try
            DBGrid1.TableStyles.Remove(GridTableStyle3)
        Catch ex As Exception
        End Try


        GridTableStyle1.MappingName = "WorkOrderShortParts"
        ' The alternating row colour comes from the shared colour name and is set again on every
        ' view, so a changed setting takes effect on the next view.
        GridTableStyle1.AlternatingBackColor = System.Drawing.Color.FromName(CurrentAlternatingBackColor)
        Try
            DBGrid1.TableStyles.Add(GridTableStyle1)
        Catch ex As Exception
        End Try

        With DBGrid1
            .DataSource = WorkOrderShortPartsDs.Tables("WorkOrderShortParts")
            .Visible = True
            ExpandAllRows(DBGrid1)
            ' The grid moves to row 0 only when rows exist; an empty table is left with no current
            ' row.
            If WorkOrderShortPartsDs.Tables("WorkOrderShortParts").Rows.Count > 0 Then
                .NavigateTo(0, "WorkOrderShortParts")
                DBGrid1.CurrentRowIndex = 0
            End If
        End With

    End Sub

    ''' <summary>
    ''' Same steps as SetupGridAllStockNumbers, but it installs the per-work-order layout,
    ''' GridTableStyle3.
    ''' </summary>
    Private Sub SetupGridSingleStockStockNumber()

        Try 'Clean Up Grids
            DBGrid1.TableStyles.Remove(GridTableStyle1)
        Catch ex As Exception
        End Try
        Try
            DBGrid1.TableStyles.Remove(GridTableStyle3)
        Catch ex As Exception
        End Try


        GridTableStyle3.MappingName = "WorkOrderShortParts"
        GridTableStyle3.AlternatingBackColor = System.Drawing.Color.FromName(CurrentAlternatingBackColor)
        Try
            DBGrid1.TableStyles.Add(GridTableStyle3)
        Catch ex As Exception
        End Try

        With DBGrid1
            .DataSource = WorkOrderShortPartsDs.Tables("WorkOrderShortParts")
            .Visible = True
            ExpandAllRows(DBGrid1)
            If WorkOrderShortPartsDs.Tables("WorkOrderShortParts").Rows.Count > 0 Then
                .NavigateTo(0, "WorkOrderShortParts")
                DBGrid1.CurrentRowIndex = 0
            End If
        End With

    End Sub

    ''' <summary>
    ''' Runs the query for each checked scope option, binds the result and sets up the picture and
    ''' Print button. Each scope is a separate If. The mode string passed to
    ''' GetSingleStockNumWipShortage ("ALL", "StockNum", "WorkOrderNum" or "ALL-ASSY") selects the
    ''' query, and DetailedOpt.Checked is passed on to every call.
    ''' </summary>
    Private Sub ViewCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ViewCmd.Click

        Dim Response As MsgBoxResult
        Dim WorkOrderInfoObject As New VIC.WorkOrderInfo()
        Dim CurrentWarehouse As String

        ' In single-warehouse mode an empty warehouse string is passed to the queries.
        If MultiWareHouseFlag = 1 Then
            CurrentWarehouse = WarehouseCmb.Text
            WarehouseWarningLbl.Visible = True
        Else
            CurrentWarehouse = ""
        End If

        ' The wait cursor and disabled button stay in place until the end of the method, and the
        ' validation exits restore them early.
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        ViewCmd.Enabled = False

        If AllStockNumsOpt.Checked Then
            ' The totalled scope uses its own query and the totalled layout.
            WorkOrderShortPartsDs = WorkOrderInfoObject.GetAllWipShortage(CurrentWarehouse, ProgressBar1, DetailedOpt.Checked)
            SetupGridAllStockNumbers()
            ProgressBar1.Visible = False
            If WorkOrderShortPartsDs.Tables("WorkOrderShortParts").Rows.Count > 0 Then
                DBGrid1.CurrentRowIndex = 0
                ' The picture is looked up from column 0, the stock number, of the first row.
                Image.FindImage(Picture1, DBGrid1.Item(DBGrid1.CurrentRowIndex, 0))
                PrintCmd.Enabled = True
            Else
                Picture1.Visible = False
                PrintCmd.Enabled = False
            End If
        End If

        If AllStockNumsOpt1.Checked Then
            ' SearchTxt is hidden and cleared for this scope, so the empty text is passed along
            ' with mode "ALL", and the result uses the totalled layout.
            WorkOrderShortPartsDs = WorkOrderInfoObject.GetSingleStockNumWipShortage(SearchTxt.Text, CurrentWarehouse, ProgressBar1, "ALL", DetailedOpt.Checked)
            SetupGridAllStockNumbers()
            ProgressBar1.Visible = False
            If WorkOrderShortPartsDs.Tables("WorkOrderShortParts").Rows.Count > 0 Then
                DBGrid1.CurrentRowIndex = 0
                Image.FindImage(Picture1, DBGrid1.Item(DBGrid1.CurrentRowIndex, 0))
                PrintCmd.Enabled = True
            Else
                Picture1.Visible = False
                PrintCmd.Enabled = False
            End If
        End If

        If StockNumOpt.Checked Then
            ' Len(Trim(...)) rejects both a blank box and one with only spaces. The button and
            ' cursor are restored before Exit Sub, otherwise View would stay disabled.
            If Len(Trim(SearchTxt.Text)) = 0 Then
                Response = MsgBox("Please Enter a Stock #", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Information Required")
                ViewCmd.Enabled = True
                Cursor = System.Windows.Forms.Cursors.Default
                SearchTxt.Focus()
                Exit Sub
            End If
            ' Saved before the query so PrintCmd_Click can title the report with the value
            ' actually viewed.
            ViewedSearchTxt = SearchTxt.Text
            ' Results for one stock number are listed per work order, so the per-work-order layout
            ' is used.
            WorkOrderShortPartsDs = WorkOrderInfoObject.GetSingleStockNumWipShortage(SearchTxt.Text, CurrentWarehouse, ProgressBar1, "StockNum", DetailedOpt.Checked)
            SetupGridSingleStockStockNumber()
            ProgressBar1.Visible = False
            If WorkOrderShortPartsDs.Tables("WorkOrderShortParts").Rows.Count > 0 Then
                DBGrid1.CurrentRowIndex = 0
                Image.FindImage(Picture1, DBGrid1.Item(DBGrid1.CurrentRowIndex, 0))
                PrintCmd.Enabled = True
            Else
                Picture1.Visible = False
                PrintCmd.Enabled = False
            End If
        End If

        If SingleWorkOrderNumOpt.Checked Then
            If Len(Trim(SearchTxt.Text)) = 0 Then
                Response = MsgBox("Please Enter a Work Order #", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Information Required")
                ViewCmd.Enabled = True
                Cursor = System.Windows.Forms.Cursors.Default
                SearchTxt.Focus()
                Exit Sub
            End If
            ViewedSearchTxt = SearchTxt.Text
            ' The same query in "WorkOrderNum" mode lists the short parts of a single work order.
            WorkOrderShortPartsDs = WorkOrderInfoObject.GetSingleStockNumWipShortage(SearchTxt.Text, CurrentWarehouse, ProgressBar1, "WorkOrderNum", DetailedOpt.Checked)
            SetupGridSingleStockStockNumber()
            ProgressBar1.Visible = False
            If WorkOrderShortPartsDs.Tables("WorkOrderShortParts").Rows.Count > 0 Then
                DBGrid1.CurrentRowIndex = 0
                Image.FindImage(Picture1, DBGrid1.Item(DBGrid1.CurrentRowIndex, 0))
                PrintCmd.Enabled = True
            Else
                Picture1.Visible = False
                PrintCmd.Enabled = False
            End If
        End If
        If AllAssembliesOnlyOpt.Checked Then
            ' Mode "ALL-ASSY" is shown in the totalled layout, and SearchTxt is empty here because
            ' the option cleared it.
            WorkOrderShortPartsDs = WorkOrderInfoObject.GetSingleStockNumWipShortage(SearchTxt.Text, CurrentWarehouse, ProgressBar1, "ALL-ASSY", DetailedOpt.Checked)
            SetupGridAllStockNumbers()
            ProgressBar1.Visible = False
            If WorkOrderShortPartsDs.Tables("WorkOrderShortParts").Rows.Count > 0 Then
                DBGrid1.CurrentRowIndex = 0
                Image.FindImage(Picture1, DBGrid1.Item(DBGrid1.CurrentRowIndex, 0))
                PrintCmd.Enabled = True
            Else
                Picture1.Visible = False
                PrintCmd.Enabled = False
            End If
        End If
        ViewCmd.Enabled = True
        Cursor = System.Windows.Forms.Cursors.Default

    End Sub
    ''' <summary>
    ''' Keeps the picture in step with the selected row. CurrentRowIndex is -1 when the grid has no
    ''' current row, and the row-count check hides the picture for an empty result.
    ''' </summary>
    Private Sub DBGrid1_CurrentCellChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DBGrid1.CurrentCellChanged
        If DBGrid1.CurrentRowIndex = -1 Then
            Exit Sub
        End If
        If WorkOrderShortPartsDs.Tables("WorkOrderShortParts").Rows.Count > 0 Then
            Image.FindImage(Picture1, DBGrid1.Item(DBGrid1.CurrentRowIndex, 0))
        Else
            Picture1.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Adds report fields to the viewed table and opens the print form on it. An empty result
    ''' returns before any state changes.
    ''' </summary>
    Private Sub PrintCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintCmd.Click

        Dim PrintRptFrm As New PrintPortrait() 'Print Frm
        Dim InventoryInfoObject As New VIC.InventoryInfo()
        Dim WorkOrderShortPartsDt As DataTable
        Dim RowIndex As Integer
        Dim InventoryDs As DataSet
        Dim ReportType As String
        Dim CurrentWarehouse As String

        If WorkOrderShortPartsDs.Tables("WorkOrderShortParts").Rows.Count = 0 Then
            Exit Sub
        End If

        Cursor = System.Windows.Forms.Cursors.WaitCursor
        PrintCmd.Enabled = False

        ' The report title follows the checked scope. The two single-value scopes use
        ' ViewedSearchTxt rather than the current box text.
        If AllStockNumsOpt.Checked Then
            ReportType = "All Stock Numbers With Shortage Qty Added Together"
        End If
        If StockNumOpt.Checked Then
            ReportType = "Stock # " & ViewedSearchTxt & " W.I.P. Shortage"
        End If
        If AllStockNumsOpt1.Checked Then
            ReportType = "All Stock Numbers in W.I.P. Shortage Listed Separately"
        End If
        If SingleWorkOrderNumOpt.Checked Then
            ReportType = "All Items for Work Order # " & ViewedSearchTxt & " That have W.I.P. Shortage"
        End If
        If AllAssembliesOnlyOpt.Checked Then
            ReportType = "All Assemblies in W.I.P. Shortage"
        End If

        ' In single-warehouse mode the report shows the text "Single Warehouse Mode" instead of a
        ' warehouse number.
        If MultiWareHouseFlag = 1 Then
            CurrentWarehouse = WarehouseCmb.Text
            WarehouseWarningLbl.Visible = True
        Else
            CurrentWarehouse = "Single Warehouse Mode"
        End If

        WorkOrderShortPartsDt = WorkOrderShortPartsDs.Tables("WorkOrderShortParts")
        ' The bar's Maximum equals the row count, so the loop's RowIndex values 1..Count fit
        ' exactly; for 40 rows the bar reaches 40 on the last row.
        ProgressBar1.Maximum = WorkOrderShortPartsDs.Tables("WorkOrderShortParts").Rows.Count
        ProgressBar1.Visible = True

        ' On a second print of the same result the columns already exist. The first Add then
        ' throws, the Catch swallows it, and the columns from the earlier print are reused.
        Try
            WorkOrderShortPartsDt.Columns.Add("ReportType", System.Type.GetType("System.String"))
            WorkOrderShortPartsDt.Columns.Add("WareHouseNum", System.Type.GetType("System.String"))
            WorkOrderShortPartsDt.Columns.Add("PurchaseUnits", System.Type.GetType("System.String"))
            WorkOrderShortPartsDt.Columns.Add("InventoryUnits", System.Type.GetType("System.String"))
            WorkOrderShortPartsDt.Columns.Add("Purchase_InventoryUnits", System.Type.GetType("System.Int32"))
            If AllAssembliesOnlyOpt.Checked Then
                WorkOrderShortPartsDt.Columns.Add("AssemblyNumber", System.Type.GetType("System.String"))
            End If
        Catch ex As Exception
        End Try

        ' For each row, the stock number in ChildPartNum is looked up in inventory. The unit
        ' fields are copied only when an inventory row is found, otherwise they keep their earlier
        ' value, which is DBNull on the first print.
        For RowIndex = 1 To WorkOrderShortPartsDs.Tables("WorkOrderShortParts").Rows.Count
            ProgressBar1.Value = RowIndex
            InventoryDs = InventoryInfoObject.GetStockNumInfo(WorkOrderShortPartsDt.Rows(RowIndex - 1).Item("ChildPartNum"))
            WorkOrderShortPartsDt.Rows(RowIndex - 1).BeginEdit()
            If InventoryDs.Tables("Inventory").Rows.Count > 0 Then
                WorkOrderShortPartsDt.Rows(RowIndex - 1).Item("Purchase_InventoryUnits") = InventoryDs.Tables("Inventory").Rows(0).Item("Purchase_InventoryUnits")
                WorkOrderShortPartsDt.Rows(RowIndex - 1).Item("PurchaseUnits") = InventoryDs.Tables("Inventory").Rows(0).Item("PurchaseUnits")
                WorkOrderShortPartsDt.Rows(RowIndex - 1).Item("InventoryUnits") = InventoryDs.Tables("Inventory").Rows(0).Item("InventoryUnits")
            End If
            WorkOrderShortPartsDt.Rows(RowIndex - 1).Item("ReportType") = ReportType
            WorkOrderShortPartsDt.Rows(RowIndex - 1).Item("WareHouseNum") = CurrentWarehouse

            If AllAssembliesOnlyOpt.Checked Then
                ' In the assemblies scope, the value from the column named
                ' "WorkOrderShortParts.AssemblyNumber" is copied into the plain AssemblyNumber
                ' column added above.
                WorkOrderShortPartsDt.Rows(RowIndex - 1).Item("AssemblyNumber") = WorkOrderShortPartsDt.Rows(RowIndex - 1).Item("WorkOrderShortParts.AssemblyNumber")
            End If

            WorkOrderShortPartsDt.Rows(RowIndex - 1).EndEdit()
        Next
        ProgressBar1.Visible = False
        ' Commits the edits so the rows are passed on as unchanged rows holding the new values.
        WorkOrderShortPartsDt.AcceptChanges()

        ' The report file depends on the layout option and the scope. With Simple, the totalled
        ' scope uses wipShortagerpt1.rpt and the others use wipShortagerpt.rpt. With Detailed, the
        ' totalled scope still uses wipShortagerpt1.rpt and the others use wipShortagerpt2.rpt. If
        ' neither option is checked, PrintReportName keeps its previous value.
        If SimpleOpt.Checked = True Then
            If StockNumOpt.Checked Then
                PrintReportName = "wipShortagerpt.rpt"
            End If
            If AllStockNumsOpt.Checked Then
                PrintReportName = "wipShortagerpt1.rpt"
            End If
            If AllStockNumsOpt1.Checked Then
                PrintReportName = "wipShortagerpt.rpt"
            End If
            If SingleWorkOrderNumOpt.Checked Then
                PrintReportName = "wipShortagerpt.rpt"
            End If
            If AllAssembliesOnlyOpt.Checked Then
                PrintReportName = "wipShortagerpt.rpt"
            End If
        End If
        If DetailedOpt.Checked = True Then
            If StockNumOpt.Checked Then
                PrintReportName = "wipShortagerpt2.rpt"
            End If
            If AllStockNumsOpt.Checked Then
                PrintReportName = "wipShortagerpt1.rpt"
            End If
            If AllStockNumsOpt1.Checked Then
                PrintReportName = "wipShortagerpt2.rpt"
            End If
            If SingleWorkOrderNumOpt.Checked Then
                PrintReportName = "wipShortagerpt2.rpt"
            End If
            If AllAssembliesOnlyOpt.Checked Then
                PrintReportName = "wipShortagerpt2.rpt"
            End If
        End If
        ' PrintDt is set before the print form is shown, so the form gets this table and not an
        ' earlier one.
        PrintDt = WorkOrderShortPartsDt
        PrintRptFrm.Show()


        Cursor = System.Windows.Forms.Cursors.Default
        PrintCmd.Enabled = True

    End Sub

    ''' <summary>
    ''' Switching to the detailed layout discards the loaded result. The search box stays visible
    ''' only for the two scopes that need a value, but its text is always cleared.
    ''' </summary>
    Private Sub DetailedOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DetailedOpt.CheckedChanged
        If eventSender.Checked Then
            DBGrid1.Visible = False
            Picture1.Visible = False
            If Not (StockNumOpt.Checked Or SingleWorkOrderNumOpt.Checked) Then
                InfoLbl.Text = ""
                SearchTxt.Visible = False
            End If
            SearchTxt.Text = ""
            PrintCmd.Enabled = False
            ' Before the first view WorkOrderShortPartsDs is Nothing, and calling Clear on it
            ' throws; the empty Catch absorbs that.
            Try
                WorkOrderShortPartsDs.Clear()
            Catch ex As Exception

            End Try
        End If

    End Sub
End Class
