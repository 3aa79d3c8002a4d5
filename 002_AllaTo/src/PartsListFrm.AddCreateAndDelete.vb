' Event handlers for a parts-list form that edit a bill of materials: adding a child part to the
' current assembly, switching the assembly search mode, filtering keys typed into the revision
' box, creating a new BOM and deleting one. The add and create buttons each work as a two-state
' toggle whose caption ("Add Part"/"Done", "Create New BOM"/"Done") chooses the branch run on the
' next click. State passes between clicks through form-level values such as OldItemNum,
' NeedToReCalcCostflag and GlobalAssemblyStockNum. Database work goes through the
' VIC.AssemblyInfo, InventoryInfo, PurchaseInfo, SecondSourceInfo and AssemblyCostInfo classes,
' and DispPartsList refreshes the list after each change.
#Region "Imports"
Imports AMS.Profile
Imports System.IO.File
Imports System.math

Imports System.Data
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.Compatibility


#End Region
#Region "PartsListForm"
Partial Friend Class PartsListFrm
    Inherits System.Windows.Forms.Form
#Region "Variables"

    'VARIABLES TO SUPPORT EDIT OF ITEM NUMBERS

#End Region
#Region "Controls"
#End Region
#Region "PartsList Code"
    ''' <summary>
    ''' First click ("Add Part") looks up the selected part, fills in its units and revision choices
    ''' and puts the form into edit mode. Second click ("Done") validates the entry, rejects
    ''' duplicates and cycles, then saves the row and restores view mode. Early exits in the Done
    ''' branch leave the form in edit mode so the user can correct the entry.
    ''' </summary>
    Private Sub AddPartCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddPartCmd.Click

        Dim AsmInvRecordset, PurchaseRecordSet As DataSet

        Dim PartStockNum, PartMnftPartNum, PartRev As String
        Dim PartCategory As String = " "
        Dim MnftPartNum As String
        Dim AnswerResult As MsgBoxResult
        Dim NextrecordFoundFlag As Boolean

        Dim InventoryInfoTbl As New VIC.InventoryInfo
        Dim PurchaseInfoTbl As New VIC.PurchaseInfo
        Dim AssemblyInfoTbl As New VIC.AssemblyInfo
        Dim i As Integer

        If AddPartCmd.Text = "Add Part" Then
            ' The category, manufacturer, usage-location and supplier searches fill SearchLst1;
            ' the other modes fill SearchLst, so the emptiness check follows the active mode.
            If (CategoryOpt.Checked = True) Or (ManfNameOpt.Checked = True) Or (UsageLocationOpt.Checked = True) Or (SupplierNameOpt.Checked = True) Then
                If SearchLst1.Items.Count = 0 Then Exit Sub
            Else
                If SearchLst.Items.Count = 0 Then Exit Sub
            End If

            ' Part number source: NameLbl for name or stock-number searches, otherwise SearchLst.
            ' The next test overrides it with SearchLst1 for the four list-based modes.
            If (PartNameOpt.Checked = True) Or (StockNumOpt.Checked = True) Then
                MnftPartNum = NameLbl.Text
            Else
                MnftPartNum = Trim(SearchLst.SelectedItem("ManfPartNum"))
            End If
            If (CategoryOpt.Checked = True) Or (ManfNameOpt.Checked = True) Or (UsageLocationOpt.Checked = True) Or (SupplierNameOpt.Checked = True) Then
                MnftPartNum = Trim(SearchLst1.SelectedItem("ManfPartNum"))
            End If
            ' Compares the manufacturer part number with the assembly stock number. The Done
            ' branch repeats the check on the resolved stock number, ignoring case.
            If MnftPartNum = GlobalAssemblyStockNum Then
                AnswerResult = MsgBox("Cannot Add " & MnftPartNum & " TO " & GlobalAssemblyStockNum, MsgBoxStyle.Critical, "Cannot Add to Itself")
                Exit Sub
            End If    'trap for adding assy to itself

            ' Only the first matching inventory row is used. With no row, PartStockNum stays unset
            ' and PartCategory stays " ".
            AsmInvRecordset = InventoryInfoTbl.GetInventoryManfPartNumInfo(MnftPartNum)   'get stock number
            If AsmInvRecordset.Tables("Inventory").Rows.Count > 0 Then
                If Not CheckNull(AsmInvRecordset.Tables("Inventory").Rows(0).Item("StockNum")) Then PartStockNum = AsmInvRecordset.Tables("Inventory").Rows(0).Item("StockNum")
                If Not CheckNull(AsmInvRecordset.Tables("Inventory").Rows(0).Item("Category")) Then
                    PartCategory = AsmInvRecordset.Tables("Inventory").Rows(0).Item("Category")
                Else
                    PartCategory = ""
                End If
                UnitsLbl.Text = AsmInvRecordset.Tables("Inventory").Rows(0).Item("InventoryUnits")
            End If
            ' When the assembly has no stored revision for this part, the revision combo replaces
            ' the text box. It lists every non-null BuyForWhich value from purchase records and
            ' preselects the first one. For example, rows of Nothing, "B" and "C" give the items B
            ' and C with B shown.
            PartRev = AssemblyInfoTbl.GetAssemblyRevision(PartStockNum)
            If Len(Trim(PartRev)) = 0 Then
                PurchaseRecordSet = PurchaseInfoTbl.GetALLPurchaseRevNum(PartStockNum)    'Have a part revision number
                PartRevCmb.Items.Clear()

                NextrecordFoundFlag = False
                For i = 1 To PurchaseRecordSet.Tables("Purchase").Rows.Count
                    If Not CheckNull(PurchaseRecordSet.Tables("Purchase").Rows(i - 1).Item("BuyForWhich")) Then
                        PartRevCmb.Items.Add(PurchaseRecordSet.Tables("Purchase").Rows(i - 1).Item("BuyForWhich"))
                        If Not NextrecordFoundFlag Then
                            PartRevCmb.Text = PurchaseRecordSet.Tables("Purchase").Rows(i - 1).Item("BuyForWhich")
                            NextrecordFoundFlag = True
                        End If
                    End If
                Next i
                RevNumTxt.Visible = False
                PartRevCmb.Visible = True
                PartRevCmb.BackColor = Color.LightYellow
            Else

                RevNumTxt.Text = PartRev
            End If
            ' Runs after the lookups above, so an empty part number still refreshes the units and
            ' revision fields before focus returns to the entry box.
            If Len(MnftPartNum) < 1 Then
                EnterTxt.Focus()
                Exit Sub
            End If
            ' Enter edit mode: other part commands, the parts list, Frame1 and renumbering are
            ' locked until Done finishes.
            AddPartCmd.Text = "Done"
            EditPartCmd.Enabled = False
            RemovePartCmd.Enabled = False
            QtyTxt.Text = "1"
            QtyTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)      'clear form
            RefDesRTxt.Text = ""
            RefDesRTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
            ItemNumTxt.Text = ""
            ItemNumTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)

            ManfPartNumLbl.Text = MnftPartNum
            UnitsLbl.Enabled = True
            RefDesRTxt.ReadOnly = False
            ItemNumTxt.ReadOnly = False
            QtyTxt.ReadOnly = False
            HistoryFrame.Visible = False
            PartListLst.Enabled = False
            QtyTxt.Focus()

            ' The assembly's last-change date is stamped with CurrentUser here, when editing
            ' starts, even if the add is later abandoned.
            AssemblyInfoTbl.AssemblyNameUpdateLastChangeDate(GlobalAssemblyStockNum, CurrentUser)
            ' The proposed item number comes from the assembly's stored last item number.
            ' OldItemNum keeps it so Done can tell whether the user typed a different one.
            ItemNumTxt.Text = AssemblyInfoTbl.GetLastItemNum(GlobalAssemblyStockNum)
            TmpItemNumCntr = ItemNumTxt.Text
            Frame1.Enabled = False

            OldItemNum = ItemNumTxt.Text
            RenumberAllCmd.Enabled = False
            Exit Sub
        ElseIf AddPartCmd.Text = "Done" Then
            ' Uniqueness is checked only when the user changed the number and it is numeric. An
            ' unchanged proposed number is accepted without a query.
            If ItemNumTxt.Text <> OldItemNum And IsNumeric(ItemNumTxt.Text) Then
                If Not AssemblyInfoTbl.CheckforValidItemNum(GlobalAssemblyStockNum, ItemNumTxt.Text) Then
                    AnswerResult = MsgBox("Item Number is already used", MsgBoxStyle.Critical, "Invalid Item Number")
                    ItemNumTxt.Focus()
                    Exit Sub
                End If
            End If  'TO ACCOMMODATE CHANGE OF ITEM NUMBER
            ' Set before any validation so that finishing the BOM in CreateNewCmd recalculates
            ' cost.
            NeedToReCalcCostflag = True
            If (PartNameOpt.Checked = True) Or (StockNumOpt.Checked = True) Then
                MnftPartNum = NameLbl.Text
            Else
                MnftPartNum = Trim(SearchLst.SelectedItem("ManfPartNum"))
            End If
            If (CategoryOpt.Checked = True) Or (ManfNameOpt.Checked = True) Or (UsageLocationOpt.Checked = True) Or (SupplierNameOpt.Checked = True) Then
                MnftPartNum = Trim(SearchLst1.SelectedItem("ManfPartNum"))
            End If
            ' The part number is resolved again from the current selection, so a selection changed
            ' during editing is what gets added.
            If Len(MnftPartNum) < 1 Then Exit Sub

            If Not CheckForValidData() Then Exit Sub
            AsmInvRecordset = InventoryInfoTbl.GetInventoryManfPartNumInfo(MnftPartNum)   'get stock number to add to list
            If AsmInvRecordset.Tables("Inventory").Rows.Count > 0 Then
                If Not CheckNull(AsmInvRecordset.Tables("Inventory").Rows(0).Item("StockNum")) Then PartStockNum = AsmInvRecordset.Tables("Inventory").Rows(0).Item("StockNum")
                If Not CheckNull(AsmInvRecordset.Tables("Inventory").Rows(0).Item("Category")) Then
                    PartCategory = AsmInvRecordset.Tables("Inventory").Rows(0).Item("Category")
                Else
                    PartCategory = ""
                End If
            End If
            ' Without an inventory stock number nothing can be stored, and the form stays in edit
            ' mode.
            If Len(Trim(PartStockNum)) = 0 Then Exit Sub
            ' Copies the chosen combo revision back into RevNumTxt, which is the value saved
            ' below.
            If PartRevCmb.Visible = True Then
                RevNumTxt.Text = PartRevCmb.Text
                RevNumTxt.Visible = True
                PartRevCmb.Visible = False
            End If
            ' A part may appear only once per assembly. Quantity changes go through Edit Part
            ' instead.
            If AssemblyInfoTbl.CheckIfChildPartNumberExists(GlobalAssemblyStockNum, PartStockNum) Then
                AnswerResult = MsgBox("Part already Exists in Assembly", MsgBoxStyle.Critical, "Use Edit Part to Change Qty")
                DispPartsList(GlobalAssemblyStockNum)
                GoTo exit_addpartcmd
                'Item already exists, clean up and exit
            End If
            If UCase(PartStockNum) = UCase(GlobalAssemblyStockNum) Then
                AnswerResult = MsgBox("Cannot Add to itself", MsgBoxStyle.Critical, "No Action Taken")
                DispPartsList(GlobalAssemblyStockNum)
                GoTo exit_addpartcmd
            End If
            ' Cycle check: walks upward from the current assembly through FindWhereUsed until no
            ' parent rows come back. The part is rejected if any parent found equals the part
            ' being added. Each pass continues from the last parent row of the previous result.
            ' Example: A is used in B and B in C; adding C to A finds B, then C, and stops.
            PartMnftPartNum = GlobalAssemblyStockNum
            Do
                PurchaseRecordSet = AssemblyInfoTbl.FindWhereUsed(PartMnftPartNum)
                Dim j As Integer
                PartMnftPartNum = ""
                For j = 1 To PurchaseRecordSet.Tables("AssemblyMaster").Rows.Count
                    PartMnftPartNum = PurchaseRecordSet.Tables("AssemblyMaster").Rows(j - 1).Item("ParentAssemblyNumber")
                    If PurchaseRecordSet.Tables("AssemblyMaster").Rows(j - 1).Item("ParentAssemblyNumber") = PartStockNum Then
                        AnswerResult = MsgBox("Part # " & GlobalAssemblyStockNum _
                            & vbCr & "Is used in Assembly " & PurchaseRecordSet.Tables("AssemblyMaster").Rows(j - 1).Item("ParentAssemblyNumber"), MsgBoxStyle.Critical, "Would Cause an Endless Loop No Action Taken")
                        DispPartsList(GlobalAssemblyStockNum)
                        GoTo exit_addpartcmd
                    End If
                Next j  'loop to look for looping on existing assy part being added
            Loop While PurchaseRecordSet.Tables("AssemblyMaster").Rows.Count > 0
            ' The row is stored first, then the assembly's last item number is advanced. CInt
            ' requires ItemNumTxt to hold an integer at this point.
            AssemblyInfoTbl.AddAssemblyPart(GlobalAssemblyStockNum, PartStockNum, UnitsLbl.Text, QtyTxt.Text, RefDesRTxt.Text, ItemNumTxt.Text, RevNumTxt.Text)
            AssemblyInfoTbl.UpdateLastItemNum(GlobalAssemblyStockNum, CInt(ItemNumTxt.Text))
            DispPartsList(GlobalAssemblyStockNum)
            ' MnftPartNum is reused to hold the list count so the newly added last row gets
            ' selected. For example, 5 rows gives SelectedIndex 4.
            MnftPartNum = PartListLst.Items.Count
            PartListLst.SelectedIndex = CSng(MnftPartNum) - 1

' Reached after a successful add or by GoTo after a duplicate or cycle rejection. Either way it
' restores read-only view mode and normal field colours.
exit_addpartcmd:
            AddPartCmd.Text = "Add Part"
            EditPartCmd.Enabled = True
            RemovePartCmd.Enabled = True
            UnitsLbl.Enabled = False
            RefDesRTxt.ReadOnly = True
            ItemNumTxt.ReadOnly = True
            QtyTxt.ReadOnly = True
            HistoryFrame.Visible = True
            PartListLst.Enabled = True
            QtyTxt.BackColor = System.Drawing.SystemColors.Window      'restore all the bad backgound colors changed
            RefDesRTxt.BackColor = System.Drawing.SystemColors.Window
            ItemNumTxt.BackColor = System.Drawing.SystemColors.Window
            UnitsLbl.BackColor = System.Drawing.SystemColors.Window

        End If
        ' Runs only when the Done branch reaches its end. Every branch that exits early skips it.
        Frame1.Enabled = True
        RenumberAllCmd.Enabled = True
    End Sub

    ''' <summary>
    ''' CheckedChanged fires for both the radio button being cleared and the one being set, so only
    ''' the newly checked one resets the form. Nothing happens while the form is still initializing.
    ''' </summary>
    Private Sub AssyNameOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AssyNameOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            ClearForm()
            EnterAsyTxt.Text = ""
            NameLbl.Text = ""
            EnterAsyTxt.Visible = True
            EnterAsyTxt.Text = ""
            AsyPicture.Visible = False
            SearchAsyLst.Visible = False
            EnterAsyTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same reset as the assembly-name option: clear the form and show an empty entry box for a new
    ''' search.
    ''' </summary>
    Private Sub AssyNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AssyNumOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        If eventSender.Checked Then
            ClearForm()
            EnterAsyTxt.Text = ""
            NameLbl.Text = ""
            EnterAsyTxt.Visible = True
            EnterAsyTxt.Text = ""
            AsyPicture.Visible = False
            SearchAsyLst.Visible = False
            EnterAsyTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Any key other than space is suppressed when CheckAndFixSQLChar returns 32. Any key whose
    ''' code is 0 after that call is also suppressed.
    ''' </summary>
    Private Sub AssyRevLevelTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles AssyRevLevelTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii <> 32 Then
            If CheckAndFixSQLChar(KeyAscii) = 32 Then eventArgs.Handled = True
        End If
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' "Create New BOM" runs the new-assembly dialog. If not cancelled, it creates the supporting
    ''' records and switches the form into parts-entry mode. "Done" recomputes levels, the tree and,
    ''' if needed, cost, then restores assembly-selection mode.
    ''' </summary>
    Private Sub CreateNewCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CreateNewCmd.Click
        Dim AssemblyInfoTbl As New VIC.AssemblyInfo
        Dim AssyInfoTbl As New VIC.AssemblyCostInfo
        Dim NewAssyForm As NewAssemblyFrm

        If CreateNewCmd.Text = "Create New BOM" Then
            AsyPicture.Visible = False
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' If showing the dialog through the current reference raises an exception, a new
            ' dialog instance is created and shown instead.
            Try
                NewAssyForm.ShowDialog()
            Catch excep As Exception
                NewAssyForm = New NewAssemblyFrm
                NewAssyForm.ShowDialog()
            End Try
            Try
                NewAssyForm = Nothing
            Catch excep As Exception
            End Try
            Me.Cursor = System.Windows.Forms.Cursors.Default
            ' CancelFlag is read after the dialog closes. When it is set, only the hidden picture
            ' and cursor reset have taken effect.
            If CancelFlag Then Exit Sub
            DoWhatLbl.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF&)
            DoWhatLbl.Text = "Select Part"
            CreateNewCmd.Text = "Done"
            EditCmd.Enabled = False
            DeleteCmd.Enabled = False
            PrintCmd.Enabled = False
            SearchByFrame.Enabled = False
            SearchAsyLst.Visible = False
            EnterAsyTxt.Visible = False
            AssyTree.Visible = False
            PartsOptFrame.Visible = True
            PLEditFrame.Visible = True
            RenumberAllCmd.Visible = True
            SearchLst.Visible = True
            EnterTxt.Visible = True
            PrintMultiLvlCmd.Enabled = False
            ImportBomCmd.Enabled = False
            CopyBomCmd.Enabled = False
            ' Supporting records are created in this fixed order before the title and fields are
            ' loaded from the global assembly values the dialog left.
            SetupCategoryAndCompanyName()
            CreatePurchaseOrderRecord()
            CreateSecondSourceRecord()
            CreateAssemblyRecord()
            CreateInventoryRecord()
            CreateLastPoItemRecord()
            Me.Text = "Assembly # " & GlobalAssemblyStockNum & " : " & GlobalAssemblyName
            AssyRevLevelTxt.Text = GlobalRevLevel
            AssyHrsTxt.Text = GlobalLaborHrs
            ' Shows the offset as a whole number with at least one digit, for example 0 as "0".
            OffsetDaysTxt.Text = Format(GlobalOffsetDays, "########0")
            DropShipChk.Checked = GlobalDropShip
            ClearPLForm()
            PLFormVisibleTrue()
            ' A new BOM always needs its cost computed on Done. Resetting the Last* values gives
            ' later edits a zero baseline.
            NeedToReCalcCostflag = True
            LastAssemblyHrs = 0
            LastOffsetDays = 0
            LastDropShip = False
            EnterTxt.Focus()
        ElseIf CreateNewCmd.Text = "Done" Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' Levels are recalculated before the tree is refilled, so the tree reflects the parts
            ' added in this session.
            AssemblyInfoTbl.CalcLevels(GlobalAssemblyStockNum)
            FillAssemblyTree(GlobalAssemblyStockNum)
            ' A non-numeric hours value is replaced with "0.0" before cost is calculated.
            If Not IsNumeric(AssyHrsTxt.Text) Then AssyHrsTxt.Text = "0.0"
            ' Full cost calculation runs, with ProgressBar1 showing progress, only when a part was
            ' added or the BOM is new.
            If NeedToReCalcCostflag Then AssyInfoTbl.GetAssemblyCompleteCost(GlobalAssemblyStockNum, ProgressBar1)
            Me.Cursor = System.Windows.Forms.Cursors.Default
            DoWhatLbl.ForeColor = System.Drawing.SystemColors.ControlText
            DoWhatLbl.Text = "Select Assembly"
            CreateNewCmd.Text = "Create New BOM"
            ' Button rights come from the first row of the Passwords table unless the upper-cased
            ' GlobalPassword equals SP, in which case every command is enabled.
            If UCase(GlobalPassword) <> SP Then
                CreateNewCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("AssyNew")
                EditCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("AssyEdit")
                DeleteCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("AssyDelete")
                ImportBomCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("AssyNew")
                CopyBomCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("AssyNew")
            Else
                CreateNewCmd.Enabled = True
                EditCmd.Enabled = True
                DeleteCmd.Enabled = True
                ImportBomCmd.Enabled = True
                CopyBomCmd.Enabled = True
            End If
            PrintCmd.Enabled = True
            SearchByFrame.Enabled = True
            SearchAsyLst.Visible = True
            EnterAsyTxt.Text = ""
            NameLbl.Text = ""
            EnterAsyTxt.Visible = True
            AssyTree.Visible = True
            PartsOptFrame.Visible = False
            PLEditFrame.Visible = False
            RenumberAllCmd.Visible = False
            SearchLst.Visible = False
            SearchLst1.Visible = False
            RefineCmd.Visible = False
            EnterTxt.Visible = False
            Picture1.Visible = False
            PrintMultiLvlCmd.Enabled = True
            DispPartsList(GlobalAssemblyStockNum)
        End If
    End Sub

    ''' <summary>
    ''' Deletion is allowed only while the assembly search list is shown and has items. When ECO
    ''' control is on (flag value 1), a released assembly cannot be deleted.
    ''' </summary>
    Private Sub DeleteCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DeleteCmd.Click
        Dim AssemblyInfoTbl As New VIC.AssemblyInfo
        Dim InventoryInfoTbl As New VIC.InventoryInfo
        Dim PurchaseInfoTbl As New VIC.PurchaseInfo
        Dim SecondSourceInfoTbl As New VIC.SecondSourceInfo
        Dim AnswerResult As MsgBoxResult
        Dim AssyMessageStr As String
        If Not SearchAsyLst.Visible Then Exit Sub
        If SearchAsyLst.Items.Count = 0 Then Exit Sub
        If (EcoControlFlag = 1) Then
            If AssemblyInfoTbl.CheckForReleasedAssemblyNum(GlobalAssemblyStockNum) Then
                AnswerResult = MsgBox("Cannot Delete Assembly", MsgBoxStyle.Information, "Assembly has been Released to Production")
                Exit Sub
            End If
        End If  'Eco check
        ' The caption of the confirmation box names the stock number and name. Any answer other
        ' than Yes leaves everything unchanged.
        AnswerResult = MsgBox("OK to Delete BOM ", MsgBoxStyle.YesNo, "Stock # " & GlobalAssemblyStockNum & " : " & GlobalAssemblyName)
        If AnswerResult = MsgBoxResult.Yes Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            'CHECK IF ITEM IS USED IN ANY ASSEMBLY-------------------------
            If AssemblyInfoTbl.CheckIfUsedInAnyAssembly(GlobalAssemblyStockNum, AssyMessageStr) Then
                ' AssyMessageStr is shown as the list of BOMs to clear first. The delete stops
                ' before any record is removed.
                AnswerResult = MsgBox(AssyMessageStr, MsgBoxStyle.Critical, "Please Remove from these BOM'S First")
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If

            ' Removes the assembly's purchase-order line items, second sources, name, inventory
            ' item, BOM rows and level rows in that order, then hides the parts-list view.
            PurchaseInfoTbl.DeleteAssyPoLineItem("Assembly", GlobalAssemblyStockNum)
            SecondSourceInfoTbl.DeleteSourceStockNum(GlobalAssemblyStockNum)
            AssemblyInfoTbl.DeleteAssemblyName(GlobalAssemblyStockNum)
            InventoryInfoTbl.DeleteInventoryItem(GlobalAssemblyStockNum)
            AssemblyInfoTbl.DeleteAssyBomInfo(GlobalAssemblyStockNum)
            AssemblyInfoTbl.DeleteAssyLevelInfo(GlobalAssemblyStockNum)
            PLFormVisibleFalse()
            SearchAsyLst.Visible = False
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End If
    End Sub

#End Region

End Class
#End Region
