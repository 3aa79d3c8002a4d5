' Moves a quantity of one part's stock from a source warehouse to a destination warehouse. Load
' fills both warehouse combo boxes and checks the search option stored in
' GlobalS.CheckStockSearchIndex. A part's dataset then goes to DisplayStockScreen, which reads
' per-warehouse columns named by the selected warehouse number. Changing either combo fetches the
' part again by its stock number and redisplays it. TransferCmd_Click validates the input, asks
' for confirmation, performs the transfer, logs it as a requisition transaction and redisplays.
' DisplayStockScreen sets the shared GlobalS.NeedToClearFlag and ClearForm resets it, so a search
' option change clears the screen only after a part has been shown.
Option Strict Off
Option Explicit On

Imports AxMSCommLib
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class MultiWarehouseTransferFrm
    Inherits System.Windows.Forms.Form
#Region "Upgrade Support "
    ''' <summary>
    ''' Creates the shared form on first use, or again after it has been disposed, and returns it.
    ''' m_InitializingDefInstance is true only while the constructor runs.
    ''' </summary>
    Public Shared Property DefInstance() As MultiWarehouseTransferFrm
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New MultiWarehouseTransferFrm
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As MultiWarehouseTransferFrm)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' The event handlers read this flag through DefInstance rather than Me and return early while
    ''' it is true. Load sets it to false once the combos are filled.
    ''' </summary>
    Public Property IsInitializing() As Boolean
        Get
            IsInitializing = m_IsInitializing
        End Get
        Set(ByVal Value As Boolean)
            m_IsInitializing = Value
        End Set
    End Property
    ''' <summary>
    ''' Reads only row 0 of the "Inventory" table, so the dataset must hold at least one row.
    ''' Per-warehouse values come from columns named by the warehouse number plus a suffix. For
    ''' example, source "W1" reads "W1BinLocation", "W1QtyInStock", "W1ReOrderQty" and "W1MaxQty".
    ''' </summary>
    Public Sub DisplayStockScreen(ByRef DS As DataSet)
        Dim StockNum As String

        If GlobalS.CheckNull(DS.Tables("Inventory").Rows(0).Item("StockNum")) = False Then
            StockNum = DS.Tables("Inventory").Rows(0).Item("StockNum")
        Else
            StockNum = " "
        End If
        If GlobalS.CheckNull(DS.Tables("Inventory").Rows(0).Item("ManfPartNum")) = False Then
            ManfPartNumLbl.Text = DS.Tables("Inventory").Rows(0).Item("ManfPartNum")
        End If
        If GlobalS.CheckNull(DS.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
            PartDescriptionLbl.Text = DS.Tables("Inventory").Rows(0).Item("PartDescription")
        End If

        If GlobalS.CheckNull(DS.Tables("Inventory").Rows(0).Item("StockNum")) = False Then
            StockNumLbl.Text = DS.Tables("Inventory").Rows(0).Item("StockNum")
        End If
        ' A null bin location is shown as blank. The quantity columns below are formatted without
        ' a null check.
        If GlobalS.CheckNull(DS.Tables("Inventory").Rows(0).Item(SourceWarehouseCmb.Text & "BinLocation")) = False Then
            SourceBinLocationLbl.Text = DS.Tables("Inventory").Rows(0).Item(SourceWarehouseCmb.Text & "BinLocation")
        Else
            SourceBinLocationLbl.Text = ""
        End If
        ' The "########0" format prints a whole number without grouping, so 12.6 shows as 13.
        ' TransferCmd_Click later parses this label to check the available stock.
        SourceQtyInStockLbl.Text = VB6.Format(DS.Tables("Inventory").Rows(0).Item(SourceWarehouseCmb.Text & "QtyInStock"), "########0")
        SourceMinQtyLbl.Text = VB6.Format(DS.Tables("Inventory").Rows(0).Item(SourceWarehouseCmb.Text & "ReOrderQty"), "########0")
        SourceMaxLbl.Text = VB6.Format(DS.Tables("Inventory").Rows(0).Item(SourceWarehouseCmb.Text & "MaxQty"), "########0")
        ' Destination values appear, and the transfer controls are enabled, only once a
        ' destination is chosen. Until then TransferCmd stays disabled from ClearForm.
        If Len(Trim(DestinationWarehouseCmb.Text)) > 0 Then
            If GlobalS.CheckNull(DS.Tables("Inventory").Rows(0).Item(DestinationWarehouseCmb.Text & "BinLocation")) = False Then
                DestinationBinLocationLbl.Text = DS.Tables("Inventory").Rows(0).Item(DestinationWarehouseCmb.Text & "BinLocation")
            Else
                DestinationBinLocationLbl.Text = ""
            End If
            DestinationQtyInStockLbl.Text = VB6.Format(DS.Tables("Inventory").Rows(0).Item(DestinationWarehouseCmb.Text & "QtyInStock"), "########0")
            DestinationMinQty.Text = VB6.Format(DS.Tables("Inventory").Rows(0).Item(DestinationWarehouseCmb.Text & "ReOrderQty"), "########0")
            DestinationMaxQty.Text = VB6.Format(DS.Tables("Inventory").Rows(0).Item(DestinationWarehouseCmb.Text & "MaxQty"), "########0")

            TransferCmd.Enabled = True
            QtyToTransferTxt.Enabled = True
            QtyToTransferTxt.Visible = True
            QtyToTransferLbl.Visible = True
            QtyToTransferTxt.Visible = True
        End If

        SelectedPartFrame.Visible = True
        ' Marks the screen as holding a part, so the next search option change calls ClearForm
        ' first.
        GlobalS.NeedToClearFlag = True
    End Sub
    ''' <summary>
    ''' Re-reads the part whenever the destination changes, because the destination columns depend
    ''' on the selected warehouse number. DisplayStockScreen can then show them and enable the
    ''' transfer.
    ''' </summary>
    Private Sub DestinationWarehouseCmb_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DestinationWarehouseCmb.SelectedIndexChanged
        If DefInstance.IsInitializing Then
            Exit Sub
        End If
        'CALL THE SUB TO DISPLAY THE INFO ON THE SELECTED WAREHOUSE
        If StockNumLbl.Visible = False Then
            Exit Sub
        End If
        Dim X As DataSet
        Dim Inventory As New VIC.InventoryInfo
        ' Looks the part up again by the displayed stock number with the "Stock #" search type, so
        ' the figures are current rather than cached.
        X = Inventory.GetSingleInfo(StockNumLbl.Text, "Stock #", PoNumLst)
        DisplayStockScreen(X)
    End Sub
    ''' <summary>
    ''' Fills the warehouse lists, then picks the saved search option. Checking that option runs its
    ''' CheckedChanged handler, because IsInitializing is already false by then.
    ''' </summary>
    Private Sub MultiWarehouseTransferFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim Warehouse As New VIC.WareHouseInfo
        ' Only a MultiWarehouseFlag of 1 loads warehouses. With any other value both combos stay
        ' empty.
        If GlobalS.MultiWarehouseFlag = 1 Then
            'MULTI WAREHOUSE ENVIRONMENT
            Dim X As DataSet
            X = Warehouse.LoadWarehouseDataset()
            ' With no warehouse rows, the form shows a message in the current language and closes
            ' before it is usable.
            If X.Tables("WarehouseNames").Rows.Count = 0 Then
                If GlobalS.LanguageFlag = 0 Then
                    MsgBox("Must Add a Warehouse First" & vbCr & "Select Inventory then Add Warehouse", MsgBoxStyle.Critical, "No Warehouse Found")
                End If
                If GlobalS.LanguageFlag = 1 Then
                    MsgBox("Debes agregar un Almacén primero" & vbCr & "Seleccionar el inventario y después agregar el almacén", MsgBoxStyle.Critical, "Ningún almacén encontrado")
                End If
                DefInstance.Close()
                Exit Sub
            End If
            GlobalS.DoNotExecFlag = True
            Dim IndexVal As Integer
            ' The loop counter is 1-based while the rows are 0-based, hence IndexVal - 1. Three
            ' rows add indexes 0, 1 and 2 to both combos.
            For IndexVal = 1 To X.Tables("WarehouseNames").Rows.Count
                SourceWarehouseCmb.Items.Add(X.Tables("WarehouseNames").Rows(IndexVal - 1).Item("WareHouseNum"))
                DestinationWarehouseCmb.Items.Add(X.Tables("WarehouseNames").Rows(IndexVal - 1).Item("WareHouseNum"))
                'SET THE USERS WAREHOUSE TO THE FIRST ONE PICKED
                If X.Tables("WarehouseNames").Rows(IndexVal - 1).Item("WareHouseNum") = GlobalS.CurrentUserWarehouse Then
                    SourceWarehouseCmb.SelectedIndex = IndexVal - 1
                End If
            Next IndexVal

            GlobalS.DoNotExecFlag = False
        End If

        ' Cleared only after the combos are filled, so the selection changes made above are
        ' treated as initialization.
        DefInstance.IsInitializing = False

        ' Values 0 through 7 each check one option button. Any other value leaves none checked.
        If GlobalS.CheckStockSearchIndex = 0 Then
            ManfNumOpt.Checked = True
        End If
        If GlobalS.CheckStockSearchIndex = 1 Then
            StockNumOpt.Checked = True
        End If
        If GlobalS.CheckStockSearchIndex = 2 Then
            PartNameOpt.Checked = True
        End If
        If GlobalS.CheckStockSearchIndex = 3 Then
            ManfNameOpt.Checked = True
        End If
        If GlobalS.CheckStockSearchIndex = 4 Then
            CategoryOpt.Checked = True
        End If
        If GlobalS.CheckStockSearchIndex = 5 Then
            UsageLocationOpt.Checked = True
        End If
        If GlobalS.CheckStockSearchIndex = 6 Then
            SupplierNumOpt.Checked = True
        End If
        If GlobalS.CheckStockSearchIndex = 7 Then
            SupplierNameOpt.Checked = True
        End If

    End Sub
    ''' <summary>
    ''' Resets the part details and quantity entry and disables TransferCmd, so a new part and
    ''' destination must be chosen before another transfer.
    ''' </summary>
    Public Sub ClearForm()
        'THIS SUB WILL CLEAR THE FORM AND RESET THE COLORS TO WHAT THEY SHOULD BE
        StockNumLbl.Text = ""
        ManfPartNumLbl.Text = ""
        PartDescriptionLbl.Text = ""
        SelectedPartFrame.Visible = False
        SourceQtyInStockLbl.Text = ""
        SourceBinLocationLbl.Text = ""
        SourceMinQtyLbl.Text = ""
        SourceMaxLbl.Text = ""
        DestinationQtyInStockLbl.Text = ""
        DestinationBinLocationLbl.Text = ""
        DestinationMinQty.Text = ""
        DestinationMaxQty.Text = ""
        QtyToTransferTxt.Text = ""
        QtyToTransferLbl.Visible = True
        QtyToTransferTxt.Visible = True
        TransferCmd.Enabled = False

        Picture1.Visible = False

        NameLbl.Text = ""
        ' SearchLst1 is hidden only when one of these three options is checked. SearchLst is
        ' always shown again.
        If ManfNameOpt.Checked = True Or CategoryOpt.Checked = True _
        Or UsageLocationOpt.Checked = True Then
            SearchLst1.Visible = False
        End If

        SearchLst.Visible = True

        ' Pairs with DisplayStockScreen setting this flag, so the option handlers skip ClearForm
        ' when nothing is displayed.
        GlobalS.NeedToClearFlag = False
    End Sub
    ''' <summary>
    ''' Mirrors the destination handler. The source warehouse number selects which columns fill the
    ''' source labels, so the part is read again.
    ''' </summary>
    Private Sub SourceWarehouseCmb_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SourceWarehouseCmb.SelectedIndexChanged
        If DefInstance.IsInitializing Then
            Exit Sub
        End If
        'CALL THE SUB TO DISPLAY THE INFO ON THE SELECTED WAREHOUSE
        If StockNumLbl.Visible = False Then
            Exit Sub
        End If
        Dim X As DataSet
        Dim Inventory As New VIC.InventoryInfo
        X = Inventory.GetSingleInfo(StockNumLbl.Text, "Stock #", PoNumLst)
        DisplayStockScreen(X)

    End Sub
    ''' <summary>
    ''' Checks run in a fixed order: part selected, distinct warehouses, destination present,
    ''' quantity present, numeric, positive, and within source stock. The first failure shows a
    ''' message and exits.
    ''' </summary>
    Private Sub TransferCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles TransferCmd.Click
        'THIS SUBROUTINE WILL TRANSFER A QUANTITY OF PARTS FROM ONE WAREHOUSE
        'TO ANOTHER

        Dim X As DataSet
        Dim Inventory As New VIC.InventoryInfo
        Dim Result As MsgBoxResult
        Dim PartCost As Single
        Dim Part As Single
        Dim Requisition As New VIC.RequisitionInfo()
        Dim Purchase As New VIC.PurchaseInfo()


        ' Either an empty stock number or a hidden label counts as no part selected.
        If Len(Trim(StockNumLbl.Text)) = 0 Or StockNumLbl.Visible = False Then
            If GlobalS.LanguageFlag = 0 Then
                Result = MsgBox("Please Select a Part to Transfer", MsgBoxStyle.Critical, "No Part Selected")
            End If
            If GlobalS.LanguageFlag = 1 Then
                Result = MsgBox("Please Por favor, Seleccione una parte A Transferencia", MsgBoxStyle.Critical, "Ninguna parte seleccionados")
            End If
            Exit Sub
        End If
        ' This runs before the empty-destination check. With both combos empty the texts are
        ' equal, so the "same warehouse" message appears first.
        If SourceWarehouseCmb.Text = DestinationWarehouseCmb.Text Then
            If GlobalS.LanguageFlag = 0 Then
                Result = MsgBox("Cannot Transfer Inventory into the Same Warehouse", MsgBoxStyle.Critical, "Select a Different Destination Warehouse")
            End If
            If GlobalS.LanguageFlag = 1 Then
                Result = MsgBox("No se puede Transferencia de Inventario en la misma Almacén", MsgBoxStyle.Critical, "Seleccione un destino diferente de almacén")
            End If
            Exit Sub
        End If
        If Len(Trim(DestinationWarehouseCmb.Text)) = 0 Then
            If GlobalS.LanguageFlag = 0 Then
                Result = MsgBox("There is NO Destination Warehouse Selected", MsgBoxStyle.Critical, "Select a Destination Warehouse")
            End If
            If GlobalS.LanguageFlag = 1 Then
                Result = MsgBox("No hay almacén de destino seleccionados", MsgBoxStyle.Critical, "Seleccione un destino de almacén")
            End If
            Exit Sub
        End If
        'CHECK TO SEE IF ANY TEXT IS IN THE QTY TO TRANSFER TEXT FIELD
        If Len(Trim(QtyToTransferTxt.Text)) = 0 Then
            Result = MsgBox("Please Enter a Quantity", MsgBoxStyle.Critical, "Information Required")
            Exit Sub
        End If
        'CHECK FOR NON NUMERICS
        If IsNumeric(QtyToTransferTxt.Text) = False Then
            If GlobalS.LanguageFlag = 0 Then
                Result = MsgBox("Please Enter a Numeric Quantity", MsgBoxStyle.Critical, "Information Required")
            End If
            If GlobalS.LanguageFlag = 1 Then
                Result = MsgBox("Por favor, introduzca una cantidad numérica", MsgBoxStyle.Critical, "Información requirió")
            End If
            Exit Sub
        Else
            ' CInt rounds the entered text. "0.4" becomes 0 and is rejected here, while "2.6"
            ' becomes 3.
            If CInt(QtyToTransferTxt.Text) <= 0 Then
                If GlobalS.LanguageFlag = 0 Then
                    Result = MsgBox("Please Enter a Numeric Quantity Greater than Zero", MsgBoxStyle.Critical, "Information Required")
                End If
                If GlobalS.LanguageFlag = 1 Then
                    Result = MsgBox("Por favor, introduzca una cantidad numérica mayor que cero", MsgBoxStyle.Critical, "Información requirió")
                End If
                Exit Sub
            End If
        End If
        'CHECK TO SEE IF THERE IS ENOUGH IN THE SOURCE WAREHOUSE
        'TO TRANSFER
        If CInt(QtyToTransferTxt.Text) > CInt(SourceQtyInStockLbl.Text) Then
            Result = MsgBox("Insufficient Quantity In Source Warehouse", MsgBoxStyle.Critical, "Reduce Transfer Quantity")
            Exit Sub
        End If

        'ASK USER IF THEY ARE REALLY SURE
        If GlobalS.LanguageFlag = 0 Then
            ' Style 4 is Yes/No, and the title carries the summary, for example "Transfer 5 Units
            ' From W1 To W2". Only a Yes answer proceeds. If LanguageFlag is neither 0 nor 1,
            ' Result keeps its default and nothing is transferred.
            Result = MsgBox("Ok to Transfer", 4, "Transfer " & QtyToTransferTxt.Text & " Units From " & SourceWarehouseCmb.Text & " To " & DestinationWarehouseCmb.Text)
        End If
        If GlobalS.LanguageFlag = 1 Then
            Result = MsgBox("Ok A Transferencia", 4, "Transferencia " & QtyToTransferTxt.Text & " Unidades Desde " & SourceWarehouseCmb.Text & " To " & DestinationWarehouseCmb.Text)
        End If
        If Result = MsgBoxResult.Yes Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            'TRANSFER IT FROM 1 TO THE OTHER
            Inventory.InventoryWarehouseTransfer(StockNumLbl.Text, SourceWarehouseCmb.Text, DestinationWarehouseCmb.Text, CInt(QtyToTransferTxt.Text))
            ' Fetched after the transfer so the refreshed screen and the logged selling price
            ' reflect the new stock levels.
            X = Inventory.GetSingleInfo(StockNumLbl.Text, "Stock #", PoNumLst)

            'CHECK TO SEE IF ANY VALUES EXIST BEFORE GOING ANY FURTHER
            'CHECK THE TRANSACTION BUFFER TO GET AN OLD COST VALUE
            PartCost = Purchase.GetItemCost(StockNumLbl.Text)
            ' Part stays 0 when no inventory row comes back, and is then logged as 0.
            If X.Tables("Inventory").Rows.Count > 0 Then
                Part = X.Tables("Inventory").Rows(0).Item("OemSellingPrice")
            End If

            ' Logs the move under the source warehouse, with the quantity, the current user, the
            ' cost from Purchase.GetItemCost and the selling price.
            Requisition.LogTransaction(StockNumLbl.Text, "Warehouse Transfer", "Transfer To " & DestinationWarehouseCmb.Text, ManfPartNumLbl.Text, GlobalS.CurrentUser, CInt(QtyToTransferTxt.Text), SourceWarehouseCmb.Text, "", PartCost, Part)

            ' DisplayStockScreen re-enables the transfer controls, so the three lines after it
            ' must follow it to leave them disabled. The user must change a warehouse before the
            ' next transfer.
            DisplayStockScreen(X)
            TransferCmd.Enabled = False
            QtyToTransferTxt.Visible = False
            QtyToTransferLbl.Visible = False
            QtyToTransferTxt.Text = ""
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Radio buttons raise CheckedChanged both for the button being unchecked and for the one being
    ''' checked, so only the newly checked sender acts. The Checked read is late-bound under Option
    ''' Strict Off. This handler also hides Picture1.
    ''' </summary>
    Private Sub ManfNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ManfNumOpt.CheckedChanged
        If DefInstance.IsInitializing Then
            Exit Sub
        End If
        If eventSender.Checked Then
            ' Clears the previous part only if one was displayed, then resets the entry box for a
            ' new search.
            If GlobalS.NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            RefineCmd.Visible = False
            Picture1.Visible = False
            DoubleClickLbl.Visible = False
            EnterTxt.Focus()
        End If
    End Sub
    Private Sub StockNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StockNumOpt.CheckedChanged
        If DefInstance.IsInitializing Then
            Exit Sub
        End If
        If eventSender.Checked Then
            If GlobalS.NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            DoubleClickLbl.Visible = False
            RefineCmd.Visible = False
            EnterTxt.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Unlike the other options, this one shows RefineCmd.
    ''' </summary>
    Private Sub PartNameOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PartNameOpt.CheckedChanged
        If DefInstance.IsInitializing Then
            Exit Sub
        End If
        If eventSender.Checked Then
            If GlobalS.NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            RefineCmd.Visible = True
            Picture1.Visible = False
            DoubleClickLbl.Visible = False
            EnterTxt.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Together with CategoryOpt and UsageLocationOpt, this is one of the options whose checked
    ''' state makes ClearForm hide SearchLst1.
    ''' </summary>
    Private Sub ManfNameOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ManfNameOpt.CheckedChanged
        If DefInstance.IsInitializing Then
            Exit Sub
        End If
        If eventSender.Checked Then
            If GlobalS.NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            RefineCmd.Visible = False
            DoubleClickLbl.Visible = False
            EnterTxt.Focus()
        End If
    End Sub
    Private Sub CategoryOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CategoryOpt.CheckedChanged
        If DefInstance.IsInitializing Then
            Exit Sub
        End If
        If eventSender.Checked Then
            If GlobalS.NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            RefineCmd.Visible = False
            SearchLst.Visible = False
            SearchLst1.Visible = False
            DoubleClickLbl.Visible = False
            EnterTxt.Focus()
        End If
    End Sub
    Private Sub UsageLocationOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UsageLocationOpt.CheckedChanged
        If DefInstance.IsInitializing Then
            Exit Sub
        End If
        If eventSender.Checked Then
            If GlobalS.NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            RefineCmd.Visible = False
            SearchLst.Visible = False
            SearchLst1.Visible = False
            DoubleClickLbl.Visible = False
            EnterTxt.Focus()
        End If
    End Sub
    Private Sub SupplierNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SupplierNumOpt.CheckedChanged
        If DefInstance.IsInitializing Then
            Exit Sub
        End If
        If eventSender.Checked Then
            If GlobalS.NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            RefineCmd.Visible = False
            DoubleClickLbl.Visible = False
            EnterTxt.Focus()
        End If
    End Sub
    Private Sub SupplierNameOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SupplierNameOpt.CheckedChanged
        If DefInstance.IsInitializing Then
            Exit Sub
        End If
        If eventSender.Checked Then
            If GlobalS.NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            RefineCmd.Visible = False
            SearchLst.Visible = False
            SearchLst1.Visible = False
            DoubleClickLbl.Visible = False
            EnterTxt.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Has no Handles clause, unlike the other option handlers, but its body follows the same
    ''' clear-and-reset pattern.
    ''' </summary>
    Private Sub BinLocationOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If DefInstance.IsInitializing Then
            Exit Sub
        End If
        'THIS EVENT HANDLES A CHANGE REQUEST
        If eventSender.Checked Then
            If GlobalS.NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst1.Visible = False
            SearchLst.Visible = False
            RefineCmd.Visible = False
            DoubleClickLbl.Visible = False
            EnterTxt.Focus()
        End If
    End Sub

End Class
