' Handles the plan screen's create, delete and edit commands, the editing of single plan items,
' and the assembly lookup box that feeds assemblies into a plan. Create and Edit are two-state
' toggles keyed on their button caption, so the caption itself is the mode flag. The first click
' opens the editing panels and disables the competing commands. The "Done" click restores them and
' reapplies the user's rights from RightsDs. Plan and item changes go through VIC.PlanInfo, after
' which PlanDs or the item list is reloaded and the grid redrawn. The current plan travels in the
' shared GlobalPlan* fields, and search hits are kept in SearchBOMDs and copied into the Global
' assembly fields.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32


Partial Friend Class PlanningFrm
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toggles on its caption. "Create New  Plan" runs the new-plan dialog and opens item entry for
    ''' the new plan, and "Done" closes item entry and restores the normal buttons. Both comparisons
    ''' are exact, including the two spaces.
    ''' </summary>
    Private Sub CreateNewCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CreateNewCmd.Click

        Dim NewPlanFm As NewPlanFrm
        Dim NewPlanInfo As New VIC.PlanInfo

        If CreateNewCmd.Text = ("Create New  Plan") Then
            ' The plan panel is hidden while the dialog is up, and is put back as it was if the
            ' dialog is cancelled.
            Dim PlanFrameWasVisible As Boolean = PlanFrame.Visible
            PlanFrame.Visible = False
            Cursor = Cursors.WaitCursor
            Try
                NewPlanFm.ShowDialog()
            Catch ex As Exception
                NewPlanFm = New NewPlanFrm
                NewPlanFm.ShowDialog()
            End Try
            Try
                NewPlanFm = Nothing
            Catch ex As Exception

            End Try
            Cursor = Cursors.Default

            ' CancelFlag and the GlobalPlan* fields are read only after the dialog closes. When
            ' CancelFlag is set, nothing is added.
            If CancelFlag = True Then
                PlanFrame.Visible = PlanFrameWasVisible
                Exit Sub
            End If

            CreateNewCmd.Text = ("Done")
            EditCmd.Enabled = False
            DeleteCmd.Enabled = False
            PrintCmd.Enabled = False
            ShortageGenFrame.Visible = False
            ShortagePrintFrame.Visible = False
            DisplayShortageCmd.Visible = False
            PrintShortageCmd.Enabled = False
            ' The plan is stored from the Global values present after the dialog, then PlanDs is
            ' reloaded so the grid includes the new plan before its item list is shown.
            NewPlanInfo.AddPlan(GlobalPlanOrderNum, GlobalPlanDueDate, GlobalPlanDescription, GlobalPlanWarehouseNum)
            PlanDs = NewPlanInfo.GetAllPlanInfo
            DisplayGrid()
            ItemModifyFrame.Visible = True
            DBGrid1.Visible = True
            ShortagePrintFrame.Visible = False
            SearchAsyLst.Visible = False
            NameLbl.Text = ""
            EnterAsyTxt.Visible = True
            EnterAsyTxt.Text = ""
            AssySearchByFrame.Visible = True
            Me.Text = ("Plan Order # " & GlobalPlanOrderNum) & " : " & GlobalPlanDescription
            DispPlanItemList(GlobalPlanOrderNum)
            PlanFrame.Visible = True
            EnterAsyTxt.Focus()
        ElseIf CreateNewCmd.Text = ("Done") Then
            CreateNewCmd.Text = ("Create New  Plan")
            EditCmd.Enabled = True
            DeleteCmd.Enabled = True
            PrintCmd.Enabled = True
            ShortageGenFrame.Visible = True
            ShortagePrintFrame.Visible = False
            ItemModifyFrame.Visible = False
            DisplayShortageCmd.Visible = False
            PrintShortageCmd.Enabled = False
            SearchAsyLst.Visible = False
            EnterAsyTxt.Visible = False
            Picture1.Visible = False
            AssySearchByFrame.Visible = False
            RefineAsyCmd.Visible = False
            NameLbl.Text = ""
            DisplayShortageCmd.Visible = True
            PartShortFrame.Visible = False
            ' Rights come from the first Passwords row unless the upper-cased password equals SP,
            ' in which case all three buttons are enabled. Edit and Delete both follow the
            ' PlanDelete column.
            If UCase(GlobalPassword) <> SP Then
                CreateNewCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("PlanNew")
                EditCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("PlanDelete")
                DeleteCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("PlanDelete")
            Else
                CreateNewCmd.Enabled = True
                EditCmd.Enabled = True
                DeleteCmd.Enabled = True
            End If
        End If

    End Sub


    ''' <summary>
    ''' Deletes the plan in GlobalPlanOrderNum, then makes the first remaining plan current. Nothing
    ''' happens unless the grid is visible with a row selected.
    ''' </summary>
    Private Sub DeleteCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DeleteCmd.Click

        Dim YesNoResp As MsgBoxResult
        Dim NewPlanInfo As New VIC.PlanInfo

        If DBGrid1.Visible = False Then Exit Sub
        If DBGrid1.CurrentRowIndex = -1 Then Exit Sub

        ' The Yes/No prompt, which defaults to No, appears only when the plan has items, so a plan
        ' with none is removed without confirmation. Snapshot rows are deleted before the items.
        If CurrentPlanItemsDs.Tables("PlanItems").Rows.Count >= 1 Then
            PartShortFrame.Visible = False
            YesNoResp = MsgBox("Ok to Delete Plan", MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.YesNo, "Plan Order #  " & GlobalPlanOrderNum)
            If YesNoResp = MsgBoxResult.No Then Exit Sub
            NewPlanInfo.DeleteALLFromBOMSnapShot(GlobalPlanOrderNum, ProgressBar1)
            NewPlanInfo.DeleteAllPlanItems(GlobalPlanOrderNum)
        End If
        NewPlanInfo.DeletePlan(GlobalPlanOrderNum)
        NewPlanInfo.DeleteAllPlanShortage(GlobalPlanOrderNum)
        ' DoNotExecFlag stays raised while PlanDs and the grid are rebuilt, and is lowered on both
        ' exit paths below.
        DoNotExecFlag = True
        PlanDs = NewPlanInfo.GetAllPlanInfo
        ' With no plans left, the grid and shortage panels are hidden and the handler stops here.
        If PlanDs.Tables("Plan").Rows.Count < 1 Then
            ShortageGenFrame.Visible = False
            ShortagePrintFrame.Visible = False
            DBGrid1.Visible = False
            PlanFrame.Visible = False
            DisplayShortageCmd.Visible = False
            PrintShortageCmd.Enabled = False
            DoNotExecFlag = False
            Exit Sub
        End If
        ' Row 0 of the reloaded Plan table becomes the current plan, and its fields fill the
        ' Global plan values used by the title and the item list.
        GlobalPlanOrderNum = PlanDs.Tables("Plan").Rows(0).Item("PlanOrderNum")
        GlobalPlanDateCreated = PlanDs.Tables("Plan").Rows(0).Item("DateCreated")
        GlobalPlanDueDate = PlanDs.Tables("Plan").Rows(0).Item("DueDate")
        GlobalPlanDescription = PlanDs.Tables("Plan").Rows(0).Item("PlanDescription")
        Me.Text = ("Plan Order # " & GlobalPlanOrderNum) & " : " & GlobalPlanDescription
        DispPlanItemList(GlobalPlanOrderNum)
        DisplayGrid()
        DoNotExecFlag = False
        PlanFrame.Visible = True
        ShortageGenFrame.Visible = True
        ShortagePrintFrame.Visible = True

    End Sub

    Private Sub DisplayShortageCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DisplayShortageCmd.Click
        DisplayPlanItemShortage()
    End Sub

    ''' <summary>
    ''' A caption toggle like CreateNewCmd: "Edit Plan" opens assembly entry for the current plan,
    ''' and "Done" closes it. Nothing happens when the plan grid is hidden.
    ''' </summary>
    Private Sub EditCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EditCmd.Click

        If DBGrid1.Visible = False Then Exit Sub

        If EditCmd.Text = "Edit Plan" Then
            EditCmd.Text = "Done"
            ' FromOle reads &HFF as BGR, so the prompt is red.
            DoWhatLbl.ForeColor = ColorTranslator.FromOle(&HFF)
            DoWhatLbl.Text = "Select Assembly"
            DoWhatLbl.Visible = True
            CreateNewCmd.Enabled = False
            DeleteCmd.Enabled = False
            PrintCmd.Enabled = False
            ItemModifyFrame.Visible = True
            AssySearchByFrame.Visible = True
            EnterAsyTxt.Visible = True
            EnterAsyTxt.Text = ""
            ShortageGenFrame.Visible = False
            ShortagePrintFrame.Visible = False
            DisplayShortageCmd.Visible = False
            EnterAsyTxt.Focus()
            ' Leaving here skips the rights block, so Create, Delete and Print stay disabled while
            ' editing. The rights are reapplied when edit mode is left.
            Exit Sub
        ElseIf EditCmd.Text = ("Done") Then
            EditCmd.Text = "Edit Plan"
            DoWhatLbl.Visible = False
            CreateNewCmd.Enabled = True
            DeleteCmd.Enabled = True
            PrintCmd.Enabled = True
            ItemModifyFrame.Visible = False
            AssySearchByFrame.Visible = False
            EnterAsyTxt.Visible = False
            SearchAsyLst.Visible = False
            Picture1.Visible = False
            ShortageGenFrame.Visible = True
            ShortagePrintFrame.Visible = True
            DisplayShortageCmd.Visible = True
            NameLbl.Text = ""
        End If
        If UCase(GlobalPassword) <> SP Then
            CreateNewCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("PlanNew")
            EditCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("PlanDelete")
            DeleteCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("PlanDelete")
        Else
            CreateNewCmd.Enabled = True
            EditCmd.Enabled = True
            DeleteCmd.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' A two-step item edit. "Edit Item" unlocks quantity, comment and include-levels for the
    ''' selected plan item and records their old values. "Done" pushes only the parts that changed
    ''' into the BOM snapshot, then saves the item.
    ''' </summary>
    Private Sub EditItemCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EditItemCmd.Click

        Dim AsyInfo As New VIC.AssemblyInfo
        Dim PlanInfo As New VIC.PlanInfo

        If Len(Trim(PlanItemList.Text)) < 1 Then Exit Sub
        If EditItemCmd.Text = "Edit Item" Then
            EditItemCmd.Text = "Done"
            Frame1.Enabled = False
            AddItemCmd.Enabled = False
            RemoveItemCmd.Enabled = False
            ' &HC0FFFF is BGR for light yellow, which marks the fields that can now be typed in.
            PlanItemQtyTxt.BackColor = ColorTranslator.FromOle(&HC0FFFF)
            PlanItemQtyTxt.ReadOnly = False
            PlanCommentTxt.BackColor = ColorTranslator.FromOle(&HC0FFFF)
            PlanCommentTxt.ReadOnly = False
            PlanItemRevTxt.TabStop = False
            IncludeLevelsChk.Enabled = True
            IncludeLevelsChk.BackColor = ColorTranslator.FromOle(&HC0FFFF)
            ' These are kept so that "Done" can tell whether the quantity or the include-levels
            ' box actually changed.
            OldItemQty = PlanItemQtyTxt.Text
            OldIncludeLevelsChk = IncludeLevelsChk.CheckState
            ' The grid is locked so that DBGrid1.CurrentRowIndex, which "Done" uses to pick the
            ' item row, cannot move during the edit.
            DBGrid1.Enabled = False
        ElseIf EditItemCmd.Text = ("Done") Then
            ' A non-numeric quantity leaves the form in "Done" mode with nothing saved.
            If Not IsNumeric(PlanItemQtyTxt.Text) Then Exit Sub
            ' A changed quantity rewrites the snapshot for that assembly with the new count and
            ' calls SetPlanShortageDateCalc, after which both shortage buttons are disabled.
            If OldItemQty <> CInt(PlanItemQtyTxt.Text) Then
                PlanInfo.EditBomSnapShot(GlobalPlanOrderNum, CurrentPlanItemsDs.Tables("PlanItems").Rows(DBGrid1.CurrentRowIndex).Item("AssemblyNum"), CInt(PlanItemQtyTxt.Text), ProgressBar1)
                PlanInfo.SetPlanShortageDateCalc(GlobalPlanOrderNum)
                DisplayShortageCmd.Enabled = False
                PrintShortageCmd.Enabled = False
            End If
            ' When include-levels is turned off, FillSubLevelList is given the assembly with
            ' SubLevelLst and SubLevelQtyLst before RemoveFromBOMSnapShot runs. The next block is
            ' the reverse case, and if the box is unchanged neither block runs.
            If ((OldIncludeLevelsChk = True) And (IncludeLevelsChk.CheckState = System.Windows.Forms.CheckState.Unchecked)) Then
                AsyInfo.FillSubLevelList(CurrentPlanItemsDs.Tables("PlanItems").Rows(DBGrid1.CurrentRowIndex).Item("AssemblyNum"), SubLevelLst, SubLevelQtyLst, ProgressBar1)
                RemoveFromBOMSnapShot((CurrentPlanItemsDs.Tables("PlanItems").Rows(DBGrid1.CurrentRowIndex).Item("AssemblyNum")))
            End If
            If ((OldIncludeLevelsChk = False) And (IncludeLevelsChk.CheckState = System.Windows.Forms.CheckState.Checked)) Then
                AsyInfo.FillSubLevelList((CurrentPlanItemsDs.Tables("PlanItems").Rows(DBGrid1.CurrentRowIndex).Item("AssemblyNum")), SubLevelLst, SubLevelQtyLst, ProgressBar1)
                AddToBOMSnapShot((CurrentPlanItemsDs.Tables("PlanItems").Rows(DBGrid1.CurrentRowIndex).Item("AssemblyNum")))
            End If

            ' The item row is saved on every "Done", changed or not, and the list is then redrawn.
            PlanInfo.EditPlanItem(GlobalPlanOrderNum, CurrentPlanItemsDs.Tables("PlanItems").Rows(DBGrid1.CurrentRowIndex).Item("AssemblyNum"), PlanCommentTxt.Text, IncludeLevelsChk.Checked, PlanItemQtyTxt.Text)
            DispPlanItemList(GlobalPlanOrderNum)
            EditItemCmd.Text = "Edit Item"
            Frame1.Enabled = True
            AddItemCmd.Enabled = True
            RemoveItemCmd.Enabled = True
            ' The system window background and button face colours (SystemColors.Window, Control),
            ' restoring the read-only look.
            PlanItemQtyTxt.BackColor = SystemColors.Window
            PlanItemQtyTxt.ReadOnly = True
            PlanCommentTxt.BackColor = SystemColors.Window
            PlanCommentTxt.ReadOnly = True
            PlanItemRevTxt.TabStop = True
            DBGrid1.Enabled = True
            IncludeLevelsChk.Enabled = False
            IncludeLevelsChk.BackColor = SystemColors.Control
        End If

    End Sub

    ''' <summary>
    ''' Drives the assembly lookup box. Under the number option, each printable key runs a prefix
    ''' search on assembly numbers; under the name option, only Enter runs a contains search on
    ''' names. The first hit fills NameLbl, the Global assembly fields and the picture.
    ''' </summary>
    Private Sub EnterAsyTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles EnterAsyTxt.KeyPress

        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)

        Dim AsyInfo As New VIC.AssemblyInfo
        Dim I As Integer
        Dim SearchStr As String


        ' Letters a to z (97 to 122) are shifted to upper case, in the box and in the search
        ' string.
        If KeyAscii > 96 And KeyAscii < 123 Then KeyAscii = KeyAscii - 32 : eventArgs.KeyChar = Chr(KeyAscii)
        ' Apostrophe, pipe and square brackets are swallowed and no search runs, keeping them out
        ' of the quoted LIKE pattern.
        If KeyAscii = 39 Or KeyAscii = 124 Or KeyAscii = 91 Or KeyAscii = 93 Then
            KeyAscii = 32
            eventArgs.Handled = True
            Exit Sub
        End If
        ' Escape is swallowed without searching.
        If KeyAscii = 27 Then
            Cursor = Cursors.Default
            eventArgs.Handled = True
            Exit Sub
        End If
        ' Other control keys below 25, Backspace (8) included, end here without a search.
        ' EnterAsyTxt_TextChanged handles a box emptied this way.
        If KeyAscii <> 13 And KeyAscii < 25 Then
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' KeyPress fires before the key reaches Text, so the new character is put in by hand at
        ' the caret, in place of any selected text. Typing "c" after "AB" gives 'ABC%'; as a
        ' prefix match, while Enter instead gives '%AB%'; as a contains match.
        SearchStr = "'" & Replace(GlobalS.TextWithKey(EnterAsyTxt, Chr(KeyAscii)), "'", "''") & "%';"
        If KeyAscii = 13 Then SearchStr = "'%" & Replace(EnterAsyTxt.Text, "'", "''") & "%';"

        If AssyNumOpt.Checked = True Then
            Cursor = Cursors.WaitCursor
            ' Only printable keys query by number. Enter under this option skips the query, and
            ' the block below works on the previous SearchBOMDs.
            If KeyAscii <> 13 And KeyAscii > 31 Then
                ' The trailing ';' is dropped so that ORDER BY can follow: "'ABC%';" becomes
                ' "'ABC%' ORDER BY AssemblyNumber;".
                SearchStr = Mid$(SearchStr, 1, Len(SearchStr) - 1)
                SearchStr = SearchStr & " ORDER BY AssemblyNumber;"
                SearchBOMDs = AsyInfo.SearchAssembly(SearchStr, "AssyNum")
                I = SearchBOMDs.Tables("AssemblyName").Rows.Count
                ' When nothing matches, the list and picture are cleared and NameLbl is left as it
                ' was.
                If I = 0 Then
                    SearchAsyLst.DataSource = Nothing
                    SearchAsyLst.Items.Clear()
                    Picture1.Visible = False
                    Cursor = Cursors.Default
                    Exit Sub
                End If
                ' DoNotExecFlag is raised around the rebind, because binding a DataSource resets
                ' the list's selection and can raise selection events.
                DoNotExecFlag = True
                SearchAsyLst.DisplayMember = "AssemblyNumber"
                SearchAsyLst.DataSource = SearchBOMDs.Tables("AssemblyName")
                DoNotExecFlag = False
                If CheckNull(SearchBOMDs.Tables("AssemblyName").Rows(0).Item("AssemblyName")) = False Then
                    NameLbl.Text = SearchBOMDs.Tables("AssemblyName").Rows(0).Item("AssemblyName")
                End If
            End If              'KeyAscii <> 13 And KeyAscii  > 31
            Cursor = Cursors.Default
            ' The top row becomes the chosen assembly, and a null name blanks the Global fields
            ' with labor hours "0". LaborHrs is formatted to two decimals, so 3.5 gives "3.50".
            If SearchBOMDs.Tables("AssemblyName").Rows.Count > 0 Then
                NameLbl.Visible = True
                If AssyNumOpt.Checked = True Then
                    If CheckNull(SearchBOMDs.Tables("AssemblyName").Rows(0).Item("AssemblyName")) = False Then
                        NameLbl.Text = SearchBOMDs.Tables("AssemblyName").Rows(0).Item("AssemblyName")
                        GlobalAssemblyStockNum = SearchBOMDs.Tables("AssemblyName").Rows(0).Item("AssemblyNumber")
                        GlobalAssemblyName = SearchBOMDs.Tables("AssemblyName").Rows(0).Item("AssemblyName")
                        GlobalRevLevel = SearchBOMDs.Tables("AssemblyName").Rows(0).Item("RevNum")
                        GlobalLaborHrs = Format(SearchBOMDs.Tables("AssemblyName").Rows(0).Item("LaborHrs"), "########0.00")
                    Else
                        NameLbl.Text = ""
                        GlobalAssemblyStockNum = ""
                        GlobalAssemblyName = ""
                        GlobalRevLevel = ""
                        GlobalLaborHrs = "0"
                    End If
                End If
                ' The trimmed stock number is passed to Image.FindImage as the picture file name.
                PictureFilename = Trim(GlobalAssemblyStockNum)
                Image.FindImage(Picture1, PictureFilename)
            End If
        End If

        ' The name search has the same query shape but is sorted by name and runs only on Enter.
        ' Typing motor and pressing Enter gives "'%MOTOR%' ORDER BY AssemblyName;", since letters
        ' were upper-cased as typed. DataHasBeenRefined is cleared for each new name search.
        If AssyNameOpt.Checked = True And KeyAscii = 13 Then
            Cursor = Cursors.WaitCursor
            DataHasBeenRefined = False
            SearchStr = Mid$(SearchStr, 1, Len(SearchStr) - 1)
            SearchStr = SearchStr & " ORDER BY AssemblyName;"
            SearchBOMDs = AsyInfo.SearchAssembly(SearchStr, "AssyName")
            I = SearchBOMDs.Tables("AssemblyName").Rows.Count
            If I = 0 Then
                SearchAsyLst.DataSource = Nothing
                SearchAsyLst.Items.Clear()
                Picture1.Visible = False
                Cursor = Cursors.Default
                Exit Sub
            End If
            DoNotExecFlag = True
            SearchAsyLst.DataSource = SearchBOMDs.Tables("AssemblyName")
            SearchAsyLst.DisplayMember = "AssemblyName"
            DoNotExecFlag = False
            ' The first row is selected, and NameLbl shows its number because the list itself
            ' shows names.
            SearchAsyLst.SelectedIndex = 0
            If CheckNull(SearchBOMDs.Tables("AssemblyName").Rows(0).Item("AssemblyNumber")) = False Then
                NameLbl.Text = SearchBOMDs.Tables("AssemblyName").Rows(0).Item("AssemblyNumber")
            End If

            Cursor = Cursors.Default
            If SearchBOMDs.Tables("AssemblyName").Rows.Count > 0 Then
                NameLbl.Visible = True
                If AssyNameOpt.Checked = True Then
                    If CheckNull(SearchBOMDs.Tables("AssemblyName").Rows(0).Item("AssemblyName")) = False Then
                        NameLbl.Text = SearchBOMDs.Tables("AssemblyName").Rows(0).Item("AssemblyNumber")
                        GlobalAssemblyStockNum = SearchBOMDs.Tables("AssemblyName").Rows(0).Item("AssemblyNumber")
                        GlobalAssemblyName = SearchBOMDs.Tables("AssemblyName").Rows(0).Item("AssemblyName")
                        GlobalRevLevel = SearchBOMDs.Tables("AssemblyName").Rows(0).Item("RevNum")
                        GlobalLaborHrs = Format(SearchBOMDs.Tables("AssemblyName").Rows(0).Item("LaborHrs"), "########0.00")
                    Else
                        NameLbl.Text = ""
                        GlobalAssemblyStockNum = ""
                        GlobalAssemblyName = ""
                        GlobalRevLevel = ""
                        GlobalLaborHrs = "0"
                    End If
                End If
                PictureFilename = Trim(GlobalAssemblyStockNum)
                Image.FindImage(Picture1, PictureFilename)
            End If

            SearchAsyLst.Visible = True
        End If

        ' Under the number option, the list is shown after every key that gets this far, Enter
        ' included.
        If AssyNameOpt.Checked = False Then
            SearchAsyLst.Visible = True
        End If

        If KeyAscii = 0 Then eventArgs.Handled = True

    End Sub

    ''' <summary>
    ''' Under the number option, emptying the box hides the name, list and picture, because
    ''' Backspace never reaches the search in EnterAsyTxt_KeyPress.
    ''' </summary>
    Private Sub EnterAsyTxt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnterAsyTxt.TextChanged

        If AssyNameOpt.Checked = False Then
            If Len(Trim(EnterAsyTxt.Text)) = 0 Then
                NameLbl.Visible = False
                SearchAsyLst.Visible = False
                Picture1.Visible = False
            End If
        End If

    End Sub
End Class
