' Fills the purchase report form from the "Purchase" table of PurchaseDs and then loads the
' summary figures for the grid's current row. The four setup routines run the same sequence and
' differ only in which of four table styles they attach to DBGrid1. Each one detaches all four
' styles, attaches one and tints its alternating rows, then binds the grid and fills the custom
' text boxes. It then looks up the PO summary, reloads PurchaseDetailDs and calls SetupGrid10.
' PurchaseDs must already hold a "Purchase" table before any of them runs; when that table is
' empty the summary fields are blanked and GroupBox2 is hidden instead.
Partial Class PurchaseReportFrm
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

#End Region


   
    ''' <summary>
    ''' Attaches GridTableStyle1 and refreshes the form for the current purchase row. Every step
    ''' after choosing the style matches SetupGrid2 to SetupGrid4, so a change to the shared steps
    ''' has to be made in all four routines.
    ''' </summary>
    Private Sub SetupGrid1()
        ' A fresh VIC.PurchaseInfo is created on each call and serves both lookups below; ds1
        ' receives the PO summary returned by the first lookup.
        Dim VPur As New VIC.PurchaseInfo
        Dim ds1 As DataSet
        'reset small grid
        Try
            ' All four styles are removed first so that only the one added below is left attached.
            ' Each removal has its own Try with an empty Catch, so if one removal fails the error
            ' is ignored and the remaining removals still run.
            Me.DBGrid1.TableStyles.Remove(Me.GridTableStyle1)
        Catch ex As Exception

        End Try
        Try
            Me.DBGrid1.TableStyles.Remove(Me.GridTableStyle2)
        Catch ex As Exception

        End Try
        Try
            Me.DBGrid1.TableStyles.Remove(Me.GridTableStyle3)
        Catch ex As Exception

        End Try
        Try
            Me.DBGrid1.TableStyles.Remove(Me.GridTableStyle4)
        Catch ex As Exception

        End Try

        Try
            ' Adding the style and setting its AlternatingBackColor share one Try, so if Add
            ' throws, the color is not applied either. Color.FromName reads
            ' CurrentAlternatingBackColor as a color name and does not throw for a name it doesn't
            ' recognise.
            Me.DBGrid1.TableStyles.Add(Me.GridTableStyle1)
            Me.GridTableStyle1.AlternatingBackColor = System.Drawing.Color.FromName(CurrentAlternatingBackColor)
        Catch ex As Exception

        End Try
        With DBGrid1
            ' The grid is bound straight to the Purchase table after the style is attached, and
            ' ExpandAllRows is then given the bound grid.
            .DataSource = PurchaseDs.Tables("Purchase")
            ExpandAllRows(DBGrid1)
            Try
                ' NavigateTo(0, "Purchase") asks the DataGrid to go to row 0 through the
                ' navigation named "Purchase". Any exception it raises is swallowed, and the grid
                ' is still made visible afterwards.
                .NavigateTo(0, "Purchase")
            Catch ex As Exception

            End Try
            .Visible = True
        End With

        ' GroupBox1 is shown whether or not the table has any rows.
        GroupBox1.Visible = True

        ' The row count check guards every access by DBGrid1.CurrentRowIndex below. That index is
        ' used directly as the position in the Purchase table, so the code relies on the grid row
        ' and the table row lining up.
        If PurchaseDs.Tables("Purchase").Rows.Count > 0 Then

            ' The "###,###,##0.00" pattern groups thousands and always shows two decimals. For
            ' example, 1234.5 gives "1,234.50", and 0 gives "0.00" because the digit before the
            ' point is a 0 placeholder.
            TotalShippingCostLbl.Text = Format(PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex)("ShippingCost"), "###,###,##0.00")
            ' Each of the four custom fields is passed to CheckNull first. When CheckNull returns
            ' True, the box is set to an empty string instead of the raw column value.
            If CheckNull(PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex)("PurchaseTextField1")) = False Then
                CustomPurchaseTxt1.Text = PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex)("PurchaseTextField1")

            Else
                CustomPurchaseTxt1.Text = ""
            End If
            If CheckNull(PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex)("PurchaseTextField2")) = False Then
                CustomPurchaseTxt2.Text = PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex)("PurchaseTextField2")

            Else
                CustomPurchaseTxt2.Text = ""
            End If
            If CheckNull(PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex)("PurchaseTextField3")) = False Then
                CustomPurchaseTxt3.Text = PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex)("PurchaseTextField3")

            Else
                CustomPurchaseTxt3.Text = ""
            End If
            If CheckNull(PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex)("PurchaseTextField4")) = False Then
                CustomPurchaseTxt4.Text = PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex)("PurchaseTextField4")

            Else
                CustomPurchaseTxt4.Text = ""
            End If

            ' The value in the first grid column of the current row is the key for both lookups.
            ' GetPoLastItemNum returns a DataSet whose "PoLastItemNum" table is read below, and
            ' only its row 0 is used.
            ds1 = VPur.GetPoLastItemNum(DBGrid1(DBGrid1.CurrentRowIndex, 0))

            ' If the lookup returns no rows, the invoice number, both money labels and the
            ' paid-in-full display keep whatever a previous call left in them.
            If ds1.Tables("PoLastItemNum").Rows.Count > 0 Then
                If CheckNull(ds1.Tables("PoLastItemNum").Rows(0)("InvoiceNum")) = False Then

                    InvoiceNumTxt.Text = ds1.Tables("PoLastItemNum").Rows(0)("InvoiceNum")

                Else
                    InvoiceNumTxt.Text = ""
                End If

                ToTalSalesTaxLbl.Text = Format(ds1.Tables("PoLastItemNum").Rows(0)("TotalSalesTax"), "###,###,##0.00")
                TotalPOCost.Text = Format(ds1.Tables("PoLastItemNum").Rows(0)("PoTotalCost"), "###,###,##0.00")
                ' Paid orders colour the invoice panel, its label and the check box
                ' MediumSeaGreen, and unpaid ones colour all three DarkGray, so the colours always
                ' match the check box.
                If ds1.Tables("PoLastItemNum").Rows(0)("PaidInFull") = True Then
                    PaidInFullChk.Checked = True
                    InvoicePanel.BackColor = System.Drawing.Color.MediumSeaGreen
                    PaidInfullLbl.BackColor = System.Drawing.Color.MediumSeaGreen
                    PaidInFullChk.BackColor = System.Drawing.Color.MediumSeaGreen
                Else
                    PaidInFullChk.Checked = False
                    InvoicePanel.BackColor = System.Drawing.Color.DarkGray
                    PaidInfullLbl.BackColor = System.Drawing.Color.DarkGray
                    PaidInFullChk.BackColor = System.Drawing.Color.DarkGray
                End If
            End If

            ' PurchaseDetailDs is a form-level field that is replaced on every call with the
            ' lookup for this key and "PONum". SetupGrid10 runs only after that replacement, and
            ' only when the Purchase table has rows.
            PurchaseDetailDs = VPur.GetPurchaseInfo(DBGrid1(DBGrid1.CurrentRowIndex, 0), "PONum", "")
            SetupGrid10()
        Else
            ' With no purchase rows, the invoice number and the three money labels are blanked and
            ' the check box is cleared. The CustomPurchaseTxt boxes and the panel colours keep
            ' whatever an earlier call set.
            InvoiceNumTxt.Text = ""
            PaidInFullChk.Checked = False
            TotalShippingCostLbl.Text = ""
            ToTalSalesTaxLbl.Text = ""
            TotalPOCost.Text = ""
            ' GroupBox2 is only ever hidden here; none of these four routines makes it visible
            ' again.
            GroupBox2.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' Does the same refresh as SetupGrid1, but leaves GridTableStyle2 as the single attached
    ''' style.
    ''' </summary>
    Private Sub SetupGrid2()
        Dim VPur As New VIC.PurchaseInfo
        Dim ds1 As DataSet
        'reset small grid
        Try
            Me.DBGrid1.TableStyles.Remove(Me.GridTableStyle1)
        Catch ex As Exception

        End Try
        Try
            ' GridTableStyle2 is removed along with the others before it is added back, so calling
            ' SetupGrid2 twice in a row does not find it already in the collection when Add runs.
            Me.DBGrid1.TableStyles.Remove(Me.GridTableStyle2)
        Catch ex As Exception

        End Try
        Try
            Me.DBGrid1.TableStyles.Remove(Me.GridTableStyle3)
        Catch ex As Exception

        End Try
        Try
            Me.DBGrid1.TableStyles.Remove(Me.GridTableStyle4)
        Catch ex As Exception

        End Try

        Try
            Me.DBGrid1.TableStyles.Add(Me.GridTableStyle2)
            ' The alternating colour is read again on every call, so a change to
            ' CurrentAlternatingBackColor shows up the next time the grid is set up.
            Me.GridTableStyle2.AlternatingBackColor = System.Drawing.Color.FromName(CurrentAlternatingBackColor)
        Catch ex As Exception

        End Try
        With DBGrid1
            .DataSource = PurchaseDs.Tables("Purchase")
            ExpandAllRows(DBGrid1)
            Try
                .NavigateTo(0, "Purchase")
            Catch ex As Exception

            End Try
            .Visible = True
        End With

        GroupBox1.Visible = True

        ' An empty Purchase table skips both lookups and SetupGrid10, so no query runs for a form
        ' with nothing to show.
        If PurchaseDs.Tables("Purchase").Rows.Count > 0 Then

            TotalShippingCostLbl.Text = Format(PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex)("ShippingCost"), "###,###,##0.00")
            If CheckNull(PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex)("PurchaseTextField1")) = False Then
                CustomPurchaseTxt1.Text = PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex)("PurchaseTextField1")

            Else
                CustomPurchaseTxt1.Text = ""
            End If
            If CheckNull(PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex)("PurchaseTextField2")) = False Then
                CustomPurchaseTxt2.Text = PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex)("PurchaseTextField2")

            Else
                CustomPurchaseTxt2.Text = ""
            End If
            If CheckNull(PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex)("PurchaseTextField3")) = False Then
                CustomPurchaseTxt3.Text = PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex)("PurchaseTextField3")

            Else
                CustomPurchaseTxt3.Text = ""
            End If
            If CheckNull(PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex)("PurchaseTextField4")) = False Then
                CustomPurchaseTxt4.Text = PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex)("PurchaseTextField4")

            Else
                CustomPurchaseTxt4.Text = ""
            End If
            ' The grid indexer (row, column) reads the displayed cell, here column 0 of the
            ' current row. That cell is the value passed to GetPoLastItemNum, and it is passed
            ' again with "PONum" further down.
            ds1 = VPur.GetPoLastItemNum(DBGrid1(DBGrid1.CurrentRowIndex, 0))

            If ds1.Tables("PoLastItemNum").Rows.Count > 0 Then
                If CheckNull(ds1.Tables("PoLastItemNum").Rows(0)("InvoiceNum")) = False Then

                    InvoiceNumTxt.Text = ds1.Tables("PoLastItemNum").Rows(0)("InvoiceNum")

                Else
                    InvoiceNumTxt.Text = ""
                End If

                ToTalSalesTaxLbl.Text = Format(ds1.Tables("PoLastItemNum").Rows(0)("TotalSalesTax"), "###,###,##0.00")
                TotalPOCost.Text = Format(ds1.Tables("PoLastItemNum").Rows(0)("PoTotalCost"), "###,###,##0.00")
                ' The PaidInFull value from row 0 is compared with True; anything that does not
                ' compare equal takes the DarkGray branch.
                If ds1.Tables("PoLastItemNum").Rows(0)("PaidInFull") = True Then
                    PaidInFullChk.Checked = True
                    InvoicePanel.BackColor = System.Drawing.Color.MediumSeaGreen
                    PaidInfullLbl.BackColor = System.Drawing.Color.MediumSeaGreen
                    PaidInFullChk.BackColor = System.Drawing.Color.MediumSeaGreen
                Else
                    PaidInFullChk.Checked = False
                    InvoicePanel.BackColor = System.Drawing.Color.DarkGray
                    PaidInfullLbl.BackColor = System.Drawing.Color.DarkGray
                    PaidInFullChk.BackColor = System.Drawing.Color.DarkGray
                End If
            End If

            ' The detail data is reloaded only after the header boxes and summary labels have been
            ' filled.
            PurchaseDetailDs = VPur.GetPurchaseInfo(DBGrid1(DBGrid1.CurrentRowIndex, 0), "PONum", "")
            SetupGrid10()
        Else
            InvoiceNumTxt.Text = ""
            PaidInFullChk.Checked = False
            TotalShippingCostLbl.Text = ""
            ToTalSalesTaxLbl.Text = ""
            TotalPOCost.Text = ""
            GroupBox2.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' Does the same refresh as SetupGrid1, but leaves GridTableStyle3 as the single attached
    ''' style.
    ''' </summary>
    Private Sub SetupGrid3()
        Dim VPur As New VIC.PurchaseInfo
        Dim ds1 As DataSet
        'reset small grid
        Try
            Me.DBGrid1.TableStyles.Remove(Me.GridTableStyle1)
        Catch ex As Exception

        End Try
        Try
            Me.DBGrid1.TableStyles.Remove(Me.GridTableStyle2)
        Catch ex As Exception

        End Try
        Try
            Me.DBGrid1.TableStyles.Remove(Me.GridTableStyle3)
        Catch ex As Exception

        End Try
        Try
            Me.DBGrid1.TableStyles.Remove(Me.GridTableStyle4)
        Catch ex As Exception

        End Try

        Try
            ' If Add fails here, the empty Catch means the grid is still bound and filled below,
            ' just without GridTableStyle3 attached.
            Me.DBGrid1.TableStyles.Add(Me.GridTableStyle3)
            Me.GridTableStyle3.AlternatingBackColor = System.Drawing.Color.FromName(CurrentAlternatingBackColor)
        Catch ex As Exception

        End Try
        With DBGrid1
            .DataSource = PurchaseDs.Tables("Purchase")
            ExpandAllRows(DBGrid1)
            Try
                .NavigateTo(0, "Purchase")
            Catch ex As Exception

            End Try
            .Visible = True
        End With

        GroupBox1.Visible = True

        If PurchaseDs.Tables("Purchase").Rows.Count > 0 Then

            ' ShippingCost comes from the Purchase row itself, while the tax and PO total below
            ' come from the separate PoLastItemNum lookup.
            TotalShippingCostLbl.Text = Format(PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex)("ShippingCost"), "###,###,##0.00")
            If CheckNull(PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex)("PurchaseTextField1")) = False Then
                CustomPurchaseTxt1.Text = PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex)("PurchaseTextField1")

            Else
                CustomPurchaseTxt1.Text = ""
            End If
            If CheckNull(PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex)("PurchaseTextField2")) = False Then
                CustomPurchaseTxt2.Text = PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex)("PurchaseTextField2")

            Else
                CustomPurchaseTxt2.Text = ""
            End If
            If CheckNull(PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex)("PurchaseTextField3")) = False Then
                CustomPurchaseTxt3.Text = PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex)("PurchaseTextField3")

            Else
                CustomPurchaseTxt3.Text = ""
            End If
            If CheckNull(PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex)("PurchaseTextField4")) = False Then
                CustomPurchaseTxt4.Text = PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex)("PurchaseTextField4")

            Else
                CustomPurchaseTxt4.Text = ""
            End If
            ' Both lookups rely on the value in the first grid column, so changing the column
            ' order in GridTableStyle3 changes the key they receive.
            ds1 = VPur.GetPoLastItemNum(DBGrid1(DBGrid1.CurrentRowIndex, 0))

            If ds1.Tables("PoLastItemNum").Rows.Count > 0 Then
                If CheckNull(ds1.Tables("PoLastItemNum").Rows(0)("InvoiceNum")) = False Then

                    InvoiceNumTxt.Text = ds1.Tables("PoLastItemNum").Rows(0)("InvoiceNum")

                Else
                    InvoiceNumTxt.Text = ""
                End If

                ToTalSalesTaxLbl.Text = Format(ds1.Tables("PoLastItemNum").Rows(0)("TotalSalesTax"), "###,###,##0.00")
                TotalPOCost.Text = Format(ds1.Tables("PoLastItemNum").Rows(0)("PoTotalCost"), "###,###,##0.00")
                ' The check box is set in code here, and its colour is set alongside it, so the
                ' display always matches the stored PaidInFull value.
                If ds1.Tables("PoLastItemNum").Rows(0)("PaidInFull") = True Then
                    PaidInFullChk.Checked = True
                    InvoicePanel.BackColor = System.Drawing.Color.MediumSeaGreen
                    PaidInfullLbl.BackColor = System.Drawing.Color.MediumSeaGreen
                    PaidInFullChk.BackColor = System.Drawing.Color.MediumSeaGreen
                Else
                    PaidInFullChk.Checked = False
                    InvoicePanel.BackColor = System.Drawing.Color.DarkGray
                    PaidInfullLbl.BackColor = System.Drawing.Color.DarkGray
                    PaidInFullChk.BackColor = System.Drawing.Color.DarkGray
                End If
            End If

            PurchaseDetailDs = VPur.GetPurchaseInfo(DBGrid1(DBGrid1.CurrentRowIndex, 0), "PONum", "")
            SetupGrid10()
        Else
            InvoiceNumTxt.Text = ""
            PaidInFullChk.Checked = False
            TotalShippingCostLbl.Text = ""
            ToTalSalesTaxLbl.Text = ""
            TotalPOCost.Text = ""
            GroupBox2.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' Does the same refresh as SetupGrid1, but leaves GridTableStyle4 as the single attached
    ''' style.
    ''' </summary>
    Private Sub SetupGrid4()
        Dim VPur As New VIC.PurchaseInfo
        Dim ds1 As DataSet
        'reset small grid
        Try
            Me.DBGrid1.TableStyles.Remove(Me.GridTableStyle1)
        Catch ex As Exception

        End Try
        Try
            Me.DBGrid1.TableStyles.Remove(Me.GridTableStyle2)
        Catch ex As Exception

        End Try
        Try
            Me.DBGrid1.TableStyles.Remove(Me.GridTableStyle3)
        Catch ex As Exception

        End Try
        Try
            ' Removing GridTableStyle4 before adding it again means repeated calls to SetupGrid4
            ' keep at most one copy of it in DBGrid1.TableStyles.
            Me.DBGrid1.TableStyles.Remove(Me.GridTableStyle4)
        Catch ex As Exception

        End Try

        Try
            Me.DBGrid1.TableStyles.Add(Me.GridTableStyle4)
            Me.GridTableStyle4.AlternatingBackColor = System.Drawing.Color.FromName(CurrentAlternatingBackColor)
        Catch ex As Exception

        End Try
        With DBGrid1
            ' Rebinding to the same Purchase table on each call makes the grid show whatever rows
            ' PurchaseDs holds at that moment.
            .DataSource = PurchaseDs.Tables("Purchase")
            ExpandAllRows(DBGrid1)
            Try
                .NavigateTo(0, "Purchase")
            Catch ex As Exception

            End Try
            .Visible = True
        End With

        GroupBox1.Visible = True

        If PurchaseDs.Tables("Purchase").Rows.Count > 0 Then

            ' In an empty table the Rows.Count guard above keeps this line from indexing a row
            ' that does not exist.
            TotalShippingCostLbl.Text = Format(PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex)("ShippingCost"), "###,###,##0.00")
            If CheckNull(PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex)("PurchaseTextField1")) = False Then
                CustomPurchaseTxt1.Text = PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex)("PurchaseTextField1")

            Else
                CustomPurchaseTxt1.Text = ""
            End If
            If CheckNull(PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex)("PurchaseTextField2")) = False Then
                CustomPurchaseTxt2.Text = PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex)("PurchaseTextField2")

            Else
                CustomPurchaseTxt2.Text = ""
            End If
            If CheckNull(PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex)("PurchaseTextField3")) = False Then
                CustomPurchaseTxt3.Text = PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex)("PurchaseTextField3")

            Else
                CustomPurchaseTxt3.Text = ""
            End If
            If CheckNull(PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex)("PurchaseTextField4")) = False Then
                CustomPurchaseTxt4.Text = PurchaseDs.Tables("Purchase").Rows(DBGrid1.CurrentRowIndex)("PurchaseTextField4")

            Else
                CustomPurchaseTxt4.Text = ""
            End If
            ' GetPoLastItemNum is called once per refresh, and only row 0 of its result fills the
            ' invoice number, sales tax, PO total and paid status.
            ds1 = VPur.GetPoLastItemNum(DBGrid1(DBGrid1.CurrentRowIndex, 0))

            If ds1.Tables("PoLastItemNum").Rows.Count > 0 Then
                If CheckNull(ds1.Tables("PoLastItemNum").Rows(0)("InvoiceNum")) = False Then

                    InvoiceNumTxt.Text = ds1.Tables("PoLastItemNum").Rows(0)("InvoiceNum")

                Else
                    InvoiceNumTxt.Text = ""
                End If

                ToTalSalesTaxLbl.Text = Format(ds1.Tables("PoLastItemNum").Rows(0)("TotalSalesTax"), "###,###,##0.00")
                TotalPOCost.Text = Format(ds1.Tables("PoLastItemNum").Rows(0)("PoTotalCost"), "###,###,##0.00")
                If ds1.Tables("PoLastItemNum").Rows(0)("PaidInFull") = True Then
                    PaidInFullChk.Checked = True
                    InvoicePanel.BackColor = System.Drawing.Color.MediumSeaGreen
                    PaidInfullLbl.BackColor = System.Drawing.Color.MediumSeaGreen
                    PaidInFullChk.BackColor = System.Drawing.Color.MediumSeaGreen
                Else
                    PaidInFullChk.Checked = False
                    InvoicePanel.BackColor = System.Drawing.Color.DarkGray
                    PaidInfullLbl.BackColor = System.Drawing.Color.DarkGray
                    PaidInFullChk.BackColor = System.Drawing.Color.DarkGray
                End If
            End If

            ' PurchaseDetailDs holds only the rows for the current key after this call, replacing
            ' the data loaded for any earlier row.
            PurchaseDetailDs = VPur.GetPurchaseInfo(DBGrid1(DBGrid1.CurrentRowIndex, 0), "PONum", "")
            SetupGrid10()
        Else
            InvoiceNumTxt.Text = ""
            PaidInFullChk.Checked = False
            TotalShippingCostLbl.Text = ""
            ToTalSalesTaxLbl.Text = ""
            TotalPOCost.Text = ""
            ' Hiding GroupBox2 ends the empty-table branch; the earlier GroupBox1.Visible line has
            ' already shown GroupBox1 either way.
            GroupBox2.Visible = False
        End If
    End Sub

End Class
