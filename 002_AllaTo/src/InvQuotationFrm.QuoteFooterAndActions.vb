Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility

' Quotation screen: search options, quote footer, deleting and e-mailing a quote, and turning a
' quote into a purchase order.
Partial Friend Class InvQuotationFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A new search option clears the shown quote and starts a new search.
    ''' </summary>
    Private Sub PoNumOpt_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PoNumOpt.CheckedChanged, StockNumOpt.CheckedChanged, ManfNumOpt.CheckedChanged, ManfNameOpt.CheckedChanged, PartNameOpt.CheckedChanged, BuyerOpt.CheckedChanged
        If DefInstance.IsInitializing Then Exit Sub
        ' CheckedChanged fires for the option being unchecked as well; only the checked one resets.
        If CBool(eventSender.Checked) Then
            DoNotExecFlag = True
            If NeedToClearFlag = True Then
                ClearForm()
                EnterTxt.Text = ""
            End If
            NameLbl.Text = ""
            SearchLst.Visible = False
            EnterTxt.Visible = True
            AddCmd.Enabled = False
            EditCmd.Enabled = False
            DelCmd.Enabled = False
            Picture1.Visible = False
            EnterTxt.Text = ""
            EnterTxt.Focus()
            DoNotExecFlag = False
        End If
    End Sub

    Private Sub GetDefaulfQuoteFooterCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetDefaulfQuoteFooterCmd.Click
        Dim CompanyInfo As New VIC.CompanyInformation
        QuoteFooterRTxt.Text = CompanyInfo.GetQuoteFooter()
    End Sub

    Private Sub SaveDefaultQuoteFooter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveDefaultQuoteFooter.Click
        Dim CompanyInfo As New VIC.CompanyInformation
        CompanyInfo.SaveQuoteFooter(QuoteFooterRTxt.Text)
    End Sub

    ''' <summary>
    ''' Deletes the shown quote with all its lines.
    ''' </summary>
    Private Sub DeleteQuoteCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteQuoteCmd.Click
        Dim QuoteObj As New VIC.QuotationInfo
        Dim QuoteNum As String
        Dim Msg As MsgBoxResult

        If PoNumTxt.Visible = True Then
            QuoteNum = PoNumTxt.Text
        Else
            QuoteNum = PoNumLst.Text
        End If
        If Len(Trim(QuoteNum)) = 0 Then Exit Sub
        If LanguageFlag = 0 Then Msg = MsgBox("Are You Sure", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "OK TO DELETE Quotation # " & QuoteNum)
        If LanguageFlag = 1 Then Msg = MsgBox("¿Estás seguro", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Confirmar Eliminar " & QuoteNum)
        If Msg <> MsgBoxResult.Yes Then Exit Sub
        QuoteObj.DeleteCompleteQuote(QuoteNum)
        ClearForm()
        SearchLst.DataSource = Nothing
        SearchLst.Items.Clear()
    End Sub

    ''' <summary>
    ''' E-mails the shown quote to the supplier as a PDF of the printed quote.
    ''' </summary>
    Private Sub EmailQuoteCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmailQuoteCmd.Click
        Dim Msg As MsgBoxResult
        Dim Vendor As New VIC.VendorInfo
        Dim Employee As New VIC.EmployeeInfo
        Dim SupplierDs As DataSet
        Dim ToAddress As String = ""
        Dim FromAddress As String
        Dim FileName As String

        If PoNumTxt.Visible = False And PoNumLst.Visible = False Then Exit Sub
        SupplierDs = Vendor.GetSingleInfo(SupplierNameCmb.Text)
        If SupplierDs.Tables("Supplier").Rows.Count > 0 Then
            If GlobalS.CheckNull(SupplierDs.Tables("Supplier").Rows(0).Item("EmailAddress")) = False Then ToAddress = SupplierDs.Tables("Supplier").Rows(0).Item("EmailAddress")
        End If
        ToAddress = InputBox("E-mail Address", "E-mail Quotation # " & PoNumTxt.Text, ToAddress)
        If Len(Trim(ToAddress)) = 0 Then Exit Sub
        FromAddress = Employee.GetEmailAddress(BuyerCmb.Text)
        If Len(Trim(FromAddress)) = 0 Then FromAddress = ToAddress

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        EmailQuoteCmd.Enabled = False
        LoadPrintPo()
        PrintReportName = "Quoterpt1salestax.rpt"
        FileName = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "Quote_" & PoNumTxt.Text & ".pdf")
        Try
            EmailReportPdf(PrintPoDt, FileName, FromAddress, ToAddress, "Quotation # " & PoNumTxt.Text)
            If LanguageFlag = 0 Then Msg = MsgBox("Quotation Sent to " & ToAddress, MsgBoxStyle.Information, "E-mail Quotation # " & PoNumTxt.Text)
            If LanguageFlag = 1 Then Msg = MsgBox("Cotización enviada a " & ToAddress, MsgBoxStyle.Information, "E-mail Quotation # " & PoNumTxt.Text)
        Catch ex As Exception
            Msg = MsgBox(ex.Message, MsgBoxStyle.Critical, "E-mail Quotation # " & PoNumTxt.Text)
        End Try
        EmailQuoteCmd.Enabled = True
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Makes a new purchase order holding the lines of the shown quote, and marks the quote with
    ''' that P.O. number.
    ''' </summary>
    Private Sub CreatePurchaseOrderCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreatePurchaseOrderCmd.Click
        Dim QuoteObj As New VIC.QuotationInfo
        Dim PurchaseObj As New VIC.PurchaseInfo
        Dim LastNum As New VIC.LastNumInfo
        Dim SalesTaxObj As New VIC.SalesTaxInfo
        Dim QuoteDs As DataSet
        Dim Row As DataRow
        Dim QuoteNum As String
        Dim NewPoNum As String
        Dim PoAry(70) As String
        Dim NewPONet As Single
        Dim TotSalesTax As Single
        Dim LineItems As Integer
        Dim Msg As MsgBoxResult
        Dim i As Integer

        If PoNumTxt.Visible = True Then
            QuoteNum = PoNumTxt.Text
        Else
            QuoteNum = PoNumLst.Text
        End If
        If Len(Trim(QuoteNum)) = 0 Then Exit Sub
        QuoteDs = QuoteObj.GetQuotationInfo(QuoteNum, "QuoteNum", "")
        If QuoteDs.Tables("Quotation").Rows.Count = 0 Then Exit Sub

        Msg = MsgBox("Create a Purchase Order from Quotation # " & QuoteNum, MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Create Purchase Order")
        If Msg <> MsgBoxResult.Yes Then Exit Sub

        If AutoPoNum = 1 Then
            NewPoNum = VB6.Format(LastNum.GetAndIncrementLastPONum, "##########0")
        Else
            NewPoNum = UCase(Trim(InputBox("Enter the new P.O. #", "Create Purchase Order", "")))
            If Len(NewPoNum) = 0 Then Exit Sub
            If PurchaseObj.CheckForDupPONum(NewPoNum) = True Then
                Msg = MsgBox("Duplicate Purchase Order Number", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Please Change")
                Exit Sub
            End If
        End If

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' Each quote line becomes a P.O. line, filled as LoadInfoAry fills a line typed on the
        ' purchase screen.
        For i = 1 To QuoteDs.Tables("Quotation").Rows.Count
            Row = QuoteDs.Tables("Quotation").Rows(i - 1)
            Array.Clear(PoAry, 0, PoAry.Length)
            PoAry(0) = NewPoNum
            PoAry(1) = Row("SupplierName") & ""
            PoAry(2) = Format(Now, ComputerDateFormat)
            PoAry(3) = Row("StockNum") & ""
            PoAry(4) = Row("ManfName") & ""
            PoAry(5) = Row("PartDescription") & ""
            PoAry(6) = Row("ManfPartNum") & ""
            PoAry(7) = Row("PartDateCode") & ""
            PoAry(8) = Row("BuyForWhich") & ""
            PoAry(9) = Row("Weight") & ""
            PoAry(10) = Row("Buyer") & ""
            PoAry(11) = Row("Qty") & ""
            PoAry(12) = Row("UnitCost") & ""
            PoAry(13) = Row("ShippingCost") & ""
            PoAry(14) = Row("Comment") & ""
            ' The quote keeps no total (its box is hidden), so the line total is worked out as the purchase
            ' screen works it out: quantity times unit cost.
            PoAry(15) = Format(Val(Row("Qty") & "") * Val(Row("UnitCost") & ""), "##########0.00")
            PoAry(16) = Row("VendorInternalPartNum") & ""
            If Row("Taxable") = True Then PoAry(17) = "1" Else PoAry(17) = "0"
            If Row("SingleLotBid") = True Then PoAry(18) = "1" Else PoAry(18) = "0"
            PoAry(19) = "0"
            PoAry(20) = Row("Terms") & ""
            PoAry(21) = Row("ShipVia") & ""
            PoAry(22) = Row("FobPoint") & ""
            PoAry(23) = Row("TrackingNum") & ""
            PoAry(24) = Row("ShippingCompany") & ""
            PoAry(25) = Row("Service") & ""
            PoAry(26) = Row("CreditCardNum") & ""
            PoAry(27) = Row("CreditCardExp") & ""
            PoAry(28) = Row("CheckNum") & ""
            PoAry(29) = Row("ShippingAccountNum") & ""
            If Row("ShipOnOurAccount") = True Then PoAry(30) = "1" Else PoAry(30) = "0"
            If Row("DropShipItem") = True Then PoAry(31) = "1" Else PoAry(31) = "0"
            PoAry(32) = Row("DropShipAddress") & ""
            If GlobalS.CheckNull(Row("DateShip")) = False Then PoAry(33) = Format(Row("DateShip"), ComputerDateFormat)
            PoAry(34) = Row("LeadTime") & ""
            PoAry(35) = Row("ProductRootNum") & ""
            PoAry(36) = Row("ExtenedDescription") & ""
            PoAry(37) = Row("ItemSize") & ""
            PoAry(38) = Row("ItemColor") & ""
            PoAry(39) = Row("ItemStyle") & ""
            PoAry(40) = Row("OemSellingPrice") & ""
            If Row("Serialized") = True Then PoAry(41) = "1" Else PoAry(41) = "0"
            PoAry(43) = Row("UsageLocation") & ""
            PoAry(44) = Row("ReOrderQty") & ""
            PoAry(45) = Row("Category") & ""
            PoAry(46) = Row("SubCategory") & ""
            PoAry(47) = Row("MarkedUpSellingPrice") & ""
            PoAry(48) = Row("CostCode") & ""
            NewPONet = PurchaseObj.AddNewPoInfo(PoAry, False, False, LineItems, Row("PurchaseUnits") & "", Row("InventoryUnits") & "", 1)
        Next i

        TotSalesTax = 0
        If GlobalS.UseSalesTaxFlag = 1 Then
            TotSalesTax = SalesTaxObj.GetTotalSalesTax(NewPoNum, QuoteDs.Tables("Quotation").Rows(0)("SupplierName") & "")
            NewPONet = NewPONet + TotSalesTax
        End If
        PurchaseObj.UpdatePOTotal(NewPoNum, NewPONet, LineItems, TotSalesTax)
        QuoteObj.MarkQuotationWithPONumber(QuoteNum, NewPoNum)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        If LanguageFlag = 0 Then Msg = MsgBox("Purchase Order # " & NewPoNum & " Created", MsgBoxStyle.Information, "Quotation # " & QuoteNum)
        If LanguageFlag = 1 Then Msg = MsgBox("Orden de compra # " & NewPoNum & " creada", MsgBoxStyle.Information, "Cotización # " & QuoteNum)
    End Sub

End Class
