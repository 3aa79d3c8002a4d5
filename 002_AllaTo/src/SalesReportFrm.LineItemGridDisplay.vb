' Shows the line items of the sale selected in the upper grid and keeps the summary and detail
' labels in step with both grids. Moving to a row in DBGrid1 fills the shipping, tax, cost,
' invoice and gross-profit fields from the SalesInfo lookups, loads that order's lines into
' SalesDetailDs and calls SetupGrid10. SetupGrid10 styles DBGrid2 over SalesDetailDs and sums Qty
' times UnitPrice. Depending on GlobalPurchaseReportOpt, it may also move the lower grid's current
' row to a matching line. DisplayGrid2Info then fills the per-line labels from DBGrid2's current
' row, and the same path runs again whenever that row changes. SalesDetailDs is the state the
' lower-grid methods share, so it must be loaded before they read it.
Imports AllaTo.PRIDANIA
Imports AllaTo.GlobalS

Partial Friend Class SalesReportFrm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
#End Region
    ''' <summary>
    ''' Runs each time the current cell of the order grid moves. Every value it reads comes from the
    ''' Sales table row at DBGrid1.CurrentRowIndex, so it relies on the grid's row order matching
    ''' the table's row order. The first grid column of that row is the key handed to each SalesInfo
    ''' call.
    ''' </summary>
    Private Sub DBGrid1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DBGrid1.CurrentCellChanged
        Dim SI As New SalesInfo

        ' With no rows there is no current row to index, so the branch at the bottom blanks the
        ' totals instead.
        If SalesDs.Tables("Sales").Rows.Count > 0 Then

            ' This pattern groups thousands and always keeps two decimals, so 1234.5 shows as
            ' 1,234.50 and 0 shows as 0.00.
            TotalShippingCostLbl.Text = Format(SalesDs.Tables("Sales").Rows(DBGrid1.CurrentRowIndex)("ShippingCost"), "###,###,##0.00")

            ' Marking runs before the summary fetch below, so any change it writes is already in
            ' place when AllItemsIssued is read.
            If WebShoppingCartFlag = 1 Then
                SI.CheckAndMarkAllItemsIssued(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0))
            End If
            ' Only the first row of SalesLastItemNum is used. If the lookup returns no rows, the
            ' gross-profit, invoice, paid, tax and cost fields keep whatever the previously
            ' selected order put there.
            Dim GrossProfitDs As DataSet = SI.GetSOLastItemNumInfo(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0))
            If GrossProfitDs.Tables("SalesLastItemNum").Rows.Count > 0 Then

                ' A null gross profit becomes an empty box rather than going through Format.
                If Not CheckNull(GrossProfitDs.Tables("SalesLastItemNum").Rows(0)("TotalGrossProfit")) Then
                    TotalGrossProfitTxt.Text = Format(GrossProfitDs.Tables("SalesLastItemNum").Rows(0)("TotalGrossProfit"), "###,###,##0.00")
                Else
                    TotalGrossProfitTxt.Text = ""
                End If
                ' The invoice number is copied as it is, with no formatting, and a null shows as
                ' an empty box.
                If Not CheckNull(GrossProfitDs.Tables("SalesLastItemNum").Rows(0)("InvoiceNum")) Then
                    InvoiceNumTxt.Text = GrossProfitDs.Tables("SalesLastItemNum").Rows(0)("InvoiceNum")
                Else
                    InvoiceNumTxt.Text = ""
                End If

                ' PaidInFull goes straight into the check box, and the box's state then drives the
                ' colour of the invoice area.
                PaidInFullChk.Checked = GrossProfitDs.Tables("SalesLastItemNum").Rows(0)("PaidInFull")
                ' The four controls always change together: green for a paid order and dark gray
                ' otherwise, so a paid invoice stands out.
                If PaidInFullChk.Checked Then
                    InvoiceNumLbl.BackColor = Color.MediumSeaGreen
                    InvoicePanel.BackColor = Color.MediumSeaGreen
                    PaidInfullLbl.BackColor = Color.MediumSeaGreen
                    PaidInFullChk.BackColor = Color.MediumSeaGreen
                Else
                    InvoiceNumLbl.BackColor = Color.DarkGray
                    InvoicePanel.BackColor = Color.DarkGray
                    PaidInfullLbl.BackColor = Color.DarkGray
                    PaidInFullChk.BackColor = Color.DarkGray

                End If

                ' Tax and sales-order cost use the same two-decimal pattern as shipping, so 87.3
                ' shows as 87.30.
                ToTalSalesTaxLbl.Text = Format(GrossProfitDs.Tables("SalesLastItemNum").Rows(0)("TotalSalesTax"), "###,###,##0.00")
                TotalPOCost.Text = Format((GrossProfitDs.Tables("SalesLastItemNum").Rows(0)("SalesOrderTotalCost")), "###,###,##0.00")

                ' The issued-status labels are made visible only in shopping-cart mode; otherwise
                ' they are left as they were.
                If WebShoppingCartFlag = 1 Then
                    AllItemsIssuedLbl.Visible = True
                    AllItemsIssuedLbl1.Visible = True

                    ' A True value gives a green "True", and anything else gives a red "False".
                    If GrossProfitDs.Tables("SalesLastItemNum").Rows(0)("AllItemsIssued") = True Then
                        AllItemsIssuedLbl.Text = "True"
                        AllItemsIssuedLbl.ForeColor = Color.Green
                    Else
                        AllItemsIssuedLbl.Text = "False"
                        AllItemsIssuedLbl.ForeColor = Color.Red
                    End If
                End If

            End If
            ' The line items are reloaded on every row change, using the first-column value and
            ' the "SoNum" selector. SetupGrid10 must follow so that DBGrid2 binds to the newly
            ' loaded table.
            SalesDetailDs = SI.GetSalesInfo(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0), "SoNum", "")


            ' Runs even when the summary lookup above returned no rows, so the line-item grid
            ' still refreshes.
            SetupGrid10()
        Else
            TotalGrossProfitTxt.Text = "" 'Should not ever fall into here
            AllItemsIssuedLbl.Text = ""
            TotalShippingCostLbl.Text = ""
            ToTalSalesTaxLbl.Text = ""
            TotalPOCost.Text = ""
            ' Hiding GroupBox2 takes the per-line detail panel out of view when there is no order
            ' to show.
            GroupBox2.Visible = False

        End If

    End Sub
    ''' <summary>
    ''' Rebuilds DBGrid2's column layout, binds the grid to SalesDetailDs and, when there are lines,
    ''' totals them and picks a current row according to GlobalPurchaseReportOpt. It then fills the
    ''' detail labels and loads the photo for the current line from the grid's first column.
    ''' SalesDetailDs must already hold a "Sales" table.
    ''' </summary>
    Private Sub SetupGrid10()
        Dim LineItemsCost As Double

        Dim VI As New ViewImage
        Dim ItemIssuedCheck As Boolean = False

        Try
            ' The removal is tried on DBGrid1's style collection, and any exception is discarded
            ' so that a missing style does not stop the rebuild.
            DBGrid1.TableStyles.Remove(GridTableStyle10)
        Catch ERR As Exception
        End Try

        ' The mapping name must match the bound table's name, "Sales", for the grid to apply this
        ' style.
        GridTableStyle10.MappingName = "Sales"

        ' CurrentAlternatingBackColor holds a colour name, and Color.FromName turns it into the
        ' banding colour used for every other row.
        GridTableStyle10.AlternatingBackColor = Color.FromName(CurrentAlternatingBackColor)

        ' New column objects are created on every call, eight in all, one for each column mapped
        ' below.
        Dim StockNumColumn As New DataGridTextBoxColumn()
        Dim ManfPartNumColumn As New DataGridTextBoxColumn()
        Dim PartDescriptionColumn As New DataGridTextBoxColumn()
        Dim QtyColumn As New DataGridTextBoxColumn()
        Dim UnitPriceColumn As New DataGridTextBoxColumn()
        Dim DropShipItemColumn As New DataGridTextBoxColumn()
        Dim DropShipAddressColumn As New DataGridTextBoxColumn()
        Dim AutoNumberColumn As New DataGridTextBoxColumn()


        ' Every column disables its TextBox, which keeps the cells from being edited and makes the
        ' grid display-only. Where NullText is empty, DBNull shows as a blank cell.
        With StockNumColumn
            .MappingName = "StockNum"
            .HeaderText = "Stock #"
            .Width = 125
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With

        With ManfPartNumColumn
            .MappingName = "ManfPartNum"
            .HeaderText = "Manf Part #"
            .Width = 200
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
        End With

        With PartDescriptionColumn
            .MappingName = "PartDescription"
            .HeaderText = "Description"
            .Width = 285
            .Alignment = HorizontalAlignment.Left
            .TextBox.Enabled = False
        End With

        With QtyColumn
            .MappingName = "Qty"
            .HeaderText = "Qty"
            .Width = 50
            .Alignment = HorizontalAlignment.Right
            .NullText = ""
            .TextBox.Enabled = False
            ' Whole numbers get thousands grouping, so 12000 shows as 12,000.
            .Format = "###,###,###,##0"
        End With


        With UnitPriceColumn
            .MappingName = "UnitPrice"
            .HeaderText = "Unit Price_"
            .Width = 60
            .Alignment = HorizontalAlignment.Right
            .NullText = ""
            .TextBox.Enabled = False
            .Format = "###,###,###,##0.00"
        End With


        ' Both drop-ship columns are sized to zero, and so hidden, unless
        ' SalesShipToOtherLineItemFlag is 1. Their data stays bound either way.
        With DropShipItemColumn
            .MappingName = "DropShipItem"
            .HeaderText = "DropShip"
            If SalesShipToOtherLineItemFlag = 1 Then
                .Width = 40
            Else
                .Width = 0
            End If
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With
        With DropShipAddressColumn
            .MappingName = "DropShipAddress"
            .HeaderText = "Drop Ship Address"
            If SalesShipToOtherLineItemFlag = 1 Then
                .Width = 500
            Else
                .Width = 0
            End If
            .Alignment = HorizontalAlignment.Left
            .NullText = ""
            .TextBox.Enabled = False
        End With


        ' A zero width keeps AutoNumber bound but out of sight.
        With AutoNumberColumn
            .MappingName = "AutoNumber"
            .HeaderText = ""
            .Width = 0
            .Alignment = HorizontalAlignment.Right
            .NullText = ""
            .TextBox.Enabled = False
            .Format = "###,###,###,##0.00"
        End With

        ' Any exception while adding the columns is caught and dropped, and the method goes on to
        ' bind the grid.
        Try
            With GridTableStyle10.GridColumnStyles
                .Add(StockNumColumn)
                .Add(ManfPartNumColumn)
                .Add(PartDescriptionColumn)
                .Add(QtyColumn)
                .Add(UnitPriceColumn)
                .Add(DropShipItemColumn)
                .Add(DropShipAddressColumn)
                .Add(AutoNumberColumn)
            End With

        Catch ERR As Exception

        End Try

        Try
            ' A failure to add the style to DBGrid2 is likewise ignored, and the grid then binds
            ' with whatever styles it already has.
            DBGrid2.TableStyles.Add(GridTableStyle10)
        Catch ERR As Exception

        End Try

        With DBGrid2
            ' Binding to the Sales table of the freshly loaded SalesDetailDs is what makes the new
            ' order's lines appear.
            .DataSource = SalesDetailDs.Tables("Sales")
            ExpandAllRows(DBGrid2)
            Try
                ' NavigateTo follows a relation named Sales from row 0. If that fails, the
                ' exception is dropped and the grid stays on the bound table.
                .NavigateTo(0, "Sales")
            Catch ERR As Exception

            End Try

            .Visible = True
        End With

        ' The total, the row choice, the detail labels, the panel and the photo are handled only
        ' when the order has lines, because each of them reads a current row.
        If SalesDetailDs.Tables("Sales").Rows.Count > 0 Then

            ' Every case computes the same total; the cases differ only in which row, if any,
            ' becomes current. Options 1, 5, 6, 7, 8, 10 and 12 move the row, and the rest leave
            ' it where binding put it. A value outside 1 to 15 matches no case, so the total box
            ' keeps its old text and DisplayGrid2Info is not called.
            Select Case GlobalPurchaseReportOpt
                ' ********************************************************************************************
                ' Find the Item Number and bring it to the top of the list.
                ' ********************************************************************************************


                Case 1


                    ' The total is Qty times UnitPrice summed as a Double, not the TotalPrice
                    ' column. For example, 3 x 2.50 plus 1 x 10.00 gives 17.50. A Double holds
                    ' about fifteen significant digits, so large totals keep the cents.
                    LineItemsCost = 0
                    For x As Integer = 1 To SalesDetailDs.Tables("Sales").Rows.Count
                        LineItemsCost = LineItemsCost + (SalesDetailDs.Tables("Sales").Rows(x - 1)("Qty") * SalesDetailDs.Tables("Sales").Rows(x - 1)("UnitPrice"))
                        ' The loop does not stop at a match, so when several lines share the
                        ' StockNum the last one becomes current. For example, matches at the
                        ' second and fifth lines leave row index 4 selected.
                        If SalesDetailDs.Tables("Sales").Rows(x - 1)("StockNum") = GlobalPurchaseReportNum Then
                            DBGrid2.CurrentRowIndex = x - 1
                        End If
                    Next

                    TotalLineItemsCostTxt.Text = Format(LineItemsCost, "###,###,###,##0.00")

                    DisplayGrid2Info()

                Case 2
                    LineItemsCost = 0
                    For x As Integer = 1 To SalesDetailDs.Tables("Sales").Rows.Count
                        LineItemsCost = LineItemsCost + (SalesDetailDs.Tables("Sales").Rows(x - 1)("Qty") * SalesDetailDs.Tables("Sales").Rows(x - 1)("UnitPrice"))
                    Next
                    TotalLineItemsCostTxt.Text = Format(LineItemsCost, "###,###,###,##0.00")
                    DisplayGrid2Info()
                Case 3

                    LineItemsCost = 0
                    For x As Integer = 1 To SalesDetailDs.Tables("Sales").Rows.Count
                        LineItemsCost = LineItemsCost + (SalesDetailDs.Tables("Sales").Rows(x - 1)("Qty") * SalesDetailDs.Tables("Sales").Rows(x - 1)("UnitPrice"))
                    Next
                    TotalLineItemsCostTxt.Text = Format(LineItemsCost, "###,###,###,##0.00")
                    DisplayGrid2Info()

                Case 4
                    LineItemsCost = 0
                    '' WebGUI is different what does that mean
                    For x As Integer = 1 To SalesDetailDs.Tables("Sales").Rows.Count
                        LineItemsCost = LineItemsCost + (SalesDetailDs.Tables("Sales").Rows(x - 1)("Qty") * SalesDetailDs.Tables("Sales").Rows(x - 1)("UnitPrice"))
                    Next
                    TotalLineItemsCostTxt.Text = Format(LineItemsCost, "###,###,###,##0.00")
                    DisplayGrid2Info()

                Case 5

                    LineItemsCost = 0 ''Special
                    For x As Integer = 1 To SalesDetailDs.Tables("Sales").Rows.Count
                        LineItemsCost = LineItemsCost + (SalesDetailDs.Tables("Sales").Rows(x - 1)("Qty") * SalesDetailDs.Tables("Sales").Rows(x - 1)("UnitPrice"))
                        ' ItemIssuedCheck is False, so this picks the last line not yet issued. If
                        ' every line is issued, the current row is left where binding put it.
                        If SalesDetailDs.Tables("Sales").Rows(x - 1)("ItemIssued") = ItemIssuedCheck Then
                            DBGrid2.CurrentRowIndex = x - 1
                        End If
                    Next
                    TotalLineItemsCostTxt.Text = Format(LineItemsCost, "###,###,###,##0.00")
                    DisplayGrid2Info()

                Case 6
                    LineItemsCost = 0  '  Top of the list Special
                    For x As Integer = 1 To SalesDetailDs.Tables("Sales").Rows.Count
                        LineItemsCost = LineItemsCost + (SalesDetailDs.Tables("Sales").Rows(x - 1)("Qty") * SalesDetailDs.Tables("Sales").Rows(x - 1)("UnitPrice"))
                        ' Follows the same rule as option 5: the last unissued line becomes
                        ' current.
                        If SalesDetailDs.Tables("Sales").Rows(x - 1)("ItemIssued") = ItemIssuedCheck Then
                            DBGrid2.CurrentRowIndex = x - 1
                        End If
                    Next
                    TotalLineItemsCostTxt.Text = Format(LineItemsCost, "###,###,###,##0.00")
                    DisplayGrid2Info()

                Case 7
                    LineItemsCost = 0
                    For x As Integer = 1 To SalesDetailDs.Tables("Sales").Rows.Count
                        LineItemsCost = LineItemsCost + (SalesDetailDs.Tables("Sales").Rows(x - 1)("Qty") * SalesDetailDs.Tables("Sales").Rows(x - 1)("UnitPrice"))
                        ' The match key is the second column of the selected order row in DBGrid1,
                        ' compared with each line's StockNum, and again the last match wins.
                        If SalesDetailDs.Tables("Sales").Rows(x - 1)("StockNum") = DBGrid1.Item(DBGrid1.CurrentRowIndex, 1) Then
                            DBGrid2.CurrentRowIndex = x - 1
                        End If
                    Next
                    TotalLineItemsCostTxt.Text = Format(LineItemsCost, "###,###,###,##0.00")
                    DisplayGrid2Info()

                Case 8
                    LineItemsCost = 0
                    For x As Integer = 1 To SalesDetailDs.Tables("Sales").Rows.Count
                        LineItemsCost = LineItemsCost + (SalesDetailDs.Tables("Sales").Rows(x - 1)("Qty") * SalesDetailDs.Tables("Sales").Rows(x - 1)("UnitPrice"))
                        ' Option 8 uses the same StockNum match as option 7.
                        If SalesDetailDs.Tables("Sales").Rows(x - 1)("StockNum") = DBGrid1.Item(DBGrid1.CurrentRowIndex, 1) Then
                            DBGrid2.CurrentRowIndex = x - 1
                        End If
                    Next
                    TotalLineItemsCostTxt.Text = Format(LineItemsCost, "###,###,###,##0.00")
                    DisplayGrid2Info()

                Case 9
                    LineItemsCost = 0 ' WebGUI Dropdownlist <= 2 weeks
                    For x As Integer = 1 To SalesDetailDs.Tables("Sales").Rows.Count
                        LineItemsCost = LineItemsCost + (SalesDetailDs.Tables("Sales").Rows(x - 1)("Qty") * SalesDetailDs.Tables("Sales").Rows(x - 1)("UnitPrice"))
                    Next
                    TotalLineItemsCostTxt.Text = Format(LineItemsCost, "###,###,###,##0.00")
                    DisplayGrid2Info()

                Case 10

                    LineItemsCost = 0  ' Uses the GlobalPurchaseReportBuyer who is the salesperson
                    For x As Integer = 1 To SalesDetailDs.Tables("Sales").Rows.Count
                        LineItemsCost = LineItemsCost + (SalesDetailDs.Tables("Sales").Rows(x - 1)("Qty") * SalesDetailDs.Tables("Sales").Rows(x - 1)("UnitPrice"))
                        ' Picks the last line whose SalesPerson equals GlobalPurchaseReportBuyer.
                        If SalesDetailDs.Tables("Sales").Rows(x - 1)("SalesPerson") = GlobalPurchaseReportBuyer Then
                            DBGrid2.CurrentRowIndex = x - 1
                        End If
                    Next
                    TotalLineItemsCostTxt.Text = Format(LineItemsCost, "###,###,###,##0.00")
                    DisplayGrid2Info()

                Case 11
                    LineItemsCost = 0
                    For x As Integer = 1 To SalesDetailDs.Tables("Sales").Rows.Count
                        LineItemsCost = LineItemsCost + (SalesDetailDs.Tables("Sales").Rows(x - 1)("Qty") * SalesDetailDs.Tables("Sales").Rows(x - 1)("UnitPrice"))
                    Next
                    TotalLineItemsCostTxt.Text = Format(LineItemsCost, "###,###,###,##0.00")
                    DisplayGrid2Info()

                Case 12
                    LineItemsCost = 0
                    For x As Integer = 1 To SalesDetailDs.Tables("Sales").Rows.Count
                        LineItemsCost = LineItemsCost + (SalesDetailDs.Tables("Sales").Rows(x - 1)("Qty") * SalesDetailDs.Tables("Sales").Rows(x - 1)("UnitPrice"))
                        ' GlobalPurchaseReportNum is turned into a Single before it is compared
                        ' with UnitPrice, so the match is on the price value. For example, "2.5"
                        ' matches a unit price of 2.50.
                        If SalesDetailDs.Tables("Sales").Rows(x - 1)("UnitPrice") = CSng(GlobalPurchaseReportNum) Then
                            DBGrid2.CurrentRowIndex = x - 1
                        End If
                    Next
                    TotalLineItemsCostTxt.Text = Format(LineItemsCost, "###,###,###,##0.00")
                    DisplayGrid2Info()

                Case 13

                    LineItemsCost = 0 ''WebGui
                    For x As Integer = 1 To SalesDetailDs.Tables("Sales").Rows.Count
                        LineItemsCost = LineItemsCost + (SalesDetailDs.Tables("Sales").Rows(x - 1)("Qty") * SalesDetailDs.Tables("Sales").Rows(x - 1)("UnitPrice"))
                    Next
                    TotalLineItemsCostTxt.Text = Format(LineItemsCost, "###,###,###,##0.00")
                    DisplayGrid2Info()

                Case 14

                    LineItemsCost = 0
                    For x As Integer = 1 To SalesDetailDs.Tables("Sales").Rows.Count
                        LineItemsCost = LineItemsCost + (SalesDetailDs.Tables("Sales").Rows(x - 1)("Qty") * SalesDetailDs.Tables("Sales").Rows(x - 1)("UnitPrice"))
                    Next
                    TotalLineItemsCostTxt.Text = Format(LineItemsCost, "###,###,###,##0.00")
                    DisplayGrid2Info()

                Case 15 'NOT USED

                    LineItemsCost = 0
                    For x As Integer = 1 To SalesDetailDs.Tables("Sales").Rows.Count
                        LineItemsCost = LineItemsCost + (SalesDetailDs.Tables("Sales").Rows(x - 1)("Qty") * SalesDetailDs.Tables("Sales").Rows(x - 1)("UnitPrice"))
                    Next
                    TotalLineItemsCostTxt.Text = Format(LineItemsCost, "###,###,###,##0.00")
                    DisplayGrid2Info()
            End Select

            'if this fails because there is a null then we have to write something.
            GroupBox2.Visible = True

            ' PUT THE PHOTO OF THE ITEM FOR SALES REPORT ************************
            VI.FindImage(Picture1, Me.DBGrid2.Item(DBGrid2.CurrentRowIndex, 0))

        Else
            ' With no lines, the detail panel is hidden and the total is cleared. No current row
            ' is read, so DisplayGrid2Info and the photo are skipped.
            GroupBox2.Visible = False
            TotalLineItemsCostTxt.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Fires whenever the current cell of DBGrid2 moves. While SalesDetailDs has rows, it refreshes
    ''' the photo from the first grid column and the detail labels, since both read the current row.
    ''' </summary>
    Private Sub DBGrid2_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DBGrid2.CurrentCellChanged
        Dim VI As New ViewImage

        If SalesDetailDs.Tables("Sales").Rows.Count > 0 Then
            VI.FindImage(Picture1, Me.DBGrid2.Item(DBGrid2.CurrentRowIndex, 0))

            DisplayGrid2Info()

        End If
    End Sub

    ''' <summary>
    ''' Fills the per-line labels from the SalesDetailDs row at DBGrid2.CurrentRowIndex, which
    ''' assumes the grid and the table list rows in the same order. Null quantities, amounts and
    ''' dates give blank labels instead of being formatted.
    ''' </summary>
    Private Sub DisplayGrid2Info()
        Dim ItemIssuedCheck As Integer = 0
        If Not CheckNull(SalesDetailDs.Tables("Sales").Rows(DBGrid2.CurrentRowIndex)("Qty")) Then
            QtyOrderedLbl.Text = Format(SalesDetailDs.Tables("Sales").Rows(DBGrid2.CurrentRowIndex)("Qty"), "###,###,###,##0")
        Else
            QtyOrderedLbl.Text = ""
        End If
        If Not CheckNull(SalesDetailDs.Tables("Sales").Rows(DBGrid2.CurrentRowIndex)("UnitPrice")) Then
            UnitCostLbl.Text = Format(SalesDetailDs.Tables("Sales").Rows(DBGrid2.CurrentRowIndex)("UnitPrice"), "###,###,###,##0.00")
        Else
            UnitCostLbl.Text = ""
        End If

        ' TotalPrice is shown as stored, separately from the Qty times UnitPrice sum that
        ' SetupGrid10 puts in the total box.
        If Not CheckNull(SalesDetailDs.Tables("Sales").Rows(DBGrid2.CurrentRowIndex)("TotalPrice")) Then
            TotalCostLbl.Text = Format(SalesDetailDs.Tables("Sales").Rows(DBGrid2.CurrentRowIndex)("TotalPrice"), "###,###,###,##0.00")
        Else
            TotalCostLbl.Text = ""
        End If
        If Not CheckNull(SalesDetailDs.Tables("Sales").Rows(DBGrid2.CurrentRowIndex)("DateShip")) Then
            ' ComputerDateFormat is a shared format string, so both dates follow the same setting.
            ShipDateTxt.Text = Format(SalesDetailDs.Tables("Sales").Rows(DBGrid2.CurrentRowIndex)("DateShip"), ComputerDateFormat)
        Else
            ShipDateTxt.Text = ""
        End If
        If Not CheckNull(SalesDetailDs.Tables("Sales").Rows(DBGrid2.CurrentRowIndex)("DateDue")) Then
            DueDateTxt.Text = Format(SalesDetailDs.Tables("Sales").Rows(DBGrid2.CurrentRowIndex)("DateDue"), ComputerDateFormat)
        Else
            DueDateTxt.Text = ""
        End If

        ' The line's issued label appears only in shopping-cart mode and follows the same green
        ' "True" and red "False" rule as the order-level label.
        If WebShoppingCartFlag = 1 Then
            If SalesDetailDs.Tables("Sales").Rows(DBGrid2.CurrentRowIndex)("ItemIssued") = True Then
                LineItemIssuedLbl.Text = "True"
                LineItemIssuedLbl.ForeColor = Color.Green
            Else
                LineItemIssuedLbl.Text = "False"
                LineItemIssuedLbl.ForeColor = Color.Red
            End If
            LineItemIssuedLbl.Visible = True
            LineItemIssuedLbl1.Visible = True
        End If

        ' The strings "True" and "False" are converted to Boolean when they are assigned to
        ' Checked.
        If SalesDetailDs.Tables("Sales").Rows(DBGrid2.CurrentRowIndex)("Taxable") = True Then
            TaxabelChk.Checked = "True"
        Else
            TaxabelChk.Checked = "False"
        End If

    End Sub

End Class
