' Handles editing, searching and opening build orders on the build order form. EditCmd_Click
' toggles between an edit mode and a saved mode by checking the button's caption in either
' language, and the saved mode writes the fields back through BuildOrderInfo and then reruns the
' current search. The search lists fill SearchBODS and SearchBODS_1, and their list indexes are
' used directly as row indexes into those tables. OpenBuildOrder copies row 0 of SearchBODS into
' shared Global* values. DoNotExecFlag and NeedToClearFlag pass state between the list handlers,
' so the order in which events fire matters.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports AllaTo.PRIDANIA
Partial Public Class BuildOrderFrm
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Acts as a two-state toggle keyed on EditCmd.Text, accepting either the English or the
    ''' Spanish caption, so any change to those captions must be made here and where they are set. A
    ''' closed order or one with purchase orders already created is refused with a message, and no
    ''' fields are unlocked.
    ''' </summary>
    Private Sub EditCmd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditCmd.Click
        Dim BuildOrder As New BuildOrderInfo
        Dim BoMAKeySearch As String
        Dim BuildInfoResponse As MsgBoxResult


        ' The status is matched in both languages because StatusLbl holds whichever text was
        ' displayed.
        If StatusLbl.Text = "Closed" Or StatusLbl.Text = "Cerrado" Then
            If LanguageFlag = 0 Then
                BuildInfoResponse = MsgBox("Build Order is Closed", MsgBoxStyle.Critical, "Cannot Edit this Build Order")
            End If
            If LanguageFlag = 1 Then
                BuildInfoResponse = MsgBox("Construir Orden Es Cerrado", MsgBoxStyle.Critical, "Usted No puede Editar esta Construir Orden")
                Exit Sub
            End If
        ElseIf PurchaseOrderCreatedLbl.Text = "YES" Or PurchaseOrderCreatedLbl.Text = "Sí" Then
            If LanguageFlag = 0 Then
                BuildInfoResponse = MsgBox("Purchase Orders have already been Created" & vbCr & "Try Deleting Purchase Orders and Then Try Again", MsgBoxStyle.Critical, "Cannot Edit this Build Order")
            End If
            If LanguageFlag = 1 Then
                BuildInfoResponse = MsgBox("Las órdenes de compra ya se han Creado" & vbCr & "Intentar eliminar las órdenes de compra y, a continuación, vuelva a intentarlo", MsgBoxStyle.Critical, "Usted No puede Editar esta Construir Orden")
                Exit Sub
            End If
        Else

            ' The item grid is visible only after an order has been opened, so this stops an edit
            ' with no current order.
            If Not BOItemDataGrid.Visible Then Exit Sub

            ' Entering edit mode unlocks only the date, stock check, comment, drop-ship address
            ' and warehouse fields. It disables every command that could change or leave the
            ' order, so the only way out is the Done caption.
            If EditCmd.Text = "Edit Build Order" Or EditCmd.Text = "Editar la orden de la estructura" Then
                Start_DueDateTxt.ReadOnly = False
                Start_DueDateTxt.BackColor = System.Drawing.Color.PaleGoldenrod
                CheckQtyInStockChk.Enabled = True
                BOCommentTxt.ReadOnly = False
                BOCommentTxt.BackColor = System.Drawing.Color.LightYellow
                If DropShipAddressTxt.Visible Then
                    DropShipAddressTxt.ReadOnly = False
                    DropShipAddressTxt.BackColor = System.Drawing.Color.LightYellow
                End If
                If MultiWarehouseFlag = 1 Then
                    If WarehouseCmb.Visible Then
                        WarehouseCmb.Enabled = True
                    End If
                End If
                If LanguageFlag = 0 Then EditCmd.Text = "Done"
                If LanguageFlag = 1 Then EditCmd.Text = "Completo"
                ' Shows the prompt in red; OLE colors keep red in the low byte.
                DoWhatLbl.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF&)
                DoWhatLbl.Text = "<<  Enter Assembly Search"
                CreateNewCmd.Enabled = False
                DeleteCmd.Enabled = False
                ChangeBoName.Enabled = False
                DeleteCmd.Enabled = False
                PrintCmd.Enabled = False
                CreatePurchaseOrdersCmd.Enabled = False
                EmailPurchaseOrderCmd.Enabled = False
                DeletePurchaseOrdersCmd.Enabled = False
                CheckAllPurchaseOrdersCmd.Enabled = False
                BOSearchLst.Visible = False
                BOSearchAssyLst.Visible = False
                BOSearchLst1.Visible = False
                EnterBOTxt.Visible = False
                EnterAsyTxt.Visible = True
                AssySearchByFrame.Visible = True
                WOSearchByFrame.Visible = False
                ItemModifyFrame.Visible = True
                NameLbl.Text = ""
                SearchAsyLst.Visible = False
                Cursor = System.Windows.Forms.Cursors.Default
                EnterAsyTxt.Text = ""
                Picture1.Visible = False
                EnterAsyTxt.Focus()
                BuildOrderStatusFrame.Visible = True
                BOCommentTxt.Visible = True

                EnterAsyTxt.Focus()

            ElseIf EditCmd.Text = "Done" Or EditCmd.Text = "Completo" Then
                ' Leaving edit mode restores the search layout, locks the fields again, and then
                ' saves.
                If LanguageFlag = 0 Then EditCmd.Text = "Edit Build Order"
                If LanguageFlag = 1 Then EditCmd.Text = "Editar la orden de la estructura"
                DoWhatLbl.ForeColor = System.Drawing.SystemColors.ControlText
                DoWhatLbl.Text = "Select Build Order"
                CreateNewCmd.Enabled = True
                DeleteCmd.Enabled = True
                PrintCmd.Enabled = True
                DoWhatLbl.ForeColor = System.Drawing.SystemColors.ControlText
                DoWhatLbl.Text = "Select Build Order"
                EditCmd.Enabled = True
                DeleteCmd.Enabled = True
                PrintCmd.Enabled = True
                BOSearchLst.Visible = True
                CheckAllPurchaseOrdersCmd.Enabled = True
                EnterBOTxt.Visible = True
                SearchAsyLst.Visible = False
                BOSearchAssyLst.Visible = False
                BOSearchLst1.Visible = False
                EnterAsyTxt.Visible = False
                AssySearchByFrame.Visible = False
                NameLbl.Text = ""
                WOSearchByFrame.Visible = True
                ItemModifyFrame.Visible = False
                Picture1.Visible = False
                Start_DueDateTxt.ReadOnly = True
                Start_DueDateTxt.BackColor = System.Drawing.Color.White
                CheckQtyInStockChk.Enabled = False
                BOCommentTxt.ReadOnly = True
                BOCommentTxt.BackColor = System.Drawing.Color.White
                If DropShipAddressTxt.Visible Then
                    DropShipAddressTxt.ReadOnly = True
                    DropShipAddressTxt.BackColor = System.Drawing.Color.White
                End If
                If MultiWarehouseFlag = 1 Then
                    If WarehouseCmb.Visible Then
                        WarehouseCmb.Enabled = False
                    End If
                End If


                Dim BoDate As Date
                Dim StringDate As String
                ' A blank or unparseable date is saved as an empty string. For example,
                ' "13/45/2020" makes CDate throw, so the text box is cleared and StringDate
                ' becomes "".
                If Len(Trim(Start_DueDateTxt.Text)) > 0 Then
                    StringDate = Start_DueDateTxt.Text
                Else
                    StringDate = ""
                End If
                Try
                    BoDate = CDate(StringDate)
                Catch ex As Exception
                    Start_DueDateTxt.Text = ""
                    StringDate = ""
                End Try
                ' The Global* values are updated before the save so the rest of the program sees
                ' the edited values even before the search reloads.
                GlobalBOStartDate = StringDate
                GlobalBOSubtractQtyInStock = CheckQtyInStockChk.Checked
                GlobalBOComment = BOCommentTxt.Text
                GlobalDropShipAddress = DropShipAddressTxt.Text
                GlobalBOWarehouseNum = WarehouseCmb.Text
                'Code to Edit the Build Order here
                BuildOrder.EditBuildOrder(GlobalBuildOrderNum, StringDate, CheckQtyInStockChk.Checked, BOCommentTxt.Text, DropShipAddressTxt.Text, WarehouseCmb.Text, GlobalBOName, "", False)
                ' Setting the option raises BONumOpt_CheckedChanged only when the value actually
                ' changes. That handler runs ClearScreen, which empties EnterBOTxt before the
                ' search below reads it.
                BONumOpt.Checked = True

                ' When the uppercased password differs from SP, each command's Enabled state is
                ' read from the first row of the Passwords table in RightsDs. Otherwise every
                ' command is enabled.
                If UCase(GlobalPassword) <> SP Then
                    CreateNewCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("BONew")
                    EditCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("BOEdit")
                    ChangeBoName.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("BOEdit")
                    DeleteCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("BODelete")
                    PrintCmd.Enabled = True
                    CreatePurchaseOrdersCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("BOCreatePurchase")
                    DeletePurchaseOrdersCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("BODeletePurchase")
                    EmailPurchaseOrderCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("BOEmailPurchase")
                Else
                    CreateNewCmd.Enabled = True
                    EditCmd.Enabled = True
                    ChangeBoName.Enabled = True
                    DeleteCmd.Enabled = True
                    PrintCmd.Enabled = True
                    CreatePurchaseOrdersCmd.Enabled = True
                    DeletePurchaseOrdersCmd.Enabled = True
                    EmailPurchaseOrderCmd.Enabled = True
                End If

                If BONumOpt.Checked Then
                    ' Single quotes are doubled, and the text is wrapped as a quoted pattern with
                    ' a trailing % wildcard, so typing 12 gives '12%', a prefix match on the order
                    ' number.
                    BoMAKeySearch = "'" & Replace(EnterBOTxt.Text, "'", "''") & "%'"
                    SearchBODS = BuildOrder.FillSearchInfo(BoMAKeySearch, "BuildOrder #", OnlyOpenBOChk)
                    DisplayBuildOrderInfo()
                End If

                If BONameOpt.Checked Then
                    ' For a name search the wildcard is on both sides, so typing 12 gives '%12%'
                    ' and matches the text anywhere in the name.
                    BoMAKeySearch = "'%" & Replace(EnterBOTxt.Text, "'", "''") & "%'"
                    SearchBODS = BuildOrder.FillSearchInfo(BoMAKeySearch, "B.O. Name", OnlyOpenBOChk)
                    DisplayBuildOrderInfo()
                End If

                If BOAssyNumOpt.Checked Then
                    ' Reuses the exact-number key saved in BOAssyKeySearch by the assembly lists,
                    ' so the same order is reloaded.
                    SearchBODS = BuildOrder.FillSearchInfo(BOAssyKeySearch, "BuildOrder #", OnlyOpenBOChk)
                    DisplayBuildOrderInfo_1()
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Column 0 of the current grid row, trimmed, is used as the picture file name for PictureBox2.
    ''' </summary>
    Private Sub BOItemDataGrid_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BOItemDataGrid.CurrentCellChanged
        PictureFilename = Trim(BOItemDataGrid.Item(BOItemDataGrid.CurrentRowIndex, 0))
        Image.FindImage(PictureBox2, PictureFilename)
    End Sub


    ''' <summary>
    ''' All three option handlers clear the screen only on the option becoming checked, not when the
    ''' previous option unchecks.
    ''' </summary>
    Private Sub BONumOpt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BONumOpt.CheckedChanged
        If BONumOpt.Checked Then
            ClearScreen()
            EnterBOTxt.Focus()
        End If

    End Sub

    Private Sub BONameOpt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BONameOpt.CheckedChanged
        If BONameOpt.Checked Then
            ClearScreen()
            EnterBOTxt.Focus()
        End If
    End Sub


    Private Sub BOAssyNumOpt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BOAssyNumOpt.CheckedChanged
        If BOAssyNumOpt.Checked Then
            ClearScreen()
            EnterBOTxt.Focus()
        End If
    End Sub

    Private Sub BOSearchAssyLst_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BOSearchAssyLst.SelectedIndexChanged
        ' DoNotExecFlag is raised while a list's DataSource is being bound, so selection events
        ' fired by binding are ignored here.
        If DoNotExecFlag Then Exit Sub
        If Len(Trim(BOSearchAssyLst.Text)) < 1 Then Exit Sub
        If BOSearchAssyLst.SelectedIndex = -1 Then Exit Sub
        If BOAssyNumOpt.Checked Then
            ' The list index is used as the row index into the BuildOrderItems table, which
            ' assumes the list shows that table's rows in the same order.
            If CheckNull(SearchBODS.Tables("BuildOrderItems").Rows(BOSearchAssyLst.SelectedIndex).Item("AssemblyName")) = False Then
                NameLbl.Text = SearchBODS.Tables("BuildOrderItems").Rows(BOSearchAssyLst.SelectedIndex).Item("AssemblyName")
            Else
                NameLbl.Text = ""
            End If
            PictureFilename = SearchBODS.Tables("BuildOrderItems").Rows(BOSearchAssyLst.SelectedIndex).Item("AssemblyNum")
            Image.FindImage(Picture1, PictureFilename)
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking an assembly lists every build order that uses it in BOSearchLst1, then loads
    ''' the first of them.
    ''' </summary>
    Private Sub BOSearchAssyLst_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles BOSearchAssyLst.DoubleClick
        Dim BuildOrder As New BuildOrderInfo
        If BOSearchAssyLst.Items.Count < 1 Or BOSearchAssyLst.SelectedIndex = -1 Then Exit Sub
        Dim BuildOrderNumber As Integer
        Dim AssyNum As String = SearchBODS.Tables("BuildOrderItems").Rows(BOSearchAssyLst.SelectedIndex).Item("AssemblyNum")
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        BOSearchLst.Visible = False
        BOSearchAssyLst.Visible = False
        BOSearchLst1.Visible = True
        NeedToClearFlag = True
        ' An exact, quoted match on the assembly number, with no wildcard.
        Dim BoMAKeySearch As String = "'" & Replace(AssyNum, "'", "''") & "'"
        SearchBODS_1 = BuildOrder.FillSearchInfo(BoMAKeySearch, "Assembly #/BoNum", OnlyOpenBOChk)
        BuildOrderNumber = SearchBODS_1.Tables("BuildOrderItems").Rows.Count
        ' With no matching orders, the second list is emptied and the handler stops before
        ' anything is loaded.
        If BuildOrderNumber = 0 Then
            BOSearchLst1.DataSource = Nothing
            BOSearchLst1.Items.Clear()
            Cursor = System.Windows.Forms.Cursors.Default
            Picture1.Visible = False
            Exit Sub
        End If

        ' Binding the DataSource fires SelectedIndexChanged on BOSearchLst1, and the raised flag
        ' makes that handler return early.
        DoNotExecFlag = True
        BOSearchLst1.DisplayMember = "BuildOrderNum"
        BOSearchLst1.DataSource = SearchBODS_1.Tables("BuildOrderItems")
        Cursor = System.Windows.Forms.Cursors.Default
        DoNotExecFlag = False
        ' The first order is loaded explicitly because the binding's own selection event was
        ' suppressed. Its key is kept in BOAssyKeySearch for later reloads by EditCmd_Click.
        If SearchBODS_1.Tables("BuildOrderItems").Rows.Count > 0 Then
            Dim Number As String = SearchBODS_1.Tables("BuildOrderItems").Rows(0).Item("BuildOrderNum")
            BoMAKeySearch = "'" & Replace(Number, "'", "''") & "'"
            BOAssyKeySearch = BoMAKeySearch
            SearchBODS = BuildOrder.FillSearchInfo(BoMAKeySearch, "BuildOrder #", OnlyOpenBOChk)
            DisplayBuildOrderInfo_1()
        End If
    End Sub

    ''' <summary>
    ''' Loads the selected order's header into SearchBODS without opening it; opening needs a
    ''' double-click.
    ''' </summary>
    Private Sub BOSearchLst1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BOSearchLst1.SelectedIndexChanged
        If BOSearchLst1.SelectedIndex = -1 Then Exit Sub
        If DoNotExecFlag Then Exit Sub
        Dim BuildOrder As New BuildOrderInfo
        Dim BoMAKeySearch As String
        ' The number is converted to text before its quotes are escaped, so a numeric column also
        ' builds a valid quoted key.
        BoMAKeySearch = "'" & Replace(Convert.ToString(SearchBODS_1.Tables("BuildOrderItems").Rows(BOSearchLst1.SelectedIndex).Item("BuildOrderNum")), "'", "''") & "'"
        BOAssyKeySearch = BoMAKeySearch
        SearchBODS = BuildOrder.FillSearchInfo(BoMAKeySearch, "BuildOrder #", OnlyOpenBOChk)
        DisplayBuildOrderInfo_1()
        ' NeedToClearFlag is set after a new assembly search or after an order is opened. Choosing
        ' another order then hides the previous order's items, picture and purchase frames once,
        ' and the flag is reset.
        If NeedToClearFlag = True Then
            PurchaseOrderFrame.Visible = False
            PurchaseDetailsFrame.Visible = False
            BOItemDataGrid.Visible = False
            PictureBox2.Visible = False
            NeedToClearFlag = False
        End If
    End Sub

    ''' <summary>
    ''' The first click of a double-click already ran SelectedIndexChanged, so SearchBODS holds the
    ''' chosen order when OpenBuildOrder reads it.
    ''' </summary>
    Private Sub BOSearchLst1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles BOSearchLst1.DoubleClick
        If BOSearchLst1.SelectedIndex = -1 Then Exit Sub
        OpenBuildOrder()
    End Sub

    ''' <summary>
    ''' Opens the build order that the last selection loaded into SearchBODS: its items and,
    ''' once they exist, its purchase orders.
    ''' </summary>
    Private Sub OpenBuildOrder()
        ' Every value is read from row 0 of the BuildOrder table, so SearchBODS must hold exactly
        ' the chosen order. An empty table would throw here.
        Dim BuildOrder As New BuildOrderInfo
        Dim PurchaseInfo As New PurchaseInfo
        GlobalBuildOrderNum = SearchBODS.Tables("BuildOrder").Rows(0).Item("BuildOrderNum")
        GlobalBOName = SearchBODS.Tables("BuildOrder").Rows(0).Item("BuildOrderName")
        ' CheckNull guards each optional column so database nulls become empty strings instead of
        ' failing the assignment.
        If CheckNull(SearchBODS.Tables("BuildOrder").Rows(0).Item("BuildComment")) = False Then
            GlobalBOComment = SearchBODS.Tables("BuildOrder").Rows(0).Item("BuildComment")
        Else
            GlobalBOComment = ""
        End If
        If CheckNull(SearchBODS.Tables("BuildOrder").Rows(0).Item("BuildStart_DueDate")) = False Then
            ' The date is formatted with ComputerDateFormat so it reads back the same way the rest
            ' of the form parses dates.
            GlobalBOStartDate = VB.Format(SearchBODS.Tables("BuildOrder").Rows(0).Item("BuildStart_DueDate"), ComputerDateFormat)
        Else
            GlobalBOStartDate = ""
        End If
        GlobalBOUseOffsetDays = SearchBODS.Tables("BuildOrder").Rows(0).Item("UseOffsetDays")
        GlobalBOUseLeadTime = SearchBODS.Tables("BuildOrder").Rows(0).Item("UseLeadTime")
        GlobalBOSubtractQtyInStock = SearchBODS.Tables("BuildOrder").Rows(0).Item("SubtractQtyInStock")
        GlobalBOIncludeSubAssemblies = SearchBODS.Tables("BuildOrder").Rows(0).Item("IncludeSubAssemblies")
        ' The warehouse is kept only when multi-warehouse mode is on, even if the row has a value.
        If MultiWarehouseFlag = 1 And CheckNull(SearchBODS.Tables("BuildOrder").Rows(0).Item("BuildOrderWarehouseNum")) = False Then
            GlobalBOWarehouseNum = SearchBODS.Tables("BuildOrder").Rows(0).Item("BuildOrderWarehouseNum")
        Else
            GlobalBOWarehouseNum = ""
        End If
        If CheckNull(SearchBODS.Tables("BuildOrder").Rows(0).Item("DropShipAddress")) = False Then
            GlobalDropShipAddress = SearchBODS.Tables("BuildOrder").Rows(0).Item("DropShipAddress")
        Else
            GlobalDropShipAddress = ""
        End If
        ' The window title also shows the warehouse number in multi-warehouse mode.
        If MultiWarehouseFlag = 1 Then
            Text = "Build Order # " & GlobalBuildOrderNum & " : " & GlobalBOName & " : Warehouse # " & GlobalBOWarehouseNum
        Else
            Text = "Build Order # " & GlobalBuildOrderNum & " : " & GlobalBOName
        End If
        ' The items are fetched by number, separately from the search result, and then drawn in
        ' the item grid.
        CurrentBuildOrderItemsDS = BuildOrder.GetBuildOrderItemsInfo(GlobalBuildOrderNum)
        DisplayBOItemDataGrid()
        If SearchBODS.Tables("BuildOrder").Rows(0).Item("POsCreated") = True Then
            ' Purchase orders are looked up by the order's POPreFix. Both date arguments are
            ' today's date, formatted and parsed back with ComputerDateFormat.
            PurchaseDs = PurchaseInfo.GetPurchaseReportInfo(4, 0, CDate(VB.Format(Now, ComputerDateFormat)), _
            CDate(VB.Format(Now, ComputerDateFormat)), "", "", "", _
            SearchBODS.Tables("BuildOrder").Rows(0).Item("POPreFix"), 0, "")
            DisplayPurchaseInfo()
        Else
            ' No P.O.s yet: the frame stays shown, empty, for its prefix and Create button.
            PurchaseDs = Nothing
            DBGrid1.DataSource = Nothing
            PurchaseOrderFrame.Visible = True
            PurchaseDetailsFrame.Visible = False
        End If
        ' Marks the screen as showing an opened order, so the next list selection hides it.
        NeedToClearFlag = True
    End Sub


    ''' <summary>
    ''' Resets the form to the search start state, hiding every detail frame and emptying every
    ''' order field. It leaves only EnterBOTxt visible, empty, to take a new search.
    ''' </summary>
    Public Sub ClearScreen()
        BuildOrderStatusFrame.Visible = False
        BOCommentTxt.Visible = False
        PurchaseOrderFrame.Visible = False
        PurchaseDetailsFrame.Visible = False
        BOItemDataGrid.Visible = False
        QtyToBuildLbl.Visible = False
        QtyToBuildTxt.Visible = False
        QtyToBuildTxt.Text = ""
        BOSearchAssyLst.Visible = False
        BOSearchLst1.Visible = False
        QtyToBuildLbl.Text = ""
        StatusLbl.Text = ""
        BuildDateCreatedLbl.Text = ""
        Start_DueDateTxt.Text = ""
        UseOffsetDaysOpt.Checked = False
        UseLeadTimeOpt.Checked = False
        CheckQtyInStockChk.Checked = False
        IncludeSubAssembliesChk.Checked = False
        WarehouseLbl.Visible = False
        WarehouseCmb.Visible = False
        PurchaseOrderCreatedLbl.Text = ""
        PoPrefixTxt.Text = ""
        BOCommentTxt.Text = ""
        DropShipAddressLbl.Visible = False
        DropShipAddressTxt.Text = ""
        DropShipAddressTxt.Visible = False
        PictureBox2.Visible = False
        SearchAsyLst.Visible = False
        EnterAsyTxt.Visible = False
        EnterBOTxt.Visible = True
        EnterBOTxt.Text = ""
        NameLbl.Text = ""
        BOSearchLst.Visible = False
        Picture1.Visible = False
    End Sub

    ''' <summary>
    ''' Renames the current order through a modal dialog and then saves all of the order's fields
    ''' again with the new name.
    ''' </summary>
    Private Sub ChangeBoName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeBoName.Click
        Dim BuildOrder As New BuildOrderInfo
        If Not BOItemDataGrid.Visible Then Exit Sub
        ' CancelFlag is reset before the dialog opens, so a value left from an earlier dialog
        ' cannot skip the save.
        CancelFlag = False
        ChangeBuildOrderNameFrm.DefInstance.ShowDialog()
        If CancelFlag = True Then Exit Sub
        Dim BoDate As Date
        Dim StringDate As String
        ' Unlike EditCmd_Click, a bad date only becomes an empty string for the save and stays
        ' visible in the text box.
        If Len(Trim(Start_DueDateTxt.Text)) > 0 Then
            StringDate = Start_DueDateTxt.Text
            Try
                BoDate = CDate(StringDate)
            Catch ex As Exception
                StringDate = ""
            End Try
        Else
            StringDate = ""
        End If
        ' The comment is taken from GlobalBOComment rather than the text box, and the name from
        ' GlobalBOName as it stands after the dialog closes.
        BuildOrder.EditBuildOrder(GlobalBuildOrderNum, StringDate, CheckQtyInStockChk.Checked, GlobalBOComment, DropShipAddressTxt.Text, WarehouseCmb.Text, GlobalBOName, "", False)
        If MultiWarehouseFlag = 1 Then
            Text = "Build Order # " & GlobalBuildOrderNum & " : " & GlobalBOName & " : Warehouse # " & GlobalBOWarehouseNum
        Else
            Text = "Build Order # " & GlobalBuildOrderNum & " : " & GlobalBOName
        End If
        ' Copies the shared comment back into the text box, so the box matches what was just
        ' saved.
        BOCommentTxt.Text = GlobalBOComment
        Me.Refresh()
    End Sub
End Class
