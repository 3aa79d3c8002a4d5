' Gives the work order traveler form its handlers for printing or exporting FAA Form 8130-3 for
' each traveler item, editing an operation's lead days, totalling logged labor hours and cost, and
' turning a closed traveler into a sales order. The methods share the form's state. TravelerNumLbl
' keys every back-end call, TravelerItemsDS and TravelerOperationsDS hold the loaded items and
' operations, and the current rows of DBGrid1 and DBGrid2 pick the item and operation being worked
' on. CalculateTotalHrs writes the labor totals that CreateSalesOrderCmd_Click later reads back
' from WOTotalHours and WOTotalCostLbl. Purchase-order and sales-line data travel through the
' shared InfoAry and DataInfoAry arrays, which must be filled just before each call that consumes
' them.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared


Partial Public Class WorkOrderTravelerFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the 8130 button. For every traveler item it fetches that item's FAA8130 rows, then
    ''' exports them to a PDF through crReportDocument or shows a PrintLandscape form, depending on
    ''' CreatePDF.
    ''' </summary>
    Public Sub Print8130() Handles Print8130Cmd.Click
        Dim GetNewInfo As New VIC.WorkOrderTravelerInfo
        Dim ThereIsADir As Boolean
        Dim tempDS As DataSet
        Dim FilePathString As String
        Dim Msg1 As MsgBoxResult
        Dim PrintForm As Form
        Dim Counter As Integer
        ' Nothing is printed unless a traveler is loaded, its info frame is showing and an item
        ' row is selected.
        If Len(Trim(TravelerNumLbl.Text)) = 0 Then Exit Sub
        If TravelerInfoFrame.Visible = False Then Exit Sub
        If DBGrid1.CurrentRowIndex = -1 Then Exit Sub

        ' Counter runs from 1, so each row is read at Counter - 1, and Counter itself becomes the
        ' suffix of the PDF name.
        For Counter = 1 To TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows.Count
            PrintForm = New PrintLandscape
            tempDS = GetNewInfo.Get8130Info(TravelerNumLbl.Text, TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(Counter - 1).Item("AssemblyNum"))
            ' Exit Sub ends the whole loop, so items after the first one without an 8130 record
            ' are not processed. PDFs already written for earlier items stay on disk.
            If tempDS.Tables("FAA8130").Rows.Count = 0 Then Msg1 = MsgBox("FAA Form 8130-3 Not Found For item # " & TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(Counter - 1).Item("AssemblyNum"), MsgBoxStyle.Critical, "Push Create 8130 First") : Exit Sub

            ' PrintReportName and PrintDt are set for each item before either the export or the
            ' print form uses them.
            PrintReportName = "FAA8130_3.rpt"
            PrintDt = tempDS.Tables("FAA8130")

            If CreatePDF = True Then
                ' With several items the PDF name carries the item position, so each item keeps
                ' its own file.
                FilePathString = SystemBaseDir & "WorkOrderTravelers\" & SqlCustomerNameLbl.Text & "\" & TravelerNumLbl.Text & "\" & "FAA8130.pdf"
                If TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows.Count > 1 Then FilePathString = SystemBaseDir & "WorkOrderTravelers\" & SqlCustomerNameLbl.Text & "\" & TravelerNumLbl.Text & "\" & "FAA8130-" & CStr(Counter) & ".pdf"
                ' Only an existing file is checked here. Answering No skips just this item, and
                ' the loop goes on to the next one.
                ThereIsADir = System.IO.File.Exists(FilePathString)
                If ThereIsADir = True Then
                    Msg1 = MsgBox("File Alerady Exists OverWrite ?", MsgBoxStyle.YesNo, FilePathString & " Exists")
                    If Msg1 = MsgBoxResult.No Then Continue For
                    System.IO.File.Delete(FilePathString)
                End If

                Try
                    '''''''''' Crystal Report Create PDF''''''''''''''''''
                    Dim DiskFileName As String
                    DiskFileName = FilePathString
                    ' The same ReportDocument is reloaded for each item. Any export error is
                    ' shown and the loop goes on.
                    crReportDocument.Load(SystemReportDir & PrintReportName)
                    crReportDocument.SetDataSource(PrintDt)
                    crDiskFileDestinationOptions = New CrystalDecisions.Shared.DiskFileDestinationOptions()
                    crDiskFileDestinationOptions.DiskFileName = DiskFileName
                    crExportOptions = crReportDocument.ExportOptions
                    With crExportOptions
                        .DestinationOptions = crDiskFileDestinationOptions
                        .ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
                        .ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.PortableDocFormat
                    End With
                    crReportDocument.Export()
                    ' DoEvents lets the form repaint between exports of a long item list.
                    Application.DoEvents()
                Catch ex As Exception
                    Msg1 = MsgBox(ex.Message, MsgBoxStyle.Critical, FilePathString)
                End Try
            Else
                ' Without CreatePDF, one PrintLandscape window is opened per item, each created
                ' fresh at the top of the loop.
                PrintForm.Show()
            End If
        Next Counter
    End Sub
    ''' <summary>
    ''' The same button toggles between two modes, chosen by its caption: "Edit Days" enters editing
    ''' and "Done" validates and saves. Any other caption does nothing.
    ''' </summary>
    Private Sub EditLeadDaysCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EditLeadDaysCmd.Click
        ' A selected operation in DBGrid2 is required because the save keys on its first column.
        If DBGrid2.CurrentRowIndex = -1 Then Exit Sub
        Dim EditWorkOrderTravelerInfo As New VIC.WorkOrderTravelerInfo
        If EditLeadDaysCmd.Text = "Edit Days" Then
            EditLeadDaysCmd.Text = "Done"
            LeadDaysTxt.Visible = True
            LeadDaysLbl.Visible = False
            LeadDaysTxt.Text = LeadDaysLbl.Text
            ' While editing, the operation grid is read-only and the other frames are disabled, so
            ' the selected operation and item cannot change before the save.
            DBGrid2.ReadOnly = True
            EditOperationCommentCmd.Enabled = False
            GroupBox2.Enabled = False
            LoginFrame.Enabled = False
            GroupBox3.Enabled = False
            ReqFrame.Enabled = False
            PrintFrame.Enabled = False
            Exit Sub
        End If
        If EditLeadDaysCmd.Text = "Done" Then
            Dim Msg1 As MsgBoxResult
            ' A non-numeric entry leaves the form in edit mode with focus back in the text box,
            ' and nothing is saved.
            If IsNumeric(LeadDaysTxt.Text) = False Then
                Msg1 = MsgBox("Please Enate Numeric Lead Days", MsgBoxStyle.Exclamation, "Information Required")
                LeadDaysTxt.Focus()
                Exit Sub
            End If
            EditLeadDaysCmd.Text = "Edit Days"
            LeadDaysTxt.Visible = False
            LeadDaysLbl.Visible = True
            LeadDaysLbl.Text = LeadDaysTxt.Text
            DBGrid2.ReadOnly = False
            EditOperationCommentCmd.Enabled = True
            GroupBox2.Enabled = True
            LoginFrame.Enabled = True
            GroupBox3.Enabled = True
            ReqFrame.Enabled = True
            PrintFrame.Enabled = True
            ' The save passes the traveler number, the operation key from DBGrid2 column 0, the
            ' new days and the item key from DBGrid1 column 0, all taken from the grids' current
            ' rows.
            EditWorkOrderTravelerInfo.EditWorkOrderTravelerItemOperationLeadDays(TravelerNumLbl.Text, DBGrid2.Item(DBGrid2.CurrentRowIndex, 0), LeadDaysTxt.Text, DBGrid1.Item(DBGrid1.CurrentRowIndex, 0))

            ' The operations set is reloaded for the item selected in DBGrid1, so later reads such
            ' as CalculateTotalHrs see the stored lead days.
            TravelerOperationsDS = EditWorkOrderTravelerInfo.GetWorkOrderTravelerOperationsDistinct(TravelerNumLbl.Text, TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(DBGrid1.CurrentRowIndex).Item("AssemblyNum"))
        End If
    End Sub

    ''' <summary>
    ''' Sums worked hours for every operation in TravelerOperationsDS and every employee, and stores
    ''' the total hours and their cost at the burden rate. It then reloads the traveler to show the
    ''' stored totals.
    ''' </summary>
    Public Sub CalculateTotalHrs()
        Dim Employee As New VIC.EmployeeInfo
        Dim tempUser As String
        Dim tempRowsArray() As DataRow
        Dim LabHrs As Integer
        Dim LabMin As Integer
        Dim LabSec As Integer
        Dim StartingTime As DateTime
        Dim StoppingTime As DateTime
        Dim SortKey As String
        Dim Total As Single
        Dim EditWorkOrderTravelerInfo As New VIC.WorkOrderTravelerInfo
        Dim HourlyBurdenCost As New VIC.BurdenCostInfo
        Dim HourlyRate As Single
        Dim tempDS As DataSet
        Dim Counter1 As Integer
        Dim Counter As Integer
        Dim Counter2 As Integer
        ' Each employee name is used as a filter, so only log rows whose User matches an employee
        ' record are counted.
        tempDS = Employee.GetInfo()
        ' A selected operation is needed for the display call at the end.
        If DBGrid2.CurrentRowIndex = -1 Then Exit Sub

        SortKey = "TimeDate"
        Total = 0

        For Counter1 = 1 To TravelerOperationsDS.Tables("WorkOrderTravelerItems").Rows.Count
            ' TravelerStartStopDT is read right after this call, so the call must leave it holding
            ' the start and stop rows for this operation's AutoNumber.
            GetTravelerUserNamesAndDates(TravelerOperationsDS.Tables("WorkOrderTravelerItems").Rows(Counter1 - 1).Item("AutoNumber"))
            If TravelerStartStopDT.Rows.Count <= 0 Then Continue For
            For Counter = 1 To tempDS.Tables("Employee").Rows.Count
                tempUser = "User = '" & tempDS.Tables("Employee").Rows(Counter - 1).Item("Name") & "'"

                ' Rows are sorted by TimeDate so that each employee's log reads as alternating
                ' Start and Stop entries.
                tempRowsArray = TravelerStartStopDT.Select(tempUser, SortKey)

                If tempRowsArray.GetUpperBound(0) <= -1 Then Continue For
                ' 01/01/1900 marks "not yet seen". It is reset for each employee and for each
                ' pair.
                StartingTime = "01/01/1900"
                StoppingTime = "01/01/1900"
                ' Rows are taken in pairs: index 0 with 1, 2 with 3, and so on. A pair counts only
                ' if its first row is Start and its second is Stop; any other pairing adds
                ' nothing.
                For Counter2 = 0 To tempRowsArray.GetUpperBound(0) Step 2
                    StartingTime = "01/01/1900"
                    StoppingTime = "01/01/1900"
                    If tempRowsArray(Counter2).Item("Function") = "Start" Then StartingTime = tempRowsArray(Counter2).Item("TimeDate")
                    ' With an odd number of rows, the last one has no partner and is dropped.
                    If Counter2 + 1 > tempRowsArray.GetUpperBound(0) Then Exit For
                    If tempRowsArray(Counter2 + 1).Item("Function") = "Stop" Then StoppingTime = tempRowsArray(Counter2 + 1).Item("TimeDate")

                    If StartingTime <> "01/01/1900" And StoppingTime <> "01/01/1900" Then
                        LabHrs = 0
                        LabMin = 0
                        LabSec = 0
                        LabHrs = DateDiff(DateInterval.Hour, StartingTime, StoppingTime)
                        LabMin = DateDiff(DateInterval.Minute, StartingTime, StoppingTime)
                        LabSec = DateDiff(DateInterval.Second, StartingTime, StoppingTime)
                        ' Whole hours are added, then the minutes and seconds left over inside the
                        ' hour. For 08:00:00 to 09:30:15, hours is 1, minutes 90 Mod 60 = 30 gives
                        ' 0.5, and seconds 5415 Mod 60 = 15 gives 15/3600, about 0.0042, so about
                        ' 1.5042 is added.
                        Total = Total + LabHrs + ((LabMin Mod 60) / 60) + (((LabSec Mod 60) / 60) / 60)
                    End If
                Next
            Next
        Next

        HourlyRate = HourlyBurdenCost.GetBurdenCostNumber()
        ' The cost is the total hours times the burden rate, so 1.5 hours at 40.00 stores 60.00.
        EditWorkOrderTravelerInfo.EditWorkOrderTravelerTotalHrs(TravelerNumLbl.Text, Total, Total * HourlyRate)
        TravelerDS = EditWorkOrderTravelerInfo.GetWorkOrderTravelerInfo(TravelerNumLbl.Text)
        ' The labels show the stored values, which CreateSalesOrderCmd_Click later reuses for its
        ' labor line.
        WOTotalHours.Text = Format(TravelerDS.Tables("WorkOrderTraveler").Rows(0).Item("WOTotalHours"), "###,###,##0.00")
        WOTotalCostLbl.Text = Format(TravelerDS.Tables("WorkOrderTraveler").Rows(0).Item("WOTotalCost"), "###,###,##0.00")
        ' Refreshes the log view for the operation in DBGrid2 column 1 of the current row.
        DisplayTravelerUserNamesAndDates(DBGrid2.Item(DBGrid2.CurrentRowIndex, 1))
    End Sub

    ''' <summary>
    ''' Opens the requisition form as a dialog after publishing the traveler number, customer name
    ''' and closed state through globals.
    ''' </summary>
    Private Sub ViewEditReqPartsCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ViewEditReqPartsCmd.Click
        ' NeedToClearFlag is True only when the traveler shows "YES" as closed.
        If WOClosedlbl.Text = "YES" Then
            NeedToClearFlag = True
        Else
            NeedToClearFlag = False
        End If

        GlobalBuildOrderNum = TravelerNumLbl.Text
        GlobalDropShipAddress = CustomerNameLbl.Text

        Me.Cursor = Cursors.WaitCursor
        Dim ReqForm As WorkOrderTravelerReqFrm
        ' ReqForm is declared without an instance, so the first ShowDialog raises an exception,
        ' and the Catch branch creates and shows a new form.
        Try
            ReqForm.ShowDialog()
        Catch ex As Exception
            ReqForm = New WorkOrderTravelerReqFrm
            ReqForm.ShowDialog()
        End Try
        Try
            ReqForm = Nothing
        Catch ex As Exception

        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Opens the default shipping dialog the same way ViewEditReqPartsCmd_Click opens the
    ''' requisition form, but sets no globals first.
    ''' </summary>
    Private Sub ChangeShippingCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ChangeShippingCmd.Click
        Me.Cursor = Cursors.WaitCursor
        Dim ShippingForm As DefaultShippingInfoFrm
        Try
            ShippingForm.ShowDialog()
        Catch ex As Exception
            ShippingForm = New DefaultShippingInfoFrm
            ShippingForm.ShowDialog()
        End Try
        Try
            ShippingForm = Nothing
        Catch ex As Exception

        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub CreateSalesOrderCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CreateSalesOrderCmd.Click
        Dim GetNewInfo As New VIC.SalesInfo
        Dim tempDS As DataSet
        Dim Msg1 As MsgBoxResult
        Dim GetInventoryInfo As New VIC.InventoryInfo
        Dim GetRequisitionInfo As New VIC.RequisitionInfo
        Dim tempRequisitionDS As DataSet
        Dim HourlyBurdenCost As New VIC.BurdenCostInfo
        Dim HourlyRate As Single
        Dim tempUnitPrice As Single
        Dim tempReqDesc As String
        Dim tempPartNum As String
        Dim tempRev As String
        Dim SoNumberString As String
        Dim Counter As Integer
        Dim EditWorkOrderTravelerInfo As New VIC.WorkOrderTravelerInfo
        If Len(Trim(TravelerNumLbl.Text)) = 0 Then Exit Sub

        ' An existing sales order under the traveler number stops the process, so this handler
        ' creates at most one per traveler.
        tempDS = GetNewInfo.GetSalesInfo(TravelerNumLbl.Text, "SoNum", "")
        If tempDS.Tables("Sales").Rows.Count > 0 Then Msg1 = MsgBox("A Sales Order Already Exists", MsgBoxStyle.Critical, "Please Use Sales Screen to Change Information") : Exit Sub

        ' With no customer order number nothing is created. A closed traveler gets only the reopen
        ' message and an open one gets the edit message, since all the work is in the Else branch.
        If Len(Trim(CustomerOrderNumLbl.Text)) = 0 Then
            If WOClosedlbl.Text = "YES" Then Msg1 = MsgBox("Please Re-Open the Traveler And Edit the Customer Order #", MsgBoxStyle.Critical, "Re-Open Traveler By Pushing Close Traveler")
            If WOClosedlbl.Text <> "YES" Then Msg1 = MsgBox("Please Edit the Customer Order #", MsgBoxStyle.Critical, "Information Required") : Exit Sub
        Else
            ' Only a closed traveler that has a customer order number reaches the creation steps.
            If WOClosedlbl.Text <> "YES" Then Msg1 = MsgBox("Must Close Work Order Traveler First", MsgBoxStyle.Critical, "Check All Information then Close Traveler") : Exit Sub
            Me.Cursor = Cursors.WaitCursor
            CreateSalesOrderCmd.Enabled = False
            HourlyRate = HourlyBurdenCost.GetBurdenCostNumber()
            ' These make sure the Parts Cost and Labor Cost stock entries exist before lines using
            ' those names are added.
            CheckForItem_PartsCost()
            CheckForItem_LaborCost()
            For Counter = 1 To TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows.Count
                tempPartNum = GetInventoryInfo.GetInventoryManfPartNum(TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(Counter - 1).Item("AssemblyNum"))
                ' Null revision and comment fields become empty strings before they go into the
                ' line.
                If CheckNull(TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(Counter - 1).Item("RevNum")) = False Then
                    tempRev = TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(Counter - 1).Item("RevNum")
                Else
                    tempRev = ""
                End If
                If CheckNull(TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(Counter - 1).Item("ItemComment")) = False Then
                    tempReqDesc = TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(Counter - 1).Item("ItemComment")
                Else
                    tempReqDesc = ""
                End If

                ' Item lines carry the quantity with no decimals and zero prices, and the line
                ' number is the item's position. DataInfoAry is filled here and consumed by the
                ' very next AddSoInfo, so the two calls must stay together.
                LoadDataInfoAry(TravelerNumLbl.Text, CustomerNameLbl.Text, DueDateLbl.Text, "", CustomerOrderNumLbl.Text, TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(Counter - 1).Item("AssemblyNum"), tempPartNum, TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(Counter - 1).Item("AssemblyName"), Format(TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(Counter - 1).Item("ItemQty"), "#########0"), "0.00", "0.00", tempReqDesc, SerialNumRTxt.Text, tempRev, CStr(Counter))
                GetNewInfo.AddSoInfo(DataInfoAry, "", SalesFooterMemo)
            Next Counter

            SoNumberString = CStr(TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows.Count + 1)

            ' Parts cost is the sum of SellPrice over the non-requisitioned parts recorded against
            ' this traveler. With no such rows it stays 0.00.
            tempRequisitionDS = GetRequisitionInfo.GetNonReqInfo("Account Number", TravelerNumLbl.Text, "Manf Part #", "", "")
            '''''''''''''''''''''''''''''''''''parts cost of non req'd items'''''''''''''
            tempUnitPrice = 0
            For Counter = 1 To tempRequisitionDS.Tables("NonRequisitionInfo").Rows.Count
                tempUnitPrice = tempUnitPrice + tempRequisitionDS.Tables("NonRequisitionInfo").Rows(Counter - 1).Item("SellPrice")
            Next
            ' The summed price goes in as both the unit price and the line total of a single line
            ' with quantity 1.
            LoadDataInfoAry(TravelerNumLbl.Text, CustomerNameLbl.Text, DueDateLbl.Text, "", CustomerOrderNumLbl.Text, "Parts Cost", "Parts Cost", "Parts Cost", "1", Format(tempUnitPrice, "###,###,###,##0.00"), Format(tempUnitPrice, "###,###,###,##0.00"), "", "", "", SoNumberString)
            GetNewInfo.AddSoInfo(DataInfoAry, "", SalesFooterMemo)
            '''''''''''''''''''labor cost''''''''''''''''''''
            SoNumberString = CStr(TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows.Count + 2)


            ' The labor line takes the text shown in WOTotalHours and WOTotalCostLbl, so it
            ' reflects the last CalculateTotalHrs run. Its description reads like "12.50 Hrs @
            ' 45.00 /Hr".
            tempReqDesc = WOTotalHours.Text & " Hrs @ " & Format(HourlyRate, "###,###,###,##0.00") & " /Hr"
            LoadDataInfoAry(TravelerNumLbl.Text, CustomerNameLbl.Text, DueDateLbl.Text, "", CustomerOrderNumLbl.Text, "Labor Cost", "Labor Cost", "Labor Cost", "1", WOTotalCostLbl.Text, WOTotalCostLbl.Text, tempReqDesc, "", "", SoNumberString)
            GetNewInfo.AddSoInfo(DataInfoAry, "", SalesFooterMemo)
            Me.Cursor = Cursors.Default
            CreateSalesOrderCmd.Enabled = True
            ' The sales order number is recorded as the traveler number, both on screen and on the
            ' traveler.
            SalesOrderNumLbl.Text = TravelerNumLbl.Text
            EditWorkOrderTravelerInfo.EditWorkOrderTravelerSalesOrderNum(TravelerNumLbl.Text, TravelerNumLbl.Text)
        End If

    End Sub

    ''' <summary>
    ''' When inventory has no "Parts Cost" entry, records a purchase order for that stock number
    ''' with a zero total and a Traveler invoice reference. When the entry exists, nothing happens.
    ''' </summary>
    Private Sub CheckForItem_PartsCost()
        Dim GetInventoryInfo As New VIC.InventoryInfo
        Dim tempDS As DataSet
        Dim GetLastNumInfo As New VIC.LastNumInfo
        Dim PurchaseOrderNum As Integer
        Dim ThisCheckBox As New CheckBox
        Dim tempNum As Integer
        Dim GetPurchaseInfo As New VIC.PurchaseInfo
        Dim tempString As String
        Dim tempID As Single
        Dim Total As Single
        ' ThisCheckBox never appears on the form. It is only a checked value handed to
        ' AddEditInvoiceNum.
        ThisCheckBox.Checked = True

        tempDS = GetInventoryInfo.GetInfo("Parts Cost")
        If tempDS.Tables("Inventory").Rows.Count = 0 Then
            ' Each call takes a fresh PO number from the counter, which happens only when the
            ' entry is missing.
            PurchaseOrderNum = GetLastNumInfo.GetAndIncrementLastPONum
            tempNum = PurchaseOrderNum
            ' The number is zero-padded to six digits after "PH-": 7 becomes PH-000007 and 4321
            ' becomes PH-004321. A number of 1000000 or more matches no branch, and tempString
            ' stays Nothing.
            If tempNum < 10 Then tempString = ("PH-00000" & tempNum)
            If tempNum > 9 And tempNum < 100 Then tempString = ("PH-0000" & tempNum)
            If tempNum > 99 And tempNum < 1000 Then tempString = ("PH-000" & tempNum)
            If tempNum > 999 And tempNum < 10000 Then tempString = ("PH-00" & tempNum)
            If tempNum > 9999 And tempNum < 100000 Then tempString = ("PH-0" & tempNum)
            If tempNum > 99999 And tempNum < 1000000 Then tempString = ("PH-" & tempNum)
            LoadPOInfoAry(tempString, "Parts Cost", "Parts Cost", "Parts Cost")
            ' The id returned for the new line is used right after to set that line's total to 0.
            tempID = GetPurchaseInfo.AddNewPoInfo(InfoAry, True, True, 1, "Each", "Each", 1)
            Total = 0
            GetPurchaseInfo.UpdatePOTotal(tempString, tempID, 1, Total)
            GetPurchaseInfo.AddEditInvoiceNum(tempString, "Traveler", ThisCheckBox)
        End If
    End Sub
    ''' <summary>
    ''' Same steps as CheckForItem_PartsCost, for a "Labor Cost" stock entry.
    ''' </summary>
    Private Sub CheckForItem_LaborCost()
        Dim GetInventoryInfo As New VIC.InventoryInfo
        Dim tempDS As DataSet
        Dim GetLastNumInfo As New VIC.LastNumInfo
        Dim PurchaseOrderNum As Integer
        Dim ThisCheckBox As New CheckBox
        Dim tempNum As Integer
        Dim GetPurchaseInfo As New VIC.PurchaseInfo
        Dim tempString As String
        Dim tempID As Single
        Dim Total As Single
        ThisCheckBox.Checked = True

        tempDS = GetInventoryInfo.GetInfo("Labor Cost")
        If tempDS.Tables("Inventory").Rows.Count = 0 Then
            PurchaseOrderNum = GetLastNumInfo.GetAndIncrementLastPONum
            tempNum = PurchaseOrderNum
            If tempNum < 10 Then tempString = ("PH-00000" & tempNum)
            If tempNum > 9 And tempNum < 100 Then tempString = ("PH-0000" & tempNum)
            If tempNum > 99 And tempNum < 1000 Then tempString = ("PH-000" & tempNum)
            If tempNum > 999 And tempNum < 10000 Then tempString = ("PH-00" & tempNum)
            If tempNum > 9999 And tempNum < 100000 Then tempString = ("PH-0" & tempNum)
            If tempNum > 99999 And tempNum < 1000000 Then tempString = ("PH-" & tempNum)
            LoadPOInfoAry(tempString, "Labor Cost", "Labor Cost", "Labor Cost")
            tempID = GetPurchaseInfo.AddNewPoInfo(InfoAry, True, True, 1, "Each", "Each", 1)
            Total = 0
            GetPurchaseInfo.UpdatePOTotal(tempString, tempID, 1, Total)
            GetPurchaseInfo.AddEditInvoiceNum(tempString, "Traveler", ThisCheckBox)
        End If
    End Sub

    ''' <summary>
    ''' Fills the shared InfoAry with one purchase order line: the given PO number, stock number,
    ''' description and manufacturer part number, plus fixed defaults such as "Net 30" and "Recorded
    ''' Delivery". Index 32 is not assigned here, so it keeps whatever InfoAry already held.
    ''' </summary>
    Public Sub LoadPOInfoAry(ByVal PoNum As String, ByVal StockNum As String, ByVal ManfPartNum As String, ByVal PartDescription As String)
        InfoAry(0) = UCase(Trim(PoNum))
        InfoAry(1) = Trim(CompanyName1)
        ' Both date slots, 2 and 33, take the current time in ComputerDateFormat.
        InfoAry(2) = Format(Now, ComputerDateFormat)
        InfoAry(3) = UCase(Trim(StockNum))
        InfoAry(4) = ""
        InfoAry(5) = Trim(PartDescription)
        ' The manufacturer part number is trimmed, upper-cased and cut to 40 characters.
        InfoAry(6) = UCase(Microsoft.VisualBasic.Left(Trim(ManfPartNum), 40))
        InfoAry(7) = ""
        InfoAry(8) = ""
        InfoAry(9) = "0"
        InfoAry(10) = CurrentUser
        InfoAry(11) = "0"
        InfoAry(12) = "0.00"
        InfoAry(13) = "0.00"
        InfoAry(14) = ""
        InfoAry(15) = "0.00"
        InfoAry(16) = ""
        InfoAry(17) = "0"
        InfoAry(18) = "1"
        InfoAry(19) = "0"
        InfoAry(20) = "Net 30"
        InfoAry(21) = "Other"
        ' City and state are joined with a space and cut to 20 characters, so a longer pair loses
        ' its tail.
        Dim tempString1 As String = CompanyCity & " " & CompanyState
        tempString1 = Microsoft.VisualBasic.Left(tempString1, 20)
        InfoAry(22) = tempString1
        InfoAry(23) = ""
        InfoAry(24) = ""
        InfoAry(25) = "Recorded Delivery"
        InfoAry(26) = ""
        InfoAry(27) = ""
        InfoAry(28) = ""
        InfoAry(29) = ""
        InfoAry(30) = "0"
        InfoAry(31) = "0"
        InfoAry(33) = Format(Now, ComputerDateFormat)
        InfoAry(34) = "0"
        InfoAry(35) = ""
        InfoAry(36) = ""
        InfoAry(37) = "N/A"
        InfoAry(38) = "N/A"
        InfoAry(39) = "N/A"
        InfoAry(40) = "0.00"
        InfoAry(47) = "0.00"
        InfoAry(41) = "0"
        InfoAry(42) = ""
        InfoAry(43) = ""
        InfoAry(44) = "0"
        InfoAry(45) = ""
        InfoAry(46) = ""
        InfoAry(48) = ""
        InfoAry(49) = "0.00"
        InfoAry(50) = "0.00"
        InfoAry(51) = "0.00"
        InfoAry(52) = "0.00"
        InfoAry(53) = "0.00"
        InfoAry(54) = "0.00"
        InfoAry(55) = ""
        InfoAry(56) = ""
        InfoAry(57) = ""
        InfoAry(58) = ""
        InfoAry(59) = ""
    End Sub

End Class
