' Shows details of the selected purchase line on the report form and opens a receive-details
' message for it on request. When the cell changes in the line grid, the handler loads the line's
' picture and then has DisplayGrid2Info copy that row of the PurchaseDetailDs "Purchase" table
' into labels and text boxes. Both routines use DBGrid2.CurrentRowIndex as the row number in that
' table, so the grid's row order must match the table's. DetailsCmd_Click reads the purchase key
' from the same grid row, fetches the receive text into GlobalMessage and shows a modal MessageFrm
' when that text is not blank.
Option Explicit On
Imports AllaTo.PRIDANIA
Imports System.Data.OleDb
Imports Dymo
Partial Friend Class PurchaseReportFrm
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

#End Region
    Private Sub DBGrid2_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DBGrid2.CurrentCellChanged
        Dim ShowImage As New ViewImage
        ' The row-count guard skips the image lookup and label refresh when the table has no rows,
        ' since both read the current row.
        If PurchaseDetailDs.Tables("Purchase").Rows.Count > 0 Then
            ' Column 0 of the current grid row is the value passed to ViewImage.FindImage, which
            ' fills Picture1.
            ShowImage.FindImage(Me.Picture1, DBGrid2(DBGrid2.CurrentRowIndex, 0))
            DisplayGrid2Info()
        End If
       
    End Sub
    Private Sub DisplayGrid2Info()
        ' Starts at 0, and only non-null received quantities are added, so a null QtyRecv field
        ' counts as zero in the total.
        Dim lTotalQtyRecv As Integer
        ' Each field follows the same pattern: CheckNull decides between formatted text and an
        ' empty string, so a null value leaves the control blank.
        If CheckNull(PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("Qty")) = False Then
            ' The pattern "###,###,###,##0" adds group separators and always keeps at least one
            ' digit, e.g. 1234 shows as "1,234" and 0 shows as "0".
            Me.QtyOrderedLbl.Text = Format(PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("Qty"), "###,###,###,##0")
        Else
            Me.QtyOrderedLbl.Text = ""
        End If
        If CheckNull(PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("UnitCost")) = False Then
            ' Money fields keep two decimals, e.g. 12.5 shows as "12.50".
            Me.UnitCostLbl.Text = Format(PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("UnitCost"), "###,###,###,##0.00")
        Else
            Me.UnitCostLbl.Text = ""
        End If
        If CheckNull(PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("TotalCost")) = False Then
            Me.TotalCostLbl.Text = Format(PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("TotalCost"), "###,###,###,##0.00")
        Else
            Me.TotalCostLbl.Text = ""
        End If
        If CheckNull(PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("CostCode")) = False Then
            Me.CostCodeLbl.Text = PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("CostCode")
        Else
            Me.CostCodeLbl.Text = ""
        End If
        If CheckNull(PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("QtyRecv1")) = False Then
            Me.QtyRecv1Lbl.Text = Format(PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("QtyRecv1"), "###,###,###,##0")
            ' QtyRecv1 sets the running total and the next two receipts add to it, e.g. 10, null
            ' and 5 give 15.
            lTotalQtyRecv = PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("QtyRecv1")
        Else
            Me.QtyRecv1Lbl.Text = ""
        End If
        If CheckNull(PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("QtyRecv2")) = False Then
            Me.QtyRecv2Lbl.Text = Format(PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("QtyRecv2"), "###,###,###,##0")
            lTotalQtyRecv = lTotalQtyRecv + PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("QtyRecv2")
        Else
            Me.QtyRecv2Lbl.Text = ""
        End If
        If CheckNull(PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("QtyRecv3")) = False Then
            Me.QtyRecv3Lbl.Text = Format(PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("QtyRecv3"), "###,###,###,##0")
            lTotalQtyRecv = lTotalQtyRecv + PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("QtyRecv3")
        Else
            Me.QtyRecv3Lbl.Text = ""
        End If
        If CheckNull(PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("DateRecv1")) = False Then
            ' Receive and ship dates use the shared ComputerDateFormat pattern rather than a fixed
            ' one.
            Me.DateRecv1lbl.Text = Format(PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("DateRecv1"), ComputerDateFormat)
        Else
            Me.DateRecv1lbl.Text = ""
        End If
        If CheckNull(PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("DateRecv2")) = False Then
            Me.DateRecv2Lbl.Text = Format(PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("DateRecv2"), ComputerDateFormat)
        Else
            Me.DateRecv2Lbl.Text = ""
        End If
        If CheckNull(PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("DateRecv3")) = False Then
            Me.DateRecv3Lbl.Text = Format(PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("DateRecv3"), ComputerDateFormat)
        Else
            Me.DateRecv3Lbl.Text = ""
        End If
        If CheckNull(PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("DateShip")) = False Then
            Me.ShipDateTxt.Text = Format(PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("DateShip"), ComputerDateFormat)
        Else
            Me.ShipDateTxt.Text = ""
        End If
        If CheckNull(PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("PurchaseLineTextField1")) = False Then
            ' The four custom text fields are copied as they are, without formatting.
            Me.CustomPurchaseLineTxt1.Text = PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("PurchaseLineTextField1")
        Else
            Me.CustomPurchaseLineTxt1.Text = ""
        End If
        If CheckNull(PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("PurchaseLineTextField2")) = False Then
            Me.CustomPurchaseLineTxt2.Text = PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("PurchaseLineTextField2")
        Else
            Me.CustomPurchaseLineTxt2.Text = ""
        End If
        If CheckNull(PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("PurchaseLineTextField3")) = False Then
            Me.CustomPurchaseLineTxt3.Text = PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("PurchaseLineTextField3")
        Else
            Me.CustomPurchaseLineTxt3.Text = ""
        End If
        If CheckNull(PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("PurchaseLineTextField4")) = False Then
            Me.CustomPurchaseLineTxt4.Text = PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("PurchaseLineTextField4")
        Else
            Me.CustomPurchaseLineTxt4.Text = ""
        End If
        ' The total is always written, so it shows "0" when all three received quantities are
        ' null.
        Me.TotalRecvLbl.Text = Format(lTotalQtyRecv, "###,###,###,##0")
        ' Closed lines show "True" in green and open lines show "False" in red.
        If PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("LineItemClosed") = True Then
            Me.LineItemClosedLbl.Text = "True"
            Me.LineItemClosedLbl.ForeColor = Color.MediumSeaGreen
        Else
            Me.LineItemClosedLbl.Text = "False"
            Me.LineItemClosedLbl.ForeColor = Color.Red
        End If
        If PurchaseDetailDs.Tables("Purchase").Rows(DBGrid2.CurrentRowIndex)("Taxable") = True Then
            ' The strings "True" and "False" are converted to Boolean when they are assigned to
            ' Checked.
            Me.TaxabelChk.Checked = "True"
        Else
            Me.TaxabelChk.Checked = "False"
        End If
    End Sub
    Private Sub DetailsCmd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DetailsCmd.Click
        Dim lPurchaseKeyID As Integer
        Dim MessageForm As New MessageFrm
        Dim oPurchaseInfo As New PurchaseInfo
        ' Both grids need a current row before the key can be read. A value of -1 means no row is
        ' selected, and the handler does nothing.
        If DBGrid1.CurrentRowIndex = -1 Then Exit Sub
        If DBGrid2.CurrentRowIndex = -1 Then Exit Sub
        ' Column 5 of the selected line-grid row supplies the purchase key used for the receive
        ' lookup.
        lPurchaseKeyID = DBGrid2(DBGrid2.CurrentRowIndex, 5)
        GlobalMessage = oPurchaseInfo.GetPurchaseReceiveDetails(lPurchaseKeyID)
        ' The dialog opens only when the returned text has something other than spaces, so an
        ' empty result shows nothing.
        If Len(Trim(GlobalMessage)) > 0 Then
            Me.Cursor = Cursors.WaitCursor
            Try
                MessageForm.ShowDialog()
            Catch ex As Exception
                ' If the first ShowDialog throws, the form is disposed and one new MessageFrm is
                ' shown in its place. An error on this second attempt is not caught here.
                MessageForm.Dispose()
                MessageForm = New MessageFrm
                MessageForm.ShowDialog()

            End Try
            Try
                ' The dialog is disposed after it closes, and any error from that is ignored so
                ' the cursor is still reset to the default afterward.
                MessageForm.Dispose()
                MessageForm = Nothing
            Catch ex As Exception
            End Try
            Me.Cursor = Cursors.Default
        End If

    End Sub

End Class
