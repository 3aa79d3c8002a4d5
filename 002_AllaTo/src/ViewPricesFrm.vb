' Shows the stored prices of the stock item in GlobalStockNum and turns a percent discount on its
' retail sell price into a sales price. On load it titles six price fields from global settings,
' shows the last purchase unit cost, and fills the price boxes from the first Inventory row, or
' closes itself if there is none. The discount button takes the sell price and percent from this
' form. It writes the discounted unit price and a comment line into each order scan screen that
' FindIfWindowOpen reports as open.
Imports Microsoft.VisualBasic.Compatibility
Imports AllaTo.PRIDANIA
Public Class ViewPricesFrm

    Private Sub ViewPricesFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles MyBase.Load
        Dim MyData As DataSet
        Dim Inv As New VIC.InventoryInfo
        Dim UnitCost As Single

        Dim PInfo As New VIC.PurchaseInfo

        'format price titles according to those set in Setup Price Titles Menu
        Price1Lbl.Text = GlobalPriceField1Title
        Price2Lbl.Text = GlobalPriceField2Title
        Price3Lbl.Text = GlobalPriceField3Title
        Price4Lbl.Text = GlobalPriceField4Title
        Price5Lbl.Text = GlobalPriceField5Title
        Price6Lbl.Text = GlobalPriceField6Title

        'get last purchase item cost for display purposes
        UnitCost = PInfo.GetLastPurchaseItemCost(GlobalStockNum)
        ' The pattern gives two decimals with group separators, so a cost of 1234.5 shows as
        ' "1,234.50".
        PurchaseUnitCostTxt.Text = Format(UnitCost, "###,###,###,###,##0.00")

        ' Only row 0 of the "Inventory" table is read below, so any further rows are ignored.
        MyData = Inv.GetInfo(GlobalStockNum)

        'populate the form fields with data from database
        If MyData.Tables("Inventory").Rows.Count > 0 Then
            ' The sell price box is filled and shown only when the flag is 1; SetDiscountCmd_Click
            ' accepts a discount only if this box holds a number.
            If IncludeRetailSellPrice = 1 Then
                SellPriceTxt.Visible = True
                SellPriceLbl.Visible = True
                ' A null column leaves the box's text as it was; this pattern has no group
                ' separators, so 1234.5 becomes "1234.50".
                If Not CheckNull(MyData.Tables("Inventory").Rows(0).Item("OemSellingPrice")) Then SellPriceTxt.Text = _
                    VB6.Format(MyData.Tables("Inventory").Rows(0).Item("OemSellingPrice"), _
                    "########0.00")
            Else
                SellPriceTxt.Visible = False
                SellPriceLbl.Visible = False
            End If

            ' If any price column raises an exception, the remaining assignments and the Visible
            ' settings below are skipped and the error is discarded, so the form still opens.
            Try
                If Not CheckNull(MyData.Tables("Inventory").Rows(0).Item("Price1")) Then Me.Price1Txt.Text = _
                    VB6.Format(MyData.Tables("Inventory").Rows(0).Item("Price1"), _
                    "########0.00")
                If Not CheckNull(MyData.Tables("Inventory").Rows(0).Item("Price2")) Then Me.Price2Txt.Text = _
                    VB6.Format(MyData.Tables("Inventory").Rows(0).Item("Price2"), _
                    "########0.00")
                If Not CheckNull(MyData.Tables("Inventory").Rows(0).Item("Price3")) Then Me.Price3Txt.Text = _
                    VB6.Format(MyData.Tables("Inventory").Rows(0).Item("Price3"), _
                    "########0.00")

                If Not CheckNull(MyData.Tables("Inventory").Rows(0).Item("Price4")) Then Me.Price4Txt.Text = _
                    VB6.Format(MyData.Tables("Inventory").Rows(0).Item("Price4"), _
                    "########0.00")
                If Not CheckNull(MyData.Tables("Inventory").Rows(0).Item("Price5")) Then Me.Price5Txt.Text = _
                    VB6.Format(MyData.Tables("Inventory").Rows(0).Item("Price5"), _
                    "########0.00")
                If Not CheckNull(MyData.Tables("Inventory").Rows(0).Item("Price6")) Then Me.Price6Txt.Text = _
                    VB6.Format(MyData.Tables("Inventory").Rows(0).Item("Price6"), _
                    "########0.00")

                ' The boxes are made visible only after all six price columns have been read
                ' without error.
                Price1Txt.Visible = True
                Price2Txt.Visible = True
                Price3Txt.Visible = True
                Price4Txt.Visible = True
                Price5Txt.Visible = True
                Price6Txt.Visible = True
            Catch ex As Exception

            End Try

            Me.Text = "View Prices for Stock # " + GlobalStockNum
        Else  'cannot locate stockNumber in the Inventory table.
            ' With no Inventory row for the stock number, the form closes during its own Load.
            Me.Close()
        End If
    End Sub

    Private Sub ViewPricesFrm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles MyBase.Closed

        ' The form's resources are released once it has closed.
        Dispose()
    End Sub

    Private Sub SetDiscountCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetDiscountCmd.Click
        Dim Ans As MsgBoxResult
        'Change price paid in sales order scan line screen
        If Not IsNumeric(PercentDiscountTxt.Text) Then
            Ans = MsgBox("Please Enter a Numeric Percent", MsgBoxStyle.Critical, "Information Required")
            Me.PercentDiscountTxt.Focus()
            Exit Sub
        End If
        ' This check and the one above guard the CSng conversions below, which would otherwise
        ' fail on non-numeric text.
        If Not IsNumeric(SellPriceTxt.Text) Then
            Ans = MsgBox("No Retail Sell Price Is Shown For This Item", MsgBoxStyle.Critical, "Information Required")
            Exit Sub
        End If

        Dim Title As String
        ' Both modes write to InvSalesOrderForm; the flag only picks the window title that
        ' FindIfWindowOpen looks for.
        If DonationModeFlag = 1 Then
            Title = "Agency Order Scan Menu"
        Else
            Title = "Sales Order Scan Menu"
        End If

        If FindIfWindowOpen(Title) Then
            ' Sales price = sell − percent × 0.01 × sell, e.g. sell 80.00 at 25 gives 80 − 20 =
            ' 60.00; the percent has no range, so 150 gives -40.00.
            InvSalesOrderForm.UnitPriceTxt.Text = Format(CSng(SellPriceTxt.Text) - CSng(PercentDiscountTxt.Text) * 0.01 * CSng(SellPriceTxt.Text), "###,###,###,###,##0.00")
            ' An empty comment is replaced, and so is one that starts with "Retail Price =", so
            ' clicking again overwrites the earlier discount line instead of stacking it.
            If Len(Trim(InvSalesOrderForm.CommentsRTxt.Text)) = 0 Then
                InvSalesOrderForm.CommentsRTxt.Text = "Retail Price = " & Format(CSng(SellPriceTxt.Text), "$###,###,###,###,##0.00") & "  -  " & Me.PercentDiscountTxt.Text & "% = " & Format(CSng(SellPriceTxt.Text) - CSng(PercentDiscountTxt.Text) * 0.01 * CSng(SellPriceTxt.Text), "$###,###,###,###,##0.00") & " Sales Price"
            ElseIf Strings.Left(InvSalesOrderForm.CommentsRTxt.Text, 14) = "Retail Price =" Then
                InvSalesOrderForm.CommentsRTxt.Text = "Retail Price = " & Format(CSng(SellPriceTxt.Text), "$###,###,###,###,##0.00") & "  -  " & Me.PercentDiscountTxt.Text & "% = " & Format(CSng(SellPriceTxt.Text) - CSng(PercentDiscountTxt.Text) * 0.01 * CSng(SellPriceTxt.Text), "$###,###,###,###,##0.00") & " Sales Price"
            Else
                ' Any other existing comment text is kept, and the discount line is added after a
                ' line break.
                InvSalesOrderForm.CommentsRTxt.Text = InvSalesOrderForm.CommentsRTxt.Text & vbCrLf & "Retail Price = " & Format(CSng(SellPriceTxt.Text), "$###,###,###,###,##0.00") & "  -  " & Me.PercentDiscountTxt.Text & "% = " & Format(CSng(SellPriceTxt.Text) - CSng(PercentDiscountTxt.Text) * 0.01 * CSng(SellPriceTxt.Text), "$###,###,###,###,##0.00") & " Sales Price"
            End If
        End If

        ' This check is separate from the one above, so one click can update both the sales or
        ' agency screen and the proposal screen.
        If FindIfWindowOpen("Proposal Order Scan Menu") Then
            ' Same formula and comment rules as for the sales order screen, applied to the
            ' proposal order screen.
            InvProposalOrderForm.UnitPriceTxt.Text = Format(CSng(SellPriceTxt.Text) - CSng(PercentDiscountTxt.Text) * 0.01 * CSng(SellPriceTxt.Text), "###,###,###,###,##0.00")
            If Len(Trim(InvProposalOrderForm.CommentsRTxt.Text)) = 0 Then
                InvProposalOrderForm.CommentsRTxt.Text = "Retail Price = " & Format(CSng(SellPriceTxt.Text), "$###,###,###,###,##0.00") & "  -  " & Me.PercentDiscountTxt.Text & "% = " & Format(CSng(SellPriceTxt.Text) - CSng(PercentDiscountTxt.Text) * 0.01 * CSng(SellPriceTxt.Text), "$###,###,###,###,##0.00") & " Sales Price"
            ElseIf Strings.Left(InvProposalOrderForm.CommentsRTxt.Text, 14) = "Retail Price =" Then
                InvProposalOrderForm.CommentsRTxt.Text = "Retail Price = " & Format(CSng(SellPriceTxt.Text), "$###,###,###,###,##0.00") & "  -  " & Me.PercentDiscountTxt.Text & "% = " & Format(CSng(SellPriceTxt.Text) - CSng(PercentDiscountTxt.Text) * 0.01 * CSng(SellPriceTxt.Text), "$###,###,###,###,##0.00") & " Sales Price"
            Else
                InvProposalOrderForm.CommentsRTxt.Text = InvProposalOrderForm.CommentsRTxt.Text & vbCrLf & "Retail Price = " & Format(CSng(SellPriceTxt.Text), "$###,###,###,###,##0.00") & "  -  " & Me.PercentDiscountTxt.Text & "% = " & Format(CSng(SellPriceTxt.Text) - CSng(PercentDiscountTxt.Text) * 0.01 * CSng(SellPriceTxt.Text), "$###,###,###,###,##0.00") & " Sales Price"
            End If
        End If

    End Sub
End Class
