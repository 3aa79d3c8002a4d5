' Handles four button actions on the work order traveler form: recording a Stop sign-off for a
' chosen user, deleting the displayed traveler, editing its header fields, and printing. Editing
' is a two-click cycle on one button whose caption ("Edit Traveler" or "Done") holds the state:
' the first click copies display labels into editable controls and locks out other commands, and
' the second validates, saves through VIC.WorkOrderTravelerInfo and copies the values back. The
' handlers share form state: TravelerNumLbl, the current rows of DBGrid1 and DBGrid4, the datasets
' TravelerSignOffDS, TravelerItemsDS and SearchDs, and flags such as IncludeUserDef1 to 4,
' IncludeSerialNum and EnableTravelerPasswordsFlag.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Drawing
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine.ReportDocument
Imports CrystalDecisions.Shared.ParameterDiscreteValue
Imports CrystalDecisions.Shared.ParameterValues
Imports CrystalDecisions.Shared.ParameterFieldDefinitions
Imports CrystalDecisions.Shared.ParameterField
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class WorkOrderTravelerFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Records a Stop for the chosen user on the sign-off selected in DBGrid4, using that row's
    ''' column 1 value. It proceeds only when that user's rows in TravelerStartStopDT1 show more
    ''' Starts than Stops. For example, two Starts and one Stop pass, but one Start and one Stop is
    ''' rejected.
    ''' </summary>
    Private Sub StopSignOffCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopSignOffCmd.Click
        Dim MyTraveler As New VIC.WorkOrderTravelerInfo
        Dim TempEmployee As New VIC.EmployeeInfo
        Dim Response As MsgBoxResult
        Dim Msg As String
        Dim SelectCriteria As String
        Dim FoundRows() As DataRow
        Dim Answer As String
        Dim i As Integer
        Dim SortExpression As String
        Dim StartCount As Integer
        Dim StopCount As Integer

        If VB.Len(VB.Trim(LoginUserNameDrop1.Text)) = 0 Then
            Response = MsgBox("Please Select a User Name", MsgBoxStyle.Critical, "Information Required")
            LoginUserNameDrop1.Focus()
            Exit Sub
        End If


        SortExpression = "Function"
        ' Single quotes are doubled so a name such as O'Neil gives the valid filter User =
        ' 'O''Neil' instead of breaking the DataTable.Select expression.
        SelectCriteria = "User = '" & LoginUserNameDrop1.Text.Replace("'", "''") & "'"
        FoundRows = TravelerStartStopDT1.Select(SelectCriteria, SortExpression)

        ' An empty result array has an upper bound of -1, so this catches a user with no start or
        ' stop rows at all.
        If FoundRows.GetUpperBound(0) = -1 Then
            Response = MsgBox("You Must Start This Sign Off First", MsgBoxStyle.Exclamation, "Must Start Before Stopping")
            Exit Sub
        End If


        If FoundRows.GetUpperBound(0) > -1 Then
            ' Only the exact values "Start" and "Stop" are counted, and any other Function value
            ' is ignored. Sorting by Function does not change the counts.
            For i = 0 To FoundRows.GetUpperBound(0)
                If FoundRows(i).Item("Function") = "Start" Then StartCount = StartCount + 1
                If FoundRows(i).Item("Function") = "Stop" Then StopCount = StopCount + 1
            Next
            ' A Stop needs an open Start, meaning StartCount must be strictly greater than
            ' StopCount. Equal counts, such as 1 and 1, mean the last Start was already stopped.
            If StopCount > StartCount Or StopCount = StartCount Then
                Response = MsgBox("You Must Start This Sign Off First", MsgBoxStyle.Exclamation, "Must Start Before Stop")
                Exit Sub
            End If
        End If

        ' The password is asked for only when the flag equals 1. The entry is uppercased before
        ' CheckLoginPara, and only the exact result "Invalid" blocks the stop. A cancelled
        ' InputBox returns an empty string, which is checked the same way.
        If EnableTravelerPasswordsFlag = 1 Then
            Answer = InputBox("Please Enter Password", "Password For User " & LoginUserNameDrop1.Text)
            Answer = UCase(Answer)
            Msg = TempEmployee.CheckLoginPara(LoginUserNameDrop1.Text, Answer)
            If Msg = "Invalid" Then
                Response = MsgBox("Invalid Password", MsgBoxStyle.Critical, "Incorrect Password")
                Exit Sub
            End If
        End If

        ' The Stop is written before TravelerSignOffDS is reloaded, so the reload for this
        ' traveler and the AssemblyNum of the DBGrid1 row includes the new row. The names and
        ' dates are then redisplayed for the same DBGrid4 sign-off.
        MyTraveler.ADDWorkOrderTravelerSignOffStart_Stop(DBGrid4.Item(DBGrid4.CurrentRowIndex, 1), LoginUserNameDrop1.Text, "Stop")
        TravelerSignOffDS = MyTraveler.GetWorkOrderTravelerSignOffDistinct(TravelerNumLbl.Text, TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(DBGrid1.CurrentRowIndex).Item("AssemblyNum"))
        DisplayTravelerUserNamesAndDates1(DBGrid4.Item(DBGrid4.CurrentRowIndex, 1))
        ' Clearing the user name means a user must be chosen again before the next Stop.
        LoginUserNameDrop1.Text = ""
    End Sub

    ''' <summary>
    ''' Deletes the displayed traveler after confirmation. It does nothing when there is no traveler
    ''' number or the info frame is hidden, and it refuses when WOClosedlbl reads "YES".
    ''' </summary>
    Private Sub DeleteTravelerCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteTravelerCmd.Click
        Dim MyTraveler As New VIC.WorkOrderTravelerInfo
        Dim response As MsgBoxResult
        Dim TotalTravelers As Integer

        If Len(Trim(TravelerNumLbl.Text)) = 0 Then Exit Sub

        If TravelerInfoFrame.Visible = False Then Exit Sub
        If WOClosedlbl.Text = "YES" Then
            response = MsgBox("This Traveler is Closed Cannot Delete", MsgBoxStyle.Critical, "Cannot Process Request")
            Exit Sub
        End If


        ' DefaultButton2 makes No the default, so pressing Enter does not delete.
        response = MsgBox("Are you Sure you Want to Delete This Traveler", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Delete")
        If response = MsgBoxResult.Yes Then

            ' Three deletes, each keyed only by the traveler number: the traveler, its items and
            ' its FAA 8130 records.
            MyTraveler.DeleteWorkOrderTraveler(TravelerNumLbl.Text)
            MyTraveler.DeleteWorkOrderTravelerItems(TravelerNumLbl.Text)
            MyTraveler.DeleteFAA8130(TravelerNumLbl.Text)

            ' Hiding TravelerInfoFrame also makes later Edit and Delete clicks exit early, because
            ' both handlers check its visibility.
            TravelerInfoFrame.Visible = False
            TravelerItemsFrame.Visible = False
            TravelerOperationsFrame.Visible = False
            ProcessSignOffFrame.Visible = False
            ReqFrame.Visible = False

            ' Reruns the search with a fixed dash string and counts the WorkOrderTraveler rows.
            ' SearchLst is cleared only when that count is 0; otherwise the list is left as it is.
            SearchDs = MyTraveler.GetSearchInfo("-------------")
            TotalTravelers = SearchDs.Tables("WorkOrderTraveler").Rows.Count

            If TotalTravelers = 0 Then
                SearchLst.DataSource = Nothing
                SearchLst.Items.Clear()
                Cursor = System.Windows.Forms.Cursors.Default
            End If

        End If

    End Sub

    ''' <summary>
    ''' The button caption is the mode. "Edit Traveler" enters edit mode, and "Done" validates,
    ''' saves and returns to display mode.
    ''' </summary>
    Private Sub EditTravelerCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditTravelerCmd.Click
        Dim MyTraveler As New VIC.WorkOrderTravelerInfo
        Dim Response As MsgBoxResult
        Dim i As Integer
        Dim strValue As String
        Dim Cnt As Integer

        If Len(Trim(TravelerNumLbl.Text)) = 0 Then Exit Sub

        If TravelerInfoFrame.Visible = False Then Exit Sub
        If WOClosedlbl.Text = "YES" Then
            Response = MsgBox("This Traveler is Closed Cannot Edit", MsgBoxStyle.Critical, "Cannot Process Request")
            Exit Sub
        End If

        ' Disables every command that could change the traveler, the selection or the print state,
        ' so the save on Done applies to the same traveler and DBGrid1 row.
        If EditTravelerCmd.Text = "Edit Traveler" Then
            EditTravelerCmd.Text = "Done"
            CreateNewCmd.Enabled = False
            DeleteTravelerCmd.Enabled = False
            AddOperationTemplateCmd.Enabled = False
            AddSignOffTemplateCmd.Enabled = False
            CloseTravelerCmd.Enabled = False
            PrintFrame.Enabled = False
            TravelerOperationsFrame.Enabled = False
            ProcessSignOffFrame.Enabled = False
            ReqFrame.Enabled = False
            SearchLst.Enabled = False
            EnterTxt.Enabled = False
            CreateEdit8130Cmd.Enabled = False

            ' Only the enabled user-defined fields swap their label for a text box. The save still
            ' sends all four text boxes' contents.
            If IncludeUserDef1 = True Then
                UserDefField1Lbl_Info.Visible = False
                UserDefField1Txt.Visible = True
                UserDefField1Txt.Text = UserDefField1Lbl_Info.Text
            End If

            If IncludeUserDef2 = True Then
                UserDefField2Lbl_Info.Visible = False
                UserDefField2Txt.Visible = True
                UserDefField2Txt.Text = UserDefField2Lbl_Info.Text
            End If

            If IncludeUserDef3 = True Then
                UserDefField3Lbl_Info.Visible = False
                UserDefField3Txt.Visible = True
                UserDefField3Txt.Text = UserDefField3Lbl_Info.Text

            End If

            If IncludeUserDef4 = True Then
                UserDefField4Lbl_Info.Visible = False
                UserDefField4Txt.Visible = True
                UserDefField4Txt.Text = UserDefField4Lbl_Info.Text

            End If


            If IncludeSerialNum = True Then
                SerialNumRTxt.ReadOnly = False
                SerialNumRTxt.BackColor = System.Drawing.Color.LightYellow
                SerialNumRTxt.ForeColor = System.Drawing.Color.Black
            End If

            WorkStatusLbl.Visible = False
            WorkStatusTxt.Visible = True
            WorkStatusTxt.Text = WorkStatusLbl.Text


            CustomerOrderNumLbl.Visible = False
            CustomerOrderNumTxt.Visible = True
            CustomerOrderNumTxt.Text = CustomerOrderNumLbl.Text

            DueDateLbl.Visible = False
            StartDateTxt.Visible = True

            ' If the due date label is not a parseable date, for example when it is empty, the
            ' exception is swallowed. The picker keeps its previous value, and that value is what
            ' Done saves.
            Try
                StartDateTxt.Value = CDate(DueDateLbl.Text)
            Catch ex As Exception

            End Try

            TravelerNameLbl.Visible = False
            WorkOrderTravelerNameTxt.Visible = True
            WorkOrderTravelerNameTxt.Text = TravelerNameLbl.Text

            CustomerNameLbl.Visible = False
            CustomerNameCmb.Visible = True
            CustomerNameCmb.Text = CustomerNameLbl.Text

            ' When the combo does not keep the assigned text, the current customer name is added
            ' to its items and assigned again, so the existing customer stays selected.
            If CustomerNameCmb.Text <> CustomerNameLbl.Text Then
                CustomerNameCmb.Items.Add(CustomerNameLbl.Text)
                CustomerNameCmb.Text = CustomerNameLbl.Text
            End If

            WOComment.ReadOnly = False
            WOComment.BackColor = System.Drawing.Color.LightYellow
            WOComment.ForeColor = System.Drawing.Color.Black

            ItemCommentRTxt.ReadOnly = False
            ItemCommentRTxt.BackColor = System.Drawing.Color.LightYellow
            ItemCommentRTxt.ForeColor = System.Drawing.Color.Black

            WOTotalHours.Visible = False
            TotalLaborHrsTxt.Text = WOTotalHours.Text
            TotalLaborHrsTxt.Visible = True

            WOTotalCostLbl.Visible = False
            TotalLaborCostTxt.Text = WOTotalCostLbl.Text
            TotalLaborCostTxt.Visible = True

            ' Empty totals become 0, so the numeric checks on Done fail only on text the user
            ' actually typed.
            If Len(Trim(TotalLaborHrsTxt.Text)) = 0 Then TotalLaborHrsTxt.Text = 0
            If Len(Trim(TotalLaborCostTxt.Text)) = 0 Then TotalLaborCostTxt.Text = 0
            ' Without this exit, the same click would fall into the "Done" branch below, because
            ' the caption was just changed.
            Exit Sub
        End If


        If EditTravelerCmd.Text = "Done" Then


            ' A selected item row is required because the item comment is saved against column 0
            ' of the current DBGrid1 row.
            If DBGrid1.CurrentRowIndex = -1 Then Exit Sub

            ' Rebuilds the text one character at a time through CheckAndFixSQLChar1. Mid is
            ' 1-based, so i runs from 1 to Len. The result is written back so the saved value and
            ' the label shown afterwards match.
            If Len(Trim(WorkOrderTravelerNameTxt.Text)) > 0 Then
                strValue = ""
                Cnt = Len(WorkOrderTravelerNameTxt.Text)
                For i = 1 To Cnt
                    strValue = strValue & CheckAndFixSQLChar1(Mid(WorkOrderTravelerNameTxt.Text, i, 1))
                Next
                WorkOrderTravelerNameTxt.Text = strValue
            End If


            If Len(Trim(UserDefField1Txt.Text)) > 0 Then
                strValue = ""
                Cnt = Len(UserDefField1Txt.Text)
                For i = 1 To Cnt
                    strValue = strValue & CheckAndFixSQLChar1(Mid(UserDefField1Txt.Text, i, 1))
                Next
                UserDefField1Txt.Text = strValue
            End If


            If Len(Trim(UserDefField2Txt.Text)) > 0 Then
                strValue = ""
                Cnt = Len(UserDefField2Txt.Text)
                For i = 1 To Cnt
                    strValue = strValue & CheckAndFixSQLChar1(Mid(UserDefField2Txt.Text, i, 1))
                Next
                UserDefField2Txt.Text = strValue
            End If
            If Len(Trim(UserDefField3Txt.Text)) > 0 Then
                strValue = ""
                Cnt = Len(UserDefField3Txt.Text)
                For i = 1 To Cnt
                    strValue = strValue & CheckAndFixSQLChar1(Mid(UserDefField3Txt.Text, i, 1))
                Next
                UserDefField3Txt.Text = strValue
            End If


            If Len(Trim(UserDefField4Txt.Text)) > 0 Then
                strValue = ""
                Cnt = Len(UserDefField4Txt.Text)
                For i = 1 To Cnt
                    strValue = strValue & CheckAndFixSQLChar1(Mid(UserDefField4Txt.Text, i, 1))
                Next
                UserDefField4Txt.Text = strValue
            End If

            ' These checks run after the text rewrites above. A failure leaves the rewritten text
            ' in place and edit mode on, so the user can correct the value and click Done again.
            If IsNumeric(TotalLaborHrsTxt.Text) = False Then
                Response = MsgBox("Please Enter Numeric Labor Hours", MsgBoxStyle.Critical, "Information Required")
                TotalLaborHrsTxt.Focus()
                Exit Sub
            End If

            If IsNumeric(TotalLaborCostTxt.Text) = False Then
                Response = MsgBox("Please Enter Numeric Total Labor Cost", MsgBoxStyle.Critical, "Information Required")
                TotalLaborCostTxt.Focus()
                Exit Sub
            End If


            ' Saves in order: the header fields, then the comment of the selected item, then the
            ' totals. It then reloads TravelerItemsDS and redraws DBGrid1.
            MyTraveler.EditWorkOrderTraveler(TravelerNumLbl.Text, WorkOrderTravelerNameTxt.Text, _
                                             WOComment.Text, CustomerNameCmb.Text, StartDateTxt.Value, _
                                             UserDefField1Txt.Text, UserDefField2Txt.Text, UserDefField3Txt.Text, _
                                             UserDefField4Txt.Text, SerialNumRTxt.Text, CustomerOrderNumTxt.Text, WorkStatusTxt.Text)

            MyTraveler.EditWorkOrderTravelerItem(TravelerNumLbl.Text, DBGrid1.Item(DBGrid1.CurrentRowIndex, 0), ItemCommentRTxt.Text)


            ' CSng is applied only after IsNumeric has accepted both texts, so "12.5" becomes 12.5
            ' and an empty or non-numeric value never reaches the conversion.
            MyTraveler.EditWorkOrderTravelerTotalHrs(TravelerNumLbl.Text, CSng(TotalLaborHrsTxt.Text), CSng(TotalLaborCostTxt.Text))
            TravelerItemsDS = MyTraveler.GetWorkOrderTravelerItemsDistinct(TravelerNumLbl.Text)

            DisplayGrid1()

            TravelerNameLbl.Visible = True
            WorkOrderTravelerNameTxt.Visible = False
            TravelerNameLbl.Text = WorkOrderTravelerNameTxt.Text

            CustomerNameLbl.Visible = True
            CustomerNameCmb.Visible = False
            CustomerNameLbl.Text = CustomerNameCmb.Text

            DueDateLbl.Visible = True
            StartDateTxt.Visible = False
            ' With Option Strict Off, the Date is converted to text implicitly in the current
            ' culture's format.
            DueDateLbl.Text = StartDateTxt.Value

            If IncludeUserDef1 = True Then
                UserDefField1Lbl_Info.Visible = True
                UserDefField1Txt.Visible = False
                UserDefField1Lbl_Info.Text = UserDefField1Txt.Text
            End If
            If IncludeUserDef2 = True Then
                UserDefField2Lbl_Info.Visible = True
                UserDefField2Txt.Visible = False
                UserDefField2Lbl_Info.Text = UserDefField2Txt.Text
            End If
            If IncludeUserDef3 = True Then
                UserDefField3Lbl_Info.Visible = True
                UserDefField3Txt.Visible = False
                UserDefField3Lbl_Info.Text = UserDefField3Txt.Text

            End If
            If IncludeUserDef4 = True Then
                UserDefField4Lbl_Info.Visible = True
                UserDefField4Txt.Visible = False
                UserDefField4Lbl_Info.Text = UserDefField4Txt.Text
            End If

            If IncludeSerialNum = True Then
                SerialNumRTxt.ReadOnly = True
                SerialNumRTxt.BackColor = System.Drawing.SystemColors.Menu
                SerialNumRTxt.ForeColor = System.Drawing.Color.Blue
            End If

            WorkStatusLbl.Visible = True
            WorkStatusTxt.Visible = False
            WorkStatusLbl.Text = WorkStatusTxt.Text

            CustomerOrderNumLbl.Visible = True
            CustomerOrderNumTxt.Visible = False
            CustomerOrderNumLbl.Text = CustomerOrderNumTxt.Text

            WOComment.ReadOnly = True
            WOComment.BackColor = System.Drawing.SystemColors.Menu
            WOComment.ForeColor = System.Drawing.Color.Blue

            ItemCommentRTxt.ReadOnly = True
            ItemCommentRTxt.BackColor = System.Drawing.SystemColors.Menu
            ItemCommentRTxt.ForeColor = System.Drawing.Color.Blue

            WOTotalHours.Visible = True
            WOTotalHours.Text = TotalLaborHrsTxt.Text
            TotalLaborHrsTxt.Visible = False

            WOTotalCostLbl.Visible = True
            WOTotalCostLbl.Text = TotalLaborCostTxt.Text
            TotalLaborCostTxt.Visible = False

            ' Restores the caption and re-enables exactly the commands that were disabled on
            ' entering edit mode.
            EditTravelerCmd.Text = "Edit Traveler"
            CreateNewCmd.Enabled = True
            DeleteTravelerCmd.Enabled = True
            AddOperationTemplateCmd.Enabled = True
            AddSignOffTemplateCmd.Enabled = True
            CloseTravelerCmd.Enabled = True
            PrintFrame.Enabled = True
            TravelerOperationsFrame.Enabled = True
            ProcessSignOffFrame.Enabled = True
            ReqFrame.Enabled = True
            SearchLst.Enabled = True
            EnterTxt.Enabled = True
            CreateEdit8130Cmd.Enabled = True

        End If

    End Sub

    Private Sub PrintTravelerCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintTravelerCmd.Click

        ' The form-level CreatePDF flag is reset to False before PrintTraveler, so a value set
        ' elsewhere on the form does not carry into this print.
        CreatePDF = False
        PrintTraveler()

    End Sub


End Class
