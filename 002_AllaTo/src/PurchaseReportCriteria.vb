Option Strict Off
Option Explicit On
''' <summary>
''' Criteria dialog of PurchaseReportFrm (Select Criteria). Stores the chosen filter in the shared
''' report globals that PurchaseReportFrm passes to PurchaseInfo.GetPurchaseReportInfo: report option
''' 1-14 and 16-27, date range option 0-3 and paid option 0-2. Cancel leaves them as they were.
''' </summary>
Public Class PurchaseReportCriteria
    Inherits System.Windows.Forms.Form

    ' Report option code of each ReportCmb entry, and the text shown for it.
    Dim OptCodes As New ArrayList
    Dim OptNames As New ArrayList

    Private Sub AddReport(ByVal Code As Integer, ByVal Name As String)
        OptCodes.Add(Code)
        OptNames.Add(Name)
        ReportCmb.Items.Add(Name)
    End Sub

    Private Sub PurchaseReportCriteria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Vendor As New VIC.VendorInfo
        Dim Employee As New VIC.EmployeeInfo
        Dim CostCodes As New VIC.CostCodesInfo
        Dim Ds As DataSet
        Dim i As Integer

        AddReport(3, "All P.O.(s)")
        AddReport(1, "P.O.(s) With Stock #")
        AddReport(2, "P.O.(s) From Supplier")
        AddReport(4, "P.O.(s) With P.O. # Starting With")
        AddReport(5, "P.O.(s) With Line Items Not Closed")
        AddReport(6, "Expected Receiving Date")
        AddReport(7, "Late P.O.(s)")
        AddReport(14, "Late P.O.(s) Sorted by P.O. #")
        AddReport(8, "Partial Shipments (Open Line Items)")
        AddReport(26, "Partial Shipments (All Line Items)")
        AddReport(9, "P.O.(s) With Cost Code")
        AddReport(27, "Partial Shipments With Cost Code")
        AddReport(10, "P.O.(s) From Buyer")
        AddReport(11, "P.O.(s) With Supplier Invoice #")
        AddReport(12, "P.O.(s) With Unit Cost Greater Than")
        AddReport(13, "P.O.(s) With Total Cost Greater Than")
        AddReport(16, "Drop Ship P.O.(s)")
        AddReport(17, "Not Received Non-Inventory Items")
        If UsePurchaseTextField1 = 1 Then AddReport(18, "P.O.(s) With " & GlobalPurchaseTextField1Title)
        If UsePurchaseTextField2 = 1 Then AddReport(19, "P.O.(s) With " & GlobalPurchaseTextField2Title)
        If UsePurchaseTextField3 = 1 Then AddReport(20, "P.O.(s) With " & GlobalPurchaseTextField3Title)
        If UsePurchaseTextField4 = 1 Then AddReport(21, "P.O.(s) With " & GlobalPurchaseTextField4Title)
        If UsePurchaseLineItemTextField1 = 1 Then AddReport(22, "Line Items With " & GlobalPurchaseLineItemTextField1Title)
        If UsePurchaseLineItemTextField2 = 1 Then AddReport(23, "Line Items With " & GlobalPurchaseLineItemTextField2Title)
        If UsePurchaseLineItemTextField3 = 1 Then AddReport(24, "Line Items With " & GlobalPurchaseLineItemTextField3Title)
        If UsePurchaseLineItemTextField4 = 1 Then AddReport(25, "Line Items With " & GlobalPurchaseLineItemTextField4Title)

        Ds = Vendor.GetAllVendorInfo
        For i = 1 To Ds.Tables("Supplier").Rows.Count
            SupplierCmb.Items.Add(Ds.Tables("Supplier").Rows(i - 1).Item("SupplierName"))
        Next i
        Ds = Employee.GetInfo
        For i = 1 To Ds.Tables("Employee").Rows.Count
            BuyerCmb.Items.Add(Ds.Tables("Employee").Rows(i - 1).Item("Name"))
        Next i
        Ds = CostCodes.GetAllInfo
        For i = 1 To Ds.Tables("CostCodes").Rows.Count
            CostCodeCmb.Items.Add(Ds.Tables("CostCodes").Rows(i - 1).Item("CostCode"))
        Next i

        ' The last choice is offered again.
        i = OptCodes.IndexOf(CInt(GlobalPurchaseReportOpt))
        If i = -1 Then i = 0
        ReportCmb.SelectedIndex = i
        NumTxt.Text = GlobalPurchaseReportNum
        SupplierCmb.Text = GlobalPurchaseReportSupplier
        BuyerCmb.Text = GlobalPurchaseReportBuyer
        CostCodeCmb.Text = GlobalPurchaseReportCostCode
        If GlobalPurchaseReportPaidOpt = 1 Then PaidOpt.Checked = True
        If GlobalPurchaseReportPaidOpt = 2 Then NotPaidOpt.Checked = True
        StartDateTxt.Value = Today
        EndDateTxt.Value = Today
    End Sub

    ''' <summary>
    ''' Shows the input the chosen report needs: a text box (with its caption), the supplier, buyer
    ''' or cost code list, or nothing.
    ''' </summary>
    Private Sub ReportCmb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportCmb.SelectedIndexChanged
        Dim Code As Integer
        If ReportCmb.SelectedIndex = -1 Then Exit Sub
        Code = OptCodes(ReportCmb.SelectedIndex)
        SupplierCmb.Visible = (Code = 2)
        BuyerCmb.Visible = (Code = 10)
        CostCodeCmb.Visible = (Code = 9 Or Code = 27)
        NumTxt.Visible = (Code = 1 Or Code = 4 Or Code = 11 Or Code = 12 Or Code = 13 Or Code = 16 Or Code = 17 Or (Code >= 18 And Code <= 25))
        NumLbl.Text = ""
        Select Case Code
            Case 1 : NumLbl.Text = "Stock #"
            Case 2 : NumLbl.Text = "Supplier"
            Case 4, 16, 17 : NumLbl.Text = "P.O. # Prefix"
            Case 9, 27 : NumLbl.Text = "Cost Code"
            Case 10 : NumLbl.Text = "Buyer"
            Case 11 : NumLbl.Text = "Invoice #"
            Case 12 : NumLbl.Text = "Unit Cost"
            Case 13 : NumLbl.Text = "Total Cost"
            Case 18 To 25 : NumLbl.Text = "Text"
        End Select
    End Sub

    Private Sub DateRangeOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoDateRangeOpt.CheckedChanged, LessThanOrEqualToOpt.CheckedChanged, GreaterThanOrEqualToOpt.CheckedChanged, WithInDateRange.CheckedChanged
        StartDateTxt.Visible = Not NoDateRangeOpt.Checked
        EndDateTxt.Visible = WithInDateRange.Checked
        ThruLbl.Visible = WithInDateRange.Checked
    End Sub

    Private Sub SelectCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectCmd.Click
        Dim Code As Integer
        Dim Answer As MsgBoxResult
        If ReportCmb.SelectedIndex = -1 Then Exit Sub
        Code = OptCodes(ReportCmb.SelectedIndex)
        If Code = 2 And Len(Trim(SupplierCmb.Text)) = 0 Then
            Answer = MsgBox("Please Select Supplier Name", MsgBoxStyle.Critical, "Information Required")
            SupplierCmb.Focus()
            Exit Sub
        End If
        If Code = 10 And Len(Trim(BuyerCmb.Text)) = 0 Then
            Answer = MsgBox("Please Select Buyer", MsgBoxStyle.Critical, "Information Required")
            BuyerCmb.Focus()
            Exit Sub
        End If
        If (Code = 12 Or Code = 13) And Not IsNumeric(NumTxt.Text) Then
            Answer = MsgBox("Please Enter a numeric Value", MsgBoxStyle.Critical, "Information Required")
            NumTxt.Focus()
            Exit Sub
        End If
        ' Options 7 and 14 test the receive dates against the start date.
        If (Code = 7 Or Code = 14) And NoDateRangeOpt.Checked = True Then
            Answer = MsgBox("Please Select a Date Range", MsgBoxStyle.Critical, "Information Required")
            Exit Sub
        End If

        GlobalPurchaseReportOpt = Code
        GlobalPurchaseReportOptStr = OptNames(ReportCmb.SelectedIndex)
        If NumTxt.Visible Then GlobalPurchaseReportOptStr = GlobalPurchaseReportOptStr + " { " + NumTxt.Text + " }"
        If SupplierCmb.Visible Then GlobalPurchaseReportOptStr = GlobalPurchaseReportOptStr + " { " + SupplierCmb.Text + " }"
        If BuyerCmb.Visible Then GlobalPurchaseReportOptStr = GlobalPurchaseReportOptStr + " { " + BuyerCmb.Text + " }"
        If CostCodeCmb.Visible Then GlobalPurchaseReportOptStr = GlobalPurchaseReportOptStr + " { " + CostCodeCmb.Text + " }"
        If LessThanOrEqualToOpt.Checked = True Then
            GlobalPurchaseReportOptStr = GlobalPurchaseReportOptStr + " And Date <= " + Format(StartDateTxt.Value, ComputerDateFormat)
        End If
        If GreaterThanOrEqualToOpt.Checked = True Then
            GlobalPurchaseReportOptStr = GlobalPurchaseReportOptStr + " And Date >= " + Format(StartDateTxt.Value, ComputerDateFormat)
        End If
        If WithInDateRange.Checked = True Then
            GlobalPurchaseReportOptStr = GlobalPurchaseReportOptStr + " And Date Between " + Format(StartDateTxt.Value, ComputerDateFormat) + " - " + Format(EndDateTxt.Value, ComputerDateFormat)
        End If
        If PaidOpt.Checked = True Then GlobalPurchaseReportOptStr = GlobalPurchaseReportOptStr + " (Paid In Full)"
        If NotPaidOpt.Checked = True Then GlobalPurchaseReportOptStr = GlobalPurchaseReportOptStr + " (Not Paid In Full)"

        If NoDateRangeOpt.Checked = True Then GlobalPurchaseReportDateRangeOpt = 0
        If LessThanOrEqualToOpt.Checked = True Then GlobalPurchaseReportDateRangeOpt = 1
        If GreaterThanOrEqualToOpt.Checked = True Then GlobalPurchaseReportDateRangeOpt = 2
        If WithInDateRange.Checked = True Then GlobalPurchaseReportDateRangeOpt = 3
        If AllPaidOpt.Checked = True Then GlobalPurchaseReportPaidOpt = 0
        If PaidOpt.Checked = True Then GlobalPurchaseReportPaidOpt = 1
        If NotPaidOpt.Checked = True Then GlobalPurchaseReportPaidOpt = 2

        ' Option 27 reads its cost code from the number, option 9 from the cost code.
        GlobalPurchaseReportNum = NumTxt.Text
        If Code = 27 Then GlobalPurchaseReportNum = CostCodeCmb.Text
        GlobalPurchaseReportSupplier = SupplierCmb.Text
        GlobalPurchaseReportBuyer = BuyerCmb.Text
        GlobalPurchaseReportCostCode = CostCodeCmb.Text
        GlobalPurchaseReportStartDate = StartDateTxt.Value
        GlobalPurchaseReportEndDate = EndDateTxt.Value
        Me.Close()
    End Sub

    Private Sub CancelCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelCmd.Click
        Me.Close()
    End Sub
End Class
