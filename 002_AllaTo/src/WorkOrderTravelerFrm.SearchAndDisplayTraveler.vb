' Finds work order travelers as the user types and shows one traveler's header, items, operations
' and sign-offs. EnterTxt_KeyPress runs a search for each printable key and binds the matches to
' SearchLst. A double click on the list, or a call to GetandDisplayTraveler, loads a traveler and
' then cascades through its items, the current item's operations and then its sign-offs, stopping
' at the first empty level. GlobalS.NeedToClearFlag is shared state: once a traveler is shown, the
' next key press or list selection calls ClearForm first. AddOperationTemplateCmd_Click adds
' template operations to an item that has none and redisplays them.
Imports System.Data.SqlClient
Imports VB = Microsoft.VisualBasic
Imports AllaTo.PRIDANIA
Imports System.Drawing.Printing

Partial Public Class WorkOrderTravelerFrm

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Binds TravelerStartStopDT1 to DBGrid5 only when it has rows; with an empty table the grid
    ''' keeps its previous source and visibility. After binding, every row is expanded and the grid
    ''' opens the child rows of row 0 through the relation named WorkOrderTravelerItems, so the
    ''' bound data relies on a relation with that name.
    ''' </summary>
    Private Sub DisplayGrid5()
        If TravelerStartStopDT1.Rows.Count > 0 Then
            With DBGrid5
                .DataSource = TravelerStartStopDT1


                ExpandAllRows(DBGrid5)
                .NavigateTo(0, "WorkOrderTravelerItems")
                .Visible = True
            End With
        End If

    End Sub

    ''' <summary>
    ''' Runs once per key typed in EnterTxt. It uppercases letters, blocks four characters, and for
    ''' each printable key refreshes SearchLst with the travelers that match the text as it will
    ''' read once the key lands. Enter and control keys never start a search.
    ''' </summary>
    Private Sub EnterTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles EnterTxt.KeyPress
        ' The Select below works on this copy of the character code and writes it back to
        ' e.KeyChar only for letters.
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        Dim MyTraveler As New VIC.WorkOrderTravelerInfo
        Dim TravelerCnt As Integer
        Select Case KeyAscii
            ' The letter is uppercased in the box and in the search string.
            Case 97 To 122
                'If lowercase, make it uppercase
                KeyAscii = CShort(KeyAscii - 32)
                e.KeyChar = VB.Chr(KeyAscii)
            ' These characters are swallowed by setting e.Handled, so they never reach the box,
            ' and no search runs.
            Case 39, 124, 91, 93 'does not allow quote, split bar, open brackets, close brackets
                KeyAscii = 32
                e.Handled = True
                Exit Sub
        End Select
        ' ESC is marked handled so the box never receives it, and no search runs.
        If KeyAscii = 27 Then
            ' ESC
            Me.Cursor = Cursors.Default
            e.Handled = True
            Exit Sub
        End If
        ' Control characters below 25 other than Enter, such as Backspace (8), return here without
        ' a search. e.Handled stays False, so Backspace still edits the text, but the list is not
        ' refreshed until the next printable key.
        If KeyAscii <> 13 And KeyAscii < 25 Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        KeyAscii = CShort(KeyAscii)
        ' A traveler is on display, so its frames are hidden before the new search results replace
        ' the list.
        If GlobalS.NeedToClearFlag Then ClearForm()

        Me.Cursor = Cursors.WaitCursor
        ' KeyPress fires before the typed character reaches EnterTxt.Text, so the pending
        ' character is put in by hand at the caret, in place of any selected text. For example,
        ' Text "AB", caret at the end, plus a typed "c" searches for "ABC", because the character
        ' was uppercased above.
        If KeyAscii <> 13 And KeyAscii > 31 Then
            SearchDs = MyTraveler.GetSearchInfo(GlobalS.TextWithKey(EnterTxt, VB.Chr(KeyAscii)))
            ' The result is kept in the form's SearchDs, which SearchLst_DoubleClick later indexes
            ' by list position, so the list and this table must keep the same row order.
            TravelerCnt = SearchDs.Tables("WorkOrderTraveler").Rows.Count
            If TravelerCnt = 0 Then
                ' DataSource is cleared before Items.Clear because a bound ListBox does not allow
                ' its Items collection to be changed.
                SearchLst.DataSource = Nothing
                SearchLst.Items.Clear()

                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            ' DoNotExecFlag is True only while the list is rebound, since setting DisplayMember
            ' and DataSource can raise selection events in that window. DisplayMember is set first
            ' so the bound rows show their WorkOrderTravelerNum.
            GlobalS.DoNotExecFlag = True
            SearchLst.DisplayMember = "WorkOrderTravelerNum"
            SearchLst.DataSource = SearchDs.Tables("WorkOrderTraveler")

            GlobalS.DoNotExecFlag = False

        End If
        ' Enter (13) and codes 25 to 31 pass the checks above but skip the search. They end here
        ' with the cursor reset and the key left for the box.
        Me.Cursor = Cursors.Default
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Hides the four detail frames but clears only the sales order label; the other labels keep
    ''' their text until the next display fills them. Resetting NeedToClearFlag stops later key
    ''' presses from hiding the frames again.
    ''' </summary>
    Public Sub ClearForm()
        TravelerInfoFrame.Visible = False
        TravelerItemsFrame.Visible = False
        ProcessSignOffFrame.Visible = False
        TravelerOperationsFrame.Visible = False
        SalesOrderNumLbl.Text = ""
        GlobalS.NeedToClearFlag = False
    End Sub

    Private Sub SearchLst_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchLst.SelectedIndexChanged
        ' Any change of selection hides the traveler shown before, so the frames never describe a
        ' row other than the one picked. The new traveler is loaded only on double click.
        If GlobalS.NeedToClearFlag Then ClearForm()

    End Sub

    ''' <summary>
    ''' Loads the traveler picked in SearchLst and fills the detail frames level by level, from
    ''' header to sign-offs.
    ''' </summary>
    Private Sub SearchLst_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchLst.DoubleClick
        Dim MyTraveler As New VIC.WorkOrderTravelerInfo


        ' -1 means nothing is selected; the form is left unchanged.
        If SearchLst.SelectedIndex = -1 Then Exit Sub
        ' SelectedIndex serves as a row index into SearchDs because the list is bound directly to
        ' that table. For example, the third entry shown (index 2) reads Rows(2).
        TravelerDS = MyTraveler.GetWorkOrderTravelerInfo(SearchDs.Tables("WorkOrderTraveler").Rows(SearchLst.SelectedIndex)("WorkOrderTravelerNum"))
        If TravelerDS.Tables("WorkOrderTraveler").Rows.Count = 0 Then Exit Sub
        ' Set before the labels are filled, so the next key press or selection change calls
        ' ClearForm.
        GlobalS.NeedToClearFlag = True
        TravelerInfoFrame.Visible = True
        ' Each field goes through GlobalS.CheckNull and falls back to an empty string. A null
        ' column therefore blanks its label instead of leaving the previous traveler's value.
        If GlobalS.CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("SalesOrderNum")) = False Then
            SalesOrderNumLbl.Text = TravelerDS.Tables("WorkOrderTraveler").Rows(0)("SalesOrderNum")
        Else
            SalesOrderNumLbl.Text = ""
        End If
        If GlobalS.CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("WorkOrderTravelerNum")) = False Then
            TravelerNumLbl.Text = TravelerDS.Tables("WorkOrderTraveler").Rows(0)("WorkOrderTravelerNum")
        Else
            TravelerNumLbl.Text = ""
        End If
        If GlobalS.CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("WorkOrderTravelerName")) = False Then
            TravelerNameLbl.Text = TravelerDS.Tables("WorkOrderTraveler").Rows(0)("WorkOrderTravelerName")
        Else
            TravelerNameLbl.Text = ""
        End If
        If GlobalS.CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("WOComment")) = False Then
            WOComment.Text = TravelerDS.Tables("WorkOrderTraveler").Rows(0)("WOComment")
        Else
            WOComment.Text = ""
        End If

        If GlobalS.CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("WODateCreated")) = False Then
            ' Dates use the shared ComputerDateFormat so that every date label on the form reads
            ' the same way.
            TravelerDateCreatedLbl.Text = Format(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("WODateCreated"), ComputerDateFormat)
        Else
            TravelerDateCreatedLbl.Text = ""
        End If


        If GlobalS.CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("CustomerName")) = False Then
            CustomerNameLbl.Text = TravelerDS.Tables("WorkOrderTraveler").Rows(0)("CustomerName")
        Else
            CustomerNameLbl.Text = ""
        End If
        If GlobalS.CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("DueDate")) = False Then
            DueDateLbl.Text = Format(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("DueDate"), ComputerDateFormat)
        Else
            DueDateLbl.Text = ""
        End If
        ' Closed travelers show YES in red, open ones NO in green.
        If TravelerDS.Tables("WorkOrderTraveler").Rows(0)("WOClosed") = True Then
            WOClosedlbl.Text = "YES"
            WOClosedlbl.ForeColor = Color.Red
        Else
            WOClosedlbl.Text = "NO"
            WOClosedlbl.ForeColor = Color.Green
        End If
        If GlobalS.CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("WODateClosed")) = False Then
            WODateClosedLbl.Text = Format(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("WODateClosed"), ComputerDateFormat)
        Else
            WODateClosedLbl.Text = ""
        End If
        If GlobalS.CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("WOTotalCost")) = False Then
            ' The pattern groups thousands, always keeps two decimals and keeps at least one
            ' leading digit: 1234.5 shows as 1,234.50 and 0 as 0.00.
            WOTotalCostLbl.Text = Format(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("WOTotalCost"), "###,###,###,##0.00")
        Else
            WOTotalCostLbl.Text = ""
        End If
        If GlobalS.CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("WOTotalHours")) = False Then
            WOTotalHours.Text = Format(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("WOTotalHours"), "###,###,###,##0.00")
        Else
            WOTotalHours.Text = ""
        End If

        If GlobalS.CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("UserDef1")) = False Then
            UserDefField1Lbl_Info.Text = TravelerDS.Tables("WorkOrderTraveler").Rows(0)("UserDef1")
        Else
            UserDefField1Lbl_Info.Text = ""
        End If


        If GlobalS.CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("UserDef2")) = False Then
            UserDefField2Lbl_Info.Text = TravelerDS.Tables("WorkOrderTraveler").Rows(0)("UserDef2")
        Else
            UserDefField2Lbl_Info.Text = ""
        End If


        If GlobalS.CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("UserDef3")) = False Then
            UserDefField3Lbl_Info.Text = TravelerDS.Tables("WorkOrderTraveler").Rows(0)("UserDef3")
        Else
            UserDefField3Lbl_Info.Text = ""
        End If


        If GlobalS.CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("UserDef4")) = False Then
            UserDefField4Lbl_Info.Text = TravelerDS.Tables("WorkOrderTraveler").Rows(0)("UserDef4")
        Else
            UserDefField4Lbl_Info.Text = ""
        End If


        If GlobalS.CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("SerialNum")) = False Then
            SerialNumRTxt.Text = TravelerDS.Tables("WorkOrderTraveler").Rows(0)("SerialNum")
        Else
            SerialNumRTxt.Text = ""
        End If
        If GlobalS.CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("WorkStatus")) = False Then
            WorkStatusLbl.Text = TravelerDS.Tables("WorkOrderTraveler").Rows(0)("WorkStatus")
        Else
            WorkStatusLbl.Text = ""
        End If
        If GlobalS.CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("CustomerOrderNum")) = False Then
            CustomerOrderNumLbl.Text = TravelerDS.Tables("WorkOrderTraveler").Rows(0)("CustomerOrderNum")
        Else
            CustomerOrderNumLbl.Text = ""
        End If

        ' Items are fetched with the number from the selected search row, the same key used for
        ' the header above.
        TravelerItemsDS = MyTraveler.GetWorkOrderTravelerItemsDistinct(SearchDs.Tables("WorkOrderTraveler").Rows(SearchLst.SelectedIndex)("WorkOrderTravelerNum"))
        ' With no items, the items frame is hidden and the operations and sign-off steps are
        ' skipped, so those frames keep whatever visibility they already had.
        If TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows.Count = 0 Then

            TravelerItemsFrame.Visible = False
            Exit Sub
        End If

        TravelerItemsFrame.Visible = True

        ' DisplayGrid1 binds the items, so DBGrid1.CurrentRowIndex can pick the assembly whose
        ' operations are loaded next.
        DisplayGrid1()

        ' Operations are looked up by the number now in TravelerNumLbl and the AssemblyNum of the
        ' current item row. The result table is also named WorkOrderTravelerItems.
        TravelerOperationsDS = MyTraveler.GetWorkOrderTravelerOperationsDistinct(TravelerNumLbl.Text, TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(DBGrid1.CurrentRowIndex)("AssemblyNum"))
        If TravelerOperationsDS.Tables("WorkOrderTravelerItems").Rows.Count = 0 Then
            TravelerOperationsFrame.Visible = False
            Exit Sub
        End If

        TravelerOperationsFrame.Visible = True
        DisplayGrid2()
        ' DBGrid2(row, column) reads cells of the current operation row by position: column 2
        ' feeds the comment, column 4 the lead days, and column 1 the value passed on below. These
        ' positions depend on the column order of the bound data.
        If GlobalS.CheckNull(DBGrid2(DBGrid2.CurrentRowIndex, 2)) = False Then
            OperationCommentRTxt.Text = DBGrid2(DBGrid2.CurrentRowIndex, 2)
        Else
            OperationCommentRTxt.Text = ""
        End If


        If GlobalS.CheckNull(DBGrid2(DBGrid2.CurrentRowIndex, 4)) = False Then
            ' "#######" shows a whole number with no grouping and no leading zeros: 12.6 shows as
            ' 13, and 0 shows as an empty string.
            LeadDaysLbl.Text = Format(DBGrid2(DBGrid2.CurrentRowIndex, 4), "#######")
        Else
            LeadDaysLbl.Text = ""
        End If
        ' CLng needs column 1 to hold a number; a null or text value there raises an exception.
        DisplayTravelerUserNamesAndDates(CLng(DBGrid2(DBGrid2.CurrentRowIndex, 1)))

        ' Sign-offs use the same traveler and assembly key as the operations, and this step is
        ' reached only when operations exist.
        TravelerSignOffDS = MyTraveler.GetWorkOrderTravelerSignOffDistinct(TravelerNumLbl.Text, TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(DBGrid1.CurrentRowIndex)("AssemblyNum"))
        If TravelerSignOffDS.Tables("WorkOrderTravelerItems").Rows.Count = 0 Then
            ProcessSignOffFrame.Visible = False
            Exit Sub
        End If
        ProcessSignOffFrame.Visible = True
        DisplayGrid4()
        ' As with the operations grid, column 1 of the current DBGrid4 row is converted with CLng
        ' and handed to DisplayTravelerUserNamesAndDates1.
        DisplayTravelerUserNamesAndDates1(CLng(DBGrid4(DBGrid4.CurrentRowIndex, 1)))

        ' ReqFrame is shown only at the end of a full cascade, when sign-offs exist and
        ' GlobalS.MinMaxHasBeenSetFlag is False. Any earlier exit leaves it untouched.
        If GlobalS.MinMaxHasBeenSetFlag = False Then ReqFrame.Visible = True
    End Sub

    ''' <summary>
    ''' Shows a traveler given its number, with the same steps as SearchLst_DoubleClick. The two
    ''' bodies run in parallel, so a change to how one field is displayed belongs in both.
    ''' </summary>
    Private Sub GetandDisplayTraveler(ByVal TravelerNum As String)
        Dim MyTraveler As New VIC.WorkOrderTravelerInfo


        TravelerDS = MyTraveler.GetWorkOrderTravelerInfo(TravelerNum)
        ' With no header row the form is left exactly as it was, including NeedToClearFlag.
        If TravelerDS.Tables("WorkOrderTraveler").Rows.Count = 0 Then Exit Sub
        GlobalS.NeedToClearFlag = True
        TravelerInfoFrame.Visible = True
        If GlobalS.CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("SalesOrderNum")) = False Then
            SalesOrderNumLbl.Text = TravelerDS.Tables("WorkOrderTraveler").Rows(0)("SalesOrderNum")
        Else
            SalesOrderNumLbl.Text = ""
        End If
        If GlobalS.CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("WorkOrderTravelerNum")) = False Then
            TravelerNumLbl.Text = TravelerDS.Tables("WorkOrderTraveler").Rows(0)("WorkOrderTravelerNum")
        Else
            TravelerNumLbl.Text = ""
        End If
        If GlobalS.CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("WorkOrderTravelerName")) = False Then
            TravelerNameLbl.Text = TravelerDS.Tables("WorkOrderTraveler").Rows(0)("WorkOrderTravelerName")
        Else
            TravelerNameLbl.Text = ""
        End If
        If GlobalS.CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("WOComment")) = False Then
            WOComment.Text = TravelerDS.Tables("WorkOrderTraveler").Rows(0)("WOComment")
        Else
            WOComment.Text = ""
        End If

        If GlobalS.CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("WODateCreated")) = False Then
            TravelerDateCreatedLbl.Text = Format(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("WODateCreated"), ComputerDateFormat)
        Else
            TravelerDateCreatedLbl.Text = ""
        End If


        If GlobalS.CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("CustomerName")) = False Then
            CustomerNameLbl.Text = TravelerDS.Tables("WorkOrderTraveler").Rows(0)("CustomerName")
        Else
            CustomerNameLbl.Text = ""
        End If
        If GlobalS.CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("DueDate")) = False Then
            DueDateLbl.Text = Format(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("DueDate"), ComputerDateFormat)
        Else
            DueDateLbl.Text = ""
        End If
        If TravelerDS.Tables("WorkOrderTraveler").Rows(0)("WOClosed") = True Then
            WOClosedlbl.Text = "YES"
            WOClosedlbl.ForeColor = Color.Red
        Else
            WOClosedlbl.Text = "NO"
            WOClosedlbl.ForeColor = Color.Green
        End If
        If GlobalS.CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("WODateClosed")) = False Then
            WODateClosedLbl.Text = Format(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("WODateClosed"), ComputerDateFormat)
        Else
            WODateClosedLbl.Text = ""
        End If
        If GlobalS.CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("WOTotalCost")) = False Then
            WOTotalCostLbl.Text = Format(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("WOTotalCost"), "###,###,###,##0.00")
        Else
            WOTotalCostLbl.Text = ""
        End If
        If GlobalS.CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("WOTotalHours")) = False Then
            WOTotalHours.Text = Format(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("WOTotalHours"), "###,###,###,##0.00")
        Else
            WOTotalHours.Text = ""
        End If

        If GlobalS.CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("UserDef1")) = False Then
            UserDefField1Lbl_Info.Text = TravelerDS.Tables("WorkOrderTraveler").Rows(0)("UserDef1")
        Else
            UserDefField1Lbl_Info.Text = ""
        End If


        If GlobalS.CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("UserDef2")) = False Then
            UserDefField2Lbl_Info.Text = TravelerDS.Tables("WorkOrderTraveler").Rows(0)("UserDef2")
        Else
            UserDefField2Lbl_Info.Text = ""
        End If


        If GlobalS.CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("UserDef3")) = False Then
            UserDefField3Lbl_Info.Text = TravelerDS.Tables("WorkOrderTraveler").Rows(0)("UserDef3")
        Else
            UserDefField3Lbl_Info.Text = ""
        End If


        If GlobalS.CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("UserDef4")) = False Then
            UserDefField4Lbl_Info.Text = TravelerDS.Tables("WorkOrderTraveler").Rows(0)("UserDef4")
        Else
            UserDefField4Lbl_Info.Text = ""
        End If


        If GlobalS.CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("SerialNum")) = False Then
            SerialNumRTxt.Text = TravelerDS.Tables("WorkOrderTraveler").Rows(0)("SerialNum")
        Else
            SerialNumRTxt.Text = ""
        End If
        If GlobalS.CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("WorkStatus")) = False Then
            WorkStatusLbl.Text = TravelerDS.Tables("WorkOrderTraveler").Rows(0)("WorkStatus")
        Else
            WorkStatusLbl.Text = ""
        End If
        If GlobalS.CheckNull(TravelerDS.Tables("WorkOrderTraveler").Rows(0)("CustomerOrderNum")) = False Then
            CustomerOrderNumLbl.Text = TravelerDS.Tables("WorkOrderTraveler").Rows(0)("CustomerOrderNum")
        Else
            CustomerOrderNumLbl.Text = ""
        End If

        ' The items query uses the TravelerNum argument, while the later queries use
        ' TravelerNumLbl.Text as filled from the header row.
        TravelerItemsDS = MyTraveler.GetWorkOrderTravelerItemsDistinct(TravelerNum)
        If TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows.Count = 0 Then

            TravelerItemsFrame.Visible = False
            Exit Sub
        End If

        TravelerItemsFrame.Visible = True

        DisplayGrid1()

        TravelerOperationsDS = MyTraveler.GetWorkOrderTravelerOperationsDistinct(TravelerNumLbl.Text, TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(DBGrid1.CurrentRowIndex)("AssemblyNum"))
        If TravelerOperationsDS.Tables("WorkOrderTravelerItems").Rows.Count = 0 Then
            TravelerOperationsFrame.Visible = False
            Exit Sub
        End If

        TravelerOperationsFrame.Visible = True
        DisplayGrid2()

        If GlobalS.CheckNull(DBGrid2(DBGrid2.CurrentRowIndex, 2)) = False Then
            OperationCommentRTxt.Text = DBGrid2(DBGrid2.CurrentRowIndex, 2)
        Else
            OperationCommentRTxt.Text = ""
        End If


        If GlobalS.CheckNull(DBGrid2(DBGrid2.CurrentRowIndex, 4)) = False Then
            LeadDaysLbl.Text = Format(DBGrid2(DBGrid2.CurrentRowIndex, 4), "#######")
        Else
            LeadDaysLbl.Text = ""
        End If
        DisplayTravelerUserNamesAndDates(CLng(DBGrid2(DBGrid2.CurrentRowIndex, 1)))

        TravelerSignOffDS = MyTraveler.GetWorkOrderTravelerSignOffDistinct(TravelerNumLbl.Text, TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(DBGrid1.CurrentRowIndex)("AssemblyNum"))
        If TravelerSignOffDS.Tables("WorkOrderTravelerItems").Rows.Count = 0 Then
            ProcessSignOffFrame.Visible = False
            Exit Sub
        End If
        ProcessSignOffFrame.Visible = True
        DisplayGrid4()
        DisplayTravelerUserNamesAndDates1(CLng(DBGrid4(DBGrid4.CurrentRowIndex, 1)))
        If GlobalS.MinMaxHasBeenSetFlag = False Then ReqFrame.Visible = True
    End Sub

    ''' <summary>
    ''' Adds operations from a template to the current traveler item. This runs only when an item is
    ''' selected and the operations frame is hidden, which after a display means the current item
    ''' had no operations.
    ''' </summary>
    Private Sub AddOperationTemplateCmd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AddOperationTemplateCmd.Click
        Dim ans As MsgBoxResult
        Dim MyOpTemplate As OperationTemplateFrm
        Dim MyTraveler As New VIC.WorkOrderTravelerInfo
        If DBGrid1.CurrentRowIndex = -1 Then Exit Sub
        If TravelerOperationsFrame.Visible = True Then Exit Sub



        ' CancelFlag starts True, and the add below runs only if it has been cleared by the time
        ' the dialog returns. Closing the dialog without clearing it adds nothing.
        GlobalS.CancelFlag = True
        GlobalS.GlobalPurchaseReportDateRangeOpt = 1
        Me.Cursor = Cursors.WaitCursor
        Try
            MyOpTemplate.ShowDialog()
        Catch ex As Exception
            MyOpTemplate = New OperationTemplateFrm
            MyOpTemplate.ShowDialog()
        End Try
        Try
            MyOpTemplate = Nothing
        Catch ex As Exception
        End Try
        Me.Cursor = Cursors.Default

        ' The flag is reset here so that a cancelled dialog does not leave it True for later users
        ' of GlobalS.
        If GlobalS.CancelFlag = True Then
            GlobalS.CancelFlag = False
            Exit Sub
        End If

        ' With several items the user chooses the scope. DefaultButton2 makes No the default, so
        ' pressing Enter applies the template to the current item only.
        If TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows.Count > 1 Then
            ans = MsgBox("Do You want to Apply this Template to All Items of this Traveler", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Apply to all Traveler Items")
            If ans = MsgBoxResult.Yes Then
                ' Yes passes True with an empty assembly number, covering every item of the
                ' traveler. GlobalS.GlobalManfPartNum is read after the dialog has closed, so it
                ' carries whatever value is there at that point.
                MyTraveler.ADDWorkOrderTravelerOperations(TravelerNumLbl.Text, True, "", GlobalS.GlobalManfPartNum)
            Else
                MyTraveler.ADDWorkOrderTravelerOperations(TravelerNumLbl.Text, False, TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(DBGrid1.CurrentRowIndex)("AssemblyNum"), GlobalS.GlobalManfPartNum)
            End If
        Else
            ' A traveler with a single item takes the current-item path without a prompt.
            MyTraveler.ADDWorkOrderTravelerOperations(TravelerNumLbl.Text, False, TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(DBGrid1.CurrentRowIndex)("AssemblyNum"), GlobalS.GlobalManfPartNum)
        End If

        ' The operations are read back for the current item, then the grid and user names are
        ' refreshed. If the add produced nothing for this item, the frame stays hidden.
        TravelerOperationsDS = MyTraveler.GetWorkOrderTravelerOperationsDistinct(TravelerNumLbl.Text, TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(DBGrid1.CurrentRowIndex)("AssemblyNum"))
        If TravelerOperationsDS.Tables("WorkOrderTravelerItems").Rows.Count = 0 Then
            TravelerOperationsFrame.Visible = False
            Exit Sub
        End If
        TravelerOperationsFrame.Visible = True

        DisplayGrid2()

        DisplayTravelerUserNamesAndDates(CLng(DBGrid2(DBGrid2.CurrentRowIndex, 1)))
    End Sub
End Class
