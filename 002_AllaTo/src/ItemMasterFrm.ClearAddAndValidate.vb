' Manages the item-entry fields of the item master form and the two-step Add workflow that saves a
' new item. The Add button's caption is the only mode flag: the first click unlocks and clears the
' fields, and the second validates them, saves them, and locks them again. Saving goes through
' AddPurchaseItem, which takes the next number from LastNumInfo and formats it as a "PH-" purchase
' number. It then records the item as a purchase, with per-warehouse stock data added when
' MultiWarehouseFlag is 1. CheckForAllGoodData must succeed before saving, because it both rejects
' missing required fields and rewrites the text that AddPurchaseItem and the grid lookup later
' read. After a save the grid is reloaded in the current sort order and the new item's row is
' selected.
Option Strict Off
Option Explicit On

Partial Friend Class ItemMasterFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the shared form instance and creates a new one when none exists or the old one has
    ''' been disposed, so closing the form does not leave callers with a dead reference.
    ''' m_InitializingDefInstance is True only while the constructor runs, which lets other code
    ''' tell that construction is in progress.
    ''' </summary>
    Public Shared Property DefInstance() As ItemMasterFrm
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New ItemMasterFrm()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As ItemMasterFrm)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes m_IsInitializing, with no other logic.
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
    ''' Resets every entry field to its blank or default value. The supplier and category combos get
    ''' a single space, not an empty string, but CheckForAllGoodData trims the text, so that space
    ''' still counts as "no supplier". SubCategoryCmb is left as it is.
    ''' </summary>
    Public Sub ClearTxt()
        NonInvItemChk.Checked = False
        SupplierNameCmb.Text = " "
        VendorInternalPartNumTxt.Text = ""
        CategoryCmb.Text = " "
        PartDescriptionTxt.Text = ""
        ManfNameCmb.Text = ""
        PartDateCodeTxt.Text = ""
        CycleCountCodeTxt.Text = ""
        StockNumTxt.Text = ""
        ManfPartNumTxt.Text = ""
        RevNumTxt.Text = ""
        BinLocationTxt.Text = ""
        UsageLocationTxt.Text = ""
        QtyInStockTxt.Text = "0"
        ' The zero format follows UnitCostDecimalPlaces. For example, 3 gives "0.000". Any value
        ' other than 2, 3 or 4 matches no line, so the previous unit cost text stays.
        If UnitCostDecimalPlaces = 2 Then UnitCostTxt.Text = "0.00"
        If UnitCostDecimalPlaces = 3 Then UnitCostTxt.Text = "0.000"
        If UnitCostDecimalPlaces = 4 Then UnitCostTxt.Text = "0.0000"
        SellPriceTxt.Text = "0.00"
        MarkedUpSellPriceTxt.Text = "0.00"
        Price1Txt.Text = "0.00"
        Price2Txt.Text = "0.00"
        Price3Txt.Text = "0.00"
        Price4Txt.Text = "0.00"
        Price5Txt.Text = "0.00"
        Price6Txt.Text = "0.00"
        CustomTxt1.Text = ""
        CustomTxt2.Text = ""
        CustomTxt3.Text = ""
        CustomTxt4.Text = ""
        ReOrderQtyTxt.Text = "0"
        ' The default maximum is 999999, the same default that CheckForAllGoodData writes back
        ' when the box is not numeric.
        MaxTxt.Text = "999999"
        CommentsRTxt.Text = ""
        Picture1.Visible = False
    End Sub
    Public Sub DeletePoLastItemNum(ByVal PoNum As String)
    End Sub
    Public Sub DeleteSecondSource(ByVal StockNum As String)
    End Sub
    Public Sub DeleteRequsitionInfo(ByVal StockNum As String)
    End Sub
    Public Sub DeleteInvUpdateInfo(ByVal StockNum As String)
    End Sub
    Public Sub DeleteListOfPartsInfo(ByVal StockNum As String)
    End Sub
    Public Sub DeleteDrawingInfo(ByVal StockNum As String)
    End Sub
    ''' <summary>
    ''' Disable All Text Boxes
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub DisableTxt()

        ' Locks the fields for browsing without clearing their contents. Text boxes become
        ' ReadOnly and combos are disabled, and all of them get a white background, which undoes
        ' the edit-mode colours set by EnableTxt.
        NonInvItemChk.Enabled = False
        SupplierNameCmb.Enabled = False
        SupplierNameCmb.BackColor = System.Drawing.Color.White
        VendorInternalPartNumTxt.ReadOnly = True
        VendorInternalPartNumTxt.BackColor = System.Drawing.Color.White
        CategoryCmb.Enabled = False
        CategoryCmb.BackColor = System.Drawing.Color.White
        SubCategoryCmb.Enabled = False
        SubCategoryCmb.BackColor = System.Drawing.Color.White
        PartDescriptionTxt.ReadOnly = True
        PartDescriptionTxt.BackColor = System.Drawing.Color.White
        ' Switching the manufacturer combo to DropDownList stops it from accepting typed text.
        ' EnableTxt switches it back to DropDown so a new manufacturer name can be typed.
        ManfNameCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ManfNameCmb.Enabled = False
        ManfNameCmb.BackColor = System.Drawing.Color.White
        PartDateCodeTxt.ReadOnly = True
        PartDateCodeTxt.BackColor = System.Drawing.Color.White
        CycleCountCodeTxt.ReadOnly = True
        CycleCountCodeTxt.BackColor = System.Drawing.Color.White
        StockNumTxt.ReadOnly = True
        ' The get-new-number button is hidden whenever the fields are locked. EnableTxt or
        ' AddCmd_Click shows it again.
        GetNewNumberCmd.Visible = False
        StockNumTxt.BackColor = System.Drawing.Color.White
        ManfPartNumTxt.ReadOnly = True
        ManfPartNumTxt.BackColor = System.Drawing.Color.White
        RevNumTxt.ReadOnly = True
        RevNumTxt.BackColor = System.Drawing.Color.White
        BinLocationTxt.ReadOnly = True
        BinLocationTxt.BackColor = System.Drawing.Color.White
        UsageLocationTxt.ReadOnly = True
        UsageLocationTxt.BackColor = System.Drawing.Color.White
        QtyInStockTxt.ReadOnly = True
        QtyInStockTxt.BackColor = System.Drawing.Color.White
        UnitCostTxt.ReadOnly = True
        UnitCostTxt.BackColor = System.Drawing.Color.White
        SellPriceTxt.ReadOnly = True
        SellPriceTxt.BackColor = System.Drawing.Color.White
        MarkedUpSellPriceTxt.ReadOnly = True
        MarkedUpSellPriceTxt.BackColor = System.Drawing.Color.White
        Price1Txt.ReadOnly = True
        Price1Txt.BackColor = System.Drawing.Color.White
        Price2Txt.ReadOnly = True
        Price2Txt.BackColor = System.Drawing.Color.White
        Price3Txt.ReadOnly = True
        Price3Txt.BackColor = System.Drawing.Color.White
        Price4Txt.ReadOnly = True
        Price4Txt.BackColor = System.Drawing.Color.White
        Price5Txt.ReadOnly = True
        Price5Txt.BackColor = System.Drawing.Color.White
        Price6Txt.ReadOnly = True
        Price6Txt.BackColor = System.Drawing.Color.White
        CustomTxt1.ReadOnly = True
        CustomTxt2.ReadOnly = True
        CustomTxt3.ReadOnly = True
        CustomTxt4.ReadOnly = True
        CustomTxt1.BackColor = System.Drawing.Color.White
        CustomTxt2.BackColor = System.Drawing.Color.White
        CustomTxt3.BackColor = System.Drawing.Color.White
        CustomTxt4.BackColor = System.Drawing.Color.White
        ReOrderQtyTxt.ReadOnly = True
        ReOrderQtyTxt.BackColor = System.Drawing.Color.White
        MaxTxt.ReadOnly = True
        MaxTxt.BackColor = System.Drawing.Color.White
        CommentsRTxt.ReadOnly = True
        CommentsRTxt.BackColor = System.Drawing.Color.White
    End Sub
    ''' <summary>
    ''' Enable All TextBoxes
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub EnableTxt()

        ' When AutoStockNum is 1, the stock number is meant to come from GetNewNumberCmd, so the
        ' box stays read-only. Otherwise it is typed in and coloured like the other required
        ' fields. AddCmd_Click then overrides both branches and makes the box editable, with the
        ' button visible.
        If AutoStockNum = 1 Then
            GetNewNumberCmd.Visible = True
            StockNumTxt.ReadOnly = True
        Else
            GetNewNumberCmd.Visible = False
            StockNumTxt.ReadOnly = False
            StockNumTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        End If

        ' PaleGoldenrod is given to exactly the fields that CheckForAllGoodData either requires
        ' (supplier, stock number, manufacturer part number) or forces to a number (quantity,
        ' costs, prices, reorder and max). LightYellow marks the optional free-text fields.
        NonInvItemChk.Enabled = True
        SupplierNameCmb.Enabled = True
        SupplierNameCmb.BackColor = System.Drawing.Color.PaleGoldenrod
        VendorInternalPartNumTxt.ReadOnly = False
        VendorInternalPartNumTxt.BackColor = System.Drawing.Color.LightYellow
        CategoryCmb.Enabled = True
        CategoryCmb.BackColor = System.Drawing.Color.LightYellow
        SubCategoryCmb.Enabled = True
        SubCategoryCmb.BackColor = System.Drawing.Color.LightYellow
        PartDescriptionTxt.ReadOnly = False
        PartDescriptionTxt.BackColor = System.Drawing.Color.LightYellow
        ManfNameCmb.BackColor = System.Drawing.Color.LightYellow
        ManfNameCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        ManfNameCmb.Enabled = True
        PartDateCodeTxt.ReadOnly = False
        PartDateCodeTxt.BackColor = System.Drawing.Color.LightYellow
        CycleCountCodeTxt.ReadOnly = False
        CycleCountCodeTxt.BackColor = System.Drawing.Color.LightYellow
        ManfPartNumTxt.ReadOnly = False
        ManfPartNumTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        RevNumTxt.ReadOnly = False
        RevNumTxt.BackColor = System.Drawing.Color.LightYellow
        BinLocationTxt.ReadOnly = False
        BinLocationTxt.BackColor = System.Drawing.Color.LightYellow
        UsageLocationTxt.ReadOnly = False
        UsageLocationTxt.BackColor = System.Drawing.Color.LightYellow
        QtyInStockTxt.ReadOnly = False
        QtyInStockTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        UnitCostTxt.ReadOnly = False
        UnitCostTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        SellPriceTxt.ReadOnly = False
        SellPriceTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        MarkedUpSellPriceTxt.ReadOnly = False
        MarkedUpSellPriceTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        Price1Txt.ReadOnly = False
        Price1Txt.BackColor = System.Drawing.Color.PaleGoldenrod
        Price2Txt.ReadOnly = False
        Price2Txt.BackColor = System.Drawing.Color.PaleGoldenrod
        Price3Txt.ReadOnly = False
        Price3Txt.BackColor = System.Drawing.Color.PaleGoldenrod
        Price4Txt.ReadOnly = False
        Price4Txt.BackColor = System.Drawing.Color.PaleGoldenrod
        Price5Txt.ReadOnly = False
        Price5Txt.BackColor = System.Drawing.Color.PaleGoldenrod
        Price6Txt.ReadOnly = False
        Price6Txt.BackColor = System.Drawing.Color.PaleGoldenrod
        CustomTxt1.ReadOnly = False
        CustomTxt2.ReadOnly = False
        CustomTxt3.ReadOnly = False
        CustomTxt4.ReadOnly = False
        CustomTxt1.BackColor = System.Drawing.Color.LightYellow
        CustomTxt2.BackColor = System.Drawing.Color.LightYellow
        CustomTxt3.BackColor = System.Drawing.Color.LightYellow
        CustomTxt4.BackColor = System.Drawing.Color.LightYellow
        ReOrderQtyTxt.ReadOnly = False
        ReOrderQtyTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        MaxTxt.ReadOnly = False
        MaxTxt.BackColor = System.Drawing.Color.PaleGoldenrod
        CommentsRTxt.ReadOnly = False
        CommentsRTxt.BackColor = System.Drawing.Color.LightYellow
    End Sub
    ''' <summary>
    ''' Opens the category editor modally. The category list is refilled only after the dialog
    ''' closes, so any categories added there show up in CategoryCmb straight away.
    ''' </summary>
    Private Sub AddCategoryCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddCategoryCmd.Click
        CategoryFrm.DefInstance.ShowDialog()
        FillCategoryCmb()
    End Sub
    ''' <summary>
    ''' Handles both steps of adding an item, choosing the step by the button's current caption in
    ''' English or Spanish. Any other caption matches neither branch, and the click does nothing.
    ''' </summary>
    Private Sub AddCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddCmd.Click
        Dim InventoryInfo1 As New VIC.InventoryInfo
        Dim StockNumStr As String
        Dim StockNumSel As String
        Dim RowNumber As Integer 'This is to find where we are in the DB grid after an edit was made
        Dim Rows() As DataRow
        ' First step: the other commands, the grid and the search and sort frames are disabled, so
        ' the only way out of add mode is the second click.
        If AddCmd.Text = "Add" Or AddCmd.Text = "Añadir" Then ' we are going to add an Item 
            If LanguageFlag = 0 Then AddCmd.Text = "Done"
            If LanguageFlag = 1 Then AddCmd.Text = "Completo"
            EditCmd.Enabled = False
            DeleteCmd.Enabled = False
            DBGrid1.Enabled = False
            SearckByFrame.Enabled = False
            SortByFrame.Enabled = False
            EnterTxt.Enabled = False
            ' EnableTxt runs before the overrides below. Those overrides make the stock number box
            ' editable and the number button visible whatever AutoStockNum is.
            EnableTxt()
            ClearTxt()
            AddNewVendorCmd.Visible = True
            AddCategoryCmd.Visible = True
            GetNewNumberCmd.Visible = True
            StockNumTxt.ReadOnly = False
            StockNumTxt.BackColor = System.Drawing.Color.PaleGoldenrod
            SupplierNameCmb.Focus()
            SetUnitsCmd.Enabled = True
            ' A new item starts with "Each" as its inventory unit. SetUnitsCmd is enabled only
            ' while adding.
            InventoryUnitsLbl.Text = "Each"


        ElseIf AddCmd.Text = "Done" Or AddCmd.Text = "Completo" Then ' we are finished and want to write the info to the DB
            ' If validation fails, the method returns while still in Done mode, with the fields
            ' editable, so the user can correct them and click again.
            If CheckForAllGoodData() = False Then Exit Sub
            ' The stock number is read only after CheckForAllGoodData has run, because validation
            ' may have rewritten it character by character. That rewritten value is the one that
            ' was saved and the one searched for below.
            StockNumStr = StockNumTxt.Text 'get just added item to highliten in the DB grid
            AddPurchaseItem()
            If LanguageFlag = 0 Then AddCmd.Text = "Add"
            If LanguageFlag = 1 Then AddCmd.Text = "Añadir"
            EditCmd.Enabled = True
            DeleteCmd.Enabled = True
            DBGrid1.Enabled = True
            SearckByFrame.Enabled = True
            SortByFrame.Enabled = True
            EnterTxt.Enabled = True
            DisableTxt()
            AddNewVendorCmd.Visible = False
            AddCategoryCmd.Visible = False
            'update current dataset to show new items
            If SortByStockNumOpt.Checked = True Then
                Cursor = Cursors.WaitCursor
                InventoryDs = InventoryInfo1.GetAllInventoryInfo()
                SetupGrid()
                DisplayInventoryInfo()
                Cursor = Cursors.Default
            End If
            If SortByManfPartNumOpt.Checked = True Then
                Cursor = Cursors.WaitCursor
                InventoryDs = InventoryInfo1.GetAllInventoryInfo_SortByManfPartNum()
                SetupGrid()
                DisplayInventoryInfo()
                Cursor = Cursors.Default
            End If
            If SortByCategoryOpt.Checked = True Then
                Cursor = Cursors.WaitCursor
                InventoryDs = InventoryInfo1.GetAllInventoryInfo_SortByCategory()
                SetupGrid()
                DisplayInventoryInfo()
                Cursor = Cursors.Default
            End If

            Cursor = Cursors.WaitCursor
            ' The LIKE filter has no wildcard added, so it matches the saved stock number as a
            ' whole. For example, "AB12" builds the filter StockNum LIKE 'AB12'.
            StockNumSel = "StockNum LIKE '" & StockNumStr & "'"
            Rows = InventoryDs.Tables("Inventory").Select(StockNumSel, "StockNum")
            ' An upper bound of -1 means Select returned no rows. 0 or more means at least one
            ' match, and the first match is the one used.
            If Rows.GetUpperBound(0) > -1 Then ' then we found something 
                ' Sorting the default view by AutoNumber lets Find locate the row by that key.
                ' Find returns the row's position in the sorted view, or -1 when the key is
                ' absent, and that position is used directly as the grid's row index.
                InventoryDs.Tables("Inventory").DefaultView.Sort = "AutoNumber"
                RowNumber = InventoryDs.Tables("Inventory").DefaultView.Find(Rows(0)("AutoNumber"))
                If RowNumber > -1 Then ' then we found something ' highlite same info
                    DBGrid1.CurrentRowIndex = RowNumber
                End If
            End If
            Cursor = Cursors.Default
            SetUnitsCmd.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Saves the form's item as a purchase record under a new "PH-" number and, in multi-warehouse
    ''' mode, also stores the reorder level, maximum and bin quantity for the selected warehouse. It
    ''' relies on CheckForAllGoodData having already run, since it converts the quantity boxes with
    ''' CInt.
    ''' </summary>
    Public Sub AddPurchaseItem()
        Dim POInfo As New VIC.PurchaseInfo '  Class to Save POInfo
        Dim InventoryInfo1 As New VIC.InventoryInfo
        Dim LastNumInfo1 As New VIC.LastNumInfo ' Custom Class to Get and Set Last info On VIC Purchase Order Program
        Dim TmpCounter As Integer
        Dim InvoiceChk As New CheckBox

        ' The checkbox is never placed on the form. It only carries a checked state into
        ' AddEditInvoiceNum.
        InvoiceChk.Checked = True
        ' The counter is read and advanced in one call, so each saved item takes the next number.
        TmpCounter = LastNumInfo1.GetAndIncrementLastPONum

        'Used to Add PH-00000 to items so newest are right on the top of the PO reports
        Select Case TmpCounter
            ' The counter is padded to six digits after "PH-". For example, 42 falls in the "<
            ' 100" case and gives "PH-000042", and 123456 gives "PH-123456". A counter of 1000000
            ' or more matches no case, so TmpPoNum keeps its previous value.
            Case Is < 10
                TmpPoNum = "PH-00000" & TmpCounter
            Case Is < 100
                TmpPoNum = "PH-0000" & TmpCounter
            Case Is < 1000
                TmpPoNum = "PH-000" & TmpCounter
            Case Is < 10000
                TmpPoNum = "PH-00" & TmpCounter
            Case Is < 100000
                TmpPoNum = "PH-0" & TmpCounter
            Case Is < 1000000
                TmpPoNum = "PH-" & TmpCounter
        End Select

        ' LoadInfoAry runs before AddNewPoInfo, which then receives InfoAry together with the
        ' form's purchase and inventory unit settings.
        LoadInfoAry()
        Dim ExtendedPrice As Single
        Dim POTotal As Single
        With POInfo
            ' AddNewPoInfo returns the purchase total. UpdatePOTotal then stores that total under
            ' TmpPoNum with an extended price of 0, and the record is labelled "Item Master"
            ' through AddEditInvoiceNum.
            POTotal = .AddNewPoInfo(InfoAry, True, True, 1, Me.PurchaseUnits, Me.InventoryUnits, Me.Purchase_InventoryUnits)
            ExtendedPrice = 0
            .UpdatePOTotal(TmpPoNum, POTotal, 1, ExtendedPrice)
            .AddEditInvoiceNum(TmpPoNum, "Item Master", InvoiceChk)
            ' Per-warehouse data is written only when MultiWarehouseFlag is 1, and it is keyed by
            ' the stock number, the selected warehouse and the bin location.
            If MultiWarehouseFlag = 1 Then
                ' These guards keep CInt from failing on non-numeric text. CInt rounds numeric
                ' text, so a reorder quantity of "2.5" is stored as 2 (ties round to even).
                If Not IsNumeric(ReOrderQtyTxt.Text) Then ReOrderQtyTxt.Text = "0"
                If Not IsNumeric(MaxTxt.Text) Then MaxTxt.Text = "9999999"

                'update the ReOrder and Max info for this partnumber
                InventoryInfo1.SetMultiMinMax1(StockNumTxt.Text, WarehouseCmb.Text, CInt(ReOrderQtyTxt.Text), CInt(MaxTxt.Text), BinLocationTxt.Text)

                'update qty in bin location
                InventoryInfo1.ReceiveMultiInventoryQty1(StockNumTxt.Text, WarehouseCmb.Text, BinLocationTxt.Text, CInt(QtyInStockTxt.Text))
            End If
        End With
    End Sub
    ''' <summary>
    ''' Returns False on the first missing required field, in the order supplier, then manufacturer
    ''' part number, then stock number. It shows a message and moves focus to that field.
    ''' Non-numeric number fields are not rejected; they are silently reset to their zero or maximum
    ''' defaults. Text fields are then rebuilt one character at a time through the
    ''' CheckAndFixSQLChar helpers, so the method changes the form's contents as well as checking
    ''' them.
    ''' </summary>
    Public Function CheckForAllGoodData() As Boolean
        Dim MyResult As MsgBoxResult
        Dim TempString As String
        Dim Counter, Len1 As Integer
        Dim CheckMeChar As String

        ' Because the supplier check comes first, a missing supplier returns before any number
        ' field is reset or any text is rewritten.
        If Len(Trim(SupplierNameCmb.Text)) = 0 Then
            MyResult = MsgBox("Please Select a Supplier", MsgBoxStyle.Critical, "Information Needed")
            SupplierNameCmb.Enabled = True
            SupplierNameCmb.Focus()
            Return False
        End If


        'Convert to a number
        If Not IsNumeric(UnitCostTxt.Text) Then
            ' The default follows UnitCostDecimalPlaces, just as in ClearTxt. A value other than
            ' 2, 3 or 4 leaves the non-numeric text in place.
            If UnitCostDecimalPlaces = 2 Then UnitCostTxt.Text = "0.00"
            If UnitCostDecimalPlaces = 3 Then UnitCostTxt.Text = "0.000"
            If UnitCostDecimalPlaces = 4 Then UnitCostTxt.Text = "0.0000"
        End If

        If Not IsNumeric(SellPriceTxt.Text) Then SellPriceTxt.Text = "0.00"
        If Not IsNumeric(MarkedUpSellPriceTxt.Text) Then MarkedUpSellPriceTxt.Text = "0.00"

        If Not IsNumeric(Price1Txt.Text) Then Price1Txt.Text = "0.00"
        If Not IsNumeric(Price2Txt.Text) Then Price2Txt.Text = "0.00"
        If Not IsNumeric(Price3Txt.Text) Then Price3Txt.Text = "0.00"
        If Not IsNumeric(Price4Txt.Text) Then Price4Txt.Text = "0.00"
        If Not IsNumeric(Price5Txt.Text) Then Price5Txt.Text = "0.00"
        If Not IsNumeric(Price6Txt.Text) Then Price6Txt.Text = "0.00"
        If Not IsNumeric(ReOrderQtyTxt.Text) Then ReOrderQtyTxt.Text = "0"
        If Not IsNumeric(MaxTxt.Text) Then MaxTxt.Text = "999999"

        If Not IsNumeric(QtyInStockTxt.Text) Then QtyInStockTxt.Text = "0"

        ' The manufacturer part number is required. The box is made writable again so it can be
        ' filled in even if it had been locked.
        If Len(Trim(ManfPartNumTxt.Text)) = 0 Then
            If LanguageFlag = 0 Then MyResult = MsgBox("Please Select a Manf Part # ", MsgBoxStyle.Critical, "Information Needed")
            If LanguageFlag = 1 Then MyResult = MsgBox("Por favor, Seleccione Un Número de Parte de Fabricante ", MsgBoxStyle.Critical, "Información requirió")
            ManfPartNumTxt.ReadOnly = False
            ManfPartNumTxt.Focus()
            Return False
        End If


        If Len(Trim(StockNumTxt.Text)) = 0 Then
            If LanguageFlag = 0 Then MyResult = MsgBox("Please Select a Stock # ", MsgBoxStyle.Critical, "Information Needed")
            If LanguageFlag = 1 Then MyResult = MsgBox("Por favor, Seleccione Un Número del Inventario ", MsgBoxStyle.Critical, "Información requirió")
            ' The box is unlocked only when AutoStockNum is 0. Otherwise it stays as it was, and a
            ' number is expected from GetNewNumberCmd.
            If AutoStockNum = 0 Then StockNumTxt.ReadOnly = False

            StockNumTxt.Focus()
            Return False
        End If

        'Chunck to Remove the ' from the Text Boxes in case that character was entered.
        If Len(Trim(VendorInternalPartNumTxt.Text)) > 0 Then
            ' Mid is 1-based, so the loop runs from 1 to the text length. Each helper result is
            ' appended in turn, which means a single character may be replaced by any string,
            ' including an empty one.
            TempString = ""
            Len1 = Len(VendorInternalPartNumTxt.Text)
            For Counter = 1 To Len1
                CheckMeChar = Mid(VendorInternalPartNumTxt.Text, Counter, 1)
                TempString = TempString & CheckAndFixSQLChar1(CheckMeChar)
            Next Counter
            VendorInternalPartNumTxt.Text = TempString
        End If

        If Len(Trim(ManfPartNumTxt.Text)) > 0 Then
            TempString = ""
            Len1 = Len(ManfPartNumTxt.Text)
            For Counter = 1 To Len1
                CheckMeChar = Mid(ManfPartNumTxt.Text, Counter, 1)
                TempString = TempString & CheckAndFixSQLChar1(CheckMeChar)
            Next Counter
            ManfPartNumTxt.Text = TempString
        End If

        If Len(Trim(StockNumTxt.Text)) > 0 Then
            TempString = ""
            Len1 = Len(StockNumTxt.Text)
            For Counter = 1 To Len1
                CheckMeChar = Mid(StockNumTxt.Text, Counter, 1)
                ' Unlike the other fields, the stock number goes through CheckAndFixSQLChar5. Its
                ' rewritten text is what AddCmd_Click later saves and searches for.
                TempString = TempString & CheckAndFixSQLChar5(CheckMeChar)
            Next Counter
            StockNumTxt.Text = TempString
        End If


        If Len(Trim(ManfNameCmb.Text)) > 0 Then
            TempString = ""
            Len1 = Len(ManfNameCmb.Text)
            For Counter = 1 To Len1
                CheckMeChar = Mid(ManfNameCmb.Text, Counter, 1)
                TempString = TempString & CheckAndFixSQLChar1(CheckMeChar)
            Next Counter
            ManfNameCmb.Text = TempString
        End If

        If Len(Trim(PartDescriptionTxt.Text)) > 0 Then
            TempString = ""
            Len1 = Len(PartDescriptionTxt.Text)
            For Counter = 1 To Len1
                CheckMeChar = Mid(PartDescriptionTxt.Text, Counter, 1)
                TempString = TempString & CheckAndFixSQLChar1(CheckMeChar)
            Next Counter
            PartDescriptionTxt.Text = TempString
        End If

        If Len(Trim(PartDateCodeTxt.Text)) > 0 Then
            TempString = ""
            Len1 = Len(PartDateCodeTxt.Text)
            For Counter = 1 To Len1
                CheckMeChar = Mid(PartDateCodeTxt.Text, Counter, 1)
                TempString = TempString & CheckAndFixSQLChar1(CheckMeChar)
            Next Counter
            PartDateCodeTxt.Text = TempString
        End If

        If Len(Trim(CycleCountCodeTxt.Text)) > 0 Then
            TempString = ""
            Len1 = Len(CycleCountCodeTxt.Text)
            For Counter = 1 To Len1
                CheckMeChar = Mid(CycleCountCodeTxt.Text, Counter, 1)
                TempString = TempString & CheckAndFixSQLChar1(CheckMeChar)
            Next Counter
            CycleCountCodeTxt.Text = TempString
        End If

        If Len(Trim(UsageLocationTxt.Text)) > 0 Then
            TempString = ""
            Len1 = Len(UsageLocationTxt.Text)
            For Counter = 1 To Len1
                CheckMeChar = Mid(UsageLocationTxt.Text, Counter, 1)
                TempString = TempString & CheckAndFixSQLChar1(CheckMeChar)
            Next Counter
            UsageLocationTxt.Text = TempString
        End If

        If Len(Trim(BinLocationTxt.Text)) > 0 Then
            TempString = ""
            Len1 = Len(BinLocationTxt.Text)
            For Counter = 1 To Len1
                CheckMeChar = Mid(BinLocationTxt.Text, Counter, 1)
                TempString = TempString & CheckAndFixSQLChar1(CheckMeChar)
            Next Counter
            BinLocationTxt.Text = TempString
        End If

        ' Each custom field is rewritten only when its matching GlobalSearchableTextField flag is
        ' 1. When the flag is not 1, the text is saved exactly as typed.
        If GlobalSearchableTextField1 = 1 Then
            If Len(Trim(CustomTxt1.Text)) > 0 Then
                TempString = ""
                Len1 = Len(CustomTxt1.Text)
                For Counter = 1 To Len1
                    CheckMeChar = Mid(CustomTxt1.Text, Counter, 1)
                    TempString = TempString & CheckAndFixSQLChar1(CheckMeChar)
                Next Counter
                CustomTxt1.Text = TempString
            End If
        End If

        If GlobalSearchableTextField2 = 1 Then
            If Len(Trim(CustomTxt2.Text)) > 0 Then
                TempString = ""
                Len1 = Len(CustomTxt2.Text)
                For Counter = 1 To Len1
                    CheckMeChar = Mid(CustomTxt2.Text, Counter, 1)
                    TempString = TempString & CheckAndFixSQLChar1(CheckMeChar)
                Next Counter
                CustomTxt2.Text = TempString
            End If
        End If

        If GlobalSearchableTextField3 = 1 Then
            If Len(Trim(CustomTxt3.Text)) > 0 Then
                TempString = ""
                Len1 = Len(CustomTxt3.Text)
                For Counter = 1 To Len1
                    CheckMeChar = Mid(CustomTxt3.Text, Counter, 1)
                    TempString = TempString & CheckAndFixSQLChar1(CheckMeChar)
                Next Counter
                CustomTxt3.Text = TempString
            End If
        End If

        If GlobalSearchableTextField4 = 1 Then
            If Len(Trim(CustomTxt4.Text)) > 0 Then
                TempString = ""
                Len1 = Len(CustomTxt4.Text)
                For Counter = 1 To Len1
                    CheckMeChar = Mid(CustomTxt4.Text, Counter, 1)
                    TempString = TempString & CheckAndFixSQLChar1(CheckMeChar)
                Next Counter
                CustomTxt4.Text = TempString
            End If
        End If

        ' Reaching this point means the supplier, manufacturer part number and stock number are
        ' all non-blank, and every number field holds numeric text.
        Return True
    End Function
End Class
