' Builds and shows a printable proposal report for one order, lets the user pick a part through a
' search dialog, and gives the customer combo type-ahead search. The print handler reads the
' proposal lines, looks up customer contact data, order totals, the company logo and per-line
' inventory data, then copies all of it into a blank detail table with one row per proposal line.
' That table and a report file name are left in shared global settings before the report form is
' shown. The part search handler reads the user's choice back from the same globals after its
' dialog closes, then fills the revision, picture and purchase controls. The customer combo
' handlers share one search-string field that grows with each matching key and is reset on click,
' focus gain and focus loss.
Option Strict Off
Option Explicit On

Imports Microsoft.Win32
Imports System.IO
Partial Friend Class InvProposalOrderFrm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Gathers header, customer and per-line data for the chosen order into the table from
    ''' CreateBlankProposal, then opens PrintPortrait on it. The order number comes from the list
    ''' when it is visible, otherwise from the text box. The print button and ButtonFrame stay
    ''' disabled under a wait cursor while the handler runs. The empty-order exit and both report
    ''' branches re-enable them.
    ''' </summary>
    Private Sub PrintSOCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintSOCmd.Click

        Dim Report As System.Windows.Forms.Form
        Dim CustomerName As String
        Dim BilltoMemo As String
        Dim ShipToMemo As String
        Dim Phone As String
        Dim Fax As String
        Dim Contact As String
        Dim GrandTotal As Single
        Dim Owners As String
        Dim LicenseKey As String
        Dim GP As Single
        Dim EmailAddress As String
        Dim FullPathPictureFilename As String
        Dim LogoFile As String
        Dim NewFilf As Integer
        Dim PictureFilename As String
        Dim Ans As String
        Dim BinLocation As String
        Dim Exists As Boolean
        Dim ImageContents As Byte()
        ' Nothing in this handler fills this array. It is written into every row's
        ' CustomerOrderNumBarcode column only when the web cart flag is 1.
        Dim CustomerOrderNumBarcodeImage As Byte() = New Byte(0) {}
        Dim NewRow As DataRow
        Dim ds As DataSet
        Dim InfoDs As DataSet
        Dim DetailDt As DataTable

        Dim DetailRows As DataRowCollection
        Dim GenericInfo As New VIC.ProposalInfo
        Dim EmpInfo As New VIC.EmployeeInfo
        Dim CustInfo As New VIC.CustomerInfo
        Dim InvInfo As New VIC.InventoryInfo
        Dim AcctInfo As New VIC.AccountInfo
        Dim Dr As DataRow
        Dim SalesOrderNum As String
        Dim NewStockNum As String
        Dim SalesTax As Single

        CustomerName = "" : BilltoMemo = "" : Phone = "" : Fax = "" : Contact = ""
        GrandTotal = CType(0, Single) : EmailAddress = "" : GP = CType(0, Single) : BinLocation = ""
        ShipToMemo = "" : PictureFilename = ""
        ' The report form is created here but shown only at the end, after the globals it is given
        ' have been set.
        Report = New PrintPortrait


        ' With neither selector visible no order can be identified. The handler leaves before any
        ' control is disabled, so nothing has to be restored on this path.
        If SalesOrderLst.Visible = False And SalesOrderTxt.Visible = False Then

            Exit Sub

        End If

        Me.Cursor = Cursors.WaitCursor
        PrintSOCmd.Enabled = False
        ButtonFrame.Enabled = False


        ' The blank table defines the columns the report gets. Each proposal line becomes one new
        ' row in it.
        DetailDt = GenericInfo.CreateBlankProposal

        PrintSOCmd.Enabled = False
        ButtonFrame.Enabled = False

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor


        If SalesOrderLst.Visible = True Then

            SalesOrderNum = SalesOrderLst.Text
        Else
            SalesOrderNum = SalesOrderTxt.Text
        End If

        ' The result is read through its Proposal table, one row per line item of the order.
        ds = GenericInfo.GetProposalInfo(SalesOrderNum, "SoNum1", "")

        ' An order number with no lines restores the cursor and buttons and shows no report.
        If ds.Tables("Proposal").Rows.Count = 0 Then

            Me.Cursor = System.Windows.Forms.Cursors.Default
            PrintSOCmd.Enabled = True
            ButtonFrame.Enabled = True
            Exit Sub
        End If

        ' When the tax flag is not 1, SalesTax stays 0, and that zero is still written into every
        ' row.
        If GlobalS.UseSalesTaxFlag = 1 Then

            SalesTax = GenericInfo.GetProposalTotalSalesTax(SalesOrderNum)
        End If

        ' Rows(0) requires at least one proposal line; an order number with no rows has already
        ' left above.
        If CheckNull(ds.Tables("Proposal").Rows(0).Item("CustomerName")) = False Then
            CustomerName = CStr(ds.Tables("Proposal").Rows(0).Item("CustomerName"))
        End If

        ' SalesPerson is read without a null check, unlike the other optional columns.
        EmailAddress = EmpInfo.GetEmailAddress(CStr(ds.Tables("Proposal").Rows(0).Item("SalesPerson")))

        ' The customer is looked up by name. If the proposal's CustomerName was null, the lookup
        ' uses an empty name.
        InfoDs = CustInfo.GetSingleInfo(CustomerName)

        If InfoDs.Tables("Customer").Rows.Count > 0 Then   'Customer still exists

            If CheckNull(InfoDs.Tables("Customer").Rows(0).Item("BillingAddressMemo")) = False Then

                BilltoMemo = CStr(InfoDs.Tables("Customer").Rows(0).Item("BillingAddressMemo"))


            End If

            If CheckNull(InfoDs.Tables("Customer").Rows(0).Item("ShippingAddressMemo")) = False Then

                ShipToMemo = CStr(InfoDs.Tables("Customer").Rows(0).Item("ShippingAddressMemo"))

            End If

            If CheckNull(InfoDs.Tables("Customer").Rows(0).Item("Phone")) = False Then

                Phone = CStr(InfoDs.Tables("Customer").Rows(0).Item("Phone"))

            End If

            If CheckNull(InfoDs.Tables("Customer").Rows(0).Item("Fax")) = False Then

                Fax = CStr(InfoDs.Tables("Customer").Rows(0).Item("Fax"))

            End If

            If CheckNull(InfoDs.Tables("Customer").Rows(0).Item("ContactName")) = False Then

                Contact = CStr(InfoDs.Tables("Customer").Rows(0).Item("ContactName"))

            End If


        Else
            ' A customer name with no customer record still prints. Each contact field shows Not
            ' Found instead of being left blank.
            BilltoMemo = "Not Found"
            ShipToMemo = "Not Found"
            Phone = "Not Found"
            Fax = "Not Found"
            Contact = "Not Found"
        End If

        ' The total is computed once for the whole order and later copied into every row's
        ' SOTotalPrice.
        GrandTotal = GenericInfo.GetProposalTotal(SalesOrderNum)

        GP = GenericInfo.GetProposalTotalGP(SalesOrderNum)

        If GlobalS.UseSalesTaxFlag = 1 Then
            SalesTax = GenericInfo.GetProposalTotalSalesTax(SalesOrderNum)
        End If


        LogoFile = GlobalS.CompanyLogo

        NewFilf = FreeFile()

        ' The path is the image directory, the logo name and the picture extension joined. For
        ' example, "C:\Img\", "Logo" and ".jpg" give "C:\Img\Logo.jpg". If that file is absent,
        ' the SCRATCH1 image in the same directory is used instead.
        FullPathPictureFilename = GlobalS.SystemImageDir & LogoFile & GlobalS.PictureType


        Exists = File.Exists(FullPathPictureFilename)

        If Exists = False Then

            FullPathPictureFilename = GlobalS.SystemImageDir & "SCRATCH1" & GlobalS.PictureType

        End If

        NewFilf = FreeFile()
        ' The logo is read into memory once, and the same byte array goes into every row's
        ' CompanyLogo column.
        Dim fs As New FileStream(FullPathPictureFilename, FileMode.OpenOrCreate, FileAccess.Read)
        ImageContents = New Byte(CInt(fs.Length)) {}
        fs.Read(ImageContents, 0, CInt(fs.Length))
        fs.Close()

        DetailRows = DetailDt.Rows

        ' The loop counts from 1, so each row is read at index x - 1.
        For x As Integer = 1 To ds.Tables("Proposal").Rows.Count

            NewRow = DetailDt.NewRow()
            ' Resetting per line keeps a previous item's bin from carrying over to an item that
            ' has no bin or no inventory record.
            BinLocation = ""

            NewRow.Item("SalesOrderNum") = ds.Tables("Proposal").Rows(x - 1).Item("SalesOrderNum")
            NewRow.Item("CustomerName") = ds.Tables("Proposal").Rows(x - 1).Item("CustomerName")


            If CheckNull(ds.Tables("Proposal").Rows(x - 1).Item("CustomerOrderNum")) = False Then

                NewRow.Item("CustomerOrderNum") = ds.Tables("Proposal").Rows(x - 1).Item("CustomerOrderNum")
            End If

            NewRow.Item("SODate") = ds.Tables("Proposal").Rows(x - 1).Item("SODate")
            NewRow.Item("SalesPerson") = ds.Tables("Proposal").Rows(x - 1).Item("SalesPerson")

            If CheckNull(ds.Tables("Proposal").Rows(x - 1).Item("Service")) = False Then

                NewRow.Item("Service") = ds.Tables("Proposal").Rows(x - 1).Item("Service")
            End If

            If CheckNull(ds.Tables("Proposal").Rows(x - 1).Item("ShipVia")) = False Then

                NewRow.Item("ShipVia") = ds.Tables("Proposal").Rows(x - 1).Item("ShipVia")
            End If

            If CheckNull(ds.Tables("Proposal").Rows(x - 1).Item("ShippingCompany")) = False Then

                NewRow.Item("ShippingCompany") = ds.Tables("Proposal").Rows(x - 1).Item("ShippingCompany")
            End If

            If CheckNull(ds.Tables("Proposal").Rows(x - 1).Item("FobPoint")) = False Then

                NewRow.Item("FobPoint") = ds.Tables("Proposal").Rows(x - 1).Item("FobPoint")
            End If

            If CheckNull(ds.Tables("Proposal").Rows(x - 1).Item("Terms")) = False Then

                NewRow.Item("Terms") = ds.Tables("Proposal").Rows(x - 1).Item("Terms")
            End If

            NewRow.Item("StockNum") = ds.Tables("Proposal").Rows(x - 1).Item("StockNum")


            If CheckNull(ds.Tables("Proposal").Rows(x - 1).Item("PartDescription")) = False Then

                NewRow.Item("PartDescription") = ds.Tables("Proposal").Rows(x - 1).Item("PartDescription")
            End If

            NewRow.Item("ManfPartNum") = ds.Tables("Proposal").Rows(x - 1).Item("ManfPartNum")

            InfoDs = InvInfo.GetInventoryStockNumInfo(CStr(ds.Tables("Proposal").Rows(x - 1).Item("StockNum")))

            ' Without an inventory record, only the manufacturer, bin, picture and barcode columns
            ' are skipped. The line itself is still added to the table further down.
            If InfoDs.Tables("Inventory").Rows.Count > 0 Then  'inventory item still exists. Otherwise, don't print it on report

                If CheckNull(InfoDs.Tables("Inventory").Rows(0).Item("ManfName")) = False Then

                    NewRow.Item("ManfName") = InfoDs.Tables("Inventory").Rows(0).Item("ManfName")
                End If

                ' With several warehouses, the column name is the selected warehouse text plus
                ' "BinLocation". For example, a warehouse named "Main" reads the column
                ' "MainBinLocation".
                If GlobalS.MultiWarehouseFlag = 1 Then 'multiple warehouses

                    If CheckNull(InfoDs.Tables("Inventory").Rows(0).Item(WarehouseCmb.Text & "BinLocation")) = False Then

                        BinLocation = InfoDs.Tables("Inventory").Rows(0).Item(WarehouseCmb.Text & "BinLocation")

                    End If

                Else

                    If CheckNull(InfoDs.Tables("Inventory").Rows(0).Item("BinLocation")) = False Then

                        BinLocation = InfoDs.Tables("Inventory").Rows(0).Item("BinLocation")

                    End If

                End If

                If Me.IncludeBarcodePicturesChk.Checked = True Then ' Include barcodes/pictures checked

                    ' Dir$ returns the bare file name when the file exists. The match against the
                    ' stock number plus extension is case-insensitive, and a miss falls back to
                    ' the SCRATCH1 image.
                    Ans = Dir$(GlobalS.SystemImageDir & Trim(ds.Tables("Proposal").Rows(x - 1).Item("StockNum")) & GlobalS.PictureType)

                    If UCase(Ans) = UCase(Trim(ds.Tables("Proposal").Rows(x - 1).Item("StockNum") & GlobalS.PictureType)) Then

                        PictureFilename = GlobalS.SystemImageDir + ds.Tables("Proposal").Rows(x - 1).Item("StockNum") + _
                        GlobalS.PictureType

                    Else
                        PictureFilename = GlobalS.SystemImageDir & "SCRATCH1" & GlobalS.PictureType

                    End If

                    NewFilf = FreeFile()
                    Dim fs1 As New FileStream(PictureFilename, FileMode.OpenOrCreate, FileAccess.Read)
                    Dim PictureContents As Byte() = New Byte(CInt(fs1.Length)) {}
                    fs1.Read(PictureContents, 0, CInt(fs1.Length))
                    fs1.Close()

                    NewRow.Item("Picture") = PictureContents

                    ' This call runs before the barcode file is opened below. That file lives in
                    ' the barcode image directory, under "StockBarcode" plus the stock number plus
                    ' ".jpg".
                    InvInfo.GenerateBarcode(ds.Tables("Proposal").Rows(x - 1).Item("StockNum"), InfoDs.Tables("Inventory").Rows(0).Item("Serialized"))

                    PictureFilename = GlobalS.SystemBarcodeImageDir + "StockBarcode" + ds.Tables("Proposal").Rows(x - 1).Item("StockNum") + ".jpg"

                    NewFilf = FreeFile()
                    Dim fs2 As New FileStream(PictureFilename, FileMode.OpenOrCreate, FileAccess.Read)
                    Dim BarcodeContents As Byte() = New Byte(CInt(fs2.Length)) {}
                    fs2.Read(BarcodeContents, 0, CInt(fs2.Length))
                    fs2.Close()

                    NewRow.Item("BarcodeImage") = BarcodeContents
                End If

            End If

            If CheckNull(ds.Tables("Proposal").Rows(x - 1).Item("PartDateCode")) = False Then

                NewRow.Item("PartDateCode") = ds.Tables("Proposal").Rows(x - 1).Item("PartDateCode")
            End If

            If CheckNull(ds.Tables("Proposal").Rows(x - 1).Item("Comment")) = False Then

                NewRow.Item("Comment") = ds.Tables("Proposal").Rows(x - 1).Item("Comment")
            End If

            NewRow.Item("Qty") = ds.Tables("Proposal").Rows(x - 1).Item("Qty")
            NewRow.Item("UnitPrice") = ds.Tables("Proposal").Rows(x - 1).Item("UnitPrice")
            NewRow.Item("TotalPrice") = ds.Tables("Proposal").Rows(x - 1).Item("TotalPrice")
            NewRow.Item("ShippingCost") = ds.Tables("Proposal").Rows(x - 1).Item("ShippingCost")
            ' Every row carries the same order-wide total, not a per-line value.
            NewRow.Item("SOTotalPrice") = GrandTotal

            If CheckNull(ds.Tables("Proposal").Rows(x - 1).Item("DateShip")) = False Then

                NewRow.Item("DateShip") = ds.Tables("Proposal").Rows(x - 1).Item("DateShip")
            End If

            If CheckNull(ds.Tables("Proposal").Rows(x - 1).Item("DateDue")) = False Then

                NewRow.Item("DateDue") = ds.Tables("Proposal").Rows(x - 1).Item("DateDue")
            End If

            If CheckNull(ds.Tables("Proposal").Rows(x - 1).Item("TrackingNum")) = False Then

                NewRow.Item("TrackingNum") = ds.Tables("Proposal").Rows(x - 1).Item("TrackingNum")
            End If


            ' Cancel is always False here, and the company name, address and logo are repeated on
            ' every row.
            NewRow.Item("SalesOrderCanceled") = False
            NewRow.Item("CompanyName") = CompanyName1
            NewRow.Item("CompanyStreet") = CompanyStreet
            NewRow.Item("CompanyCity") = CompanyCity
            NewRow.Item("CompanyState") = CompanyState
            NewRow.Item("CompanyZip") = CompanyZip
            NewRow.Item("CompanyPhone") = CompanyPhone
            NewRow.Item("CompanyFax") = CompanyFax

            NewRow.Item("CompanyLogo") = ImageContents

            ' For a customer with no record, the Not Found text set above passes this check and is
            ' printed.
            If CheckNull(Phone) = False Then

                NewRow.Item("Phone") = Phone

            End If

            If CheckNull(Fax) = False Then


                NewRow.Item("Fax") = Fax

            End If

            If CheckNull(Contact) = False Then


                NewRow.Item("ContactName") = Contact
            End If


            If CheckNull(BilltoMemo) = False Then


                NewRow.Item("BillingAddressMemo") = BilltoMemo

            End If


            If CheckNull(ShipToMemo) = False Then


                NewRow.Item("ShippingAddressMemo") = ShipToMemo

            End If

            ' The boolean flag is turned into Yes or No text for the report. The
            ' ship-on-different-account flag below is handled the same way.
            If ds.Tables("Proposal").Rows(x - 1).Item("DropShipItem") = True Then

                NewRow.Item("DropShipTxt") = "Yes"

            Else

                NewRow.Item("DropShipTxt") = "No"

            End If

            If CheckNull(EmailAddress) = False Then


                NewRow.Item("EmailAddress") = EmailAddress

            End If


            If CheckNull(BinLocation) = False Then


                NewRow.Item("BinLocation") = BinLocation

            End If

            If CheckNull(ds.Tables("Proposal").Rows(x - 1).Item("CreditCardNum")) = False Then

                NewRow.Item("CreditCardNum") = ds.Tables("Proposal").Rows(x - 1).Item("CreditCardNum")
            End If

            If CheckNull(ds.Tables("Proposal").Rows(x - 1).Item("CreditCardExp")) = False Then

                NewRow.Item("CreditCardExp") = ds.Tables("Proposal").Rows(x - 1).Item("CreditCardExp")
            End If


            If CheckNull(ds.Tables("Proposal").Rows(x - 1).Item("CustomerInternalPartNum")) = False Then

                NewRow.Item("CustomerInternalPartNum") = ds.Tables("Proposal").Rows(x - 1).Item("CustomerInternalPartNum")
            End If

            If ds.Tables("Proposal").Rows(x - 1).Item("ShipOnDifferentAccount") = True Then

                NewRow.Item("ShipOnDifferentAccountTxt") = "Yes"

            Else

                NewRow.Item("ShipOnDifferentAccountTxt") = "No"

            End If

            If CheckNull(ds.Tables("Proposal").Rows(x - 1).Item("ShippingAccountNum")) = False Then

                NewRow.Item("ShippingAccountNum") = ds.Tables("Proposal").Rows(x - 1).Item("ShippingAccountNum")
            End If

            If CheckNull(ds.Tables("Proposal").Rows(x - 1).Item("CheckNum")) = False Then

                NewRow.Item("CheckNum") = ds.Tables("Proposal").Rows(x - 1).Item("CheckNum")
            End If

            NewRow.Item("ItemNum") = ds.Tables("Proposal").Rows(x - 1).Item("ItemNum")

            If CheckNull(ds.Tables("Proposal").Rows(x - 1).Item("BatchCode")) = False Then

                NewRow.Item("BatchCode") = ds.Tables("Proposal").Rows(x - 1).Item("BatchCode")
            End If

            If CheckNull(ds.Tables("Proposal").Rows(x - 1).Item("RevNum")) = False Then

                NewRow.Item("RevNum") = ds.Tables("Proposal").Rows(x - 1).Item("RevNum")
            End If

            ' SalesFooterMemo is a form-level value and is the same for every row.
            If CheckNull(SalesFooterMemo) = False Then

                NewRow.Item("SalesFooterMemo") = SalesFooterMemo

            End If

            ' Only the web cart reports get the order-number barcode column, matching the report
            ' choice after the loop.
            If GlobalS.WebShoppingCartFlag = 1 Then

                NewRow.Item("CustomerOrderNumBarcode") = CustomerOrderNumBarcodeImage

            End If


            ' As with the total, the order-wide tax is repeated on each row.
            NewRow.Item("SalesTax") = SalesTax


            DetailRows.Add(NewRow)


        Next x

        ' AcceptChanges marks the added rows as unchanged before the table is handed over.
        DetailDt.AcceptChanges()

        ' The picture checkbox picks the picture or plain variant, and the one-per-page option
        ' then overrides both. For example, with pictures and one-per-page both checked, the name
        ' ends as ProposalrptSalesTaxPicture1.rpt.
        If GlobalS.WebShoppingCartFlag = 0 Then

            If Me.IncludeBarcodePicturesChk.Checked = True Then

                GlobalS.PrintReportName = "ProposalrptSalesTaxPicture.rpt"

            Else

                GlobalS.PrintReportName = "ProposalrptSalesTax.rpt"

            End If


            If OnePerPageOpt.Checked = True Then

                GlobalS.PrintReportName = "ProposalrptSalesTaxPicture1.rpt"
            End If

            ' The report form is shown without arguments. The table and report name are left in
            ' GlobalS just before Show.
            GlobalS.PrintDt = DetailDt

            Report.Show()

            Me.Cursor = System.Windows.Forms.Cursors.Default
            PrintSOCmd.Enabled = True
            ButtonFrame.Enabled = True


            Exit Sub
        End If

        ' This branch mirrors the one above but uses the Cart report files. A flag value other
        ' than 0 or 1 leaves the handler without showing a report or re-enabling the controls.
        If GlobalS.WebShoppingCartFlag = 1 Then

            If Me.IncludeBarcodePicturesChk.Checked = True Then

                GlobalS.PrintReportName = "ProposalrptSalesTaxCartPicture.rpt"

            Else

                GlobalS.PrintReportName = "ProposalrptSalesTaxCart.rpt"

            End If


            If OnePerPageOpt.Checked = True Then

                GlobalS.PrintReportName = "ProposalrptSalesTaxCartPicture1.rpt"
            End If

            GlobalS.PrintDt = DetailDt

            Report.Show()

            Me.Cursor = System.Windows.Forms.Cursors.Default
            PrintSOCmd.Enabled = True
            ButtonFrame.Enabled = True


            Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' Opens this form's help page in the web browser through gotoweb.
    ''' </summary>
    Private Sub InvProposalOrderFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested

        GlobalS.gotoweb("http://www.vendor-help.example/HtmlHelpFiles/Proposal-Orders.htm")
    End Sub

    ''' <summary>
    ''' Shows the part search dialog modally. Its outcome comes back only through GlobalS:
    ''' CancelFlag, GlobalStockNum, GlobalManfPartNum and GlobalPartDescription.
    ''' </summary>
    Private Sub SearchAndSelectPartNumsCmd_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles SearchAndSelectPartNumsCmd.Click

        Dim ds As DataSet
        Dim PartRevision As String
        Dim j As Integer
        Dim i As Integer
        Dim GetNewStockNumFrm As GetNewStockNumFrm
        Dim Ans As Boolean
        Dim InvInfo As New VIC.InventoryInfo
        GetNewStockNumFrm = New GetNewStockNumFrm
        Dim AssemInfo As New VIC.AssemblyInfo
        Dim PurchaseInfo As New VIC.PurchaseInfo


        ' This global is set before the dialog opens, and nothing else in this handler reads it.
        GlobalS.GlobalPurchaseReportDateRangeOpt = 1

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' If showing the dialog throws, a fresh instance is created and shown once more. A second
        ' failure is not caught here.
        Try

            GetNewStockNumFrm.ShowDialog()

        Catch ex As Exception
            GetNewStockNumFrm = New GetNewStockNumFrm
            GetNewStockNumFrm.ShowDialog()

        End Try

        Try

            GetNewStockNumFrm = Nothing

        Catch ex As Exception

        End Try

        Me.Cursor = System.Windows.Forms.Cursors.Default


        ' CancelFlag is cleared so that the next search does not read a stale cancel.
        If GlobalS.CancelFlag = True Then  'didn't select a search result from Vendor Pricing Information Form

            GlobalS.CancelFlag = False
            Exit Sub

        End If

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        StockNumTxt.Text = GlobalS.GlobalStockNum
        ManfPartNumTxt.Text = GlobalS.GlobalManfPartNum
        PartDescriptionLbl.Text = GlobalS.GlobalPartDescription

        ' The chosen part numbers are kept in the Mem fields alongside the text boxes.
        Me.MemManfPartNum = ManfPartNumTxt.Text
        Me.MemStockNum = StockNumTxt.Text

        ds = InvInfo.GetInventoryStockNumInfo(GlobalS.GlobalStockNum)

        ' A stock number with no inventory record makes the description editable, highlights it
        ' and shows the not-in-inventory label. An existing item locks the description again.
        If ds.Tables("Inventory").Rows.Count = 0 Then  'new invnetory item

            PartDescriptionLbl.ReadOnly = False 'allow editing
            PartDescriptionLbl.BackColor = Color.PeachPuff
            PartNotInInventoryLbl.Visible = True

        Else

            PartDescriptionLbl.ReadOnly = True
            PartDescriptionLbl.BackColor = SystemColors.Window
            PartNotInInventoryLbl.Visible = False

        End If

        ' An assembly revision wins. Only when it is blank is the revision list built from
        ' purchase records, with the first non-null BuyForWhich shown as the current text. For
        ' example, rows holding null, "B" and "C" fill the list with B and C and display B.
        PartRevision = AssemInfo.GetAssemblyRevision(StockNumTxt.Text)

        If Len(Trim(PartRevision)) = 0 Then

            ds = PurchaseInfo.GetALLPurchaseRevNum(StockNumTxt.Text)
            PartRevCmb.Items.Clear()
            Ans = False


            For i = 1 To ds.Tables("Purchase").Rows.Count

                If CheckNull(ds.Tables("Purchase").Rows(i - 1).Item("BuyForWhich")) = False Then

                    PartRevCmb.Items.Add(ds.Tables("Purchase").Rows(i - 1).Item("BuyForWhich"))

                    If Ans = False Then

                        PartRevCmb.Text = ds.Tables("Purchase").Rows(i - 1).Item("BuyForWhich")

                        Ans = True


                    End If

                End If

            Next i

            RevNumTxt.Visible = False
            PartRevCmb.Visible = True
            PartRevCmb.Enabled = True
            PartRevCmb.BackColor = Color.LightYellow

        Else

            RevNumTxt.Text = PartRevision
            RevNumTxt.Visible = True
            PartRevCmb.Visible = False

        End If


        'Now check for picture

        GlobalS.PictureFilename = Trim(StockNumTxt.Text)

        ' The picture is looked up by the trimmed stock number, the same value just stored in
        ' GlobalS.PictureFilename.
        Image.FindImage(Picture1, GlobalS.PictureFilename)


        DisplayPurchaseInfo()


        ' After a search, the stock and manufacturer part numbers are locked, and
        ' SetupTextBoxColors is called next.
        StockNumTxt.ReadOnly = True
        ManfPartNumTxt.ReadOnly = True

        SetupTextBoxColors()
        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub
    ''' <summary>
    ''' Opens the price viewer as an owned, non-modal form. The stock number comes from whichever
    ''' stock control is visible. If both are visible, the list wins because it is checked second.
    ''' If neither is visible, GlobalStockNum keeps its earlier value.
    ''' </summary>
    Private Sub Label12_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label12.DoubleClick

        Dim ViewPrices As New ViewPricesFrm

        If StockNumTxt.Visible = True Then

            GlobalS.GlobalStockNum = StockNumTxt.Text

        End If

        If StockNumLst.Visible = True Then

            GlobalS.GlobalStockNum = StockNumLst.Text

        End If

        AddOwnedForm(ViewPrices)

        ViewPrices.Show()
    End Sub

    Private Sub CustomerNameCmb_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles CustomerNameCmb.KeyPress

        Dim SearchString As String = String.Empty

        'Concatenate the KeyChar of the KeyPressEventArgs to the combobox string
        SearchString = Me.ComboSearchString & eventArgs.KeyChar

        'Use the search string to search the items and set the index equal to return value.
        With Me.CustomerNameCmb
            ' FindString matches items by prefix. For example, with "Ac" stored and the key "m"
            ' pressed, the search is "Acm". A miss sets SelectedIndex to -1, which also clears the
            ' current selection.
            .SelectedIndex = Me.CustomerNameCmb.FindString(SearchString)
        End With

        '.FindString will return -1 if an item is not found
        If Me.CustomerNameCmb.SelectedIndex > -1 Then

            'Add the key to our search string variable and set e.handled 
            Me.ComboSearchString += CStr(eventArgs.KeyChar)
            eventArgs.Handled = True

        Else

            'clear the search string variable
            Me.ComboSearchString = ""

        End If


    End Sub

    ''' <summary>
    ''' Clicking, gaining focus and losing focus each restart the type-ahead, so the next key starts
    ''' a new search from its own character.
    ''' </summary>
    Private Sub CustomerNameCmb_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CustomerNameCmb.Click
        'Clears the search string variable
        Me.ComboSearchString = ""

    End Sub

    Private Sub CustomerNameCmb_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CustomerNameCmb.GotFocus
        'Clears the search string variable
        Me.ComboSearchString = ""

    End Sub

    Private Sub CustomerNameCmb_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CustomerNameCmb.LostFocus
        'Clears the search string variable
        Me.ComboSearchString = ""

    End Sub
End Class
