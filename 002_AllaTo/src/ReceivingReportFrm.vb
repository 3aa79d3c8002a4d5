' Builds a receiving report of purchase-order lines received within a chosen date range, shows it
' in a grid and prints it. SelectCriteria_Click fetches purchase rows, splits each row's receive
' memo into quantity/date entries and copies each in-range entry into PurchaseDs, which SetupGrid3
' binds to DBGrid1 through the column style built once by SetupGridStyles at load. Moving through
' the grid reloads the row's picture and serial numbers, and DetailsCmd_Click reads the hidden
' AutoNumber column. Both print buttons copy PurchaseDs rows into a blank PO table: PrintCmd_Click
' hands the whole table to a PrintLandscape form through the PrintDt and PrintReportName globals,
' while PrintOnePoPerPageCmd_Click prints each run of rows sharing a PoNum through PrintIt and
' then restores the default printer captured at load.
Imports System.IO
Imports AllaTo.PRIDANIA

Friend Class ReceivingReportFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared default instance handed out by DefInstance; the constructor fills it in only when it
    ''' is still empty.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As ReceivingReportFrm
    ''' <summary>
    ''' True only while DefInstance is constructing a form, so the constructor knows to store itself
    ''' as the default instance.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean

    Private PurchaseDs As DataSet
    Private PurchaseDs1 As DataSet
    Private PurchaseDetailDs As DataSet
    Private GridTableStyle3 As New DataGridTableStyle
    Private TotalWarehouseCost As Single
    Private DefaultPrinterName As String

    ''' <summary>
    ''' Registers this form as the default instance when none exists and either DefInstance is
    ''' building it or the form is the entry point's declaring type. A failed reflection lookup is
    ''' swallowed, so the form still initializes.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch ex As Exception
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Public Shared Property DefInstance() As ReceivingReportFrm
        Get
            ' A disposed form cannot be shown again, so a closed default instance is replaced with
            ' a new one rather than returned.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                ' The flag must be raised before New runs, or the constructor would not store the
                ' new form and the field would stay empty.
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New ReceivingReportFrm()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As ReceivingReportFrm)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    ''' <summary>
    ''' Only PrintCmd is disabled here; PrintOnePoPerPageCmd keeps its current state.
    ''' </summary>
    Public Sub ClearScreen()
        SerialNumLbl.Visible = False
        SerialNumberLst.Visible = False
        Picture1.Visible = False
        DBGrid1.Visible = False
        PrintCmd.Enabled = False
    End Sub

    ''' <summary>
    ''' Runs the report: it fetches purchase rows for the criteria globals, keeps only receipts
    ''' dated within the picker range, and rebuilds the grid from the result.
    ''' </summary>
    Private Sub SelectCriteria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectCriteria.Click
        Dim PurchaseFrm As PurchaseReportCriteria
        Dim Pur As PurchaseInfo
        ' Filled by GetReceiveDetails; column 0 holds a receipt quantity and column 1 its date,
        ' one receipt per row.
        Dim PurchaseArray(0, 1) As String

        Dim BeginDate, EndDate As Date
        Dim Quantity As Integer
        Dim x As Integer
        Dim y As Integer

        PurchaseFrm = New PurchaseReportCriteria
        Pur = New VIC.PurchaseInfo
        ' Round-tripping through the formatted string keeps only the parts of the picker values
        ' that ComputerDateFormat renders before they are used as inclusive bounds.
        BeginDate = CDate(Format(StartDateTxt.Value, ComputerDateFormat))
        EndDate = CDate(Format(EndDateTxt.Value, ComputerDateFormat))
        'Reporting begins here
        GlobalPurchaseReportPaidOpt = 0
        ' These globals are read back by the GetPurchaseReportInfo call below.
        GlobalPurchaseReportOpt = 14
        If LanguageFlag = 0 Then GlobalPurchaseReportOptStr = "All P.O.(s) Where Last Receive Date is"
        If LanguageFlag = 1 Then GlobalPurchaseReportOptStr = "Todos CO (s) Cuando Última  Reciba Fecha Es"
        GlobalPurchaseReportOptStr = " "
        ' The resulting caption is shown in CriteriaLbl and also printed as POFooterMemo on every
        ' printed row.
        If LanguageFlag = 0 Then GlobalPurchaseReportOptStr = GlobalPurchaseReportOptStr & " Between " & Format(StartDateTxt.Value, ComputerDateFormat) & " - " & Format(EndDateTxt.Value, ComputerDateFormat)
        If LanguageFlag = 1 Then GlobalPurchaseReportOptStr = GlobalPurchaseReportOptStr & " Entre " & Format(StartDateTxt.Value, ComputerDateFormat) & " - " & Format(EndDateTxt.Value, ComputerDateFormat)

        ' Range option 3 is also the value the receipt loop tests before it applies the date
        ' filter.
        GlobalPurchaseReportDateRangeOpt = 3
        GlobalPurchaseReportStartDate = StartDateTxt.Value
        GlobalPurchaseReportEndDate = EndDateTxt.Value

        PurchaseDs1 = Pur.GetPurchaseReportInfo(GlobalPurchaseReportOpt, GlobalPurchaseReportDateRangeOpt, GlobalPurchaseReportStartDate, GlobalPurchaseReportEndDate, GlobalPurchaseReportBuyer, GlobalPurchaseReportSupplier, GlobalPurchaseReportCostCode, GlobalPurchaseReportNum, GlobalPurchaseReportPaidOpt, GlobalPurchaseReportWarehouseNum)
        ' Both computed columns are added before Clone, so PurchaseDs receives the same schema,
        ' including them, but none of the rows.
        PurchaseDs1.Tables("Purchase").Columns.Add("TotalReceivedDateRange", Type.GetType("System.Int32"))
        PurchaseDs1.Tables("Purchase").Columns.Add("TotalReceivedCost", Type.GetType("System.Single"))
        PurchaseDs = PurchaseDs1.Clone()

        ' x is 1-based, so every row access uses x - 1.
        For x = 1 To PurchaseDs1.Tables("Purchase").Rows.Count
            ' The receive memo of each purchase line is split into its individual receipts.
            PurchaseArray = Pur.GetReceiveDetails(PurchaseDs1.Tables("Purchase").Rows(x - 1)("DateRecvMemo"))
            For y = 0 To PurchaseArray.GetUpperBound(0)
                ' Quantity starts at zero for each receipt, so every in-range receipt is reported
                ' on its own. For example, receipts of 5 and 3 units inside the range with
                ' UnitCost 2.00 give two grid rows: 5 units at 10.00, then 3 units at 6.00.
                Quantity = 0
                If GlobalPurchaseReportDateRangeOpt = 3 Then
                    'Checks for item(s) received in dates selected  
                    Try
                        ' Receipts dated outside the inclusive range are skipped. So is any entry
                        ' whose date text cannot be converted, through the Catch.
                        If CDate(PurchaseArray(y, 1)) < BeginDate Or CDate(PurchaseArray(y, 1)) > EndDate Then Continue For
                    Catch ex As Exception
                        Continue For
                    End Try
                    Quantity = Quantity + CInt(PurchaseArray(y, 0))
                    PurchaseDs1.Tables("Purchase").Rows(x - 1).BeginEdit()
                    PurchaseDs1.Tables("Purchase").Rows(x - 1).Item("DateRecv1") = CDate(PurchaseArray(y, 1))
                    ' Received cost is the quantity received times the line's UnitCost; for
                    ' example, 4 units at 2.50 give 10.00.
                    PurchaseDs1.Tables("Purchase").Rows(x - 1).Item("TotalReceivedCost") = Quantity * PurchaseDs1.Tables("Purchase").Rows(x - 1).Item("UnitCost")
                    PurchaseDs1.Tables("Purchase").Rows(x - 1).Item("TotalReceivedDateRange") = Quantity
                    PurchaseDs1.Tables("Purchase").Rows(x - 1).EndEdit()
                    ' ImportRow copies the row's current values, so each in-range receipt becomes
                    ' a separate row in PurchaseDs. Zero-quantity entries are written to the
                    ' source row but are not imported.
                    If Quantity > 0 Then PurchaseDs.Tables("Purchase").ImportRow(PurchaseDs1.Tables("Purchase").Rows(x - 1))
                End If
            Next
        Next
        ' The grid is rebound only after every row has been processed, so it shows the finished
        ' PurchaseDs.
        SetupGrid3()
        CriteriaLbl.Text = GlobalPurchaseReportOptStr
    End Sub
    Private Sub ReceivingReportFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The group box stays hidden until SetupGrid3 shows it after the first report run.
        GroupBox1.Visible = False
        ' The current default printer name is saved so PrintOnePoPerPageCmd_Click can restore it
        ' after switching printers.
        If UsePrinterDialog = 1 Then
            Dim sb As System.Text.StringBuilder = New System.Text.StringBuilder(256)
            Dim siz As Integer = sb.Capacity
            GetDefaultPrinter(sb, siz)
            If GetDefaultPrinter(sb, siz) = True Then
                DefaultPrinterName = sb.ToString.Trim
            End If
        End If

        ' Both pickers start at today, so an immediate run reports only today's receipts.
        StartDateTxt.Value = Today
        EndDateTxt.Value = Today
        ' The column style is built only once here; SetupGrid3 reuses the same GridTableStyle3 on
        ' every run.
        SetupGridStyles()
    End Sub

    Private Sub ReceivingReportFrm_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        Try
            Me.Dispose()
        Catch ex As Exception

        End Try
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The order in which columns are added below fixes the indexes that DBGrid1.Item uses
    ''' elsewhere: 0 is PoNum, 1 is StockNum and 8 is the hidden AutoNumber.
    ''' </summary>
    Private Sub SetupGridStyles()
        ' The style applies only while its MappingName matches the name of the bound table, which
        ' SetupGrid3 sets to the Purchase table.
        GridTableStyle3.MappingName = "Purchase"

        Dim TextCol0 As DataGridTextBoxColumn = New DataGridTextBoxColumn
        Dim TextCol1 As DataGridTextBoxColumn = New DataGridTextBoxColumn
        Dim TextCol2 As DataGridTextBoxColumn = New DataGridTextBoxColumn
        Dim TextCol3 As DataGridTextBoxColumn = New DataGridTextBoxColumn
        Dim TextCol4 As DataGridTextBoxColumn = New DataGridTextBoxColumn
        Dim TextCol6 As DataGridTextBoxColumn = New DataGridTextBoxColumn
        Dim TextCol7 As DataGridTextBoxColumn = New DataGridTextBoxColumn
        Dim TextCol8 As DataGridTextBoxColumn = New DataGridTextBoxColumn
        Dim TextCol9 As DataGridTextBoxColumn = New DataGridTextBoxColumn

        With TextCol0
            .MappingName = "PoNum"
            If LanguageFlag = 0 Then .HeaderText = "P.O. #"
            If LanguageFlag = 1 Then .HeaderText = "C.O. #"
            .Width = 150
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            ' A disabled text box makes the cell read-only; every column here does the same.
            .TextBox.Enabled = False
        End With

        With TextCol1
            .MappingName = "StockNum"
            If LanguageFlag = 0 Then .HeaderText = "Stock #"
            If LanguageFlag = 1 Then .HeaderText = "Número del Inventario"
            .Width = 150
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With TextCol2
            .MappingName = "PoDate"
            If LanguageFlag = 0 Then .HeaderText = "P.O. Date"
            If LanguageFlag = 1 Then .HeaderText = "C.O. Fecha"
            .Width = 60
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
            .Format = ComputerDateFormat
        End With

        With TextCol3
            .MappingName = "Qty"
            If LanguageFlag = 0 Then .HeaderText = "Qty Ord"
            If LanguageFlag = 1 Then .HeaderText = "Cant. Ord"
            .Width = 60
            .Alignment = HorizontalAlignment.Right
            .NullText = ""
            .TextBox.Enabled = False
            .Format = "###,###,###,##0"
        End With

        With TextCol4
            .MappingName = "TotalReceivedDateRange"
            If LanguageFlag = 0 Then .HeaderText = "Qty Recv"
            If LanguageFlag = 1 Then .HeaderText = "Cant. Rec"
            .Width = 60
            .Alignment = HorizontalAlignment.Right
            .NullText = ""
            .TextBox.Enabled = False
            .Format = "###,###,###,##0"
        End With

        With TextCol6
            .MappingName = "TotalReceivedCost"
            If LanguageFlag = 0 Then .HeaderText = "Cost."
            If LanguageFlag = 1 Then .HeaderText = "Costo."
            .Width = 80
            .Alignment = HorizontalAlignment.Right
            .NullText = ""
            .TextBox.Enabled = False
            ' When UnitCostDecimalPlaces is not 2, 3 or 4, no Format is set and the column uses
            ' the grid's default display.
            If UnitCostDecimalPlaces = 2 Then .Format = "###,###,###,##0.00"
            If UnitCostDecimalPlaces = 3 Then .Format = "###,###,###,##0.000"
            If UnitCostDecimalPlaces = 4 Then .Format = "###,###,###,##0.0000"
        End With

        With TextCol7
            .MappingName = "LineItemClosed"
            If LanguageFlag = 0 Then .HeaderText = "LineClosed"
            If LanguageFlag = 1 Then .HeaderText = "Cerrado Line"
            .Width = 60
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With TextCol8
            .MappingName = "SupplierName"
            If LanguageFlag = 0 Then .HeaderText = "Supplier Name"
            If LanguageFlag = 1 Then .HeaderText = "Vendedor Nombre"
            .Width = 300
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        ' Width 0 hides the AutoNumber column while keeping it at index 8, where DetailsCmd_Click
        ' reads it.
        With TextCol9
            .MappingName = "AutoNumber"
            .HeaderText = ""
            .Width = 0
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        ' The columns are added in the order that defines the grid's column indexes; TextCol5 is
        ' not part of it.
        GridTableStyle3.GridColumnStyles.Add(TextCol0)
        GridTableStyle3.GridColumnStyles.Add(TextCol1)
        GridTableStyle3.GridColumnStyles.Add(TextCol2)
        GridTableStyle3.GridColumnStyles.Add(TextCol3)
        GridTableStyle3.GridColumnStyles.Add(TextCol4)
        GridTableStyle3.GridColumnStyles.Add(TextCol6)
        GridTableStyle3.GridColumnStyles.Add(TextCol7)
        GridTableStyle3.GridColumnStyles.Add(TextCol8)
        GridTableStyle3.GridColumnStyles.Add(TextCol9)
    End Sub

    ''' <summary>
    ''' Binds PurchaseDs to the grid and, for serialized inventory, preloads the first row's serial
    ''' numbers and picture.
    ''' </summary>
    Private Sub SetupGrid3()
        Dim Pur As New VIC.PurchaseInfo
        Dim SnInfo As New VIC.SerialNumberInfo
        Dim vi As VIC.ViewImage
        Dim SerialDs As DataSet
        Dim x As Integer

        Try
            ' The style is removed before being added again, so repeated report runs do not add it
            ' twice. On the first run there is nothing to remove, and the exception is ignored.
            DBGrid1.TableStyles.Remove(GridTableStyle3)
        Catch ex As Exception

        End Try
        Try
            DBGrid1.TableStyles.Add(GridTableStyle3)
            GridTableStyle3.AlternatingBackColor = System.Drawing.Color.FromName(CurrentAlternatingBackColor)
        Catch ex As Exception

        End Try

        With DBGrid1
            ' Binding to the Purchase table lets GridTableStyle3 take effect, because its
            ' MappingName matches the table name.
            .DataSource = PurchaseDs.Tables("Purchase")
            ExpandAllRows(DBGrid1)
            Try
                ' Navigation failures are ignored so the grid is still shown.
                .NavigateTo(0, "Purchase")
            Catch ex As Exception

            End Try
            .Visible = True
        End With

        GroupBox1.Visible = True
        ' The serial-number controls appear only when SerializedInvFlag is 1.
        If SerializedInvFlag = 1 Then
            SerialNumLbl.Visible = True
            SerialNumberLst.Visible = True
            ' The first row is loaded here because no cell-change event has fired for it yet; an
            ' empty result leaves the old list and picture in place.
            If PurchaseDs.Tables("Purchase").Rows.Count > 0 Then
                SerialDs = SnInfo.GetSerialNumbersPoNum(PurchaseDs.Tables("Purchase").Rows(0)("StockNum"), PurchaseDs.Tables("Purchase").Rows(0)("PoNum"))
                SerialNumberLst.Items.Clear()
                For x = 1 To SerialDs.Tables("SerialNumbers").Rows.Count
                    ' Null serial numbers are skipped; only non-null values are added to the list.
                    If CheckNull(SerialDs.Tables("SerialNumbers").Rows(x - 1)("SerialNumber")) = True Then
                    Else : SerialNumberLst.Items.Add(SerialDs.Tables("SerialNumbers").Rows(x - 1)("SerialNumber"))
                    End If
                Next
                vi = New VIC.ViewImage
                vi.FindImage(Picture1, PurchaseDs.Tables("Purchase").Rows(0)("StockNum"))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads the picture and serial list for the row under the cursor. It reads StockNum from
    ''' grid column 1 and PoNum from column 0, so it depends on the column order in SetupGridStyles.
    ''' </summary>
    Private Sub DBGrid1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DBGrid1.CurrentCellChanged
        Dim Pur As New VIC.PurchaseInfo
        Dim SnInfo As New VIC.SerialNumberInfo
        Dim SerialDs As DataSet
        Dim vi As VIC.ViewImage
        Dim x As Integer

        If PurchaseDs.Tables("Purchase").Rows.Count > 0 Then
            vi = New VIC.ViewImage
            vi.FindImage(Picture1, DBGrid1.Item(DBGrid1.CurrentRowIndex, 1))
            SerialDs = SnInfo.GetSerialNumbersPoNum(DBGrid1.Item(DBGrid1.CurrentRowIndex, 1), DBGrid1.Item(DBGrid1.CurrentRowIndex, 0))
            ' The list is cleared before refilling, so it never mixes serials from two rows.
            SerialNumberLst.Items.Clear()
            For x = 1 To SerialDs.Tables("SerialNumbers").Rows.Count
                If CheckNull(SerialDs.Tables("SerialNumbers").Rows(x - 1)("SerialNumber")) = True Then
                Else : SerialNumberLst.Items.Add(SerialDs.Tables("SerialNumbers").Rows(x - 1)("SerialNumber"))
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Copies every report row into a blank PO table and hands it to a PrintLandscape form. The
    ''' handoff happens through the PrintReportName and PrintDt globals, which are set before the
    ''' form is shown.
    ''' </summary>
    Private Sub PrintCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintCmd.Click
        Dim Pur As New VIC.PurchaseInfo
        Dim Inv As New VIC.InventoryInfo
        Dim PoRow As DataRow
        Dim PoDt As DataTable
        Dim PoRows As DataRowCollection
        Dim i As Integer
        Dim Supplier As New AllaTo.PRIDANIA.VendorInfo
        Dim fnlfrm As Form = New PrintLandscape
        Dim SupplierInfo As DataSet = Supplier.GetAllVendorInfo
        Dim PurchaseUnits As String

        Try
            ' Before any report has run, PurchaseDs is Nothing. Reading its tables then throws,
            ' and the Catch exits quietly.
            If PurchaseDs.Tables("Purchase").Rows.Count = 0 Then Exit Sub
        Catch ex As Exception
            Exit Sub
        End Try

        PoDt = Pur.CreateBlankPO
        PoRows = PoDt.Rows

        ProgressBar1.Visible = True
        ' Maximum equals the row count, so setting Value to i fills the bar exactly on the last
        ' row.
        ProgressBar1.Maximum = PurchaseDs.Tables("Purchase").Rows.Count

        ' Both print buttons stay disabled while the table is built and are re-enabled at the end.
        PrintCmd.Enabled = False
        PrintOnePoPerPageCmd.Enabled = False
        Me.Cursor = Cursors.WaitCursor

        For i = 1 To PurchaseDs.Tables("Purchase").Rows.Count
            ProgressBar1.Value = i
            PoRow = PoDt.NewRow
            ' Every printed row carries the criteria caption as its footer text.
            PoRow("POFooterMemo") = GlobalPurchaseReportOptStr
            PoRow("PoNum") = PurchaseDs.Tables("Purchase").Rows(i - 1)("PoNum")
            PoRow("SupplierName") = PurchaseDs.Tables("Purchase").Rows(i - 1)("SupplierName")
            PoRow("PoDate") = PurchaseDs.Tables("Purchase").Rows(i - 1)("PoDate")
            PoRow("SingleLotBid") = PurchaseDs.Tables("Purchase").Rows(i - 1)("SingleLotBid")
            PoRow("StockNum") = PurchaseDs.Tables("Purchase").Rows(i - 1)("StockNum")
            PoRow("PartDescription") = PurchaseDs.Tables("Purchase").Rows(i - 1)("PartDescription")
            PoRow("ManfPartNum") = PurchaseDs.Tables("Purchase").Rows(i - 1)("ManfPartNum")
            PoRow("PartDateCode") = PurchaseDs.Tables("Purchase").Rows(i - 1)("PartDateCode")
            PoRow("Qty") = PurchaseDs.Tables("Purchase").Rows(i - 1)("Qty")
            PoRow("UnitCost") = PurchaseDs.Tables("Purchase").Rows(i - 1)("UnitCost")
            PoRow("ShippingCost") = PurchaseDs.Tables("Purchase").Rows(i - 1)("ShippingCost")
            PoRow("TotalCost") = PurchaseDs.Tables("Purchase").Rows(i - 1)("TotalCost")
            PoRow("DateShip") = PurchaseDs.Tables("Purchase").Rows(i - 1)("DateShip")
            ' QtyRecv1 and TotalPoCost take the date-range figures computed in
            ' SelectCriteria_Click, not the ordered totals.
            PoRow("QtyRecv1") = PurchaseDs.Tables("Purchase").Rows(i - 1)("TotalReceivedDateRange")
            PoRow("DateRecv1") = PurchaseDs.Tables("Purchase").Rows(i - 1)("DateRecv1")
            PoRow("LineItemClosed") = PurchaseDs.Tables("Purchase").Rows(i - 1)("LineItemClosed")
            PoRow("POCanceled") = PurchaseDs.Tables("Purchase").Rows(i - 1)("POCanceled")
            PoRow("DropShipItem") = PurchaseDs.Tables("Purchase").Rows(i - 1)("DropShipItem")
            PoRow("BuyForWhich") = PurchaseDs.Tables("Purchase").Rows(i - 1)("BuyForWhich")
            PoRow("ShipOnOurAccount") = PurchaseDs.Tables("Purchase").Rows(i - 1)("ShipOnOurAccount")
            PoRow("VendorInternalPartNum") = PurchaseDs.Tables("Purchase").Rows(i - 1)("VendorInternalPartNum")
            PoRow("WePayShipping") = PurchaseDs.Tables("Purchase").Rows(i - 1)("WePayShipping")
            PoRow("GPShippingPaid") = PurchaseDs.Tables("Purchase").Rows(i - 1)("GPShippingPaid")
            PoRow("LeadTime") = PurchaseDs.Tables("Purchase").Rows(i - 1)("LeadTime")
            PoRow("OnTime") = PurchaseDs.Tables("Purchase").Rows(i - 1)("OnTime")
            PoRow("ReceivedComplete") = PurchaseDs.Tables("Purchase").Rows(i - 1)("ReceivedComplete")
            ' ItemNum is the row's position in the whole report, starting at 1.
            PoRow("ItemNum") = i
            PoRow("DateRecvMemo") = PurchaseDs.Tables("Purchase").Rows(i - 1)("DateRecvMemo")
            PoRow("CostCode") = PurchaseDs.Tables("Purchase").Rows(i - 1)("CostCode")
            PoRow("TotalPoCost") = PurchaseDs.Tables("Purchase").Rows(i - 1)("TotalReceivedCost")
            ' GetPurchaseUnits is looked up once for every row, even when rows repeat the same
            ' stock number.
            PurchaseUnits = Inv.GetPurchaseUnits(PurchaseDs.Tables("Purchase").Rows(i - 1)("StockNum"))
            PoRow("PurchaseUnits") = PurchaseUnits

            PoRows.Add(PoRow)
            PoDt.AcceptChanges()
        Next

        ProgressBar1.Visible = False

        PrintReportName = "Receivedetail.rpt"

        PrintDt = PoDt

        fnlfrm.Show()

        Me.Cursor = Cursors.Default
        PrintCmd.Enabled = True
        PrintOnePoPerPageCmd.Enabled = True
        ProgressBar1.Visible = False


    End Sub

    Private Sub ReceivingReportFrm_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        gotoweb("http://www.inventoryhelp.example/HtmlHelpFiles/Inventory-Purchase-Receiving-Report.htm")
    End Sub


    ''' <summary>
    ''' Shows the receive details for the selected grid row in a MessageFrm, using the row's hidden
    ''' AutoNumber as the key.
    ''' </summary>
    Private Sub DetailsCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetailsCmd.Click
        Dim PurchaseReceiveDetailsFrm As MessageFrm
        Dim AutoNum As Integer
        Dim Pur As VIC.PurchaseInfo
        PurchaseReceiveDetailsFrm = New MessageFrm
        Pur = New VIC.PurchaseInfo
        ' CurrentRowIndex is -1 when the grid has no current row, so nothing is looked up.
        If DBGrid1.CurrentRowIndex = -1 Then Exit Sub
        ' Column 8 is the zero-width AutoNumber column added last in SetupGridStyles.
        AutoNum = DBGrid1.Item(DBGrid1.CurrentRowIndex, 8)
        GlobalMessage = Pur.GetPurchaseReceiveDetails(AutoNum)
        ' The dialog is shown only when the returned details contain non-blank text.
        If Len(Trim(GlobalMessage)) > 0 Then
            Me.Cursor = Cursors.WaitCursor
            Try
                ' If ShowDialog throws, a fresh MessageFrm is created and shown once more; a
                ' second failure is not caught here.
                PurchaseReceiveDetailsFrm.ShowDialog()
            Catch ex As Exception
                PurchaseReceiveDetailsFrm = New MessageFrm
                PurchaseReceiveDetailsFrm.ShowDialog()
            End Try
            Try
                PurchaseReceiveDetailsFrm = Nothing
            Catch ex As Exception

            End Try
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Prints one report for each run of consecutive rows sharing a PoNum, to a printer chosen in
    ''' the dialog.
    ''' </summary>
    Private Sub PrintOnePoPerPageCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintOnePoPerPageCmd.Click
        Dim Pur As New VIC.PurchaseInfo
        Dim Inv As New VIC.InventoryInfo
        Dim PoRow As DataRow
        Dim lport As String
        Dim myreportexists As Boolean
        Dim PoDt As DataTable
        Dim PoRows As DataRowCollection
        Dim PrinterResponse As DialogResult
        Dim i As Integer
        Dim MsgResponse As MsgBoxResult
        Dim Supplier As New AllaTo.PRIDANIA.VendorInfo
        Dim fnlfrm As Form = New PrintLandscape
        Dim CurrentPo As String = ""

        Dim pdSettings As New System.Drawing.Printing.PrinterSettings

        Dim SupplierInfo As DataSet = Supplier.GetAllVendorInfo

        Dim PurchaseUnits As String

        Try
            If PurchaseDs.Tables("Purchase").Rows.Count = 0 Then Exit Sub
        Catch ex As Exception
            Exit Sub
        End Try

        ' This report file name stays in the PrintReportName global, which PrintIt reads for every
        ' group.
        PrintReportName = "Receivedetail1.rpt"
        ' The report file is checked before the printer dialog opens, so a missing file ends the
        ' method with only a message.
        myreportexists = File.Exists(SystemReportDir & PrintReportName)
        If myreportexists = False Then
            If LanguageFlag = 0 Then MsgResponse = MsgBox("Report " & PrintReportName & " NOT Found in " & SystemReportDir, CType(vbOKOnly + vbCritical, MsgBoxStyle), "Report NOT Found")
            If LanguageFlag = 1 Then MsgResponse = MsgBox("Informe " & PrintReportName & " NOT Found in " & SystemReportDir, CType(vbOKOnly + vbCritical, MsgBoxStyle), "Informe no encontrado")
            Exit Sub
        End If
        ' The dialog edits pdSettings itself, so after OK pdSettings.PrinterName is the printer
        ' the user chose.
        PrintDialog1.PrinterSettings = pdSettings
        PrintDialog1.AllowSomePages = True
        PrintDialog1.ShowHelp = True
        PrinterResponse = PrintDialog1.ShowDialog()
        If PrinterResponse = System.Windows.Forms.DialogResult.OK Then
            lport = pdSettings.PrinterName
            ' The chosen printer becomes the default while the groups print; DefaultPrinterName is
            ' restored after the loop.
            SetDefaultPrinter(lport)

            PoDt = Pur.CreateBlankPO
            PoRows = PoDt.Rows

            ProgressBar1.Visible = True
            ProgressBar1.Maximum = PurchaseDs.Tables("Purchase").Rows.Count

            PrintCmd.Enabled = False
            PrintOnePoPerPageCmd.Enabled = False
            Me.Cursor = Cursors.WaitCursor

            For i = 1 To PurchaseDs.Tables("Purchase").Rows.Count
                ProgressBar1.Value = i


                ' Grouping relies on rows with the same PoNum being consecutive. For PoNums A, A,
                ' B, the first two rows are buffered, row 3 prints A's table and clears it, and B
                ' is printed after the loop.
                If CurrentPo <> PurchaseDs.Tables("Purchase").Rows(i - 1)("PoNum") Then
                    ' The i > 1 guard avoids printing at row 1, when CurrentPo still holds its
                    ' empty start value.
                    If i > 1 Then PrintIt(PoDt)
                    PoRows.Clear()

                End If

                PoRow = PoDt.NewRow
                PoRow("POFooterMemo") = GlobalPurchaseReportOptStr
                PoRow("PoNum") = PurchaseDs.Tables("Purchase").Rows(i - 1)("PoNum")
                PoRow("SupplierName") = PurchaseDs.Tables("Purchase").Rows(i - 1)("SupplierName")
                PoRow("PoDate") = PurchaseDs.Tables("Purchase").Rows(i - 1)("PoDate")
                PoRow("SingleLotBid") = PurchaseDs.Tables("Purchase").Rows(i - 1)("SingleLotBid")
                PoRow("StockNum") = PurchaseDs.Tables("Purchase").Rows(i - 1)("StockNum")
                PoRow("PartDescription") = PurchaseDs.Tables("Purchase").Rows(i - 1)("PartDescription")
                PoRow("ManfPartNum") = PurchaseDs.Tables("Purchase").Rows(i - 1)("ManfPartNum")
                PoRow("PartDateCode") = PurchaseDs.Tables("Purchase").Rows(i - 1)("PartDateCode")
                PoRow("Qty") = PurchaseDs.Tables("Purchase").Rows(i - 1)("Qty")
                PoRow("UnitCost") = PurchaseDs.Tables("Purchase").Rows(i - 1)("UnitCost")
                PoRow("ShippingCost") = PurchaseDs.Tables("Purchase").Rows(i - 1)("ShippingCost")
                PoRow("TotalCost") = PurchaseDs.Tables("Purchase").Rows(i - 1)("TotalCost")
                PoRow("DateShip") = PurchaseDs.Tables("Purchase").Rows(i - 1)("DateShip")
                PoRow("QtyRecv1") = PurchaseDs.Tables("Purchase").Rows(i - 1)("TotalReceivedDateRange")
                PoRow("DateRecv1") = PurchaseDs.Tables("Purchase").Rows(i - 1)("DateRecv1")
                PoRow("LineItemClosed") = PurchaseDs.Tables("Purchase").Rows(i - 1)("LineItemClosed")
                PoRow("POCanceled") = PurchaseDs.Tables("Purchase").Rows(i - 1)("POCanceled")
                PoRow("DropShipItem") = PurchaseDs.Tables("Purchase").Rows(i - 1)("DropShipItem")
                PoRow("BuyForWhich") = PurchaseDs.Tables("Purchase").Rows(i - 1)("BuyForWhich")
                PoRow("ShipOnOurAccount") = PurchaseDs.Tables("Purchase").Rows(i - 1)("ShipOnOurAccount")
                PoRow("VendorInternalPartNum") = PurchaseDs.Tables("Purchase").Rows(i - 1)("VendorInternalPartNum")
                PoRow("WePayShipping") = PurchaseDs.Tables("Purchase").Rows(i - 1)("WePayShipping")
                PoRow("GPShippingPaid") = PurchaseDs.Tables("Purchase").Rows(i - 1)("GPShippingPaid")
                PoRow("LeadTime") = PurchaseDs.Tables("Purchase").Rows(i - 1)("LeadTime")
                PoRow("OnTime") = PurchaseDs.Tables("Purchase").Rows(i - 1)("OnTime")
                PoRow("ReceivedComplete") = PurchaseDs.Tables("Purchase").Rows(i - 1)("ReceivedComplete")
                ' ItemNum counts across the whole report, not within each PO; in the A, A, B
                ' example, B's line is item 3.
                PoRow("ItemNum") = i
                PoRow("DateRecvMemo") = PurchaseDs.Tables("Purchase").Rows(i - 1)("DateRecvMemo")
                PoRow("CostCode") = PurchaseDs.Tables("Purchase").Rows(i - 1)("CostCode")
                PoRow("TotalPoCost") = PurchaseDs.Tables("Purchase").Rows(i - 1)("TotalReceivedCost")
                PurchaseUnits = Inv.GetPurchaseUnits(PurchaseDs.Tables("Purchase").Rows(i - 1)("StockNum"))
                PoRow("PurchaseUnits") = PurchaseUnits
                PoRows.Add(PoRow)

                ' CurrentPo is updated after the row is added, so the next row's comparison is
                ' made against this row's PoNum.
                CurrentPo = PurchaseDs.Tables("Purchase").Rows(i - 1)("PoNum")

                PoDt.AcceptChanges()

            Next

            ' The last group never meets a PoNum change inside the loop, so it is printed here.
            If PoRows.Count > 0 Then PrintIt(PoDt)

            Me.Cursor = Cursors.Default
            PrintCmd.Enabled = True
            PrintOnePoPerPageCmd.Enabled = True
            ProgressBar1.Visible = False
            SetDefaultPrinter(DefaultPrinterName)
        End If

    End Sub
    ''' <summary>
    ''' Loads the report named by PrintReportName from SystemReportDir, applies the stored portrait
    ''' margins and prints the given table.
    ''' </summary>
    Sub PrintIt(ByRef PurchaseDT As DataTable)
        Dim TopMargin As Single
        Dim BottomMargin As Single
        Dim LeftMargin As Single
        Dim RightMargin As Single

        Dim cs As New ConnectionStrings

        Dim myReportDoc As New CrystalDecisions.CrystalReports.Engine.ReportDocument

        ' ReadPortraitMargins fills the four margin variables, passed by reference, before they
        ' are scaled.
        cs.ReadPortraitMargins(TopMargin, BottomMargin, LeftMargin, RightMargin)

        myReportDoc.Load(SystemReportDir & PrintReportName)

        Dim myPageMargins As CrystalDecisions.Shared.PageMargins
        myPageMargins = myReportDoc.PrintOptions.PageMargins
        ' Each stored margin is multiplied by 960 and converted to an integer; for example, 0.5
        ' becomes 480 and 0.25 becomes 240.
        myPageMargins.topMargin = CType((TopMargin * 960), Integer)
        myPageMargins.bottomMargin = CType((BottomMargin * 960), Integer)
        myPageMargins.leftMargin = CType((LeftMargin * 960), Integer)
        myPageMargins.rightMargin = CType((RightMargin * 960), Integer)
        ' The page margins take effect only once ApplyPageMargins passes the edited structure back
        ' to the report.
        myReportDoc.PrintOptions.ApplyPageMargins(myPageMargins)

        myReportDoc.SetDataSource(PurchaseDT)

        ' Prints one copy, uncollated. An empty table skips printing even though the report has
        ' already been loaded.
        If PurchaseDT.Rows.Count > 0 Then myReportDoc.PrintToPrinter(1, False, 0, 0)

    End Sub
End Class
