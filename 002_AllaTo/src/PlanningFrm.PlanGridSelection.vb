' Mirrors whichever plan row is selected in the grid onto the form and into shared global
' variables, then loads that plan's item list and shows the plan and shortage frames. The values
' come from the "Plan" table of PlanDs and set the checkboxes, the prior-plan date, the enabled
' state of the shortage buttons and the window caption. Help requests on the form go to a fixed
' help page.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Partial Friend Class PlanningFrm
    Inherits System.Windows.Forms.Form

    Private Sub DBGrid1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DBGrid1.CurrentCellChanged
        ' A CurrentRowIndex of -1 means the grid has no current row, so there is nothing to index
        ' into PlanDs.
        If DBGrid1.CurrentRowIndex = - 1 Then Exit Sub
        ' While DoNotExecFlag is True, cell changes are ignored so other code can move the grid
        ' without reloading the form.
        If DoNotExecFlag = True Then Exit Sub
        ' Globals are only overwritten by non-null values, so a null column leaves the previous
        ' row's value in place, and the caption may show it.
        If CheckNull(PlanDs.Tables("Plan").Rows(DBGrid1.CurrentRowIndex).Item("PlanOrderNum")) = False Then
            GlobalPlanOrderNum = PlanDs.Tables("Plan").Rows(DBGrid1.CurrentRowIndex).Item("PlanOrderNum")
        End If

        ' Dates are stored in the globals as strings formatted with ComputerDateFormat, not as
        ' Date values.
        If CheckNull(PlanDs.Tables("Plan").Rows(DBGrid1.CurrentRowIndex).Item("DateCreated")) = False Then GlobalPlanDateCreated = Format((PlanDs.Tables("Plan").Rows(DBGrid1.CurrentRowIndex).Item("DateCreated")), ComputerDateFormat)
        If CheckNull(PlanDs.Tables("Plan").Rows(DBGrid1.CurrentRowIndex).Item("DueDate")) = False Then GlobalPlanDueDate = Format((PlanDs.Tables("Plan").Rows(DBGrid1.CurrentRowIndex).Item("DueDate")), ComputerDateFormat)

        If CheckNull(PlanDs.Tables("Plan").Rows(DBGrid1.CurrentRowIndex).Item("PlanDescription")) = False Then
            GlobalPlanDescription = PlanDs.Tables("Plan").Rows(DBGrid1.CurrentRowIndex).Item("PlanDescription")
        End If

        If CheckNull(PlanDs.Tables("Plan").Rows(DBGrid1.CurrentRowIndex).Item("PastPlansDate")) = False Then
            PriorPlanDate.Value = PlanDs.Tables("Plan").Rows(DBGrid1.CurrentRowIndex).Item("PastPlansDate")
        Else
            ' Without a stored past-plans date, the picker falls back to the current date.
            PriorPlanDate.Value = Today
        End If

        ' The prior-date picker and its two labels are shown only when past plans are included.
        If PlanDs.Tables("Plan").Rows(DBGrid1.CurrentRowIndex).Item("IncludePastPlans") = True Then
            IncludePlanAllocationChk.Checked = True
            PriorPlanDate.Visible = True
            Label2.Visible = True
            Label3.Visible = True
        Else
            IncludePlanAllocationChk.Checked = False
            PriorPlanDate.Visible = False
            Label2.Visible = False
            Label3.Visible = False
        End If

        If PlanDs.Tables("Plan").Rows(DBGrid1.CurrentRowIndex).Item("IncludeWIP") = True Then
            WipChk.Checked = True
            WipFrame.Visible = True
        Else
            WipChk.Checked = False
            WipFrame.Visible = False
        End If

        If PlanDs.Tables("Plan").Rows(DBGrid1.CurrentRowIndex).Item("SubtractQtyOnOrder") = True Then
            SubtractQtyOnOrderChk.Checked = True
        Else
            SubtractQtyOnOrderChk.Checked = False
        End If

        ' A null ShortageDateCalc disables both displaying and printing the shortage.
        If CheckNull(PlanDs.Tables("Plan").Rows(DBGrid1.CurrentRowIndex).Item("ShortageDateCalc")) = True Then
            DisplayShortageCmd.Enabled = False
            PrintShortageCmd.Enabled = False
        ElseIf DateDiff(DateInterval.Day, CDate(PlanDs.Tables("Plan").Rows(DBGrid1.CurrentRowIndex).Item("ShortageDateCalc")), CDate("01/01/2000")) = 0 Then
            DisplayShortageCmd.Enabled = False
            PrintShortageCmd.Enabled = False
        Else
            DisplayShortageCmd.Enabled = True
            PrintShortageCmd.Enabled = True
        End If

        If PlanDs.Tables("Plan").Rows(DBGrid1.CurrentRowIndex).Item("SubtractQtyIssued") = True Then
            SubtractQtyIssuedOpt.Checked = True
        Else
            SubtractQtyIssuedOpt.Checked = False
        End If

        If PlanDs.Tables("Plan").Rows(DBGrid1.CurrentRowIndex).Item("AddQtyShort") = True Then
            AddQtyShortOpt.Checked = True
        Else
            AddQtyShortOpt.Checked = False
        End If

        ' Only in multi-warehouse mode is the row's warehouse copied to GlobalWorkOrderWarehouse
        ' and added to the caption.
        If MultiWarehouseFlag = 1 Then
            If CheckNull(PlanDs.Tables("Plan").Rows(DBGrid1.CurrentRowIndex).Item("WareHouseNum")) = False Then
                GlobalWorkOrderWarehouse = PlanDs.Tables("Plan").Rows(DBGrid1.CurrentRowIndex).Item("WareHouseNum")
            End If
            Me.Text = "Plan Order # " & GlobalPlanOrderNum & " : " & GlobalPlanDescription & " Warehouse #  " & GlobalWorkOrderWarehouse
        Else
            Me.Text = "Plan Order # " & GlobalPlanOrderNum & " : " & GlobalPlanDescription
        End If

        ' The item list is loaded last, after every global for the selected plan has been set.
        DispPlanItemList(GlobalPlanOrderNum)

        DoNotExecFlag = False
        ' These frames become visible once a row has been selected.
        PlanFrame.Visible = True
        ShortageGenFrame.Visible = True
        ShortagePrintFrame.Visible = True
    End Sub

    Private Sub PlanningFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Passes a fixed help page address to gotoweb when help is requested on the form.
        gotoweb("http://www.helpdocs.example/HtmlHelpFiles/Creating-an-Assembly-Plan-in-Inventory-Control.htm")
    End Sub

End Class
