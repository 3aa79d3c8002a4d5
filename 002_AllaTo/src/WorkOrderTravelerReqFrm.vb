' Shows the parts logged against the current build order (GlobalBuildOrderNum) in a grid and lets
' the user add requisitioned or non-requisitioned parts, remove them, or change their quantity.
' Load fills the warehouse and user lists and sets up the grid style, then GetAndDisplayReqInfo
' rebuilds WOReqDt from the non-requisition records and DisplayGrid1 binds it. Each action handler
' first rejects work when NeedToClearFlag is set, calls the data objects, then calls
' GetAndDisplayReqInfo again to refresh. Selecting a row copies that row's Reason into
' PartInfoLbl, and the remove and edit handlers read that label to decide whether inventory stock
' is also adjusted.
Imports AxMSCommLib
Imports AllaTo.PRIDANIA
Public Class WorkOrderTravelerReqFrm
    ''' <summary>
    ''' Latest result of GetNonReqInfo, replaced on every refresh.
    ''' </summary>
    Dim NonReqDs As DataSet
    ''' <summary>
    ''' Rebuilt from scratch on each refresh and bound to DBGrid1, so old rows never pile up. The
    ''' grid's column indexes 0 to 5 used by the handlers come from the column order set in
    ''' SetupGrid1, not from this table.
    ''' </summary>
    Dim WOReqDt As DataTable
    ''' <summary>
    ''' Added to DBGrid1 once in SetupGrid1. It only applies while its mapping name matches the name
    ''' of the table that is bound.
    ''' </summary>
    Dim GridTableStyle1 As New DataGridTableStyle
    Dim Image1 As New ViewImage
    ''' <summary>
    ''' Quantity of the selected row when Edit Qty is started. The Done step compares the new value
    ''' with it to decide whether to return stock or take more.
    ''' </summary>
    Dim OldQty As Integer


    Private Sub WorkOrderTravelerReqFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dsr1 As DataSet
        Dim ReqObject As New RequisitionInfo
        Dim WOHObject As New WorkOrderTravelerInfo
        Dim InventoryObject As New InventoryInfo
        Dim Ans As MsgBoxResult
        Dim EmployeeObject As New EmployeeInfo
        Dim WareHouseObject As New WareHouseInfo
        Dim I As Integer
        ' The warehouse list is loaded and shown only in multi-warehouse mode. Otherwise
        ' WarehouseCmb stays hidden, and its Text is still what the stock calls below pass as the
        ' warehouse.
        If MultiWarehouseFlag = 1 Then
            dsr1 = WareHouseObject.LoadWarehouseDataset()
            If dsr1.Tables("WarehouseNames").Rows.Count = 0 Then
                Ans = MsgBox("Must Add a Warehouse First" & Chr(13) _
                      & "Select Inventory then Add Warehouse", MsgBoxStyle.Critical, "No Warehouse Found")
                Me.Close()
                Exit Sub
            Else
                ' Held True while the combo is bound and its index is set, then cleared once
                ' selection is done.
                DoNotExecFlag = True
                ' Iterate and add all warehouse names and numbers to the combobox
                WarehouseCmb.DataSource = dsr1.Tables("WarehouseNames")
                WarehouseCmb.DisplayMember = "WareHouseNum"
                ' Selects the warehouse whose number matches CurrentUserWarehouse. If none match,
                ' the index stays where binding put it, and if several match, the last one wins.
                For I = 1 To dsr1.Tables("WarehouseNames").Rows.Count
                    ' find warehouse of last access by user
                    If dsr1.Tables("WarehouseNames").Rows(I - 1).Item("WareHouseNum") = CurrentUserWarehouse Then
                        WarehouseCmb.SelectedIndex = I - 1
                    End If
                Next
                WarehouseLbl.Visible = True
                WarehouseCmb.Visible = True
                DoNotExecFlag = False
            End If
        End If

        ' The blank first entry means no user is chosen at start. The add handlers reject a name
        ' that is empty after trimming.
        LoginUserNameDrop2.Items.Clear()
        dsr1 = EmployeeObject.GetInfo()
        LoginUserNameDrop2.Items.Add("")
        For I = 1 To dsr1.Tables("Employee").Rows.Count
            LoginUserNameDrop2.Items.Add(dsr1.Tables("Employee").Rows(I - 1).Item("Name"))
        Next
        ' The table style must exist before GetAndDisplayReqInfo sets the grid's DataSource so
        ' that the columns, widths and format apply.
        SetupGrid1()
        GetAndDisplayReqInfo()
    End Sub

    ''' <summary>
    ''' Defines six grid columns. Their order fixes the indexes used elsewhere: 0 stock number, 1
    ''' manf part number, 2 description, 3 quantity, 4 serial number, 5 reason.
    ''' </summary>
    Private Sub SetupGrid1()
        GridTableStyle1.MappingName = "WorkOrderTravelerReqInfo"
        GridTableStyle1.AlternatingBackColor = Color.FromName(CurrentAlternatingBackColor)
        'Create text box columns
        Dim TextCol1 As New DataGridTextBoxColumn
        Dim TextCol2 As New DataGridTextBoxColumn
        Dim TextCol3 As New DataGridTextBoxColumn
        Dim TextCol4 As New DataGridTextBoxColumn
        Dim TextCol5 As New DataGridTextBoxColumn
        Dim TextCol6 As New DataGridTextBoxColumn
        With TextCol1
            .MappingName = "StockNum"
            .HeaderText = "Stock #"
            .Width = 140
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With TextCol2
            .MappingName = "ManfPartNum"
            .HeaderText = "Manf Part #"
            .Width = 255
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
        End With
        With TextCol3
            .MappingName = "PartDescription"
            .HeaderText = "Part Name"
            .Width = 400
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With TextCol4
            .MappingName = "QtyReq"
            .HeaderText = "Qty."
            .Width = 50
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
            ' Shows quantities with digit grouping, so 1234 is displayed as 1,234.
            .Format = "###,###,###,##0"
        End With
        With TextCol5
            .MappingName = "PartSerialNumber"
            .HeaderText = ""
            ' Zero width hides the serial number column, but handlers still read it as column 4 to
            ' tell serialized parts apart.
            .Width = 0
            .Alignment = HorizontalAlignment.Right
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With TextCol6
            .MappingName = "Reason"
            .HeaderText = ""
            ' Hidden Reason column, read as column 5 to fill PartInfoLbl when a row is selected.
            .Width = 0
            .Alignment = HorizontalAlignment.Right
            .NullText = ""
            .TextBox.Enabled = False
        End With
        ' Any exception from adding the columns or the style is ignored. The grid then keeps
        ' whatever was added before the failure.
        Try
            With GridTableStyle1.GridColumnStyles
                .Add(TextCol1)
                .Add(TextCol2)
                .Add(TextCol3)
                .Add(TextCol4)
                .Add(TextCol5)
                .Add(TextCol6)
            End With
        Catch ex As Exception

        End Try
        Try
            DBGrid1.TableStyles.Add(GridTableStyle1)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DisplayGrid1()
        WOReqDt.DefaultView.AllowNew = False ' read-only list: no new row (Mono's DataGrid throws on focus when empty)
        With DBGrid1
            .DataSource = WOReqDt
            ' PartInfoLbl is cleared first, so an empty table or a null Reason leaves no old text.
            PartInfoLbl.Text = ""
            If WOReqDt.Rows.Count > 0 Then
                ' After expanding the rows, the label is filled from row 0's Reason. This matches
                ' the row the grid starts on, before any cell change event sets it.
                ExpandAllRows(DBGrid1)
                .NavigateTo(0, "WorkOrderTravelerItems")
                If CheckNull(WOReqDt.Rows(0).Item("Reason")) = False Then
                    PartInfoLbl.Text = CStr(WOReqDt.Rows(0).Item("Reason"))
                End If
            End If
        End With
    End Sub

    Private Sub RequisitionCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RequisitionCmd.Click
        Dim R As MsgBoxResult
        ' The same closed-traveler and user-name checks come before every change on this form.
        If NeedToClearFlag = True Then
            R = MsgBox("Work Order Traveler Is Closed", MsgBoxStyle.Critical, "Cannot Process")
            Exit Sub
        End If
        If Len(Trim(LoginUserNameDrop2.Text)) = 0 Then
            R = MsgBox("Please Select a User Name", MsgBoxStyle.Critical, "Information Required")
            LoginUserNameDrop2.Focus()
            Exit Sub
        End If
        ' Option 1 is set here and option 2 in AddNonReqPart. The user name, build order number
        ' and ship-to text are passed to the requisition dialog through these globals.
        GlobalPurchaseReportDateRangeOpt = 1
        GlobalPurchaseReportOptStr = LoginUserNameDrop2.Text
        GlobalPurchaseReportNum = GlobalBuildOrderNum
        ' Keeps only the first 40 characters. For example, a 55-character address passes its first
        ' 40, and a shorter one passes unchanged.
        GlobalPurchaseReportSupplier = Microsoft.VisualBasic.Left(GlobalDropShipAddress, 40)
        Me.Cursor = Cursors.WaitCursor
        ' R1Form is Nothing at this point, so the first ShowDialog raises an exception. The Catch
        ' then creates and shows a new RequisitionFrm, and that is the path that opens the dialog.
        Dim R1Form As RequisitionFrm
        Try
            R1Form.ShowDialog()
        Catch ex As Exception
            R1Form = New RequisitionFrm
            R1Form.ShowDialog()
        End Try
        Try
            R1Form = Nothing
        Catch ex As Exception

        End Try
        Me.Cursor = Cursors.Default
        ' After the dialog closes the flag is reset and the grid is reloaded, so parts
        ' requisitioned in the dialog appear.
        NeedToClearFlag = False
        GetAndDisplayReqInfo()
    End Sub

    Private Sub AddNonReqPart_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddNonReqPart.Click
        Dim ReqObject As New RequisitionInfo
        Dim GetNewStockNumFrmObject As GetNewStockNumFrm
        Dim R As MsgBoxResult
        If NeedToClearFlag = True Then
            R = MsgBox("Work Order Traveler Is Closed", MsgBoxStyle.Critical, "Cannot Process")
            Exit Sub
        End If
        If Len(Trim(LoginUserNameDrop2.Text)) = 0 Then
            R = MsgBox("Please Select a User Name", MsgBoxStyle.Critical, "Information Required")
            LoginUserNameDrop2.Focus()
            Exit Sub
        End If
        ' Option 2 is what this path sets before showing the stock number dialog, unlike the value
        ' 1 set by RequisitionCmd.
        GlobalPurchaseReportDateRangeOpt = 2
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Same pattern as RequisitionCmd: the variable starts as Nothing, so the Catch branch
            ' creates and shows the dialog.
            GetNewStockNumFrmObject.ShowDialog()
        Catch ex As Exception
            GetNewStockNumFrmObject = New GetNewStockNumFrm
            GetNewStockNumFrmObject.ShowDialog()
        End Try
        Try
            GetNewStockNumFrmObject = Nothing
        Catch ex As Exception

        End Try
        Me.Cursor = Cursors.Default
        ' When the dialog leaves CancelFlag set, the flag is reset and nothing is logged.
        If CancelFlag = True Then
            CancelFlag = False
            Exit Sub
        End If
        ' Logs the part from the Global values left after the dialog closes. The reason text does
        ' not equal "Requisitioned From Inventory", so remove and edit treat this row as non-stock
        ' and never touch inventory for it.
        ReqObject.LogNonRequisitionTransaction(GlobalStockNum, GlobalBuildOrderNum, _
                                               Microsoft.VisualBasic.Left(GlobalDropShipAddress, 40), _
                                               GlobalManfPartNum, _
                                               LoginUserNameDrop2.Text, _
                                               GlobalPurchaseOrderQty, GlobalSupplierNum, MMAName, GlobalPurchaseUnitCost, GlobalSellPrice, "NOT Requisitioned From Inventory", GlobalPartDescription)
        NeedToClearFlag = False
        GetAndDisplayReqInfo()
    End Sub

    Private Sub DBGrid1_CurrentCellChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DBGrid1.CurrentCellChanged
        ' CurrentRowIndex is -1 when the grid has no current row, for example after binding an
        ' empty table.
        If DBGrid1.CurrentRowIndex = -1 Then
            Exit Sub
        End If
        If CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)) = False Then
            ' The stock number in column 0 is used as the picture file name. A null stock number
            ' hides the picture box instead.
            PictureFilename = CStr(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0))
            Image1.FindImage(PictureBox1, PictureFilename)
        Else
            PictureBox1.Visible = False
        End If
        If CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 5)) = False Then
            ' This label text is the only thing RemoveItemCmd and EditQtyCmd check to decide
            ' whether a part came from stock.
            PartInfoLbl.Text = CStr(DBGrid1.Item(DBGrid1.CurrentRowIndex, 5))
        Else
            PartInfoLbl.Text = ""
        End If

    End Sub

    Private Sub GetAndDisplayReqInfo()
        Dim ds1 As DataSet
        Dim dr1 As DataRow
        Dim rows As DataRowCollection
        Dim ReqObject As New RequisitionInfo
        Dim WOHObject As New WorkOrderTravelerInfo
        Dim InventoryObject As New InventoryInfo
        Dim I As Integer
        ' Fetches the non-requisition records for the current build order. Each record becomes one
        ' grid row, built through the blank table from WorkOrderTravelerInfo.
        NonReqDs = ReqObject.GetNonReqInfo("Account Number", GlobalBuildOrderNum, "Manf Part #", "", "")
        WOReqDt = WOHObject.CreateBlankWorkOrderTravelerReqDT
        rows = WOReqDt.Rows
        If NonReqDs.Tables("NonRequisitionInfo").Rows.Count > 0 Then
            For I = 1 To NonReqDs.Tables("NonRequisitionInfo").Rows.Count
                dr1 = WOReqDt.NewRow
                ' Records with a null StockNum are skipped entirely, so they never appear in the
                ' grid.
                If CheckNull(NonReqDs.Tables("NonRequisitionInfo").Rows(I - 1)("StockNum")) <> True Then
                    dr1.Item("StockNum") = NonReqDs.Tables("NonRequisitionInfo").Rows(I - 1).Item("StockNum")
                    If CheckNull(NonReqDs.Tables("NonRequisitionInfo").Rows(I - 1).Item("ManfPartNum")) <> True Then
                        dr1.Item("ManfPartNum") = NonReqDs.Tables("NonRequisitionInfo").Rows(I - 1).Item("ManfPartNum")
                    End If
                    If CheckNull(NonReqDs.Tables("NonRequisitionInfo").Rows(I - 1).Item("WarehouseNum")) = False Then
                        ' Added Code to handle non-inventory Requisitions that are input by user
                        If NonReqDs.Tables("NonRequisitionInfo").Rows(I - 1).Item("WarehouseNum") = "New" Then
                            If CheckNull(NonReqDs.Tables("NonRequisitionInfo").Rows(I - 1).Item("StockNum")) <> True Then
                                ds1 = InventoryObject.GetInfo(CStr(NonReqDs.Tables("NonRequisitionInfo").Rows(I - 1).Item("StockNum")))
                                If ds1.Tables("Inventory").Rows.Count > 0 Then
                                    If CheckNull(ds1.Tables("Inventory").Rows(0)("PartDescription")) <> True Then
                                        dr1.Item("PartDescription") = ds1.Tables("Inventory").Rows(0)("PartDescription")
                                    End If
                                    If CheckNull(ds1.Tables("Inventory").Rows(0)("PartDateCode")) <> True Then
                                        dr1.Item("PartDateCode") = ds1.Tables("Inventory").Rows(0)("PartDateCode")
                                    End If
                                    If CheckNull(ds1.Tables("Inventory").Rows(0)("Category")) <> True Then
                                        dr1.Item("Category") = ds1.Tables("Inventory").Rows(0)("Category")
                                    End If
                                    If CheckNull(ds1.Tables("Inventory").Rows(0)("SubCategory")) <> True Then
                                        dr1.Item("SubCategory") = ds1.Tables("Inventory").Rows(0)("SubCategory")
                                    End If
                                    If CheckNull(ds1.Tables("Inventory").Rows(0)("UsageLocation")) <> True Then
                                        dr1.Item("UsageLocation") = ds1.Tables("Inventory").Rows(0)("UsageLocation")
                                    End If
                                    If CheckNull(ds1.Tables("Inventory").Rows(0)("OemSellingPrice")) <> True Then
                                        ' The inventory OemSellingPrice is copied into the table's
                                        ' SellingPrice column.
                                        dr1.Item("SellingPrice") = ds1.Tables("Inventory").Rows(0)("OemSellingPrice")
                                    End If
                                End If
                            Else
                                If CheckNull(NonReqDs.Tables("NonRequisitionInfo").Rows(I - 1)("PartDescription")) <> True Then
                                    dr1.Item("PartDescription") = NonReqDs.Tables("NonRequisitionInfo").Rows(I - 1)("PartDescription")
                                End If
                            End If
                        End If
                    End If
                    ' This runs after the inventory lookup and overwrites PartDescription whenever
                    ' the logged record has one. The inventory description only survives when the
                    ' logged description is null.
                    If CheckNull(NonReqDs.Tables("NonRequisitionInfo").Rows(I - 1)("PartDescription")) <> True Then
                        dr1.Item("PartDescription") = NonReqDs.Tables("NonRequisitionInfo").Rows(I - 1)("PartDescription")
                    End If
                    If CheckNull(NonReqDs.Tables("NonRequisitionInfo").Rows(I - 1)("UserName")) <> True Then
                        dr1.Item("UserName") = NonReqDs.Tables("NonRequisitionInfo").Rows(I - 1)("UserName")
                    End If
                    If CheckNull(NonReqDs.Tables("NonRequisitionInfo").Rows(I - 1)("QtyReq")) <> True Then
                        dr1.Item("QtyReq") = NonReqDs.Tables("NonRequisitionInfo").Rows(I - 1)("QtyReq")
                    End If
                    If CheckNull(NonReqDs.Tables("NonRequisitionInfo").Rows(I - 1)("DateReq")) <> True Then
                        dr1.Item("DateReq") = NonReqDs.Tables("NonRequisitionInfo").Rows(I - 1)("DateReq")
                    End If
                    If CheckNull(NonReqDs.Tables("NonRequisitionInfo").Rows(I - 1)("TimeReq")) <> True Then
                        dr1.Item("TimeReq") = NonReqDs.Tables("NonRequisitionInfo").Rows(I - 1)("TimeReq")
                    End If

                    If CheckNull(NonReqDs.Tables("NonRequisitionInfo").Rows(I - 1).Item("Reason")) <> True Then
                        dr1.Item("Reason") = NonReqDs.Tables("NonRequisitionInfo").Rows(I - 1).Item("Reason")
                    End If

                    If CheckNull(NonReqDs.Tables("NonRequisitionInfo").Rows(I - 1).Item("SerialNumber")) <> True Then
                        ' The record's SerialNumber goes into PartSerialNumber, which the grid
                        ' shows as hidden column 4.
                        dr1.Item("PartSerialNumber") = NonReqDs.Tables("NonRequisitionInfo").Rows(I - 1)("SerialNumber")
                    End If
                    ' Only rows that passed the StockNum check reach here.
                    rows.Add(dr1)
                End If
            Next
        End If
        ' Binding happens after all rows are added, so the label and first-row navigation see the
        ' full table.
        DisplayGrid1()
    End Sub

    Private Sub RemoveItemCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RemoveItemCmd.Click
        Dim R As MsgBoxResult
        Dim ReqObject As New RequisitionInfo
        Dim InventoryObject As New InventoryInfo
        Dim SerialNumberObject As New SerialNumberInfo
        If DBGrid1.CurrentRowIndex = -1 Then
            Exit Sub
        End If
        If NeedToClearFlag = True Then
            R = MsgBox("Work Order Traveler Is Closed", MsgBoxStyle.Critical, "Cannot Process")
            Exit Sub
        End If

        ' DefaultButton2 makes No the default, so pressing Enter does not remove the part.
        R = MsgBox("Ok to Remove Manf Part # " & DBGrid1.Item(DBGrid1.CurrentRowIndex, 1), MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Confirm Remove")
        If R = MsgBoxResult.Yes Then
            ' determine if a stock item and if so place back in inventory
            If PartInfoLbl.Text = "Requisitioned From Inventory" Then
                ' The quantity in column 3 is returned to stock in the warehouse named by
                ' WarehouseCmb.Text. The requisition record is then removed, and a serial number
                ' in column 4 is marked as not issued.
                InventoryObject.AddQtyBackToStock(CStr(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)), CInt(DBGrid1.Item(DBGrid1.CurrentRowIndex, 3)), WarehouseCmb.Text)
                ' remove all requisition information associated with this part and build order number
                ReqObject.RemoveRequisitionPartInfo(CStr(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)), GlobalBuildOrderNum)
                If CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 4)) = False Then
                    SerialNumberObject.MarkAsNOTIssued(CStr(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)), CStr(DBGrid1.Item(DBGrid1.CurrentRowIndex, 4)))
                End If
            End If
            ' The non-requisition record is removed for both stock and non-stock rows, keyed by
            ' stock number and build order.
            ReqObject.RemoveNonRequisitionPartInfo(CStr(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)), GlobalBuildOrderNum)
            GetAndDisplayReqInfo()
        End If
    End Sub

    ''' <summary>
    ''' Disposes the form when it closes, so each opening needs a new instance.
    ''' </summary>
    Private Sub WorkOrderTravelerReqFrm_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        Me.Dispose()
    End Sub


    ''' <summary>
    ''' One button with two states, switched by its caption. "Edit Qty" locks the grid and other
    ''' controls and shows the quantity box, and "Done" applies the change and unlocks them.
    ''' </summary>
    Private Sub EditQtyCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EditQtyCmd.Click
        Dim R As MsgBoxResult
        Dim InventoryObject As New InventoryInfo
        Dim StockQtyAvailable As Integer
        Dim ReqObject As New RequisitionInfo
        If DBGrid1.CurrentRowIndex = -1 Then
            Exit Sub
        End If
        If NeedToClearFlag = True Then
            R = MsgBox("Work Order Traveler Is Closed", MsgBoxStyle.Critical, "Cannot Process")
            Exit Sub
        End If
        If EditQtyCmd.Text = "Edit Qty" Then
            EditQtyCmd.Text = "Done"
            RemoveItemCmd.Enabled = False
            DBGrid1.Enabled = False
            ReqFrame.Enabled = False
            QtyLbl.Visible = True
            QtyTxt.Visible = True
            ' A null quantity gives an empty string here, so CInt fails and OldQty falls back to
            ' 0.
            QtyTxt.Text = Convert.ToString(DBGrid1.Item(DBGrid1.CurrentRowIndex, 3))
            Try
                OldQty = CInt(QtyTxt.Text)
            Catch ex As Exception
                OldQty = 0
            End Try
        Else
            If EditQtyCmd.Text = "Done" Then
                ' IsNumeric accepts decimals, and CInt rounds them to even. For example, 2.5 is
                ' saved as 2 and 3.5 as 4.
                If IsNumeric(QtyTxt.Text) = False Then
                    R = MsgBox("Plese Enter a Numeric Number", MsgBoxStyle.Critical, "Information Required")
                    QtyTxt.Focus()
                    Exit Sub
                End If
                Me.Cursor = Cursors.WaitCursor
                ' This label text, set from the selected row's Reason, is what decides whether
                ' stock is adjusted. A row with a null Reason leaves the label empty.
                If PartInfoLbl.Text = "Requisitioned From Inventory" Then
                    ' edit stock information
                    If CInt(QtyTxt.Text) < OldQty Then
                        ' A lower quantity returns the difference to stock. For example, going
                        ' from 10 to 6 returns 4, then both records are set to 6.
                        InventoryObject.AddQtyBackToStock(CStr(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)), OldQty - CInt(QtyTxt.Text), WarehouseCmb.Text)
                        ReqObject.EditRequisitionPartQty(CStr(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)), GlobalBuildOrderNum, CInt(QtyTxt.Text))
                        ReqObject.EditNonRequisitionPartQty(CStr(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)), GlobalBuildOrderNum, CInt(QtyTxt.Text))
                    End If
                    ' When the quantity is unchanged, neither branch runs and nothing is saved,
                    ' but the controls are still restored and the grid reloaded.
                    If CInt(QtyTxt.Text) > OldQty Then
                        ' Serialized parts, those with a serial number in column 4, cannot be
                        ' raised here. The controls are reset to their normal state before leaving
                        ' so the form is not stuck in edit mode.
                        If CheckNull(DBGrid1.Item(DBGrid1.CurrentRowIndex, 4)) = False Then
                            R = MsgBox("This is a Serialized Part" & Chr(13) & _
                                       "You Must Requisition Out More", MsgBoxStyle.Critical, "Cannot Process")

                            RemoveItemCmd.Enabled = True
                            DBGrid1.Enabled = True
                            ReqFrame.Enabled = True
                            QtyLbl.Visible = False
                            QtyTxt.Visible = False
                            EditQtyCmd.Text = "Edit Qty"
                            Me.Cursor = Cursors.Default
                            Exit Sub
                        End If
                        StockQtyAvailable = InventoryObject.GetQtyInStock(CStr(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)), WarehouseCmb.Text)
                        ' A raise is capped at what is in stock. For example, with OldQty 5, a new
                        ' value of 12 and 4 available, 7 exceeds 4, so the value becomes 9 and 4
                        ' are taken.
                        If CInt(QtyTxt.Text) - OldQty > StockQtyAvailable Then
                            R = MsgBox("Insufficient Quantity in Stock" & Chr(13) & _
                                       "Qty in Stock = " & Format(StockQtyAvailable, "###,###,##0"), MsgBoxStyle.Critical, "Quantity Reduced to " & _
                                        Format(OldQty + StockQtyAvailable, "###,###,##0"))
                            QtyTxt.Text = Format(OldQty + StockQtyAvailable, "###,###,##0")
                        End If
                        ' Takes only the difference from stock and then writes the new total to
                        ' both the requisition and non-requisition records.
                        InventoryObject.SubtractQtyFromStock(CStr(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)), CInt(QtyTxt.Text) - OldQty, WarehouseCmb.Text)
                        ReqObject.EditRequisitionPartQty(CStr(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)), GlobalBuildOrderNum, CInt(QtyTxt.Text))
                        ReqObject.EditNonRequisitionPartQty(CStr(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)), GlobalBuildOrderNum, CInt(QtyTxt.Text))
                    End If
                Else
                    ' Not stock information
                    ReqObject.EditNonRequisitionPartQty(CStr(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)), GlobalBuildOrderNum, CInt(QtyTxt.Text))
                End If
                ' The controls are restored and the grid reloaded whether or not stock was
                ' adjusted.
                RemoveItemCmd.Enabled = True
                DBGrid1.Enabled = True
                ReqFrame.Enabled = True
                QtyLbl.Visible = False
                QtyTxt.Visible = False
                EditQtyCmd.Text = "Edit Qty"
                GetAndDisplayReqInfo()
                Me.Cursor = Cursors.Default
            End If
        End If
    End Sub

End Class
