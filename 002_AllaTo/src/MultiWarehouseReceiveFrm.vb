' Form for splitting one purchase-order line's receipt across all warehouses. On load, it builds
' the shared PrintDt table with one row per warehouse, filling in each bin location from the stock
' item's inventory row, and binds the table to the grid. Grid events re-total the entered
' quantities into GlobalTotalQtyToRecieve and the remaining-quantity label. ReceiveCmd_Click then
' passes PrintDt and the warehouse count to the inventory and purchase receive calls. Closing the
' form sets CancelFlag from whether a receive happened, then disposes the form.
Option Strict Off
Option Explicit On
Friend Class MultiWarehouseReceiveFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set only after the user confirms a receive; the Closed handler turns it into CancelFlag.
    ''' </summary>
    Private ReceivedFlag As Boolean
    ''' <summary>
    ''' Row count of WarehouseNames at load; the grid handlers treat PrintDt rows beyond this as an
    ''' unwanted extra row.
    ''' </summary>
    Private NumberOfWarehouses As Integer

    Public Sub New()
        MyBase.New()
        ' The first instance becomes the shared default when it is built through DefInstance or
        ' when this form's type declares the entry point; a failed entry-point lookup is ignored.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        InitializeComponent()
    End Sub

#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As MultiWarehouseReceiveFrm
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As MultiWarehouseReceiveFrm
		Get
			' A disposed form is replaced, so after Closed disposes it, the next access builds a
			' fresh form that runs Load again.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New MultiWarehouseReceiveFrm()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region 

    Private Sub MultiWarehouseReceiveFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim WarehouseInfo As New VIC.WareHouseInfo
        Dim InventoryInfo As New VIC.InventoryInfo
        Dim Ds As DataSet
        Dim Dr As DataRow
        Dim Drc As DataRowCollection

        ReceivedFlag = False

        StockNumLbl.Text = GlobalStockNum
        ManfPartNumLbl.Text = GlobalManfPartNum
        PurchaseOrderNumLbl.Text = GlobalPurchaseOrderNum
        PurchaseOrderQtyLbl.Text = GlobalPurchaseOrderQty
        PartDescriptionLbl.Text = GlobalPartDescription
        PurchaseCommentsTxt.Text = GlobalPurchaseComments

        ' PrintDt is reset on every load, so rows from an earlier form instance do not carry over.
        PrintDt = WarehouseInfo.CreateBlankMultiReceive
        Drc = PrintDt.Rows

        Dim DsWareHouse As DataSet = WarehouseInfo.LoadWarehouseDataset()
        NumberOfWarehouses = DsWareHouse.Tables("WarehouseNames").Rows.Count

        Ds = InventoryInfo.GetInfo(GlobalStockNum)

        Dim KLoop As Integer

        ' Rows follow WarehouseNames order, and the grid handlers rely on row index KLoop - 1
        ' matching that order.
        For KLoop = 1 To DsWareHouse.Tables("WarehouseNames").Rows.Count

            Dr = PrintDt.NewRow

            Dr.Item("WareHouseNum") = DsWareHouse.Tables("WarehouseNames").Rows(KLoop - 1).Item("WareHouseNum")

            If Ds.Tables("Inventory").Rows().Count > 0 Then
                Dr.Item("RecvQty") = 0
                ' The inventory column name is built per warehouse; for warehouse number "W1" it
                ' reads column "W1BinLocation", and a null there leaves BinLocation unset.
                If Not CheckNull(Ds.Tables("Inventory").Rows(0).Item(DsWareHouse.Tables("WarehouseNames").Rows(KLoop - 1).Item("WareHouseNum") + "BinLocation")) Then
                    Dr.Item("BinLocation") = Ds.Tables("Inventory").Rows(0).Item(DsWareHouse.Tables("WarehouseNames").Rows(KLoop - 1).Item("WareHouseNum") + "BinLocation")
                End If
            Else
                Dr.Item("RecvQty") = 0
            End If

            Drc.Add(Dr)

        Next KLoop

        ' Marks the loaded rows Unchanged, so a later Delete of a row the grid appends removes
        ' only that new row.
        PrintDt.AcceptChanges()

        SetupGrid()

        QtyLeftToReceiveLbl.Text = GlobalTotalQtyNeedToReceive

    End Sub

    ''' <summary>
    ''' CancelFlag is False only when a receive was confirmed in this form; any other close sets it
    ''' True.
    ''' </summary>
    Private Sub MultiWarehouseReceiveFrm_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        If ReceivedFlag Then
            CancelFlag = False
            GoTo EventExitSub
        End If
        CancelFlag = True
EventExitSub:
        Me.Dispose()
    End Sub

    Private Sub ReceiveCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ReceiveCmd.Click

        Dim InventoryInfo As New VIC.InventoryInfo
        Dim PurchaseInfo As New VIC.PurchaseInfo

        Dim result As Microsoft.VisualBasic.MsgBoxResult
        Dim msg As Microsoft.VisualBasic.MsgBoxResult
        msg = MsgBoxResult.Yes

        result = MsgBox("Ok to Receive Line Item into Warehouse(s)", MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Stock #  " & StockNumLbl.Text & "  P.O.# " & PurchaseOrderNumLbl.Text)

        ' msg starts as Yes, so the second prompt only matters when the totals differ; with a
        ' LanguageFlag other than 0 or 1, no prompt is shown and msg stays Yes.
        If GlobalTotalQtyToRecieve <> GlobalTotalQtyNeedToReceive And result = MsgBoxResult.Yes Then

            If LanguageFlag = 0 Then
                msg = MsgBox("Total Qty to Receive is Different than the Total Quantity Needed to Receive", MsgBoxStyle.YesNo, "Is this Correct")
            End If
            If LanguageFlag = 1 Then
                msg = MsgBox("La Cantidad Total de Recibir, es que los diferentes Cantidad Total Requerido para Recibir", MsgBoxStyle.YesNo, "¿Es esto correcto")
            End If

        End If

        If result = MsgBoxResult.Yes And msg = MsgBoxResult.Yes Then
            ReceivedFlag = True
            ' Disabled before the receive calls, so one form can't receive the same line twice.
            ReceiveCmd.Enabled = False
            InventoryInfo.ReceiveMultiInventoryQty(StockNumLbl.Text, PrintDt, NumberOfWarehouses, ProgressBar1)
            PurchaseInfo.ReceiveMultiInfo(GlobalAutoNum, PrintDt, NumberOfWarehouses)
        End If

    End Sub

    Private Sub SetupGrid()

        Dim WarehouseColumnStyle As System.Windows.Forms.DataGridTextBoxColumn
        Dim ReceiveQtyColumnStyle As System.Windows.Forms.DataGridTextBoxColumn
        Dim BinLocationColumnStyle As System.Windows.Forms.DataGridTextBoxColumn

        Dim WarehouseTableStyle As New DataGridTableStyle

        ' The style only applies when PrintDt's table name matches this mapping name, and
        ' NavigateTo below uses the same name.
        WarehouseTableStyle.MappingName = "MultiReceive"
        WarehouseTableStyle.AlternatingBackColor = Color.FromName(CurrentAlternatingBackColor)

        WarehouseColumnStyle = New System.Windows.Forms.DataGridTextBoxColumn
        ReceiveQtyColumnStyle = New System.Windows.Forms.DataGridTextBoxColumn
        BinLocationColumnStyle = New System.Windows.Forms.DataGridTextBoxColumn

        With WarehouseColumnStyle
            .MappingName = "WareHouseNum"
            If LanguageFlag = 0 Then .HeaderText = "Warehouse #"
            If LanguageFlag = 1 Then .HeaderText = "Almacén  #"
            .Width = 245
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            ' Warehouse numbers are read-only; only the quantity and bin location columns take
            ' edits.
            .TextBox.Enabled = False
        End With

        With ReceiveQtyColumnStyle
            .MappingName = "RecvQty"
            If LanguageFlag = 0 Then .HeaderText = "Recv Qty"
            If LanguageFlag = 1 Then .HeaderText = "Rec Cant."
            .Width = 75
            .Alignment = HorizontalAlignment.Right
            .TextBox.Enabled = True
        End With

        With BinLocationColumnStyle
            .MappingName = "BinLocation"
            If LanguageFlag = 0 Then .HeaderText = "Bin Location"
            If LanguageFlag = 1 Then .HeaderText = "Localización"
            .Width = 200
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = True
        End With

        With WarehouseTableStyle.GridColumnStyles
            .Add(WarehouseColumnStyle)
            .Add(ReceiveQtyColumnStyle)
            .Add(BinLocationColumnStyle)
        End With

        ' Any exception from adding the style is swallowed, and the grid keeps whatever styles it
        ' already has.
        Try
            WarehouseGrid.TableStyles.Add(WarehouseTableStyle)
        Catch ex As Exception
        End Try

        ' With no warehouses, the grid is neither bound nor made visible.
        If PrintDt.Rows.Count > 0 Then
            With WarehouseGrid
                .DataSource = PrintDt

                ExpandAllRows(WarehouseGrid)
                .NavigateTo(0, "MultiReceive")
                .Visible = True
            End With
        End If

    End Sub

    Private Sub WarehouseGrid_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WarehouseGrid.CurrentCellChanged

        Dim TempSum As Integer
        Dim KLoop As Integer

        ' Drops the last row when the table holds more rows than warehouses, so that row is not
        ' summed.
        If PrintDt.Rows.Count > NumberOfWarehouses Then
            PrintDt.Rows(PrintDt.Rows.Count - 1).Delete()
        End If

        For KLoop = 1 To NumberOfWarehouses

            ' A cleared cell leaves DBNull, which the implicit Integer conversion cannot take,
            ' so it adds nothing to the sum.
            If Not IsDBNull(PrintDt.Rows(KLoop - 1).Item("RecvQty")) Then TempSum += PrintDt.Rows(KLoop - 1).Item("RecvQty")

        Next KLoop

        ' Example: with 10 needed and entries 4, 3 and a blank, TempSum is 7 and the label shows
        ' 3.
        QtyLeftToReceiveLbl.Text = GlobalTotalQtyNeedToReceive - TempSum

        ' ReceiveCmd_Click compares this total with GlobalTotalQtyNeedToReceive to decide whether
        ' to ask for confirmation.
        GlobalTotalQtyToRecieve = TempSum

        ' One colour marks a remaining quantity of zero or less, covering over-receipt; the other
        ' marks that something is still left to receive.
        If Val(QtyLeftToReceiveLbl.Text) < 1 Then
            QtyLeftToReceiveLbl.ForeColor = System.Drawing.ColorTranslator.FromOle(255)
        Else
            QtyLeftToReceiveLbl.ForeColor = System.Drawing.ColorTranslator.FromOle(32768)
        End If

    End Sub


    ''' <summary>
    ''' Repeats the CurrentCellChanged totalling, so an edit committed by leaving the grid still
    ''' updates the totals.
    ''' </summary>
    Private Sub WarehouseGrid_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles WarehouseGrid.Leave

        Dim TempSum As Integer
        Dim KLoop As Integer

        If PrintDt.Rows.Count > NumberOfWarehouses Then
            PrintDt.Rows(PrintDt.Rows.Count - 1).Delete()
        End If

        For KLoop = 1 To NumberOfWarehouses

            If Not IsDBNull(PrintDt.Rows(KLoop - 1).Item("RecvQty")) Then TempSum += PrintDt.Rows(KLoop - 1).Item("RecvQty")

        Next KLoop

        QtyLeftToReceiveLbl.Text = GlobalTotalQtyNeedToReceive - TempSum

        GlobalTotalQtyToRecieve = TempSum

        If Val(QtyLeftToReceiveLbl.Text) < 1 Then
            QtyLeftToReceiveLbl.ForeColor = System.Drawing.ColorTranslator.FromOle(255)
        Else
            QtyLeftToReceiveLbl.ForeColor = System.Drawing.ColorTranslator.FromOle(32768)
        End If

    End Sub

    ''' <summary>
    ''' Opens the help page for this form in place of standard Windows Forms help.
    ''' </summary>
    Private Sub MultiWarehouseReceiveFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        gotoweb("http://www.help.example/HtmlHelpFiles/Multi-Warehouse-Inventory-Receive-Information.htm")
    End Sub
End Class
