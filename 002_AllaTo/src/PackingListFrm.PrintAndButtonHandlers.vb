Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing

Partial Friend Class PackingListFrm
    Inherits System.Windows.Forms.Form

    ' Rows of the barcode labels being printed and the next box to print.
    Private PrintRows As DataTable
    Private PrintBoxIndex As Integer

    Private Sub PackingListFrm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        GlobalS.gotoweb("http://www.vendor-help.example/HtmlHelpFiles/Packing-List.htm")
    End Sub

    ''' <summary>
    ''' Shows the customer of the sales order picked in the search list and whether it has a
    ''' packing list yet.
    ''' </summary>
    Private Sub SearchLst_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst.SelectedIndexChanged
        Dim PackingListInfo As New VIC.PackingListInfo
        If DefInstance.IsInitializing Then Exit Sub
        If DoNotExecFlag = True Then Exit Sub
        If SearchLst.SelectedIndex = -1 Then Exit Sub
        If NeedToClearFlag = True Then ClearForm()
        If CheckNull(SearchDs.Tables("Sales").Rows(SearchLst.SelectedIndex)("CustomerName")) = False Then
            NameLbl.Text = CStr(SearchDs.Tables("Sales").Rows(SearchLst.SelectedIndex)("CustomerName"))
        Else
            NameLbl.Text = ""
        End If
        NameLbl.Visible = True
        NoPackingListFoundLbl.Visible = Not PackingListInfo.CheckForPackingList(SearchLst.Text)
    End Sub

    ''' <summary>
    ''' Opens the packing list of the sales order picked in the search list, at its first box.
    ''' </summary>
    Private Sub SearchLst_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchLst.DoubleClick
        Dim PackingListInfo As New VIC.PackingListInfo
        Dim RowCtr As Integer
        Dim TotalBoxes As Integer

        If SearchLst.SelectedIndex = -1 Then Exit Sub
        If PackingListInfo.CheckForPackingList(SearchLst.Text) = False Then
            NoPackingListFoundLbl.Visible = True
            Exit Sub
        End If
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        NoPackingListFoundLbl.Visible = False
        PackingListDs = PackingListInfo.GetSearchInfo(SearchLst.Text)
        TotalBoxes = CInt(PackingListDs.Tables("PackingList").Rows(0)("TotalNumOfBoxes"))
        SalesOrderNumLbl.Text = SearchLst.Text
        SalesOrderNumLbl.Visible = True
        TotalNumOfBoxesLbl.Text = CStr(TotalBoxes)
        BoxFrame.Visible = True
        ItemFrame.Visible = True
        DisableItemFrame()
        BoxWeightTxt.ReadOnly = True
        BoxWeightTxt.BackColor = System.Drawing.Color.White
        EditItemCmd.Enabled = True
        RemoveItemCmd.Enabled = True
        PrintCmd.Enabled = True
        PrintBarcodeCmd.Enabled = True
        PrintInvoiceCmd.Enabled = True
        DoNotExecFlag = True
        BoxNumberLst.Items.Clear()
        For RowCtr = 1 To TotalBoxes
            BoxNumberLst.Items.Add(CStr(RowCtr))
        Next
        DoNotExecFlag = False
        Picture1.Visible = True
        ' Selecting the first box loads its items through BoxNumberLst_SelectedIndexChanged.
        If BoxNumberLst.Items.Count > 0 Then BoxNumberLst.SelectedIndex = 0
        NeedToClearFlag = True
        Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub QtyOfPkgTxt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles QtyOfPkgTxt.Enter
        QtyOfPkgTxt.SelectionStart = 0
        QtyOfPkgTxt.SelectionLength = Len(QtyOfPkgTxt.Text)
    End Sub

    Private Sub QtyEachPkgTxt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles QtyEachPkgTxt.Enter
        QtyEachPkgTxt.SelectionStart = 0
        QtyEachPkgTxt.SelectionLength = Len(QtyEachPkgTxt.Text)
    End Sub

    ''' <summary>
    ''' The pieces in the box are the number of packages times the quantity in each.
    ''' </summary>
    Private Sub QtyOfPkgTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles QtyOfPkgTxt.Leave
        If QtyOfPkgTxt.ReadOnly = True Then Exit Sub
        If Not IsNumeric(QtyOfPkgTxt.Text) Then QtyOfPkgTxt.Text = "0"
        SetTotalPieces()
    End Sub

    Private Sub QtyEachPkgTxt_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles QtyEachPkgTxt.Leave
        If QtyEachPkgTxt.ReadOnly = True Then Exit Sub
        If Not IsNumeric(QtyEachPkgTxt.Text) Then QtyEachPkgTxt.Text = "0"
        SetTotalPieces()
    End Sub

    Private Sub SetTotalPieces()
        If IsNumeric(QtyOfPkgTxt.Text) And IsNumeric(QtyEachPkgTxt.Text) Then
            TotalPieceslbl.Text = CStr(CInt(QtyOfPkgTxt.Text) * CInt(QtyEachPkgTxt.Text))
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick the sales order line item that goes into the box.
    ''' </summary>
    Private Sub DisplayAndSelectPartNumCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DisplayAndSelectPartNumCmd.Click
        Dim SalesInfo As New VIC.SalesInfo
        Dim CustomerInfo As New VIC.CustomerInfo
        Dim SelectForm As PackingListStockSelectFrm
        Dim ItemDs As DataSet
        Dim CustDs As DataSet

        If Len(Trim(SalesOrderNumLbl.Text)) = 0 Then Exit Sub
        GlobalS.GlobalMsg1 = SalesOrderNumLbl.Text
        GlobalS.CancelFlag = True
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        SelectForm = New PackingListStockSelectFrm
        SelectForm.ShowDialog()
        SelectForm = Nothing
        Cursor = System.Windows.Forms.Cursors.Default
        If GlobalS.CancelFlag = True Then
            GlobalS.CancelFlag = False
            Exit Sub
        End If
        ItemDs = SalesInfo.GetSalesInfo(GlobalS.GlobalStockNum, "AutoNumber", "")
        If ItemDs.Tables("Sales").Rows.Count = 0 Then Exit Sub
        With ItemDs.Tables("Sales").Rows(0)
            InternalStockNumLbl.Text = CStr(.Item("StockNum"))
            ManfPartNumLbl.Text = CStr(.Item("ManfPartNum"))
            SalesQtyLbl.Text = CStr(.Item("Qty"))
            SalesOrderItemNumLbl.Text = Format(.Item("ItemNum"), "############0")
            If CheckNull(.Item("CustomerInternalPartNum")) = False Then CustomerStockNumLbl.Text = CStr(.Item("CustomerInternalPartNum")) Else CustomerStockNumLbl.Text = ""
            If CheckNull(.Item("BatchCode")) = False Then BatchCodeLbl.Text = CStr(.Item("BatchCode")) Else BatchCodeLbl.Text = ""
            If CheckNull(.Item("RevNum")) = False Then RevNumLbl.Text = CStr(.Item("RevNum")) Else RevNumLbl.Text = ""
            If CheckNull(.Item("PartDateCode")) = False Then DateCodeTxt.Text = CStr(.Item("PartDateCode"))
            ' A drop-ship line item goes to its own address, the others to the customer's.
            ShipToRTxt.Text = ""
            If .Item("DropShipItem") = True And CheckNull(.Item("DropShipAddress")) = False Then
                ShipToRTxt.Text = CStr(.Item("DropShipAddress"))
            Else
                CustDs = CustomerInfo.GetSingleInfo(CStr(.Item("CustomerName")))
                If CustDs.Tables("Customer").Rows.Count > 0 Then
                    If CheckNull(CustDs.Tables("Customer").Rows(0).Item("ShippingAddressMemo")) = False Then ShipToRTxt.Text = CStr(CustDs.Tables("Customer").Rows(0).Item("ShippingAddressMemo"))
                End If
            End If
        End With
        ShipToRTxt.ReadOnly = False
        ShipToRTxt.BackColor = System.Drawing.Color.LightYellow
        QtyIssuedLbl.Text = Format(SalesInfo.GetQtyIssued(SalesOrderNumLbl.Text, CInt(SalesOrderItemNumLbl.Text)), "##########0")
        PictureFilename = InternalStockNumLbl.Text
        Image.FindImage(Picture1, PictureFilename)
        Picture1.Visible = True
        PackagingTypeCmb.Focus()
    End Sub

    ''' <summary>
    ''' While the ship-to address can be edited, lets the user take another customer's address.
    ''' </summary>
    Private Sub ShipToLbl_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShipToLbl.DoubleClick
        Dim SelectShipToForm As SalesSelectShipToOtherFrm
        If ShipToRTxt.ReadOnly = True Then Exit Sub
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        SelectShipToForm = New SalesSelectShipToOtherFrm
        SelectShipToForm.ShowDialog()
        SelectShipToForm = Nothing
        Cursor = System.Windows.Forms.Cursors.Default
        If DoneFlag = True Then ShipToRTxt.Text = GlobalBOName
    End Sub

    ''' <summary>
    ''' Changes the total number of boxes of the packing list on screen.
    ''' </summary>
    Private Sub TotalNumOfBoxesLbl_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TotalNumOfBoxesLbl.DoubleClick
        Dim PackingListInfo As New VIC.PackingListInfo
        Dim Answer As String
        Dim RowCtr As Integer
        If BoxFrame.Visible = False Or Len(Trim(SalesOrderNumLbl.Text)) = 0 Then Exit Sub
        If AddBoxCmd.Text <> "Add Box" And AddBoxCmd.Text <> "Añadir Box" Then Exit Sub
        Answer = InputBox("Enter The Total # of Boxes in Shipment", "Number Of Boxes", TotalNumOfBoxesLbl.Text)
        If Not IsNumeric(Answer) Then Exit Sub
        If CInt(Answer) < BoxNumberLst.Items.Count Or CInt(Answer) < 1 Then
            MsgBox("Remove the boxes that are no longer needed first", MsgBoxStyle.Information, "Number Of Boxes")
            Exit Sub
        End If
        TotalNumOfBoxesLbl.Text = CStr(CInt(Answer))
        DoNotExecFlag = True
        For RowCtr = BoxNumberLst.Items.Count + 1 To CInt(Answer)
            BoxNumberLst.Items.Add(CStr(RowCtr))
        Next
        DoNotExecFlag = False
        PackingListInfo.SetTotalBoxes(SalesOrderNumLbl.Text, CInt(Answer))
    End Sub

    ''' <summary>
    ''' Removes the selected item from the box on screen and renumbers the items left.
    ''' </summary>
    Private Sub RemoveItemCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RemoveItemCmd.Click
        Dim PackingListInfo As New VIC.PackingListInfo
        Dim Response As MsgBoxResult
        Dim BoxIndex As Integer
        If PackingListBoxDs Is Nothing Then Exit Sub
        If ItemNumList.SelectedIndex = -1 Or ItemNumList.SelectedIndex >= PackingListBoxDs.Tables("PackingList").Rows.Count Then Exit Sub
        If LanguageFlag = 0 Then Response = MsgBox("Are You Sure", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "OK TO REMOVE Item # " & ItemNumList.Text & " From Box # " & BoxNumLbl.Text)
        If LanguageFlag = 1 Then Response = MsgBox("¿Estás seguro", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirmar Eliminar Tema # " & ItemNumList.Text & " Box # " & BoxNumLbl.Text)
        If Response <> MsgBoxResult.Yes Then Exit Sub
        PackingListInfo.DeletePackingListItemInfo(CInt(PackingListBoxDs.Tables("PackingList").Rows(ItemNumList.SelectedIndex)("AutoNumber")))
        PackingListInfo.ReCalPackingListItemNumbers(SalesOrderNumLbl.Text, CInt(BoxNumLbl.Text))
        BoxIndex = BoxNumberLst.SelectedIndex
        DoNotExecFlag = True
        BoxNumberLst.SelectedIndex = -1
        DoNotExecFlag = False
        BoxNumberLst.SelectedIndex = BoxIndex
    End Sub

    ''' <summary>
    ''' Removes the selected box with its items; the boxes after it move up one number.
    ''' </summary>
    Private Sub RemoveBoxCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RemoveBoxCmd.Click
        Dim PackingListInfo As New VIC.PackingListInfo
        Dim Response As MsgBoxResult
        Dim RowCtr As Integer
        Dim TotalBoxes As Integer
        If BoxNumberLst.SelectedIndex = -1 Or Len(Trim(SalesOrderNumLbl.Text)) = 0 Then Exit Sub
        If BoxNumberLst.Items.Count = 1 Then
            Response = MsgBox("A Packing List needs at least one Box" & Chr(13) & "Use Delete Packing List to remove all of it", MsgBoxStyle.Information, "Cannot Remove Box")
            Exit Sub
        End If
        If LanguageFlag = 0 Then Response = MsgBox("Are You Sure", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "OK TO REMOVE Box # " & BoxNumberLst.Text)
        If LanguageFlag = 1 Then Response = MsgBox("¿Estás seguro", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirmar Eliminar Box # " & BoxNumberLst.Text)
        If Response <> MsgBoxResult.Yes Then Exit Sub
        TotalBoxes = BoxNumberLst.Items.Count - 1
        If PackingListInfo.GetBoxInfo(SalesOrderNumLbl.Text, CInt(BoxNumberLst.Text)).Tables("PackingList").Rows.Count > 0 Then
            PackingListInfo.RemoveBox(SalesOrderNumLbl.Text, BoxNumberLst.Text)
        Else
            PackingListInfo.ReCalPackingListBoxNumbers(SalesOrderNumLbl.Text, TotalBoxes, CInt(BoxNumberLst.Text))
        End If
        PackingListInfo.SetTotalBoxes(SalesOrderNumLbl.Text, TotalBoxes)
        TotalNumOfBoxesLbl.Text = CStr(TotalBoxes)
        DoNotExecFlag = True
        BoxNumberLst.Items.Clear()
        For RowCtr = 1 To TotalBoxes
            BoxNumberLst.Items.Add(CStr(RowCtr))
        Next
        DoNotExecFlag = False
        BoxNumberLst.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Deletes the complete packing list of the sales order on screen.
    ''' </summary>
    Private Sub DeletePackingListCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles DeletePackingListCmd.Click
        Dim PackingListInfo As New VIC.PackingListInfo
        Dim Response As MsgBoxResult
        If Len(Trim(SalesOrderNumLbl.Text)) = 0 Or SalesOrderNumLbl.Visible = False Then Exit Sub
        If LanguageFlag = 0 Then Response = MsgBox("Are you sure you want to Delete the Complete Packing List", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirm Delete of Packing List for S.O. # " & SalesOrderNumLbl.Text)
        If LanguageFlag = 1 Then Response = MsgBox("¿Está seguro de que desea Eliminar Complete la Lista de Embalaje", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Confirmar supresión # " & SalesOrderNumLbl.Text)
        If Response <> MsgBoxResult.Yes Then Exit Sub
        PackingListInfo.DeleteCompletePackingList(SalesOrderNumLbl.Text)
        ClearForm()
        NoPackingListFoundLbl.Visible = True
    End Sub

    Private Sub AddNewItemTypeCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddNewItemTypeCmd.Click
        Dim TypeForm As New ItemTypeFrm
        Dim CurrentType As String = ItemTypeCmb.Text
        TypeForm.ShowDialog()
        TypeForm = Nothing
        LoadItemType()
        ItemTypeCmb.Text = CurrentType
    End Sub

    Private Sub AddNewPackagingTypeCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles AddNewPackagingTypeCmd.Click
        Dim TypeForm As New PackagingTypeFrm
        Dim CurrentType As String = PackagingTypeCmb.Text
        TypeForm.ShowDialog()
        TypeForm = Nothing
        LoadPackingType()
        PackagingTypeCmb.Text = CurrentType
    End Sub

    ''' <summary>
    ''' Builds the report rows of the packing list: every box item with the sales order line and
    ''' customer it belongs to.
    ''' </summary>
    Friend Shared Function BuildPackingListTable(ByVal SalesOrderNum As String) As DataTable
        Dim PackingListInfo As New VIC.PackingListInfo
        Dim SalesInfo As New VIC.SalesInfo
        Dim CustomerInfo As New VIC.CustomerInfo
        Dim InventoryInfo As New VIC.InventoryInfo
        Dim Dt As DataTable = PackingListInfo.CreateBlankPackingList
        Dim ItemsDs As DataSet = PackingListInfo.GetALLBoxInfo(SalesOrderNum)
        Dim SoDs As DataSet = SalesInfo.GetSalesInfo(SalesOrderNum, "SoNum1", "")
        Dim CustDs As DataSet = Nothing
        Dim InvDs As DataSet
        Dim Row As DataRow
        Dim SoRow As DataRow
        Dim SoRows() As DataRow
        Dim Col As String
        Dim I As Integer

        If SoDs.Tables("Sales").Rows.Count > 0 Then CustDs = CustomerInfo.GetSingleInfo(CStr(SoDs.Tables("Sales").Rows(0)("CustomerName")))
        For I = 1 To ItemsDs.Tables("PackingList").Rows.Count
            Row = Dt.NewRow()
            For Each Col In New String() {"SalesOrderNum", "TotalNumOfBoxes", "BoxNum", "ItemNum", "BoxWeight", "WeightUnits", "PackagingType", "QtyOfPkgs", "QtyEachPkg", "ItemType", "StockNum", "TotalNumPiecesInBox", "ManfPartNum", "CustomerInternalPartNum", "PartDateCode", "BatchCode", "RevNum", "SalesOrderItemNum"}
                If ItemsDs.Tables("PackingList").Columns.Contains(Col) Then
                    If CheckNull(ItemsDs.Tables("PackingList").Rows(I - 1)(Col)) = False Then Row(Col) = ItemsDs.Tables("PackingList").Rows(I - 1)(Col)
                End If
            Next
            If CheckNull(ItemsDs.Tables("PackingList").Rows(I - 1)("ShipToAddress")) = False Then Row("ShippingAddressMemo") = ItemsDs.Tables("PackingList").Rows(I - 1)("ShipToAddress")
            SoRows = SoDs.Tables("Sales").Select("ItemNum = " & CInt(ItemsDs.Tables("PackingList").Rows(I - 1)("SalesOrderItemNum")))
            If SoRows.Length = 0 And SoDs.Tables("Sales").Rows.Count > 0 Then SoRows = New DataRow() {SoDs.Tables("Sales").Rows(0)}
            If SoRows.Length > 0 Then
                SoRow = SoRows(0)
                For Each Col In New String() {"CustomerOrderNum", "SODate", "SalesPerson", "Service", "ShipVia", "ShippingCompany", "FobPoint", "Terms", "PartDescription", "Comment", "Qty", "UnitPrice", "TotalPrice", "ShippingCost", "DateShip", "TrackingNum", "DropShipAddress", "CreditCardNum", "CreditCardExp", "ShippingAccountNum", "CheckNum", "CustomerName", "DateDue", "SerialNumber"}
                    If CheckNull(SoRow(Col)) = False Then Row(Col) = SoRow(Col)
                Next
            End If
            If Not CustDs Is Nothing AndAlso CustDs.Tables("Customer").Rows.Count > 0 Then
                With CustDs.Tables("Customer").Rows(0)
                    If CheckNull(.Item("Phone")) = False Then Row("CustomerPhone") = .Item("Phone")
                    If CheckNull(.Item("Fax")) = False Then Row("CustomerFax") = .Item("Fax")
                    If CheckNull(.Item("ContactName")) = False Then Row("ContactName") = .Item("ContactName")
                    If CheckNull(.Item("BillingAddressMemo")) = False Then Row("BillingAddressMemo") = .Item("BillingAddressMemo")
                    If CheckNull(Row("ShippingAddressMemo")) = True And CheckNull(.Item("ShippingAddressMemo")) = False Then Row("ShippingAddressMemo") = .Item("ShippingAddressMemo")
                End With
            End If
            InvDs = InventoryInfo.GetInventoryStockNumInfo(CStr(Row("StockNum")))
            If InvDs.Tables("Inventory").Rows.Count > 0 Then
                If CheckNull(InvDs.Tables("Inventory").Rows(0)("ManfName")) = False Then Row("ManfName") = InvDs.Tables("Inventory").Rows(0)("ManfName")
                If CheckNull(InvDs.Tables("Inventory").Rows(0)("BinLocation")) = False Then Row("BinLocation") = InvDs.Tables("Inventory").Rows(0)("BinLocation")
            End If
            Row("CompanyNameMemo") = GlobalS.CompanyName1 & vbCrLf & GlobalS.CompanyStreet & vbCrLf & GlobalS.CompanyCity & ", " & GlobalS.CompanyState & " " & GlobalS.CompanyZip
            Row("Phone") = GlobalS.CompanyPhone
            Row("Fax") = GlobalS.CompanyFax
            Dt.Rows.Add(Row)
        Next
        Dt.AcceptChanges()
        Return Dt
    End Function

    ''' <summary>
    ''' Prints the packing list of the sales order on screen.
    ''' </summary>
    Private Sub PrintCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintCmd.Click
        If Len(Trim(SalesOrderNumLbl.Text)) = 0 Or SalesOrderNumLbl.Visible = False Then Exit Sub
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        GlobalS.PrintDt = BuildPackingListTable(SalesOrderNumLbl.Text)
        GlobalS.PrintReportName = "PrntPl.rpt"
        Dim Frm As Form = New PrintPortrait
        Frm.Show()
        Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Prints the packing list as an invoice: the same rows with the sales order prices.
    ''' </summary>
    Private Sub PrintInvoiceCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintInvoiceCmd.Click
        If Len(Trim(SalesOrderNumLbl.Text)) = 0 Or SalesOrderNumLbl.Visible = False Then Exit Sub
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        GlobalS.PrintDt = BuildPackingListTable(SalesOrderNumLbl.Text)
        GlobalS.PrintReportName = "packinglistrpt.rpt"
        Dim Frm As Form = New PrintPortrait
        Frm.Show()
        Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Prints one shipping label per box (Avery 5168: four to a sheet; else one per sheet) with the
    ''' sales order, box number, weight and the customer order barcode.
    ''' </summary>
    Private Sub PrintBarcodeCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintBarcodeCmd.Click
        If Len(Trim(SalesOrderNumLbl.Text)) = 0 Or SalesOrderNumLbl.Visible = False Then Exit Sub
        PrintRows = BuildPackingListTable(SalesOrderNumLbl.Text)
        If PrintRows.Rows.Count = 0 Then Exit Sub
        If CheckNull(PrintRows.Rows(0)("CustomerOrderNum")) = False Then
            Dim SalesInfo As New VIC.SalesInfo
            SalesInfo.GenerateCustomerOrderBarcode(CStr(PrintRows.Rows(0)("CustomerOrderNum")))
        End If
        PrintBoxIndex = 1
        Dim Doc As New PrintDocument
        AddHandler Doc.PrintPage, AddressOf PrintLabelPage
        PrintDialog1.Document = Doc
        If PrintDialog1.ShowDialog() = DialogResult.OK Then Doc.Print()
    End Sub

    Private Sub PrintLabelPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim TotalBoxes As Integer = CInt(TotalNumOfBoxesLbl.Text)
        Dim PerPage As Integer = If(Avery5168Opt.Checked, 4, 1)
        Dim LabelW As Single = e.MarginBounds.Width / If(PerPage = 4, 2, 1)
        Dim LabelH As Single = e.MarginBounds.Height / If(PerPage = 4, 2, 1)
        Dim F As New Font("Arial", 11)
        Dim FB As New Font("Arial", 14, FontStyle.Bold)
        Dim First As DataRow = PrintRows.Rows(0)
        Dim I As Integer
        For I = 0 To PerPage - 1
            If PrintBoxIndex > TotalBoxes Then Exit For
            Dim X As Single = e.MarginBounds.Left + (I Mod 2) * If(PerPage = 4, LabelW, 0)
            Dim Y As Single = e.MarginBounds.Top + (I \ 2) * If(PerPage = 4, LabelH, 0)
            Dim Weight As String = ""
            Dim BoxRows() As DataRow = PrintRows.Select("BoxNum = " & PrintBoxIndex)
            If BoxRows.Length > 0 AndAlso CheckNull(BoxRows(0)("BoxWeight")) = False Then Weight = Format(BoxRows(0)("BoxWeight"), "####0.000") & " " & BoxRows(0)("WeightUnits")
            e.Graphics.DrawString(GlobalS.CompanyName1, FB, Brushes.Black, X + 10, Y + 10)
            e.Graphics.DrawString("Ship To:" & vbCrLf & First("ShippingAddressMemo").ToString, F, Brushes.Black, New RectangleF(X + 10, Y + 40, LabelW - 20, LabelH / 2))
            e.Graphics.DrawString("S.O. # " & SalesOrderNumLbl.Text & "    Cust. Order # " & First("CustomerOrderNum").ToString, F, Brushes.Black, X + 10, Y + LabelH / 2 + 40)
            e.Graphics.DrawString("Box " & PrintBoxIndex & " of " & TotalBoxes & "    " & Weight, FB, Brushes.Black, X + 10, Y + LabelH / 2 + 60)
            Dim BarcodeFile As String = GlobalS.SystemBarcodeImageDir & "CON" & First("CustomerOrderNum").ToString & ".jpg"
            If System.IO.File.Exists(BarcodeFile) Then
                Using Fs As New System.IO.FileStream(BarcodeFile, System.IO.FileMode.Open, System.IO.FileAccess.Read), Img As System.Drawing.Image = System.Drawing.Image.FromStream(Fs)
                    e.Graphics.DrawImage(Img, X + 10, Y + LabelH / 2 + 90, Math.Min(LabelW - 20, Img.Width), Math.Min(LabelH / 2 - 100, Img.Height))
                End Using
            End If
            PrintBoxIndex = PrintBoxIndex + 1
        Next
        e.HasMorePages = PrintBoxIndex <= TotalBoxes
    End Sub

    Private Sub PrintHardwareReleaseFormCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles PrintHardwareReleaseFormCmd.Click
        If Len(Trim(SalesOrderNumLbl.Text)) = 0 Or SalesOrderNumLbl.Visible = False Then Exit Sub
        PrintHardwareReleaseForm(SalesOrderNumLbl.Text)
    End Sub

    ''' <summary>
    ''' Prints the hardware release form of a sales order's packing list: every packed item with
    ''' its quantity, date code, batch and revision, and lines for the release signatures. Also
    ''' used by the sales report screen.
    ''' </summary>
    Friend Shared Sub PrintHardwareReleaseForm(ByVal SalesOrderNum As String)
        Dim Printer As New ReleaseFormPrinter
        Printer.Rows = BuildPackingListTable(SalesOrderNum)
        If Printer.Rows.Rows.Count = 0 Then
            MsgBox("No Packing List Found for S.O. # " & SalesOrderNum, MsgBoxStyle.Information, "Hardware Release Form")
            Exit Sub
        End If
        Dim Doc As New PrintDocument
        AddHandler Doc.PrintPage, AddressOf Printer.PrintPage
        Dim Dlg As New PrintDialog
        Dlg.Document = Doc
        If Dlg.ShowDialog() = DialogResult.OK Then Doc.Print()
    End Sub

    Private Class ReleaseFormPrinter
        Public Rows As DataTable
        Private RowIndex As Integer

        Public Sub PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
            Dim F As New Font("Arial", 9)
            Dim FB As New Font("Arial", 14, FontStyle.Bold)
            Dim X As Single = e.MarginBounds.Left
            Dim Y As Single = e.MarginBounds.Top
            Dim First As DataRow = Rows.Rows(0)
            e.Graphics.DrawString("HARDWARE RELEASE FORM", FB, Brushes.Black, X, Y)
            Y += 30
            e.Graphics.DrawString(GlobalS.CompanyName1 & "    S.O. # " & First("SalesOrderNum").ToString & "    Customer " & First("CustomerName").ToString & "    Cust. Order # " & First("CustomerOrderNum").ToString, F, Brushes.Black, X, Y)
            Y += 25
            e.Graphics.DrawString("Box   Item   Stock #              Manf Part #          Description                    Qty     Date Code   Batch     Rev", F, Brushes.Black, X, Y)
            Y += 18
            While RowIndex < Rows.Rows.Count And Y < e.MarginBounds.Bottom - 120
                Dim R As DataRow = Rows.Rows(RowIndex)
                e.Graphics.DrawString(R("BoxNum").ToString, F, Brushes.Black, X, Y)
                e.Graphics.DrawString(R("ItemNum").ToString, F, Brushes.Black, X + 35, Y)
                e.Graphics.DrawString(R("StockNum").ToString, F, Brushes.Black, X + 70, Y)
                e.Graphics.DrawString(R("ManfPartNum").ToString, F, Brushes.Black, X + 190, Y)
                e.Graphics.DrawString(VB.Left(R("PartDescription").ToString, 30), F, Brushes.Black, X + 310, Y)
                e.Graphics.DrawString(R("TotalNumPiecesInBox").ToString, F, Brushes.Black, X + 500, Y)
                e.Graphics.DrawString(R("PartDateCode").ToString, F, Brushes.Black, X + 545, Y)
                e.Graphics.DrawString(R("BatchCode").ToString, F, Brushes.Black, X + 620, Y)
                e.Graphics.DrawString(R("RevNum").ToString, F, Brushes.Black, X + 680, Y)
                Y += 16
                RowIndex += 1
            End While
            If RowIndex < Rows.Rows.Count Then
                e.HasMorePages = True
                Exit Sub
            End If
            Y = e.MarginBounds.Bottom - 100
            e.Graphics.DrawString("Released By: ______________________________   Date: ____________", F, Brushes.Black, X, Y)
            e.Graphics.DrawString("Inspected By: _____________________________   Date: ____________", F, Brushes.Black, X, Y + 30)
            e.HasMorePages = False
        End Sub
    End Class

    ''' <summary>
    ''' Issues from stock the packed items whose sales order lines are not fully issued yet, as the
    ''' sales order's Process Shipment does, and logs the quantity on the packing list item.
    ''' </summary>
    Private Sub RequisitionCmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles RequisitionCmd.Click
        Dim PackingListInfo As New VIC.PackingListInfo
        Dim SalesInfo As New VIC.SalesInfo
        Dim InventoryInfo As New VIC.InventoryInfo
        Dim PurchaseInfo As New VIC.PurchaseInfo
        Dim RequisitionInfo As New VIC.RequisitionInfo
        Dim SerialForm As SerialNumberSalesFrm
        Dim ItemsDs As DataSet
        Dim SoDs As DataSet
        Dim InvDs As DataSet
        Dim SoRows() As DataRow
        Dim Qty As Integer
        Dim InStock As Integer
        Dim I As Integer
        Dim J As Integer
        Dim Serials As String
        Dim ItemCost As Single
        Dim Answer As MsgBoxResult
        Dim Warehouse As String

        If Len(Trim(SalesOrderNumLbl.Text)) = 0 Then Exit Sub
        Answer = MsgBox("Are you Sure you want to Decrease Inventory Quantity", MsgBoxStyle.YesNo, "Issue Packed Items?")
        If Answer <> MsgBoxResult.Yes Then Exit Sub
        Warehouse = If(MultiWarehouseFlag = 1, WarehouseCmb.Text, CurrentUserWarehouse)
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        ItemsDs = PackingListInfo.GetALLBoxInfo(SalesOrderNumLbl.Text)
        SoDs = SalesInfo.GetSalesInfo(SalesOrderNumLbl.Text, "SoNum1", "")
        For I = 1 To ItemsDs.Tables("PackingList").Rows.Count
            With ItemsDs.Tables("PackingList").Rows(I - 1)
                SoRows = SoDs.Tables("Sales").Select("ItemNum = " & CInt(.Item("SalesOrderItemNum")))
                If SoRows.Length = 0 Then Continue For
                If SalesInfo.CheckItemsIssued(SalesOrderNumLbl.Text, CInt(.Item("SalesOrderItemNum"))) = True Then Continue For
                Qty = CInt(.Item("TotalNumPiecesInBox")) - If(CheckNull(.Item("QtyIssued")), 0, CInt(.Item("QtyIssued")))
                ' Never more than the sales order line still needs.
                Qty = Math.Min(Qty, CInt(SoRows(0)("Qty")) - CInt(SoRows(0)("QtyIssued")))
                If Qty <= 0 Then Continue For
                InvDs = InventoryInfo.GetInfo(CStr(.Item("StockNum")))
                If InvDs.Tables("Inventory").Rows.Count = 0 Then Continue For
                If InvDs.Tables("Inventory").Rows(0)("NonInventory") = False Then
                    InStock = CInt(InvDs.Tables("Inventory").Rows(0)(If(MultiWarehouseFlag = 1, Warehouse & "QtyInStock", "QtyInStock")))
                    If InStock < Qty And NegativeInvFlag = 0 Then
                        MsgBox("Qty in Stock is less then Packed Qty" & Chr(13) & "For Stock # " & .Item("StockNum"), MsgBoxStyle.Information, "Item Not Issued")
                        Continue For
                    End If
                End If
                Serials = ""
                SerialNumberLst.Items.Clear()
                If InventoryInfo.GetSerializedStatus(CStr(.Item("StockNum"))) = True Then
                    GlobalStockNum = CStr(.Item("StockNum"))
                    GlobalManfPartNum = CStr(.Item("ManfPartNum"))
                    GlobalTotalQtyToRecieve = Qty
                    DoneFlag = False
                    SerialForm = New SerialNumberSalesFrm
                    SerialForm.ShowDialog(Me)
                    SerialForm = Nothing
                    If DoneFlag = False Then Continue For
                End If
                ItemCost = PurchaseInfo.GetItemCost(CStr(.Item("StockNum")))
                If SerialNumberLst.Items.Count > 0 Then
                    Dim SN As New VIC.SerialNumberInfo
                    For J = 1 To SerialNumberLst.Items.Count
                        RequisitionInfo.LogTransaction(CStr(.Item("StockNum")), CStr(SoRows(0)("CustomerOrderNum")), VB.Left(CStr(SoRows(0)("CustomerName")), 40), CStr(.Item("ManfPartNum")), CurrentUser, 1, Warehouse, SerialNumberLst.Items(J - 1), ItemCost, SoRows(0)("UnitPrice"))
                        SN.MarkAsIssued(CStr(.Item("StockNum")), SerialNumberLst.Items(J - 1))
                        Serials = Serials & SerialNumberLst.Items(J - 1) & ":"
                    Next
                    PackingListInfo.LogQtyIssued_SerialNumbers(CInt(.Item("AutoNumber")), Qty, Serials)
                Else
                    RequisitionInfo.LogTransaction(CStr(.Item("StockNum")), CStr(SoRows(0)("CustomerOrderNum")), VB.Left(CStr(SoRows(0)("CustomerName")), 40), CStr(.Item("ManfPartNum")), CurrentUser, Qty, Warehouse, "", ItemCost, SoRows(0)("UnitPrice"))
                    PackingListInfo.LogQtyIssued(CInt(.Item("AutoNumber")), Qty)
                End If
                If InvDs.Tables("Inventory").Rows(0)("NonInventory") = False Then
                    InventoryInfo.AdjustInventoryQty(CStr(.Item("StockNum")), Qty, Warehouse)
                End If
                SalesInfo.LogQtyIssued1(CInt(SoRows(0)("AutoNumber")), Qty)
                SoRows(0)("QtyIssued") = CInt(SoRows(0)("QtyIssued")) + Qty
            End With
        Next
        SalesInfo.CheckAndMarkAllItemsIssued(SalesOrderNumLbl.Text)
        Cursor = System.Windows.Forms.Cursors.Default
        ' Shows the box again with the quantities now issued.
        If BoxNumberLst.SelectedIndex > -1 Then
            I = BoxNumberLst.SelectedIndex
            DoNotExecFlag = True
            BoxNumberLst.SelectedIndex = -1
            DoNotExecFlag = False
            BoxNumberLst.SelectedIndex = I
        End If
    End Sub

End Class
