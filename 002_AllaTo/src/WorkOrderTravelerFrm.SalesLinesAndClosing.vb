' Builds the sales-line data for a work order traveler, and handles the traveler screen's buttons
' and labels for the traveler named in TravelerNumLbl. LoadDataInfoAry writes its arguments, the
' form's default settings and an inventory date code into fixed slots of the shared DataInfoAry.
' The click handlers pass the current traveler and grid row to other forms through global
' variables, which must be set before those forms are opened. Each handler exits when no traveler
' number is shown, and most also exit when the info frame is hidden or no grid row is selected.
' Closing or re-opening a traveler ends by reloading it with GetandDisplayTraveler.
Partial Public Class WorkOrderTravelerFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes one sales line into the form-level DataInfoAry by position. Slots it never touches (8
    ''' to 11, 18, 21, 22, 39 and 40) and the optional default slots keep whatever they already
    ''' held, so earlier values carry over.
    ''' </summary>
    Private Function LoadDataInfoAry(ByVal SalesOrderNum As String, ByVal CustomerName As String, ByVal DueDate As String, _
                            ByVal CustomerInternalStockNum As String, ByVal CustomerOrderNum As String, ByVal StockNum As String, _
                            ByVal ManfPartNum As String, ByVal PartDescription As String, ByVal Qty As String, _
                            ByVal UnitPrice As String, ByVal TotalPrice As String, ByVal Comments As String, _
                            ByVal SerialNumber As String, ByVal RevNum As String, ByVal ItemNum As String)

        Dim Rslts As DataSet
        Dim InventoryConn As New PRIDANIA.InventoryInfo

        DataInfoAry(0) = SalesOrderNum
        DataInfoAry(1) = CustomerName
        ' Slot 2 gets today's date in ComputerDateFormat, while the DueDate argument goes to slot
        ' 19.
        DataInfoAry(2) = Format(Now(), ComputerDateFormat)
        DataInfoAry(3) = CustomerInternalStockNum
        DataInfoAry(4) = CustomerOrderNum
        DataInfoAry(5) = ManfPartNum
        DataInfoAry(6) = StockNum
        DataInfoAry(7) = PartDescription
        DataInfoAry(12) = CurrentUser
        DataInfoAry(13) = Qty
        DataInfoAry(14) = UnitPrice
        DataInfoAry(15) = TotalPrice
        DataInfoAry(16) = "0.00"            'Sales Tax Amount
        DataInfoAry(17) = "0.00"            'Order Discount Amount
        DataInfoAry(19) = DueDate
        DataInfoAry(20) = "False"           'Expedited
        ' Each default below is copied only when it has non-blank text. A blank or spaces-only
        ' default leaves its slot unchanged rather than clearing it, because Len(Trim("  ")) is 0.
        If Len(Trim(DefaultTerms)) > 0 Then
            DataInfoAry(23) = DefaultTerms
        End If
        If Len(Trim(DefaultFobPoint)) > 0 Then
            DataInfoAry(24) = DefaultFobPoint
        End If
        If Len(Trim(DefaultShipVia)) > 0 Then
            DataInfoAry(25) = DefaultShipVia
        End If
        If Len(Trim(DefaultService)) > 0 Then
            DataInfoAry(26) = DefaultService
        End If
        DataInfoAry(27) = "" 'Add memo
        DataInfoAry(28) = "" 'Close memo
        If Len(Trim(DefaultShippingCompany)) > 0 Then
            DataInfoAry(29) = DefaultShippingCompany
        End If
        If Len(Trim(DefaultTrackingNum)) > 0 Then
            DataInfoAry(30) = DefaultTrackingNum
        End If
        If Len(Trim(DefaultShippingAccountNum)) > 0 Then
            DataInfoAry(31) = DefaultShippingAccountNum
        End If
        ' Flags are stored as text. Only the exact string "True" gives "True", and any other
        ' value, including blank, gives "False".
        If DefaulfShipOnDifferentAccount = "True" Then
            DataInfoAry(32) = "True"
        Else
            DataInfoAry(32) = "False"
        End If
        DataInfoAry(33) = Comments 'Shipping comments and tax exempt.
        If DefaultDropShipItem = "True" Then
            DataInfoAry(34) = "True"
        Else
            DataInfoAry(34) = "False"
        End If
        DataInfoAry(35) = ""
        If Len(Trim(DefaultCheckNum)) > 0 Then
            DataInfoAry(36) = DefaultCheckNum
        End If
        DataInfoAry(37) = "False"
        DataInfoAry(38) = SerialNumber 'Serial Number.

        ' The stock number selects the inventory row for the date code. With no row, or a null
        ' PartDateCode, slot 41 keeps its previous value.
        Rslts = InventoryConn.GetInfo(StockNum)


        If Rslts.Tables("Inventory").Rows.Count > 0 Then
            If Not CheckNull(Rslts.Tables("Inventory").Rows(0)("PartDateCode")) Then
                DataInfoAry(41) = Rslts.Tables("Inventory").Rows(0)("PartDateCode")
            End If
        End If

        DataInfoAry(42) = ""
        DataInfoAry(43) = RevNum
        DataInfoAry(44) = ItemNum
    End Function

    Private Sub SerialNumLbl_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SerialNumLbl.DoubleClick
        ' Needs both a loaded traveler and a selected grid row; CurrentRowIndex is -1 when no row
        ' is selected.
        If Len(Trim(TravelerNumLbl.Text)) = 0 Then
            Exit Sub
        End If

        If DBGrid1.CurrentRowIndex = -1 Then
            Exit Sub
        End If

        GlobalWorkOrderNum = TravelerNumLbl.Text
        ' Column 0 of the current row holds the stock number and column 3 the quantity. They are
        ' handed on only through these globals, since the dialog is built with no arguments.
        GlobalStockNum = DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)
        GlobalTotalQtyToRecieve = DBGrid1.Item(DBGrid1.CurrentRowIndex, 3)

        Me.Cursor = Cursors.WaitCursor
        Dim TempForm As SerialNumberTravelerAddFrm
        ' TempForm is assigned only in the Catch block, so the dialog that appears is the one
        ' created there.
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New SerialNumberTravelerAddFrm()
            TempForm.ShowDialog()
        End Try

        Try
            TempForm = Nothing
        Catch ex As Exception

        End Try

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub CloseTravelerCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseTravelerCmd.Click
        Dim MyTraveler As New VIC.WorkOrderTravelerInfo
        Dim response As MsgBoxResult
        Dim ReturnToService As String = ""
        Dim OkPrompt As String = ""
        Dim NotOkPrompt As String = ""

        If Len(Trim(TravelerNumLbl.Text)) = 0 Then Exit Sub
        If TravelerInfoFrame.Visible = False Then Exit Sub

        ' The same button closes an open traveler and re-opens a closed one.
        If WOClosedlbl.Text = "YES" Then
            ' DefaultButton2 makes No the default, so pressing Enter cancels either action.
            response = MsgBox("This Traveler is Closed, Re-Open it ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Re-Open")
            If response = MsgBoxResult.No Then Exit Sub
            MyTraveler.ReOpenWorkOrderTraveler(TravelerNumLbl.Text, LoginUserNameDrop1.Text, "", "")
        Else
            response = MsgBox("Are you Sure you Want to Close This Traveler", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Close")
            If response = MsgBoxResult.No Then Exit Sub
            ' The user is asked only when PromptReturnToServiceFlag is 1. The answer picks which
            ' configured prompt text is saved; otherwise ReturnToService stays an empty string.
            If PromptReturnToServiceFlag = 1 Then
                Dim connect As New VIC.ConnectionStrings
                connect.ReadReturnToServicePrompts(OkPrompt, NotOkPrompt)
                response = MsgBox(OkPrompt, MsgBoxStyle.YesNo, "Return To Service")
                If response = MsgBoxResult.Yes Then
                    ReturnToService = OkPrompt
                Else
                    ReturnToService = NotOkPrompt
                End If
            End If
            MyTraveler.CloseWorkOrderTraveler(TravelerNumLbl.Text, LoginUserNameDrop1.Text, "", "", ReturnToService)
        End If
        ' Runs only after a confirmed close or re-open, and reloads the traveler so WOClosedlbl
        ' and the details show its new state.
        GetandDisplayTraveler(TravelerNumLbl.Text)
    End Sub

    Private Sub CreateEdit8130Cmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateEdit8130Cmd.Click
        If Len(Trim(TravelerNumLbl.Text)) = 0 Then Exit Sub
        If TravelerInfoFrame.Visible = False Then Exit Sub
        If DBGrid1.CurrentRowIndex = -1 Then Exit Sub

        ' GetNewFAA8130Frm reads the traveler, the item and its quantity from these globals; the
        ' traveler number is also its tracking and work order number.
        GlobalBuildOrderNum = TravelerNumLbl.Text
        ' The grid's current row index is used directly as the row index into
        ' WorkOrderTravelerItems, so the grid must list that table's rows in the same order.
        GlobalStockNum = TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(DBGrid1.CurrentRowIndex).Item("AssemblyNum")
        GlobalTotalQtyNeedToReceive = TravelerItemsDS.Tables("WorkOrderTravelerItems").Rows(DBGrid1.CurrentRowIndex).Item("ItemQty")
        GlobalPurchaseReportCostCode = TravelerNumLbl.Text

        Me.Cursor = Cursors.WaitCursor
        Dim FAA8130Form As New GetNewFAA8130Frm
        FAA8130Form.ShowDialog()
        FAA8130Form = Nothing
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub PrintRequisitionInfoCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintRequisitionInfoCmd.Click
        Dim GetRequisitionInfo As New VIC.RequisitionInfo
        Dim tempRequisitionDS As DataSet
        Dim PrintForm As Form
        Dim Msg1 As MsgBoxResult

        If Len(Trim(TravelerNumLbl.Text)) = 0 Then Exit Sub
        If TravelerInfoFrame.Visible = False Then Exit Sub

        ' Parts are requisitioned with the traveler number as the account number.
        tempRequisitionDS = GetRequisitionInfo.GetInfo("Account Number", TravelerNumLbl.Text, "Manf Part #", "", "")
        ' An empty result shows a message and stops, so the report is printed only when at least
        ' one requisition exists.
        If tempRequisitionDS.Tables("RequisitionInfo").Rows.Count = 0 Then Msg1 = MsgBox("No Requisitions Found For Traveler # " & TravelerNumLbl.Text, MsgBoxStyle.Information, "Nothing To Print") : Exit Sub

        ' The report name and table reach PrintPortrait through these shared variables, so they
        ' are set before it is created. Show is non-modal, so this handler returns at once.
        PrintReportName = "requisitionRpt1.rpt"
        PrintDt = tempRequisitionDS.Tables("RequisitionInfo")
        PrintForm = New PrintPortrait
        PrintForm.Show()
    End Sub

End Class
