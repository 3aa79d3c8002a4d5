Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO

Partial Friend Class InvSalesOrderFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Add Line Item: opens a new line item under the sales order on screen (the header stays as
    ''' shown); Done saves it and shows the order again.
    ''' </summary>
    Private Sub AddCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddCmd.Click
        Dim Response As MsgBoxResult

        If Len(Trim(SalesOrderTxt.Text)) = 0 Or SalesOrderTxt.Visible = False Then Exit Sub
        Select Case AddCmd.Text
            Case "Add Line Item", "Añadir Tema"
                If PaidInFullChk.Checked = True Then
                    Response = MsgBox("This Sales Order has been Paid in Full With Invoice # " & InvoiceNumTxt.Text, MsgBoxStyle.Critical, "Cannot Add Line Items")
                    Exit Sub
                End If
                If LanguageFlag = 0 Then AddCmd.Text = "Done"
                If LanguageFlag = 1 Then AddCmd.Text = "Completo"
                NewCmd.Enabled = False
                EditCmd.Enabled = False
                DelCmd.Enabled = False
                ProcessShipmentCmd.Enabled = False
                AddEditInvoiceNumCmd.Enabled = False
                ApplyTemplateCmd.Enabled = False
                DeleteSalesOrderCmd.Enabled = False
                PrintSOCmd.Enabled = False
                PrintSOShippingQtyCmd.Enabled = False
                SearchLst.Enabled = False
                SearchByFrame.Enabled = False
                EnterTxt.Enabled = False
                ShowForm()
                SalesOrderLst.Visible = False
                StockNumLst.Visible = False
                StockNumTxt.Visible = True
                SearchAndSelectPartNumsCmd.Visible = True
                ' Only the line item fields are opened; the order header stays locked.
                DisableTxt()
                QtyTxt.ReadOnly = False
                UnitPriceTxt.ReadOnly = False
                TotalPriceTxt.ReadOnly = False
                CommentsRTxt.ReadOnly = False
                BatchCodeTxt.ReadOnly = False
                CustomerInternalStockNumTxt.ReadOnly = False
                If SalesOrderAutoItemNum = 0 Then ItemNumTxt.ReadOnly = False
                If SalesShipToOtherLineItemFlag = 1 Then
                    ShipToRTxt.ReadOnly = False
                    DropShipChk.Enabled = True
                End If
                If UseSalesTaxFlag = 1 Then TaxableChk.Enabled = True
                StockNumTxt.Text = ""
                ManfPartNumTxt.Text = ""
                PartDescriptionLbl.Text = ""
                QtyTxt.Text = "0"
                If UnitCostDecimalPlaces = 2 Then UnitPriceTxt.Text = "0.00"
                If UnitCostDecimalPlaces = 3 Then UnitPriceTxt.Text = "0.000"
                If UnitCostDecimalPlaces = 4 Then UnitPriceTxt.Text = "0.0000"
                TotalPriceTxt.Text = "0.00"
                CommentsRTxt.Text = ""
                BatchCodeTxt.Text = ""
                CustomerInternalStockNumTxt.Text = ""
                SerialNumberLst.Items.Clear()
                PartRevCmb.Visible = False
                RevNumTxt.Visible = False
                If SalesOrderAutoItemNum = 0 Then
                    ItemNumTxt.Text = Format(StockNumLst.Items.Count + 1, "#######")
                End If
                If MultiWarehouseFlag = 1 Then
                    WarehouseCmb.Visible = True
                    WarehouseLbl.Visible = True
                End If
                SetupTextBoxColors()
                SearchAndSelectPartNumsCmd.Focus()
            Case "Done", "Completo"
                If CheckForAllGoodData() = False Then Exit Sub
                AddSalesOrderItem()
                If LanguageFlag = 0 Then AddCmd.Text = "Add Line Item"
                If LanguageFlag = 1 Then AddCmd.Text = "Añadir Tema"
                If UCase(GlobalPassword) <> SP Then
                    NewCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesNew")
                    AddCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesAddLineItem")
                    EditCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesEditLineItem")
                    DelCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesDeleteLineItem")
                    DeleteSalesOrderCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesCancelSalesOrder")
                    AddEditInvoiceNumCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesEditLineItem")
                    ProcessShipmentCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesEditLineItem")
                Else
                    NewCmd.Enabled = True
                    AddCmd.Enabled = True
                    EditCmd.Enabled = True
                    DelCmd.Enabled = True
                    DeleteSalesOrderCmd.Enabled = True
                    AddEditInvoiceNumCmd.Enabled = True
                    ProcessShipmentCmd.Enabled = True
                End If
                ApplyTemplateCmd.Enabled = True
                PrintSOCmd.Enabled = True
                PrintSOShippingQtyCmd.Enabled = True
                SearchLst.Enabled = True
                SearchByFrame.Enabled = True
                EnterTxt.Enabled = True
                SearchAndSelectPartNumsCmd.Visible = False
                WarehouseLbl.Visible = False
                WarehouseCmb.Visible = False
                QtyInStkLbl.Visible = False
                DisableTxt()
                GetAndDispSONumScreen(SalesOrderTxt.Text)
        End Select
    End Sub

    ''' <summary>
    ''' Opens the customer screen to add a customer, then reloads the customer list.
    ''' </summary>
    Private Sub AddNewCustomerCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddNewCustomerCmd.Click
        Dim CInfo As New VIC.CustomerInfo
        Dim MyNewCustomer As CustomerFrm
        Dim dsX As DataSet
        Dim i As Integer
        Dim CurrentName As String = CustomerNameCmb.Text

        Me.Cursor = Cursors.WaitCursor
        MyNewCustomer = New CustomerFrm()
        MyNewCustomer.ShowDialog()
        MyNewCustomer = Nothing
        Me.Cursor = Cursors.Default
        dsX = CInfo.GetAllCustomerInfo
        CustomerNameCmb.Items.Clear()
        CustomerNameCmb.Items.Add("")
        For i = 1 To dsX.Tables("Customer").Rows.Count
            CustomerNameCmb.Items.Add(dsX.Tables("Customer").Rows(i - 1).Item("CustomerName"))
        Next
        CustomerNameCmb.Text = CurrentName
    End Sub

    ''' <summary>
    ''' Add / Edit Invoice #: after the system password, the invoice number and paid-in-full mark of
    ''' the order on screen can be edited; Done saves them.
    ''' </summary>
    Private Sub AddEditInvoiceNumCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddEditInvoiceNumCmd.Click
        Dim response As MsgBoxResult
        Dim SI As New VIC.SalesInfo
        Dim PasswordForm As SystemPasswordFrm

        If Len(Trim(SalesOrderTxt.Text)) = 0 Or SalesOrderTxt.Visible = False Then Exit Sub
        If AddEditInvoiceNumCmd.Enabled = False Then Exit Sub
        If InvoiceNumTxt.ReadOnly = True Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            PasswordForm = New SystemPasswordFrm
            PasswordForm.ShowDialog()
            PasswordForm = Nothing
            Me.Cursor = System.Windows.Forms.Cursors.Default
            If UCase(GlobalS.SystemPasswordEntered) = UCase(GlobalS.SP) Then
                InvoiceNumTxt.ReadOnly = False
                InvoiceNumTxt.BackColor = Color.LightYellow
                PaidInFullChk.Enabled = True
                NewCmd.Enabled = False
                AddCmd.Enabled = False
                EditCmd.Enabled = False
                DelCmd.Enabled = False
                SearchLst.Enabled = False
                SearchByFrame.Enabled = False
                InvoiceNumTxt.Focus()
            ElseIf Not GlobalS.SystemPasswordEntered = "Cancel" Then
                If GlobalS.LanguageFlag = 0 Then
                    response = MsgBox("Incorrect System Password", MsgBoxStyle.Exclamation, "No Action Taken")
                End If
                If GlobalS.LanguageFlag = 1 Then
                    response = MsgBox("incorrecta Sistema contraseña", MsgBoxStyle.Exclamation, "Información Incorrecta")
                End If
            End If
            Exit Sub
        End If

        InvoiceNumTxt.ReadOnly = True
        InvoiceNumTxt.BackColor = System.Drawing.SystemColors.Window
        PaidInFullChk.Enabled = False
        SI.AddEditInvoiceNum(SalesOrderTxt.Text, InvoiceNumTxt.Text, PaidInFullChk)
        If PaidInFullChk.Checked Then
            InvoiceNumLbl.BackColor = System.Drawing.Color.MediumSeaGreen
            InvoicePanel.BackColor = System.Drawing.Color.MediumSeaGreen
            PaidInfullLbl.BackColor = System.Drawing.Color.MediumSeaGreen
            PaidInFullChk.BackColor = System.Drawing.Color.MediumSeaGreen
        Else
            InvoiceNumLbl.BackColor = System.Drawing.Color.DarkGray
            InvoicePanel.BackColor = System.Drawing.Color.DarkGray
            PaidInfullLbl.BackColor = System.Drawing.Color.DarkGray
            PaidInFullChk.BackColor = System.Drawing.Color.DarkGray
        End If
        NewCmd.Enabled = True
        AddCmd.Enabled = True
        EditCmd.Enabled = True
        DelCmd.Enabled = True
        SearchLst.Enabled = True
        SearchByFrame.Enabled = True
    End Sub

    ''' <summary>
    ''' Deletes the complete sales order on screen after confirmation. Stock taken by the order and
    ''' its serial numbers are returned when the sales order decreases inventory.
    ''' </summary>
    Private Sub DeleteSalesOrderCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DeleteSalesOrderCmd.Click
        Dim response As MsgBoxResult
        Dim SI As New VIC.SalesInfo
        Dim Inv As New VIC.InventoryInfo
        Dim SN As New VIC.SerialNumberInfo
        Dim SoDs As DataSet
        Dim J As Integer
        Dim TempSN As String
        Dim SerialNumber As String

        If SalesOrderTxt.Visible = False Then Exit Sub
        If Len(Trim(SalesOrderTxt.Text)) = 0 Then Exit Sub
        If PaidInFullChk.Checked = True Then
            response = MsgBox("This Sales Order has been Paid in Full With Invoice # " & InvoiceNumTxt.Text, MsgBoxStyle.Critical, "Cannot Delete Sales Order")
            Exit Sub
        End If
        If LanguageFlag = 0 Then
            response = MsgBox("Are you sure you want to Delete the Complete Sales Order", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Delete of Sales Order # " & SalesOrderTxt.Text)
        End If
        If LanguageFlag = 1 Then
            response = MsgBox("¿Está seguro de que desea Eliminar Complete la Orden de Venta", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirmar supresión de Orden de Venta #" & SalesOrderTxt.Text)
        End If
        If response <> MsgBoxResult.Yes Then Exit Sub

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        SoDs = SI.GetSalesInfo(SalesOrderTxt.Text, "SoNum", "")
        For J = 1 To SoDs.Tables("Sales").Rows.Count
            If SalesOrderDecreaseInvQty = 1 Then
                Inv.AdjustInventoryQty(SoDs.Tables("Sales").Rows(J - 1).Item("StockNum"), -CInt(SoDs.Tables("Sales").Rows(J - 1).Item("Qty")), CurrentUserWarehouse)
            End If
            If CheckNull(SoDs.Tables("Sales").Rows(J - 1).Item("SerialNumber")) = False Then
                SerialNumber = SoDs.Tables("Sales").Rows(J - 1).Item("SerialNumber")
                For Each TempSN In SerialNumber.Split(CChar(":"))
                    If Len(Trim(TempSN)) > 0 Then SN.MarkAsNOTIssued(SoDs.Tables("Sales").Rows(J - 1).Item("StockNum"), Trim(TempSN))
                Next
            End If
        Next J
        SI.DeleteSalesOrder(SalesOrderTxt.Text)
        SI.DeleteSalesLastItemInfo(SalesOrderTxt.Text)
        ClearForm()
        EnterTxt.Text = ""
        SearchLst.Visible = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Puts the company's default sales footer (Configuration) into the footer box.
    ''' </summary>
    Private Sub GetDefaulfSalesFooterCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetDefaulfSalesFooterCmd.Click
        If SalesFooterRTxt.ReadOnly = True Then Exit Sub
        SalesFooterRTxt.Text = GlobalS.SalesFooterMemo
    End Sub

    ''' <summary>
    ''' Marks the line item on screen as issued (web cart orders), after confirmation.
    ''' </summary>
    Private Sub ItemIssuedLbl_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItemIssuedLbl.DoubleClick
        Dim SI As New VIC.SalesInfo
        Dim Row As Integer
        If SODs Is Nothing Then Exit Sub
        Row = StockNumLst.SelectedIndex
        If Row < 0 Or Row >= SODs.Tables("Sales").Rows.Count Then Exit Sub
        If SODs.Tables("Sales").Rows(Row).Item("ItemIssued") = True Then Exit Sub
        If MsgBox("Mark Stock # " & StockNumLst.Text & " as Issued", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Item Issued") <> MsgBoxResult.Yes Then Exit Sub
        SI.MarkItemIssued1(SODs.Tables("Sales").Rows(Row).Item("AutoNumber"))
        SI.CheckAndMarkAllItemsIssued(SalesOrderTxt.Text)
        GetAndDispSONumScreen(SalesOrderTxt.Text)
        If Row < StockNumLst.Items.Count Then StockNumLst.SelectedIndex = Row
    End Sub

    ''' <summary>
    ''' While an order is entered, copies the sales order # into an empty customer order #.
    ''' </summary>
    Private Sub Label2_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.DoubleClick
        If CustomerOrderTxt.ReadOnly = True Then Exit Sub
        If Len(Trim(CustomerOrderTxt.Text)) = 0 Then CustomerOrderTxt.Text = SalesOrderTxt.Text
    End Sub

    ''' <summary>
    ''' Double-clicking the stock # while a line item is entered opens the part search.
    ''' </summary>
    Private Sub StockNumTxt_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StockNumTxt.DoubleClick
        If SearchAndSelectPartNumsCmd.Visible = True And SearchAndSelectPartNumsCmd.Enabled = True Then
            SearchAndSelectPartNumsCmd_Click(SearchAndSelectPartNumsCmd, e)
        End If
    End Sub

    Private Sub PrintSOCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintSOCmd.Click
        If Len(Trim(SalesOrderTxt.Text)) = 0 Then Exit Sub
        PrintSalesOrder(SalesOrderTxt.Text, False)
    End Sub

    ''' <summary>
    ''' Prints the order with the quantities issued (shipped) in place of the quantities ordered.
    ''' </summary>
    Private Sub PrintSOShippingQtyCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintSOShippingQtyCmd.Click
        If Len(Trim(SalesOrderTxt.Text)) = 0 Then Exit Sub
        PrintSalesOrder(SalesOrderTxt.Text, True)
    End Sub

    ''' <summary>
    ''' Prints sales order SalesOrderNum through PrintPortrait, as the sales report screen does.
    ''' </summary>
    Private Sub PrintSalesOrder(ByVal SalesOrderNum As String, ByVal ShippingQty As Boolean)
        Dim FilePath As String
        Dim FileExists As Boolean
        ' With no grid row selected nothing is queried or printed.
        Dim Frm As Form = New PrintPortrait
        Dim BarcodeImageB(0) As Byte
        Dim SalesInfo As New VIC.SalesInfo
        Dim EmployeeInfo As New VIC.EmployeeInfo
        Dim CustomerInfo As New VIC.CustomerInfo
        Dim InventoryInfo As New VIC.InventoryInfo
        Dim AccountInfo As New VIC.AccountInfo
        Cursor = Cursors.WaitCursor
        Dim Ds As DataSet
        Dim SalesDs As DataSet
        Dim MyDt As DataTable = SalesInfo.CreateBlankSO
        Cursor = Cursors.WaitCursor
        Dim LastItemNumDs As DataSet
        Dim InvoiceNum As String, Memo As String, BillingAddress As String, CustomerName As String, Phone As String, Fax As String, Contact As String
        Dim ShippingAddress As String
        Dim PaidInFull As String
        Dim BinLocation As String
        Dim SalesTax As Single
        Dim Total As Single
        Dim TotalGP As Single
        Dim EmailAddress As String
        ' Column 0 of the selected grid row holds the sales order number that keys every lookup
        ' below.
        SalesDs = SalesInfo.GetSalesInfo(SalesOrderNum, "SoNum1", "")
        If SalesDs.Tables("Sales").Rows.Count = 0 Then
            Cursor = Cursors.Default
            Exit Sub
        End If
        LastItemNumDs = SalesInfo.GetSOLastItemNumInfo(SalesOrderNum)
        ' Invoice number, paid status and footer come from this one row. When the query returns no
        ' rows, these variables keep their defaults.
        If LastItemNumDs.Tables("SalesLastItemNum").Rows.Count > 0 Then
            If GlobalS.CheckNull(LastItemNumDs.Tables("SalesLastItemNum").Rows(0).Item("InvoiceNum")) = False Then
                InvoiceNum = LastItemNumDs.Tables("SalesLastItemNum").Rows(0).Item("InvoiceNum")
            Else
                InvoiceNum = ""
            End If
            ' A true PaidInFull flag prints the literal "PAID IN FULL" banner. Otherwise the field
            ' is blank.
            If LastItemNumDs.Tables("SalesLastItemNum").Rows(0).Item("PaidInFull") = True Then
                PaidInFull = "PAID IN FULL"
            Else
                PaidInFull = ""
            End If
            If GlobalS.UseSalesTaxFlag = 1 Then
                SalesTax = LastItemNumDs.Tables("SalesLastItemNum").Rows(0).Item("TotalSalesTax")
            End If

            If GlobalS.CheckNull(LastItemNumDs.Tables("SalesLastItemNum").Rows(0).Item("SalesFooter")) = False Then
                Memo = LastItemNumDs.Tables("SalesLastItemNum").Rows(0).Item("SalesFooter")
            Else
                Memo = ""
            End If
        End If
        ' Customer name and salesperson are read from the first order line only, so every printed
        ' line shares that header.
        If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(0).Item("CustomerName")) = False Then CustomerName = SalesDs.Tables("Sales").Rows(0).Item("CustomerName")
        EmailAddress = EmployeeInfo.GetEmailAddress(SalesDs.Tables("Sales").Rows(0).Item("SalesPerson"))
        ' Customer details are looked up by name. When no customer matches, every contact field
        ' prints "Not Found".
        Ds = CustomerInfo.GetSingleInfo(CustomerName)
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

        ' These order totals are computed once here and then stamped onto every report row.
        Total = SalesInfo.GetSOTotal(SalesOrderNum)
        TotalGP = SalesInfo.GetSOTotalGP(SalesOrderNum)
        If GlobalS.UseSalesTaxFlag = 1 Then
            SalesTax = SalesInfo.GetSOTotalSalesTax(SalesOrderNum)
        End If
        Dim LogoImage As String = GlobalS.CompanyLogo
        Dim FileNum As Integer = FreeFile()
        ' Logo path is image folder + logo name + picture extension. For example, "C:\Img\" +
        ' "Logo" + ".jpg" gives "C:\Img\Logo.jpg". A missing file falls back to the SCRATCH1
        ' picture.
        FilePath = GlobalS.SystemImageDir & LogoImage & GlobalS.PictureType

        FileExists = File.Exists(FilePath)
        If FileExists = False Then
            FilePath = GlobalS.SystemImageDir & "SCRATCH1" & GlobalS.PictureType
        End If
        FileNum = FreeFile()
        Dim Fs As New FileStream(FilePath, FileMode.OpenOrCreate, FileAccess.Read)
        ' VB array bounds are upper indexes, so Length - 1 makes the buffer the file's size.
        Dim Logo(CInt(Fs.Length) - 1) As Byte
        Fs.Read(Logo, 0, CInt(Fs.Length))
        Fs.Close()
        ' In cart mode the order barcode must be generated before its file is checked and read. If
        ' it still does not exist, the SCRATCH1 picture is printed instead.
        If GlobalS.WebShoppingCartFlag = 1 Then
            If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(0).Item("CustomerOrderNum")) = False Then
                SalesInfo.GenerateCustomerOrderBarcode(SalesDs.Tables("Sales").Rows(0).Item("CustomerOrderNum"))
            End If
            ' Barcode file name is "CON" + customer order number + ".JPG" in the barcode folder.
            FilePath = GlobalS.SystemBarcodeImageDir & "CON" & SalesDs.Tables("Sales").Rows(0).Item("CustomerOrderNum") + ".JPG"
            FileExists = File.Exists(FilePath)
            If FileExists = False Then
                FilePath = GlobalS.SystemImageDir & "SCRATCH1" & GlobalS.PictureType
            End If
            Dim FsB As New FileStream(FilePath, FileMode.OpenOrCreate, FileAccess.Read)
            ReDim BarcodeImageB(CInt(FsB.Length) - 1)
            FsB.Read(BarcodeImageB, 0, CInt(FsB.Length))
            FsB.Close()
            ' When required, an account keyed by the customer order number is added once. The
            ' customer name is cut to its first 40 characters.
            If GlobalS.CartBarcodeReqMode = 1 Then
                Ds = AccountInfo.GetSingleAccountInfo(SalesDs.Tables("Sales").Rows(0).Item("CustomerOrderNum"))
                If Ds.Tables("ReqAccount").Rows.Count = 0 Then
                    AccountInfo.AddAccount(SalesDs.Tables("Sales").Rows(0).Item("CustomerOrderNum"), VB.Left(SalesDs.Tables("Sales").Rows(0).Item("CustomerName"), 40))
                End If
            End If
        End If

        Dim MyRows As DataRowCollection = MyDt.Rows
        Dim Row As DataRow
        ' One report row is built per sales order line. Cur1 counts from 1, so lines are read at
        ' Cur1 - 1.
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

            ' Inventory data is used only when the stock number has a record. Otherwise
            ' manufacturer name, pictures and barcodes are skipped for this line.
            Ds = InventoryInfo.GetInventoryStockNumInfo(SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("StockNum"))
            If Ds.Tables("Inventory").Rows.Count > 0 Then
                If GlobalS.CheckNull(Ds.Tables("Inventory").Rows(0).Item("ManfName")) = False Then
                    Row("ManfName") = Ds.Tables("Inventory").Rows(0).Item("ManfName")
                End If
                ' With several warehouses the bin column is named by prefixing the selected
                ' warehouse text. For example, "East" reads column "EastBinLocation".
                If GlobalS.MultiWarehouseFlag = 1 Then
                    If GlobalS.CheckNull(Ds.Tables("Inventory").Rows(0).Item(WarehouseCmb.Text() & "BinLocation")) = False Then
                        ' BinLocation is reset at the top of the loop, so a line with no stock
                        ' record or a null bin prints no bin.
                        BinLocation = Ds.Tables("Inventory").Rows(0).Item(WarehouseCmb.Text() & "BinLocation")
                    End If
                Else
                    If GlobalS.CheckNull(Ds.Tables("Inventory").Rows(0).Item("BinLocation")) = False Then BinLocation = Ds.Tables("Inventory").Rows(0).Item("BinLocation")
                End If

                If IncludeBarcodePicturesChk.Checked = True Then
                    Dim PicFileExists As String
                    Dim FilePathA As String
                    ' Dir returns the matching file name or an empty string. It is compared
                    ' case-insensitively with the trimmed stock number plus extension.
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
                    ' GenerateBarcode writes the "StockBarcode" + stock number + ".jpg" file that
                    ' is read next. This call must stay before the read.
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
            If ShippingQty = True Then
                Row("Qty") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("QtyIssued")
            Else
                Row("Qty") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("Qty")
            End If
            Row("UnitPrice") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("UnitPrice")
            Row("TotalPrice") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("TotalPrice")
            Row("ShippingCost") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("ShippingCost")
            ' Order total, gross profit, tax and invoice values repeat on every row. A layout must
            ' show them once rather than sum them.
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
            ' Cost and profit columns are filled only when gross profit is requested. Otherwise
            ' they stay empty in the printed rows.
            If IncludeGrossProfitChk.Checked = True Then
                Row("PurchaseUnitCost") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("PurchaseUnitCost")
                Row("GrossItemProfit") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("GrossItemProfit")
                Row("GrossProfit") = TotalGP
            End If
            ' Every row is printed as not canceled.
            Row("SalesOrderCanceled") = False
            Row("CompanyName") = GlobalS.CompanyName1
            Row("CompanyStreet") = GlobalS.CompanyStreet
            Row("CompanyCity") = GlobalS.CompanyCity
            Row("CompanyState") = GlobalS.CompanyState
            Row("CompanyZip") = GlobalS.CompanyZip
            Row("CompanyPhone") = GlobalS.CompanyPhone
            Row("CompanyFax") = GlobalS.CompanyFax
            ' Each row holds the same logo bytes read once before the loop.
            Row("CompanyLogo") = Logo
            If GlobalS.CheckNull(Phone) = False Then Row("Phone") = Phone
            If GlobalS.CheckNull(Fax) = False Then Row("Fax") = Fax
            If GlobalS.CheckNull(Contact) = False Then Row("ContactName") = Contact
            If GlobalS.CheckNull(BillingAddress) = False Then Row("BillingAddressMemo") = BillingAddress
            If GlobalS.CheckNull(ShippingAddress) = False Then Row("ShippingAddressMemo") = ShippingAddress
            ' DropShipItem and ShipOnDifferentAccount are read without a null check, so both
            ' columns must hold booleans.
            If SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("DropShipItem") = True Then
                Row("DropShipTxt") = "Yes"
            Else
                Row("DropShipTxt") = "No"
            End If
            If GlobalS.CheckNull(EmailAddress) = False Then Row("EmailAddress") = EmailAddress
            If GlobalS.CheckNull(BinLocation) = False Then Row("BinLocation") = BinLocation

            If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("CreditCardNum")) = False Then
                Row("CreditCardNum") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("CreditCardNum")
            End If
            If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("CreditCardExp")) = False Then
                Row("CreditCardExp") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("CreditCardExp")
            End If

            If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("CustomerInternalPartNum")) = False Then
                Row("CustomerInternalPartNum") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("CustomerInternalPartNum")
            End If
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
            If GlobalS.CheckNull(Memo) = False Then Row("SalesFooterMemo") = Memo
            If GlobalS.WebShoppingCartFlag = 1 Then
                ' Every row carries the same order barcode bytes. With the cart off, this column
                ' is never set.
                Row("CustomerOrderNumBarcode") = BarcodeImageB
                If GlobalS.CheckNull(SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("AccountNumber")) = False Then Row("AccountNumber") = SalesDs.Tables("Sales").Rows(Cur1 - 1).Item("AccountNumber")
            End If
            Row("SalesTax") = SalesTax
            Row("InvoiceNum") = InvoiceNum
            Row("PaidInFull") = PaidInFull
            MyRows.Add(Row)
        Next Cur1
        ' Rows are marked unchanged before the table is handed to the report.
        MyDt.AcceptChanges()
        ' Donation mode is checked first and uses its own layout whatever the cart or picture
        ' options are.
        If GlobalS.DonationModeFlag = 1 Then ' Donor Receipt
            GlobalS.PrintReportName = "salesrptDonor.rpt"
            ' The print form reads the layout name and table from GlobalS, so both must be set
            ' before Show.
            GlobalS.PrintDt = MyDt
            Frm.Show()
            Cursor = Cursors.Default
            Exit Sub
        End If

        If GlobalS.WebShoppingCartFlag = 0 Then
            If IncludeBarcodePicturesChk.Checked = True Then
                GlobalS.PrintReportName = "salesrptSalesTaxPicture.rpt"
            Else
                GlobalS.PrintReportName = "salesrptSalesTax.rpt"
            End If

            ' One-per-page overrides the picture choice and always selects the picture layout,
            ' even with pictures unchecked.
            If OnePerPageOpt.Checked = True Then
                GlobalS.PrintReportName = "salesrptSalesTaxPicture1.rpt"
            End If
            GlobalS.PrintDt = MyDt
            Frm.Show()
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' Only flag values 0 and 1 open a preview. Any other value ends without showing a report
        ' or restoring the cursor.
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
