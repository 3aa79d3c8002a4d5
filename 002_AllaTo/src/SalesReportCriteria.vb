''' <summary>
''' Criteria dialog of SalesReportFrm (Select Criteria). Stores the chosen filter in the shared
''' report globals that SalesReportFrm passes to SalesInfo.GetSalesReportInfo: option codes 1-5 and
''' 9-15, date range option 0-3 and paid option 0-2.
''' </summary>
Public Class SalesReportCriteria
    Inherits System.Windows.Forms.Form

    Dim Image As New VIC.ViewImage

    Private Sub SalesReportCriteria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Employee As New VIC.EmployeeInfo
        Dim Customer As New VIC.CustomerInfo
        Dim EmployeeDs As DataSet
        Dim i As Integer

        EmployeeDs = Employee.GetInfo
        BuyerCmb.Items.Clear()
        For i = 1 To EmployeeDs.Tables("Employee").Rows.Count
            BuyerCmb.Items.Add(EmployeeDs.Tables("Employee").Rows(i - 1).Item("Name"))
        Next i

        EmployeeDs = Customer.GetAllCustomerInfo
        CustomerNameCmb.Items.Clear()
        For i = 1 To EmployeeDs.Tables("Customer").Rows.Count
            CustomerNameCmb.Items.Add(EmployeeDs.Tables("Customer").Rows(i - 1).Item("CustomerName"))
        Next i

        ' The customer name is kept in GlobalPurchaseReportSupplier, the salesperson in
        ' GlobalPurchaseReportBuyer.
        If GlobalPurchaseReportOpt = 2 And Len(Trim(GlobalPurchaseReportSupplier)) > 0 Then
            CustomerNameCmb.Text = GlobalPurchaseReportSupplier
        End If
        If GlobalPurchaseReportOpt = 10 And Len(Trim(GlobalPurchaseReportBuyer)) > 0 Then
            BuyerCmb.Text = GlobalPurchaseReportBuyer
        End If
        If GlobalPurchaseReportPaidOpt = 1 Then PaidOpt.Checked = True
        If GlobalPurchaseReportPaidOpt = 2 Then NotPaidOpt.Checked = True

        StartDateTxt.Value = Today
        EndDateTxt.Value = Today
    End Sub

    Private Sub SelectCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectCmd.Click
        Dim Inventory As New VIC.InventoryInfo
        Dim Answer As MsgBoxResult
        Dim SearchDs As DataSet

        If Opt1.Checked = True Then
            SearchDs = Inventory.GetInfo(NumTxt.Text)
            If SearchDs.Tables("Inventory").Rows.Count = 0 Then
                Answer = MsgBox("Stock # Not Found in Inventory" + Chr(13) + "Press OK to Continue Sales Search", MsgBoxStyle.OkCancel, "Stock # " + NumTxt.Text + " Not Found")
                If Answer = MsgBoxResult.Cancel Then
                    NumTxt.Focus()
                    Exit Sub
                End If
            End If
            GlobalPurchaseReportOpt = 1
            GlobalPurchaseReportOptStr = "All Sales Order(s)" + " With Stock # { " + NumTxt.Text + " }"
        End If
        If Opt2.Checked = True Then
            If Len(Trim(CustomerNameCmb.Text)) = 0 Then
                Answer = MsgBox("Please Select Customer Name", MsgBoxStyle.Critical, "Information Required")
                CustomerNameCmb.Focus()
                Exit Sub
            End If
            GlobalPurchaseReportOpt = 2
            GlobalPurchaseReportOptStr = "All Sales Order(s)" + " With Customer { " + CustomerNameCmb.Text + " }"
        End If
        If Opt3.Checked = True Then
            GlobalPurchaseReportOpt = 3
            GlobalPurchaseReportOptStr = "All Sales Order(s)"
        End If
        If Opt4.Checked = True Then
            GlobalPurchaseReportOpt = 4
            GlobalPurchaseReportOptStr = "All Sales Order(s)" + " With Sales Order # Starting With { " + NumTxt.Text + " }"
        End If
        If Opt5.Checked = True Then
            GlobalPurchaseReportOpt = 5
            GlobalPurchaseReportOptStr = "All Sales Order(s)" + " With Items Not Issued"
        End If
        If Opt9.Checked = True Then
            GlobalPurchaseReportOpt = 9
            GlobalPurchaseReportOptStr = "All Sales Order(s)" + " With Negative Gross Profit"
        End If
        If Opt10.Checked = True Then
            If Len(Trim(BuyerCmb.Text)) = 0 Then
                Answer = MsgBox("Please Select Sales Person", MsgBoxStyle.Critical, "Information Required")
                BuyerCmb.Focus()
                Exit Sub
            End If
            GlobalPurchaseReportOpt = 10
            GlobalPurchaseReportOptStr = "All Sales Order(s)" + " From Sales Person { " + BuyerCmb.Text + " }"
        End If
        If Opt11.Checked = True Then
            GlobalPurchaseReportOpt = 11
            GlobalPurchaseReportOptStr = "All Sales Order(s)" + " With Customer Order # Starting With { " + NumTxt.Text + " }"
        End If
        If Opt12.Checked = True Or Opt13.Checked = True Then
            If Not IsNumeric(NumTxt.Text) Then
                Answer = MsgBox("Please Enter a numeric Value", MsgBoxStyle.Critical, "Information Required")
                NumTxt.Focus()
                Exit Sub
            End If
            If Opt12.Checked = True Then
                GlobalPurchaseReportOpt = 12
                GlobalPurchaseReportOptStr = "All Sales Order(s)" + " With Unit Price > { " + NumTxt.Text + " }"
            Else
                GlobalPurchaseReportOpt = 13
                GlobalPurchaseReportOptStr = "All Sales Order(s)" + " With Total Price > { " + NumTxt.Text + " }"
            End If
        End If
        If Opt14.Checked = True Or Opt15.Checked = True Then
            ' The date due and date shipped reports filter on the date range alone.
            If NoDateRangeOpt.Checked = True Then
                Answer = MsgBox("Please Select a Date Range", MsgBoxStyle.Critical, "Information Required")
                Exit Sub
            End If
            If Opt14.Checked = True Then
                GlobalPurchaseReportOpt = 14
                GlobalPurchaseReportOptStr = "All Sales Order(s)" + " With Date Due"
            Else
                GlobalPurchaseReportOpt = 15
                GlobalPurchaseReportOptStr = "All Sales Order(s)" + " With Date Shipped"
            End If
        End If

        Dim DateName As String = " And Sales Order Date"
        If Opt14.Checked = True Then DateName = " And Date Due"
        If Opt15.Checked = True Then DateName = " And Date Shipped"
        If LessThanOrEqualToOpt.Checked = True Then
            GlobalPurchaseReportOptStr = GlobalPurchaseReportOptStr + DateName + " <= " + Format(StartDateTxt.Value, ComputerDateFormat)
        End If
        If GreaterThanOrEqualToOpt.Checked = True Then
            GlobalPurchaseReportOptStr = GlobalPurchaseReportOptStr + DateName + " >= " + Format(StartDateTxt.Value, ComputerDateFormat)
        End If
        If WithInDateRange.Checked = True Then
            GlobalPurchaseReportOptStr = GlobalPurchaseReportOptStr + DateName + " Between " + Format(StartDateTxt.Value, ComputerDateFormat) + " - " + Format(EndDateTxt.Value, ComputerDateFormat)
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

        GlobalPurchaseReportBuyer = BuyerCmb.Text
        GlobalPurchaseReportSupplier = CustomerNameCmb.Text
        GlobalPurchaseReportNum = NumTxt.Text
        GlobalPurchaseReportStartDate = StartDateTxt.Value
        GlobalPurchaseReportEndDate = EndDateTxt.Value
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the input the checked option needs: a number box (with its caption), the customer list,
    ''' the salesperson list or nothing.
    ''' </summary>
    Private Sub Opt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt1.CheckedChanged, Opt2.CheckedChanged, Opt3.CheckedChanged, Opt4.CheckedChanged, Opt5.CheckedChanged, Opt9.CheckedChanged, Opt10.CheckedChanged, Opt11.CheckedChanged, Opt12.CheckedChanged, Opt13.CheckedChanged, Opt14.CheckedChanged, Opt15.CheckedChanged
        If Not CType(sender, RadioButton).Checked Then Exit Sub
        BuyerCmb.Visible = Opt10.Checked
        CustomerNameCmb.Visible = Opt2.Checked
        NumTxt.Visible = Opt1.Checked Or Opt4.Checked Or Opt11.Checked Or Opt12.Checked Or Opt13.Checked
        Picture1.Visible = False
        NumLbl.Text = ""
        InfoLbl2.Text = ""
        If Opt1.Checked Then NumLbl.Text = "Stock #" : InfoLbl2.Text = "Enter Stock #"
        If Opt2.Checked Then InfoLbl2.Text = "Select Customer Name"
        If Opt4.Checked Then NumLbl.Text = "S.O. # Prefix" : InfoLbl2.Text = "Enter Beginning of Sales Order #"
        If Opt10.Checked Then InfoLbl2.Text = "Select Sales Person"
        If Opt11.Checked Then NumLbl.Text = "Cust. Order #" : InfoLbl2.Text = "Enter Beginning of Customer Order #"
        If Opt12.Checked Then NumLbl.Text = "Unit Price" : InfoLbl2.Text = "Enter Unit Price"
        If Opt13.Checked Then NumLbl.Text = "Total Price" : InfoLbl2.Text = "Enter Total Price"
        If Opt14.Checked Or Opt15.Checked Then InfoLbl2.Text = "Select Date Range"
        If NumTxt.Visible Then NumTxt.Focus()
    End Sub

    ''' <summary>
    ''' Shows the stock item's picture while a stock number is typed (option 1 only).
    ''' </summary>
    Private Sub NumTxt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles NumTxt.KeyPress
        Dim KeyAscii As Short
        If Opt1.Checked = True Then
            KeyAscii = Asc(e.KeyChar)
            Select Case KeyAscii
                Case 97 To 122
                    KeyAscii = KeyAscii - 32
                Case 39, 124, 91, 93
                    KeyAscii = 32
                    e.Handled = True
                    Exit Sub
            End Select
            If KeyAscii = 27 Then
                e.Handled = True
                Exit Sub
            End If
            If KeyAscii <> 13 And KeyAscii < 25 Then
                Exit Sub
            End If
            Picture1.Visible = True
            Image.FindImage(Picture1, GlobalS.TextWithKey(NumTxt, Chr(KeyAscii)))
        End If
    End Sub

    Private Sub DateRangeOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoDateRangeOpt.CheckedChanged, LessThanOrEqualToOpt.CheckedChanged, GreaterThanOrEqualToOpt.CheckedChanged, WithInDateRange.CheckedChanged
        StartDateTxt.Visible = Not NoDateRangeOpt.Checked
        EndDateTxt.Visible = WithInDateRange.Checked
        ThruLbl.Visible = WithInDateRange.Checked
    End Sub

End Class
