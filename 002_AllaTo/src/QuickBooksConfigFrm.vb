' Lets the user pick the QuickBooks accounts, sales tax codes, edition and sales document type
' that the rest of the program uses, and stores that choice through VIC.ConnectionStrings. One
' button works as a two-state toggle. The first press opens a QBFC connection and session, fills
' the combos from the company file's account and tax code lists, and closes the session. The
' second press validates the picks and saves them. The account DataSet read on the first press
' stays in a field and is reused by the combo change handlers and the save check, while Load reads
' the stored values back into labels and option buttons.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Windows.Forms
Imports Interop.QBFC6


Public Class QuickBooksConfigFrm

    ''' <summary>
    ''' Created fresh on each OpenConnectionBeginSession call and passed with msgSetRequest to the
    ''' VIC.QuickBooksInfo readers, so both must be set before any read and stay valid until
    ''' EndSessionCloseConnection runs.
    ''' </summary>
    Private qbSessionManager As QBSessionManager
    ''' <summary>
    ''' Built only when the session reports qbXML "2.0"; otherwise it is left unset, but that case
    ''' ends the program.
    ''' </summary>
    Private msgSetRequest As IMsgSetRequest
    ''' <summary>
    ''' Set True only after BeginSession succeeds, so the error handler and
    ''' EndSessionCloseConnection end a session only when one was started.
    ''' </summary>
    Private booSessionBegun As Boolean

    ''' <summary>
    ''' Kept from the first button press to the Save press; the SelectedIndexChanged handlers and
    ''' the COGS type check all look up rows in its "AccountRet" table by Name.
    ''' </summary>
    Private AccountDs As DataSet
    ''' <summary>
    ''' Read only when UseSalesTaxFlag is 1; nothing later in this form reads it again.
    ''' </summary>
    Private TaxCodeDs As DataSet

    ''' <summary>
    ''' The button's caption is the form's mode. Each branch compares the exact caption text and
    ''' then swaps it, so changing either caption string without changing the comparisons disables
    ''' that branch. Pressing Cancel on the prompt leaves everything as it was.
    ''' </summary>
    Private Sub ReadQBAccountNumsCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadQBAccountNumsCmd.Click


        Dim QBInfoClass As New VIC.QuickBooksInfo
        Dim isubs As Integer
        Dim istrFilter As String
        Dim dstAcctRows As DataRow()

        Dim intAnswer As Microsoft.VisualBasic.MsgBoxResult

        Dim ConnectStringClass As New VIC.ConnectionStrings
        Dim SortString As String

        Dim CompanyType As Integer

        If ReadQBAccountNumsCmd.Text = "Get Quick Books Account Numbers" Then
            intAnswer = MsgBox("Quick Books Company File Must Be Open", MsgBoxStyle.OkCancel, "Press OK When Ready")
            If intAnswer = MsgBoxResult.Ok Then
                ReadQBAccountNumsCmd.Text = "Save"

                ' Each saved name shown in a label is swapped for an editable combo; the labels
                ' stay hidden but keep their text, which is used below to preselect the saved
                ' name.
                CogsAccountCmb.Items.Clear()
                CogsAccountCmb.Visible = True
                CogsAccountNameLbl.Visible = False

                IncomeAccountCmb.Items.Clear()
                IncomeAccountCmb.Visible = True
                IncomeAccountNameLbl.Visible = False

                AssetAccountCmb.Items.Clear()
                AssetAccountCmb.Visible = True
                AssetAccountNameLbl.Visible = False

                InventoryAccountCmb.Items.Clear()
                InventoryAccountCmb.Visible = True
                InventoryAccountNameLbl.Visible = False

                ' The tax controls are touched only when sales tax is in use, matching the
                ' SalesTaxFrame visibility set at load.
                If UseSalesTaxFlag = 1 Then
                    TaxableTaxCodeCmb.Items.Clear()
                    TaxableTaxCodeCmb.Visible = True
                    TaxableTaxCodelbl.Visible = False

                    NonTaxableTaxCodeCmb.Items.Clear()
                    NonTaxableTaxCodeCmb.Visible = True
                    NonTaxableTaxCodeLbl.Visible = False
                End If

                ' Every error path inside ends the program, so the reads below run only with an
                ' open session and a 2.0 request set.
                Call OpenConnectionBeginSession()

                ' Read outside the Try, so an exception from the read itself is not caught by the
                ' handler below.
                AccountDs = QBInfoClass.ReadAllAccountNumbers(qbSessionManager, msgSetRequest)
                Try
                    ' A statusCode of 0 means the query succeeded. Any failure, including a
                    ' missing table or row, is reported by the Catch and leaves the combos
                    ' with at most the blank entry.
                    If AccountDs.Tables.Item("AccountQueryRs").Rows(0).Item("statusCode") = 0 Then

                        ' A blank first entry lets each account combo show no choice; Save rejects
                        ' blanks anyway.
                        CogsAccountCmb.Items.Add("")
                        IncomeAccountCmb.Items.Add("")
                        AssetAccountCmb.Items.Add("")
                        InventoryAccountCmb.Items.Add("")

                        ' Counts from 1 but indexes Rows(isubs - 1), so row 0 through the last row
                        ' are added; with no rows the loop body never runs. The same name list
                        ' goes into all four combos.
                        For isubs = 1 To AccountDs.Tables.Item("AccountRet").Rows.Count
                            CogsAccountCmb.Items.Add(AccountDs.Tables.Item("AccountRet").Rows(isubs - 1).Item("Name"))
                            IncomeAccountCmb.Items.Add(AccountDs.Tables.Item("AccountRet").Rows(isubs - 1).Item("Name"))
                            AssetAccountCmb.Items.Add(AccountDs.Tables.Item("AccountRet").Rows(isubs - 1).Item("Name"))
                            InventoryAccountCmb.Items.Add(AccountDs.Tables.Item("AccountRet").Rows(isubs - 1).Item("Name"))
                        Next isubs
                    End If
                Catch ex As Exception
                    MsgBox("Unable to read the Quick Books account list." & vbCrLf & vbCrLf & ex.Message, _
                    MsgBoxStyle.Critical, "Error Reading Accounts")
                End Try

                ' Unlike the accounts, tax code failures are swallowed silently and no blank entry
                ' is added, so the tax combos can end up empty.
                If UseSalesTaxFlag = 1 Then
                    Try
                        TaxCodeDs = QBInfoClass.ReadAllTaxCodes(qbSessionManager, msgSetRequest)
                        If TaxCodeDs.Tables.Item("SalesTaxCodeQueryRs").Rows(0).Item("statusCode") = 0 Then

                            For isubs = 1 To TaxCodeDs.Tables.Item("SalesTaxCodeRet").Rows.Count
                                TaxableTaxCodeCmb.Items.Add(TaxCodeDs.Tables.Item("SalesTaxCodeRet").Rows(isubs - 1).Item("Name"))
                                NonTaxableTaxCodeCmb.Items.Add(TaxCodeDs.Tables.Item("SalesTaxCodeRet").Rows(isubs - 1).Item("Name"))
                            Next isubs
                        End If

                    Catch ex As Exception
                    End Try
                    ' Restores the saved codes; a saved name that is not in the list still appears
                    ' as typed text.
                    TaxableTaxCodeCmb.Text = TaxableTaxCodelbl.Text
                    NonTaxableTaxCodeCmb.Text = NonTaxableTaxCodeLbl.Text
                End If

                ' The session is closed before the Text assignments below, which need only
                ' AccountDs and not QuickBooks.
                Call EndSessionCloseConnection()

                ' Setting Text raises SelectedIndexChanged, which looks up AccountDs. So AccountDs
                ' must already be loaded here, and this is what refreshes the account-type and
                ' account-number labels from the saved names.
                CogsAccountCmb.Text = CogsAccountNameLbl.Text
                IncomeAccountCmb.Text = IncomeAccountNameLbl.Text
                AssetAccountCmb.Text = AssetAccountNameLbl.Text
                InventoryAccountCmb.Text = InventoryAccountNameLbl.Text

                ' Unlocks the edition and item number options and the PO prefix box only while in
                ' edit mode; Save locks them again.
                GroupBox1.Enabled = True
                QuickBooksTypeFrame.Enabled = True

                PoPrefixExcludeTxt.ReadOnly = False
                PoPrefixExcludeTxt.BackColor = Color.LightYellow

                Exit Sub
            End If

        End If
        If ReadQBAccountNumsCmd.Text = "Save" Then
            ' Checks run in screen order and stop at the first empty field, focusing it; the
            ' caption stays "Save" so the user can fix the field and press again.
            If Len(Trim(CogsAccountCmb.Text)) = 0 Then
                intAnswer = MsgBox("Please Select a COGS Account", MsgBoxStyle.Critical, "Information Required")
                CogsAccountCmb.Focus()
                Exit Sub
            End If
            If Len(Trim(IncomeAccountCmb.Text)) = 0 Then
                intAnswer = MsgBox("Please Select an Income Account", MsgBoxStyle.Critical, "Information Required")
                IncomeAccountCmb.Focus()
                Exit Sub
            End If
            If Len(Trim(AssetAccountCmb.Text)) = 0 Then
                intAnswer = MsgBox("Please Select an Asset Account", MsgBoxStyle.Critical, "Information Required")
                AssetAccountCmb.Focus()
                Exit Sub
            End If
            If Len(Trim(InventoryAccountCmb.Text)) = 0 Then
                intAnswer = MsgBox("Please Select an Inventory Account", MsgBoxStyle.Critical, "Information Required")
                InventoryAccountCmb.Focus()
                Exit Sub
            End If

            ' At least one of the two item number options must be checked; no focus is moved here.
            If ItemNum_StockNumOpt.Checked = False And ItemNum_ManfPartNumOpt.Checked = False Then
                intAnswer = MsgBox("Please Select Either Stock # or Manf Part #", MsgBoxStyle.Critical, "Information Required")
                Exit Sub
            End If
            If UseSalesTaxFlag = 1 Then
                If Len(Trim(TaxableTaxCodeCmb.Text)) = 0 Then
                    intAnswer = MsgBox("Please Select a Taxable Tax Code", MsgBoxStyle.Critical, "Information Required")
                    TaxableTaxCodeCmb.Focus()
                    Exit Sub
                End If
                If Len(Trim(NonTaxableTaxCodeCmb.Text)) = 0 Then
                    intAnswer = MsgBox("Please Select a Non-Taxable Tax Code", MsgBoxStyle.Critical, "Information Required")
                    NonTaxableTaxCodeCmb.Focus()
                    Exit Sub
                End If
            End If

            ' Only the COGS choice is checked against its QuickBooks type; the other three
            ' accounts are saved with whatever type they have.
            SortString = "Name"
            ' Single quotes are doubled for the DataTable.Select expression, so a name such as
            ' Owner's Draw becomes the filter Name = 'Owner''s Draw'.
            istrFilter = "Name = '" & Replace(CogsAccountCmb.Text, "'", "''") & "'"
            dstAcctRows = AccountDs.Tables("AccountRet").Select(istrFilter, SortString)

            ' No matching row, for example a typed name that is not in the list, ends Save
            ' silently and leaves the form in edit mode.
            If dstAcctRows.GetUpperBound(0) = -1 Then
                Exit Sub
            Else
                ' The type text is compared as stored in the "AccountType" column; any other type
                ' clears the combo and keeps the form in edit mode.
                If dstAcctRows(0).Item("AccountType") <> "CostOfGoodsSold" Then
                    intAnswer = MsgBox("Must select a COGS Account", MsgBoxStyle.Critical, "Incorrect type of Account")
                    CogsAccountCmb.Text = ""
                    CogsAccountCmb.Focus()
                    Exit Sub
                End If
            End If
            ' Maps edition and sales document to one code: Pro with sales receipt gives 0, Pro
            ' with invoice 1, Enterprise with sales receipt 2, Enterprise with invoice 3,
            ' Enterprise with sales order 4. Any other mix leaves CompanyType at its default of 0.
            ' Load reverses this mapping.
            If QuickBooksPorOpt.Checked = True And VICSales_QBSalesReceiptOpt.Checked = True Then
                CompanyType = 0
            End If
            If QuickBooksPorOpt.Checked = True And VICSales_QBInvoicetOpt.Checked = True Then
                CompanyType = 1
            End If
            If QuickBooksEnterpriseOpt.Checked = True And VICSales_QBSalesReceiptOpt.Checked = True Then
                CompanyType = 2
            End If
            If QuickBooksEnterpriseOpt.Checked = True And VICSales_QBInvoicetOpt.Checked = True Then
                CompanyType = 3
            End If
            If QuickBooksEnterpriseOpt.Checked = True And VICSales_QBSalesOrderOpt.Checked = True Then
                CompanyType = 4
            End If

            ' The caption is reset before saving, so the form returns to read mode even if a later
            ' line throws.
            ReadQBAccountNumsCmd.Text = "Get Quick Books Account Numbers"


            ' The number and type labels saved here were filled by the SelectedIndexChanged
            ' handlers when each account was chosen, so they reflect the last matched row for that
            ' combo. Tax code text is saved even when sales tax is off.
            Call ConnectStringClass.SaveQbConfigConfig(CogsAccountCmb.Text, COGSAccountNumLbl.Text, _
                                                       IncomeAccountCmb.Text, IncomeAccountNumLbl.Text, _
                                                       AssetAccountCmb.Text, AssetAccountNumlbl.Text, _
                                                       InventoryAccountCmb.Text, InventoryAccountNumLbl.Text, _
                                                       ItemNum_StockNumOpt.Checked, ItemNum_ManfPartNumOpt.Checked, _
                                                       TaxableTaxCodeCmb.Text, NonTaxableTaxCodeCmb.Text, _
                                                       PurchaseCOGSAccountTypeLbl.Text, SalesIncomeAccountTypeLbl.Text, _
                                                       InventoryAssetAccountTypeLbl.Text, InventoryAccountTypeLbl.Text, _
                                                       PoPrefixExcludeTxt.Text, CompanyType)
            ' Copies the saved names back into the labels and hides the combos, the reverse of the
            ' first press.
            CogsAccountNameLbl.Text = CogsAccountCmb.Text
            CogsAccountCmb.Visible = False
            CogsAccountNameLbl.Visible = True

            IncomeAccountNameLbl.Text = IncomeAccountCmb.Text
            IncomeAccountCmb.Visible = False
            IncomeAccountNameLbl.Visible = True

            AssetAccountNameLbl.Text = AssetAccountCmb.Text
            AssetAccountCmb.Visible = False
            AssetAccountNameLbl.Visible = True

            InventoryAccountNameLbl.Text = InventoryAccountCmb.Text
            InventoryAccountCmb.Visible = False
            InventoryAccountNameLbl.Visible = True

            If UseSalesTaxFlag = 1 Then
                TaxableTaxCodelbl.Text = TaxableTaxCodeCmb.Text
                TaxableTaxCodeCmb.Visible = False
                TaxableTaxCodelbl.Visible = True

                NonTaxableTaxCodeLbl.Text = NonTaxableTaxCodeCmb.Text
                NonTaxableTaxCodeCmb.Visible = False
                NonTaxableTaxCodeLbl.Visible = True
            End If

            QuickBooksTypeFrame.Enabled = False
            GroupBox1.Enabled = False

            PoPrefixExcludeTxt.ReadOnly = True
            PoPrefixExcludeTxt.BackColor = Color.White

        End If

    End Sub
    ''' <summary>
    ''' Opens a QBFC connection to the company file open in QuickBooks, begins a session, and
    ''' prepares a qbXML 2.0 request set in msgSetRequest. Each failure path shows a message and
    ''' ends the whole program with End, so callers never carry on without a session.
    ''' </summary>
    Public Sub OpenConnectionBeginSession()

        Dim QBFCSupportedVersionFound As Boolean
        Dim istrsuprtd As String
        Dim isuprtd As Long

        ' Reset first so the error handler knows whether EndSession is needed if BeginSession
        ' fails.
        booSessionBegun = False

        On Error GoTo ErrorHandler

        qbSessionManager = New QBSessionManager
        Call qbSessionManager.OpenConnection("", "Visual Inventory Control - QBFC")
        ' The empty file name and omDontCare mode use whichever company file QuickBooks already
        ' has open.
        Call qbSessionManager.BeginSession("", ENOpenMode.omDontCare)
        booSessionBegun = True

        ' Check the qbXML versions the QuickBooks Web Connector supports and use the highest version
        ' Note that QuickBooks always support all the qbXML versions of the previous releases

        QBFCSupportedVersionFound = False
        ' Scans the versions the session reports and stops at the first exact "2.0" string; other
        ' versions are ignored.
        For isuprtd = LBound(qbSessionManager.QBXMLVersionsForSession) To UBound(qbSessionManager.QBXMLVersionsForSession)
            istrsuprtd = qbSessionManager.QBXMLVersionsForSession(isuprtd)
            If istrsuprtd = "2.0" Then
                QBFCSupportedVersionFound = True
                ' We don't need to go make the MsgSetRequest object appropriate for each version of QBFC until
                ' we try to send an actual request. So, we don't need to use it here.
                msgSetRequest = qbSessionManager.CreateMsgSetRequest("US", 2, 0)
                Exit For
            End If
        Next
        ' Without 2.0 the program ends here with End, leaving the connection and session as they
        ' are.
        If Not QBFCSupportedVersionFound Then
            MsgBox("This program only runs against QuickBooks installations which support the 2.0 qbXML spec.  Your version of QuickBooks does not support qbXML 2.0")
            End
        End If

        Exit Sub

ErrorHandler:
        ' This is the code whose message says QuickBooks must be running with the company file
        ' open; only the connection is closed, since no session began.
        If Err.Number = &H80040416 Then 'QuickBooks error message
            MsgBox("You must have QuickBooks running with the company" & vbCrLf & "file open to use this program.")
            Call qbSessionManager.CloseConnection()
            End
        Else
            ' This is the code for the single user mode case described in the message.
            If Err.Number = &H80040422 Then 'QuickBooks error message
                MsgBox("This QuickBooks company file is open in single user mode and" & vbCrLf & _
                "another application is already accessing it.  Please exit the" & vbCrLf & _
                "other application and run this application again.")
                Call qbSessionManager.CloseConnection()
                End
            Else
                ' Any other error shows the HRESULT in decimal and hex before closing; EndSession
                ' runs only if booSessionBegun says the session started.
                MsgBox("HRESULT = " & CStr(Err.Number) & " (" & Hex(Err.Number) & ") " & vbCrLf & vbCrLf & Err.Description, _
                MsgBoxStyle.Critical, "Error in OpenConnectionBeginSession")
                If booSessionBegun = True Then
                    qbSessionManager.EndSession()
                End If
                qbSessionManager.CloseConnection()
                End
            End If
        End If
    End Sub
    ''' <summary>
    ''' Ends the session and closes the connection opened by OpenConnectionBeginSession; errors are
    ''' reported but not rethrown, so the caller carries on.
    ''' </summary>
    Public Sub EndSessionCloseConnection()
        On Error GoTo ErrorHandler
        If booSessionBegun = True Then
            qbSessionManager.EndSession()
            qbSessionManager.CloseConnection()
        End If
        Exit Sub
ErrorHandler:
        MsgBox("HRESULT = " & CStr(Err.Number) & " (" & Hex(Err.Number) & ") " & vbCrLf & vbCrLf & Err.Description, _
        MsgBoxStyle.Critical, "Error in EndSessionCloseConnection")
    End Sub

    ''' <summary>
    ''' Fills the read-mode labels and option buttons from the stored configuration when the form
    ''' opens.
    ''' </summary>
    Private Sub QuickBooksConfigFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim ConnectStringClass As New VIC.ConnectionStrings
        Dim CompanyType As Integer

        ' VB passes control properties and locals to ByRef parameters by copying the values back
        ' after the call, which is how the labels and CompanyType would get their stored values.
        ' The branches below rely on CompanyType coming back this way.
        Call ConnectStringClass.ReadQbConfigConfig(CogsAccountNameLbl.Text, COGSAccountNumLbl.Text, _
                                                   IncomeAccountNameLbl.Text, IncomeAccountNumLbl.Text, _
                                                   AssetAccountNameLbl.Text, AssetAccountNumlbl.Text, _
                                                   InventoryAccountNameLbl.Text, InventoryAccountNumLbl.Text, _
                                                   ItemNum_StockNumOpt.Checked, ItemNum_ManfPartNumOpt.Checked, _
                                                   TaxableTaxCodelbl.Text, NonTaxableTaxCodeLbl.Text, _
                                                   PurchaseCOGSAccountTypeLbl.Text, SalesIncomeAccountTypeLbl.Text, _
                                                   InventoryAssetAccountTypeLbl.Text, InventoryAccountTypeLbl.Text, _
                                                   PoPrefixExcludeTxt.Text, CompanyType)

        If UseSalesTaxFlag = 1 Then
            SalesTaxFrame.Visible = True
        Else
            SalesTaxFrame.Visible = False
        End If

        ' Each branch sets the edition option before the sales option, because checking
        ' QuickBooksPorOpt runs its handler, which checks the invoice option; the next line then
        ' sets the stored choice. For example, code 0 checks Pro, the handler checks invoice, and
        ' then sales receipt is checked. Sales order is enabled only for Enterprise codes 2 to 4.
        If CompanyType = 0 Then
            QuickBooksPorOpt.Checked = True
            VICSales_QBSalesReceiptOpt.Checked = True
            VICSales_QBSalesOrderOpt.Enabled = False
        End If
        If CompanyType = 1 Then
            QuickBooksPorOpt.Checked = True
            VICSales_QBInvoicetOpt.Checked = True
            VICSales_QBSalesOrderOpt.Enabled = False
        End If
        If CompanyType = 2 Then
            QuickBooksEnterpriseOpt.Checked = True
            VICSales_QBSalesReceiptOpt.Checked = True
            VICSales_QBSalesOrderOpt.Enabled = True
        End If
        If CompanyType = 3 Then
            QuickBooksEnterpriseOpt.Checked = True
            VICSales_QBInvoicetOpt.Checked = True
            VICSales_QBSalesOrderOpt.Enabled = True
        End If
        If CompanyType = 4 Then
            QuickBooksEnterpriseOpt.Checked = True
            VICSales_QBSalesOrderOpt.Checked = True
            VICSales_QBSalesOrderOpt.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' This keeps the type and number labels in step with the chosen account. It also runs when
    ''' Text is set in code. When no row matches, the previous type and number are left in place.
    ''' QuickBooks sends AccountNumber only for numbered accounts; one without shows no number.
    ''' </summary>
    Private Sub CogsAccountCmb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CogsAccountCmb.SelectedIndexChanged
        Dim SortString As String
        Dim istrFilter As String
        Dim dstAcctRows As DataRow()

        SortString = "Name"
        istrFilter = "Name = '" & Replace(CogsAccountCmb.Text, "'", "''") & "'"
        dstAcctRows = AccountDs.Tables("AccountRet").Select(istrFilter, SortString)
        If dstAcctRows.GetUpperBound(0) = -1 Then
            Exit Sub
        Else
            PurchaseCOGSAccountTypeLbl.Text = dstAcctRows(0).Item("AccountType")
            ' Appending "" turns a DBNull number into an empty string, so a matched account
            ' without a number clears the label rather than failing.
            COGSAccountNumLbl.Text = If(dstAcctRows(0).Table.Columns.Contains("AccountNumber"), dstAcctRows(0).Item("AccountNumber") & "", "")
        End If
    End Sub

    ''' <summary>
    ''' Same lookup as the COGS handler, filling the income account type and number labels; if no
    ''' row matches, the previous labels remain.
    ''' </summary>
    Private Sub IncomeAccountCmb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IncomeAccountCmb.SelectedIndexChanged
        Dim istrFilter As String
        Dim dstAcctRows As DataRow()
        Dim SortString As String

        SortString = "Name"
        istrFilter = "Name = '" & Replace(IncomeAccountCmb.Text, "'", "''") & "'"
        dstAcctRows = AccountDs.Tables("AccountRet").Select(istrFilter, SortString)
        If dstAcctRows.GetUpperBound(0) = -1 Then
            Exit Sub
        Else
            SalesIncomeAccountTypeLbl.Text = dstAcctRows(0).Item("AccountType")
            IncomeAccountNumLbl.Text = If(dstAcctRows(0).Table.Columns.Contains("AccountNumber"), dstAcctRows(0).Item("AccountNumber") & "", "")
        End If
    End Sub

    ''' <summary>
    ''' Same lookup for the asset account, filling its type and number labels.
    ''' </summary>
    Private Sub AssetAccountCmb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AssetAccountCmb.SelectedIndexChanged
        Dim istrFilter As String
        Dim dstAcctRows As DataRow()
        Dim SortString As String

        SortString = "Name"
        istrFilter = "Name = '" & Replace(AssetAccountCmb.Text, "'", "''") & "'"
        dstAcctRows = AccountDs.Tables("AccountRet").Select(istrFilter, SortString)
        If dstAcctRows.GetUpperBound(0) = -1 Then
            Exit Sub
        Else
            InventoryAssetAccountTypeLbl.Text = dstAcctRows(0).Item("AccountType")
            AssetAccountNumlbl.Text = If(dstAcctRows(0).Table.Columns.Contains("AccountNumber"), dstAcctRows(0).Item("AccountNumber") & "", "")
        End If
    End Sub

    ''' <summary>
    ''' Same lookup for the inventory account, filling its type and number labels.
    ''' </summary>
    Private Sub InventoryAccountCmb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InventoryAccountCmb.SelectedIndexChanged
        Dim istrFilter As String
        Dim dstAcctRows As DataRow()
        Dim SortString As String

        SortString = "Name"
        istrFilter = "Name = '" & Replace(InventoryAccountCmb.Text, "'", "''") & "'"
        dstAcctRows = AccountDs.Tables("AccountRet").Select(istrFilter, SortString)
        If dstAcctRows.GetUpperBound(0) = -1 Then
            Exit Sub
        Else
            InventoryAccountTypeLbl.Text = dstAcctRows(0).Item("AccountType")
            InventoryAccountNumLbl.Text = If(dstAcctRows(0).Table.Columns.Contains("AccountNumber"), dstAcctRows(0).Item("AccountNumber") & "", "")
        End If
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both checking and unchecking, so this also runs when Pro is turned
    ''' off. Each time, it forces the invoice option and disables sales order, so with Pro the sales
    ''' order option cannot be picked.
    ''' </summary>
    Private Sub QuickBooksPorOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuickBooksPorOpt.CheckedChanged
        VICSales_QBSalesOrderOpt.Enabled = False
        VICSales_QBInvoicetOpt.Checked = True
    End Sub

    ''' <summary>
    ''' Only enables sales order; it does not change the selected sales option, which may be the
    ''' invoice that the Pro handler set.
    ''' </summary>
    Private Sub QuickBooksEnterpriseOpt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuickBooksEnterpriseOpt.CheckedChanged
        VICSales_QBSalesOrderOpt.Enabled = True
    End Sub
End Class
