' Drives the operations and process sign-off panels of the work order traveler form. Selecting an
' item in DBGrid1 fetches that item's operations and sign-offs by AssemblyNum into
' TravelerOperationsDS and TravelerSignOffDS. Selecting a row in DBGrid2 or DBGrid4 rebuilds the
' start/stop history tables TravelerStartStopDT and TravelerStartStopDT1 from a memo column of the
' fetched row. The Start and Stop buttons check those history tables before writing, so a history
' must be built for the current row before a button is used. After each write the dataset is
' fetched again and the history rebuilt, so the grids show the new entry.
Option Strict Off
Option Explicit On

Imports AllaTo.PRIDANIA

Partial Public Class WorkOrderTravelerFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toggles an edit mode keyed on the button caption. "Edit Comment" unlocks
    ''' OperationCommentRTxt and disables the other panels and grids. "Done" restores them, saves
    ''' the text against the current DBGrid2 and DBGrid1 rows, re-fetches the operations and redraws
    ''' DBGrid2. Any other caption does nothing.
    ''' </summary>
    Private Sub EditOperationCommentCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditOperationCommentCmd.Click
        ' With no operation row selected there is nothing to attach a comment to.
        If DBGrid2.CurrentRowIndex = -1 Then
            Exit Sub
        End If

        Dim TopRow As Integer
        Dim TravelerOperationsDT As New WorkOrderTravelerInfo

        If EditOperationCommentCmd.Text = "Edit Comment" Then
            EditOperationCommentCmd.Text = "Done"
            ProcessSignOffFrame.Enabled = False
            GroupBox2.Enabled = False
            PrintFrame.Enabled = False
            SearchLst.Enabled = False
            EnterTxt.Enabled = False
            LoginFrame.Enabled = False
            DBGrid3.Enabled = False
            OperationCommentRTxt.ReadOnly = False
            OperationCommentRTxt.BackColor = Color.LightYellow
            OperationCommentRTxt.ForeColor = Color.Black
            ' Disabling both grids keeps their CurrentRowIndex fixed, so the Done branch saves to
            ' the same item and operation the user began editing.
            DBGrid2.Enabled = False
            DBGrid1.Enabled = False
            OperationCommentRTxt.Focus()
            Exit Sub

        ElseIf EditOperationCommentCmd.Text = "Done" Then
            EditOperationCommentCmd.Text = "Edit Comment"
            ProcessSignOffFrame.Enabled = True
            GroupBox2.Enabled = True
            PrintFrame.Enabled = True
            SearchLst.Enabled = True
            EnterTxt.Enabled = True
            LoginFrame.Enabled = True
            DBGrid3.Enabled = True

            DBGrid2.Enabled = True
            DBGrid1.Enabled = True
            OperationCommentRTxt.ReadOnly = True
            OperationCommentRTxt.BackColor = SystemColors.Menu
            OperationCommentRTxt.ForeColor = Color.Blue
            ' Saving comes before the re-fetch so the reloaded TravelerOperationsDS already holds
            ' the new comment. Column 0 of each grid is passed as the operation and item keys.
            TravelerOperationsDT.EditWorkOrderTravelerItemOperationComment(TravelerNumLbl.Text, DBGrid2.Item(DBGrid2.CurrentRowIndex, 0), OperationCommentRTxt.Text, DBGrid1.Item(DBGrid1.CurrentRowIndex, 0))
            TravelerOperationsDS = TravelerOperationsDT.GetWorkOrderTravelerOperationsDistinct(TravelerNumLbl.Text, TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(DBGrid1.CurrentRowIndex).Item("AssemblyNum"))
            ' The current row is captured before DisplayGrid2 and put back afterwards. If row 3
            ' was being edited, row 3 is current again after the redraw.
            TopRow = DBGrid2.CurrentRowIndex
            DisplayGrid2()
            DBGrid2.CurrentRowIndex = TopRow
        End If


    End Sub
    ''' <summary>
    ''' Records a Start by the chosen user on the current DBGrid2 operation. The duplicate check
    ''' reads TravelerStartStopDT, which DisplayTravelerUserNamesAndDates fills for the selected
    ''' operation.
    ''' </summary>
    Private Sub StartOperationCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartOperationCmd.Click
        Dim TravelerOperationsDT As New WorkOrderTravelerInfo
        Dim EmployeeDT As New EmployeeInfo
        Dim ItemRowArray() As DataRow
        Dim ItemRowExpression As String
        Dim Startvalue, StopValue As Integer
        Dim SortExpression As String
        Dim CheckPasswordBoolean As String
        Dim Ans As MsgBoxResult
        Dim Pass As String
        Dim PassWord As String

        If Microsoft.VisualBasic.Len(Trim(LoginUserNameDrop.Text)) = 0 Then
            Ans = MsgBox("Please Select a User Name", MsgBoxStyle.Critical, "Information Required")
            LoginUserNameDrop.Focus()
            Exit Sub
        End If
        SortExpression = "Function"
        ' Single quotes are doubled so a name containing an apostrophe still forms a valid
        ' DataTable filter literal.
        ItemRowExpression = "User = '" & Replace(LoginUserNameDrop.Text, "'", "''") & "'"
        ItemRowArray = TravelerStartStopDT.Select(ItemRowExpression, SortExpression)
        ' A user with no history rows for this operation may always start.
        If ItemRowArray.GetUpperBound(0) > -1 Then

            ' Each of this user's history rows is tallied as Start or Stop. Rows with any other
            ' Function value count toward neither.
            For I As Integer = 0 To ItemRowArray.GetUpperBound(0)
                If ItemRowArray(I).Item("Function") = "Start" Then
                    Startvalue = Startvalue + 1
                End If
                If ItemRowArray(I).Item("Function") = "Stop" Then
                    StopValue = StopValue + 1
                End If
            Next

            ' More Starts than Stops means a session is still open. Start, Stop, Start gives 2 > 1
            ' and blocks a new Start; Start, Stop gives 1 = 1 and allows one.
            If Startvalue > StopValue Then
                Ans = MsgBox("You have already Started This Operation", MsgBoxStyle.Exclamation, "Must Stop Before Starting Again")
                Exit Sub
            End If

        End If
        ' The password is asked for only when EnableTravelerPasswordsFlag is 1, and it is
        ' uppercased before the check. Only the exact result "Invalid" stops the Start.
        If EnableTravelerPasswordsFlag = 1 Then
            Pass = InputBox("Please Enter Password", "Password For User " & LoginUserNameDrop.Text)
            PassWord = UCase(Pass)
            CheckPasswordBoolean = EmployeeDT.CheckLoginPara(LoginUserNameDrop.Text, PassWord)
            If CheckPasswordBoolean = "Invalid" Then
                Ans = MsgBox("Invalid Password", MsgBoxStyle.Critical, "Incorrect Password")
                Exit Sub
            End If
        End If

        ' Column 1 of DBGrid2 is the operation's AutoNumber, the same key
        ' DisplayTravelerUserNamesAndDates filters on. The operations are fetched again after the
        ' write so the rebuilt history includes the new entry.
        TravelerOperationsDT.ADDWorkOrderTravelerOperationStart_Stop(DBGrid2.Item(DBGrid2.CurrentRowIndex, 1), LoginUserNameDrop.Text, "Start")
        TravelerOperationsDS = TravelerOperationsDT.GetWorkOrderTravelerOperationsDistinct(TravelerNumLbl.Text, TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(DBGrid1.CurrentRowIndex).Item("AssemblyNum"))
        DisplayTravelerUserNamesAndDates(DBGrid2.Item(DBGrid2.CurrentRowIndex, 1))
        ' With passwords enabled, the name is cleared so the next person has to pick their own.
        If EnableTravelerPasswordsFlag = 1 Then
            LoginUserNameDrop.Text = ""
        End If

    End Sub
    ''' <summary>
    ''' Records a Stop by the chosen user on the current DBGrid2 operation. It uses the same tally
    ''' as StartOperationCmd_Click, but it requires an open session rather than forbidding one.
    ''' </summary>
    Private Sub StopOperationCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopOperationCmd.Click
        Dim TravelerOperationsDT As New WorkOrderTravelerInfo
        Dim EmployeeDT As New EmployeeInfo
        Dim ItemRowArray() As DataRow
        Dim ItemRowExpression As String
        Dim Startvalue, StopValue As Integer
        Dim SortExpression As String
        Dim CheckPasswordBoolean As String
        Dim Ans As MsgBoxResult
        Dim PassWord As String
        Dim Pass As String

        If Microsoft.VisualBasic.Len(Trim(LoginUserNameDrop.Text)) = 0 Then
            Ans = MsgBox("Please Select a User Name", MsgBoxStyle.Critical, "Information Required")
            LoginUserNameDrop.Focus()
            Exit Sub
        End If
        SortExpression = "Function"
        ItemRowExpression = "User = '" & Replace(LoginUserNameDrop.Text, "'", "''") & "'"
        ItemRowArray = TravelerStartStopDT.Select(ItemRowExpression, SortExpression)
        ' A user with no history rows on this operation has no Start to close.
        If ItemRowArray.GetUpperBound(0) = -1 Then
            Ans = MsgBox("You Must Start This Operation First", MsgBoxStyle.Exclamation, "Must Start Before Stopping")
            Exit Sub
        End If
        If ItemRowArray.GetUpperBound(0) > -1 Then

            For I As Integer = 0 To ItemRowArray.GetUpperBound(0)
                If ItemRowArray(I).Item("Function") = "Start" Then
                    Startvalue = Startvalue + 1
                End If
                If ItemRowArray(I).Item("Function") = "Stop" Then
                    StopValue = StopValue + 1
                End If
            Next

            ' Stops equal to or above Starts means no session is open. Start, Stop gives 1 = 1 and
            ' is refused; a lone Start gives 0 < 1 and is allowed.
            If StopValue > Startvalue Or StopValue = Startvalue Then
                Ans = MsgBox("You Must Start This Operation First", MsgBoxStyle.Exclamation, "Must Start Before Stop")
                Exit Sub
            End If

        End If
        If EnableTravelerPasswordsFlag = 1 Then
            Pass = InputBox("Please Enter Password", "Password For User " & LoginUserNameDrop.Text)
            PassWord = UCase(Pass)
            CheckPasswordBoolean = EmployeeDT.CheckLoginPara(LoginUserNameDrop.Text, PassWord)
            If CheckPasswordBoolean = "Invalid" Then
                Ans = MsgBox("Invalid Password", MsgBoxStyle.Critical, "Incorrect Password")
                Exit Sub
            End If
        End If

        TravelerOperationsDT.ADDWorkOrderTravelerOperationStart_Stop(DBGrid2.Item(DBGrid2.CurrentRowIndex, 1), LoginUserNameDrop.Text, "Stop")
        TravelerOperationsDS = TravelerOperationsDT.GetWorkOrderTravelerOperationsDistinct(TravelerNumLbl.Text, TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(DBGrid1.CurrentRowIndex).Item("AssemblyNum"))
        DisplayTravelerUserNamesAndDates(DBGrid2.Item(DBGrid2.CurrentRowIndex, 1))
        If EnableTravelerPasswordsFlag = 1 Then
            LoginUserNameDrop.Text = ""
        End If
        ' CalculateTotalHrs runs only after a Stop, once the rebuilt history holds the closing
        ' entry.
        CalculateTotalHrs()
    End Sub
    ''' <summary>
    ''' Loads everything for the selected item. It fetches the item's operations, then its picture,
    ''' part number and comment, then the DBGrid2 operation details and history, and finally the
    ''' sign-offs with their grid and history.
    ''' </summary>
    Private Sub DBGrid1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DBGrid1.CurrentCellChanged
        Dim TravelerOperationsDT As New WorkOrderTravelerInfo
        Dim InventoryDT As New InventoryInfo

        If DBGrid1.CurrentRowIndex = -1 Then
            Exit Sub
        End If
        ' The DBGrid1 row index is used directly into the WorkOrderTravelerItems table, which
        ' assumes the grid lists that table's rows in the same order.
        TravelerOperationsDS = TravelerOperationsDT.GetWorkOrderTravelerOperationsDistinct(TravelerNumLbl.Text, TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(DBGrid1.CurrentRowIndex).Item("AssemblyNum"))
        ' With no operations the frame is hidden and the method stops, so picture, comments and
        ' sign-offs are left as they were.
        If TravelerOperationsDS.Tables("WorkOrderTravelerItems").Rows.Count = 0 Then
            TravelerOperationsFrame.Visible = False
            Exit Sub
        End If


        ' Column 0 serves as both the picture file name and the inventory key. When it is null the
        ' picture is hidden and ManfPartNumLbl keeps its previous text.
        If CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)) = False Then
            PictureFilename = DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)
            Image1.FindImage(PictureBox1, PictureFilename)
            ManfPartNumLbl.Text = InventoryDT.GetInventoryManfPartNum(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0))
        Else
            PictureBox1.Visible = False
        End If


        ' Column 4 of DBGrid1 holds the item comment; a null clears the box.
        If CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 4)) = False Then
            ItemCommentRTxt.Text = DBGrid1.Item(DBGrid1.CurrentRowIndex, 4)
        Else
            ItemCommentRTxt.Text = ""
        End If
        TravelerOperationsFrame.Visible = True
        DisplayGrid2()

        ' DBGrid2 is read right after DisplayGrid2, so the comment and history follow whichever
        ' operation row is current after the redraw.
        If CheckNull(DBGrid2.Item(DBGrid2.CurrentRowIndex, 2)) = False Then
            OperationCommentRTxt.Text = DBGrid2.Item(DBGrid2.CurrentRowIndex, 2)
        Else
            OperationCommentRTxt.Text = ""
        End If

        DisplayTravelerUserNamesAndDates(DBGrid2.Item(DBGrid2.CurrentRowIndex, 1))
        TravelerSignOffDS = TravelerOperationsDT.GetWorkOrderTravelerSignOffDistinct(TravelerNumLbl.Text, TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(DBGrid1.CurrentRowIndex).Item("AssemblyNum"))
        ' With no sign-offs the method exits here, which skips DisplayGrid4 and the ReqFrame check
        ' for this item.
        If TravelerSignOffDS.Tables("WorkOrderTravelerItems").Rows.Count = 0 Then
            ProcessSignOffFrame.Visible = False
            Exit Sub
        Else
            ProcessSignOffFrame.Visible = True

        End If
        DisplayGrid4()
        DisplayTravelerUserNamesAndDates1(DBGrid4.Item(DBGrid4.CurrentRowIndex, 1))
        ' ReqFrame is shown only when MinMaxHasBeenSetFlag is False and the item has sign-offs. It
        ' is never hidden here.
        If MinMaxHasBeenSetFlag = False Then
            ReqFrame.Visible = True
        End If

    End Sub
    ''' <summary>
    ''' Refreshes the comment, lead days and start/stop history for the newly selected operation.
    ''' The operations are fetched again first so the memo parsed for the history is current.
    ''' </summary>
    Private Sub DBGrid2_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DBGrid2.CurrentCellChanged
        Dim TravelerOperationsDT As New WorkOrderTravelerInfo

        If DBGrid2.CurrentRowIndex = -1 Then
            Exit Sub
        End If
        TravelerOperationsDS = TravelerOperationsDT.GetWorkOrderTravelerOperationsDistinct(TravelerNumLbl.Text, TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(DBGrid1.CurrentRowIndex).Item("AssemblyNum"))

        If CheckNull(DBGrid2.Item(DBGrid2.CurrentRowIndex, 2)) = False Then
            OperationCommentRTxt.Text = DBGrid2.Item(DBGrid2.CurrentRowIndex, 2)
        Else
            OperationCommentRTxt.Text = ""
        End If
        If CheckNull(DBGrid2.Item(DBGrid2.CurrentRowIndex, 4)) = False Then
            ' The "#######" pattern shows a whole number: 4.6 displays as "5", and 0 displays as
            ' an empty string.
            LeadDaysLbl.Text = Format((DBGrid2.Item(DBGrid2.CurrentRowIndex, 4)), "#######")
        Else
            LeadDaysLbl.Text = ""
        End If
        DisplayTravelerUserNamesAndDates(DBGrid2.Item(DBGrid2.CurrentRowIndex, 1))
    End Sub
    ''' <summary>
    ''' Rebuilds TravelerStartStopDT from the OperationEmployeeMemo of the operation with this
    ''' AutoNumber, then redraws it through DisplayGrid3. The memo holds one "user,function,time"
    ''' entry per line.
    ''' </summary>
    Public Sub DisplayTravelerUserNamesAndDates(ByVal AutoNumber As Long)
        Dim TravelerRowArray() As DataRow
        Dim ItemRowExpression As String
        Dim TravelerOpTempRow As DataRow
        Dim RowCount As Integer
        Dim Line() As String
        Dim SplitLine() As String
        Dim DTSortExpression As String = "AutoNumber"
        ' The table is cleared first so entries from the previously selected operation never count
        ' in the Start/Stop tallies. The early exits below return before DisplayGrid3 and leave
        ' the table empty.
        TravelerStartStopDT.Clear()
        Dim xRows As DataRowCollection = TravelerStartStopDT.Rows
        'Find values in Operations Table
        If TravelerOperationsDS.Tables("WorkOrderTravelerItems").Rows.Count > 0 Then
            ItemRowExpression = "AutoNumber = " & AutoNumber

            ' The Select is sorted by AutoNumber, and only the first match is used.
            TravelerRowArray = TravelerOperationsDS.Tables("WorkOrderTravelerItems").Select(ItemRowExpression, DTSortExpression)

            If TravelerRowArray.GetUpperBound(0) = -1 Then
                Exit Sub
            End If
            If CheckNull(TravelerRowArray(0).Item("OperationEmployeeMemo")) Then
                Exit Sub
            Else
                ' The memo is trimmed and split into lines, and each line is split at commas. Each
                ' line must carry at least three fields, and fields beyond the third are ignored.
                ' For example, the line "name,Start,time" becomes one row with User "name" and
                ' Function "Start".
                Line = Trim(TravelerRowArray(0).Item("OperationEmployeeMemo")).Split(ControlChars.CrLf)
                RowCount = Line.GetUpperBound(0)

                For I As Integer = 0 To RowCount
                    TravelerOpTempRow = TravelerStartStopDT.NewRow
                    SplitLine = Line(I).Split(",")
                    TravelerOpTempRow("User") = SplitLine(0)
                    TravelerOpTempRow("Function") = SplitLine(1)
                    TravelerOpTempRow("TimeDate") = SplitLine(2)
                    xRows.Add(TravelerOpTempRow)
                Next
                ' AcceptChanges marks the parsed rows as unchanged. The default view is sorted by
                ' TimeDate, so the grid lists entries in that column's order.
                TravelerStartStopDT.AcceptChanges()
                TravelerStartStopDT.DefaultView.Sort = "TimeDate"
            End If
        End If
        DisplayGrid3()

    End Sub
    ''' <summary>
    ''' Works the same way as DisplayTravelerUserNamesAndDates, but for sign-offs. It parses
    ''' ProcessSignoffEmployeeMemo from TravelerSignOffDS into TravelerStartStopDT1, which
    ''' StartSignOffCmd_Click checks, and then calls DisplayGrid5.
    ''' </summary>
    Public Sub DisplayTravelerUserNamesAndDates1(ByVal AutoNumber As Long)
        Dim TravelerRowArray() As DataRow
        Dim ItemRowExpression As String
        Dim TravelerOpTempRow As DataRow
        Dim RowCount As Integer
        Dim Line() As String
        Dim SplitLine() As String
        Dim DTSortExpression As String = "AutoNumber"
        TravelerStartStopDT1.Clear()
        Dim xRows As DataRowCollection = TravelerStartStopDT1.Rows
        If TravelerSignOffDS.Tables("WorkOrderTravelerItems").Rows.Count > 0 Then
            ItemRowExpression = "AutoNumber = " & AutoNumber

            TravelerRowArray = TravelerSignOffDS.Tables("WorkOrderTravelerItems").Select(ItemRowExpression, DTSortExpression)

            If TravelerRowArray.GetUpperBound(0) = -1 Then
                Exit Sub
            End If
            If CheckNull(TravelerRowArray(0).Item("ProcessSignoffEmployeeMemo")) Then
                Exit Sub
            Else
                Line = Trim(TravelerRowArray(0).Item("ProcessSignoffEmployeeMemo")).Split(ControlChars.CrLf)
                RowCount = Line.GetUpperBound(0)

                For I As Integer = 0 To RowCount
                    TravelerOpTempRow = TravelerStartStopDT1.NewRow
                    SplitLine = Line(I).Split(",")
                    TravelerOpTempRow("User") = SplitLine(0)
                    TravelerOpTempRow("Function") = SplitLine(1)
                    TravelerOpTempRow("TimeDate") = SplitLine(2)
                    xRows.Add(TravelerOpTempRow)
                Next
                TravelerStartStopDT1.AcceptChanges()
                TravelerStartStopDT1.DefaultView.Sort = "TimeDate"
            End If

        End If
        DisplayGrid5()


    End Sub
    ''' <summary>
    ''' Builds TravelerStartStopDT exactly as DisplayTravelerUserNamesAndDates does but without
    ''' calling DisplayGrid3. The table is refreshed and no grid is redrawn.
    ''' </summary>
    Public Sub GetTravelerUserNamesAndDates(ByVal AutoNumber As Long)
        Dim TravelerRowArray() As DataRow
        Dim ItemRowExpression As String
        Dim TravelerOpTempRow As DataRow
        Dim RowCount As Integer
        Dim Line() As String
        Dim SplitLine() As String
        Dim DTSortExpression As String = "AutoNumber"
        TravelerStartStopDT.Clear()
        Dim xRows As DataRowCollection = TravelerStartStopDT.Rows
        'Find values in Operations Table
        If TravelerOperationsDS.Tables("WorkOrderTravelerItems").Rows.Count > 0 Then
            ItemRowExpression = "AutoNumber = " & AutoNumber

            TravelerRowArray = TravelerOperationsDS.Tables("WorkOrderTravelerItems").Select(ItemRowExpression, DTSortExpression)

            If TravelerRowArray.GetUpperBound(0) = -1 Then
                Exit Sub
            End If
            If CheckNull(TravelerRowArray(0).Item("OperationEmployeeMemo")) Then
                Exit Sub
            Else
                Line = Trim(TravelerRowArray(0).Item("OperationEmployeeMemo")).Split(ControlChars.CrLf)
                RowCount = Line.GetUpperBound(0)

                For I As Integer = 0 To RowCount
                    TravelerOpTempRow = TravelerStartStopDT.NewRow
                    SplitLine = Line(I).Split(",")
                    TravelerOpTempRow("User") = SplitLine(0)
                    TravelerOpTempRow("Function") = SplitLine(1)
                    TravelerOpTempRow("TimeDate") = SplitLine(2)
                    xRows.Add(TravelerOpTempRow)
                Next
                TravelerStartStopDT.AcceptChanges()
                TravelerStartStopDT.DefaultView.Sort = "TimeDate"
            End If
        End If

    End Sub
    ''' <summary>
    ''' Re-fetches the selected item's sign-offs and rebuilds the sign-off history for the chosen
    ''' DBGrid4 row, whose column 1 is the AutoNumber.
    ''' </summary>
    Private Sub DBGrid4_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DBGrid4.CurrentCellChanged
        Dim TravelerOperationsDT As New WorkOrderTravelerInfo
        If DBGrid4.CurrentRowIndex = -1 Then
            Exit Sub
        End If

        TravelerSignOffDS = TravelerOperationsDT.GetWorkOrderTravelerSignOffDistinct(TravelerNumLbl.Text, TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(DBGrid1.CurrentRowIndex).Item("AssemblyNum"))
        DisplayTravelerUserNamesAndDates1(DBGrid4.Item(DBGrid4.CurrentRowIndex, 1))

    End Sub
    ''' <summary>
    ''' Adds a sign-off template to the traveler. It proceeds only when an item is selected, the
    ''' item has no sign-offs shown yet, and the item already has operations.
    ''' </summary>
    Private Sub AddSignOffTemplateCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddSignOffTemplateCmd.Click
        Dim TravelerOperationsDT As New WorkOrderTravelerInfo
        Dim Ans As MsgBoxResult
        Dim SignOffTemplateFrm As ProcessSignoffTemplateFrm
        If DBGrid1.CurrentRowIndex = -1 Then
            Exit Sub
        End If
        If ProcessSignOffFrame.Visible = True Then
            Exit Sub
        End If
        If TravelerOperationsFrame.Visible = False Then
            Ans = MsgBox("Please Add an Operation Template First", MsgBoxStyle.Critical, "Add Operations First")
            Exit Sub
        End If

        ' CancelFlag is set before the dialog opens. The code continues past the dialog only if
        ' the flag is False when it closes.
        CancelFlag = True
        GlobalPurchaseReportDateRangeOpt = 1
        Me.Cursor = Cursors.WaitCursor
        ' The dialog is modal, so the code below runs only after it closes.
        Try
            SignOffTemplateFrm.ShowDialog()
        Catch ex As Exception
            SignOffTemplateFrm = New ProcessSignoffTemplateFrm
            SignOffTemplateFrm.ShowDialog()
        End Try
        Try
            SignOffTemplateFrm = Nothing
        Catch ex As Exception
        End Try
        Me.Cursor = Cursors.Default
        ' A flag still True means the dialog was cancelled. It is reset so the next use starts
        ' from False.
        If CancelFlag = True Then
            CancelFlag = False
            Exit Sub
        End If

        ' With more than one item on the traveler, the user chooses between every item (True with
        ' an empty assembly) and only the selected one. No is the default button. A single-item
        ' traveler always targets the selected item.
        If TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows.Count > 1 Then
            Ans = MsgBox("Do You want to Apply this Template to All Items of this Traveler", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Apply to all Traveler Items")
            If Ans = MsgBoxResult.Yes Then
                TravelerOperationsDT.ADDWorkOrderTravelerSignoff(TravelerNumLbl.Text, True, "", GlobalManfPartNum)
            Else
                TravelerOperationsDT.ADDWorkOrderTravelerSignoff(TravelerNumLbl.Text, False, TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(DBGrid1.CurrentRowIndex).Item("AssemblyNum"), GlobalManfPartNum)

            End If
        Else
            TravelerOperationsDT.ADDWorkOrderTravelerSignoff(TravelerNumLbl.Text, False, TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(DBGrid1.CurrentRowIndex).Item("AssemblyNum"), GlobalManfPartNum)
        End If
        ' The sign-offs are fetched again and the frame, grid and history are shown, the same way
        ' DBGrid1_CurrentCellChanged does for a newly selected item.
        TravelerSignOffDS = TravelerOperationsDT.GetWorkOrderTravelerSignOffDistinct(TravelerNumLbl.Text, TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(DBGrid1.CurrentRowIndex).Item("AssemblyNum"))

        If TravelerSignOffDS.Tables("WorkOrderTravelerItems").Rows.Count = 0 Then
            ProcessSignOffFrame.Visible = False
            Exit Sub
        Else
            ProcessSignOffFrame.Visible = True

        End If
        DisplayGrid4()
        DisplayTravelerUserNamesAndDates1(DBGrid4.Item(DBGrid4.CurrentRowIndex, 1))

    End Sub
    ''' <summary>
    ''' Records a sign-off Start by the user in LoginUserNameDrop1 on the current DBGrid4 row. It
    ''' uses the same open-session tally and password check as StartOperationCmd_Click, but against
    ''' TravelerStartStopDT1.
    ''' </summary>
    Private Sub StartSignOffCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartSignOffCmd.Click
        Dim TravelerOperationsDT As New WorkOrderTravelerInfo
        Dim EmployeeDT As New EmployeeInfo
        Dim ItemRowArray() As DataRow
        Dim ItemRowExpression As String
        Dim Startvalue, StopValue As Integer
        Dim SortExpression As String
        Dim CheckPasswordBoolean As String
        Dim Ans As MsgBoxResult
        Dim Pass As String
        Dim PassWord As String

        If Microsoft.VisualBasic.Len(Trim(LoginUserNameDrop1.Text)) = 0 Then
            Ans = MsgBox("Please Select a User Name", MsgBoxStyle.Critical, "Information Required")
            LoginUserNameDrop1.Focus()
            Exit Sub
        End If
        SortExpression = "Function"
        ItemRowExpression = "User = '" & Replace(LoginUserNameDrop1.Text, "'", "''") & "'"
        ItemRowArray = TravelerStartStopDT1.Select(ItemRowExpression, SortExpression)
        If ItemRowArray.GetUpperBound(0) > -1 Then

            For I As Integer = 0 To ItemRowArray.GetUpperBound(0)
                If ItemRowArray(I).Item("Function") = "Start" Then
                    Startvalue = Startvalue + 1
                End If
                If ItemRowArray(I).Item("Function") = "Stop" Then
                    StopValue = StopValue + 1
                End If
            Next

            If Startvalue > StopValue Then
                Ans = MsgBox("You have already Started This Sign Off", MsgBoxStyle.Exclamation, "Must Stop Before Starting Again")
                Exit Sub
            End If

        End If
        If EnableTravelerPasswordsFlag = 1 Then
            Pass = InputBox("Please Enter Password", "Password For User " & LoginUserNameDrop1.Text)
            PassWord = UCase(Pass)
            CheckPasswordBoolean = EmployeeDT.CheckLoginPara(LoginUserNameDrop1.Text, PassWord)
            If CheckPasswordBoolean = "Invalid" Then
                Ans = MsgBox("Invalid Password", MsgBoxStyle.Critical, "Incorrect Password")
                Exit Sub
            End If
        End If

        ' Column 1 of DBGrid4 is the sign-off AutoNumber. The sign-offs are fetched again after
        ' the write so the rebuilt history shows the new Start.
        TravelerOperationsDT.ADDWorkOrderTravelerSignOffStart_Stop(DBGrid4.Item(DBGrid4.CurrentRowIndex, 1), LoginUserNameDrop1.Text, "Start")
        TravelerSignOffDS = TravelerOperationsDT.GetWorkOrderTravelerSignOffDistinct(TravelerNumLbl.Text, TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(DBGrid1.CurrentRowIndex).Item("AssemblyNum"))
        DisplayTravelerUserNamesAndDates1(DBGrid4.Item(DBGrid4.CurrentRowIndex, 1))
        ' The name is cleared whether or not passwords are enabled, unlike the operation Start,
        ' which clears it only when they are.
        LoginUserNameDrop1.Text = ""

    End Sub
End Class
