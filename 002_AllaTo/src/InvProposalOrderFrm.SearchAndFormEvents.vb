Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports VB = Microsoft.VisualBasic
Partial Friend Class InvProposalOrderFrm
    Inherits System.Windows.Forms.Form

    Private Sub EnterTxt_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles EnterTxt.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        Dim KeyCode As Short
        Dim Cmd As String
        Dim Pi As New VIC.ProposalInfo
        Dim NumRecs As Integer
        Me.Cursor = Cursors.WaitCursor
        KeyCode = KeyAscii
        If KeyCode > 96 And KeyCode < 123 Then
            KeyAscii = KeyCode - 32
            eventArgs.KeyChar = Chr(KeyAscii)
        End If
        If KeyCode = 39 Or KeyCode = 124 Or KeyCode = 91 Or KeyCode = 93 Then
            KeyAscii = 32
            eventArgs.Handled = True
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        If KeyCode = 27 Then
            eventArgs.Handled = True
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        If KeyCode <> 13 And KeyCode < 25 Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        If SmartCMBFlag = False And PartNameOpt.Checked = False Then
            If KeyCode <> 13 Then
                Me.Cursor = Cursors.Default
                Exit Sub
            Else
                Cmd = "'" & EnterTxt.Text.Replace("'", "''") & "%';"
                KeyCode = 32
            End If
        ElseIf KeyCode = 13 And PartNameOpt.Checked = False Then
            Me.Cursor = Cursors.Default
            Exit Sub
        Else
            KeyCode = KeyAscii
            Cmd = "'" & GlobalS.TextWithKey(EnterTxt, Chr(KeyCode)).Replace("'", "''") & "%';"
            If KeyCode = 13 Then
                Cmd = "'%" & EnterTxt.Text.Replace("'", "''") & "%';"
            End If
        End If
        If NeedToClearFlag = True Then
            Call ClearForm()
        End If
        Me.Cursor = Cursors.WaitCursor
        If SalesOrderOpt.Checked = True Then
            If KeyCode <> 13 And KeyCode > 31 Then
                Cmd = Mid(Cmd, 1, Len(Cmd) - 1)
                Cmd = Cmd & " ORDER BY SalesOrderNum;"
                SearchDs = Pi.SearchProposal(Cmd, "SONum")
                NumRecs = SearchDs.Tables("Proposal").Rows.Count
                If NumRecs = 0 Then
                    SearchLst.DataSource = SearchDs.Tables("Proposal")
                    SearchLst.DisplayMember = "SalesOrderNum"
                    Me.Cursor = Cursors.Default
                    SearchLst.Visible = True
                    GoTo FinishSearch
                Else
                    DoNotExecFlag = True
                    SearchLst.DataSource = SearchDs.Tables("Proposal")
                    SearchLst.DisplayMember = "SalesOrderNum"
                    SearchLst.Refresh()
                    DoNotExecFlag = False
                    If CheckNull(SearchDs.Tables("Proposal").Rows(0).Item("CustomerName")) = False Then
                        NameLbl.Text = SearchDs.Tables("Proposal").Rows(0).Item("CustomerName")
                    End If
                    NameLbl.Visible = True
                    SearchLst.Visible = True
                End If
            End If
        End If
        If StockNumOpt.Checked = True Then
            If KeyCode <> 13 And KeyCode > 31 Then
                Cmd = Mid(Cmd, 1, Len(Cmd) - 1)
                Cmd = Cmd & " ORDER BY StockNum;"
                SearchDs = Pi.SearchProposal(Cmd, "StockNum")
                NumRecs = SearchDs.Tables("Proposal").Rows.Count
                If NumRecs = 0 Then
                    SearchLst.DisplayMember = "StockNum"
                    SearchLst.DataSource = SearchDs.Tables("Proposal")
                    Me.Cursor = Cursors.Default
                    SearchLst.Visible = True
                    GoTo FinishSearch
                Else
                    DoNotExecFlag = True
                    SearchLst.DisplayMember = "StockNum"
                    SearchLst.DataSource = SearchDs.Tables("Proposal")
                    DoNotExecFlag = False
                    If CheckNull(SearchDs.Tables("Proposal").Rows(0).Item("PartDescription")) = False Then NameLbl.Text = SearchDs.Tables("Proposal").Rows(0).Item("PartDescription")
                    NameLbl.Visible = True
                    If SearchDs.Tables("Proposal").Rows.Count > 0 Then
                        PictureFilename = Trim(SearchDs.Tables("Proposal").Rows(0).Item("StockNum"))
                        Image.FindImage(Picture1, PictureFilename)
                    End If
                    SearchLst.Visible = True
                End If
            End If
        End If
        If ManfNumOpt.Checked = True Then
            If KeyCode <> 13 And KeyCode > 31 Then
                Cmd = Mid(Cmd, 1, Len(Cmd) - 1)
                Cmd = Cmd & " ORDER BY ManfPartNum;"
                SearchDs = Pi.SearchProposal(Cmd, "ManfPartNum")
                NumRecs = SearchDs.Tables("Proposal").Rows.Count
                If NumRecs = 0 Then
                    SearchLst.DisplayMember = "ManfPartNum"
                    SearchLst.DataSource = SearchDs.Tables("Proposal")
                    Me.Cursor = Cursors.Default
                    SearchLst.Visible = True
                    GoTo FinishSearch
                Else
                    DoNotExecFlag = True
                    SearchLst.DisplayMember = "ManfPartNum"
                    SearchLst.DataSource = SearchDs.Tables("Proposal")
                    DoNotExecFlag = False
                    If CheckNull(SearchDs.Tables("Proposal").Rows(0).Item("PartDescription")) = False Then NameLbl.Text = SearchDs.Tables("Proposal").Rows(0).Item("PartDescription")
                    If SearchDs.Tables("Proposal").Rows.Count > 0 Then
                        PictureFilename = Trim(SearchDs.Tables("Proposal").Rows(0).Item("StockNum"))
                        Image.FindImage(Picture1, PictureFilename)
                    End If
                    SearchLst.Visible = True
                End If
            End If
        End If
        If CustomerNameOpt.Checked = True Then
            If KeyCode <> 13 And KeyCode > 31 Then
                Cmd = Mid(Cmd, 1, Len(Cmd) - 1)
                Cmd = Cmd & " ORDER BY CustomerName;"
                SearchDs = Pi.SearchProposal(Cmd, "CustomerName")
                NumRecs = SearchDs.Tables("Proposal").Rows.Count
                If NumRecs = 0 Then
                    SearchLst.DisplayMember = "CustomerName"
                    SearchLst.DataSource = SearchDs.Tables("Proposal")
                    Me.Cursor = Cursors.Default
                    SearchLst.Visible = True
                    GoTo FinishSearch
                Else
                    DoNotExecFlag = True
                    SearchLst.DisplayMember = "CustomerName"
                    SearchLst.DataSource = SearchDs.Tables("Proposal")
                    DoNotExecFlag = False
                    NameLbl.Text = ""
                    NameLbl.Visible = False
                    SearchLst.Visible = True
                End If
            End If
        End If

        If CustomerNumOpt.Checked = True Then
            If KeyCode <> 13 And KeyCode > 31 Then
                Cmd = Mid(Cmd, 1, Len(Cmd) - 1)
                Cmd = Cmd & " ORDER BY CustomerOrderNum;"
                SearchDs = Pi.SearchProposal(Cmd, "CustomerOrderNum")
                NumRecs = SearchDs.Tables("Proposal").Rows.Count
                If NumRecs = 0 Then
                    SearchLst.DataSource = SearchDs.Tables("Proposal")
                    SearchLst.DisplayMember = "CustomerOrderNum"
                    Me.Cursor = Cursors.Default
                    SearchLst.Visible = True
                    GoTo FinishSearch
                Else
                    DoNotExecFlag = True
                    SearchLst.DataSource = SearchDs.Tables("Proposal")
                    SearchLst.DisplayMember = "CustomerOrderNum"
                    SearchLst.Refresh()
                    DoNotExecFlag = False
                    If CheckNull(SearchDs.Tables("Proposal").Rows(0).Item("CustomerName")) = False Then _
                        NameLbl.Text = SearchDs.Tables("Proposal").Rows(0).Item("CustomerName")
                    NameLbl.Visible = True
                End If
                SearchLst.Visible = True
            End If
        End If
        If PartNameOpt.Checked = True Then
            If KeyCode = 13 Then
                Cmd = Mid(Cmd, 1, Len(Cmd) - 1)
                Cmd = Cmd & " ORDER BY PartDescription;"
                SearchDs = Pi.SearchProposal(Cmd, "PartDescription")
                NumRecs = SearchDs.Tables("Proposal").Rows.Count
                If NumRecs = 0 Then
                    SearchLst.DisplayMember = "PartDescription"
                    SearchLst.DataSource = SearchDs.Tables("Proposal")
                    Me.Cursor = Cursors.Default
                    SearchLst.Visible = True
                    GoTo FinishSearch
                Else
                    DoNotExecFlag = True
                    SearchLst.DisplayMember = "PartDescription"
                    SearchLst.DataSource = SearchDs.Tables("Proposal")
                    DoNotExecFlag = False
                    If CheckNull(SearchDs.Tables("Proposal").Rows(0).Item("ManfPartNum")) = False Then
                        NameLbl.Text = "Manf Part #  " + SearchDs.Tables("Proposal").Rows(0).Item("ManfPartNum")
                    End If
                    NameLbl.Visible = True
                    If SearchDs.Tables("Proposal").Rows.Count > 0 Then
                        PictureFilename = Trim(SearchDs.Tables("Proposal").Rows(0).Item("StockNum"))
                        Image.FindImage(Picture1, PictureFilename)
                    End If
                    SearchLst.Visible = True
                End If
            End If
        End If
        If SalesPersonOpt.Checked = True Then
            If KeyCode <> 13 And KeyCode > 31 Then
                Cmd = Mid(Cmd, 1, Len(Cmd) - 1)
                Cmd = Cmd & " ORDER BY SalesPerson;"
                SearchDs = Pi.SearchProposal(Cmd, "SalesPerson")
                NumRecs = SearchDs.Tables("Proposal").Rows.Count
                If NumRecs = 0 Then
                    SearchLst.DisplayMember = "SalesPerson"
                    SearchLst.DataSource = SearchDs.Tables("Proposal")
                    Me.Cursor = Cursors.Default
                    SearchLst.Visible = True
                Else
                    DoNotExecFlag = True
                    SearchLst.DisplayMember = "SalesPerson"
                    SearchLst.DataSource = SearchDs.Tables("Proposal")
                    DoNotExecFlag = False
                    NameLbl.Text = ""
                    NameLbl.Visible = False
                    SearchLst.Visible = True
                End If
            End If
        End If
FinishSearch:
        Me.Cursor = Cursors.Default
        Me.Refresh()
        If KeyAscii = 0 Then eventArgs.Handled = True
    End Sub

    Private Sub InvProposalOrderFrm_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        If NewCmd.Text = "New" And AddCmd.Text = "Add Line Item" And EditCmd.Text = "Edit Line Item" Then
            EnterTxt.Focus()
        End If
    End Sub

    Private Sub InvProposalOrderFrm_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
        Me.Dispose()
    End Sub

    Private Sub InvProposalOrderFrm_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing


    End Sub


    Private Sub InvProposalOrderFrm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim Ws As New VIC.WareHouseInfo
        Dim Ei As New VIC.EmployeeInfo
        Dim EmployeeDs As DataSet
        Dim I As Integer
        Dim Ci As New VIC.CustomerInfo
        Dim Ai As New VIC.AccountInfo
        Dim Response As MsgBoxResult
        Dim Temp As String

        If MultiWarehouseFlag = 1 Then
            WarehouseDs = Ws.LoadWarehouseDataset
            If WarehouseDs.Tables("WarehouseNames").Rows.Count = 0 Then
                If LanguageFlag = 0 Then
                    Response = VB.MsgBox("Must Add a Warehouse First" & Chr(13) & "Select Inventory then Add Warehouse", MsgBoxStyle.Critical, "No Warehouse Found")
                End If
                If LanguageFlag = 1 Then
                    Response = VB.MsgBox("Debes agregar un almacén primero" & Chr(13) & "Seleccionar el inventario y después agregar el almacén", MsgBoxStyle.Critical, "Ningún almacén encontrado")
                End If
                Me.Close()
                Exit Sub
            End If
            DoNotExecFlag = True
            WarehouseCmb.DataSource = WarehouseDs.Tables("WarehouseNames")
            WarehouseCmb.DisplayMember = "WareHouseNum"
            For I = 1 To WarehouseDs.Tables("WarehouseNames").Rows.Count
                If WarehouseDs.Tables("WarehouseNames").Rows(I - 1).Item("WareHouseNum") = CurrentUserWarehouse Then
                    WarehouseCmb.SelectedIndex = I - 1
                End If
            Next I
            DoNotExecFlag = False
        End If
        EmployeeDs = Ei.GetInfo
        SalesPersonCmb.Items.Add("")
        For I = 1 To EmployeeDs.Tables("Employee").Rows.Count
            SalesPersonCmb.Items.Add(EmployeeDs.Tables("Employee").Rows(I - 1).Item("Name"))
        Next I
        TermsCmb.Items.Add("COD Company Check")
        TermsCmb.Items.Add("COD Cashiers Check")
        TermsCmb.Items.Add("Credit Card")
        TermsCmb.Items.Add("TT Wire in Advance")
        TermsCmb.Items.Add("TT Wire on Receipt")
        TermsCmb.Items.Add("TT Net 1")
        TermsCmb.Items.Add("ERAI Escrow")
        TermsCmb.Items.Add("Broker Forum Escrow")
        TermsCmb.Items.Add("Net 1")
        TermsCmb.Items.Add("Net 5")
        TermsCmb.Items.Add("Net 10")
        TermsCmb.Items.Add("Net 15")
        TermsCmb.Items.Add("Net 20")
        TermsCmb.Items.Add("Net 30")
        TermsCmb.Items.Add("Net 45")
        TermsCmb.Items.Add("Net 60")
        TermsCmb.Items.Add("Visa")
        TermsCmb.Items.Add("Master Card")
        TermsCmb.Items.Add("Discover Card")
        TermsCmb.Items.Add("Cash")
        TermsCmb.Items.Add("Check")
        TermsCmb.Items.Add("Split payment")
        TermsCmb.Items.Add("PrePaid")
        TermsCmb.Items.Add("On Account")
        ShipViaCmb.Items.Add("DHL")
        ShipViaCmb.Items.Add("Drop-off")
        ShipViaCmb.Items.Add("Fedex")
        ShipViaCmb.Items.Add("Other")
        ShipViaCmb.Items.Add("Pick-up")
        ShipViaCmb.Items.Add("Truck")
        ShipViaCmb.Items.Add("UPS")
        ShipViaCmb.Items.Add("WILL CALL")
        ShipViaCmb.Items.Add("Best Way")
        ShipViaCmb.Items.Add("Unishippers")
        ShipViaCmb.Items.Add("Bax Global")
        ShipViaCmb.Items.Add("Cntrl Transport")
        ShipViaCmb.Items.Add("Roadway Express")
        FobPointCmb.Items.Add("Origin")
        FobPointCmb.Items.Add("Destination")
        Temp = CompanyCity + " " + CompanyState
        Temp = Microsoft.VisualBasic.Left(Temp, 20)
        FobPointCmb.Items.Add(Temp)
        EmployeeDs = Ci.GetAllCustomerInfo
        CustomerNameCmb.Items.Clear()
        CustomerNameCmb.Items.Add("")
        For I = 1 To EmployeeDs.Tables("Customer").Rows.Count
            CustomerNameCmb.Items.Add(EmployeeDs.Tables("Customer").Rows(I - 1).Item("CustomerName"))
        Next I
        QtyInStkLbl.Text = "0"
        If UCase(GlobalPassword) <> SP Then
            NewCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesNew")
            AddCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesAddLineItem")
            EditCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesEditLineItem")
            DelCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesDeleteLineItem")
            DeleteSalesOrderCmd.Enabled = RightsDs.Tables("Passwords").Rows(0).Item("SalesCancelSalesOrder")
        Else
            NewCmd.Enabled = True
            AddCmd.Enabled = True
            EditCmd.Enabled = True
            DelCmd.Enabled = True
            DeleteSalesOrderCmd.Enabled = True
        End If
        If UseSalesTaxFlag = 1 Then
            SalesTaxLbl.Visible = True
            TaxableLbl.Visible = True
            TaxableChk.Visible = True
        End If
        EmployeeDs = Ai.GetInfo("AccountNum")
        AccountNumCmb.Items.Add("")
        For I = 1 To EmployeeDs.Tables("ReqAccount").Rows.Count
            AccountNumCmb.Items.Add(EmployeeDs.Tables("ReqAccount").Rows(I - 1).Item("AccountNum"))
        Next I
        DefInstance.IsInitializing = False
    End Sub

    Private Sub Label1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1.Click
        Dim Msg As String
        Dim Pass As String = ""
        Dim CustAcctNum As String = ""
        Dim CustAcctName As String = ""
        Dim BuyerName As String
        Dim Comments As String
        Dim Email As String
        Dim Phone As String
        Dim Fax As String
        Dim Temp As String
        Dim Response As VB.MsgBoxResult
        Dim Ci As New VIC.CustomerInfo
        Dim Ai As New VIC.AccountInfo
        Dim CustomerDs, AcctDs As DataSet
        CustomerDs = Ci.GetSingleInfo(Trim(CustomerNameCmb.Text))
        If CustomerDs.Tables("Customer").Rows.Count > 0 Then
            If CheckNull(CustomerDs.Tables("Customer").Rows(0).Item("CustomerName")) = True Then
                Temp = Space(63)
            Else
                Temp = CustomerDs.Tables("Customer").Rows(0).Item("CustomerName") + Space(Math.Max(0, 63 - Len(CustomerDs.Tables("Customer").Rows(0).Item("CustomerName"))))
            End If
            If CheckNull(CustomerDs.Tables("Customer").Rows(0).Item("ShippingAddressMemo")) = False Then
                Msg = CustomerDs.Tables("Customer").Rows(0).Item("ShippingAddressMemo")
            Else
                Msg = ""
            End If
            If CheckNull(CustomerDs.Tables("Customer").Rows(0).Item("ContactName")) = False Then
                BuyerName = CustomerDs.Tables("Customer").Rows(0).Item("ContactName")
            Else
                BuyerName = ""
            End If
            If WebShoppingCartFlag = 1 Then
                If CheckNull(CustomerDs.Tables("Customer").Rows(0).Item("UserPassword")) = False Then
                    Pass = Trim(CustomerDs.Tables("Customer").Rows(0).Item("UserPassword"))
                Else
                    Pass = ""
                End If
                If CheckNull(CustomerDs.Tables("Customer").Rows(0).Item("AccountNum")) = False Then
                    CustAcctNum = Trim(CustomerDs.Tables("Customer").Rows(0).Item("AccountNum"))
                    AcctDs = Ai.GetSingleAccountInfo(Trim(CustAcctNum))
                    If AcctDs.Tables("ReqAccount").Rows.Count > 0 Then
                        If CheckNull(AcctDs.Tables("ReqAccount").Rows(0).Item("AccountName")) = False Then
                            CustAcctName = Trim(AcctDs.Tables("ReqAccount").Rows(0).Item("AccountName"))
                        Else
                            CustAcctName = ""
                        End If
                    Else
                        CustAcctName = ""
                    End If
                Else
                    CustAcctNum = ""
                    CustAcctName = ""
                End If
            End If
            If CheckNull(CustomerDs.Tables("Customer").Rows(0).Item("EmailAddress")) = False Then
                Email = CustomerDs.Tables("Customer").Rows(0).Item("EmailAddress")
            Else
                Email = ""
            End If
            If CheckNull(CustomerDs.Tables("Customer").Rows(0).Item("Phone")) = False Then
                Phone = CustomerDs.Tables("Customer").Rows(0).Item("Phone")
            Else
                Phone = ""
            End If
            If CheckNull(CustomerDs.Tables("Customer").Rows(0).Item("Fax")) = False Then
                Fax = CustomerDs.Tables("Customer").Rows(0).Item("Fax")
            Else
                Fax = ""
            End If
            If CheckNull(CustomerDs.Tables("Customer").Rows(0).Item("Comment")) = False Then
                Comments = CustomerDs.Tables("Customer").Rows(0).Item("Comment")
            Else
                Comments = ""
            End If
            If LanguageFlag = 0 Then
                If WebShoppingCartFlag = 0 Then
                    Msg = Msg + Chr(13) + Chr(10) + Chr(13) + Chr(10) + "Phone # :   " + Phone + Chr(13) + Chr(10) + _
                    "Fax # :       " + Fax + Chr(13) + Chr(10) + "Contact :    " + BuyerName + Chr(13) + Chr(10) + _
                    "E-mail :     " + Email + Chr(13) + Chr(10) + "Comments :   " + Comments
                    Response = VB.MsgBox(Msg, MsgBoxStyle.OkOnly, Temp)
                Else
                    Msg = Msg + Chr(13) + Chr(10) + Chr(13) + Chr(10) + "Login Name     : " + BuyerName + Chr(13) + Chr(10) + _
                    "Password        : " + Pass + Chr(13) + Chr(10) + "Account #       : " + CustAcctNum + Chr(13) + Chr(10) + _
                    "Account Name : " + CustAcctName + Chr(13) + Chr(10) + "E-mail               : " + Email + Chr(13) + Chr(10) + _
                    "Phone #           : " + Phone + Chr(13) + Chr(10) + "Fax #               : " + Fax + Chr(13) + Chr(10) + "Comments        : " + Chr(13) + Chr(10) + Comments
                    Response = VB.MsgBox(Msg, MsgBoxStyle.OkOnly, Temp)
                End If
            End If
            If LanguageFlag = 1 Then
                If WebShoppingCartFlag = 0 Then
                    Msg = Msg + Chr(13) + Chr(10) + Chr(13) + Chr(10) + "Teléfono # :   " + Phone + Chr(13) + Chr(10) + _
                        "Fax # :       " + Fax + Chr(13) + Chr(10) + "Contacto :    " + BuyerName + Chr(13) + Chr(10) + _
                        "E-mail :     " + Email + Chr(13) + Chr(10) + "Comentarios :   " + Comments
                    Response = VB.MsgBox(Msg, MsgBoxStyle.OkOnly, Temp)
                Else
                    Msg = Msg + Chr(13) + Chr(10) + Chr(13) + Chr(10) + "Entrar Nombre     : " + BuyerName + Chr(13) + Chr(10) + _
                    "Contraseña        : " + Pass + Chr(13) + Chr(10) + "Cuenta #       : " + CustAcctNum + Chr(13) + Chr(10) + _
                    "Nombre de la cuenta : " + CustAcctName + Chr(13) + Chr(10) + "E-mail               : " + Email + Chr(13) + Chr(10) + _
                    "Phone #           : " + Phone + Chr(13) + Chr(10) + "Fax #               : " + Fax + Chr(13) + Chr(10) + "Comments        : " + Chr(13) + Chr(10) + Comments
                    Response = VB.MsgBox(Msg, MsgBoxStyle.OkOnly, Temp)
                End If
            End If
        End If
    End Sub

    Private Sub Label17_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label17.Click
        If DateDueTxt.ReadOnly = True Then Exit Sub
        DateDuePick.Visible = True
        If Len(Trim(DateDueTxt.Text)) > 0 Then
            Try
                DateDuePick.Value = CDate(DateDueTxt.Text)
            Catch ex As Exception
            End Try
        Else
            DateDuePick.Value = Today
        End If
        DateDuePick.Focus()
    End Sub

End Class
