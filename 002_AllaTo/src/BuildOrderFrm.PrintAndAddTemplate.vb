' Prints the current build order and adds work-order templates to it, using the build order number
' held in the shared global state. The print handler reads the build order header and its item
' rows. It turns each yes/no flag into "YES" or "NO" and builds a fixed-width item list. It then
' fills a blank print table, one row per purchase-order line when POs were created, otherwise a
' single header row, and hands that table to the landscape print form through PrintReportName and
' PrintDt. The template handler is a two-click cycle driven by the button caption: the first click
' picks a template and asks for a build quantity, and the second click expands each template row
' into build order items and snapshots, then refreshes the grid.
Partial Public Class BuildOrderFrm
    Inherits System.Windows.Forms.Form

    Private Sub PrintCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintCmd.Click

        ''Write out work order
        Dim BuildOrderInfo1 As New VIC.BuildOrderInfo
        Dim BuildOrderDS As DataSet
        Dim BuildOrderItemsDS As DataSet
        Dim PrintForm As System.Windows.Forms.Form
        Dim tmpDS As DataSet
        Dim ReportSource As DataTable
        Dim InventoryInfo1 As New VIC.InventoryInfo
        Dim TmpCurrentRow As DataRow
        Dim PurchaseInfo1 As New VIC.PurchaseInfo
        PrintForm = New PrintLandscape
        Dim TmpPODs As DataSet
        Dim TempDS As DataSet
        Dim TmpRows As DataRowCollection
        Dim CreateAssyName As String
        Dim CreateAssyNum As String
        Dim CloseBo As String
        Dim BuildComment As String = ""
        Dim BuildDateCreated As DateTime
        Dim BuildOrderItemsDisp As String = ""
        Dim BuildOrderName As String = ""
        Dim BuildOrderWarehouseNum As String = ""
        Dim BuildStart_DueDate As String = ""
        Dim DateShip As DateTime
        Dim DropShipAddress As String = ""
        Dim Emailed As String = ""
        Dim IncludeSubAssemblies As String
        Dim InvoiceNum As String
        Dim ItemQty As Integer
        Dim CreateQty As String
        Dim ManfPartNum As String = ""
        Dim OffsetDays As Integer
        Dim CreateOffsetDays As String
        Dim PaidInFull As String = ""
        Dim PartDescription As String
        Dim ItemDate As DateTime
        Dim PONum As String = ""
        Dim POPreFix As String = ""
        Dim POsCreated As String
        Dim PoTotalCost As Single
        Dim Qty As Integer
        Dim StockNum As String = ""
        Dim SubtractQtyInStock As String
        Dim SupplierName As String = ""
        Dim Taxable As String
        Dim TotalCost As String
        Dim TotalSalesTax As Single
        Dim UnitCost As Single
        Dim UseLeadTime As String
        Dim UseOffsetDays As String
        Dim VendorInternalPartNum As String = ""

        ''Exit if selected row is not visible
        If BOItemDataGrid.Visible = False Then
            Exit Sub
        End If

        ' -1 means the grid has no current row, so there is nothing selected to print.
        If BOItemDataGrid.CurrentRowIndex = -1 Then
            Exit Sub
        End If
        BuildOrderDS = BuildOrderInfo1.GetBuildOrderInfo(GlobalS.GlobalBuildOrderNum)
        If BuildOrderDS.Tables("BuildOrder").Rows.Count = 0 Then
            Exit Sub
        End If
        ' From here on the method runs to its end without early exits, so the cursor is always
        ' reset at the bottom.
        Me.Cursor = Cursors.WaitCursor
        ' Header fields that CheckNull flags keep their declared defaults, mostly empty strings,
        ' so the report gets blanks rather than nulls.
        If CheckNull(BuildOrderDS.Tables("BuildOrder").Rows(0)("BuildOrderName")) = False Then
            BuildOrderName = BuildOrderDS.Tables("BuildOrder").Rows(0)("BuildOrderName")
        End If
        If CheckNull(BuildOrderDS.Tables("BuildOrder").Rows(0)("BuildDateCreated")) = False Then
            BuildDateCreated = BuildOrderDS.Tables("BuildOrder").Rows(0)("BuildDateCreated")
        End If
        If CheckNull(BuildOrderDS.Tables("BuildOrder").Rows(0)("BuildStart_DueDate")) = False Then
            ' The start/due date is stored as preformatted text in ComputerDateFormat, while
            ' BuildDateCreated stays a DateTime.
            BuildStart_DueDate = Format(BuildOrderDS.Tables("BuildOrder").Rows(0)("BuildStart_DueDate"), ComputerDateFormat)
        End If
        If CheckNull(BuildOrderDS.Tables("BuildOrder").Rows(0)("POPreFix")) = False Then
            POPreFix = BuildOrderDS.Tables("BuildOrder").Rows(0)("POPreFix")
        End If
        ' The boolean columns are read without a CheckNull test and become the literal strings
        ' "YES"/"NO" that the report prints; POsCreated and UseOffsetDays are tested again below
        ' by comparing these strings.
        If BuildOrderDS.Tables("BuildOrder").Rows(0)("POsCreated") = True Then
            POsCreated = "YES"
        Else
            POsCreated = "NO"
        End If
        If CheckNull(BuildOrderDS.Tables("BuildOrder").Rows(0)("BuildComment")) = False Then
            BuildComment = BuildOrderDS.Tables("BuildOrder").Rows(0)("BuildComment")
        End If
        If BuildOrderDS.Tables("BuildOrder").Rows(0)("UseOffsetDays") = True Then
            UseOffsetDays = "YES"
        Else
            UseOffsetDays = "NO"
        End If
        If BuildOrderDS.Tables("BuildOrder").Rows(0)("UseLeadTime") = True Then
            UseLeadTime = "YES"
        Else
            UseLeadTime = "NO"
        End If
        If BuildOrderDS.Tables("BuildOrder").Rows(0)("SubtractQtyInStock") = True Then
            SubtractQtyInStock = "YES"
        Else
            SubtractQtyInStock = "NO"
        End If
        If BuildOrderDS.Tables("BuildOrder").Rows(0)("IncludeSubAssemblies") = True Then
            IncludeSubAssemblies = "YES"
        Else
            IncludeSubAssemblies = "NO"
        End If
        If CheckNull(BuildOrderDS.Tables("BuildOrder").Rows(0)("BuildOrderWarehouseNum")) = False Then
            BuildOrderWarehouseNum = BuildOrderDS.Tables("BuildOrder").Rows(0)("BuildOrderWarehouseNum")
        End If
        If CheckNull(BuildOrderDS.Tables("BuildOrder").Rows(0)("DropShipAddress")) = False Then
            DropShipAddress = BuildOrderDS.Tables("BuildOrder").Rows(0)("DropShipAddress")
        End If
        If BuildOrderDS.Tables("BuildOrder").Rows(0)("BOClosed") = True Then
            CloseBo = "YES"
        Else
            CloseBo = "NO"
        End If
        BuildOrderItemsDS = BuildOrderInfo1.GetBuildOrderItemsInfo(GlobalS.GlobalBuildOrderNum)
        Dim w As Integer
        Dim POCount As Integer
        ' The progress bar measures item rows here and is reused for the purchase-order loop below
        ' with a new Maximum.
        If BuildOrderItemsDS.Tables("BuildOrderItems").Rows.Count > 0 Then
            ProgressBar1.Maximum = BuildOrderItemsDS.Tables("BuildOrderItems").Rows.Count
            ProgressBar1.Visible = True
            BuildOrderItemsDisp = "" 'Start with an empty build order items list.

            ' The loop index runs 1-based, so each row access subtracts one.
            For w = 1 To BuildOrderItemsDS.Tables("BuildOrderItems").Rows.Count
                ProgressBar1.Value = w
                If CheckNull(BuildOrderItemsDS.Tables("BuildOrderItems").Rows(w - 1)("AssemblyNum")) = False Then
                    CreateAssyNum = BuildOrderItemsDS.Tables("BuildOrderItems").Rows(w - 1)("AssemblyNum")

                Else
                    CreateAssyNum = ""

                End If
                If CheckNull(BuildOrderItemsDS.Tables("BuildOrderItems").Rows(w - 1)("AssemblyName")) = False Then
                    CreateAssyName = BuildOrderItemsDS.Tables("BuildOrderItems").Rows(w - 1)("AssemblyName")

                Else
                    CreateAssyName = ""

                End If
                ItemQty = BuildOrderItemsDS.Tables("BuildOrderItems").Rows(w - 1)("ItemQty")
                OffsetDays = BuildOrderItemsDS.Tables("BuildOrderItems").Rows(w - 1)("OffsetDays")
                ' Quantities are shown with thousands separators, e.g. 1500 formats as "1,500".
                CreateQty = Format(ItemQty, "###,###,##0")
                CreateOffsetDays = Format(OffsetDays, "###,###,##0")

                ' Each item becomes one text line ended by vbCr, with columns padded by spaces.
                ' For example, qty "1,500" has 5 characters, so 7 spaces follow it to fill 12. The
                ' assembly number is padded to 25. The offset-days column appears only when the
                ' build order uses offset days.
                If UseOffsetDays = "YES" Then
                    BuildOrderItemsDisp = BuildOrderItemsDisp + "Qty = " + CreateQty + Space(12 - Len(Trim(CreateQty))) + " Offset Days = " + CreateOffsetDays + Space((12 - Len(Trim(CreateOffsetDays)))) + " " + CreateAssyNum + Space((25 - Len(Trim(CreateAssyNum)))) + "  " + CreateAssyName + vbCr
                Else
                    BuildOrderItemsDisp = BuildOrderItemsDisp + "Qty = " + CreateQty + Space(12 - Len(Trim(CreateQty))) + " " + CreateAssyNum + Space(25 - Len(Trim(CreateAssyNum))) + "  " + CreateAssyName + vbCr
                End If

            Next
        End If
        'Write out work order purchasing information
        ReportSource = BuildOrderInfo1.CreateBlankBuildOrderPrintDT
        TmpRows = ReportSource.Rows
        ' With POs created, every purchase-order line becomes its own report row carrying the full
        ' build header and item list. If no matching POs are found, the table stays empty.
        If POsCreated = "YES" Then
            ' The POs for this build order are found by its POPreFix. The report type 4 and the
            ' other fixed arguments are passed through as they stand.
            TmpPODs = PurchaseInfo1.GetPurchaseReportInfo(4, 0, Format(Now, ComputerDateFormat), Format(Now, ComputerDateFormat), "", "", "", POPreFix, 0, "")
            If TmpPODs.Tables("Purchase").Rows.Count > 0 Then
                ProgressBar1.Maximum = TmpPODs.Tables("Purchase").Rows.Count
                ProgressBar1.Visible = True
                For w = 1 To TmpPODs.Tables("Purchase").Rows.Count
                    ProgressBar1.Value = w
                    ' Each PO found by the report query is reloaded by its PONum to get all of its
                    ' lines.
                    TempDS = PurchaseInfo1.GetPurchaseInfo(TmpPODs.Tables("Purchase").Rows(w - 1)("PONum"), "PONum", "")
                    For POCount = 1 To TempDS.Tables("Purchase").Rows.Count
                        ' Only PartDescription and InvoiceNum are cleared for each line; the other
                        ' line fields keep the previous line's value when the current column is
                        ' null.
                        PartDescription = ""
                        InvoiceNum = ""
                        If CheckNull(TempDS.Tables("Purchase").Rows(POCount - 1)("PONum")) = False Then
                            PONum = TempDS.Tables("Purchase").Rows(POCount - 1)("PONum")

                        End If
                        If CheckNull(TempDS.Tables("Purchase").Rows(POCount - 1)("SupplierName")) = False Then
                            SupplierName = TempDS.Tables("Purchase").Rows(POCount - 1)("SupplierName")

                        End If
                        If CheckNull(TempDS.Tables("Purchase").Rows(POCount - 1)("PoDate")) = False Then
                            ItemDate = TempDS.Tables("Purchase").Rows(POCount - 1)("PoDate")

                        End If
                        If CheckNull(TempDS.Tables("Purchase").Rows(POCount - 1)("StockNum")) = False Then
                            StockNum = TempDS.Tables("Purchase").Rows(POCount - 1)("StockNum")

                        End If
                        If CheckNull(TempDS.Tables("Purchase").Rows(POCount - 1)("ManfPartNum")) = False Then
                            ManfPartNum = TempDS.Tables("Purchase").Rows(POCount - 1)("ManfPartNum")

                        End If
                        If CheckNull(TempDS.Tables("Purchase").Rows(POCount - 1)("PartDescription")) = False Then
                            PartDescription = TempDS.Tables("Purchase").Rows(POCount - 1)("PartDescription")

                        End If
                        If CheckNull(TempDS.Tables("Purchase").Rows(POCount - 1)("DateShip")) = False Then
                            DateShip = TempDS.Tables("Purchase").Rows(POCount - 1)("DateShip")

                        End If
                        If CheckNull(TempDS.Tables("Purchase").Rows(POCount - 1)("VendorInternalPartNum")) = False Then
                            VendorInternalPartNum = TempDS.Tables("Purchase").Rows(POCount - 1)("VendorInternalPartNum")

                        End If
                        UnitCost = TempDS.Tables("Purchase").Rows(POCount - 1)("UnitCost")

                        Qty = TempDS.Tables("Purchase").Rows(POCount - 1)("Qty")
                        If TempDS.Tables("Purchase").Rows(POCount - 1)("Taxable") = True Then
                            Taxable = "YES"
                        Else
                            Taxable = "NO"
                        End If
                        TotalCost = TempDS.Tables("Purchase").Rows(POCount - 1)("TotalCost")
                        ' The PO totals, invoice number and paid/emailed flags come from
                        ' GetPoLastItemNum and are fetched again for every line, so each line of
                        ' the same PO repeats the same totals.
                        tmpDS = PurchaseInfo1.GetPoLastItemNum(TmpPODs.Tables("Purchase").Rows(w - 1)("PONum"))
                        If tmpDS.Tables("PoLastItemNum").Rows.Count > 0 Then
                            PoTotalCost = tmpDS.Tables("PoLastItemNum").Rows(0)("PoTotalCost")
                            TotalSalesTax = tmpDS.Tables("PoLastItemNum").Rows(0)("TotalSalesTax")

                            ' If the PO has no PoLastItemNum row, the totals and flags keep
                            ' whatever values the previous PO line set.
                            If CheckNull(tmpDS.Tables("PoLastItemNum").Rows(0)("InvoiceNum")) = False Then InvoiceNum = tmpDS.Tables("PoLastItemNum").Rows(0)("InvoiceNum")

                            If tmpDS.Tables("PoLastItemNum").Rows(0)("PaidInFull") = True Then
                                PaidInFull = "YES"
                            Else
                                PaidInFull = "NO"

                            End If
                            If tmpDS.Tables("PoLastItemNum").Rows(0)("Emailed") = True Then
                                Emailed = "YES"
                            Else
                                Emailed = "NO"

                            End If
                        End If
                        TmpCurrentRow = ReportSource.NewRow
                        TmpCurrentRow("BuildOrderNum") = GlobalS.GlobalBuildOrderNum
                        TmpCurrentRow("BuildOrderName") = BuildOrderName
                        TmpCurrentRow("BuildDateCreated") = BuildDateCreated
                        TmpCurrentRow("BuildStart_DueDate") = BuildStart_DueDate
                        TmpCurrentRow("POPreFix") = POPreFix
                        TmpCurrentRow("POsCreated") = POsCreated
                        TmpCurrentRow("BuildComment") = BuildComment
                        TmpCurrentRow("UseOffsetDays") = UseOffsetDays
                        TmpCurrentRow("UseLeadTime") = UseLeadTime
                        TmpCurrentRow("SubtractQtyInStock") = SubtractQtyInStock
                        TmpCurrentRow("IncludeSubAssemblies") = IncludeSubAssemblies
                        TmpCurrentRow("BuildOrderWarehouseNum") = BuildOrderWarehouseNum
                        TmpCurrentRow("DropShipAddress") = DropShipAddress
                        TmpCurrentRow("BOClosed") = CloseBo
                        TmpCurrentRow("PONum") = PONum
                        TmpCurrentRow("SupplierName") = SupplierName
                        TmpCurrentRow("PoDate") = ItemDate
                        TmpCurrentRow("StockNum") = StockNum
                        TmpCurrentRow("ManfPartNum") = ManfPartNum
                        TmpCurrentRow("PartDescription") = PartDescription
                        TmpCurrentRow("UnitCost") = UnitCost
                        TmpCurrentRow("Qty") = Qty
                        TmpCurrentRow("TotalCost") = TotalCost
                        TmpCurrentRow("PoTotalCost") = PoTotalCost
                        TmpCurrentRow("InvoiceNum") = InvoiceNum
                        TmpCurrentRow("PaidInFull") = PaidInFull
                        TmpCurrentRow("Emailed") = Emailed
                        TmpCurrentRow("BuildOrderItemsDisp") = BuildOrderItemsDisp
                        TmpCurrentRow("TotalSalesTax") = TotalSalesTax
                        TmpCurrentRow("DateShip") = DateShip
                        TmpCurrentRow("VendorInternalPartNum") = VendorInternalPartNum
                        TmpRows.Add(TmpCurrentRow)
                    Next
                Next
            End If
        Else

            ' Without POs a single row holds only the build header and item list; the purchase
            ' columns are left unset.
            TmpCurrentRow = ReportSource.NewRow()
            TmpCurrentRow("BuildOrderNum") = GlobalS.GlobalBuildOrderNum
            TmpCurrentRow("BuildOrderName") = BuildOrderName
            TmpCurrentRow("BuildDateCreated") = BuildDateCreated
            TmpCurrentRow("BuildStart_DueDate") = BuildStart_DueDate
            TmpCurrentRow("POPreFix") = POPreFix
            TmpCurrentRow("POsCreated") = POsCreated
            TmpCurrentRow("BuildComment") = BuildComment
            TmpCurrentRow("UseOffsetDays") = UseOffsetDays
            TmpCurrentRow("UseLeadTime") = UseLeadTime
            TmpCurrentRow("SubtractQtyInStock") = SubtractQtyInStock
            TmpCurrentRow("IncludeSubAssemblies") = IncludeSubAssemblies
            TmpCurrentRow("BuildOrderWarehouseNum") = BuildOrderWarehouseNum
            TmpCurrentRow("DropShipAddress") = DropShipAddress
            TmpCurrentRow("BOClosed") = CloseBo
            TmpCurrentRow("BuildOrderItemsDisp") = BuildOrderItemsDisp
            TmpRows.Add(TmpCurrentRow)
        End If

        ' AcceptChanges marks the added rows as unchanged before the table is passed to the
        ' report.
        ReportSource.AcceptChanges()
        ' PrintReportName and PrintDt must both be set before Show, because the print form is
        ' given the report name and data only through them.
        PrintReportName = "BuildOrderRpt.rpt"
        PrintDt = ReportSource
        PrintForm.Show()

        Me.Cursor = Cursors.Default
        ' The progress bar is hidden after both loops, whichever branch ran.
        ProgressBar1.Visible = False
    End Sub

    ''' <summary>
    ''' Help requests on this form open the build-order help page through gotoweb.
    ''' </summary>
    Private Sub BuildOrderFrm_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        gotoweb("http://www.inventory-help.example/HtmlHelpFiles/Inventory-Software-BuildOrder.htm")
    End Sub
    ''' <summary>
    ''' The button caption acts as the state: "Get and Add Template" starts the cycle and "Done"
    ''' finishes it, each with a Spanish equivalent, so both language captions must be matched in
    ''' each Case.
    ''' </summary>
    Private Sub AddTemplateCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddTemplateCmd.Click
        Dim WorkOrderTemplate1 As New VIC.WorkOrderTemplate
        Dim WorkOrderTemplateDS As DataSet
        Dim WorkOrderTemplateDisplayFrm As New WorkOrderTemplateDisplayFrm
        Dim BuildOrderInfo1 As New VIC.BuildOrderInfo
        Dim AssyNum As String
        Dim AssyName As String
        Dim AddMultiple As Integer
        Dim BoqTmp As Integer
        Dim TmpMsg As MsgBoxResult
        Dim OffSetDays As Integer
        Dim IsPiecePart As Boolean
        Dim DropShip As Boolean
        Dim v As Integer
        Select Case AddTemplateCmd.Text
            Case "Get and Add Template", "Conseguir y agregar la plantilla"
                Me.Cursor = Cursors.WaitCursor
                ''''Form 1 is the question form
                Try
                    Call WorkOrderTemplateDisplayFrm.ShowDialog()
                Catch ex As System.Exception
                    WorkOrderTemplateDisplayFrm = New WorkOrderTemplateDisplayFrm
                    WorkOrderTemplateDisplayFrm.ShowDialog()
                End Try
                'Code to destroy object
                Try
                    WorkOrderTemplateDisplayFrm = Nothing
                Catch pError As Exception
                End Try
                Me.Cursor = Cursors.Default

                ' DoneFlag is read after the template dialog closes; when it is False the caption
                ' and controls stay unchanged, so the cycle does not start.
                If DoneFlag = False Then
                    Exit Sub
                End If
                ' LanguageFlag 0 selects the English captions and 1 the Spanish ones.
                If LanguageFlag = 0 Then

                    AddTemplateCmd.Text = "Done"
                End If
                If LanguageFlag = 1 Then

                    AddTemplateCmd.Text = "Completo"
                End If
                ' Item editing and assembly search are disabled while waiting for the build
                ' quantity, so the only way forward is the same button in its Done state.
                AddItemCmd.Enabled = False
                EditItemCmd.Enabled = False
                RemoveItemCmd.Enabled = False
                QtyToBuildLbl.Visible = True
                QtyToBuildTxt.Visible = True
                ' The quantity defaults to 1 and is highlighted and made editable so the user can
                ' enter a multiplier.
                QtyToBuildTxt.Text = "1"
                QtyToBuildTxt.BackColor = System.Drawing.ColorTranslator.FromOle(&HC0FFFF)
                QtyToBuildTxt.ReadOnly = False
                AssySearchByFrame.Enabled = False
                SearchAsyLst.Enabled = False
                EnterAsyTxt.Enabled = False
                Frame1.Enabled = False
                QtyToBuildTxt.Focus()
            Case "Done", "Completo"
                ' A non-numeric quantity keeps the button in its Done state so the user can
                ' correct it and click again.
                If IsNumeric((QtyToBuildTxt.Text)) = False Then
                    If LanguageFlag = 0 Then
                        TmpMsg = MsgBox("Please Enter a Numeric Number", MsgBoxStyle.Critical, "Invalid Information")

                    End If
                    If LanguageFlag = 1 Then
                        TmpMsg = MsgBox("Debe ser un valor numérico", MsgBoxStyle.Critical, "Información Incorrecta")

                    End If
                    QtyToBuildTxt.Focus()

                    Exit Sub
                End If
                ' The caption is switched back before the template is loaded, so the early exit
                ' below still leaves the button ready to start a new cycle.
                If LanguageFlag = 0 Then

                    AddTemplateCmd.Text = "Get and Add Template"
                End If
                If LanguageFlag = 1 Then

                    AddTemplateCmd.Text = "Conseguir y agregar la plantilla"
                End If


                ' The template is looked up with GlobalMessage as its key.
                WorkOrderTemplateDS = WorkOrderTemplate1.GetWorkOrderTemplateInfo(GlobalMessage)
                ' With no template rows nothing is added, and this returns before the controls are
                ' restored further down.
                If WorkOrderTemplateDS.Tables("WorkOrderTemplate").Rows.Count = 0 Then Exit Sub
                ' The numeric text converts implicitly to Integer, so a value such as "2.5" is
                ' rounded rather than rejected.
                BoqTmp = QtyToBuildTxt.Text
                Me.Cursor = Cursors.WaitCursor
                ' Each template row is added as a build order item whose quantity is the template
                ' Qty times the build quantity, e.g. Qty 3 with a build quantity of 2 gives 6.
                For v = 1 To WorkOrderTemplateDS.Tables("WorkOrderTemplate").Rows.Count
                    AssyName = ""
                    AssyNum = ""

                    AssyNum = WorkOrderTemplateDS.Tables("WorkOrderTemplate").Rows(v - 1)("AssemblyNumber")
                    If CheckNull(WorkOrderTemplateDS.Tables("WorkOrderTemplate").Rows(v - 1)("AssemblyName")) = False Then
                        AssyName = WorkOrderTemplateDS.Tables("WorkOrderTemplate").Rows(v - 1)("AssemblyName")

                    End If
                    AddMultiple = WorkOrderTemplateDS.Tables("WorkOrderTemplate").Rows(v - 1)("Qty")
                    OffSetDays = WorkOrderTemplateDS.Tables("WorkOrderTemplate").Rows(v - 1)("OffsetDays")
                    IsPiecePart = WorkOrderTemplateDS.Tables("WorkOrderTemplate").Rows(v - 1)("IsPiecePart")
                    ' DropShip is used only for piece parts, in the piece snapshot below.
                    DropShip = CType(WorkOrderTemplateDS.Tables("WorkOrderTemplate").Rows(v - 1)("DropShip"), Boolean)
                    BuildOrderInfo1.AddBuildOrderItem(GlobalBuildOrderNum, AssyNum, AssyName, AddMultiple * BoqTmp, True, OffSetDays)
                    ' Assemblies get a BOM snapshot built for the multiplied quantity. Piece parts
                    ' get a piece snapshot that receives the template Qty and the build quantity
                    ' as separate arguments, along with the drop-ship flag.
                    If IsPiecePart = False Then
                        BuildOrderInfo1.CreateBuildOrderBOMSnapShot(GlobalBuildOrderNum, AssyNum, AddMultiple * BoqTmp, True, GlobalBOUseLeadTime, ProgressBar1, OffSetDays, "", "")

                    Else

                        BuildOrderInfo1.CreateBuildOrderPieceSnapShot(GlobalBuildOrderNum, AssyNum, AddMultiple, BoqTmp, True, GlobalBOUseLeadTime, ProgressBar1, OffSetDays, DropShip, "", "")

                    End If
                Next
                ' These steps reverse the locking done by the first click, hiding the quantity box
                ' and making it read-only again.
                AddItemCmd.Enabled = True
                Frame1.Enabled = True
                EditItemCmd.Enabled = True

                RemoveItemCmd.Enabled = True
                QtyToBuildLbl.Visible = False
                QtyToBuildTxt.Visible = False
                QtyToBuildTxt.BackColor = System.Drawing.SystemColors.Window
                QtyToBuildTxt.ReadOnly = True
                AssySearchByFrame.Enabled = True
                SearchAsyLst.Enabled = True
                EnterAsyTxt.Enabled = True
                ProgressBar1.Visible = False
                Me.Cursor = Cursors.Default
                ' The item data set is reloaded from the build order before the grid is redrawn,
                ' so the grid shows the rows just added.
                CurrentBuildOrderItemsDS = BuildOrderInfo1.GetBuildOrderItemsInfo(GlobalBuildOrderNum)
                Call DisplayBOItemDataGrid()

        End Select

    End Sub
End Class
