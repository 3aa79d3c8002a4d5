' When the Print Sales Order button is clicked, the sales order selected in DBGrid1 is turned into
' one flat DataTable, and a PrintPortrait form is shown to print it. The order's lines, the
' last-item summary, the customer record, the order totals and the company logo are read first.
' After that, each order line becomes one table row that also repeats the header, customer,
' company, totals and image data, so the report needs no joins. A report layout name is then
' chosen from the donation, web-cart, picture and one-per-page settings. That name and the table
' are stored in GlobalS.PrintReportName and GlobalS.PrintDt before the form is shown.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO
Partial Friend Class SalesReportFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the button click; the order number comes from column 0 of the grid's current row,
    ''' and everything else is looked up from it.
    ''' </summary>
    Private Sub PrintSalesOrderCmd_Click(ByVal Sender As System.Object, ByVal e As System.EventArgs) Handles PrintSalesOrderCmd.Click
        Dim FilePath As String
        Dim FileExists As Boolean
        ' A CurrentRowIndex of -1 means no row is selected, so the handler leaves before changing
        ' the cursor or touching any data.
        If DBGrid1.CurrentRowIndex = -1 Then Exit Sub
        ' The form is created first but shown only in the branches at the end, after PrintDt and
        ' PrintReportName have been set.
        Dim Frm As Form = New PrintPortrait
        ' A one-element placeholder; in web-cart mode it is resized by ReDim to the barcode file's
        ' length and filled with its bytes.
        Dim BarcodeImageB(0) As Byte
        Dim SalesInfo As New VIC.SalesInfo
        Dim EmployeeInfo As New VIC.EmployeeInfo
        Dim CustomerInfo As New VIC.CustomerInfo
        Dim InventoryInfo As New VIC.InventoryInfo
        Dim AccountInfo As New VIC.AccountInfo
        Cursor = Cursors.WaitCursor
        Dim Ds As DataSet
        Dim SalesDs As DataSet
        ' The blank table from CreateBlankSO receives every row built in the loop, so each column
        ' name assigned below must exist in it, or the assignment throws.
        Dim MyDt As DataTable = SalesInfo.CreateBlankSO
        Cursor = Cursors.WaitCursor
        Dim LastItemNumDs As DataSet
        ' These start as Nothing and keep that value unless a non-null column is found, which is
        ' why the loop checks each of them before copying it into a row.
        Dim InvoiceNum As String, Memo As String, BillingAddress As String, CustomerName As String, Phone As String, Fax As String, Contact As String
        Dim ShippingAddress As String
        Dim PaidInFull As String
        Dim BinLocation As String
        Dim SalesTax As Single
        Dim Total As Single
        Dim TotalGP As Single
        Dim EmailAddress As String
        Dim SalesOrderNum As String = DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)
        ' Rows(0) of the Sales table is read as the order header further down, so the selected
        ' order is expected to have at least one line.
        SalesDs = SalesInfo.GetSalesInfo(SalesOrderNum, "SoNum1", "")
        LastItemNumDs = SalesInfo.GetSOLastItemNumInfo(SalesOrderNum)
        ' Invoice number, paid flag, tax and footer come only from the first SalesLastItemNum row;
        ' with no row they keep their defaults (Nothing, or 0 for SalesTax).
        If LastItemNumDs.Tables("SalesLastItemNum").Rows.Count > 0 Then
            If GlobalS.CheckNull(LastItemNumDs.Tables("SalesLastItemNum").Rows(0).Item("InvoiceNum")) = False Then
                InvoiceNum = LastItemNumDs.Tables("SalesLastItemNum").Rows(0).Item("InvoiceNum")
            Else
                InvoiceNum = ""
            End If
            ' The stored Boolean is turned into the literal text the report prints, or an empty
            ' string when the order is not paid in full.
            If LastItemNumDs.Tables("SalesLastItemNum").Rows(0).Item("PaidInFull") = True Then
                PaidInFull = "PAID IN FULL"
            Else
                PaidInFull = ""
            End If
            ' When this flag is 1, the later GetSOTotalSalesTax call assigns SalesTax again, so
            ' that result is the one put into the rows.
            If GlobalS.UseSalesTaxFlag = 1 Then
                SalesTax = LastItemNumDs.Tables("SalesLastItemNum").Rows(0).Item("TotalSalesTax")
            End If

            If GlobalS.CheckNull(LastItemNumDs.Tables("SalesLastItemNum").Rows(0).Item("SalesFooter")) = False Then
                Memo = LastItemNumDs.Tables("SalesLastItemNum").Rows(0).Item("SalesFooter")
            Else
                Memo = ""
            End If
        End If
        ' The customer name from the first line is the key for the customer lookup just below.
        If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(0).Item("CustomerName")) = False Then CustomerName = SalesDs.Tables("Sales").Rows(0).Item("CustomerName")
        ' The email address belongs to the salesperson on the first line and is copied onto every
        ' row.
        EmailAddress = EmployeeInfo.GetEmailAddress(SalesDs.Tables("Sales").Rows(0).Item("SalesPerson"))
        Ds = CustomerInfo.GetSingleInfo(CustomerName)
        ' When no customer record matches, all five contact fields print as "Not Found" instead of
        ' being left empty.
        If Ds.Tables("Customer").Rows.Count > 0 Then
            If GlobalS.CheckNull(Ds.Tables("Customer").Rows(0).Item("BillingAddressMemo")) = False Then BillingAddress = Ds.Tables("Customer").Rows(0).Item("BillingAddressMemo")
            If GlobalS.CheckNull(Ds.Tables("Customer").Rows(0).Item("ShippingAddressMemo")) = False Then ShippingAddress = Ds.Tables("Customer").Rows(0).Item("ShippingAddressMemo")

            If GlobalS.CheckNull(Ds.Tables("Customer").Rows(0).Item("Phone")) = False Then Phone = Ds.Tables("Customer").Rows(0).Item("Phone")
            If GlobalS.CheckNull(Ds.Tables("Customer").Rows(0).Item("Fax")) = False Then Fax = Ds.Tables("Customer").Rows(0).Item("Fax")
            If GlobalS.CheckNull(Ds.Tables("Customer").Rows(0).Item("ContactName")) = False Then Contact = Ds.Tables("Customer").Rows(0).Item("ContactName")
        Else
            BillingAddress = "Not Found"
            ShippingAddress = "Not Found"
            Phone = "Not Found"
            Fax = "Not Found"
            Contact = "Not Found"
        End If

        ' Order-level totals are fetched once and repeated on every line row. The report can
        ' therefore print them from any row.
        Total = SalesInfo.GetSOTotal(SalesOrderNum)
        TotalGP = SalesInfo.GetSOTotalGP(SalesOrderNum)
        If GlobalS.UseSalesTaxFlag = 1 Then
            SalesTax = SalesInfo.GetSOTotalSalesTax(SalesOrderNum)
        End If
        Dim LogoImage As String = GlobalS.CompanyLogo
        Dim FileNum As Integer = FreeFile()
        ' The logo path joins the image directory, the configured logo name and the picture
        ' extension; when that file is absent, the SCRATCH1 image in the same directory is used.
        FilePath = GlobalS.SystemImageDir & LogoImage & GlobalS.PictureType

        FileExists = File.Exists(FilePath)
        If FileExists = False Then
            FilePath = GlobalS.SystemImageDir & "SCRATCH1" & GlobalS.PictureType
        End If
        FileNum = FreeFile()
        ' The logo is read once here, and the same byte array is assigned to CompanyLogo on every
        ' row.
        Dim Fs As New FileStream(FilePath, FileMode.OpenOrCreate, FileAccess.Read)
        ' VB array bounds are upper indexes, so Length - 1 makes the buffer the file's size.
        Dim Logo(CInt(Fs.Length) - 1) As Byte
        Fs.Read(Logo, 0, CInt(Fs.Length))
        Fs.Close()
        ' In web-cart mode, a barcode image for the customer order number is generated first and
        ' then read back from the barcode directory.
        If GlobalS.WebShoppingCartFlag = 1 Then
            If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(0).Item("CustomerOrderNum")) = False Then
                SalesInfo.GenerateCustomerOrderBarcode(SalesDs.Tables("Sales").Rows(0).Item("CustomerOrderNum"))
            End If
            ' For example, a CustomerOrderNum of 1234 gives SystemBarcodeImageDir & "CON1234.JPG".
            ' If that file is missing, the SCRATCH1 image is read instead.
            FilePath = GlobalS.SystemBarcodeImageDir & "CON" & SalesDs.Tables("Sales").Rows(0).Item("CustomerOrderNum") + ".JPG"
            FileExists = File.Exists(FilePath)
            If FileExists = False Then
                FilePath = GlobalS.SystemImageDir & "SCRATCH1" & GlobalS.PictureType
            End If
            Dim FsB As New FileStream(FilePath, FileMode.OpenOrCreate, FileAccess.Read)
            ' ReDim sizes the buffer to the file; a 5000-byte file gives bounds 0 to 4999, so the
            ' single Read fills it exactly.
            ReDim BarcodeImageB(CInt(FsB.Length) - 1)
            FsB.Read(BarcodeImageB, 0, CInt(FsB.Length))
            FsB.Close()
            ' In this mode, an account keyed by the customer order number is added if none exists.
            ' The customer name is cut to its first 40 characters by VB.Left, so a 55-character
            ' name is stored as its first 40.
            If GlobalS.CartBarcodeReqMode = 1 Then
                Ds = AccountInfo.GetSingleAccountInfo(SalesDs.Tables("Sales").Rows(0).Item("CustomerOrderNum"))
                If Ds.Tables("ReqAccount").Rows.Count = 0 Then
                    AccountInfo.AddAccount(SalesDs.Tables("Sales").Rows(0).Item("CustomerOrderNum"), VB.Left(SalesDs.Tables("Sales").Rows(0).Item("CustomerName"), 40))
                End If
            End If
        End If

        Dim MyRows As DataRowCollection = MyDt.Rows
        Dim Row As DataRow
        ' The loop counts from 1, so each access uses Cur1 - 1 to reach the zero-based row; each
        ' order line produces exactly one row in MyDt.
        For Cur1 As Integer = 1 To SalesDs.Tables("Sales").Rows.Count()
            Row = MyDt.NewRow()
            BinLocation = ""
            Row("SalesOrderNum") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("SalesOrderNum")
            Row("CustomerName") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("CustomerName")
            If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("CustomerOrderNum")) = False Then
                Row("CustomerOrderNum") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("CustomerOrderNum")
            End If
            If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("Amendment")) = False Then Row("Amendment") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("Amendment")
            Row("SODate") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("SODate")
            Row("SalesPerson") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("SalesPerson")
            If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("Service")) = False Then
                Row("Service") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("Service")
            End If
            If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("ShipVia")) = False Then
                Row("ShipVia") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("ShipVia")
            End If
            If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("ShippingCompany")) = False Then
                Row("ShippingCompany") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("ShippingCompany")
            End If
            If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("FobPoint")) = False Then
                Row("FobPoint") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("FobPoint")
            End If
            If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("Terms")) = False Then
                Row("Terms") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("Terms")
            End If

            Row("StockNum") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("StockNum")
            If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("PartDescription")) = False Then
                Row("PartDescription") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("PartDescription")
            End If
            Row("ManfPartNum") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("ManfPartNum")

            ' The inventory record is looked up by the line's StockNum; manufacturer name, bin and
            ' images are filled only when a record is found.
            Ds = InventoryInfo.GetInventoryStockNumInfo(SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("StockNum"))
            If Ds.Tables("Inventory").Rows.Count > 0 Then
                If GlobalS.CheckNull(Ds.Tables("Inventory").Rows(0).Item("ManfName")) = False Then
                    Row("ManfName") = Ds.Tables("Inventory").Rows(0).Item("ManfName")
                End If
                ' With several warehouses, the bin column name is built from the warehouse combo
                ' text, so a selection of East reads the column EastBinLocation.
                If GlobalS.MultiWarehouseFlag = 1 Then
                    If GlobalS.CheckNull(Ds.Tables("Inventory").Rows(0).Item(WarehouseCmb.Text() & "BinLocation")) = False Then
                        ' BinLocation is reset at the top of the loop, so a line with no stock
                        ' record or a null bin prints no bin.
                        BinLocation = Ds.Tables("Inventory").Rows(0).Item(WarehouseCmb.Text() & "BinLocation")
                    End If
                Else
                    If GlobalS.CheckNull(Ds.Tables("Inventory").Rows(0).Item("BinLocation")) = False Then BinLocation = Ds.Tables("Inventory").Rows(0).Item("BinLocation")
                End If

                ' Dir returns the file name when the stock picture exists. For StockNum AB12 and
                ' PictureType .jpg it returns AB12.jpg, which matches case-insensitively and
                ' selects that file; otherwise the SCRATCH1 image is used.
                If IncludeBarcodePicturesChk.Checked = True Then
                    Dim PicFileExists As String
                    Dim FilePathA As String
                    PicFileExists = Dir(GlobalS.SystemImageDir & Trim(SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("StockNum")) & GlobalS.PictureType, vbNormal)
                    If UCase(PicFileExists) = UCase(Trim(SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("StockNum") & GlobalS.PictureType)) Then
                        FilePathA = GlobalS.SystemImageDir + SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("StockNum") + GlobalS.PictureType
                    Else
                        FilePathA = GlobalS.SystemImageDir & "SCRATCH1" & GlobalS.PictureType
                    End If
                    FileNum = FreeFile()
                    Dim FsA As New FileStream(FilePathA, FileMode.OpenOrCreate, FileAccess.Read)
                    Dim PictureImageA(CInt(FsA.Length) - 1) As Byte
                    FsA.Read(PictureImageA, 0, CInt(FsA.Length))
                    FsA.Close()
                    Row("Picture") = PictureImageA
                    ' The stock barcode is generated before its file is read, because the path on
                    ' the next line is read from disk straight after; the line's Serialized value
                    ' is passed to the generator.
                    InventoryInfo.GenerateBarcode(SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("StockNum"), Ds.Tables("Inventory").Rows(0).Item("Serialized"))
                    FilePathA = GlobalS.SystemBarcodeImageDir + "StockBarcode" + SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("StockNum") + ".jpg"
                    FileNum = FreeFile()
                    Dim FsC As New FileStream(FilePathA, FileMode.OpenOrCreate, FileAccess.Read)
                    Dim BarcodeImage(CInt(FsC.Length) - 1) As Byte
                    FsC.Read(BarcodeImage, 0, CInt(FsC.Length))
                    FsC.Close()
                    Row("BarcodeImage") = BarcodeImage
                End If

            End If

            If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("PartDateCode")) = False Then Row("PartDateCode") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("PartDateCode")
            If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("Comment")) = False Then
                Row("Comment") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("Comment")
            End If
            Row("Qty") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("Qty")
            Row("UnitPrice") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("UnitPrice")
            Row("TotalPrice") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("TotalPrice")
            Row("ShippingCost") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("ShippingCost")
            ' SOTotalPrice holds the whole order total, the same value on every line row, unlike
            ' TotalPrice, which is per line.
            Row("SOTotalPrice") = Total
            If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("DateShip")) = False Then
                Row("DateShip") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("DateShip")
            End If
            If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("DateDue")) = False Then
                Row("DateDue") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("DateDue")
            End If
            If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("TrackingNum")) = False Then
                Row("TrackingNum") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("TrackingNum")
            End If
            ' Cost and profit columns are filled only when the checkbox is ticked; otherwise they
            ' keep whatever the blank table supplies.
            If IncludeGrossProfitChk.Checked = True Then
                Row("PurchaseUnitCost") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("PurchaseUnitCost")
                Row("GrossItemProfit") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("GrossItemProfit")
                Row("GrossProfit") = TotalGP
            End If
            ' Every row printed here is marked not canceled, whatever the order's stored state.
            Row("SalesOrderCanceled") = False
            ' Company details come from GlobalS settings rather than from the order, and are
            ' repeated on each row.
            Row("CompanyName") = GlobalS.CompanyName1
            Row("CompanyStreet") = GlobalS.CompanyStreet
            Row("CompanyCity") = GlobalS.CompanyCity
            Row("CompanyState") = GlobalS.CompanyState
            Row("CompanyZip") = GlobalS.CompanyZip
            Row("CompanyPhone") = GlobalS.CompanyPhone
            Row("CompanyFax") = GlobalS.CompanyFax
            Row("CompanyLogo") = Logo
            If GlobalS.CheckNull(Phone) = False Then Row("Phone") = Phone
            If GlobalS.CheckNull(Fax) = False Then Row("Fax") = Fax
            If GlobalS.CheckNull(Contact) = False Then Row("ContactName") = Contact
            If GlobalS.CheckNull(BillingAddress) = False Then Row("BillingAddressMemo") = BillingAddress
            If GlobalS.CheckNull(ShippingAddress) = False Then Row("ShippingAddressMemo") = ShippingAddress
            ' The stored drop-ship Boolean is printed as Yes or No text.
            If SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("DropShipItem") = True Then
                Row("DropShipTxt") = "Yes"
            Else
                Row("DropShipTxt") = "No"
            End If
            If GlobalS.CheckNull(EmailAddress) = False Then Row("EmailAddress") = EmailAddress
            If GlobalS.CheckNull(BinLocation) = False Then Row("BinLocation") = BinLocation

            ' Card number and expiry are copied to the row only when present, so lines without
            ' them print blank.
            If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("CreditCardNum")) = False Then
                Row("CreditCardNum") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("CreditCardNum")
            End If
            If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("CreditCardExp")) = False Then
                Row("CreditCardExp") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("CreditCardExp")
            End If

            If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("CustomerInternalPartNum")) = False Then
                Row("CustomerInternalPartNum") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("CustomerInternalPartNum")
            End If
            ' As with drop-ship, the Boolean becomes Yes or No text for the report.
            If SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("ShipOnDifferentAccount") = True Then
                Row("ShipOnDifferentAccountTxt") = "Yes"
            Else
                Row("ShipOnDifferentAccountTxt") = "No"
            End If
            If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("ShippingAccountNum")) = False Then
                Row("ShippingAccountNum") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("ShippingAccountNum")
            End If
            If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("CheckNum")) = False Then
                Row("CheckNum") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("CheckNum")
            End If


            Row("ItemNum") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("ItemNum")
            If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("BatchCode")) = False Then Row("BatchCode") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("BatchCode")
            If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("RevNum")) = False Then
                Row("RevNum") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("RevNum")
            End If
            ' The footer memo taken from the last-item summary is repeated on every row.
            If GlobalS.CheckNull(Memo) = False Then Row("SalesFooterMemo") = Memo
            ' The customer-order barcode bytes and the account number are added to rows only in
            ' web-cart mode, the same condition under which the barcode was read.
            If GlobalS.WebShoppingCartFlag = 1 Then
                Row("CustomerOrderNumBarcode") = BarcodeImageB
                If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("AccountNumber")) = False Then Row("AccountNumber") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("AccountNumber")
            End If
            ' Sales tax, invoice number and paid text are order-level values set before the loop,
            ' so every row carries the same ones.
            Row("SalesTax") = SalesTax
            Row("InvoiceNum") = InvoiceNum
            Row("PaidInFull") = PaidInFull
            MyRows.Add(Row)
        Next Cur1
        ' AcceptChanges marks the built rows as unchanged before the table is handed over through
        ' GlobalS.PrintDt.
        MyDt.AcceptChanges()
        ' Donation mode is checked first and exits, so it takes precedence over both web-cart
        ' branches and over the picture and page options.
        If GlobalS.DonationModeFlag = 1 Then ' Donor Receipt
            GlobalS.PrintReportName = "salesrptDonor.rpt"
            GlobalS.PrintDt = MyDt
            Frm.Show()
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' The plain or picture layout follows the checkbox, and OnePerPageOpt then overrides
        ' either one; with both selected, salesrptSalesTaxPicture1.rpt is used.
        If GlobalS.WebShoppingCartFlag = 0 Then
            If IncludeBarcodePicturesChk.Checked = True Then
                GlobalS.PrintReportName = "salesrptSalesTaxPicture.rpt"
            Else
                GlobalS.PrintReportName = "salesrptSalesTax.rpt"
            End If

            If OnePerPageOpt.Checked = True Then
                GlobalS.PrintReportName = "salesrptSalesTaxPicture1.rpt"
            End If
            GlobalS.PrintDt = MyDt
            Frm.Show()
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' The cart layouts follow the same rule as the non-cart ones; only flag values 0 and 1
        ' reach a branch that shows the form and restores the cursor.
        If GlobalS.WebShoppingCartFlag = 1 Then
            If IncludeBarcodePicturesChk.Checked = True Then
                GlobalS.PrintReportName = "salesrptSalesTaxCartPicture.rpt"
            Else
                GlobalS.PrintReportName = "salesrptSalesTaxCart.rpt"
            End If

            If OnePerPageOpt.Checked = True Then
                GlobalS.PrintReportName = "salesrptSalesTaxCartPicture1.rpt"
            End If

            GlobalS.PrintDt = MyDt
            Frm.Show()
            Cursor = Cursors.Default
            Exit Sub
        End If


    End Sub

End Class
