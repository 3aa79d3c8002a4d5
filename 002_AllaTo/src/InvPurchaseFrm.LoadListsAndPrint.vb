Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.IO

Partial Friend Class InvPurchaseFrm
    Inherits System.Windows.Forms.Form

    Public Sub ClearShippingTerms()

        TermsCmb.Text = ""
        ' If the text did not clear, an empty item is added so the empty text can be selected.
        If Len(Trim(TermsCmb.Text)) > 0 Then
            TermsCmb.Items.Add("")
            TermsCmb.Text = ""
        End If

        FobPointCmb.Text = ""
        If Len(Trim(FobPointCmb.Text)) > 0 Then
            FobPointCmb.Items.Add("")
            FobPointCmb.Text = ""
        End If

        ShipViaCmb.Text = ""
        If Len(Trim(ShipViaCmb.Text)) > 0 Then
            ShipViaCmb.Items.Add("")
            ShipViaCmb.Text = ""
        End If

        ServiceCmb.Text = ""
        If Len(Trim(ServiceCmb.Text)) > 0 Then
            ServiceCmb.Items.Add("")
            ServiceCmb.Text = ""
        End If

        ' Payment and carrier detail fields are hidden along with the terms.
        ShippingCompanyTxt.Visible = False
        ShippingCompanyLbl.Visible = False
        TrackingNumTxt.Visible = False
        CheckNumTxt.Visible = False
        TextLbl1.Text = ""
        CreditCardExpTxt.Visible = False
        ExpDateLbl.Visible = False

    End Sub


    Public Sub LoadServiceCmb()

        ' This is the only test made without Trim, so surrounding spaces stop a match.
        If ShipViaCmb.Text = "Fedex" Then
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ' Each carrier branch clears the list before adding, so switching carriers never mixes
            ' services.
            ServiceCmb.Items.Clear()
            ServiceCmb.Items.Add("Ground")
            ServiceCmb.Items.Add("Same Day")
            ServiceCmb.Items.Add("First Overnight")
            ServiceCmb.Items.Add("Priority Overnight")
            ServiceCmb.Items.Add("Standard Overnight")
            ServiceCmb.Items.Add("2 Day")
            ServiceCmb.Items.Add("Express Saver")
            ServiceCmb.Items.Add("Freight Services")
            ServiceCmb.Items.Add("International 1st")
            ServiceCmb.Items.Add("International Priority")
            ServiceCmb.Items.Add("International Priority Freight")
            ServiceCmb.Items.Add("International Economy")
            ServiceCmb.Items.Add("International Economy Freight")
            ServiceCmb.Visible = True
            TrackingNumTxt.Visible = True

        End If

        If Trim(ShipViaCmb.Text) = "UPS" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("Next Day Air - Early")
            ServiceCmb.Items.Add("Next Day Air")
            ServiceCmb.Items.Add("Next Day Air Saver")
            ServiceCmb.Items.Add("2nd Day Air - AM")
            ServiceCmb.Items.Add("2nd Day Air")
            ServiceCmb.Items.Add("3 Day Select")
            ServiceCmb.Items.Add("Ground")
            ServiceCmb.Items.Add("100 Weight")
            ServiceCmb.Items.Add("Worldwide Express Plus")
            ServiceCmb.Items.Add("Worldwide Express")
            ServiceCmb.Items.Add("Worldwide Economy")
            ServiceCmb.Visible = True
            TrackingNumTxt.Visible = True
        End If

        ' Truck is the only carrier that shows the company box, and its typed text is kept rather
        ' than cleared.
        If Trim(ShipViaCmb.Text) = "Truck" Then
            ShippingCompanyLbl.Visible = True
            ShippingCompanyTxt.Visible = True
            ServiceCmb.Items.Clear()
            ServiceCmb.Items.Add("Overnight")
            ServiceCmb.Items.Add("Same Day")
            ServiceCmb.Items.Add("Pre Pay and Add")
            ServiceCmb.Items.Add("2 Day")
            ServiceCmb.Items.Add("3 Day")
            ServiceCmb.Items.Add("3-5 Day")
            ServiceCmb.Items.Add("5-7 Day")
            ServiceCmb.Visible = True
            TrackingNumTxt.Visible = True
        End If

        ' Hides the shipping fields but leaves the previous service items in the list.
        If Trim(ShipViaCmb.Text) = "Pick-up" Or Trim(ShipViaCmb.Text) = "Drop-off" Then
            TrackingNumTxt.Visible = False
            ServiceCmb.Visible = False
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False


        End If


        If Trim(ShipViaCmb.Text) = "DHL" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("Same Day")
            ServiceCmb.Items.Add("Next Day")
            ServiceCmb.Items.Add("2 Day")

            ServiceCmb.Visible = True

            TrackingNumTxt.Visible = True


        End If
        If Trim(ShipViaCmb.Text) = "Other" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("First Class Post")
            ServiceCmb.Items.Add("Special Delivery")
            ServiceCmb.Items.Add("Recorded Delivery")
            ServiceCmb.Items.Add("Consolidated Air Freight")
            ServiceCmb.Items.Add("Sea Freight")
            ServiceCmb.Items.Add("Next Day")
            ServiceCmb.Items.Add("2 Day")
            ServiceCmb.Items.Add("Before 12")
            ServiceCmb.Items.Add("Before 10")
            ServiceCmb.Items.Add("Before  9")
            ServiceCmb.Items.Add("Pre Pay and Add")
            ServiceCmb.Visible = True
            TrackingNumTxt.Visible = True
        End If
        If Trim(ShipViaCmb.Text) = "WILL CALL" Then
            ServiceCmb.Items.Clear()
            ' A single blank item stays in the hidden list.
            ServiceCmb.Items.Add("")
            ServiceCmb.Visible = False
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            TrackingNumTxt.Visible = False
            ShippingCompanyTxt.Text = ""
        End If


        If Trim(ShipViaCmb.Text) = "Best Way" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("Standard")
            ServiceCmb.Visible = True
            TrackingNumTxt.Visible = True
        End If
        If Trim(ShipViaCmb.Text) = "Unishippers" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("Standard")
            ServiceCmb.Visible = True
            TrackingNumTxt.Visible = True
        End If
        If Trim(ShipViaCmb.Text) = "Bax Global" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("Freight")
            ServiceCmb.Visible = True
            TrackingNumTxt.Visible = True

        End If
        If Trim(ShipViaCmb.Text) = "Cntrl Transport" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("Freight")
            ServiceCmb.Visible = True
            TrackingNumTxt.Visible = True
        End If
        If Trim(ShipViaCmb.Text) = "Roadway Express" Then
            ServiceCmb.Items.Clear()
            ShippingCompanyLbl.Visible = False
            ShippingCompanyTxt.Visible = False
            ShippingCompanyTxt.Text = ""
            ServiceCmb.Items.Add("Freight")
            ServiceCmb.Visible = True
            TrackingNumTxt.Visible = True
        End If

    End Sub


    Public Sub LoadInfoAry(ByVal BinLocation As String)
      InfoAry(0) = UCase(Trim(PoNumTxt.Text)) 'PONum
      InfoAry(1) = Trim(SupplierNameCmb.Text)
      InfoAry(2) = Trim(PoDateTxt.Text)
      InfoAry(3) = UCase(Trim(StockNumTxt.Text))
      ' Trimming comes before the cut, so leading spaces do not count against the 20-character
      ' limit.
      InfoAry(4) = UCase(Microsoft.VisualBasic.Left(Trim(ManfNameCmb.Text), 20))
      InfoAry(5) = Trim(PartDescriptionTxt.Text) 'PartDescription
      InfoAry(6) = UCase(Microsoft.VisualBasic.Left(Trim(ManfPartNumCmb.Text), 40))
      InfoAry(7) = Trim(PartDateCodeTxt.Text)
      InfoAry(8) = Trim(RevNumTxt.Text)
      ' Numeric text is stored exactly as typed, untrimmed. Only text that IsNumeric rejects is
      ' replaced, with "0" for counts and "0.00" for money.
      If IsNumeric(WeightTxt.Text) = True Then
        InfoAry(9) = WeightTxt.Text
      Else
        InfoAry(9) = "0"
      End If
      InfoAry(10) = Microsoft.VisualBasic.Left(Trim(BuyerCmb.Text), 25)
      If IsNumeric(QtyTxt.Text) = True Then
        InfoAry(11) = QtyTxt.Text
      Else
        InfoAry(11) = "0"
      End If
      If IsNumeric(UnitCostTxt.Text) = True Then
        InfoAry(12) = UnitCostTxt.Text
      Else
        InfoAry(12) = "0.00"
      End If
      If IsNumeric(ShippingCostTxt.Text) = True Then
        InfoAry(13) = ShippingCostTxt.Text
      Else
        InfoAry(13) = "0.00"
      End If
      InfoAry(14) = Trim(CommentsRTxt.Text)
      If IsNumeric(TotalCostTxt.Text) = True Then
        InfoAry(15) = TotalCostTxt.Text
      Else
        InfoAry(15) = "0.00"
      End If
      InfoAry(16) = Trim(VendorInternalPartNumTxt.Text)
      ' Slot 17 is written only when UseSalesTaxFlag is 1 and the box is checked or unchecked.
      ' Otherwise it keeps whatever value it already held.
      If UseSalesTaxFlag = 1 Then
        If TaxableChk.CheckState = System.Windows.Forms.CheckState.Checked Then
          InfoAry(17) = "1"
        End If
        If TaxableChk.CheckState = System.Windows.Forms.CheckState.Unchecked Then
          InfoAry(17) = "0"
        End If
      End If
      ' An indeterminate check state matches neither test, so slot 18 keeps its earlier value.
      If NonInvItemChk.CheckState = System.Windows.Forms.CheckState.Checked Then
        InfoAry(18) = "1"
      End If
      If NonInvItemChk.CheckState = System.Windows.Forms.CheckState.Unchecked Then
        InfoAry(18) = "0"
      End If
      ' Val turns QtyToRecv into a number before it is stored, so slot 19 holds the numeric form
      ' of the value rather than its text.
      If IsNumeric(QtyToRecv) = True Then
        InfoAry(19) = Val((QtyToRecv))
      Else
        InfoAry(19) = "0"
      End If
      InfoAry(20) = Microsoft.VisualBasic.Left(Trim(TermsCmb.Text), 20)
      InfoAry(21) = Microsoft.VisualBasic.Left(Trim(ShipViaCmb.Text), 10)
      InfoAry(22) = Microsoft.VisualBasic.Left(Trim(FobPointCmb.Text), 15)
      InfoAry(23) = Trim(TrackingNumTxt.Text)
      InfoAry(24) = Trim(ShippingCompanyTxt.Text)
      InfoAry(25) = Microsoft.VisualBasic.Left(Trim(ServiceCmb.Text), 40)
      InfoAry(26) = Trim(CreditCardNumTxt.Text)
      InfoAry(27) = Trim(CreditCardExpTxt.Text)
      InfoAry(28) = Trim(CheckNumTxt.Text)
      InfoAry(29) = Microsoft.VisualBasic.Left(Trim(ShippingAccountNumCmb.Text), 20)
      If ShipOnAccountChk.CheckState = System.Windows.Forms.CheckState.Checked Then
        InfoAry(30) = "1"
      Else
        InfoAry(30) = "0"
      End If
      ' Slot 32 (ship-to address) is written only for drop shipments. Without drop ship it keeps
      ' its earlier value.
      If DropShipChk.CheckState = System.Windows.Forms.CheckState.Checked Then
        InfoAry(31) = "1"
        InfoAry(32) = Trim(ShipToRTxt.Text)
      Else
        InfoAry(31) = "0"
      End If
      InfoAry(33) = Trim(DateShipTxt.Text)
      If IsNumeric(LeadTimeTxt.Text) = True Then
        InfoAry(34) = LeadTimeTxt.Text
      Else
        InfoAry(34) = "0"
      End If
      InfoAry(35) = Trim(ProductRootNum.Text)
      InfoAry(36) = Trim(ExtenedDescriptiontTxt.Text)
      InfoAry(37) = Trim(CartSizeTxt.Text)
      InfoAry(38) = Trim(CartColorTxt.Text)
      InfoAry(39) = Trim(CartStyleTxt.Text)
      If IsNumeric(SellPriceTxt.Text) = True Then
        InfoAry(40) = SellPriceTxt.Text
      Else
        InfoAry(40) = "0.00"
      End If
      ' Slot 47 is filled here beside the sell price it derives from, even though its index comes
      ' after 41 to 46.
      If IsNumeric(MarkedUpSellPriceTxt.Text) = True Then
        InfoAry(47) = MarkedUpSellPriceTxt.Text
      Else
        InfoAry(47) = "0.00"
      End If
      If SerializedChk.CheckState = System.Windows.Forms.CheckState.Checked Then
        InfoAry(41) = "1"
      Else
        InfoAry(41) = "0"
      End If
      ' The bin location comes from the caller, not from a control on this form, and is cut to 20
      ' characters.
      InfoAry(42) = Microsoft.VisualBasic.Left(Trim(BinLocation), 20)
      InfoAry(43) = Trim(UsageLocationTxt.Text)
      If IsNumeric(ReOrderQtyTxt.Text) = True Then
        InfoAry(44) = ReOrderQtyTxt.Text
      Else
        InfoAry(44) = "0"
      End If

      InfoAry(45) = Microsoft.VisualBasic.Left(Trim(CategoryCmb.Text), 30)
      InfoAry(46) = Microsoft.VisualBasic.Left(Trim(SubCategoryCmb.Text), 30)

      InfoAry(48) = CostCodeCmb.Text
      ' The P.O.'s and the line's custom fields, as Set Custom Fields left them.
      For i As Integer = 1 To 4
        InfoAry(60 + i) = GlobalCustomPurchaseTxt(i)
        InfoAry(64 + i) = GlobalCustomPurchaseLineTxt(i)
      Next
    End Sub

    Public Sub LoadSubCategoryCmb(ByVal CategoryName As String)
      Dim CatObj As New VIC.CategoryInfo
      Dim TmpSet As DataSet

      TmpSet = CatObj.GetSubCategoryInfo(CategoryName)
      ' DoNotExecFlag is raised while the list is cleared and refilled, and lowered once filling
      ' ends.
      DoNotExecFlag = True
      SubCategoryCmb.Items.Clear()
      ' The counter runs from 1, so rows are read at I - 1.
      For I As Integer = 1 To TmpSet.Tables("SubCategory").Rows.Count
        ' Rows whose SubCategoryName is null are skipped, not added as blank entries.
        If CheckNull(TmpSet.Tables("SubCategory").Rows(I - 1).Item("SubCategoryName")) = False Then
          SubCategoryCmb.Items.Add(Trim(TmpSet.Tables("SubCategory").Rows(I - 1).Item("SubCategoryName")))
        End If
      Next
      DoNotExecFlag = False
    End Sub


    Public Sub LoadPrintPo()
        If Len(Trim(PoNumTxt.Text)) = 0 Then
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

        VendorAddressmemo = ""
        VendorContactName = ""
        Vendorphone = ""
        VendorFax = ""
        POTotal = ""
        Emaddress = ""
        PaytermGrade = ""
        ' A new blank table is built on each call, so rows from an earlier supplier never carry
        ' over.
        PrintPoDt = Pi.CreateBlankPO()
        ' The form's own Purchase set is kept here and put back at the end, so reloading it for
        ' one supplier does not replace what the grid is showing.
        PoDS = PoDDS
        Cursor = Cursors.WaitCursor
        ' The PO number on screen supplies every lookup below.
        SupplierName = PoNumTxt.Text
        PoDDS = Pi.GetPurchaseInfo(SupplierName, "PONumShipDate", "")
        ' Sales tax is fetched only when the flag is 1. Otherwise every row carries 0.
        If UseSalesTaxFlag = 1 Then
            SalesTax = Pi.GetPoTotalSalesTax((SupplierName))
        Else
            SalesTax = 0
        End If
        ' This reads the first row of the reloaded table. The supplier taken from the grid must
        ' therefore have at least one purchase row. The empty check at the top covers only the
        ' form's own table.
        Emaddress = EInfo.GetEmailAddress(PoDDS.Tables("Purchase").Rows(0)("Buyer"))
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
            ' Grades 0, 1 and 2 map to Green, Yellow and Red. Any other value leaves the payment
            ' grade as an empty string.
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
            ' With no supplier record, each supplier field prints "Not Found" instead of staying
            ' blank.
            VendorAddressmemo = "Not Found"
            Vendorphone = "Not Found"
            VendorFax = "Not Found"
            VendorContactName = "Not Found"
            PaytermGrade = "Not Found"
        End If
        POTotal = Pi.GetPoTotalCost((SupplierName))

        ImageFile = CompanyLogo
        FileNum = FreeFile()
        ImageFile = SystemImageDir & ImageFile & PictureType
        Found = File.Exists(ImageFile)
        ' When the configured logo file is missing, the SCRATCH1 image in the same folder and of
        ' the same picture type is used instead.
        If Found = 0 Then
            ImageFile = SystemImageDir & "SCRATCH1" & PictureType
        End If
        FileNum = FreeFile()
        ' The image is read once, and the same byte array is stored in every row's CompanyLogo
        ' column.
        FS = New System.IO.FileStream(ImageFile, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Read)
        ReDim BLOB(FS.Length - 1)
        FS.Read(BLOB, 0, FS.Length)
        FS.Close()
        RowColl = PrintPoDt.Rows
        ' The loop runs X from 1 to the row count, so the bar ends exactly at its maximum. Rows
        ' are indexed as X - 1.
        ProgressBar1.Maximum = PoDDS.Tables("Purchase").Rows.Count
        ProgressBar1.Visible = True

        ' Each purchase row yields one print row. For example, 3 purchase rows give ItemNum values
        ' 1, 2 and 3, in the order the rows were returned.
        For X As Integer = 1 To PoDDS.Tables("Purchase").Rows.Count
            ProgressBar1.Value = X

            nRow = PrintPoDt.NewRow()
            nRow("PONum") = PoDDS.Tables("Purchase").Rows(X - 1)("PONum")
            nRow("SupplierName") = PoDDS.Tables("Purchase").Rows(X - 1)("SupplierName")
            nRow("PoDate") = PoDDS.Tables("Purchase").Rows(X - 1)("PoDate")
            nRow("SingleLotBid") = PoDDS.Tables("Purchase").Rows(X - 1)("SingleLotBid")
            nRow("StockNum") = PoDDS.Tables("Purchase").Rows(X - 1)("StockNum")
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

            ' Line comments reach the printout only when the comments flag is 1.
            If PrintPoCommentsFlag = 1 Then
                If CheckNull(PoDDS.Tables("Purchase").Rows(X - 1)("Comment")) = False Then
                    nRow("Comment") = PoDDS.Tables("Purchase").Rows(X - 1)("Comment")
                End If
            End If
            nRow("TotalCost") = PoDDS.Tables("Purchase").Rows(X - 1)("TotalCost")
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

            ' Lines that are not drop-shipped get fixed billing text. Drop-ship lines with a null
            ' address leave the column empty.
            If PoDDS.Tables("Purchase").Rows(X - 1)("DropShipItem") = True Then
                If CheckNull(PoDDS.Tables("Purchase").Rows(X - 1)("DropShipAddress")) = False Then
                    nRow("DropShipAddress") = PoDDS.Tables("Purchase").Rows(X - 1)("DropShipAddress")
                End If
            Else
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


            nRow("ItemNum") = X
            If CheckNull(POFooterMemo) = False Then
                nRow("POFooterMemo") = POFooterMemo
            End If

            ' The PO total, the logo, the company and supplier details and the tax repeat on every
            ' row. The report can then take header values from any line.
            nRow("TotalPoCost") = POTotal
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


            ' Inventory is looked up by manufacturer part number for each line, and only the first
            ' match is used. With no match, Category, SubCategory and PurchaseUnits stay empty.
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
            RowColl.Add(nRow)
        Next
        ' All added rows are marked unchanged, so the table holds no pending inserts when it is
        ' handed on for printing.
        PrintPoDt.AcceptChanges()

        ' This restores the form's dataset that was saved before the supplier-specific reload.
        PoDDS = PoDS
    End Sub


    ''' <summary>
    ''' Loads the one purchase line with this AutoNumber into PoDDS and shows it.
    ''' </summary>
    Public Sub DisplayPo_AutoNumber(ByVal AutoNum As Integer)
        Dim Purchase As New VIC.PurchaseInfo

        PoDDS = Purchase.GetPurchaseInfo(CStr(AutoNum), "AutoNumber", "")
        DisplayPo(0)
    End Sub

End Class
