' Fills the form's PrintPoDt table with one row per line item of the purchase order for the
' supplier selected in DBGrid1, to be used as print data. LoadPrintPo re-queries that supplier's
' purchase lines and gathers the header values once: vendor contact details and grade, buyer
' e-mail, PO total, sales tax and the company logo bytes. It then copies each line into a new row
' and stamps the same header values onto every row. The form-level PoDDS is swapped for the
' re-queried data during the load and put back at the end, so callers that bind to PoDDS see their
' original data set afterwards.
Imports System.Data.SqlClient
Imports system.io
Imports VB = Microsoft.VisualBasic

Imports AMS.Profile

Partial Public Class BuildOrderFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Relies on form state set beforehand: PoDDS must hold a "Purchase" table, DBGrid1 must have a
    ''' current row whose first column is the supplier name, and the flags and company fields must
    ''' already be loaded.
    ''' </summary>
    Public Sub LoadPrintPo()
        ' The guard checks the data set already on the form, not the re-queried one loaded below;
        ' an empty grid source means there is nothing to print.
        If PoDDS.Tables("Purchase").Rows.Count = 0 Then
            Exit Sub
        End If

        Dim ImageFile As String
        Dim Found As Boolean
        Dim TheDs As DataSet
        Dim EInfo As VIC.EmployeeInfo
        Dim Emaddress As String
        Dim Pi As VIC.PurchaseInfo = New VIC.PurchaseInfo
        EInfo = New VIC.EmployeeInfo
        Dim FileNum As Integer
        Dim FS As System.IO.FileStream
        Dim II As VIC.InventoryInfo
        Dim SupplierName As String
        Dim BLOB() As Byte
        Dim nRow As DataRow
        Dim RowColl As DataRowCollection
        Dim POTotal As String
        Dim VI As VIC.VendorInfo = New VIC.VendorInfo
        II = New VIC.InventoryInfo
        Dim PaytermGrade As String
        Dim VendorAddressmemo As String
        Dim Vendorphone As String
        Dim VendorFax As String
        Dim VendorContactName As String
        Dim SalesTax As Single
        Dim PoDS As DataSet

        ' Vendor strings start empty so that a supplier record with null columns leaves those
        ' header fields empty instead of unassigned.
        VendorAddressmemo = ""
        VendorContactName = ""
        Vendorphone = ""
        VendorFax = ""
        POTotal = ""
        Emaddress = ""
        PaytermGrade = ""
        ' Each call starts from a new blank table, so rows from an earlier load are not carried
        ' over.
        PrintPoDt = Pi.CreateBlankPO()
        ' Keeps a reference to the caller's data set so it can be restored once the print rows are
        ' built.
        PoDS = PoDDS
        Cursor = Cursors.WaitCursor
        ' Column 0 of the selected grid row is taken as the supplier name that drives every lookup
        ' below.
        SupplierName = DBGrid1.Item(DBGrid1.CurrentRowIndex, 0)
        ' PoDDS now holds only this supplier's purchase lines, fetched with the "PONumShipDate"
        ' argument; the loop below reads from this result, not from the original grid data.
        PoDDS = Pi.GetPurchaseInfo(SupplierName, "PONumShipDate", "")
        ' Sales tax is looked up only when the feature flag is exactly 1; any other value prints a
        ' tax of zero.
        If UseSalesTaxFlag = 1 Then
            SalesTax = Pi.GetPoTotalSalesTax((SupplierName))
        Else
            SalesTax = 0
        End If
        ' The buyer and supplier on the first purchase line are taken to apply to the whole order.
        Emaddress = EInfo.GetEmailAddress(PoDDS.Tables("Purchase").Rows(0)("Buyer"))
        ' TheDs is reused later for the per-line inventory lookups, so the supplier values are
        ' copied into locals here before it is overwritten.
        TheDs = VI.GetSingleInfo(PoDDS.Tables("Purchase").Rows(0)("SupplierName"))
        If TheDs.Tables("Supplier").Rows.Count > 0 Then
            If CheckNull(TheDs.Tables("Supplier").Rows(0)("AddressMemo")) = False Then
                VendorAddressmemo = TheDs.Tables("Supplier").Rows(0)("AddressMemo")
            End If
            If CheckNull(TheDs.Tables("Supplier").Rows(0)("Phone")) = False Then
                Vendorphone = TheDs.Tables("Supplier").Rows(0)("Phone")
            End If
            If CheckNull(TheDs.Tables("Supplier").Rows(0)("Fax")) = False Then
                VendorFax = TheDs.Tables("Supplier").Rows(0)("Fax")
            End If
            If CheckNull(TheDs.Tables("Supplier").Rows(0)("ContactName")) = False Then
                VendorContactName = TheDs.Tables("Supplier").Rows(0)("ContactName")
            End If
            ' Grade maps 0 to "Green", 1 to "Yellow" and 2 to "Red"; any other value leaves
            ' PaytermGrade as the empty string set above.
            If TheDs.Tables("Supplier").Rows(0)("Grade") = 0 Then
                PaytermGrade = "Green"
            End If
            If TheDs.Tables("Supplier").Rows(0)("Grade") = 1 Then
                PaytermGrade = "Yellow"
            End If
            If TheDs.Tables("Supplier").Rows(0)("Grade") = 2 Then
                PaytermGrade = "Red"
            End If
        Else
            ' With no supplier record, every vendor field prints "Not Found" rather than being
            ' left blank.
            VendorAddressmemo = "Not Found"
            Vendorphone = "Not Found"
            VendorFax = "Not Found"
            VendorContactName = "Not Found"
            PaytermGrade = "Not Found"
        End If
        ' The PO total comes back as a string and is written unchanged into every row's
        ' TotalPoCost.
        POTotal = Pi.GetPoTotalCost((SupplierName))

        ImageFile = CompanyLogo
        FileNum = FreeFile()
        ' The logo path is directory, file name and extension joined with no separator added. For
        ' example, "C:\Img\" & "Logo" & ".jpg" gives "C:\Img\Logo.jpg", so SystemImageDir must end
        ' with a path separator.
        ImageFile = SystemImageDir & ImageFile & PictureType
        Found = File.Exists(ImageFile)
        ' When the configured logo file is missing, the fixed "SCRATCH1" image in the same
        ' directory and with the same extension is used instead.
        If Found = 0 Then
            ImageFile = SystemImageDir & "SCRATCH1" & PictureType
        End If
        FileNum = FreeFile()
        ' The whole image file is read into BLOB so that it can be stored as a byte array column
        ' in each print row.
        FS = New System.IO.FileStream(ImageFile, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Read)
        ' ReDim takes an upper bound, so Length - 1 gives an array of exactly Length bytes. A
        ' 2,048-byte file gives indexes 0 to 2047.
        ReDim BLOB(FS.Length - 1)
        FS.Read(BLOB, 0, FS.Length)
        FS.Close()
        RowColl = PrintPoDt.Rows
        ' The bar runs from 1 to the line count, so it reaches its maximum on the last line.
        ProgressBar1.Maximum = PoDDS.Tables("Purchase").Rows.Count
        ProgressBar1.Visible = True

        ' X is 1-based for the progress bar and the item number, so each data row is read at index
        ' X - 1.
        For X As Integer = 1 To PoDDS.Tables("Purchase").Rows.Count
            ProgressBar1.Value = X

            nRow = PrintPoDt.NewRow()
            nRow("PONum") = PoDDS.Tables("Purchase").Rows(X - 1)("PONum")
            nRow("SupplierName") = PoDDS.Tables("Purchase").Rows(X - 1)("SupplierName")
            nRow("PoDate") = PoDDS.Tables("Purchase").Rows(X - 1)("PoDate")
            nRow("SingleLotBid") = PoDDS.Tables("Purchase").Rows(X - 1)("SingleLotBid")
            nRow("StockNum") = PoDDS.Tables("Purchase").Rows(X - 1)("StockNum")
            ' Optional columns are copied only when CheckNull reports a value; otherwise the new
            ' row keeps the column's default from CreateBlankPO. Columns assigned without this
            ' check are copied as they are.
            If CheckNull(PoDDS.Tables("Purchase").Rows(X - 1)("ManfName")) = False Then
                nRow("ManfName") = PoDDS.Tables("Purchase").Rows(X - 1)("ManfName")
            End If
            If CheckNull(PoDDS.Tables("Purchase").Rows(X - 1)("PartDescription")) = False Then
                nRow("PartDescription") = PoDDS.Tables("Purchase").Rows(X - 1)("PartDescription")
            End If
            nRow("ManfPartNum") = PoDDS.Tables("Purchase").Rows(X - 1)("ManfPartNum")
            If CheckNull(PoDDS.Tables("Purchase").Rows(X - 1)("PartDateCode")) = False Then
                nRow("PartDateCode") = PoDDS.Tables("Purchase").Rows(X - 1)("PartDateCode")
            End If
            nRow("Buyer") = PoDDS.Tables("Purchase").Rows(X - 1)("Buyer")
            nRow("Qty") = PoDDS.Tables("Purchase").Rows(X - 1)("Qty")
            nRow("UnitCost") = PoDDS.Tables("Purchase").Rows(X - 1)("UnitCost")
            nRow("ShippingCost") = PoDDS.Tables("Purchase").Rows(X - 1)("ShippingCost")

            ' Line comments appear on the printout only when PrintPoCommentsFlag is 1.
            If PrintPoCommentsFlag = 1 Then
                If CheckNull(PoDDS.Tables("Purchase").Rows(X - 1)("Comment")) = False Then
                    nRow("Comment") = PoDDS.Tables("Purchase").Rows(X - 1)("Comment")
                End If
            End If
            nRow("TotalCost") = PoDDS.Tables("Purchase").Rows(X - 1)("TotalCost")
            ' Ship and receive dates are stored as text formatted with ComputerDateFormat, so the
            ' print table holds formatted strings rather than date values.
            nRow("DateShip") = Format(PoDDS.Tables("Purchase").Rows(X - 1)("DateShip"), ComputerDateFormat)
            If CheckNull(PoDDS.Tables("Purchase").Rows(X - 1)("Terms")) = False Then
                nRow("Terms") = PoDDS.Tables("Purchase").Rows(X - 1)("Terms")
            End If

            If CheckNull(PoDDS.Tables("Purchase").Rows(X - 1)("ShipVia")) = False Then
                nRow("ShipVia") = PoDDS.Tables("Purchase").Rows(X - 1)("ShipVia")
            End If
            If CheckNull(PoDDS.Tables("Purchase").Rows(X - 1)("Service")) = False Then
                nRow("Service") = PoDDS.Tables("Purchase").Rows(X - 1)("Service")
            End If
            If CheckNull(PoDDS.Tables("Purchase").Rows(X - 1)("ShippingCompany")) = False Then
                nRow("ShippingCompany") = PoDDS.Tables("Purchase").Rows(X - 1)("ShippingCompany")
            End If
            If CheckNull(PoDDS.Tables("Purchase").Rows(X - 1)("TrackingNum")) = False Then
                nRow("TrackingNum") = PoDDS.Tables("Purchase").Rows(X - 1)("TrackingNum")
            End If
            If CheckNull(PoDDS.Tables("Purchase").Rows(X - 1)("FobPoint")) = False Then
                nRow("FobPoint") = PoDDS.Tables("Purchase").Rows(X - 1)("FobPoint")
            End If
            If CheckNull(PoDDS.Tables("Purchase").Rows(X - 1)("QtyRecv1")) = False Then
                nRow("QtyRecv1") = PoDDS.Tables("Purchase").Rows(X - 1)("QtyRecv1")
            End If
            If CheckNull(PoDDS.Tables("Purchase").Rows(X - 1)("QtyRecv2")) = False Then
                nRow("QtyRecv2") = PoDDS.Tables("Purchase").Rows(X - 1)("QtyRecv2")
            End If
            If CheckNull(PoDDS.Tables("Purchase").Rows(X - 1)("QtyRecv3")) = False Then
                nRow("QtyRecv3") = PoDDS.Tables("Purchase").Rows(X - 1)("QtyRecv3")
            End If
            If CheckNull(PoDDS.Tables("Purchase").Rows(X - 1)("DateRecv1")) = False Then
                nRow("DateRecv1") = Format(PoDDS.Tables("Purchase").Rows(X - 1)("DateRecv1"), ComputerDateFormat)
            End If
            If CheckNull(PoDDS.Tables("Purchase").Rows(X - 1)("DateRecv2")) = False Then
                nRow("DateRecv2") = Format(PoDDS.Tables("Purchase").Rows(X - 1)("DateRecv2"), ComputerDateFormat)
            End If
            If CheckNull(PoDDS.Tables("Purchase").Rows(X - 1)("DateRecv3")) = False Then
                nRow("DateRecv3") = Format(PoDDS.Tables("Purchase").Rows(X - 1)("DateRecv3"), ComputerDateFormat)
            End If
            nRow("LineItemClosed") = PoDDS.Tables("Purchase").Rows(X - 1)("LineItemClosed")
            nRow("POCanceled") = PoDDS.Tables("Purchase").Rows(X - 1)("POCanceled")
            nRow("DropShipItem") = PoDDS.Tables("Purchase").Rows(X - 1)("DropShipItem")

            ' Drop-ship lines print their own address when one is present; all other lines print
            ' the fixed billing-address text.
            If PoDDS.Tables("Purchase").Rows(X - 1)("DropShipItem") = True Then
                If CheckNull(PoDDS.Tables("Purchase").Rows(X - 1)("DropShipAddress")) = False Then
                    nRow("DropShipAddress") = PoDDS.Tables("Purchase").Rows(X - 1)("DropShipAddress")
                End If
            Else
                ' This text is set for every line that is not drop-shipped, whether or not a
                ' DropShipAddress value exists.
                nRow("DropShipAddress") = "SAME AS BILLING ADDRESS"
            End If


            If CheckNull(PoDDS.Tables("Purchase").Rows(X - 1)("CreditCardNum")) = False Then
                nRow("CreditCardNum") = PoDDS.Tables("Purchase").Rows(X - 1)("CreditCardNum")
            End If
            If CheckNull(PoDDS.Tables("Purchase").Rows(X - 1)("CreditCardExp")) = False Then
                nRow("CreditCardExp") = PoDDS.Tables("Purchase").Rows(X - 1)("CreditCardExp")
            End If
            If CheckNull(PoDDS.Tables("Purchase").Rows(X - 1)("BuyForWhich")) = False Then
                nRow("BuyForWhich") = PoDDS.Tables("Purchase").Rows(X - 1)("BuyForWhich")
            End If
            If CheckNull(PoDDS.Tables("Purchase").Rows(X - 1)("BuyForWho")) = False Then
                nRow("BuyForWho") = PoDDS.Tables("Purchase").Rows(X - 1)("BuyForWho")
            End If

            nRow("ShipOnOurAccount") = PoDDS.Tables("Purchase").Rows(X - 1)("ShipOnOurAccount")
            If CheckNull(PoDDS.Tables("Purchase").Rows(X - 1)("ShippingAccountNum")) = False Then
                nRow("ShippingAccountNum") = PoDDS.Tables("Purchase").Rows(X - 1)("ShippingAccountNum")
            End If
            If CheckNull(PoDDS.Tables("Purchase").Rows(X - 1)("VendorInternalPartNum")) = False Then
                nRow("VendorInternalPartNum") = PoDDS.Tables("Purchase").Rows(X - 1)("VendorInternalPartNum")
            End If
            If CheckNull(PoDDS.Tables("Purchase").Rows(X - 1)("CheckNum")) = False Then
                nRow("CheckNum") = PoDDS.Tables("Purchase").Rows(X - 1)("CheckNum")
            End If
            If CheckNull(PoDDS.Tables("Purchase").Rows(X - 1)("SalesOrderNum")) = False Then
                nRow("SalesOrderNum") = PoDDS.Tables("Purchase").Rows(X - 1)("SalesOrderNum")
            End If
            If CheckNull(PoDDS.Tables("Purchase").Rows(X - 1)("Weight")) = False Then
                nRow("Weight") = PoDDS.Tables("Purchase").Rows(X - 1)("Weight")
            End If
            nRow("WePayShipping") = PoDDS.Tables("Purchase").Rows(X - 1)("WePayShipping")
            nRow("GPShippingPaid") = PoDDS.Tables("Purchase").Rows(X - 1)("GPShippingPaid")
            If CheckNull(PoDDS.Tables("Purchase").Rows(X - 1)("LeadTime")) = False Then
                nRow("LeadTime") = PoDDS.Tables("Purchase").Rows(X - 1)("LeadTime")
            End If
            If CheckNull(PoDDS.Tables("Purchase").Rows(X - 1)("CostCode")) = False Then
                nRow("CostCode") = PoDDS.Tables("Purchase").Rows(X - 1)("CostCode")
            End If
            nRow("OnTime") = PoDDS.Tables("Purchase").Rows(X - 1)("OnTime")
            nRow("ReceivedComplete") = PoDDS.Tables("Purchase").Rows(X - 1)("ReceivedComplete")


            ' ItemNum is the 1-based position in the re-queried result. The third purchase line
            ' gets item number 3, whatever its PONum is.
            nRow("ItemNum") = X
            If CheckNull(POFooterMemo) = False Then
                nRow("POFooterMemo") = POFooterMemo
            End If

            ' Header values such as the total, logo, company details, vendor details and tax are
            ' repeated on every row, so the print data can read them from any single row.
            nRow("TotalPoCost") = POTotal
            ' Every row refers to the same BLOB array read once above.
            nRow("CompanyLogo") = BLOB
            If CheckNull(CompanyName1) = False Then
                nRow("CompanyName") = CompanyName1
            End If
            If CheckNull(CompanyStreet) = False Then
                nRow("CompanyStreet") = CompanyStreet
            End If
            If CheckNull(CompanyCity) = False Then
                nRow("CompanyCity") = CompanyCity
            End If
            If CheckNull(CompanyState) = False Then
                nRow("CompanyState") = CompanyState
            End If
            If CheckNull(CompanyZip) = False Then
                nRow("CompanyZip") = CompanyZip
            End If
            If CheckNull(CompanyPhone) = False Then
                nRow("CompanyPhone") = CompanyPhone
            End If
            If CheckNull(CompanyFax) = False Then
                nRow("CompanyFax") = CompanyFax
            End If
            If CheckNull(Emaddress) = False Then
                nRow("EmailAddress") = Emaddress
            End If
            If CheckNull(VendorAddressmemo) = False Then
                nRow("SupplierAddressMemo") = VendorAddressmemo
            End If
            If CheckNull(PaytermGrade) = False Then
                nRow("Grade") = PaytermGrade
            End If
            If CheckNull(Vendorphone) = False Then
                nRow("SupplierPhone") = Vendorphone
            End If
            If CheckNull(VendorFax) = False Then
                nRow("SupplierFax") = VendorFax
            End If
            If CheckNull(VendorContactName) = False Then
                nRow("SupplierContactName") = VendorContactName
            End If
            nRow("SalesTax") = SalesTax


            ' Each line looks up inventory by its manufacturer part number. Only the first match
            ' supplies Category, SubCategory and PurchaseUnits, and a part with no match leaves
            ' those columns at their defaults.
            TheDs = II.GetInventoryManfPartNumInfo(PoDDS.Tables("Purchase").Rows(X - 1)("ManfPartNum"))
            If TheDs.Tables("Inventory").Rows.Count > 0 Then
                If CheckNull(TheDs.Tables("Inventory").Rows(0)("Category")) = False Then
                    nRow("Category") = TheDs.Tables("Inventory").Rows(0)("Category")
                End If
                If CheckNull(TheDs.Tables("Inventory").Rows(0)("SubCategory")) = False Then
                    nRow("SubCategory") = TheDs.Tables("Inventory").Rows(0)("SubCategory")
                End If
                If CheckNull(TheDs.Tables("Inventory").Rows(0)("PurchaseUnits")) = False Then
                    nRow("PurchaseUnits") = TheDs.Tables("Inventory").Rows(0)("PurchaseUnits")
                End If
            End If
            ' The row is added to PrintPoDt's row collection, which RowColl refers to.
            RowColl.Add(nRow)
        Next
        ' AcceptChanges marks all the added rows as unchanged, so PrintPoDt holds no pending row
        ' changes once it is filled.
        PrintPoDt.AcceptChanges()

        ' Puts the caller's data set back into PoDDS, because the re-queried supplier data was
        ' only needed to build the print rows.
        PoDDS = PoDS
    End Sub
End Class
