' Four near-identical routines switch DBGrid1 between the table styles GridTableStyle1 to
' GridTableStyle4 and refresh the sales summary for the order in the grid's current row; they
' differ only in which style they add. Each routine removes all four styles, adds its own with the
' alternating back colour named in GlobalS, binds the grid to the Sales table of the form-level
' SalesDs and tries to move to its first row. The value in column 0 of the current row then serves
' as the order key for VIC.SalesInfo, whose SalesLastItemNum row fills the profit, invoice, tax,
' cost and issued-status controls. Last, the form-level SalesDetailDs is reloaded for the same key
' and SetupGrid10 is called. SalesDs must already hold a table named Sales, because its row count
' is read before anything checks that the table exists.
Partial Class SalesReportFrm
    Inherits System.Windows.Forms.Form

#Region "GRID1 setups in Sales TabControl"
    ''' <summary>
    ''' Shows the Sales table under GridTableStyle1 and fills the summary controls for the order in
    ''' the grid's current row; SetupGrid2 to SetupGrid4 repeat these steps with their own style.
    ''' </summary>
    Private Sub SetupGrid1()
        Dim myVICClass As New VIC.SalesInfo
        Dim SOItemInfo As DataSet

        ' Each style is removed in its own Try block, so an exception from one removal is
        ' swallowed without skipping the others, and the style added next ends up as the only one
        ' of the four in the grid.
        Try
            DBGrid1.TableStyles.Remove(GridTableStyle1)
        Catch ex As Exception
        End Try
        Try
            DBGrid1.TableStyles.Remove(GridTableStyle2)
        Catch ex As Exception
        End Try
        Try
            DBGrid1.TableStyles.Remove(GridTableStyle3)
        Catch ex As Exception
        End Try
        Try
            DBGrid1.TableStyles.Remove(GridTableStyle4)
        Catch ex As Exception
        End Try
        Try
            ' The colour is set only after Add succeeds, since both are in one Try; Color.FromName
            ' turns the stored colour name into a Color.
            DBGrid1.TableStyles.Add(GridTableStyle1)
            GridTableStyle1.AlternatingBackColor = _
            System.Drawing.Color.FromName(GlobalS.CurrentAlternatingBackColor)
        Catch ex As Exception
        End Try

        With DBGrid1
            ' The style chosen above now applies to the freshly bound Sales rows; if NavigateTo
            ' fails, the exception is ignored and the grid is still made visible.
            .DataSource = SalesDs.Tables("Sales")
            ExpandAllRows(DBGrid1)
            Try
                .NavigateTo(0, "Sales")
            Catch ex As Exception
            End Try
            .Visible = True
        End With
        GroupBox1.Visible = True
        ' With no Sales rows there is no current order to look up, so the Else branch blanks the
        ' totals instead.
        If SalesDs.Tables("Sales").Rows.Count > 0 Then
            ' CurrentRowIndex picks the Sales row under the grid cursor. The format adds thousands
            ' separators and two decimals: 1234.5 becomes "1,234.50", and 0.456 becomes "0.46".
            TotalShippingCostLbl.Text = Format( _
            SalesDs.Tables("Sales").Rows(DBGrid1.CurrentRowIndex)("ShippingCost"), "###,###,##0.00")
            ' The marking call runs before the summary is fetched, so any change it makes to the
            ' order's items is already stored when AllItemsIssued is read below.
            If GlobalS.WebShoppingCartFlag = 1 Then
                myVICClass.CheckAndMarkAllItemsIssued(DBGrid1.Item _
                (DBGrid1.CurrentRowIndex, 0))
            End If

            'There is info for TotalGrossProfit, laborcost, TotalLbrAllowed, InvoiceNum, NumOfItemsLeftToIssue
            SOItemInfo = myVICClass.GetSOLastItemNumInfo((DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)))
            ' Only the first row of SalesLastItemNum is used; if it comes back empty, every
            ' summary control keeps its previous value, but the detail reload below still runs.
            If SOItemInfo.Tables("SalesLastItemNum").Rows.Count > 0 Then
                ' GlobalS.CheckNull guards only TotalGrossProfit and InvoiceNum, which show blank
                ' when it reports null; the other fields are read directly.
                If Not GlobalS.CheckNull(SOItemInfo.Tables("SalesLastItemNum").Rows(0)("TotalGrossProfit")) Then
                    TotalGrossProfitTxt.Text = Format(SOItemInfo.Tables("SalesLastItemNum").Rows(0)("TotalGrossProfit"), "###,###,##0.00")
                Else
                    TotalGrossProfitTxt.Text = ""
                End If
                If Not GlobalS.CheckNull(SOItemInfo.Tables("SalesLastItemNum").Rows(0)("InvoiceNum")) Then
                    InvoiceNumTxt.Text = SOItemInfo.Tables("SalesLastItemNum").Rows(0)("InvoiceNum")
                Else
                    InvoiceNumTxt.Text = ""
                End If

                ' The check box value then drives the colouring: green across the invoice label,
                ' panel and paid controls when paid, dark grey otherwise.
                PaidInFullChk.Checked = SOItemInfo.Tables("SalesLastItemNum").Rows(0)("PaidInFull")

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

                ToTalSalesTaxLbl.Text = Format(SOItemInfo.Tables("SalesLastItemNum").Rows(0)("TotalSalesTax"), "###,###,##0.00")
                TotalPOCost.Text = Format(SOItemInfo.Tables("SalesLastItemNum").Rows(0)("SalesOrderTotalCost"), "###,###,##0.00")
                ' The issued labels are shown and filled only when the web shopping cart flag is
                ' 1; with any other value, their visibility and text are left as they were.
                If GlobalS.WebShoppingCartFlag = 1 Then
                    'First make sure items in table are all true
                    AllItemsIssuedLbl.Visible = True : AllItemsIssuedLbl1.Visible = True
                    If SOItemInfo.Tables("SalesLastItemNum").Rows(0)("AllItemsIssued") = True Then
                        AllItemsIssuedLbl.Text = "True"
                        AllItemsIssuedLbl.ForeColor = Color.Green
                    Else
                        AllItemsIssuedLbl.Text = "False"
                        AllItemsIssuedLbl.ForeColor = Color.Red
                    End If
                End If
            End If
            ' SalesDetailDs is a form-level field, reloaded here for the same order key with
            ' "SoNum" and an empty string before SetupGrid10 is called.
            SalesDetailDs = myVICClass.GetSalesInfo(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0), "SoNum", "")

            SetupGrid10()
        Else
            ' Only the totals and the issued text are cleared. InvoiceNumTxt, PaidInFullChk and
            ' the colours keep what the last order set, and GroupBox2 is hidden.
            TotalGrossProfitTxt.Text = ""
            AllItemsIssuedLbl.Text = ""
            TotalShippingCostLbl.Text = ""
            ToTalSalesTaxLbl.Text = ""
            TotalPOCost.Text = ""
            GroupBox2.Visible = False

        End If
    End Sub
#End Region
#Region "GRID2 setups in Sales TabControl"
    ''' <summary>
    ''' Same flow as SetupGrid1, but the grid is left with GridTableStyle2; any change to the
    ''' summary logic has to be repeated in all four routines to keep them consistent.
    ''' </summary>
    Private Sub SetupGrid2()
        Dim myVICClass As New VIC.SalesInfo
        Dim SOItemInfo As DataSet

        Try
            DBGrid1.TableStyles.Remove(GridTableStyle1)
        Catch ex As Exception
        End Try
        Try
            DBGrid1.TableStyles.Remove(GridTableStyle2)
        Catch ex As Exception
        End Try
        Try
            DBGrid1.TableStyles.Remove(GridTableStyle3)
        Catch ex As Exception
        End Try
        Try
            DBGrid1.TableStyles.Remove(GridTableStyle4)
        Catch ex As Exception
        End Try
        Try
            ' If Add throws, the exception is swallowed and the colour line is skipped, so the
            ' grid is still bound and shown without this style.
            DBGrid1.TableStyles.Add(GridTableStyle2)
            GridTableStyle2.AlternatingBackColor = _
            System.Drawing.Color.FromName(GlobalS.CurrentAlternatingBackColor)
        Catch ex As Exception
        End Try

        With DBGrid1
            .DataSource = SalesDs.Tables("Sales")
            ExpandAllRows(DBGrid1)
            Try
                ' NavigateTo with row 0 and the "Sales" name is tried inside a Try, so a grid that
                ' cannot navigate that way still becomes visible.
                .NavigateTo(0, "Sales")
            Catch ex As Exception
            End Try
            .Visible = True
        End With
        GroupBox1.Visible = True
        ' The row count check also protects the CurrentRowIndex lookups below, which would have no
        ' row to read from an empty table.
        If SalesDs.Tables("Sales").Rows.Count > 0 Then
            TotalShippingCostLbl.Text = Format( _
            SalesDs.Tables("Sales").Rows(DBGrid1.CurrentRowIndex)("ShippingCost"), "###,###,##0.00")

            ' Runs only for web shopping cart setups, against the order key in column 0 of the
            ' current grid row.
            If GlobalS.WebShoppingCartFlag = 1 Then
                myVICClass.CheckAndMarkAllItemsIssued(DBGrid1.Item _
                (DBGrid1.CurrentRowIndex, 0))
            End If

            'There is info for TotalGrossProfit, laborcost, TotalLbrAllowed, InvoiceNum, NumOfItemsLeftToIssue
            SOItemInfo = myVICClass.GetSOLastItemNumInfo((DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)))
            If SOItemInfo.Tables("SalesLastItemNum").Rows.Count > 0 Then
                ' A TotalGrossProfit of 1234567.891 is shown as "1,234,567.89"; a null value gives
                ' an empty box, not "0.00".
                If Not GlobalS.CheckNull(SOItemInfo.Tables("SalesLastItemNum").Rows(0)("TotalGrossProfit")) Then
                    TotalGrossProfitTxt.Text = Format(SOItemInfo.Tables("SalesLastItemNum").Rows(0)("TotalGrossProfit"), "###,###,##0.00")
                Else
                    TotalGrossProfitTxt.Text = ""
                End If
                If Not GlobalS.CheckNull(SOItemInfo.Tables("SalesLastItemNum").Rows(0)("InvoiceNum")) Then
                    InvoiceNumTxt.Text = SOItemInfo.Tables("SalesLastItemNum").Rows(0)("InvoiceNum")
                Else
                    InvoiceNumTxt.Text = ""
                End If

                ' The PaidInFull value is assigned straight to the check box, and the colour
                ' choice below reads the check box rather than the data row.
                PaidInFullChk.Checked = SOItemInfo.Tables("SalesLastItemNum").Rows(0)("PaidInFull")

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

                ToTalSalesTaxLbl.Text = Format(SOItemInfo.Tables("SalesLastItemNum").Rows(0)("TotalSalesTax"), "###,###,##0.00")

                TotalPOCost.Text = Format(SOItemInfo.Tables("SalesLastItemNum").Rows(0)("SalesOrderTotalCost"), "###,###,##0.00")
                If GlobalS.WebShoppingCartFlag = 1 Then
                    'First make sure items in table are all true
                    AllItemsIssuedLbl.Visible = True : AllItemsIssuedLbl1.Visible = True
                    ' The label reads "True" in green only when AllItemsIssued equals True; any
                    ' other value gives "False" in red.
                    If SOItemInfo.Tables("SalesLastItemNum").Rows(0)("AllItemsIssued") = True Then
                        AllItemsIssuedLbl.Text = "True"
                        AllItemsIssuedLbl.ForeColor = Color.Green
                    Else
                        AllItemsIssuedLbl.Text = "False"
                        AllItemsIssuedLbl.ForeColor = Color.Red
                    End If
                End If
            End If
            ' The key is read again from column 0 of the current row, the same value the summary
            ' calls above used.
            SalesDetailDs = myVICClass.GetSalesInfo(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0), "SoNum", "")
            SetupGrid10()
        Else
            ' Same reset as in SetupGrid1: the totals are emptied and GroupBox2 is hidden, while
            ' the invoice and paid controls keep their last values.
            TotalGrossProfitTxt.Text = ""
            AllItemsIssuedLbl.Text = ""
            TotalShippingCostLbl.Text = ""
            ToTalSalesTaxLbl.Text = ""
            TotalPOCost.Text = ""
            GroupBox2.Visible = False

        End If
    End Sub
#End Region
#Region "GRID3 setups in Sales TabControl"
    ''' <summary>
    ''' Third variant of the routine, leaving GridTableStyle3 as the grid's style and otherwise
    ''' filling the same controls in the same order.
    ''' </summary>
    Private Sub SetupGrid3()
        Dim myVICClass As New VIC.SalesInfo
        Dim SOItemInfo As DataSet


        Try
            DBGrid1.TableStyles.Remove(GridTableStyle1)
        Catch ex As Exception
        End Try
        Try
            DBGrid1.TableStyles.Remove(GridTableStyle2)
        Catch ex As Exception
        End Try
        Try
            DBGrid1.TableStyles.Remove(GridTableStyle3)
        Catch ex As Exception
        End Try
        Try
            DBGrid1.TableStyles.Remove(GridTableStyle4)
        Catch ex As Exception
        End Try
        Try
            ' The alternating colour comes from GlobalS.CurrentAlternatingBackColor at the time of
            ' the call, so a changed setting appears the next time any of these routines runs.
            DBGrid1.TableStyles.Add(GridTableStyle3)
            GridTableStyle3.AlternatingBackColor = _
            System.Drawing.Color.FromName(GlobalS.CurrentAlternatingBackColor)
        Catch ex As Exception
        End Try

        With DBGrid1
            .DataSource = SalesDs.Tables("Sales")
            ExpandAllRows(DBGrid1)
            Try
                .NavigateTo(0, "Sales")
            Catch ex As Exception
            End Try
            .Visible = True
        End With
        GroupBox1.Visible = True
        ' The check covers an empty Sales table; when rows exist, the grid's CurrentRowIndex is
        ' assumed to point at one of them.
        If SalesDs.Tables("Sales").Rows.Count > 0 Then


            TotalShippingCostLbl.Text = Format( _
            SalesDs.Tables("Sales").Rows(DBGrid1.CurrentRowIndex)("ShippingCost"), "###,###,##0.00")

            If GlobalS.WebShoppingCartFlag = 1 Then
                myVICClass.CheckAndMarkAllItemsIssued(DBGrid1.Item _
                (DBGrid1.CurrentRowIndex, 0))
            End If

            'There is info for TotalGrossProfit, laborcost, TotalLbrAllowed, InvoiceNum, NumOfItemsLeftToIssue
            SOItemInfo = myVICClass.GetSOLastItemNumInfo((DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)))
            ' Fields are taken from row 0 of SalesLastItemNum; further rows, if any, are not read.
            If SOItemInfo.Tables("SalesLastItemNum").Rows.Count > 0 Then
                If Not GlobalS.CheckNull(SOItemInfo.Tables("SalesLastItemNum").Rows(0)("TotalGrossProfit")) Then
                    TotalGrossProfitTxt.Text = Format(SOItemInfo.Tables("SalesLastItemNum").Rows(0)("TotalGrossProfit"), "###,###,##0.00")
                Else
                    TotalGrossProfitTxt.Text = ""
                End If
                If Not GlobalS.CheckNull(SOItemInfo.Tables("SalesLastItemNum").Rows(0)("InvoiceNum")) Then
                    InvoiceNumTxt.Text = SOItemInfo.Tables("SalesLastItemNum").Rows(0)("InvoiceNum")
                Else
                    InvoiceNumTxt.Text = ""
                End If

                ' PaidInFull controls both the check box and the green or dark grey background of
                ' the four invoice controls.
                PaidInFullChk.Checked = SOItemInfo.Tables("SalesLastItemNum").Rows(0)("PaidInFull")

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

                ToTalSalesTaxLbl.Text = Format(SOItemInfo.Tables("SalesLastItemNum").Rows(0)("TotalSalesTax"), "###,###,##0.00")
                TotalPOCost.Text = Format(SOItemInfo.Tables("SalesLastItemNum").Rows(0)("SalesOrderTotalCost"), "###,###,##0.00")
                ' With the flag at 1, both issued labels are made visible before the text is set,
                ' so the result is shown even if they were hidden.
                If GlobalS.WebShoppingCartFlag = 1 Then
                    'First make sure items in table are all true
                    AllItemsIssuedLbl.Visible = True : AllItemsIssuedLbl1.Visible = True
                    If SOItemInfo.Tables("SalesLastItemNum").Rows(0)("AllItemsIssued") = True Then
                        AllItemsIssuedLbl.Text = "True"
                        AllItemsIssuedLbl.ForeColor = Color.Green
                    Else
                        AllItemsIssuedLbl.Text = "False"
                        AllItemsIssuedLbl.ForeColor = Color.Red
                    End If
                End If
            End If
            ' The detail reload runs whether or not the summary query returned a row, so
            ' SetupGrid10 always follows a non-empty Sales table.
            SalesDetailDs = myVICClass.GetSalesInfo(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0), "SoNum", "")
            SetupGrid10()
        Else
            ' No order is selected, so the summary fields are cleared and GroupBox2 is hidden
            ' until a later call finds Sales rows.
            TotalGrossProfitTxt.Text = ""
            AllItemsIssuedLbl.Text = ""
            TotalShippingCostLbl.Text = ""
            ToTalSalesTaxLbl.Text = ""
            TotalPOCost.Text = ""
            GroupBox2.Visible = False

        End If
    End Sub
#End Region
#Region "GRID4 setups in Sales TabControl"
    ''' <summary>
    ''' Fourth variant, leaving GridTableStyle4 as the grid's only one of the four styles before
    ''' binding and filling the summary.
    ''' </summary>
    Private Sub SetupGrid4()
        Dim myVICClass As New VIC.SalesInfo
        Dim SOItemInfo As DataSet

        Try
            DBGrid1.TableStyles.Remove(GridTableStyle1)
        Catch ex As Exception
        End Try
        Try
            DBGrid1.TableStyles.Remove(GridTableStyle2)
        Catch ex As Exception
        End Try
        Try
            DBGrid1.TableStyles.Remove(GridTableStyle3)
        Catch ex As Exception
        End Try
        Try
            DBGrid1.TableStyles.Remove(GridTableStyle4)
        Catch ex As Exception
        End Try
        Try
            ' The other styles are removed first, so adding GridTableStyle4 does not leave an
            ' earlier style of the four in the collection.
            DBGrid1.TableStyles.Add(GridTableStyle4)
            GridTableStyle4.AlternatingBackColor = _
            System.Drawing.Color.FromName(GlobalS.CurrentAlternatingBackColor)
        Catch ex As Exception
        End Try

        With DBGrid1
            .DataSource = SalesDs.Tables("Sales")
            ExpandAllRows(DBGrid1)
            Try
                .NavigateTo(0, "Sales")
            Catch ex As Exception
            End Try
            .Visible = True
        End With
        GroupBox1.Visible = True
        ' Shipping cost comes from the bound Sales row itself, while the remaining totals come
        ' from the separate SalesLastItemNum query.
        If SalesDs.Tables("Sales").Rows.Count > 0 Then
            TotalShippingCostLbl.Text = Format( _
            SalesDs.Tables("Sales").Rows(DBGrid1.CurrentRowIndex)("ShippingCost"), "###,###,##0.00")

            If GlobalS.WebShoppingCartFlag = 1 Then
                myVICClass.CheckAndMarkAllItemsIssued(DBGrid1.Item _
                (DBGrid1.CurrentRowIndex, 0))
            End If

            'There is info for TotalGrossProfit, laborcost, TotalLbrAllowed, InvoiceNum, NumOfItemsLeftToIssue
            SOItemInfo = myVICClass.GetSOLastItemNumInfo((DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)))
            ' An empty SalesLastItemNum result skips all the label updates, so values from a
            ' previously shown order can remain on screen.
            If SOItemInfo.Tables("SalesLastItemNum").Rows.Count > 0 Then
                If Not GlobalS.CheckNull(SOItemInfo.Tables("SalesLastItemNum").Rows(0)("TotalGrossProfit")) Then
                    TotalGrossProfitTxt.Text = Format(SOItemInfo.Tables("SalesLastItemNum").Rows(0)("TotalGrossProfit"), "###,###,##0.00")
                Else
                    TotalGrossProfitTxt.Text = ""
                End If
                If Not GlobalS.CheckNull(SOItemInfo.Tables("SalesLastItemNum").Rows(0)("InvoiceNum")) Then
                    InvoiceNumTxt.Text = SOItemInfo.Tables("SalesLastItemNum").Rows(0)("InvoiceNum")
                Else
                    InvoiceNumTxt.Text = ""
                End If

                ' The check box state set here is what the colour test on the next statement
                ' reads.
                PaidInFullChk.Checked = SOItemInfo.Tables("SalesLastItemNum").Rows(0)("PaidInFull")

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

                ToTalSalesTaxLbl.Text = Format(SOItemInfo.Tables("SalesLastItemNum").Rows(0)("TotalSalesTax"), "###,###,##0.00")
                TotalPOCost.Text = Format(SOItemInfo.Tables("SalesLastItemNum").Rows(0)("SalesOrderTotalCost"), "###,###,##0.00")
                If GlobalS.WebShoppingCartFlag = 1 Then
                    'First make sure items in table are all true
                    AllItemsIssuedLbl.Visible = True : AllItemsIssuedLbl1.Visible = True
                    ' The comparison with True decides between the green "True" and the red
                    ' "False" label text.
                    If SOItemInfo.Tables("SalesLastItemNum").Rows(0)("AllItemsIssued") = True Then
                        AllItemsIssuedLbl.Text = "True"
                        AllItemsIssuedLbl.ForeColor = Color.Green
                    Else
                        AllItemsIssuedLbl.Text = "False"
                        AllItemsIssuedLbl.ForeColor = Color.Red
                    End If
                End If
            End If
            ' The same column 0 key drives the summary query and this detail reload, so both
            ' describe one order.
            SalesDetailDs = myVICClass.GetSalesInfo(DBGrid1.Item(DBGrid1.CurrentRowIndex, 0), "SoNum", "")
            SetupGrid10()
        Else
            ' The reset leaves InvoiceNumTxt and PaidInFullChk unchanged and hides GroupBox2,
            ' matching the other three routines.
            TotalGrossProfitTxt.Text = ""
            AllItemsIssuedLbl.Text = ""
            TotalShippingCostLbl.Text = ""
            ToTalSalesTaxLbl.Text = ""
            TotalPOCost.Text = ""
            GroupBox2.Visible = False

        End If
    End Sub
#End Region
End Class
