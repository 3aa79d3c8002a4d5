' Maintains named operation templates: ordered lists of operations, each paired with an item
' number, stored through OperationTemplateInfo and chosen from the operations that OperationInfo
' returns. Templates are listed in SearchLst, and selecting one copies its rows into the in-memory
' OperationTemplateDT. The add, edit and remove buttons change that table, and the rows are handed
' to storage when New or Edit is clicked again as Done. Buttons act as two-state toggles by
' switching their Text between an action caption and "Done", with competing buttons disabled
' meanwhile. When GlobalPurchaseReportDateRangeOpt is 1, the form acts as a picker and returns the
' chosen name through GlobalManfPartNum and CancelFlag.
Option Strict Off
Option Explicit On
Imports AllaTo.PRIDANIA

Public Class OperationTemplateFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Raw rows of the selected template as returned by GetOperationTemplateInfo; they are copied
    ''' into OperationTemplateDT rather than edited directly.
    ''' </summary>
    Dim OperationTemplateDS As DataSet
    ''' <summary>
    ''' Working copy of the template being created or edited; every add, edit and remove changes
    ''' only this table until a Done click passes it to OperationTemplateInfo.
    ''' </summary>
    Dim OperationTemplateDT As DataTable
    ''' <summary>
    ''' Source bound to SearchLst; SelectedIndex is used as a row index into its "OperationTemplate"
    ''' table, so list order must match table order.
    ''' </summary>
    Dim OperationTemplateSearchDs As DataSet
    ''' <summary>
    ''' Name of the current template, set on creation or selection and reused by Edit, Delete and
    ''' every new row's TemplateName.
    ''' </summary>
    Dim GlobalTemplateName As String
    ''' <summary>
    ''' All operations available for adding, loaded when New or Edit enters edit mode and bound to
    ''' DBGrid1.
    ''' </summary>
    Dim OperationsDs As DataSet
    ''' <summary>
    ''' Item number text of the row being edited, captured on the first Edit Operation click so Done
    ''' can tell whether the number changed.
    ''' </summary>
    Private TmpEditItemNum As String

    Private Sub OperationTemplateFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills SearchLst first, so the list is populated whichever mode the checks below choose.
        GetAvailableTemplateNames()
        'Populate Rights
        RestoreRightsButtons()
        'If GlobalPurchaseReportDateRangeOpt = 0 then NormalOp
        If GlobalPurchaseReportDateRangeOpt = 0 Then
            ' Frame1 holds the normal controls and is hidden in picker mode, where only Submit and
            ' Cancel show.
            Frame1.Visible = True
            SubmitAndCloseCmd.Visible = False
            CancelCmd.Visible = False
        End If
        'If GlobalPurchaseReportDateRangeOpt = 1 then Select Mode
        If GlobalPurchaseReportDateRangeOpt = 1 Then
            Frame1.Visible = False
            SubmitAndCloseCmd.Visible = True
            CancelCmd.Visible = True
        End If
    End Sub

    Private Sub OperationTemplateFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Me.Dispose()
    End Sub


    ''' <summary>
    ''' Two-phase handler: the first click asks for a name and opens an empty template for editing,
    ''' and the second (caption "Done") saves it; every path of the first phase ends in Exit Sub, so
    ''' one click never reaches the second phase.
    ''' </summary>
    Private Sub NewCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewCmd.Click
        Dim ConfirmAns As MsgBoxResult
        Dim CheckDS As DataSet
        Dim OperationTemplateInfoObj As New OperationTemplateInfo
        Dim OperationInfoObj As New OperationInfo
        '****************** Handles creating a new Operation Template *********************************
        If NewCmd.Text = "Create New Template" Then
            NewCmd.Text = "Done"
            EditCmd.Enabled = False
            DelCmd.Enabled = False
            ' Repeats the prompt only when the user presses OK after a too-long or duplicate name;
            ' an empty name or Cancel restores the buttons and leaves, and a valid name opens the
            ' editor.
            Do While True
                GlobalTemplateName = InputBox("Please Enter Template Name", "Template Name 30 Chars Max")
                'Get Name
                If Len(Trim(GlobalTemplateName)) > 30 Then
                    ConfirmAns = MsgBox("Name MUST be up to 30 Chars Max", MsgBoxStyle.OkCancel, "Invalid Number of Chrs")
                    If ConfirmAns = MsgBoxResult.Cancel Then
                        NewCmd.Text = "Create New Template"
                        RestoreRightsButtons()
                        Exit Sub
                    End If
                ElseIf Len(Trim(GlobalTemplateName)) = 0 Then
                    NewCmd.Text = "Create New Template"
                    RestoreRightsButtons()
                    Exit Sub
                Else

                    Dim TempString, BadChars As String
                    Dim I As Integer
                    TempString = ""
                    ' Builds the stored name one character at a time through CheckAndFixSQLChar4,
                    ' so the duplicate check and the saved name both use the processed text, not
                    ' what was typed.
                    For I = 1 To Len(Trim(GlobalTemplateName))
                        BadChars = CheckAndFixSQLChar4(Mid(Trim(GlobalTemplateName), I, 1))
                        TempString = TempString & BadChars
                    Next I
                    'See if Template already there
                    CheckDS = OperationTemplateInfoObj.GetOperationTemplateInfo(TempString)
                    'If Template already there allow change
                    If CheckDS.Tables("OperationTemplate").Rows.Count > 0 Then
                        ConfirmAns = MsgBox("Duplicate Name Please Change", MsgBoxStyle.OkCancel, "Duplicate Name")
                        If ConfirmAns = MsgBoxResult.Cancel Then
                            NewCmd.Text = "Create New Template"
                            RestoreRightsButtons()
                            Exit Sub
                        End If
                    Else
                        GlobalTemplateName = TempString
                        'Get all Operation into Dataset
                        OperationsDs = OperationInfoObj.GetAllInfo()
                        'Display Grid
                        SetupOperationGrid()
                        DBGrid1.Visible = True
                        InfoTxt.Text = "Available Operations"
                        ' Starts from an empty table with the template's column layout, so a new
                        ' template begins with no operations.
                        OperationTemplateDT = OperationTemplateInfoObj.CreateBlankDT
                        ' Sorting by ItemNum keeps the grid in item order and is needed by the
                        ' later DefaultView.Find calls, which search on the sort key.
                        OperationTemplateDT.DefaultView.Sort = "ItemNum"
                        SetupCurrentOperationGrid()
                        OperationTemplateLbl.Visible = True
                        CurrentTemplateDataGrid.Visible = True
                        Me.Text = "Operation Template : " & GlobalTemplateName
                        OperationEditFrame.Visible = True
                        SearchLst.Visible = False
                        Exit Sub
                    End If

                End If
            Loop
        End If
        '****************** Handles done button ********************************************************
        If NewCmd.Text = "Done" Then
            'Make sure they are done editing operations
            If AddOperationCmd.Text = "Done" Or EditOperationCmd.Text = "Done" Then
                ' A Done click is ignored while an operation add or edit is still open, so a
                ' half-entered item number is never saved.
                Exit Sub
            End If


            ' The whole working table is passed to storage; afterwards the form returns to the
            ' template list and refreshes it so the new name appears.
            OperationTemplateInfoObj.AddOperationTemplate(OperationTemplateDT)
            OperationEditFrame.Visible = False
            SearchLst.Visible = True
            DBGrid1.Visible = False
            InfoTxt.Text = "Available Templates"
            GetAvailableTemplateNames()
            NewCmd.Text = "Create New Template"
            RestoreRightsButtons()
            Exit Sub
        End If


    End Sub
    ''' <summary>
    ''' Sets the three template buttons from the EmployeeAdd, EditEmployeeEdit and EmployeeDelete
    ''' flags of the first Passwords row, unless the uppercased GlobalPassword equals SP, in which
    ''' case all three are enabled.
    ''' </summary>
    Private Sub RestoreRightsButtons()
        If UCase(GlobalPassword) <> SP Then
            NewCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("EmployeeAdd")
            EditCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("EmployeeEdit")
            DelCmd.Enabled = RightsDs.Tables("Passwords").Rows(0)("EmployeeDelete")
        Else
            NewCmd.Enabled = True
            EditCmd.Enabled = True
            DelCmd.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Builds a table style for DBGrid1 whose first column is OperationName, which is why
    ''' AddOperationCmd reads the chosen operation from column 0.
    ''' </summary>
    Private Sub SetupOperationGrid()
        Dim ts As New DataGridTableStyle
        Dim ColumnStyleOperationName, ColumnStyleAutoNumber As DataGridTextBoxColumn
        With ts
            .MappingName = "Operations"
            .AlternatingBackColor = Color.FromName(CurrentAlternatingBackColor)

            ColumnStyleOperationName = New DataGridTextBoxColumn
            ColumnStyleAutoNumber = New DataGridTextBoxColumn

            With ColumnStyleOperationName

                .MappingName = "OperationName"
                .HeaderText = "Operation Name"
                .Width = 365
                .Alignment = HorizontalAlignment.Left
                .TextBox.Enabled = False

            End With

            With ColumnStyleAutoNumber

                .MappingName = "AutoNumber"
                .HeaderText = "AutoNumber"
                ' Width 0 keeps AutoNumber in the style but hidden from view.
                .Width = 0
                .Alignment = HorizontalAlignment.Left
                .NullText = ""
                .TextBox.Enabled = False

            End With

            With .GridColumnStyles

                .Add(ColumnStyleOperationName)
                .Add(ColumnStyleAutoNumber)

            End With

        End With

        ' On later calls a style with the same mapping name is already in the collection and Add
        ' throws; the empty Catch keeps the existing style and lets binding continue.
        Try

            DBGrid1.TableStyles.Add(ts)

        Catch e As Exception

        End Try

        'Only display if records exist
        If OperationsDs.Tables("Operations").Rows.Count > 0 Then
            ' Binding is skipped when no operations exist, leaving the grid's previous source in
            ' place.
            With DBGrid1
                .DataSource = OperationsDs.Tables("Operations")
                ExpandAllRows(DBGrid1)
                .NavigateTo(0, "Operations")
            End With
        End If
    End Sub
    ''' <summary>
    ''' Builds the current-template grid style with ItemNum in column 0 and OperationName in column
    ''' 1; the edit and remove handlers read those two indices, so the column order must stay this
    ''' way.
    ''' </summary>
    Private Sub SetupCurrentOperationGrid()
        Dim ts As New DataGridTableStyle
        Dim ColumnStyleItemNum, ColumnStyleOperationName, ColumnStyleAutoNumber As DataGridTextBoxColumn
        With ts
            .MappingName = "OperationTemplate"
            .AlternatingBackColor = Color.FromName(CurrentAlternatingBackColor)

            ColumnStyleItemNum = New DataGridTextBoxColumn
            ColumnStyleOperationName = New DataGridTextBoxColumn
            ColumnStyleAutoNumber = New DataGridTextBoxColumn

            With ColumnStyleItemNum

                .MappingName = "ItemNum"
                .HeaderText = "Item Number"
                .Width = 50
                .Alignment = HorizontalAlignment.Left
                .TextBox.Enabled = False

            End With

            With ColumnStyleOperationName

                .MappingName = "OperationName"
                .HeaderText = "Operation Name"
                .Width = 325
                .Alignment = HorizontalAlignment.Left
                .TextBox.Enabled = False

            End With

            With ColumnStyleAutoNumber

                .MappingName = "AutoNumber"
                .HeaderText = "AutoNumber"
                .Width = 0
                .Alignment = HorizontalAlignment.Left
                .NullText = ""
                .TextBox.Enabled = False

            End With

            With .GridColumnStyles

                .Add(ColumnStyleItemNum)
                .Add(ColumnStyleOperationName)
                .Add(ColumnStyleAutoNumber)

            End With
            ' Column sorting is turned off so the grid's order stays the ItemNum order set on the
            ' view.
            .AllowSorting = False
        End With

        Try

            CurrentTemplateDataGrid.TableStyles.Add(ts)

        Catch e As Exception

        End Try

        With CurrentTemplateDataGrid
            ' Bound even when empty so a new template shows an empty grid ready for additions.
            .DataSource = OperationTemplateDT

            If OperationTemplateDT.Rows.Count > 0 Then
                ExpandAllRows(CurrentTemplateDataGrid)
                .NavigateTo(0, "OperationTemplate")
            End If

        End With
    End Sub
    ''' <summary>
    ''' Rebinds the working table after a change without re-adding the table style, resetting the
    ''' ItemNum sort first so the grid shows the updated order.
    ''' </summary>
    Private Sub DisplayCurrentOperationGrid()
        OperationTemplateDT.DefaultView.Sort = "ItemNum"
        With CurrentTemplateDataGrid
            .DataSource = OperationTemplateDT

            If OperationTemplateDT.Rows.Count > 0 Then
                ExpandAllRows(CurrentTemplateDataGrid)
                .NavigateTo(0, "OperationTemplate")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Two-phase add: the first click opens the item number box with a suggested number, and the
    ''' Done click checks it and appends the operation selected in DBGrid1.
    ''' </summary>
    Private Sub AddOperationCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddOperationCmd.Click
        Dim X As Integer
        Dim DuplicateAns As MsgBoxResult
        Dim Dr As DataRow
        Dim DrCollection As DataRowCollection
        Dim TmpOpName As String

        ' Nothing can be added unless an operation row is selected in DBGrid1.
        If DBGrid1.CurrentRowIndex = -1 Then Exit Sub
        'New Operation
        If AddOperationCmd.Text = "Add Operation" Then
            AddOperationCmd.Text = "Done"
            EditOperationCmd.Enabled = False
            RemoveOperationCmd.Enabled = False
            ItemNumLbl.Visible = True
            ItemNumTxt.Visible = True
            ' Suggests one more than the current row count; with 3 rows the box shows 4, which is
            ' free only if the numbers are still 1 to 3 with no gaps.
            ItemNumTxt.Text = OperationTemplateDT.Rows.Count + 1
            Frame1.Enabled = False

        ElseIf AddOperationCmd.Text = "Done" Then
            If Len(Trim(ItemNumTxt.Text)) = 0 Then
                DuplicateAns = MsgBox("Item Number Cannot be Null", MsgBoxStyle.Critical, "Information Needed")
                ItemNumTxt.Focus()
                Exit Sub
            End If

            ' IsNumeric also accepts decimals, which CInt below rounds, so "2.5" becomes item 2
            ' since CInt rounds halves to even.
            If Not IsNumeric(ItemNumTxt.Text) Then
                DuplicateAns = MsgBox("Item Number Must be Numeric", MsgBoxStyle.Critical, "Information Needed")
                ItemNumTxt.Focus()
                Exit Sub
            End If

            ' Each row is checked for a clashing item number before its operation name, so the
            ' first matching row decides which message appears.
            For X = 1 To OperationTemplateDT.Rows.Count

                'If ItemNum is the same
                If CInt(ItemNumTxt.Text) = OperationTemplateDT.Rows(X - 1).Item("ItemNum") Then
                    DuplicateAns = MsgBox("Item Number Is already used" & _
                                    ControlChars.Cr & "Edit Item Number " & ItemNumTxt.Text & _
                                    " To Change Item Numbers", MsgBoxStyle.Critical, "Incorrect Item Number")
                    ' After a clash the box is reset to the count-based suggestion and the form
                    ' stays in add mode for another try.
                    ItemNumTxt.Text = OperationTemplateDT.Rows.Count + 1
                    ItemNumTxt.Focus()
                    Exit Sub
                    'If Op already selected
                ElseIf OperationTemplateDT.Rows(X - 1).Item("OperationName") = DBGrid1.Item(DBGrid1.CurrentRowIndex, 0) Then
                    ' OK leaves add mode open so a different operation can be picked in DBGrid1;
                    ' Cancel abandons the add and restores the buttons.
                    DuplicateAns = MsgBox("Duplicate Operation", MsgBoxStyle.OkCancel, "Select a Different Operation")
                    If DuplicateAns = MsgBoxResult.Cancel Then
                        'Reset Display
                        AddOperationCmd.Text = "Add Operation"
                        EditOperationCmd.Enabled = True
                        RemoveOperationCmd.Enabled = True
                        ItemNumLbl.Visible = False
                        ItemNumTxt.Visible = False
                        DisplayCurrentOperationGrid()
                        Frame1.Enabled = True
                        Exit Sub
                    End If
                    Exit Sub
                End If
            Next X

            DrCollection = OperationTemplateDT.Rows
            Dr = OperationTemplateDT.NewRow

            TmpOpName = DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)

            ' Fields are filled only when non-blank, so an empty operation name or template name
            ' leaves that column at its default.
            If Len(Trim(GlobalTemplateName)) > 0 Then Dr.Item("TemplateName") = GlobalTemplateName
            If Len(Trim(TmpOpName)) > 0 Then Dr.Item("OperationName") = TmpOpName
            If Len(Trim(ItemNumTxt.Text)) > 0 Then Dr.Item("ItemNum") = CInt(ItemNumTxt.Text)

            DrCollection.Add(Dr)
            ' AcceptChanges marks every row in the table Unchanged, including the one just added.
            OperationTemplateDT.AcceptChanges()

            ' Reset Display
            AddOperationCmd.Text = "Add Operation"
            EditOperationCmd.Enabled = True
            RemoveOperationCmd.Enabled = True
            ItemNumLbl.Visible = False
            ItemNumTxt.Visible = False
            Frame1.Enabled = True
            DisplayCurrentOperationGrid()
        End If
    End Sub
    ''' <summary>
    ''' Two-phase edit of the selected row's item number; the operation name cannot be changed here,
    ''' only removed and added again.
    ''' </summary>
    Private Sub EditOperationCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditOperationCmd.Click
        If CurrentTemplateDataGrid.CurrentRowIndex = -1 Then Exit Sub
        'Edit Operation
        If EditOperationCmd.Text = "Edit Operation" Then
            EditOperationCmd.Text = "Done"
            AddOperationCmd.Enabled = False
            RemoveOperationCmd.Enabled = False
            ItemNumLbl.Visible = True
            ItemNumTxt.Visible = True
            ' Column 0 of the current grid is ItemNum, set by SetupCurrentOperationGrid.
            ItemNumTxt.Text = CurrentTemplateDataGrid.Item(CurrentTemplateDataGrid.CurrentRowIndex, 0)
            TmpEditItemNum = ItemNumTxt.Text
            ' The grid is disabled so the current row cannot change between the two clicks, since
            ' Done locates the row again through the grid's current row.
            CurrentTemplateDataGrid.Enabled = False
            Frame1.Enabled = False

        ElseIf EditOperationCmd.Text = "Done" Then
            Dim X, TmpItemNum1, TmpItemNum2 As Integer
            Dim DuplicateAns As MsgBoxResult

            If Len(Trim(ItemNumTxt.Text)) = 0 Then
                DuplicateAns = MsgBox("Item Number Cannot be Null", MsgBoxStyle.Critical, "Information Needed")
                ItemNumTxt.Focus()
                Exit Sub
            End If

            If Not IsNumeric(ItemNumTxt.Text) Then
                DuplicateAns = MsgBox("Item Number Must be Numeric", MsgBoxStyle.Critical, "Information Needed")
                ItemNumTxt.Focus()
                Exit Sub
            End If

            'If they are changing the ItemNum then
            If ItemNumTxt.Text <> TmpEditItemNum Then

                For X = 1 To OperationTemplateDT.Rows.Count

                    'If ItemNum is the same
                    If CInt(ItemNumTxt.Text) = OperationTemplateDT.Rows(X - 1).Item("ItemNum") Then
                        DuplicateAns = MsgBox("Item Number Is already used" & _
                                        ControlChars.Cr & "Edit Item Number " & ItemNumTxt.Text & _
                                        " To Change Item Numbers", MsgBoxStyle.OkCancel, "Incorrect Item Number")
                        ' Cancel ends edit mode without changing anything; OK restores the
                        ' original number in the box so another can be typed.
                        If DuplicateAns = MsgBoxResult.Cancel Then
                            EditOperationCmd.Text = "Edit Operation"
                            AddOperationCmd.Enabled = True
                            RemoveOperationCmd.Enabled = True
                            ItemNumLbl.Visible = False
                            ItemNumTxt.Visible = False
                            CurrentTemplateDataGrid.Enabled = True
                            Frame1.Enabled = True
                            Exit Sub
                        Else
                            ItemNumTxt.Text = TmpEditItemNum
                            ItemNumTxt.Focus()
                            Exit Sub
                        End If
                    End If
                Next X

                'Update Values in DataTable
                TmpItemNum1 = CurrentTemplateDataGrid.Item(CurrentTemplateDataGrid.CurrentRowIndex, 0)
                ' Find returns the view position of the row whose ItemNum matches; item numbers
                ' are kept unique by the checks above, so it hits the edited row. With items 1, 2,
                ' 3 and 2 changed to 5, Find(2) returns 1 and the view then reads 1, 3, 5.
                OperationTemplateDT.DefaultView.Sort = "ItemNum"
                TmpItemNum2 = OperationTemplateDT.DefaultView.Find(TmpItemNum1)

                OperationTemplateDT.DefaultView(TmpItemNum2).BeginEdit()
                OperationTemplateDT.DefaultView(TmpItemNum2).Item("ItemNum") = CInt(ItemNumTxt.Text)
                OperationTemplateDT.DefaultView(TmpItemNum2).EndEdit()
                OperationTemplateDT.AcceptChanges()
            End If
            CurrentTemplateDataGrid.Enabled = True

            DisplayCurrentOperationGrid()
            EditOperationCmd.Text = "Edit Operation"
            AddOperationCmd.Enabled = True
            RemoveOperationCmd.Enabled = True
            ItemNumLbl.Visible = False
            ItemNumTxt.Visible = False
            Frame1.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Removes the selected operation after confirmation; remaining item numbers are not
    ''' renumbered, so removing 2 from 1, 2, 3 leaves 1 and 3, and the next Add suggests 3, which
    ''' clashes until a free number such as 4 is typed.
    ''' </summary>
    Private Sub RemoveOperationCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveOperationCmd.Click
        If CurrentTemplateDataGrid.CurrentRowIndex = -1 Then Exit Sub

        Dim TmpOperationName As String
        Dim TmpItemNum1, TmpItemNum2 As Integer
        Dim AnsConfirm As MsgBoxResult

        ' Column 1 is OperationName, used only for the confirmation text; the row is found by its
        ' ItemNum from column 0.
        TmpOperationName = CurrentTemplateDataGrid.Item(CurrentTemplateDataGrid.CurrentRowIndex, 1)
        AnsConfirm = MsgBox("Are you sure you want to Remove Operation " & TmpOperationName, MsgBoxStyle.YesNo, "Confirm Remove")

        If AnsConfirm = MsgBoxResult.Yes Then

            'Update Values in DataTable
            TmpItemNum1 = CurrentTemplateDataGrid.Item(CurrentTemplateDataGrid.CurrentRowIndex, 0)
            OperationTemplateDT.DefaultView.Sort = "ItemNum"
            TmpItemNum2 = OperationTemplateDT.DefaultView.Find(TmpItemNum1)
            ' Deleting through the view and then calling AcceptChanges removes the row from the
            ' table entirely.
            OperationTemplateDT.DefaultView(TmpItemNum2).Delete()
            OperationTemplateDT.AcceptChanges()
            DisplayCurrentOperationGrid()
        End If


    End Sub
    ''' <summary>
    ''' Reloads the distinct template names into SearchLst and shows a wait cursor during the query.
    ''' </summary>
    Private Sub GetAvailableTemplateNames()
        Dim CustNum As Integer
        Dim OperationTemplateInfoObj As New OperationTemplateInfo
        Cursor = Cursors.WaitCursor
        OperationTemplateSearchDs = OperationTemplateInfoObj.GetAllDistinctInfo()
        CustNum = OperationTemplateSearchDs.Tables("OperationTemplate").Rows.Count
        'Populate list box
        If CustNum = 0 Then
            SearchLst.DataSource = OperationTemplateSearchDs.Tables("OperationTemplate")
            SearchLst.DisplayMember = "TemplateName"
            Cursor = Cursors.Default
            Exit Sub
        End If
        'Set Flag to Disable Event 
        DoNotExecFlag = True
        SearchLst.DataSource = OperationTemplateSearchDs.Tables("OperationTemplate")
        SearchLst.DisplayMember = "TemplateName"
        SearchLst.Refresh()
        DoNotExecFlag = False
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Loads the chosen template into a fresh working table and shows it, making it the current
    ''' template for Edit, Delete and the picker's Submit.
    ''' </summary>
    Private Sub SearchLst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchLst.SelectedIndexChanged
        If SearchLst.SelectedIndex = -1 Then Exit Sub
        Dim I As Integer
        Dim TmpOpTemplateName As String
        Dim Dr As DataRow
        Dim DrCollection As DataRowCollection
        Dim OperationTemplateInfoObj As New OperationTemplateInfo
        Dim OperationTemplateInfoObj2 As New OperationTemplateInfo

        ' Relies on SearchLst being bound to this same table without its own sorting, so the list
        ' index equals the row index.
        TmpOpTemplateName = OperationTemplateSearchDs.Tables("OperationTemplate").Rows(SearchLst.SelectedIndex)("TemplateName")
        OperationTemplateDS = OperationTemplateInfoObj2.GetOperationTemplateInfo(TmpOpTemplateName)
        OperationTemplateDT = OperationTemplateInfoObj.CreateBlankDT
        OperationTemplateDT.DefaultView.Sort = "ItemNum"
        DrCollection = OperationTemplateDT.Rows
        GlobalTemplateName = TmpOpTemplateName
        Me.Text = "Operation Template : " & GlobalTemplateName

        'Loading to datatable
        For I = 1 To OperationTemplateDS.Tables("OperationTemplate").Rows.Count
            Dr = OperationTemplateDT.NewRow

            If Len(Trim(GlobalTemplateName)) > 0 Then Dr("TemplateName") = GlobalTemplateName
            ' Null fields are skipped through CheckNull, leaving those columns at the blank
            ' table's defaults.
            If Not CheckNull(OperationTemplateDS.Tables("OperationTemplate").Rows(I - 1)("OperationName")) Then _
                Dr("OperationName") = OperationTemplateDS.Tables("OperationTemplate").Rows(I - 1)("OperationName")
            If Not CheckNull(OperationTemplateDS.Tables("OperationTemplate").Rows(I - 1)("ItemNum")) Then _
                Dr("ItemNum") = OperationTemplateDS.Tables("OperationTemplate").Rows(I - 1)("ItemNum")

            DrCollection.Add(Dr)
        Next I

        ' The loaded rows start as Unchanged, the same state the add, edit and remove steps leave
        ' their rows in.
        OperationTemplateDT.AcceptChanges()

        SetupCurrentOperationGrid()
        OperationTemplateLbl.Visible = True
        CurrentTemplateDataGrid.Visible = True
    End Sub

    ''' <summary>
    ''' Two-phase edit of the template selected in SearchLst: the first click shows the operation
    ''' picker and edit frame over the table loaded on selection, and Done saves it under
    ''' GlobalTemplateName.
    ''' </summary>
    Private Sub EditCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditCmd.Click
        Dim OperationInfoObj As New OperationInfo
        Dim OperationTemplateInfoObj As New OperationTemplateInfo
        If SearchLst.SelectedIndex = -1 Then Exit Sub

        'Put Into Edit Mode
        If EditCmd.Text = "Edit Template" Then
            EditCmd.Text = "Done"
            NewCmd.Enabled = False
            DelCmd.Enabled = False
            'Get all Operation into Dataset
            OperationsDs = OperationInfoObj.GetAllInfo()
            'Display Grid
            SetupOperationGrid()
            DBGrid1.Visible = True
            InfoTxt.Text = "Available Operations"
            SearchLst.Visible = False
            OperationEditFrame.Visible = True
            Exit Sub
        End If
        '****************** Handles done button ********************************************************
        If EditCmd.Text = "Done" Then

            ' The whole working table and the current name go to EditOperationTemplate; then the
            ' form returns to the refreshed template list.
            OperationTemplateInfoObj.EditOperationTemplate(OperationTemplateDT, GlobalTemplateName)
            OperationEditFrame.Visible = False
            SearchLst.Visible = True
            DBGrid1.Visible = False
            InfoTxt.Text = "Available Templates"
            GetAvailableTemplateNames()
            EditCmd.Text = "Edit Template"
            RestoreRightsButtons()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Deletes the template named by GlobalTemplateName, which was last set by a SearchLst
    ''' selection, then refreshes the list.
    ''' </summary>
    Private Sub DelCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelCmd.Click
        Dim AnsConfirm As MsgBoxResult
        Dim OperationTemplateInfoObj As New OperationTemplateInfo
        '****************** Handles Delete **************************************************************
        If SearchLst.SelectedIndex = -1 Then Exit Sub
        AnsConfirm = MsgBox("Are you sure you want to delete Operation Template : " & GlobalTemplateName, MsgBoxStyle.YesNo, "Confirm Delete")
        If AnsConfirm = MsgBoxResult.Yes Then
            OperationTemplateInfoObj.DeleteOperationTemplate(GlobalTemplateName)
            GetAvailableTemplateNames()
        End If
    End Sub


    ''' <summary>
    ''' In picker mode the selected template name is handed back through GlobalManfPartNum with
    ''' CancelFlag False, so the caller can tell a choice from a cancel.
    ''' </summary>
    Private Sub SubmitAndCloseCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubmitAndCloseCmd.Click
        GlobalManfPartNum = Trim(SearchLst.Text)
        CancelFlag = False
        Me.Close()
    End Sub

    Private Sub CancelCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelCmd.Click
        CancelFlag = True
        Me.Close()
    End Sub
End Class
