' Runs the form that creates a new work order traveler, together with its part search options. On
' load it reads the numbering settings, fills the customer list, and shows or hides the
' user-defined and serial-number fields based on the stored item-box settings. It also seeds the
' traveler number (read-only when numbering is automatic, editable with an optional cleaned prefix
' otherwise) and creates an empty items table. CreateCmd checks the inputs, then writes the
' traveler header, an account and the item rows in that order. It copies the main values into
' shared globals before closing, and DoneFlag and CancelFlag record how the form ended.
Imports System.Drawing
Imports System.Drawing.Printing
Imports AllaTo.PRIDANIA
Partial Public Class NewWorkOrderTravelerFrm
    Inherits System.Windows.Forms.Form
#Region "Variable Declarations - User Defined Variables"
#End Region
    Private Sub NewWorkOrderTravelerFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dsX As DataSet
        Dim NewTravelerInfo As New WorkOrderTravelerInfo
        Dim ACS As New ConnectionStrings
        Dim CInfo As New CustomerInfo
        Dim InputValue As String
        Dim i As Integer
        Dim TempValue As String
        '****************STARTUP CODE***********************
        CurrentDefaultTravelerPrefix = ACS.ReadWorkOrderTravelerPrefix
        ' The "get new number" button only appears when automatic numbering is on (flag value 1);
        ' in manual mode the user types the number directly.
        If AutoWorkOrdertravelerNumFlag = 1 Then
            GetNewNumCmd.Visible = True
        Else
            GetNewNumCmd.Visible = False
        End If
        '****************Retrieve All DataBase Records***********************
        dsX = CInfo.GetAllCustomerInfo 'Get All
        '****************Add all Records to Drop Down Lists***********************
        CustomerNameCmb.Items.Clear()
        ' A blank first entry means no customer is preselected, and CreateCmd rejects a blank
        ' customer name.
        CustomerNameCmb.Items.Add("")
        ' The loop is 1-based, so it reads row i - 1; an empty Customer table leaves only the
        ' blank entry.
        For i = 1 To dsX.Tables("Customer").Rows.Count
            CustomerNameCmb.Items.Add(dsX.Tables("Customer").Rows(i - 1).Item("CustomerName"))
        Next
        dsX = NewTravelerInfo.GetAllItemBoxInfo
        ' The include flags and link targets are only reassigned when the settings table has a
        ' row; with no row they keep their earlier values and the labels keep their designer text.
        If dsX.Tables("WOTravelerItemInfoBox").Rows.Count > 0 Then
            IncludeUserDef1 = dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("IncludeUserDef1")
            IncludeUserDef2 = dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("IncludeUserDef2")
            IncludeUserDef3 = dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("IncludeUserDef3")
            IncludeUserDef4 = dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("IncludeUserDef4")
            IncludeSerialNum = dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("IncludeSerialNum")
            ' CheckNull guards each caption, so a null database value leaves the label's existing
            ' text in place instead of assigning DBNull to it.
            If CheckNull(dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef1")) <> True Then UserDefField1Lbl.Text = dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef1")
            If CheckNull(dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef2")) <> True Then UserDefField2Lbl.Text = dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef2")
            If CheckNull(dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef3")) <> True Then UserDefField3Lbl.Text = dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef3")
            If CheckNull(dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef4")) <> True Then UserDefField4Lbl.Text = dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef4")
            ' Each link target defaults to "No Link" and is only replaced when the column holds a
            ' non-null value.
            User1LinkTo = "No Link"
            User2LinkTo = "No Link"
            User3LinkTo = "No Link"
            User4LinkTo = "No Link"
            If CheckNull(dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef1LinkTo")) <> True Then User1LinkTo = dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef1LinkTo")
            If CheckNull(dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef2LinkTo")) <> True Then User2LinkTo = dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef2LinkTo")
            If CheckNull(dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef3LinkTo")) <> True Then User3LinkTo = dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef3LinkTo")
            If CheckNull(dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef4LinkTo")) <> True Then User4LinkTo = dsX.Tables("WOTravelerItemInfoBox").Rows(0).Item("UserDef4LinkTo")
        End If
        'Show User Defined Fields if Selected on wizard
        If IncludeUserDef1 = True Then
            UserDefField1Lbl.Visible = True
            UserDefField1Txt.Visible = True
        Else
            UserDefField1Lbl.Visible = False
            UserDefField1Txt.Visible = False
        End If
        If IncludeUserDef2 = True Then
            UserDefField2Lbl.Visible = True
            UserDefField2Txt.Visible = True
        Else
            UserDefField2Lbl.Visible = False
            UserDefField2Txt.Visible = False
        End If
        If IncludeUserDef3 = True Then
            UserDefField3Lbl.Visible = True
            UserDefField3Txt.Visible = True
        Else
            UserDefField3Lbl.Visible = False
            UserDefField3Txt.Visible = False
        End If
        If IncludeUserDef4 = True Then
            UserDefField4Lbl.Visible = True
            UserDefField4Txt.Visible = True
        Else
            UserDefField4Lbl.Visible = False
            UserDefField4Txt.Visible = False
        End If
        If IncludeSerialNum = True Then
            SerialNumLbl.Visible = True
            SerialNumRTxt.Visible = True
        Else
            SerialNumLbl.Visible = False
            SerialNumRTxt.Visible = False
        End If
        ' The four user-defined boxes start empty even when hidden, and CreateCmd saves their text
        ' either way.
        UserDefField1Txt.Text = ""
        UserDefField2Txt.Text = ""
        UserDefField3Txt.Text = ""
        UserDefField4Txt.Text = ""
        ' With automatic numbering the box is read-only and filled only by GetNewNumCmd, so focus
        ' starts on the customer list instead.
        If AutoWorkOrdertravelerNumFlag = 1 Then
            WorkOrderTravelerNumTxt.ReadOnly = True
            WorkOrderTravelerNumTxt.BackColor = Color.White
            CustomerNameCmb.Focus()
        Else
            WorkOrderTravelerNumTxt.ReadOnly = False
            WorkOrderTravelerNumTxt.BackColor = Color.PaleGoldenrod
            ' When the prefix prompt is off, InputValue is never assigned and the number box is
            ' left empty for manual entry.
            If PromptforTravelerPrefixFlag = 1 Then
                'Prompt for New Traveler Prefix
                If LanguageFlag = 0 Then InputValue = InputBox("Enter Traveler # Prefix", "Traveler Number Prefix", CurrentDefaultTravelerPrefix)
                If LanguageFlag = 1 Then InputValue = InputBox("Ingrese Viajero # Prefijo", "Viajero Número Prefijo", CurrentDefaultTravelerPrefix)
                ' InputBox returns an empty string on cancel, so the cleaning loop is skipped and
                ' the box gets an empty value.
                If Len(InputValue) > 0 Then
                    TempValue = ""
                    ' Each character is passed through CheckAndFixSQLChar1 one at a time and the
                    ' results are joined; for a three-character input, Mid is called at positions
                    ' 1, 2 and 3.
                    For i = 1 To Len(InputValue)
                        TempValue = TempValue & CheckAndFixSQLChar1(Mid(InputValue, i, 1))
                    Next i
                    InputValue = TempValue
                End If
            End If
            WorkOrderTravelerNumTxt.Text = InputValue
            WorkOrderTravelerNumTxt.Focus()
        End If
        ' The created date is fixed as text at load time in ComputerDateFormat, and that same
        ' string is later saved as the creation date.
        TravelerDateCreatedLbl.Text = Format(Now, ComputerDateFormat)
        StartDateTxt.Value = Today
        If LanguageFlag = 0 Then
            TabControl1.TabPages(0).Text = "Information 1"
            TabControl1.TabPages(1).Text = "Information 2"
            TabControl1.TabPages(2).Text = "Information 3"
        End If
        If LanguageFlag = 1 Then
            TabControl1.TabPages(0).Text = "Información 1"
            TabControl1.TabPages(1).Text = "Información 2"
            TabControl1.TabPages(2).Text = "Información 3"
        End If
        ' Indexes 0 to 7 each check one search option, which fires that option's CheckedChanged
        ' handler; any other value leaves the designer's default choice unchanged.
        If CheckStockSearchIndex = 0 Then ManfNumOpt.Checked = True
        If CheckStockSearchIndex = 1 Then StockNumOpt.Checked = True
        If CheckStockSearchIndex = 2 Then PartNameOpt.Checked = True
        If CheckStockSearchIndex = 3 Then ManfNameOpt.Checked = True
        If CheckStockSearchIndex = 4 Then CategoryOpt.Checked = True
        If CheckStockSearchIndex = 5 Then UsageLocationOpt.Checked = True
        If CheckStockSearchIndex = 6 Then SupplierNumOpt.Checked = True
        If CheckStockSearchIndex = 7 Then SupplierNameOpt.Checked = True
        ' Parts are collected in this blank table while the form is open, and CreateCmd refuses to
        ' save until it has at least one row.
        ItemsDT = NewTravelerInfo.CreateBlankWorkOrderItemsDT
        SetupGrid1()
    End Sub
    Private Sub NewWorkOrderTravelerFrm_Closed(ByVal sender As Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
        ' Disposing on Closed frees the form's resources once it has been closed, whether through
        ' Create or Cancel.
        Me.Dispose()
    End Sub
    Private Sub CreateCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CreateCmd.Click
        Dim TravelerInfo As New WorkOrderTravelerInfo
        Dim AInfo As New AccountInfo
        Dim ANS As MsgBoxResult
        'Verify that data is selected and the screen is ready to create an entry
        If Len(Trim(WorkOrderTravelerNumTxt.Text)) = 0 Then
            If LanguageFlag = 0 Then ANS = MsgBox("Please Enter a Work Order traveler #", MsgBoxStyle.Critical, "Information Required")
            If LanguageFlag = 1 Then ANS = MsgBox("Por favor, escriba Trabajo Orden Viajero Número", MsgBoxStyle.Critical, "Información requirió")
            WorkOrderTravelerNumTxt.Focus()
            Return
        End If
        If Len(Trim(CustomerNameCmb.Text)) = 0 Then
            If LanguageFlag = 0 Then ANS = MsgBox("Please Select a Customer Name", MsgBoxStyle.Critical, "Information Required")
            If LanguageFlag = 1 Then ANS = MsgBox("Por favor, Seleccione Un Nombre del Cliente", MsgBoxStyle.Critical, "Información requirió")
            CustomerNameCmb.Focus()
            Return
        End If
        If ItemsDT.Rows.Count = 0 Then
            If LanguageFlag = 0 Then ANS = MsgBox("Please Add at Least One Part to the Traveler Items List", MsgBoxStyle.Critical, "Information Required")
            If LanguageFlag = 1 Then ANS = MsgBox("Por favor, añada al menos una parte A El Viajero Temas Lista", MsgBoxStyle.Critical, "Información requirió")
            EnterTxt.Focus()
            Return
        End If
        ' The header is written first, then the account, then the items, all keyed by the same
        ' traveler number text.
        TravelerInfo.AddWorkOrderTraveler(WorkOrderTravelerNumTxt.Text, WorkOrderTravelerNameTxt.Text, WOComment.Text, TravelerDateCreatedLbl.Text, CustomerNameCmb.Text, Format(StartDateTxt.Value, ComputerDateFormat), UserDefField1Txt.Text, UserDefField2Txt.Text, UserDefField3Txt.Text, UserDefField4Txt.Text, SerialNumRTxt.Text, CustomerOrderNumTxt.Text, WorkStatusTxt.Text)
        ' Strings.Left keeps at most 40 characters of the customer name; a 55-character name is
        ' saved as its first 40 characters, and a shorter name is saved unchanged.
        AInfo.AddAccount(WorkOrderTravelerNumTxt.Text, Strings.Left(CustomerNameCmb.Text, 40))
        TravelerInfo.AddWorkOrderTravelerItems(WorkOrderTravelerNumTxt.Text, ItemsDT)
        ' These globals hold the new traveler's values after the form closes; the customer name
        ' goes into GlobalDropShipAddress and the formatted start date into GlobalBOWarehouseNum.
        GlobalBuildOrderNum = WorkOrderTravelerNumTxt.Text
        GlobalBOName = WorkOrderTravelerNameTxt.Text
        GlobalBOComment = WOComment.Text
        GlobalBOStartDate = TravelerDateCreatedLbl.Text
        GlobalDropShipAddress = CustomerNameCmb.Text
        GlobalBOWarehouseNum = Format(StartDateTxt.Value, ComputerDateFormat)
        ' CancelFlag False together with DoneFlag True marks a successful create, while CancelCmd
        ' sets both flags True.
        CancelFlag = False
        DoneFlag = True
        Me.Close()
    End Sub
    Private Sub CancelCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CancelCmd.Click
        DoneFlag = True
        CancelFlag = True
        Me.Close()
    End Sub
    Private Sub NewWorkOrderTravelerFrm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
    End Sub
    Private Sub NewWorkOrderTravelerFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Pressing the help key opens this form's online help page through gotoweb.
        gotoweb("http://www.ralbedex.com/HtmlHelpFiles/Inventory-Create-New-Work-Order-Traveler.htm")
    End Sub
    ''' <summary>
    ''' Builds a traveler number from an optional cleaned prefix and the next counter value; in
    ''' manual mode it only makes the box editable.
    ''' </summary>
    Private Sub GetNewNumCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetNewNumCmd.Click
        Dim NewNumber As Integer
        Dim LastInfo As New LastNumInfo
        Dim InputValue As String
        Dim TempValue As String
        Dim j As Integer
        Dim ACS As New ConnectionStrings
        If AutoWorkOrdertravelerNumFlag = 1 Then
            ' GetAndIncrementLastWorkOrderNum is called on every click, so clicking more than once
            ' draws a new counter value each time.
            NewNumber = LastInfo.GetAndIncrementLastWorkOrderNum()
            If PromptforTravelerPrefixFlag = 1 Then
                'Prompt for New Traveler Prefix
                If LanguageFlag = 0 Then InputValue = InputBox("Enter Traveler # Prefix", "Work Order Traveler Number Prefix", CurrentDefaultTravelerPrefix)
                If LanguageFlag = 1 Then InputValue = InputBox("Ingrese Viajero # Prefijo", "Trabajo Orden Viajero Número Prefijo", CurrentDefaultTravelerPrefix)
                If Len(InputValue) > 0 Then
                    TempValue = ""
                    For j = 1 To Len(InputValue)
                        TempValue = TempValue & CheckAndFixSQLChar1(Mid(InputValue, j, 1))
                    Next j
                    InputValue = TempValue
                End If
            End If
            ' The format pattern adds no leading zeros, so prefix "WO" with counter 57 gives
            ' "WO57"; with no prefix the text is just "57".
            WorkOrderTravelerNumTxt.Text = InputValue & Format(NewNumber, "##########0")
            WorkOrderTravelerNumTxt.ReadOnly = True
        Else
            WorkOrderTravelerNumTxt.ReadOnly = False
        End If
    End Sub
    Private Sub AddNewCustomerCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddNewCustomerCmd.Click
        Dim CInfo As New CustomerInfo
        ' The method exits without opening the customer form when the supplier scan window (in the
        ' inventory program types) or the donor scan window (in donation mode) is already open.
        If (ProgramType = "Inventory" Or ProgramType = "Inventory/Sales" Or ProgramType = "Inventory/Sales/MRP") AndAlso FindIfWindowOpen("Supplier Scan Screen") = True Then Exit Sub
        If DonationModeFlag = 1 Then
            If FindIfWindowOpen("Donor Scan Screen") = True Then Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor 'wait cursor
        Dim MyNewCustomer As CustomerFrm
        Dim dsX As DataSet
        Dim i As Integer
        ' Shows the customer entry form modally; the Catch path creates a new CustomerFrm and
        ' shows that one when the first ShowDialog call throws.
        Try
            MyNewCustomer.ShowDialog()
        Catch ex As Exception
            MyNewCustomer = New CustomerFrm()
            MyNewCustomer.ShowDialog()
        End Try
        Try
            MyNewCustomer = Nothing
        Catch ex As Exception
        End Try
        ' After the dialog closes, the customer list is rebuilt the same way as on load, so a
        ' newly added customer can be picked; any earlier selection is cleared along with the
        ' items.
        Me.Cursor = Cursors.Default 'return cursor to normal
        '****************Retrieve All DataBase Records*******************
        dsX = CInfo.GetAllCustomerInfo
        '****************Add all Records to Drop Down Lists*********************
        CustomerNameCmb.Items.Clear()
        CustomerNameCmb.Items.Add("")
        For i = 1 To dsX.Tables("Customer").Rows.Count
            CustomerNameCmb.Items.Add(dsX.Tables("Customer").Rows(i - 1).Item("CustomerName"))
        Next
    End Sub
    Private Sub WorkOrderTravelerNumTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles WorkOrderTravelerNumTxt.KeyPress
        ' The typed character is converted to its code so it can be checked with
        ' CheckAndFixSQLChar.
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        ' Any key other than a space for which CheckAndFixSQLChar returns 32 is swallowed, so it
        ' never reaches the number box.
        If KeyAscii <> 32 AndAlso CheckAndFixSQLChar(KeyAscii) = 32 Then
            e.Handled = True
            Return
        End If
        ' A character code of 0 is also discarded.
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Each search option handler runs only for the button becoming checked, not the one losing its
    ''' check, and resets the entry box, lists and picture before the next search.
    ''' </summary>
    Private Sub ManfNumOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManfNumOpt.CheckedChanged
        If sender.Checked Then
            ' ClearForm runs only when NeedToClearFlag is set, and ClearForm resets that flag, so
            ' a later option change does not clear again unless the flag is set anew.
            If NeedToClearFlag = True Then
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
            EnterTxt.Focus()
        End If
    End Sub
    Private Sub StockNumOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StockNumOpt.CheckedChanged
        If sender.Checked Then
            If NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            Picture1.Visible = False
            RefineCmd.Visible = False
            EnterTxt.Focus()
        End If
    End Sub
    Private Sub PartNameOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PartNameOpt.CheckedChanged
        If sender.Checked Then
            If NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            ' Part name is the only search option that shows RefineCmd; every other option hides
            ' it.
            RefineCmd.Visible = True
            Picture1.Visible = False
            EnterTxt.Focus()
        End If
    End Sub
    Private Sub ManfNameOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManfNameOpt.CheckedChanged
        If sender.Checked Then
            If NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            SearchLst.Visible = False
            SearchLst1.Visible = False
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            RefineCmd.Visible = False
            Picture1.Visible = False
            EnterTxt.Focus()
        End If
    End Sub
    Private Sub CategoryOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CategoryOpt.CheckedChanged
        If sender.Checked Then
            If NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            RefineCmd.Visible = False
            SearchLst.Visible = False
            SearchLst1.Visible = False
            EnterTxt.Focus()
        End If
    End Sub
    Private Sub UsageLocationOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsageLocationOpt.CheckedChanged
        If sender.Checked Then
            If NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            RefineCmd.Visible = False
            SearchLst.Visible = False
            SearchLst1.Visible = False
            Picture1.Visible = False
            EnterTxt.Focus()
        End If
    End Sub
    Private Sub SupplierNameOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupplierNameOpt.CheckedChanged
        If sender.Checked Then
            If NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            EnterTxt.Visible = True
            EnterTxt.Text = ""
            RefineCmd.Visible = False
            SearchLst.Visible = False
            SearchLst1.Visible = False
            Picture1.Visible = False
            EnterTxt.Focus()
        End If
    End Sub
    Private Sub SupplierNumOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupplierNumOpt.CheckedChanged
        If sender.Checked Then
            If NeedToClearFlag = True Then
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
            EnterTxt.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Hides the picture and selection frame, blanks the name label, and resets NeedToClearFlag so
    ''' the option handlers skip clearing until the flag is set again.
    ''' </summary>
    Public Sub ClearForm()
        Picture1.Visible = False
        NameLbl.Text = ""
        NeedToClearFlag = False
        SelectedFrame.Visible = False
    End Sub
    Private Sub RefineCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefineCmd.Click
        Dim InfoR As New InventoryInfo
        ' Nothing happens until the search list has a selection.
        If SearchLst.Text = "" Then Exit Sub
        ' DoNotExecFlag stays True only for the duration of the refine call and is set back to
        ' False right after it.
        DoNotExecFlag = True
        ' The list is refined only under the part name search, passing the entered text together
        ' with both list boxes.
        If PartNameOpt.Checked = True Then InfoR.RefineInfoListBox(EnterTxt.Text, SearchLst, PoNumLst)
        DoNotExecFlag = False
        Me.Cursor = Cursors.Default
    End Sub
End Class
