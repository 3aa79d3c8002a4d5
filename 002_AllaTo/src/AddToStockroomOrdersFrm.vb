' Searches inventory or purchase records by one of nine criteria and turns a chosen part into a
' stockroom order for a named user and account. Keystrokes in EnterTxt build a SQL LIKE pattern
' that fills SearchLst from SearchDs. For manufacturer name, category, usage location and supplier
' name, a double-click drills into SearchLst1 from SearchDs_4. Double-clicking a final item runs
' DisplayStockScreen, which shows the entry panel and sets GlobalS.NeedToClearFlag so that the
' next search or option change wipes the panel through ClearForm. While lists are rebound,
' GlobalS.DoNotExecFlag and IsInitializing make the change handlers return early.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility

Friend Class AddToStockroomOrdersFrm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds the latest first-level search result bound to SearchLst. Its row order matches the
    ''' list, so SearchLst.SelectedIndex indexes its rows directly.
    ''' </summary>
    Dim SearchDs As DataSet
    ''' <summary>
    ''' Holds the drill-down rows bound to SearchLst1 after a double-click on a grouped value. Its
    ''' rows are indexed by SearchLst1.SelectedIndex.
    ''' </summary>
    Dim SearchDs_4 As DataSet
    ''' <summary>
    ''' Loads pictures into Picture1 by stock number and into Picture2 by an employee's barcode
    ''' name.
    ''' </summary>
    Dim Image As New AllaTo.PRIDANIA.ViewImage
    ''' <summary>
    ''' Stays True until the Load handler has filled the combos. Handlers read it through
    ''' DefInstance, so it guards the default instance.
    ''' </summary>
    Private m_IsInitializing As Boolean = True

    Public Property IsInitializing() As Boolean
        Get
            Return m_IsInitializing
        End Get
        Set(ByVal value As Boolean)
            m_IsInitializing = value
        End Set
    End Property

    ''' <summary>
    ''' Registers the new form as the shared default instance when none exists yet. That happens
    ''' when the DefInstance getter is creating it, or when this type declares the program entry
    ''' point.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                ' Any failure while reading the entry point through reflection is swallowed, and
                ' the form then just stays a non-default instance.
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

    ''' <summary>
    ''' Places one order for the part shown on the stock panel. Each check exits early, and the
    ''' rejection message is in English when LanguageFlag is 0 or in Spanish when it is 1; any other
    ''' flag value shows no message but still refocuses and exits.
    ''' </summary>
    Private Sub AddCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddCmd.Click
        Dim X As AllaTo.PRIDANIA.StockRoomOrders = New AllaTo.PRIDANIA.StockRoomOrders
        Dim Response As MsgBoxResult

        ' StockNumLbl is visible only after DisplayStockScreen has run, so there is nothing to
        ' order until a part has been opened.
        If Not StockNumLbl.Visible = True Then Exit Sub

        If Len(Trim(StockNumLbl.Text)) = 0 Then Exit Sub

        If NameCombo.Text = "" Then
            If GlobalS.LanguageFlag = 0 Then Response = MsgBox("Please Select a User Name", MsgBoxStyle.Critical, "Information Required")
            If GlobalS.LanguageFlag = 1 Then Response = MsgBox("Seleccionar por favor un nombre del usuario", MsgBoxStyle.Critical, "Información requerida")

            NameCombo.Focus()
            Exit Sub
        End If

        If QtyTxt.Text = "" Then
            If GlobalS.LanguageFlag = 0 Then Response = MsgBox("Please Enter Quantity Required", MsgBoxStyle.Critical, "Information Required")
            If GlobalS.LanguageFlag = 1 Then Response = MsgBox("To please incorporate the required amount", MsgBoxStyle.Critical, "Información requerida")

            QtyTxt.Focus()
            Exit Sub
        End If

        ' IsNumeric accepts decimals, and CInt below rounds them to even, so "2.5" orders 2 and
        ' "3.5" orders 4.
        If Not IsNumeric(QtyTxt.Text) Then
            If GlobalS.LanguageFlag = 0 Then Response = MsgBox("Please Enter Numeric Quantity", MsgBoxStyle.Critical, "Information Required")
            If GlobalS.LanguageFlag = 1 Then Response = MsgBox("Incorporar por favor la cantidad numérica", MsgBoxStyle.Critical, "Información requerida")

            QtyTxt.Focus()
            Exit Sub
        End If

        ' Account number and user name are passed as the combos' text, so a blank account is
        ' allowed through.
        X.AddStockroomOrder(StockNumLbl.Text, ManfPartNumLbl.Text, NameCombo.Text, AccountNumCmb.Text, CInt(QtyTxt.Text))
        ' Only the entry fields are reset; StockNumLbl keeps its text and visibility, so the same
        ' part can be ordered again straight away by re-entering a name and quantity.
        AccountNumCmb.Text = ""
        AccountNameDropDn.Text = ""
        EnterTxt.Text = ""
        ManfPartNumLbl.Text = ""
        PartDescriptionLbl.Text = ""
        QtyTxt.Text = ""
        Picture2.Visible = False
        Picture1.Visible = False
        NameCombo.Text = ""
    End Sub

    ''' <summary>
    ''' Fills the warehouse, employee and account combos, then selects the saved search option. The
    ''' order of these steps matters for which handlers run.
    ''' </summary>
    Private Sub AddToStockroomOrdersFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim Ds As DataSet
        Dim X As AllaTo.PRIDANIA.EmployeeInfo = New AllaTo.PRIDANIA.EmployeeInfo
        Dim I As Integer
        Dim Response As MsgBoxResult
        Dim Y As AllaTo.PRIDANIA.AccountInfo = New AllaTo.PRIDANIA.AccountInfo
        Dim W As AllaTo.PRIDANIA.WareHouseInfo = New AllaTo.PRIDANIA.WareHouseInfo

        ' In multi-warehouse mode the form cannot work without a warehouse, because quantity
        ' columns are named per warehouse.
        If GlobalS.MultiWarehouseFlag = 1 Then
            Ds = W.LoadWarehouseDataset()
            If Ds.Tables("WarehouseNames").Rows.Count = 0 Then
                If GlobalS.LanguageFlag = 0 Then Response = MsgBox("You Need to Add a Warehouse First" & ChrW(13) & "Select Inventory then Add Warehouse", MsgBoxStyle.Critical, "No Warehouse Found")
                If GlobalS.LanguageFlag = 1 Then Response = MsgBox("Necesitas agregar un almacén primero" & ChrW(13) & "Select Inventory then Add Warehouse", MsgBoxStyle.Critical, "Ningún almacén encontrado")

                ' Closing the default instance here ends the Load, and the Closed handler disposes
                ' it.
                DefInstance.Close()
                Exit Sub
            End If
            ' While the warehouse list is bound and preselected, this flag makes
            ' WarehouseCmb_SelectedIndexChanged return without touching the stock panel.
            GlobalS.DoNotExecFlag = True
            WarehouseCmb.DataSource = Ds.Tables("WarehouseNames")
            WarehouseCmb.DisplayMember = "WareHouseNum"

            ' Selects the warehouse matching the current user's. If several rows match, the last
            ' one wins; if none match, the selection the binding made is kept.
            For I = 1 To Ds.Tables("WarehouseNames").Rows.Count
                If Ds.Tables("WarehouseNames").Rows(I - 1).Item("WareHouseNum") = GlobalS.CurrentUserWarehouse Then
                    WarehouseCmb.SelectedIndex = I - 1
                End If
            Next I
            WarehouseLbl.Visible = True
            WarehouseCmb.Visible = True
            GlobalS.DoNotExecFlag = False
        End If

        Ds = X.GetInfo
        ' The leading blank item lets the combo show no user, which AddCmd_Click rejects.
        NameCombo.Items.Add("")
        For I = 1 To Ds.Tables("Employee").Rows.Count
            NameCombo.Items.Add(Ds.Tables("Employee").Rows(I - 1).Item("Name"))
        Next I

        ' Both account combos are filled in the same loop, each with a leading blank, so a given
        ' index names the same account in each.
        Ds = Y.GetInfo("AccountNum")
        AccountNumCmb.Items.Add("")
        AccountNameDropDn.Items.Add("")

        For I = 1 To Ds.Tables("ReqAccount").Rows.Count
            AccountNumCmb.Items.Add(Ds.Tables("ReqAccount").Rows(I - 1).Item("AccountNum"))
            AccountNameDropDn.Items.Add(Ds.Tables("ReqAccount").Rows(I - 1).Item("AccountName"))
        Next I

        ' Cleared before the search option is checked so that the option's CheckedChanged handler
        ' runs and prepares EnterTxt. Setting it earlier would also let the combo handlers run
        ' during filling.
        DefInstance.IsInitializing = False

        ' A saved index from 0 to 8 chooses the option; any other value leaves every option
        ' unchecked.
        If GlobalS.CheckStockSearchIndex = 0 Then ManfNumOpt.Checked = True
        If GlobalS.CheckStockSearchIndex = 1 Then StockNumOpt.Checked = True
        If GlobalS.CheckStockSearchIndex = 2 Then PartNameOpt.Checked = True
        If GlobalS.CheckStockSearchIndex = 3 Then ManfNameOpt.Checked = True
        If GlobalS.CheckStockSearchIndex = 4 Then CategoryOpt.Checked = True
        If GlobalS.CheckStockSearchIndex = 5 Then UsageLocationOpt.Checked = True
        If GlobalS.CheckStockSearchIndex = 6 Then SupplierNumOpt.Checked = True
        If GlobalS.CheckStockSearchIndex = 7 Then SupplierNameOpt.Checked = True
        If GlobalS.CheckStockSearchIndex = 8 Then BinLocationOpt.Checked = True
    End Sub

    ''' <summary>
    ''' Disposing here makes the DefInstance getter build a fresh form the next time it is used.
    ''' </summary>
    Private Sub AddToStockroomOrdersFrm_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        Dispose()
    End Sub

    ''' <summary>
    ''' Hides and empties the stock panel opened by DisplayStockScreen and shows SearchLst again. It
    ''' resets NeedToClearFlag so the clear runs only once per displayed part.
    ''' </summary>
    Sub ClearForm()
        NameCombo.Visible = False
        AccountNumCmb.Visible = False
        AccountNameDropDn.Visible = False
        StockNumLbl.Visible = False
        StockNumLbl.Text = ""
        ManfPartNumLbl.Visible = False
        ManfPartNumLbl.Text = ""
        QtyInStockLbl.Visible = False
        QtyInStockLbl.Text = ""
        PartDescriptionLbl.Visible = False
        PartDescriptionLbl.Text = ""
        ReOrderQtyLbl.Visible = False
        ReOrderQtyLbl.Text = ""
        ' SearchLst1 is hidden only for the three inventory drill-down options; callers that need
        ' the drill-down list re-show it themselves.
        If ManfNameOpt.Checked = True Or CategoryOpt.Checked = True Or UsageLocationOpt.Checked = True Then SearchLst1.Visible = False
        SearchLst.Visible = True
        Picture1.Visible = False
        GlobalS.NeedToClearFlag = False
        DoubleClickLbl.Visible = False
        SearchByFrame.Visible = True
        If PartNameOpt.Checked = True Then
            RefineCmd.Visible = True
        Else
            RefineCmd.Visible = False
        End If
        QtyTxt.Visible = False
        QtyTxt.Text = ""
    End Sub

    ''' <summary>
    ''' Keeps the account number in step with a chosen account name by looking the name up. An empty
    ''' name blanks the number, and a name with no match leaves the number as it was.
    ''' </summary>
    Private Sub AccountNameDropDn_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AccountNameDropDn.SelectedIndexChanged
        If DefInstance.IsInitializing Then Exit Sub
        If GlobalS.DoNotExecFlag = True Then Exit Sub

        Dim Y As AllaTo.PRIDANIA.AccountInfo = New AllaTo.PRIDANIA.AccountInfo
        Dim Ds As DataSet

        If Len(Trim(AccountNameDropDn.Text)) > 0 Then
            Ds = Y.GetSingleAccountNameInfo(AccountNameDropDn.Text)
            If Ds.Tables("ReqAccount").Rows.Count > 0 Then AccountNumCmb.Text = Ds.Tables("ReqAccount").Rows(0).Item("AccountNum")
        Else
            AccountNumCmb.Text = ""
        End If
        ' Ends with the flag cleared whatever its value was before.
        GlobalS.DoNotExecFlag = False
    End Sub

    ''' <summary>
    ''' Mirror of the name handler: a chosen account number fills the account name from the first
    ''' matching row, and an empty number blanks the name.
    ''' </summary>
    Private Sub AccountNumCmb_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AccountNumCmb.SelectedIndexChanged
        If DefInstance.IsInitializing Then Exit Sub
        If GlobalS.DoNotExecFlag = True Then Exit Sub
        Dim Y As AllaTo.PRIDANIA.AccountInfo = New AllaTo.PRIDANIA.AccountInfo
        Dim Ds As DataSet

        If Len(Trim(AccountNumCmb.Text)) > 0 Then
            Ds = Y.GetSingleAccountInfo(AccountNumCmb.Text)
            If Ds.Tables("ReqAccount").Rows.Count > 0 Then AccountNameDropDn.Text = Ds.Tables("ReqAccount").Rows(0).Item("AccountName")
        Else
            AccountNameDropDn.Text = ""
        End If
        GlobalS.DoNotExecFlag = False
    End Sub

    ''' <summary>
    ''' Runs both for the option losing its check and for the one gaining it, so the late-bound
    ''' Checked test acts only on the newly selected option.
    ''' </summary>
    Private Sub ManfNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ManfNumOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            ' If a part is still open on the stock panel, the panel is wiped before the search box
            ' is reset.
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

    ''' <summary>
    ''' Prepares the box for a stock number search in the same way as the other options. Picture1 is
    ''' not hidden here, unlike for manufacturer part number.
    ''' </summary>
    Private Sub StockNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StockNumOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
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
    ''' Part description search is the only option that shows RefineCmd. It searches only on Enter,
    ''' as EnterTxt_KeyPress shows.
    ''' </summary>
    Private Sub PartNameOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PartNameOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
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
    ''' Prepares a manufacturer name search, whose results are drilled into by double-clicking
    ''' SearchLst.
    ''' </summary>
    Private Sub ManfNameOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ManfNameOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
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

    ''' <summary>
    ''' Prepares a category search, which also drills down through SearchLst1.
    ''' </summary>
    Private Sub CategoryOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CategoryOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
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
    ''' Prepares a usage location search, which also drills down through SearchLst1.
    ''' </summary>
    Private Sub UsageLocationOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles UsageLocationOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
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
    ''' Prepares a supplier part number search, which reads purchase records rather than inventory.
    ''' </summary>
    Private Sub SupplierNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SupplierNumOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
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

    ''' <summary>
    ''' Prepares a supplier name search, which reads purchase records and drills down through
    ''' SearchLst1.
    ''' </summary>
    Private Sub SupplierNameOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SupplierNameOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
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
    ''' Prepares a bin location search, which lists every matching row rather than distinct values.
    ''' </summary>
    Private Sub BinLocationOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles BinLocationOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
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

    ''' <summary>
    ''' Turns each keystroke into a search on the column of the checked option. In the smart or
    ''' part-name path the pattern holds the typed character; otherwise it holds only the box text
    ''' on Enter. The pattern is a quoted LIKE value with a trailing %; each option block swaps the
    ''' final semicolon for an ORDER BY clause.
    ''' </summary>
    Private Sub EnterTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles EnterTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim I As AllaTo.PRIDANIA.InventoryInfo = New AllaTo.PRIDANIA.InventoryInfo
        Dim WildCard As String
        Dim Y As AllaTo.PRIDANIA.PurchaseInfo = New AllaTo.PRIDANIA.PurchaseInfo
        Select Case KeyAscii
            ' Lower case is upper-cased in the box and in the search pattern. Quote, pipe and
            ' square brackets are swallowed and kept out of the pattern.
            Case 97 To 122 : KeyAscii -= 32 : eventArgs.KeyChar = Chr(KeyAscii)
            Case 39, 124, 91, 93
                KeyAscii = 32
                eventArgs.Handled = True
                Exit Sub
        End Select
        ' Escape resets the cursor and drops the key. Enter falls through to the search code, and
        ' any other code below 25, such as Backspace, ends the handler and lets the box edit
        ' itself normally.
        Select Case KeyAscii
            Case 27 'ESC
                Me.Cursor = System.Windows.Forms.Cursors.Default
                eventArgs.Handled = True
                Exit Sub
            Case 13
            Case Is < 25
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
        End Select
        ' Without smart lookup, every option except part description searches only when Enter is
        ' pressed, using the text already in the box.
        If GlobalS.SmartCMBFlag = False And PartNameOpt.Checked = False Then
            If KeyAscii <> 13 Then
                Exit Sub
            End If
            ' Doubling single quotes keeps the text inside the quoted pattern: O'RING becomes
            ' 'O''RING%';.
            WildCard = "'" & Replace(EnterTxt.Text, "'", "''") & "%';"
            ' Setting the key to a space lets the Enter search pass the printable-key test (not 13
            ' and above 31) in the option blocks below.
            KeyAscii = 32
        Else
            KeyAscii = KeyAscii

            ' KeyPress fires before the key reaches EnterTxt.Text, so the typed character is put in
            ' by hand at the caret, in place of any selected text. With "AB" in the box, the caret
            ' at the end and "c" typed, the pattern is 'ABC%'; because the key code was already
            ' raised to upper case.
            WildCard = "'" & Replace(GlobalS.TextWithKey(EnterTxt, Chr(KeyAscii)), "'", "''") & "%';"


            ' In the smart path Enter has no meaning except for part description, because every
            ' other search has already run as the characters were typed.
            If KeyAscii = 13 And Not PartNameOpt.Checked Then
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
            ' Part description on Enter searches for the text anywhere in the field: "BOLT" gives
            ' '%BOLT%'; rather than a prefix match.
            If KeyAscii = 13 Then WildCard = "'%" & Replace(EnterTxt.Text, "'", "''") & "%';"
        End If

        ' A new search hides any drill-down list. It also clears an open stock panel so a stale
        ' part cannot be ordered from new results.
        SearchLst1.Visible = False
        If GlobalS.NeedToClearFlag = True Then ClearForm()

        ' Only one option is checked at a time, so exactly one of the following blocks, at most,
        ' does work. Each block shows the cursor as busy while it queries.
        If ManfNumOpt.Checked = True Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            If KeyAscii <> 13 And KeyAscii > 31 Then
                ' Trims the semicolon and appends the order clause: 'AB%'; becomes 'AB%' ORDER BY
                ' ManfPartNum;.
                WildCard = Mid(WildCard, 1, Len(WildCard) - 1)
                WildCard = WildCard & " ORDER BY ManfPartNum;"

                SearchDs = I.SearchInventory(WildCard, "ManfPartNum", WarehouseCmb.Text)
                Dim iCount As Integer = SearchDs.Tables("Inventory").Rows.Count

                ' No matches empties the list and hides the picture, then leaves the handler
                ' before the list is shown.
                If iCount = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Picture1.Visible = False
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If
                ' Binding the table raises SearchLst's SelectedIndexChanged; the flag makes that
                ' handler return so it does not run before the labels below are set.
                GlobalS.DoNotExecFlag = True
                SearchLst.DisplayMember = "ManfPartNum"
                SearchLst.DataSource = SearchDs.Tables("Inventory")
                GlobalS.DoNotExecFlag = False
                ' The first match's description is shown beside the box as a preview while the
                ' user types.
                If GlobalS.CheckNull((SearchDs.Tables("Inventory").Rows(0).Item("PartDescription"))) = False Then
                    NameLbl.Visible = True
                    NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("PartDescription")
                End If
            End If
            Me.Cursor = System.Windows.Forms.Cursors.Default
            ' The picture is looked up by the first row's trimmed stock number.
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
                Image.FindImage(Picture1, GlobalS.PictureFilename)
            End If
        End If


        ' Same flow as the manufacturer part number block, sorted by stock number, with the first
        ' match's manufacturer part number as the preview.
        If StockNumOpt.Checked = True Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            If KeyAscii <> 13 And KeyAscii > 31 Then
                WildCard = Mid(WildCard, 1, Len(WildCard) - 1)
                WildCard = WildCard & " ORDER BY StockNum;"
                SearchDs = I.SearchInventory(WildCard, "StockNum", WarehouseCmb.Text)
                Dim iCount As Integer = SearchDs.Tables("Inventory").Rows.Count
                If iCount = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Picture1.Visible = False
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If
                GlobalS.DoNotExecFlag = True

                SearchLst.DataSource = SearchDs.Tables("Inventory")
                SearchLst.DisplayMember = "StockNum"
                GlobalS.DoNotExecFlag = False
                If GlobalS.CheckNull((SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum"))) = False Then
                    NameLbl.Visible = True
                    NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")
                End If
            End If
            Me.Cursor = System.Windows.Forms.Cursors.Default
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
                Image.FindImage(Picture1, GlobalS.PictureFilename)
            End If
        End If

        ' Runs only on Enter and resets DataHasBeenRefined, so list selections are read back from
        ' SearchDs rows again.
        If PartNameOpt.Checked = True And KeyAscii = 13 Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            GlobalS.DataHasBeenRefined = False
            WildCard = Mid(WildCard, 1, Len(WildCard) - 1)
            WildCard = WildCard & " ORDER BY PartDescription;"
            SearchDs = I.SearchInventory(WildCard, "PartDescription", WarehouseCmb.Text)
            Dim iCount As Integer = SearchDs.Tables("Inventory").Rows.Count
            If iCount = 0 Then
                SearchLst.DataSource = Nothing
                SearchLst.Items.Clear()
                Picture1.Visible = False
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
            GlobalS.DoNotExecFlag = True
            SearchLst.DataSource = SearchDs.Tables("Inventory")
            SearchLst.DisplayMember = "PartDescription"
            GlobalS.DoNotExecFlag = False
            ' Selecting the first row gives the list a current item for RefineCmd_Click, which
            ' exits when the list text is empty.
            SearchLst.SelectedIndex = 0
            If GlobalS.CheckNull((SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum"))) = False Then
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")
            End If
            Me.Cursor = System.Windows.Forms.Cursors.Default
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
                Image.FindImage(Picture1, GlobalS.PictureFilename)
            End If
            SearchLst.Visible = True
        End If

        ' Lists distinct manufacturer names without a preview. A double-click then lists that
        ' maker's parts in SearchLst1.
        If ManfNameOpt.Checked = True Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            If KeyAscii <> 13 And KeyAscii > 31 Then
                WildCard = Mid(WildCard, 1, Len(WildCard) - 1)
                WildCard = WildCard & " ORDER BY ManfName;"

                SearchDs = I.SearchInventory(WildCard, "ManfName", WarehouseCmb.Text)
                Dim iCount As Integer = SearchDs.Tables("Inventory").Rows.Count
                If iCount = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Picture1.Visible = False
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If
                GlobalS.DoNotExecFlag = True
                SearchLst.DataSource = SearchDs.Tables("Inventory")
                SearchLst.DisplayMember = "ManfName"
                GlobalS.DoNotExecFlag = False
            End If
            Me.Cursor = System.Windows.Forms.Cursors.Default

        End If


        ' Lists categories and selects the first, for a later drill-down double-click.
        If CategoryOpt.Checked = True Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            If KeyAscii <> 13 And KeyAscii > 31 Then
                WildCard = Mid(WildCard, 1, Len(WildCard) - 1)
                WildCard = WildCard & " ORDER BY Category;"

                SearchDs = I.SearchInventory(WildCard, "Category", WarehouseCmb.Text)
                Dim iCount As Integer = SearchDs.Tables("Inventory").Rows.Count
                If iCount = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Picture1.Visible = False
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If
                GlobalS.DoNotExecFlag = True
                SearchLst.DataSource = SearchDs.Tables("Inventory")
                SearchLst.DisplayMember = "Category"
                GlobalS.DoNotExecFlag = False
                GlobalS.DoNotExecFlag = False
                SearchLst.SelectedIndex = 0
            End If
            Me.Cursor = System.Windows.Forms.Cursors.Default

        End If
        ' Unlike most blocks, this one has no printable-key test and queries for any keystroke
        ' that reaches it.
        If UsageLocationOpt.Checked = True Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            WildCard = Mid(WildCard, 1, Len(WildCard) - 1)
            WildCard = WildCard & " ORDER BY UsageLocation;"

            SearchDs = I.SearchInventory(WildCard, "UsageLocation", WarehouseCmb.Text)
            Dim iCount As Integer = SearchDs.Tables("Inventory").Rows.Count
            If iCount = 0 Then
                SearchLst.DataSource = Nothing
                SearchLst.Items.Clear()
                Picture1.Visible = False
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
            GlobalS.DoNotExecFlag = True
            SearchLst.DataSource = SearchDs.Tables("Inventory")
            SearchLst.DisplayMember = "UsageLocation"
            GlobalS.DoNotExecFlag = False
            GlobalS.DoNotExecFlag = False
            SearchLst.SelectedIndex = 0
            Me.Cursor = System.Windows.Forms.Cursors.Default
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
                Image.FindImage(Picture1, GlobalS.PictureFilename)
            End If
        End If

        ' Supplier searches go to PurchaseInfo with no warehouse argument, and their rows sit in a
        ' table named "Purchase" rather than "Inventory".
        If SupplierNumOpt.Checked = True Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            WildCard = Mid(WildCard, 1, Len(WildCard) - 1)
            WildCard = WildCard & " ORDER BY VendorInternalPartNum;"

            SearchDs = Y.SearchPurchaseInventory(WildCard, "VendorInternalPartNum")
            Dim iCount As Integer = SearchDs.Tables("Purchase").Rows.Count
            If iCount = 0 Then
                SearchLst.DataSource = Nothing
                SearchLst.Items.Clear()
                Picture1.Visible = False
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
            GlobalS.DoNotExecFlag = True
            SearchLst.DataSource = SearchDs.Tables("Purchase")
            SearchLst.DisplayMember = "VendorInternalPartNum"
            GlobalS.DoNotExecFlag = False
            GlobalS.DoNotExecFlag = False
            SearchLst.SelectedIndex = 0
            Me.Cursor = System.Windows.Forms.Cursors.Default
            If SearchDs.Tables("Purchase").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(SearchDs.Tables("Purchase").Rows(0).Item("StockNum"))
                Image.FindImage(Picture1, GlobalS.PictureFilename)
            End If
        End If
        ' Lists supplier names from purchase records; a double-click drills into that supplier's
        ' parts.
        If SupplierNameOpt.Checked = True Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            WildCard = Mid(WildCard, 1, Len(WildCard) - 1)
            WildCard = WildCard & " ORDER BY SupplierName;"

            SearchDs = Y.SearchPurchaseInventory(WildCard, "SupplierName")
            Dim iCount As Integer = SearchDs.Tables("Purchase").Rows.Count
            If iCount = 0 Then
                SearchLst.DataSource = Nothing
                SearchLst.Items.Clear()
                Picture1.Visible = False
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
            GlobalS.DoNotExecFlag = True
            SearchLst.DataSource = SearchDs.Tables("Purchase")
            SearchLst.DisplayMember = "SupplierName"
            GlobalS.DoNotExecFlag = False
            GlobalS.DoNotExecFlag = False
            SearchLst.SelectedIndex = 0
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End If
        ' Searches inventory rows by bin location without the distinct filter, so one bin can
        ' appear once per part stored in it.
        If BinLocationOpt.Checked = True Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            If KeyAscii <> 13 And KeyAscii > 31 Then
                WildCard = Mid(WildCard, 1, Len(WildCard) - 1)
                WildCard = WildCard & " ORDER BY BinLocation;"
                SearchDs = I.SearchInventoryNoDistinct(WildCard, "BinLocation", WarehouseCmb.Text)
                Dim iCount As Integer = SearchDs.Tables("Inventory").Rows.Count

                If iCount = 0 Then
                    SearchLst.DataSource = Nothing
                    SearchLst.Items.Clear()
                    Picture1.Visible = False
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If
                GlobalS.DoNotExecFlag = True
                SearchLst.DataSource = SearchDs.Tables("Inventory")
                SearchLst.DisplayMember = "BinLocation"
                GlobalS.DoNotExecFlag = False
                SearchLst.SelectedIndex = 0
                If GlobalS.CheckNull((SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum"))) = False Then
                    NameLbl.Text = SearchDs.Tables("Inventory").Rows(0).Item("ManfPartNum")
                End If
            End If
            Me.Cursor = System.Windows.Forms.Cursors.Default
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(0).Item("StockNum"))
                Image.FindImage(Picture1, GlobalS.PictureFilename)
            End If
        End If
        ' Part description already showed its list inside its own block, so only the other options
        ' show the list and the double-click hint here.
        If Not PartNameOpt.Checked Then
            SearchLst.Visible = True
            DoubleClickLbl.Visible = True
        End If
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    ''' <summary>
    ''' Emptying the search box hides all results and the preview, and wipes an open stock panel.
    ''' Part description is exempt, so its results stay while the text is retyped.
    ''' </summary>
    Private Sub EnterTxt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnterTxt.TextChanged
        If PartNameOpt.Checked = False Then
            If Len(Trim(EnterTxt.Text)) = 0 Then
                If GlobalS.NeedToClearFlag = True Then
                    ClearForm()
                End If
                NameLbl.Visible = False
                SearchLst.Visible = False
                SearchLst1.Visible = False
                Picture1.Visible = False
                DoubleClickLbl.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Narrows the part description results using the search text. SearchLst and PoNumLst are
    ''' handed to RefineInfoListBox.
    ''' </summary>
    Private Sub RefineCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RefineCmd.Click
        Dim X As AllaTo.PRIDANIA.InventoryInfo = New AllaTo.PRIDANIA.InventoryInfo

        If SearchLst.Text = "" Then Exit Sub
        ' Suppresses SearchLst_SelectedIndexChanged while the list contents are being replaced.
        GlobalS.DoNotExecFlag = True
        If PartNameOpt.Checked = True Then
            X.RefineInfoListBox(EnterTxt.Text, SearchLst, PoNumLst)
        End If
        GlobalS.DoNotExecFlag = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Updates the preview label and picture for the highlighted row of SearchDs. The grouped
    ''' options (manufacturer name, category, usage location, supplier name) show no preview here.
    ''' </summary>
    Private Sub SearchLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst.SelectedIndexChanged
        If DefInstance.IsInitializing Then Exit Sub
        If GlobalS.DoNotExecFlag = True Then Exit Sub
        If GlobalS.NeedToClearFlag = True Then ClearForm()
        NameLbl.Visible = False
        ' Guards against indexing an empty result or a list with nothing selected.
        If SearchDs.Tables(0).Rows.Count = 0 Then Exit Sub
        If SearchLst.SelectedIndex = -1 Then Exit Sub

        ' For a manufacturer part number search, the preview is the part description; a null
        ' description blanks the label.
        If ManfNumOpt.Checked = True Then
            If GlobalS.CheckNull((SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("PartDescription"))) = False Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("PartDescription")
            Else
                NameLbl.Text = ""
            End If
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                    GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                    Image.FindImage(Picture1, GlobalS.PictureFilename)
                End If
            End If
        End If
        ' Supplier part number rows come from the "Purchase" table, and their preview is also the
        ' part description.
        If SupplierNumOpt.Checked = True Then
            If GlobalS.CheckNull((SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex).Item("PartDescription"))) = False Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex).Item("PartDescription")
            Else
                NameLbl.Text = ""
            End If
            If SearchDs.Tables("Purchase").Rows.Count > 0 Then
                If SearchDs.Tables("Purchase").Rows.Count > 0 Then
                    GlobalS.PictureFilename = Trim(SearchDs.Tables("Purchase").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                    Image.FindImage(Picture1, GlobalS.PictureFilename)
                End If
            End If
        End If

        ' For an unrefined part description list the rows still line up with SearchDs. After
        ' refinement the rows are no longer read this way, because the list no longer matches the
        ' table.
        If StockNumOpt.Checked = True Or (PartNameOpt.Checked = True And GlobalS.DataHasBeenRefined = False) Then
            If GlobalS.CheckNull((SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("ManfPartNum"))) = False Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("ManfPartNum")
            Else
                NameLbl.Text = ""
            End If
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))
            Image.FindImage(Picture1, GlobalS.PictureFilename)
        End If

        ' For part description this runs after the block above, so an unrefined selection ends
        ' with the stock number in the label, overwriting the manufacturer part number.
        If PartNameOpt.Checked = True Then
            If GlobalS.CheckNull((SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))) = False Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum")
            Else
                NameLbl.Text = ""
            End If
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                    GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                    Image.FindImage(Picture1, GlobalS.PictureFilename)
                End If
            End If
        End If

        ' Bin location rows preview their manufacturer part number.
        If BinLocationOpt.Checked = True Then
            If GlobalS.CheckNull((SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("ManfPartNum"))) = False Then
                NameLbl.Visible = True
                NameLbl.Text = SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("ManfPartNum")
            Else
                NameLbl.Text = ""
            End If
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                GlobalS.PictureFilename = Trim(SearchDs.Tables("Inventory").Rows(SearchLst.SelectedIndex).Item("StockNum"))
                Image.FindImage(Picture1, GlobalS.PictureFilename)
            End If
        End If
        On Error GoTo 0
        Exit Sub
        On Error Resume Next
    End Sub

    ''' <summary>
    ''' Opens a part or drills into a grouped value. Each grouped option builds an exact-match
    ''' pattern from the list text, fills SearchDs_4 and SearchLst1, and returns. Other options load
    ''' one part into the stock panel through DisplayStockScreen.
    ''' </summary>
    Private Sub SearchLst_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst.DoubleClick
        Dim WildCard As String
        Dim Pic As String
        Dim I As AllaTo.PRIDANIA.InventoryInfo = New AllaTo.PRIDANIA.InventoryInfo
        Dim Y As AllaTo.PRIDANIA.PurchaseInfo = New AllaTo.PRIDANIA.PurchaseInfo
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        If SearchLst.Items.Count < 1 Then Exit Sub

        If ManfNameOpt.Checked = True Then
            ' No % is added, so the drill-down matches the chosen value exactly: O'NEIL becomes
            ' 'O''NEIL' ORDER BY ManfPartNum;.
            WildCard = "'" & Replace(SearchLst.Text, "'", "''") & "';"
            WildCard = Mid(WildCard, 1, Len(WildCard) - 1)
            WildCard = WildCard & " ORDER BY ManfPartNum;"
            ' The search without the distinct filter returns every part for the chosen
            ' manufacturer, each listed by manufacturer part number.
            SearchDs_4 = I.SearchInventoryNoDistinct(WildCard, "ManfName", WarehouseCmb.Text)
            SearchLst1.Visible = True
            If GlobalS.NeedToClearFlag = True Then ClearForm()
            Dim iCount As Integer = SearchDs_4.Tables("Inventory").Rows.Count
            If iCount = 0 Then
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
            GlobalS.DoNotExecFlag = True
            SearchLst1.DataSource = SearchDs_4.Tables("Inventory")
            SearchLst1.DisplayMember = "ManfPartNum"
            GlobalS.DoNotExecFlag = False
            SearchLst1.SelectedIndex = 0
            ' The picture test reads the first-level table while the picture itself comes from the
            ' first drill-down row.
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                Pic = SearchDs_4.Tables("Inventory").Rows(0).Item("StockNum")
                Image.FindImage(Picture1, Pic)
            End If
            ' ClearForm above may have shown SearchLst and hidden SearchLst1, so the visibility is
            ' set again afterwards to keep the drill-down list in front.
            SearchLst.Visible = False
            SearchLst1.Visible = True
            NameLbl.Visible = True
            GlobalS.DoNotExecFlag = False
            If GlobalS.CheckNull(SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
                NameLbl.Text = SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")
            End If

            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        ' Same drill-down as manufacturer name, filtered on category.
        If CategoryOpt.Checked = True Then
            WildCard = "'" & Replace(SearchLst.Text, "'", "''") & "';"
            WildCard = Mid(WildCard, 1, Len(WildCard) - 1)
            WildCard = WildCard & " ORDER BY ManfPartNum;"
            SearchDs_4 = I.SearchInventoryNoDistinct(WildCard, "Category", WarehouseCmb.Text)
            SearchLst1.Visible = True
            If GlobalS.NeedToClearFlag = True Then ClearForm()
            Dim iCount As Integer = SearchDs_4.Tables("Inventory").Rows.Count
            If iCount = 0 Then
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
            GlobalS.DoNotExecFlag = True
            SearchLst1.DataSource = SearchDs_4.Tables("Inventory")
            SearchLst1.DisplayMember = "ManfPartNum"
            GlobalS.DoNotExecFlag = False
            SearchLst1.SelectedIndex = 0
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                Pic = SearchDs_4.Tables("Inventory").Rows(0).Item("StockNum")
                Image.FindImage(Picture1, Pic)
            End If
            SearchLst.Visible = False
            SearchLst1.Visible = True
            NameLbl.Visible = True
            GlobalS.DoNotExecFlag = False
            If GlobalS.CheckNull(SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
                NameLbl.Text = SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")
            End If

            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        ' Same drill-down, filtered on usage location. No row is preselected here.
        If UsageLocationOpt.Checked = True Then
            WildCard = "'" & Replace(SearchLst.Text, "'", "''") & "';"
            WildCard = Mid(WildCard, 1, Len(WildCard) - 1)
            WildCard = WildCard & " ORDER BY ManfPartNum;"
            SearchDs_4 = I.SearchInventoryNoDistinct(WildCard, "UsageLocation", WarehouseCmb.Text)
            SearchLst1.Visible = True
            If GlobalS.NeedToClearFlag = True Then ClearForm()
            Dim iCount As Integer = SearchDs_4.Tables("Inventory").Rows.Count
            If iCount = 0 Then
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
            GlobalS.DoNotExecFlag = True
            SearchLst1.DataSource = SearchDs_4.Tables("Inventory")
            SearchLst1.DisplayMember = "ManfPartNum"
            GlobalS.DoNotExecFlag = False
            If SearchDs.Tables("Inventory").Rows.Count > 0 Then
                Pic = SearchDs_4.Tables("Inventory").Rows(0).Item("StockNum")
                Image.FindImage(Picture1, Pic)
            End If
            SearchLst.Visible = False
            SearchLst1.Visible = True
            NameLbl.Visible = True
            GlobalS.DoNotExecFlag = False
            If GlobalS.CheckNull(SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
                NameLbl.Text = SearchDs_4.Tables("Inventory").Rows(0).Item("PartDescription")
            End If

            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        ' Drills into a supplier's parts from purchase records.
        If SupplierNameOpt.Checked = True Then
            WildCard = "'" & Replace(SearchLst.Text, "'", "''") & "';"
            WildCard = Mid(WildCard, 1, Len(WildCard) - 1)
            WildCard = WildCard & " ORDER BY ManfPartNum;"
            ' The "SupplierNameND" column name selects the purchase query that returns every row
            ' for the supplier.
            SearchDs_4 = Y.SearchPurchaseInventory(WildCard, "SupplierNameND")
            SearchLst1.Visible = True
            If GlobalS.NeedToClearFlag = True Then ClearForm()
            Dim iCount As Integer = SearchDs_4.Tables("Purchase").Rows.Count
            If iCount = 0 Then
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If
            GlobalS.DoNotExecFlag = True
            SearchLst1.DataSource = SearchDs_4.Tables("Purchase")
            SearchLst1.DisplayMember = "ManfPartNum"
            GlobalS.DoNotExecFlag = False
            If SearchDs.Tables("Purchase").Rows.Count > 0 Then
                Pic = SearchDs_4.Tables("Purchase").Rows(0).Item("StockNum")
                Image.FindImage(Picture1, Pic)
            End If
            SearchLst1.SelectedIndex = 0
            SearchLst.Visible = False
            SearchLst1.Visible = True
            NameLbl.Visible = True
            GlobalS.DoNotExecFlag = False
            If GlobalS.CheckNull(SearchDs_4.Tables("Purchase").Rows(0).Item("PartDescription")) = False Then
                NameLbl.Text = SearchDs_4.Tables("Purchase").Rows(0).Item("PartDescription")
            End If

            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        ' After refinement the list holds stock numbers that no longer line up with SearchDs, so
        ' the part is looked up by the list text and SearchDs is replaced by that result.
        If PartNameOpt.Checked = True And GlobalS.DataHasBeenRefined = True Then
            SearchDs = I.GetInventoryStockNumInfo(SearchLst.Text)
            DisplayStockScreen(SearchDs)
        Else

            ' The selected item is a row view of the bound table, so its StockNum field identifies
            ' the part even though the list shows the supplier part number.
            If SupplierNumOpt.Checked = True Then
                PoNumLst.DisplayMember = "PONum"
                ' PoNumLst shows the PONum field and is handed to GetSingleInfo along with the
                ' stock number.
                SearchDs_4 = I.GetSingleInfo(SearchLst.SelectedItem("StockNum"), "Stock #", PoNumLst)
                DisplayStockScreen(SearchDs_4)
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            Else

                ' These options look the part up by the text shown in the list, labelled with the
                ' matching key kind.
                If ManfNumOpt.Checked = True Then
                    PoNumLst.DisplayMember = "PONum"
                    DisplayStockScreen(I.GetSingleInfo(SearchLst.Text, "Manf Part #", PoNumLst))

                End If

                If StockNumOpt.Checked = True Then
                    PoNumLst.DisplayMember = "PONum"
                    DisplayStockScreen(I.GetSingleInfo(SearchLst.Text, "Stock #", PoNumLst))

                End If

                If PartNameOpt.Checked = True Then
                    PoNumLst.DisplayMember = "PONum"
                    DisplayStockScreen(I.GetSingleInfo(SearchLst.Text, "Part Description", PoNumLst))

                End If

                ' A bin holds many parts, so the part is looked up by the selected row's
                ' manufacturer part number rather than by the bin text.
                If BinLocationOpt.Checked = True Then
                    PoNumLst.DisplayMember = "PONum"
                    DisplayStockScreen(I.GetSingleInfo(SearchLst.SelectedItem("ManfPartNum"), "Manf Part #", PoNumLst))
                End If

                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub

            End If
        End If
    End Sub

    ''' <summary>
    ''' Previews the highlighted drill-down row from SearchDs_4. Supplier name rows come from
    ''' "Purchase" and all other drill-downs from "Inventory".
    ''' </summary>
    Private Sub SearchLst1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst1.SelectedIndexChanged
        If DefInstance.IsInitializing Then Exit Sub
        If GlobalS.DoNotExecFlag = True Then Exit Sub

        ' Choosing another drill-down row wipes an open stock panel. ClearForm brings SearchLst
        ' forward, so SearchLst1 is put back in front and refocused.
        If GlobalS.NeedToClearFlag = True Then
            ClearForm()
            SearchLst.Visible = False
            SearchLst1.Visible = True
            SearchLst1.Focus()
        End If

        NameLbl.Visible = True

        If SupplierNameOpt.Checked = True Then

            If GlobalS.CheckNull(SearchDs_4.Tables("Purchase").Rows(SearchLst1.SelectedIndex).Item("PartDescription")) = False Then
                NameLbl.Text = SearchDs_4.Tables("Purchase").Rows(SearchLst1.SelectedIndex).Item("PartDescription")
            Else
                NameLbl.Text = ""
            End If

            If SearchDs_4.Tables("Purchase").Rows.Count > 0 Then
                GlobalS.PictureFilename = SearchDs_4.Tables("Purchase").Rows(SearchLst1.SelectedIndex).Item("StockNum")
                Image.FindImage(Picture1, GlobalS.PictureFilename)
            End If

        Else

            If GlobalS.CheckNull(SearchDs_4.Tables("Inventory").Rows(SearchLst1.SelectedIndex).Item("PartDescription")) = False Then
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
    ''' Opens a drill-down row in the stock panel, looking the part up by the manufacturer part
    ''' number shown in SearchLst1.
    ''' </summary>
    Private Sub SearchLst1_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst1.DoubleClick
        Dim I As AllaTo.PRIDANIA.InventoryInfo = New AllaTo.PRIDANIA.InventoryInfo
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' Only the four grouped options ever fill SearchLst1, so other options do nothing here.
        If ManfNameOpt.Checked = True Or CategoryOpt.Checked = True Or UsageLocationOpt.Checked = True Or SupplierNameOpt.Checked = True Then
            PoNumLst.DisplayMember = "PONum"
            DisplayStockScreen(I.GetSingleInfo(SearchLst1.Text, "Manf Part #", PoNumLst))

        End If

        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' With a part open, a warehouse change rereads the part by stock number and shows that
    ''' warehouse's figures.
    ''' </summary>
    Private Sub WarehouseCmb_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WarehouseCmb.SelectedIndexChanged
        Dim I As AllaTo.PRIDANIA.InventoryInfo = New AllaTo.PRIDANIA.InventoryInfo
        Dim Ds As DataSet
        If GlobalS.DoNotExecFlag = True Then Exit Sub

        ' No part on the stock panel means nothing to refresh.
        If Not StockNumLbl.Visible Then Exit Sub

        If DefInstance.IsInitializing Then Exit Sub

        Ds = I.GetInventoryStockNumInfo(StockNumLbl.Text)
        ' Quantity columns are named by warehouse number plus a suffix: warehouse 2 reads
        ' "2QtyInStock". The format's final 0 shows a zero quantity as "0" rather than blank.
        QtyInStockLbl.Text = VB6.Format(Ds.Tables("Inventory").Rows(0).Item(WarehouseCmb.Text & "QtyInStock"), "########0")
        ReOrderQtyLbl.Text = VB6.Format(Ds.Tables("Inventory").Rows(0).Item(WarehouseCmb.Text & "ReOrderQty"), "########0")
    End Sub

    ''' <summary>
    ''' Fills the stock panel from the first "Inventory" row of Ds, so callers must pass a result
    ''' with at least one row. Null text fields keep the label's current text.
    ''' </summary>
    Sub DisplayStockScreen(ByRef Ds As DataSet)
        Dim Sn As AllaTo.PRIDANIA.SerialNumberInfo = New AllaTo.PRIDANIA.SerialNumberInfo
        Dim SNum As String

        ' A null stock number leaves SNum as a single space.
        If GlobalS.CheckNull(Ds.Tables("Inventory").Rows(0).Item("StockNum")) = False Then
            SNum = Ds.Tables("Inventory").Rows(0).Item("StockNum")
        Else
            SNum = " "
        End If

        NameCombo.Visible = True
        AccountNumCmb.Visible = True
        AccountNameDropDn.Visible = True

        If GlobalS.CheckNull(Ds.Tables("Inventory").Rows(0).Item("StockNum")) = False Then
            StockNumLbl.Text = Ds.Tables("Inventory").Rows(0).Item("StockNum")
        End If
        StockNumLbl.Visible = True

        If GlobalS.CheckNull(Ds.Tables("Inventory").Rows(0).Item("ManfPartNum")) = False Then
            ManfPartNumLbl.Text = Ds.Tables("Inventory").Rows(0).Item("ManfPartNum")
        End If
        ManfPartNumLbl.Visible = True

        ' In multi-warehouse mode the figures come from the selected warehouse's columns, the same
        ' naming used by WarehouseCmb_SelectedIndexChanged.
        If GlobalS.MultiWarehouseFlag = 1 Then
            QtyInStockLbl.Text = VB6.Format(Ds.Tables("Inventory").Rows(0).Item(WarehouseCmb.Text & "QtyInStock"), "########0")
            QtyInStockLbl.Visible = True
            ReOrderQtyLbl.Text = VB6.Format(Ds.Tables("Inventory").Rows(0).Item(WarehouseCmb.Text & "ReOrderQty"), "########0")
            ReOrderQtyLbl.Visible = True
        Else

            ' In single-warehouse mode the plain QtyInStock and ReOrderQty columns are read.
            QtyInStockLbl.Text = VB6.Format(Ds.Tables("Inventory").Rows(0).Item("QtyInStock"), "########0")
            QtyInStockLbl.Visible = True
            ReOrderQtyLbl.Text = VB6.Format(Ds.Tables("Inventory").Rows(0).Item("ReOrderQty"), "########0")
            ReOrderQtyLbl.Visible = True
        End If

        If GlobalS.CheckNull(Ds.Tables("Inventory").Rows(0).Item("PartDescription")) = False Then
            PartDescriptionLbl.Text = Ds.Tables("Inventory").Rows(0).Item("PartDescription")
        End If
        PartDescriptionLbl.Visible = True
        QtyTxt.Text = ""
        QtyTxt.Visible = True
        ' Marks the panel as filled so that the next search, option change or list selection calls
        ' ClearForm first.
        GlobalS.NeedToClearFlag = True
        Image.FindImage(Picture1, Ds.Tables("Inventory").Rows(0).Item("StockNum"))

        ' Focus goes to the user name if none is chosen yet, otherwise straight to quantity.
        If Len(Trim(NameCombo.Text)) = 0 Then
            NameCombo.Focus()
        Else
            QtyTxt.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Puts the caret in the search box whenever the form becomes active.
    ''' </summary>
    Private Sub AddToStockroomOrdersFrm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        EnterTxt.Focus()
    End Sub

    ''' <summary>
    ''' Shows the chosen employee's picture in Picture2, looked up by full name.
    ''' </summary>
    Private Sub NameCombo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NameCombo.SelectedIndexChanged
        If DefInstance.IsInitializing Then Exit Sub

        Dim X As AllaTo.PRIDANIA.EmployeeInfo = New AllaTo.PRIDANIA.EmployeeInfo
        Dim Ds As DataSet
        Dim Name As String

        Ds = X.GetSingleFullNameInfo(NameCombo.Text)
        If Ds.Tables("Employee").Rows.Count > 0 Then
            ' The picture file is named by the employee's BarcodeName field, and only the first
            ' matching row is used.
            Name = Ds.Tables("Employee").Rows(0).Item("BarcodeName")
            Image.FindImage(Picture2, Name)
        End If
    End Sub

    ''' <summary>
    ''' F1 opens this form's help page through GlobalS.gotoweb.
    ''' </summary>
    Private Sub AddToStockroomOrdersFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        GlobalS.gotoweb("http://www.help-site.example/HtmlHelpFiles/Add-Inventory-Stockroom-Orders.htm")
    End Sub
#Region "Upgrade Support "
	''' <summary>
	''' The shared default instance that handlers reach through DefInstance.
	''' </summary>
	Private Shared m_vb6FormDefInstance As AddToStockroomOrdersFrm
	''' <summary>
	''' True only while the DefInstance getter is constructing the form, so the constructor knows to
	''' register itself.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean
	''' <summary>
	''' Returns the default form, building a new one whenever it is missing or has been disposed,
	''' for example after the Closed handler ran.
	''' </summary>
	Public Shared Property DefInstance() As AddToStockroomOrdersFrm
		Get
			' The flag is raised around construction so that the constructor stores the new form
			' as the default.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New AddToStockroomOrdersFrm

				m_InitializingDefInstance = False
			End If
			' Assigning to the property name inside its own getter sets the value that the getter
			' returns.
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As AddToStockroomOrdersFrm)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region
End Class
