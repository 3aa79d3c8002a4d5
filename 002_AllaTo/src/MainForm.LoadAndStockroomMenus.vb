' Starts the main window and runs its stockroom and utility menu entries. On load it reads the
' workstation setup and configuration in a fixed order, copies the company record into shared
' globals, and asks for a user name and password when any user rights exist. Each time the window
' is activated, menus are shown or hidden from ProgramType and the feature flags, which
' Configuration can change. The menu handlers open their screens modally under a wait cursor,
' retry once with a new instance if showing fails, and dispose the screen afterward. CurrentUser
' and SystemBaseDir feed the status labels, which are refreshed after load, on activation and
' after Configuration.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the workstation setup (folders, connection strings, database type, language) and the
    ''' shared settings, loads the company information, then runs the password check once any user
    ''' has been given rights under Utilities, Passwords.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim connStrings As New AllaTo.PRIDANIA.ConnectionStrings
        Dim CompanyInfo As New AllaTo.PRIDANIA.CompanyInformation
        Dim Employees As New AllaTo.PRIDANIA.EmployeeInfo
        Dim CompanyDs As DataSet
        Dim PasswordsDs As DataSet
        Dim UserName As String
        Dim Answer As MsgBoxResult

        Me.Cursor = Cursors.WaitCursor
        GlobalStartDate = Now
        ' The short date pattern of the current culture is kept so the date label below, and any
        ' other user of ComputerDateFormat, show dates the way this computer does.
        ComputerDateFormat = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
        ' The old INI file sits in the Windows system folder, joined without a separator.
        WindowsSystemDir = GetSysDir() & "\"
        ' The setup is read before the upgrade check, and the configuration is read after it, so
        ' the configuration comes from the upgraded setup; missing folders are created last, once
        ' every folder path is known.
        connStrings.ReadSetup()
        connStrings.CheckNeedToUpgradeAndUpgradeToNewConfig()
        ' A first start has just written the client file, so it is read again.
        If NeedToCheckForFields Then connStrings.ReadSetup()
        connStrings.ReadConfig()
        connStrings.CreateMissingFolders()

        ' Rows(0) throws when the table has no rows, and the Catch below absorbs it.
        CompanyDs = CompanyInfo.GetInfo()
        Try
            ' Each global is overwritten only when its column is not DBNull, so a null column
            ' keeps whatever value the global already had. If a conversion fails partway, the
            ' fields assigned before it keep their new values.
            With CompanyDs.Tables("CompanyInfo").Rows(0)
                If Not IsDBNull(.Item("CompanyName")) Then CompanyName1 = .Item("CompanyName")
                If Not IsDBNull(.Item("StreetAddress")) Then CompanyStreet = .Item("StreetAddress")
                If Not IsDBNull(.Item("City")) Then CompanyCity = .Item("City")
                If Not IsDBNull(.Item("State")) Then CompanyState = .Item("State")
                If Not IsDBNull(.Item("Zip")) Then CompanyZip = .Item("Zip")
                If Not IsDBNull(.Item("Phone")) Then CompanyPhone = .Item("Phone")
                If Not IsDBNull(.Item("Fax")) Then CompanyFax = .Item("Fax")
                If Not IsDBNull(.Item("Logo")) Then CompanyLogo = .Item("Logo")
                If Not IsDBNull(.Item("POFooterMemo")) Then POFooterMemo = .Item("POFooterMemo")
                If Not IsDBNull(.Item("SalesFooterMemo")) Then SalesFooterMemo = .Item("SalesFooterMemo")
                If Not IsDBNull(.Item("EmailServer")) Then EmailServer = .Item("EmailServer")
                If Not IsDBNull(.Item("EmailSubject")) Then EmailPurchaseSubject = .Item("EmailSubject")
                If Not IsDBNull(.Item("EmailBody")) Then EmailPurchaseBody = .Item("EmailBody")
                If Not IsDBNull(.Item("UseAuthentication")) Then UseAuthenticationBol = .Item("UseAuthentication")
                If Not IsDBNull(.Item("UserAuthentication")) Then UserAuthenticationBol = .Item("UserAuthentication")
                If Not IsDBNull(.Item("SystemAuthentication")) Then SystemAuthenticationBol = .Item("SystemAuthentication")
                If Not IsDBNull(.Item("AuthenticationName")) Then AuthenticationName = .Item("AuthenticationName")
                If Not IsDBNull(.Item("AuthenticationPassword")) Then AuthenticationPassword = .Item("AuthenticationPassword")
            End With
        Catch ex As Exception
            ' No company record yet (new database): the fields stay empty until Configuration saves one.
        End Try
        Me.Cursor = Cursors.Default

        'Password check
        Try
            ' Any failure while reading the rights list is treated the same as an empty list, so
            ' the login prompt is skipped.
            PasswordsDs = Employees.GetRights1("%")
        Catch ex As Exception
            PasswordsDs = Nothing
        End Try
        ' The prompt runs only when the Passwords table came back with at least one row.
        If Not PasswordsDs Is Nothing AndAlso PasswordsDs.Tables("Passwords").Rows.Count > 0 Then
            ' LanguageFlag 1 gives Spanish prompts; every other value gives English.
            If LanguageFlag = 1 Then
                UserName = InputBox("Por favor, introduzca el nombre de usuario", "Nombre de usuario")
                GlobalPassword = InputBox("Por favor, introduzca la contraseña", "Contraseña para el usuario " & UserName)
            Else
                UserName = InputBox("Please Enter User Name", "User Name")
                GlobalPassword = InputBox("Please Enter Password", "Password For User " & UserName)
            End If
            ' When the password equals SP, ignoring case, no rights lookup is made, the user is
            ' accepted, and RightsDs is left as it was.
            If UCase(GlobalPassword) <> UCase(SP) Then
                ' RightsDs is shared, so the rights found here stay available to the rest of the
                ' program for this session.
                RightsDs = Employees.GetRights(UserName, GlobalPassword)
                ' No matching row means the name and password pair was rejected.
                If RightsDs.Tables("Passwords").Rows.Count = 0 Then
                    If LanguageFlag = 1 Then
                        Answer = MsgBox("Incorrecta contraseña", MsgBoxStyle.Exclamation, "Información Incorrecta")
                    Else
                        Answer = MsgBox("Incorrect User Name or Password", MsgBoxStyle.Exclamation, "No Action Taken")
                    End If
                    ' Close is queued with BeginInvoke so it runs after Load returns, instead of
                    ' closing the form while it is still being loaded.
                    Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
                    Exit Sub
                End If
            End If
            ' Both routes that reach here record the typed name, including the SP match that
            ' skipped the lookup.
            CurrentUser = UserName
        Else
            ' No user has rights of his own yet, so every screen opens with full rights.
            GlobalPassword = SP
            ' The Windows login name is shown as the user, because nobody was asked to log in.
            CurrentUser = Environment.UserName
        End If

        UserNameLbl.Text = CurrentUser
        DatabaseDirLbl.Text = SystemBaseDir
        DateLbl.Text = Format(Now, ComputerDateFormat)
        ' The Spanish label and logo appear only when LanguageFlag is 1.
        TorbeLixSpanishLabel1.Visible = (LanguageFlag = 1)
        TorbeLixLogo.Visible = (LanguageFlag = 1)

        ' A new or upgraded database still needs its tables and fields: Configuration checks them.
        If NeedToCheckForFields Then ConfigMnu_Click(ConfigMnu, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Shows the menus that the current settings turn on. Runs each time the window comes back to
    ''' the front, so a change made in Configuration shows at once.
    ''' </summary>
    Private Sub MainForm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' For example, "Inventory/Sales" gives SalesOn True and MRPOn False, which shows the sales
        ' and customer menus but hides assembly and work orders. "Inventory/Sales/MRP" turns on
        ' both groups. Any other text hides both.
        Dim SalesOn As Boolean = (ProgramType = "Inventory/Sales" Or ProgramType = "Inventory/Sales/MRP")
        Dim MRPOn As Boolean = (ProgramType = "Inventory/Sales/MRP")

        SalesMenu.Visible = SalesOn
        CustomerMnu.Visible = SalesOn
        ChangeLastSoNumMnu.Visible = SalesOn
        AssemblyMnu.Visible = MRPOn
        ' The traveler menu needs both MRP and its own flag; with MRPOn False it stays hidden even
        ' when WorkOrderTravelerFlag is 1.
        WorkOrderTravelerMnu.Visible = MRPOn And WorkOrderTravelerFlag = 1
        ChangeLastWOMnu.Visible = MRPOn
        ChangeAssyNumMnu.Visible = MRPOn
        ChangeBurdenCostMnu.Visible = MRPOn
        ' Every flag test compares with 1, so any other value, 0 included, hides the menu.
        ECOMnu.Visible = EcoControlFlag = 1
        ChangeLastEcoNumMnu.Visible = EcoControlFlag = 1
        ItemMasterMnu.Visible = ItemMasterFlag = 1
        QuotationMnu.Visible = QuotationScreenFlag = 1
        ChangeLastQuoteNumMnu.Visible = QuotationScreenFlag = 1
        ' Proposal entry also needs sales turned on, while the proposal reports and numbering
        ' menus depend only on ProposalScreenFlag.
        ProposalMnu.Visible = SalesOn And ProposalScreenFlag = 1
        ProposalReportsMnu.Visible = ProposalScreenFlag = 1
        ChangeLstProposalMnu.Visible = ProposalScreenFlag = 1
        RMAMainMenu.Visible = RMAScreenFlag = 1
        ChangeLastRMANumMnu.Visible = RMAScreenFlag = 1
        SpeedPurchaseMnu.Visible = SpeedPurchaseFlag = 1
        BackOrderMnu.Visible = BackOrderFlag = 1
        AddWarehouseMnu.Visible = MultiWarehouseFlag = 1
        WarehouseTransferMnu.Visible = MultiWarehouseFlag = 1
        ChangeDefaultWarehouseMnu.Visible = MultiWarehouseFlag = 1
        TransferSingle_MultiInventoryMnu.Visible = MultiWarehouseFlag = 1
        SerialNumbersMnu.Visible = SerializedInvFlag = 1
        SerialNumberConditionsMnu.Visible = SerialNumberConditionFlag = 1
        PendingOrdersMnu.Visible = WebShoppingCartFlag = 1
        ImportPendingOrdersMnu.Visible = WebShoppingCartFlag = 1
        ChangeLastCartNumMnu.Visible = WebShoppingCartFlag = 1
        ConFigQuickBooksMnu.Visible = QuickBooksFlag = 1
        QuickBooksExportPurchaseMnu.Visible = QuickBooksFlag = 1
        QuickBooksExportSalesMnu.Visible = QuickBooksFlag = 1
        SynchronizeVicPOMnu.Visible = QuickBooksFlag = 1
        SynchronizeVicSOMnu.Visible = QuickBooksFlag = 1

        ' The labels are refreshed here because Configuration or a login change may have changed
        ' the user or database folder while the window was in the background.
        UserNameLbl.Text = CurrentUser
        DatabaseDirLbl.Text = SystemBaseDir
    End Sub

    ''' <summary>
    ''' Opened from the menu and also from MainForm_Load when fields need checking. After the dialog
    ''' closes, the status labels are refreshed because Configuration can change SystemBaseDir.
    ''' </summary>
    Private Sub ConfigMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfigMnu.Click
        Dim TempForm As New ConfigFrm()
        Me.Cursor = Cursors.WaitCursor
        ' If ShowDialog throws, a new instance is created and shown once more; the exception from
        ' the first attempt is discarded.
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New ConfigFrm()
            TempForm.ShowDialog()
        End Try
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here; any
        ' error while disposing is ignored.
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
        UserNameLbl.Text = CurrentUser
        DatabaseDirLbl.Text = SystemBaseDir
    End Sub

    Private Sub StkRoomReqMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StkRoomReqMnu.Click
        ' Follows the same show, retry and dispose steps as ConfigMnu_Click, but leaves the status
        ' labels as they are.
        Dim TempForm As New BarcoderFrm()
        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New BarcoderFrm()
            TempForm.ShowDialog()
        End Try
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub AddReqnamesMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddReqnamesMnu.Click
        ' When FindIfWindowOpen returns True for this window title, the handler returns without
        ' opening a second copy or changing the cursor.
        If FindIfWindowOpen("Requisition Account Name") Then Exit Sub
        Dim TempForm As New ReqAccountFrm()
        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New ReqAccountFrm()
            TempForm.ShowDialog()
        End Try
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub AccountLabelsLabelRIGHT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AccountLabelsLabelRIGHT.Click
        ' Same modal steps as the other handlers; this label entry and the Crystal one below each
        ' open their own screen.
        Dim TempForm As New AccountBarcode()
        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New AccountBarcode()
            TempForm.ShowDialog()
        End Try
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub AccountLabelsCrystal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AccountLabelsCrystal.Click
        Dim TempForm As New AccountBarcodeCrystalFrm()
        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New AccountBarcodeCrystalFrm()
            TempForm.ShowDialog()
        End Try
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub InventoryReoprtMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InventoryReoprtMenu.Click
        ' Same modal steps; the cursor returns to default only after the report screen is closed
        ' and disposed.
        Dim TempForm As New PrintInventory()
        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New PrintInventory()
            TempForm.ShowDialog()
        End Try
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub RequisitionMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RequisitionMnu.Click
        Dim TempForm As New RequisitionFrm()
        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New RequisitionFrm()
            TempForm.ShowDialog()
        End Try
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Reachable only when BackOrderFlag is 1, because MainForm_Activated hides the menu otherwise.
    ''' </summary>
    Private Sub BackOrderMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackOrderMnu.Click
        Dim TempForm As New BackorderFrm()
        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New BackorderFrm()
            TempForm.ShowDialog()
        End Try
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub AddStockroomOrdersMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddStockroomOrdersMnu.Click
        Dim TempForm As New AddToStockroomOrdersFrm()
        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New AddToStockroomOrdersFrm()
            TempForm.ShowDialog()
        End Try
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub WarehouseTransferMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WarehouseTransferMnu.Click
        ' Reachable only when MultiWarehouseFlag is 1, which also shows the add warehouse and
        ' default warehouse menus.
        Dim TempForm As New MultiWarehouseTransferFrm()
        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New MultiWarehouseTransferFrm()
            TempForm.ShowDialog()
        End Try
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub UsageReportMnu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsageReportMnu.Click
        Dim TempForm As New UsageReportFrm()
        Me.Cursor = Cursors.WaitCursor
        Try
            TempForm.ShowDialog()
        Catch ex As Exception
            TempForm = New UsageReportFrm()
            TempForm.ShowDialog()
        End Try
        Try
            TempForm.Dispose()
            TempForm = Nothing
        Catch OtherEx As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Double-clicking the logo shows the version screen, the same as Utilities, Version.
    ''' </summary>
    Private Sub PictureBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.DoubleClick
        ' VersionMnu is passed as the sender, so the version handler runs as if its own menu entry
        ' had been clicked.
        VersionMnu_Click(VersionMnu, e)
    End Sub

End Class
