' Runs the sales-order form's type-ahead search box and its load and activation events. Each
' keystroke in EnterTxt is filtered and upper-cased, then turned into a quoted starts-with or
' contains pattern. An ORDER BY clause for whichever search option is checked is added, and the
' pattern goes to VIC.SalesInfo.SearchSales. The returned "Sales" table is bound to SearchLst, and
' the first row's details fill NameLbl and Picture1. Load fills the combo boxes from the
' warehouse, employee, customer and account lookups and from fixed lists, relabels controls for
' donation mode and sets button rights from RightsDs. The handlers share form-level state such as
' SearchDs, DoNotExecFlag, PictureFilename and the global mode flags.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class InvSalesOrderFrm
	Inherits System.Windows.Forms.Form

    Private Sub EnterTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles EnterTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        'DECLARE LOCAL VARIABLES
        Dim SearchObj As New VIC.SalesInfo
        Dim SearchStr As String
        Dim Temp As Short

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' Temp keeps the key's original code for the filter checks below; in the smart branch it
        ' is reloaded from KeyAscii, which by then holds the upper-case code.
        Temp = KeyAscii
        ' Lower-case a-z (97-122) map to upper case by subtracting 32, in the text box and in the
        ' pattern.
        If Temp > 96 And Temp < 123 Then
            KeyAscii = Temp - 32
            eventArgs.KeyChar = Chr(KeyAscii)
        End If
        ' Apostrophe (39), pipe (124) and square brackets (91, 93) are swallowed through Handled,
        ' so they never reach the text box or a search pattern, and no search runs for them.
        If Temp = 39 Or Temp = 124 Or Temp = 91 Or Temp = 93 Then
            KeyAscii = 32
            eventArgs.Handled = True
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If
        ' Escape (27) is swallowed and starts no search.
        If Temp = 27 Then
            eventArgs.Handled = True
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If
        ' Any other control code below 25, such as Backspace (8), goes on to the text box
        ' unchanged but starts no search; only Return (13) is let through to the search logic.
        If Temp <> Keys.Return And Temp < 25 Then
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If
        ' In plain mode (SmartCMBFlag off), with any option except part name checked, a search
        ' runs only on Return and matches from the start of the whole current text, so "AB" gives
        ' "'AB%';". Doubling each apostrophe keeps the text inside the quoted literal.
        If Not SmartCMBFlag AndAlso Not PartNameOpt.Checked Then
            If Temp <> Keys.Return Then
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
            SearchStr = "'" & EnterTxt.Text.Replace("'", "''") & "%';"
            ' Temp is forced to 32, a printable code, so the option blocks below still run for
            ' this Return press. Those blocks search only when Temp is not Return and is above 31.
            Temp = 32
        Else
            ' In smart mode a Return press ends here unless part name is checked; every other
            ' printable key searches as it is typed.
            If Temp = Keys.Return And Not PartNameOpt.Checked Then
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
            Temp = KeyAscii
            ' KeyPress fires before the key reaches EnterTxt.Text, so the typed character is
            ' put in by hand at the caret, in place of any selected text, upper-cased if it was
            ' a-z. Typing "b" after "A" gives "'AB%';", a starts-with match.
            SearchStr = "'" & GlobalS.TextWithKey(EnterTxt, Chr(Temp)).Replace("'", "''") & "%';"
            ' Return can only get here with part name checked; it searches for the text anywhere
            ' in the field, so "AB" gives "'%AB%';".
            If Temp = Keys.Return Then
                SearchStr = "'%" & EnterTxt.Text.Replace("'", "''") & "%';"
            End If
        End If
        ' Clearing runs before any new results are bound, so it cannot wipe the list filled below.
        If NeedToClearFlag Then
            'Clear each control using Common.vb
            ClearForm()
        End If

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' Each option block follows the same steps and runs only if its option is checked. A
        ' zero-row result jumps to Done, which skips any later block.
        If SalesOrderOpt.Checked = True Then
            If Not Temp = Keys.Return And Temp > 31 Then
                ' Mid drops the trailing semicolon so the ORDER BY clause can be appended:
                ' "'AB%';" becomes "'AB%' ORDER BY SalesOrderNum;".
                SearchStr = Mid(SearchStr, 1, Len(SearchStr) - 1)
                SearchStr = SearchStr & " ORDER BY SalesOrderNum;"

                ' The result is stored in the form-level SearchDs, and its "Sales" table is read
                ' for the row count and for binding.
                SearchDs = SearchObj.SearchSales(SearchStr, "SONum")
                Dim RowCount As Integer
                RowCount = SearchDs.Tables("Sales").Rows.Count
                ' An empty table is still bound, so the list visibly empties instead of keeping
                ' the previous matches; NameLbl and Picture1 keep whatever they showed before.
                If RowCount = 0 Then
                    SearchLst.DataSource = SearchDs.Tables("Sales")
                    SearchLst.DisplayMember = "SalesOrderNum"
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    SearchLst.Visible = True
                    GoTo Done
                Else
                    ' DoNotExecFlag is True only while SearchLst is rebound, because changing
                    ' DataSource or DisplayMember can raise the list's selection events.
                    DoNotExecFlag = True
                    SearchLst.DataSource = SearchDs.Tables("Sales")
                    SearchLst.DisplayMember = "SalesOrderNum"
                    SearchLst.Refresh()
                    DoNotExecFlag = False
                    ' Only the first row, which is the first match in SalesOrderNum order, feeds
                    ' NameLbl. When CheckNull reports the name as null, the label keeps its
                    ' previous text but is still made visible.
                    If CheckNull(SearchDs.Tables("Sales").Rows(0).Item("CustomerName")) = False Then
                        NameLbl.Text = SearchDs.Tables("Sales").Rows(0).Item("CustomerName")
                    End If
                    NameLbl.Visible = True
                    SearchLst.Visible = True
                End If
            End If
        End If
        ' Stock-number search uses the same pattern but orders by StockNum and shows the first
        ' match's part description.
        If StockNumOpt.Checked = True Then
            If Not Temp = Keys.Return And Temp > 31 Then
                SearchStr = Mid(SearchStr, 1, Len(SearchStr) - 1)
                SearchStr = SearchStr & " ORDER BY StockNum;"
                SearchDs = SearchObj.SearchSales(SearchStr, "StockNum")
                Dim RowCount As Integer
                RowCount = SearchDs.Tables("Sales").Rows.Count
                If RowCount = 0 Then
                    SearchLst.DisplayMember = "StockNum"
                    SearchLst.DataSource = SearchDs.Tables("Sales")
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    SearchLst.Visible = True
                    GoTo Done
                Else
                    DoNotExecFlag = True
                    SearchLst.DisplayMember = "StockNum"
                    SearchLst.DataSource = SearchDs.Tables("Sales")
                    DoNotExecFlag = False
                    If CheckNull(SearchDs.Tables("Sales").Rows(0).Item("PartDescription")) = False Then
                        NameLbl.Text = SearchDs.Tables("Sales").Rows(0).Item("PartDescription")
                    End If
                    NameLbl.Visible = True
                    If SearchDs.Tables("Sales").Rows.Count > 0 Then 'Using the View Image Class
                        ' The first match's stock number, trimmed of spaces, is used as the
                        ' picture file name that FindImage looks up and shows in Picture1.
                        PictureFilename = Trim(SearchDs.Tables("Sales").Rows(0).Item("StockNum"))
                        Image.FindImage(Picture1, PictureFilename)
                    End If
                    SearchLst.Visible = True
                End If
            End If
        End If
        ' Manufacturer-number search sorts by ManfPartNum and shows the same description and
        ' picture as the stock search.
        If ManfNumOpt.Checked = True Then
            If Not Temp = Keys.Return And Temp > 31 Then
                SearchStr = Mid(SearchStr, 1, Len(SearchStr) - 1)
                SearchStr = SearchStr & " ORDER BY ManfPartNum;"
                SearchDs = SearchObj.SearchSales(SearchStr, "ManfPartNum")
                Dim RowCount As Integer
                RowCount = SearchDs.Tables("Sales").Rows.Count
                If RowCount = 0 Then
                    SearchLst.DisplayMember = "ManfPartNum"
                    SearchLst.DataSource = SearchDs.Tables("Sales")
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    SearchLst.Visible = True
                    GoTo Done
                Else
                    DoNotExecFlag = True
                    SearchLst.DisplayMember = "ManfPartNum"
                    SearchLst.DataSource = SearchDs.Tables("Sales")
                    DoNotExecFlag = False
                    If CheckNull(SearchDs.Tables("Sales").Rows(0).Item("PartDescription")) = False Then
                        NameLbl.Text = SearchDs.Tables("Sales").Rows(0).Item("PartDescription")
                    End If

                    ' This block never sets NameLbl.Visible, so the label keeps whatever
                    ' visibility it already had.
                    If SearchDs.Tables("Sales").Rows.Count > 0 Then 'Using the View Image Class
                        PictureFilename = Trim(SearchDs.Tables("Sales").Rows(0).Item("StockNum"))
                        Image.FindImage(Picture1, PictureFilename)
                    End If
                    SearchLst.Visible = True
                End If
            End If
        End If
        ' Customer-name search clears and hides NameLbl, because the list itself already shows the
        ' names being matched.
        If CustomerNameOpt.Checked = True Then
            If Not Temp = Keys.Return And Temp > 31 Then
                SearchStr = Mid(SearchStr, 1, Len(SearchStr) - 1)
                SearchStr = SearchStr & " ORDER BY CustomerName;"
                SearchDs = SearchObj.SearchSales(SearchStr, "CustomerName")
                Dim RowCount As Integer
                RowCount = SearchDs.Tables("Sales").Rows.Count
                If RowCount = 0 Then
                    SearchLst.DisplayMember = "CustomerName"
                    SearchLst.DataSource = SearchDs.Tables("Sales")
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    SearchLst.Visible = True
                    GoTo Done
                Else
                    DoNotExecFlag = True
                    SearchLst.DisplayMember = "CustomerName"
                    SearchLst.DataSource = SearchDs.Tables("Sales")
                    DoNotExecFlag = False
                    NameLbl.Text = ""
                    NameLbl.Visible = False
                    SearchLst.Visible = True
                End If
            End If
        End If
        ' Customer order number search shows the first match's customer name, as the sales-order
        ' search does.
        If CustomerNumOpt.Checked = True Then
            If Not Temp = Keys.Return And Temp > 31 Then
                SearchStr = Mid(SearchStr, 1, Len(SearchStr) - 1)
                SearchStr = SearchStr & " ORDER BY CustomerOrderNum;"
                SearchDs = SearchObj.SearchSales(SearchStr, "CustomerOrderNum")
                Dim RowCount As Integer
                RowCount = SearchDs.Tables("Sales").Rows.Count
                If RowCount = 0 Then
                    SearchLst.DataSource = SearchDs.Tables("Sales")
                    SearchLst.DisplayMember = "CustomerOrderNum"
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    SearchLst.Visible = True
                    GoTo Done
                Else
                    DoNotExecFlag = True
                    SearchLst.DataSource = SearchDs.Tables("Sales")
                    SearchLst.DisplayMember = "CustomerOrderNum"
                    SearchLst.Refresh()
                    DoNotExecFlag = False
                    If CheckNull(SearchDs.Tables("Sales").Rows(0).Item("CustomerName")) = False Then
                        NameLbl.Text = SearchDs.Tables("Sales").Rows(0).Item("CustomerName")
                    End If
                    NameLbl.Visible = True
                    SearchLst.Visible = True
                End If
            End If
        End If
        ' Part-name search is the only block that runs on Return; it uses the contains pattern
        ' built above, so a search happens only when Enter is pressed.
        If PartNameOpt.Checked = True Then
            If Temp = Keys.Return Then
                SearchStr = Mid(SearchStr, 1, Len(SearchStr) - 1)
                SearchStr = SearchStr & " ORDER BY PartDescription;"
                SearchDs = SearchObj.SearchSales(SearchStr, "PartDescription")
                Dim RowCount As Integer
                RowCount = SearchDs.Tables("Sales").Rows.Count
                If RowCount = 0 Then
                    SearchLst.DisplayMember = "PartDescription"
                    SearchLst.DataSource = SearchDs.Tables("Sales")
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    SearchLst.Visible = True
                    GoTo Done
                Else
                    DoNotExecFlag = True
                    SearchLst.DisplayMember = "PartDescription"
                    SearchLst.DataSource = SearchDs.Tables("Sales")
                    DoNotExecFlag = False
                    If CheckNull(SearchDs.Tables("Sales").Rows(0).Item("ManfPartNum")) = False Then
                        ' The label carries a fixed prefix: a ManfPartNum of "X" shows as "Manf
                        ' Part #  X".
                        NameLbl.Text = "Manf Part #  " + SearchDs.Tables("Sales").Rows(0).Item("ManfPartNum")
                    End If
                    NameLbl.Visible = True
                    If SearchDs.Tables("Sales").Rows.Count > 0 Then 'Using the View Image Class
                        PictureFilename = Trim(SearchDs.Tables("Sales").Rows(0).Item("StockNum"))
                        Image.FindImage(Picture1, PictureFilename)
                    End If

                    SearchLst.Visible = True
                End If
            End If
        End If
        If SalesPersonOpt.Checked = True Then
            If Not Temp = Keys.Return And Temp > 31 Then
                SearchStr = Mid(SearchStr, 1, Len(SearchStr) - 1)
                SearchStr = SearchStr & " ORDER BY SalesPerson;"
                SearchDs = SearchObj.SearchSales(SearchStr, "SalesPerson")
                Dim RowCount As Integer
                RowCount = SearchDs.Tables("Sales").Rows.Count
                ' No GoTo Done is needed on zero rows, because this is the last block and control
                ' falls straight through to Done.
                If RowCount = 0 Then
                    SearchLst.DisplayMember = "SalesPerson"
                    SearchLst.DataSource = SearchDs.Tables("Sales")
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    SearchLst.Visible = True
                Else
                    DoNotExecFlag = True
                    SearchLst.DisplayMember = "SalesPerson"
                    SearchLst.DataSource = SearchDs.Tables("Sales")
                    DoNotExecFlag = False
                    NameLbl.Text = ""
                    NameLbl.Visible = False
                    SearchLst.Visible = True
                End If
            End If
        End If
' Reached by falling through or by a zero-row jump; it restores the normal cursor and repaints the
' form so the new list and label show at once.
Done:
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Refresh()
        If KeyAscii = 0 Then eventArgs.Handled = True


    End Sub
    ''' <summary>
    ''' Puts the caret in the search box each time the form is activated, but only while New, Add
    ''' Line Item and Edit Line Item all show these captions. When any of the three shows other
    ''' text, focus stays where it was.
    ''' </summary>
    Private Sub InvSalesOrderFrm_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        If NewCmd.Text = "New" And AddCmd.Text = "Add Line Item" And EditCmd.Text = "Edit Line Item" Then
            EnterTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Runs once before first display: it relabels for donation mode, checks and binds warehouses,
    ''' and fills the employee, terms, ship-via, FOB, customer and account lists. It then sets
    ''' button rights and visibility by the global flags and finally clears
    ''' DefInstance.IsInitializing.
    ''' </summary>
    Private Sub InvSalesOrderFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim WareHouseObj As New VIC.WareHouseInfo
        Dim ShipVia As String
        Dim EmployeeObj As New VIC.EmployeeInfo
        Dim DataSearch As DataSet
        Dim CustomerNameObj As New VIC.CustomerInfo
        Dim Result As Microsoft.VisualBasic.MsgBoxResult
        Dim I As Integer
        Dim AccountListObj As New VIC.AccountInfo

        ' Donation mode relabels the controls for agency orders. Only LanguageFlag 0 supplies
        ' texts, so with LanguageFlag 1 the existing captions stay.
        If DonationModeFlag = 1 Then
            If LanguageFlag = 0 Then
                AddNewCustomerCmd.Text = "Add New Agency"
                Me.Text = "Agency Order Scan Menu"
                Label1.Text = "Agency Name"
                Label21.Text = "Agency Internal Stock #"
                Label2.Text = "Agency Order #"
                Label3.Text = "Agency Internal Order #"
                Label5.Text = "Agency Relations Person"
                Label7.Text = "Transportation"
                DeleteSalesOrderCmd.Text = "Delete Agency Order"
                SalesOrderOpt.Text = "Agency Order #"
                CustomerNumOpt.Text = "Agency Internal #"
                CustomerNameOpt.Text = "Agency Name"
                SalesPersonOpt.Text = "Agency Relations Person"
                PrintSOCmd.Text = "Print Current A.O."
                Label30.Text = "Total Agency Gross Profit"
                Label27.Text = "Unit Value"
                Label23.Text = "Total Order"
            End If
            If LanguageFlag = 1 Then
            End If
        End If

        ' In multi-warehouse mode the warehouse table must have at least one row, or the form
        ' cannot open.
        If MultiWarehouseFlag = 1 Then
            WarehouseDs = WareHouseObj.LoadWarehouseDataset
            If WarehouseDs.Tables("WarehouseNames").Rows.Count = 0 Then
                If LanguageFlag = 0 Then
                    Result = MsgBox("Must Add a Warehouse First" & vbCr & "Select Inventory then Add Warehouse", MsgBoxStyle.Critical, "No Warehouse Found")
                End If
                If LanguageFlag = 1 Then
                    Result = MsgBox("Debes agregar un almacén primero" & vbCr & "Seleccionar el inventario y después agregar el almacén", MsgBoxStyle.Critical, "Ningún almacén encontrado")
                End If
                ' Closing here skips every later setup step, including the IsInitializing reset at
                ' the end of Load.
                Me.Close()
                Exit Sub
            Else
                ' DoNotExecFlag is held True while WarehouseCmb is bound and its index set,
                ' because those assignments can raise the combo's selection events.
                DoNotExecFlag = True
                WarehouseCmb.DataSource = WarehouseDs.Tables("WarehouseNames")
                WarehouseCmb.DisplayMember = "WareHouseNum"
                For I = 1 To WarehouseDs.Tables("WarehouseNames").Rows.Count
                    If WarehouseDs.Tables("WarehouseNames").Rows(I - 1).Item("WareHouseNum") = CurrentUserWarehouse Then
                        WarehouseCmb.SelectedIndex = I - 1
                    End If
                Next I
                DoNotExecFlag = False
            End If
        End If
        DataSearch = EmployeeObj.GetInfo
        ' A blank first entry lets the salesperson be left empty; the customer and account lists
        ' below start the same way.
        SalesPersonCmb.Items.Add("")
        For I = 1 To DataSearch.Tables("Employee").Rows.Count
            SalesPersonCmb.Items.Add(DataSearch.Tables("Employee").Rows(I - 1).Item("Name"))
        Next
        ' Terms and ship-via choices are fixed texts added in this order; nothing sorts them.
        TermsCmb.Items.Add("COD Company Check")
        TermsCmb.Items.Add("COD Cashiers Check")
        TermsCmb.Items.Add("Credit Card")
        TermsCmb.Items.Add("TT Wire in Advance")
        TermsCmb.Items.Add("TT Wire on Receipt")
        TermsCmb.Items.Add("TT Net 1")
        TermsCmb.Items.Add("ERAI Escrow")
        TermsCmb.Items.Add("Broker Forum Escrow")
        TermsCmb.Items.Add("Net 1")
        TermsCmb.Items.Add("Net 5")
        TermsCmb.Items.Add("Net 10")
        TermsCmb.Items.Add("Net 15")
        TermsCmb.Items.Add("Net 20")
        TermsCmb.Items.Add("Net 30")
        TermsCmb.Items.Add("Net 45")
        TermsCmb.Items.Add("Net 60")
        TermsCmb.Items.Add("Visa")
        TermsCmb.Items.Add("Master Card")
        TermsCmb.Items.Add("Discover Card")
        TermsCmb.Items.Add("Cash")
        TermsCmb.Items.Add("Check")
        TermsCmb.Items.Add("Split payment")
        TermsCmb.Items.Add("PrePaid")
        TermsCmb.Items.Add("On Account")
        ShipViaCmb.Items.Add("DHL")
        ShipViaCmb.Items.Add("Drop-off")
        ShipViaCmb.Items.Add("Fedex")
        ShipViaCmb.Items.Add("Other")
        ShipViaCmb.Items.Add("Pick-up")
        ShipViaCmb.Items.Add("Truck")
        ShipViaCmb.Items.Add("UPS")
        ShipViaCmb.Items.Add("WILL CALL")
        ShipViaCmb.Items.Add("Best Way")
        ShipViaCmb.Items.Add("Unishippers")
        ShipViaCmb.Items.Add("Bax Global")
        ShipViaCmb.Items.Add("Cntrl Transport")
        ShipViaCmb.Items.Add("Roadway Express")
        ' Donation mode offers two payer-based FOB choices instead of Origin, Destination and the
        ' company location.
        If DonationModeFlag = 1 Then
            FobPointCmb.Items.Add("We Pay")
            FobPointCmb.Items.Add("Agency Pays")
        Else
            FobPointCmb.Items.Add("Origin")
            FobPointCmb.Items.Add("Destination")
            ShipVia = CompanyCity + " " + CompanyState
            ' The third FOB choice is the company's city and state joined by a space and cut to 20
            ' characters. "Springfield IL" is 14 characters and stays whole; a longer pair loses
            ' its end.
            ShipVia = VB.Left(ShipVia, 20)
            FobPointCmb.Items.Add(ShipVia)
        End If
        DataSearch = CustomerNameObj.GetAllCustomerInfo()
        ' Only the customer list is cleared before it is filled.
        CustomerNameCmb.Items.Clear()
        CustomerNameCmb.Items.Add("")
        For I = 1 To DataSearch.Tables("Customer").Rows.Count
            CustomerNameCmb.Items.Add(DataSearch.Tables("Customer").Rows(I - 1).Item("CustomerName"))
        Next I
        ' Quantity in stock starts at "0" until a part is selected.
        QtyInStkLbl.Text = "0"
        'SetUp Password Feature
        'SetUp Password Feature
        If UCase(GlobalPassword) <> SP Then
            ' Unless the upper-cased global password equals SP, each button's Enabled comes from
            ' the first row of RightsDs's Passwords table. ProcessShipmentCmd reuses the
            ' SalesCancelSalesOrder right. With SP, every listed button is enabled.
            NewCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesNew")
            AddCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesAddLineItem")
            EditCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesEditLineItem")
            DelCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesDeleteLineItem")
            DeleteSalesOrderCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesCancelSalesOrder")
            ProcessShipmentCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesCancelSalesOrder")
        Else
            NewCmd.Enabled = True
            AddCmd.Enabled = True
            EditCmd.Enabled = True
            DelCmd.Enabled = True
            DeleteSalesOrderCmd.Enabled = True
            ProcessShipmentCmd.Enabled = True
        End If

        ApplyTemplateCmd.Visible = True
        ' The tax controls are only ever shown here, never hidden, so when UseSalesTaxFlag is not
        ' 1 they keep their designer visibility.
        If UseSalesTaxFlag = 1 Then
            SalesTaxLbl.Visible = True
            TaxableLbl.Visible = True
            TaxableChk.Visible = True
        End If
        DataSearch = AccountListObj.GetInfo("AccountNum")
        AccountNumCmb.Items.Add("")
        For I = 1 To DataSearch.Tables("ReqAccount").Rows.Count
            AccountNumCmb.Items.Add(DataSearch.Tables("ReqAccount").Rows(I - 1).Item("AccountNum"))
        Next
        ' The shipping-quantity print button is visible only when WebShoppingCartFlag is 1.
        If WebShoppingCartFlag = 1 Then
            PrintSOShippingQtyCmd.Visible = True
        Else
            PrintSOShippingQtyCmd.Visible = False
        End If
        SampleFrameDisplayInfo = ""
        ' For one exact CompanyPhone value, two labels get different captions.
        If CompanyPhone = "(555) 010-0199" Then
            PaidInfullLbl.Text = "Ordered"
            InvoiceNumLbl.Text = "P.O. Prefix"
        End If
        ' When SalesOrderDecreaseInvQty is 1, ProcessShipmentCmd is hidden, whatever Enabled state
        ' the rights gave it above.
        If SalesOrderDecreaseInvQty = 1 Then
            ProcessShipmentCmd.Visible = False
        Else
            ProcessShipmentCmd.Visible = True
        End If
        ' This is cleared last, so it stays set whenever Load leaves early through the
        ' no-warehouse close.
        DefInstance.IsInitializing = False

    End Sub

    Private Sub InvSalesOrderFrm_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing

    End Sub

    Private Sub InvSalesOrderFrm_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
        ' Disposes the form once it is closed, releasing its controls; the Closing handler above
        ' does no work.
        Me.Dispose()
    End Sub


End Class
