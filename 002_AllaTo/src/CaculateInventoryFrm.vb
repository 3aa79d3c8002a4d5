' Shows the total stock value on this form and fills a table of per-part values, then hands a
' sorted copy of that table to a landscape print form. Load sets the cost-method label, user
' rights and the warehouse list, and it disables Print. The Display click walks every inventory
' row, asks PurchaseInfo for each part's value and adds the row to PrintInvDT. The Print click
' filters and sorts PrintInvDT into a new table and passes it through GlobalS.PrintDt. Print only
' works after Display has built PrintInvDT, which is why Print stays disabled until Display
' finishes.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports AllaTo.PRIDANIA


Friend Class CaculateInventoryFrm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Result table built by DisplayCmd_Click and read by PrintCmd_Click; it stays Nothing until
    ''' Display has run once.
    ''' </summary>
    Dim PrintInvDT As DataTable

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        ' Makes this instance the shared default when DefInstance is building it, or when this
        ' form is the application's start-up type, so DefInstance and direct construction share
        ' one form.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#Region "VB6 Upgrade NewStuff"
    Private Shared m_vb6FormDefInstance As CaculateInventoryFrm
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As CaculateInventoryFrm
        Get
            ' A disposed form cannot be shown again, so a closed default instance is replaced by a
            ' fresh one.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                ' The flag tells the constructor to register the new form as the default instance.
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New CaculateInventoryFrm
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As CaculateInventoryFrm)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region

    Private Sub DisplayCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DisplayCmd.Click
        ' Stays disabled for the whole run because DoEvents in the loop would otherwise let a
        ' second click start another pass over the same cost arrays.
        DisplayCmd.Enabled = False
        Dim InvDR As DataRow
        Dim InvDS As DataSet
        Dim PurchaseCostsClass As New PurchaseInfo
        Dim InvVal As Decimal
        Dim temp As String
        Dim WareHouse As String
        Dim Status As String
        Dim MsgStr As MsgBoxResult
        Dim LeadTime As Integer
        Dim ns As New InventoryInfo
        Dim GetRequiNumClass As New RequisitionInfo
        Dim tmpQty As Integer

        'If lbl is not cleared then equals old total
        Dim MyTotalCost As Decimal = 0D

        'Get Cost and Inventory Movement Values
        PurchaseCostsClass.GetALLPurchaseCostInfo()
        ' Cost and issue data are loaded once before the loop so that each GetInventoryValue1 call
        ' can use them, and they are cleared at the end of this method.
        PurchaseCostsClass.GetAllInventoryNumIssuedInfo()

        'Clear Total
        CostLbl.Text = ""

        'Create a Blank Table and Grab Table Object Place Holder
        PrintInvDT = ns.CreateBlankDT()
        Dim InvDT As DataRowCollection = PrintInvDT.Rows


        'Check if using Date Range or Current Invntory Quantity
        If CurrentInventoryQtyOpt.Checked = True Then
            'Loop Through Inventory Dataset
            InvDS = ns.GetAllInventoryInfo()
            Me.Cursor = Cursors.WaitCursor
            ProgressBar1.Visible = True
            ProgressBar1.Maximum = InvDS.Tables("Inventory").Rows.Count

            ' Runs from 1 so ProgressBar1.Value reaches Maximum on the last row; rows are read at
            ' j - 1. An empty Inventory table skips the loop and leaves PrintInvDT with no rows.
            For j As Integer = 1 To InvDS.Tables("Inventory").Rows.Count
                'Create a New Row for the Table
                InvDR = PrintInvDT.NewRow()

                ProgressBar1.Value = j
                'Get Cost for PartNum
                temp = InvDS.Tables("Inventory").Rows(j - 1).Item("StockNum")
                StockNumLbl.Text = temp
                ' Lets the stock number label repaint and keeps the window responsive during a
                ' long pass.
                Application.DoEvents()
                If MultiWarehouseFlag = 1 Then
                    ' In multi-warehouse mode each warehouse has its own quantity column, named
                    ' from the combo text; warehouse "W1" reads column "W1QtyInstock".
                    Dim tmpStr As String = WarehouseCmb.Text & "QtyInstock"
                    tmpQty = InvDS.Tables("Inventory").Rows(j - 1)(tmpStr)
                Else
                    tmpQty = InvDS.Tables("Inventory").Rows(j - 1)("QtyInstock")
                End If
                ' WareHouse and LeadTime are handed to the cost routine, and their values after
                ' the call are what the row stores as AccountName and LeadTime.
                InvVal = PurchaseCostsClass.GetInventoryValue1(temp, tmpQty, WareHouse, LeadTime)
                MyTotalCost = MyTotalCost + InvVal

                If MyTotalCost < 0.0 Then Status = ""

                'Update Total Cost Display 
                CostLbl.Text = VB6.Format(MyTotalCost, "$###,###,###,###,##0.00")
                CostLbl.Refresh()
                'Flush Others
                Me.Refresh()

                'Update Inv Dr w/ all data
                InvDR.Item("StockNum") = InvDS.Tables("Inventory").Rows(j - 1).Item("StockNum")
                InvDR.Item("ManfPartNum") = InvDS.Tables("Inventory").Rows(j - 1).Item("ManfPartNum")
                InvDR.Item("PartDescription") = InvDS.Tables("Inventory").Rows(j - 1).Item("PartDescription")
                InvDR.Item("QtyInStock") = tmpQty
                InvDR.Item("TotalCost") = InvVal

                ' A blank warehouse combo means single-warehouse mode, so a fixed label is stored
                ' instead.
                If Len(Trim(Me.WarehouseCmb.Text)) > 0 Then
                    InvDR.Item("WarehouseNum") = Me.WarehouseCmb.Text
                Else
                    InvDR.Item("WarehouseNum") = "Single Warehouse Mode"
                End If

                ' Records the cost method shown on screen, set in Load from CostCaculationMode, so
                ' the printed rows say how they were valued.
                InvDR.Item("Reason") = Me.TypeOfCaculationLbl.Text

                If MultiWarehouseFlag = 1 Then
                    ' Bin locations are kept per warehouse in the same way as quantities, for
                    ' example "W1BinLocation".
                    Dim BeforeStr As String = WarehouseCmb.Text & "BinLocation"
                    InvDR.Item("BinLocation") = InvDS.Tables("Inventory").Rows(j - 1).Item(BeforeStr)
                Else
                    InvDR.Item("BinLocation") = InvDS.Tables("Inventory").Rows(j - 1).Item("BinLocation")
                End If

                ' AccountName is written only when the cost call left a non-blank warehouse value,
                ' so otherwise the column keeps its default.
                If Len(Trim(WareHouse)) > 0 Then
                    InvDR.Item("AccountName") = Trim(WareHouse)
                End If

                InvDR.Item("LeadTime") = LeadTime

                'Add Purchase Data to Table
                InvDT.Add(InvDR)
                Application.DoEvents()
            Next j
            'Accept the Changes to the Table
            PrintInvDT.AcceptChanges()
            Me.Cursor = Cursors.Default
            ProgressBar1.Visible = False
        End If

        ' The date-range path computes no values here; it only asks for confirmation in the MRP
        ' program type. If the quantity loop did not run, PrintInvDT stays the blank table.
        If DateRangeOpt.Checked = True Then
            If GlobalS.ProgramType = "Inventory/Sales/MRP" Then
                If LanguageFlag = 0 Then MsgStr = MsgBox("This Option is not Complete for use with Bill of Materials" & Chr(13) & "It will Not take in account the parts Issued by a Work Order" & Chr(13) & "Contact Brightfield Systems for Update" & Chr(13) & Chr(13) & "Do You want to Continue", vbYesNo + vbDefaultButton2, "Will not be Accurate if Workorders have been Issued")
                If LanguageFlag = 1 Then MsgStr = MsgBox("Esta opción no es completa  la para el uso Con Lista de materiales Opción" & Chr(13) & "Es NO se recomienda el uso que las  Artículos Inventariados Usado por una Orden de Trabajo" & Chr(13) & "Contacto Brightfield Systems Para una actualización" & Chr(13) & Chr(13) & "¿Quiere Continuar", vbYesNo + vbDefaultButton2, "Es que no se precisa si se han emitido Workorders")
                ' Answering No returns before Print is enabled and before the cost arrays are
                ' cleared.
                If MsgStr = vbNo Then
                    DisplayCmd.Enabled = True
                    Exit Sub
                End If
            End If
        End If
        DisplayCmd.Enabled = True
        ' Enabling Print here is what allows PrintCmd_Click to run only after PrintInvDT exists.
        PrintCmd.Enabled = True

        'Clear Arrays 
        PurchaseCostsClass.ClearALLPurchaseCostInfo()
        PurchaseCostsClass.ClearAllInventoryNumIssuedInfo()
    End Sub

    Private Sub CaculateInventoryFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim DS As DataSet
        Dim MsgStr As MsgBoxResult
        Dim ds1 As New WareHouseInfo

        If LanguageFlag = 0 Then
            ' Modes 0 to 3 map to last PO, FIFO, LIFO and average cost; any other value leaves the
            ' label as designed.
            Select Case GlobalS.CostCaculationMode
                Case 0
                    TypeOfCaculationLbl.Text = "Using Last Purchase Order"
                Case 1
                    TypeOfCaculationLbl.Text = "Using First in First Out (FIFO)"
                Case 2
                    TypeOfCaculationLbl.Text = "Using Last in First Out (LIFO)"
                Case 3
                    TypeOfCaculationLbl.Text = "Using Average Cost"
            End Select
        End If

        If LanguageFlag = 1 Then
            Select Case GlobalS.CostCaculationMode
                Case 0
                    TypeOfCaculationLbl.Text = "Usando última orden de compra"
                Case 1
                    TypeOfCaculationLbl.Text = "Usando Primera En Primera Out (FIFO)"
                Case 2
                    TypeOfCaculationLbl.Text = "Usando Última En Primera Out (LIFO)"
                Case 3
                    TypeOfCaculationLbl.Text = "Usando Promedio Costo"
            End Select
        End If

        If GlobalS.LanguageFlag = 0 Then
            If GlobalS.DonationModeFlag = 1 Then
                Me.Text = "Calculate Inventory Value"
            End If
        End If

        If GlobalS.LanguageFlag = 1 Then
            If GlobalS.DonationModeFlag = 1 Then
                Me.Text = "Calcula el valor de inventario"
            End If
        End If

        If UCase(GlobalPassword) <> SP Then
            DisplayCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("InvCalcValue")
            PrintCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("InvCalcValue")
        Else
            DisplayCmd.Enabled = True
            PrintCmd.Enabled = True
        End If

        If MultiWarehouseFlag = 1 Then
            DS = ds1.LoadWarehouseDataset()
            ' With no warehouses the form closes at once, because the quantity and bin columns are
            ' chosen from the selected warehouse name.
            If DS.Tables("WarehouseNames").Rows.Count = 0 Then
                If LanguageFlag = 0 Then MsgStr = MsgBox("Must Add a Warehouse First" & Chr(13) & "Select Inventory then Add Warehouse", MsgBoxStyle.Critical, "No Warehouse Found")
                If LanguageFlag = 1 Then MsgStr = MsgBox("Debes agregar un Almacén primero" & Chr(13) & "Seleccionar el inventario y después agregar el almacén", MsgBoxStyle.Critical, "Ningún almacén encontrado")
                Me.Close()
                Exit Sub
            End If

            ' Held True while the combo is bound and its selection set, then cleared once loading
            ' is done.
            DoNotExecFlag = True

            WarehouseCmb.DataSource = DS.Tables("WarehouseNames")
            WarehouseCmb.DisplayMember = "WareHouseNum"

            'Set the Warehouse Seleted to the Same as the POs Warehouse
            For j As Integer = 1 To DS.Tables("WarehouseNames").Rows.Count
                ' Selects the current user's warehouse; if several rows match, the last one wins,
                ' and with no match the binding's default item stays selected.
                If DS.Tables("WarehouseNames").Rows(j - 1).Item("WareHouseNum") = CurrentUserWarehouse Then
                    WarehouseCmb.SelectedIndex = j - 1
                End If
            Next j

            WarehouseLbl.Visible = True
            WarehouseCmb.Visible = True
            DoNotExecFlag = False
        End If

        StartDateTxt.Value = VB.Today
        EndDateTxt.Value = VB.Today
        ' Print starts disabled because PrintInvDT is only built by Display.
        PrintCmd.Enabled = False

        ' Descending total cost is the default sort for printing.
        DecendingOpt.Checked = True
    End Sub

    Private Sub CaculateInventoryFrm_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        ' Releases the form when it closes, so the next DefInstance call builds a new one.
        Dispose()
    End Sub

    Private Sub DateRangeOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateRangeOpt.CheckedChanged
        ' Date pickers are shown only for the date-range option, and the other option's handler
        ' hides them again.
        FromLbl.Visible = True
        StartDateTxt.Visible = True
        ToLbl.Visible = True
        EndDateTxt.Visible = True
    End Sub

    Private Sub CurrentInventoryQtyOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentInventoryQtyOpt.CheckedChanged
        FromLbl.Visible = False
        StartDateTxt.Visible = False
        ToLbl.Visible = False
        EndDateTxt.Visible = False
    End Sub

    Private Sub PrintCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintCmd.Click
        Dim print As New PrintLandscape
        Dim tmpDR() As DataRow
        Dim Filterstr As String

        Dim tmpDt As DataTable
        Dim SortOrder As String

        Dim tmpNewDR As DataRow
        Dim tmpNewDT As DataRowCollection

        Me.Cursor = Cursors.WaitCursor
        PrintCmd.Enabled = False
        ' The print form reads the report name and GlobalS.PrintDt, so both are set before it is
        ' shown.
        GlobalS.PrintReportName = "invvalue.rpt"

        ' Only the checked option sets SortOrder; stock-number sort is ascending by default.
        If AssendingOpt.Checked = True Then SortOrder = "TotalCost ASC"
        If DecendingOpt.Checked = True Then SortOrder = "TotalCost DESC"
        If SortByStockNumOpt.Checked = True Then SortOrder = "StockNum"
        ' The pattern has no wildcards, so only rows whose StockNum is exactly this dash string
        ' are left out.
        Filterstr = "StockNum NOT LIKE '-------'"

        'Get the Temp Row Collection as a DR() Arrary with a Filter String and the Sort Order
        tmpDR = PrintInvDT.Select(Filterstr, SortOrder)

        ' Clone copies only the schema, giving an empty table with the same columns to fill in
        ' sorted order.
        tmpDt = PrintInvDT.Clone()

        'Get the Collections fromthe DR arrary and DT Pointer
        tmpNewDT = tmpDt.Rows

        ' An upper bound of -1 means no rows passed the filter, so nothing is printed and the
        ' button is restored.
        If tmpDR.GetUpperBound(0) = -1 Then
            Me.Cursor = Cursors.Default
            PrintCmd.Enabled = True
            Exit Sub
        End If

        'Go Thrue Arry and Add Rows into Datatable
        For j As Integer = 0 To tmpDR.GetUpperBound(0)
            tmpNewDR = tmpDt.NewRow()

            tmpNewDR.Item("StockNum") = tmpDR(j).Item("StockNum")
            tmpNewDR.Item("ManfPartNum") = tmpDR(j).Item("ManfPartNum")
            tmpNewDR.Item("PartDescription") = tmpDR(j).Item("PartDescription")
            tmpNewDR.Item("QtyInStock") = tmpDR(j).Item("QtyInStock")
            tmpNewDR.Item("UnitCost") = tmpDR(j).Item("UnitCost")
            tmpNewDR.Item("TotalCost") = tmpDR(j).Item("TotalCost")
            tmpNewDR.Item("WarehouseNum") = tmpDR(j).Item("WarehouseNum")
            tmpNewDR.Item("Reason") = tmpDR(j).Item("Reason")
            tmpNewDR.Item("BinLocation") = tmpDR(j).Item("BinLocation")
            tmpNewDR.Item("AccountName") = tmpDR(j).Item("AccountName")
            tmpNewDR.Item("LeadTime") = tmpDR(j).Item("LeadTime")
            tmpNewDT.Add(tmpNewDR)

        Next
        tmpDt.AcceptChanges()
        ' The print form takes its rows from this global table rather than from PrintInvDT.
        GlobalS.PrintDt = tmpDt
        print.Show()
        Me.Cursor = Cursors.Default
        PrintCmd.Enabled = True
    End Sub


    Private Sub CaculateInventoryFrm_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' F1 on this form opens the web help page for inventory cost calculation through gotoweb.
        gotoweb("http://www.brightfield.example/HtmlHelpFiles/Calculate-Inventory-Cost.htm")
    End Sub
End Class
