Imports AllaTo
Imports AllaTo.PRIDANIA

''' <summary>AllaTo's start, Configuration and Utilities jobs, each through the program's own screens.</summary>
<Collection("ui")>
Public Class MainTests
    Implements IClassFixture(Of AllaToDb)

    Private ReadOnly db As AllaToDb
    Private ReadOnly cs As New ConnectionStrings

    Public Sub New(ByVal db As AllaToDb)
        Me.db = db
        db.Use()
    End Sub

    ''' <summary>Runs a screen; step plays the user on it once it shows, then the screen is closed.</summary>
    Friend Shared Function RunForm(ByVal form As Form, ByVal [step] As Action(Of Form)) As UiDriver
        Dim ui As New UiDriver
        ui.Run(form, Function(f)
                         If f IsNot form Then Return AllaToDb.Answer(f, False)
                         AllaToDb.Later(f, Sub()
                                               If [step] IsNot Nothing Then [step](f)
                                               If Not f.IsDisposed Then f.Close()
                                           End Sub)
                         Return True
                     End Function)
        Return ui
    End Function

    ''' <summary>
    ''' Runs Configuration; step plays the user on it. The system password asked for is answered with password,
    ''' the screens it then opens go to answer (True once dealt with); message boxes are answered Yes.
    ''' </summary>
    Friend Shared Function OnConfig(ByVal password As String, ByVal [step] As Action(Of ConfigFrm), ByVal answer As Func(Of Form, Boolean)) As UiDriver
        Dim ui As New UiDriver With {.Reply = Function(text) DialogResult.Yes}
        Dim config As New ConfigFrm
        ui.Run(config, Function(f)
                           If f Is config Then
                               AllaToDb.Later(f, Sub()
                                                     [step](config)
                                                     If Not config.IsDisposed Then config.Close()
                                                 End Sub)
                           ElseIf TypeOf f Is SystemPasswordFrm Then
                               CType(f, SystemPasswordFrm).PasswordTxt.Text = password
                               CType(f, SystemPasswordFrm).OKCmd.PerformClick()
                           Else
                               Return answer(f)
                           End If
                           Return True
                       End Function)
        Return ui
    End Function

    ''' <summary>Double-clicks Configuration's import box, as the user opens the import tools.</summary>
    Friend Shared Sub DoubleClickImportBox(ByVal c As ConfigFrm)
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c.GroupBox2, {EventArgs.Empty})
    End Sub

    Friend Shared Function AllControls(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    <Fact>
    Public Sub FreshFolderStartsShowsUserAndFolderAndBuildsTables()
        Assert.Empty(db.Ui.Messages)
        Assert.Contains("Purchase Table = Created", AllaToDb.Report)
        Assert.True(File.Exists(db.DbDir & "Server_AllaTo.Config"))
        Assert.False(Directory.Exists(Path.Combine(Application.StartupPath, "C:")))
        Assert.Contains("<add key=""NeedToUpgrade"" value=""False"" />", File.ReadAllText(db.DbDir & "Server_AllaTo.Config"))
        ' The next start goes straight to the main window, which shows the user and the database folder.
        Dim shown As String = Nothing
        Dim ui As New UiDriver
        ui.Run(New MainForm, Function(f)
                                 Dim m = CType(f, MainForm)
                                 shown = m.UserNameLbl.Text & "|" & m.DatabaseDirLbl.Text
                                 f.Close()
                                 Return True
                             End Function)
        Assert.Equal(Environment.UserName & "|" & db.DbDir, shown)
        Assert.Empty(ui.Messages)
        Assert.Equal(0, New LastNumInfo().GetLastPONum())
    End Sub

    <Fact>
    Public Sub FirstStartMakesTheFoldersAndTheBlankPicture()
        ' The picture, barcode picture and label data folders that the settings name, and the database folder's Import.
        For Each folder In {GlobalS.SystemImageDir, GlobalS.SystemBarcodeImageDir, GlobalS.ClientLabelImportDir, db.DbDir & "Import/"}
            Assert.True(Directory.Exists(folder), folder)
        Next
        Using blank As New Drawing.Bitmap(db.DbDir & "Images/SCRATCH1" & GlobalS.PictureType)
            Assert.Equal(Drawing.Color.White.ToArgb(), blank.GetPixel(50, 50).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub EveryMenuItemOpensItsScreen()
        ' Exit closes the program; no file gives the next two items a Click handler.
        Dim skip = {"ExitMnu", "VendorReportMnu", "ImportPendingOrdersMnu"}
        Dim items = GetType(MainForm).GetProperties(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Where(Function(x) x.PropertyType Is GetType(MenuItem) AndAlso Not skip.Contains(x.Name)).ToList()
        Dim opened As New Dictionary(Of String, String)
        Dim faults As New List(Of String)
        Dim handled As New HashSet(Of Form)
        Dim current As String = Nothing
        Dim onFault As Threading.ThreadExceptionEventHandler = Sub(s, e) faults.Add(current & ": " & e.Exception.ToString())
        Dim ui As New UiDriver With {.Reply = Function(text) DialogResult.No}
        Dim started = False
        Dim barcoder = GlobalS.BarcoderType
        AddHandler Application.ThreadException, onFault
        Try
            ui.Run(New MainForm, Function(f)
                                     If TypeOf f Is MainForm Then
                                         If started Then Return False
                                         started = True
                                         AllaToDb.Later(f, Sub()
                                                               For Each p In items
                                                                   Dim item = CType(p.GetValue(f), MenuItem)
                                                                   If item.MenuItems.Count > 0 Then Continue For
                                                                   ' Upload Remote Data opens its screen for this barcoder only.
                                                                   GlobalS.BarcoderType = If(p.Name = "UploadRemoteDataMnu", "Symbol P360", barcoder)
                                                                   current = p.Name
                                                                   opened(current) = ""
                                                                   Try
                                                                       item.PerformClick()
                                                                   Catch ex As Exception
                                                                       faults.Add(current & ": " & ex.ToString())
                                                                   End Try
                                                                   ' Screens shown without waiting.
                                                                   For Each o In Application.OpenForms.Cast(Of Form).Where(Function(x) x IsNot f).ToList()
                                                                       opened(current) &= o.GetType().Name & " "
                                                                       o.Close()
                                                                       If Not o.IsDisposed Then o.Dispose()
                                                                   Next
                                                                   ' Under Mono a dialog that failed to show leaves the next one unable to end.
                                                                   If faults.Count > 0 Then Exit For
                                                               Next
                                                               f.Close()
                                                           End Sub)
                                         Return True
                                     End If
                                     ' Dialogs: the one on top first (a screen that opens another as it shows waits for it).
                                     If Application.OpenForms.Cast(Of Form).Last(Function(o) o.Visible AndAlso Not o.IsDisposed AndAlso Not handled.Contains(o)) IsNot f Then Return False
                                     handled.Add(f)
                                     opened(current) &= f.GetType().Name & " "
                                     If TypeOf f Is SystemPasswordFrm Then
                                         CType(f, SystemPasswordFrm).PasswordTxt.Text = GlobalS.SP
                                         CType(f, SystemPasswordFrm).OKCmd.PerformClick()
                                     Else
                                         AllaToDb.Later(f, Sub() f.Close())
                                     End If
                                     Return True
                                 End Function, 60)
        Finally
            RemoveHandler Application.ThreadException, onFault
            GlobalS.BarcoderType = barcoder
        End Try
        Assert.True(faults.Count = 0, String.Join(Environment.NewLine, faults))
        Dim nothingOpened = opened.Where(Function(kv) kv.Value = "").Select(Function(kv) kv.Key)
        Assert.True(Not nothingOpened.Any(), "nothing opened: " & String.Join(", ", nothingOpened))
        Assert.Contains("ChangePasswordFrm", opened("PasswordMnu"))
    End Sub

    ''' <summary>The user's QuickBooks company file with a chart of accounts, as the README shows it, named as QuickBooks' open file.</summary>
    Friend Shared Sub UseCompanyFile(ByVal folder As String)
        Dim company = Path.Combine(folder, "company.xml")
        File.WriteAllText(company, "<QBCompany><AccountRet><Name>Cost of Goods Sold</Name><AccountType>CostOfGoodsSold</AccountType></AccountRet>" &
                          "<AccountRet><Name>Sales</Name><AccountType>Income</AccountType></AccountRet>" &
                          "<AccountRet><Name>Inventory Asset</Name><AccountType>OtherCurrentAsset</AccountType></AccountRet></QBCompany>")
        Environment.SetEnvironmentVariable("ALLATO_QBFILE", company)
    End Sub

    <Fact>
    Public Sub QuickBooksSettingsAreSavedAndReadBack()
        UseCompanyFile(db.Root)
        Dim listed As String = Nothing
        RunForm(New QuickBooksConfigFrm, Sub(f)
                                             Dim q = CType(f, QuickBooksConfigFrm)
                                             q.ReadQBAccountNumsCmd.PerformClick()
                                             listed = String.Join(",", q.CogsAccountCmb.Items.Cast(Of Object))
                                             q.CogsAccountCmb.SelectedItem = "Cost of Goods Sold"
                                             q.IncomeAccountCmb.SelectedItem = "Sales"
                                             q.AssetAccountCmb.SelectedItem = "Inventory Asset"
                                             q.InventoryAccountCmb.SelectedItem = "Inventory Asset"
                                             q.ItemNum_ManfPartNumOpt.Checked = True
                                             q.QuickBooksEnterpriseOpt.Checked = True
                                             q.VICSales_QBSalesOrderOpt.Checked = True
                                             q.PoPrefixExcludeTxt.Text = "X-"
                                             q.ReadQBAccountNumsCmd.PerformClick()
                                         End Sub)
        Dim shown As String = Nothing
        RunForm(New QuickBooksConfigFrm, Sub(f)
                                             Dim q = CType(f, QuickBooksConfigFrm)
                                             shown = String.Join("|", q.CogsAccountNameLbl.Text, q.PurchaseCOGSAccountTypeLbl.Text, q.IncomeAccountNameLbl.Text,
                                                                 q.InventoryAccountNameLbl.Text, q.ItemNum_ManfPartNumOpt.Checked, q.VICSales_QBSalesOrderOpt.Checked, q.PoPrefixExcludeTxt.Text)
                                         End Sub)
        Assert.Equal(",Cost of Goods Sold,Sales,Inventory Asset", listed)
        Assert.Equal("Cost of Goods Sold|CostOfGoodsSold|Sales|Inventory Asset|True|True|X-", shown)
    End Sub

    <Fact>
    Public Sub QuickBooksAccountsChosenAreSavedWithTheirOwnNumbers()
        Dim company = Path.Combine(db.Root, "numbered.xml")
        File.WriteAllText(company, "<QBCompany><AccountRet><Name>Cost of Goods Sold</Name><AccountType>CostOfGoodsSold</AccountType><AccountNumber>5000</AccountNumber></AccountRet>" &
                          "<AccountRet><Name>Sales</Name><AccountType>Income</AccountType><AccountNumber>4000</AccountNumber></AccountRet>" &
                          "<AccountRet><Name>Inventory Asset</Name><AccountType>OtherCurrentAsset</AccountType><AccountNumber>1200</AccountNumber></AccountRet></QBCompany>")
        Environment.SetEnvironmentVariable("ALLATO_QBFILE", company)
        RunForm(New QuickBooksConfigFrm, Sub(f)
                                             Dim q = CType(f, QuickBooksConfigFrm)
                                             q.ReadQBAccountNumsCmd.PerformClick()
                                             q.CogsAccountCmb.SelectedItem = "Cost of Goods Sold"
                                             q.IncomeAccountCmb.SelectedItem = "Sales"
                                             q.AssetAccountCmb.SelectedItem = "Inventory Asset"
                                             q.InventoryAccountCmb.SelectedItem = "Inventory Asset"
                                             q.ItemNum_StockNumOpt.Checked = True
                                             q.ReadQBAccountNumsCmd.PerformClick()
                                         End Sub)
        Dim shown As String = Nothing
        RunForm(New QuickBooksConfigFrm, Sub(f)
                                             Dim q = CType(f, QuickBooksConfigFrm)
                                             shown = String.Join("|", q.COGSAccountNumLbl.Text, q.IncomeAccountNumLbl.Text, q.AssetAccountNumlbl.Text, q.InventoryAccountNumLbl.Text)
                                         End Sub)
        Assert.Equal("5000|4000|1200|1200", shown)
    End Sub

    <Fact>
    Public Sub ImportFromConfigurationAddsTheSuppliers()
        Dim import = GlobalS.SystemBaseDir & "Import/"
        Using c As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & import & "Import2.mdb")
            c.Open()
            Using cmd = c.CreateCommand()
                cmd.CommandText = "CREATE TABLE Sheet1 (AutoNumber INTEGER PRIMARY KEY, Name TEXT, Address TEXT, City TEXT, State TEXT, ZipCode TEXT, Phone TEXT, Fax TEXT, Email TEXT);" &
                    "INSERT INTO Sheet1 (Name, Address, City, State, ZipCode, Phone, Fax, Email) VALUES ('NORTH, VALVE CO', '1 Main St', 'DENVER', 'CO', '80201', '3035550100', NULL, 'sales@north.test')"
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Dim ui = OnConfig("import", AddressOf DoubleClickImportBox,
                          Function(f)
                              If TypeOf f IsNot ImportFrm Then Return False
                              AllaToDb.Later(f, Sub()
                                                    CType(f, ImportFrm).ImportSupplierCmd.PerformClick()
                                                    f.Close()
                                                End Sub)
                              Return True
                          End Function)
        Assert.Equal({"Import Suppliers ?", "Import Complete"}, ui.Messages)
        Assert.True(New VendorInfo().CheckForDupSupplierName("North Valve Co"))
    End Sub

    <Fact>
    Public Sub FAA8130DefaultsAreSavedFromConfigurationAndReadBack()
        Dim ui = OnConfig(GlobalS.SP, Sub(c)
                                          c.EnableFAA8130Chk.Checked = True
                                          AllaToDb.Press(c.EditFAA8130DefaultsCmd)
                                      End Sub,
                          Function(f)
                              Dim d = TryCast(f, FAA8130DefaultsFrm)
                              If d Is Nothing Then Return False
                              AllaToDb.Later(f, Sub()
                                                    d.Field1Txt.Text = "FAA Repair Station"
                                                    d.TrackingNumChk.Checked = True
                                                    d.Field9Txt.Text = "Overhauled"
                                                    d.Field21Txt.Text = "Returned to service"
                                                    d.SaveCmd.PerformClick()
                                                End Sub)
                              Return True
                          End Function)
        Assert.Empty(ui.Messages)
        Dim field1 As String = Nothing, field9 As String = Nothing, field21 As String = Nothing, tracking As Boolean
        cs.ReadWorkOrderTravelerFAA8130Defaults(field1, tracking, field9, field21)
        Assert.Equal("FAA Repair Station|True|Overhauled|Returned to service", String.Join("|", field1, tracking, field9, field21))
    End Sub

    <Fact>
    Public Sub SqlImportIsOnlyForTheSqlVersion()
        Dim ui = OnConfig("sql", AddressOf DoubleClickImportBox, Function(f) False)
        Assert.Equal({"This is only Available for the SQL Server Version"}, ui.Messages)
    End Sub

    <Fact>
    Public Sub UserRightsAreSetAskedAtStartAndDeleted()
        Call New EmployeeInfo().AddEmployee("ann", "ANN", "")
        Dim shown As String = ""
        Dim pui = RunForm(New ChangePasswordFrm, Sub(f)
                                           Dim p = CType(f, ChangePasswordFrm)
                                           p.AddCmd.PerformClick()
                                           p.UserNameCmb.SelectedItem = "ann"
                                           p.UserPasswordTxt.Text = "pw1"
                                           p.ECOSignOffPasswordTxt.Text = "so1"
                                           p.SelectAllCmd.PerformClick()
                                           p.AddCmd.PerformClick()
                                           shown = p.AddCmd.Text & "|" & p.UserNameCmb.Text & "|" & p.UserNameCmb.Items.Count
                                       End Sub)
        Assert.Equal("Add|ann|1", shown & String.Join(";", pui.Messages))
        Try
            AskedAtStart()
        Finally
            Call New EmployeeInfo().DeleteRights("ann")
            GlobalS.GlobalPassword = GlobalS.SP
        End Try
        Assert.Equal(0, New EmployeeInfo().GetRights1("%").Tables("Passwords").Rows.Count)
    End Sub

    <Fact>
    Public Sub SpanishAddOfAUserWithRightsIsRefused()
        Call New EmployeeInfo().AddEmployee("bea", "BEA", "")
        Dim shown As String = ""
        GlobalS.LanguageFlag = 1
        Try
            Dim pui = RunForm(New ChangePasswordFrm, Sub(f)
                                                         Dim p = CType(f, ChangePasswordFrm)
                                                         p.AddCmd.PerformClick()
                                                         p.UserNameCmb.SelectedItem = "bea"
                                                         p.UserPasswordTxt.Text = "pw1"
                                                         p.AddCmd.PerformClick()
                                                         p.AddCmd.PerformClick()
                                                         p.UserNameCmb.SelectedIndex = -1
                                                         p.UserNameCmb.SelectedItem = "bea"
                                                         shown = p.AddCmd.Text & "|" & p.UtilityFrame.Enabled
                                                     End Sub)
            Assert.Equal("Añadir|False|Este usuario ya tiene derechos", shown & "|" & String.Join(";", pui.Messages))
        Finally
            GlobalS.LanguageFlag = 0
            Call New EmployeeInfo().DeleteRights("bea")
            Call New EmployeeInfo().DeleteEmployee("bea")
            GlobalS.GlobalPassword = GlobalS.SP
        End Try
    End Sub

    Private Sub AskedAtStart()
        Dim rights = New EmployeeInfo().GetRights("ann", "pw1").Tables("Passwords")
        Assert.Equal(1, rights.Rows.Count)
        Assert.True(CBool(rights.Rows(0)("UtilityChangeLastPoNum")))
        ' A wrong password is told and ends the program.
        Dim wrong As New UiDriver
        wrong.Run(New MainForm, Function(f)
                                    If TypeOf f Is MainForm Then Return False
                                    f.Controls.OfType(Of TextBox).Single().Text = If(f.Text = "User Name", "ann", "pw2")
                                    CType(f.AcceptButton, Button).PerformClick()
                                    Return True
                                End Function)
        Assert.Equal({"Incorrect User Name or Password"}, wrong.Messages)
        ' With rights set, the start asks for the user and the password.
        Dim asked As New List(Of String)
        Dim ui As New UiDriver
        ui.Run(New MainForm, Function(f)
                                 If TypeOf f Is MainForm Then
                                     If Application.OpenForms.Cast(Of Form).Count(Function(o) o.Visible) > 1 Then Return False
                                     f.Close()
                                     Return True
                                 End If
                                 asked.Add(f.Text)
                                 f.Controls.OfType(Of TextBox).Single().Text = If(asked.Count = 1, "ann", "pw1")
                                 CType(f.AcceptButton, Button).PerformClick()
                                 Return True
                             End Function)
        Assert.Equal({"User Name", "Password For User ann"}, asked)
        Assert.Empty(ui.Messages)
        Assert.Equal("ann", GlobalS.CurrentUser)
    End Sub

    <Theory>
    <InlineData("ChangeLstPOFrm", "PoNumTxt", "GetAndIncrementLastPONum")>
    <InlineData("ChangeLstSOFrm", "SoNumTxt", "GetAndIncrementLastLastSONum")>
    <InlineData("ChangeLstQuoteFrm", "QuoteNumTxt", "GetAndIncrementLastQuoteNum")>
    <InlineData("ChangeLstProposalFrm", "SoNumTxt", "GetAndIncrementLastProposalNum")>
    <InlineData("ChangeLstWOFrm", "LastWONumberTxt", "GetAndIncrementLastWorkOrderNum")>
    <InlineData("ChangeLstECOFrm", "EcoNumTxt", "GetAndIncrementLastECONum")>
    <InlineData("ChangeLstRMAFrm", "RMANumTxt", "GetAndIncrementLastRMANum")>
    <InlineData("ChangeLstSNFrm", "StockNumTxt", "GetAndIncrementLastStockNum")>
    <InlineData("ChangeLstCartOrderFrm", "CartOrderNumTxt", "GetLastCartOrderNum")>
    Public Sub LastNumberIsWhereTheNextOrderTakesIt(ByVal formName As String, ByVal box As String, ByVal nextNum As String)
        Dim form = CType(Activator.CreateInstance(GetType(MainForm).Assembly.GetType("AllaTo." & formName), True), Form)
        Dim ui = RunForm(form, Sub(f)
                                   Dim t = CType(CallByName(f, box, CallType.Get), TextBox)
                                   t.Text = "4711"
                                   CType(CallByName(f, "SaveCmd", CallType.Get), Button).PerformClick()
                               End Sub)
        Assert.Empty(ui.Messages)
        Dim expected = If(nextNum.StartsWith("GetAndIncrement"), 4712, 4711)
        Assert.Equal(expected, CInt(CallByName(New LastNumInfo, nextNum, CallType.Method)))
    End Sub

    <Theory>
    <InlineData("ChangeLstPOFrm", "PoNumTxt")>
    <InlineData("ChangeLstSOFrm", "SoNumTxt")>
    <InlineData("ChangeLstQuoteFrm", "QuoteNumTxt")>
    <InlineData("ChangeLstProposalFrm", "SoNumTxt")>
    <InlineData("ChangeLstWOFrm", "LastWONumberTxt")>
    <InlineData("ChangeLstECOFrm", "EcoNumTxt")>
    <InlineData("ChangeLstRMAFrm", "RMANumTxt")>
    <InlineData("ChangeLstSNFrm", "StockNumTxt")>
    <InlineData("ChangeLstCartOrderFrm", "CartOrderNumTxt")>
    Public Sub LastNumberPastTheIntegerRangeIsRefused(ByVal formName As String, ByVal box As String)
        Dim form = CType(Activator.CreateInstance(GetType(MainForm).Assembly.GetType("AllaTo." & formName), True), Form)
        Dim ui = RunForm(form, Sub(f)
                                   CType(CallByName(f, box, CallType.Get), TextBox).Text = "3000000000"
                                   CType(CallByName(f, "SaveCmd", CallType.Get), Button).PerformClick()
                               End Sub)
        Assert.Single(ui.Messages)
    End Sub

    <Fact>
    Public Sub OwnerConnectionStringsAreEditedTestedSavedAndReadBack()
        Dim owner = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & db.DbDir & "Wholesale.mdb;User ID=Admin;Password="
        Dim shown As New List(Of String)
        Dim onOwner = Function(ByVal [step] As Action(Of DbOwnerConnectionFrm)) _
            OnConfig(GlobalS.SP, Sub(c) AllaToDb.Press(c.DbOwnerConnectionStringsCmd),
                     Function(f)
                         If TypeOf f IsNot DbOwnerConnectionFrm Then Return False
                         AllaToDb.Later(f, Sub()
                                               [step](CType(f, DbOwnerConnectionFrm))
                                               f.Close()
                                           End Sub)
                         Return True
                     End Function)
        ' Edit opens the strings; a string that names another database is refused.
        Dim ui = onOwner(Sub(o)
                             shown.Add(o.TestAndSaveCmd.Text)
                             o.TestAndSaveCmd.PerformClick()
                             shown.Add(o.TestAndSaveCmd.Text & "|" & o.ConnStr1.ReadOnly)
                             o.ConnStr1.Text = owner.Replace("Wholesale.mdb", "Other.mdb")
                             o.TestAndSaveCmd.PerformClick()
                             o.ConnStr1.Text = owner
                             o.TestAndSaveCmd.PerformClick()
                             shown.Add(o.TestAndSaveCmd.Text & "|" & o.ConnStr1.ReadOnly)
                         End Sub)
        Assert.Equal({"Edit", "Test and Save|False", "Edit|True"}, shown)
        Assert.Equal({"String MUST Contain WHOLESALE.MDB or VICDB1.MDB"}, ui.Messages)
        ' The next time the screen opens it shows the saved string.
        onOwner(Sub(o) shown.Add(o.ConnStr1.Text))
        Assert.Equal(owner, shown.Last())
        Assert.Equal(owner, cs.ReadAccessDBOwnerConnectionStrings()(1))
    End Sub

    <Fact>
    Public Sub DefaultWarehouseIsChosenAndReadBack()
        Call New WareHouseInfo().AddWarehouse("WH2", "North")
        GlobalS.MultiWarehouseFlag = 1
        Dim ui = RunForm(New ChangeDefaultWarehouse, Sub(f)
                                                     Dim w = CType(f, ChangeDefaultWarehouse)
                                                     w.WarehouseCmb.SelectedIndex = 0
                                                     w.ChangeCmd.PerformClick()
                                                 End Sub)
        Assert.Equal({"Are you Sure"}, ui.Messages)
        GlobalS.CurrentUserWarehouse = ""
        cs.ReadSetup()
        GlobalS.MultiWarehouseFlag = 0
        Assert.Equal("WH2", GlobalS.CurrentUserWarehouse)
    End Sub

    <Fact>
    Public Sub DefaultShippingIsSavedAndReadBack()
        RunForm(New DefaultShippingInfoFrm, Sub(f)
                                                CType(f, DefaultShippingInfoFrm).ShippingCompanyTxt.Text = "Fast Freight"
                                                CType(f, DefaultShippingInfoFrm).ShippingCostTxt.Text = "12.5"
                                            End Sub)
        GlobalS.DefaultShippingCompany = ""
        cs.ReadConfig()
        Assert.Equal("Fast Freight", GlobalS.DefaultShippingCompany)
        Assert.Equal(12.5, CDbl(GlobalS.DefaultShippingCost))
    End Sub

    <Fact>
    Public Sub TrackingNumberShowsAgainAfterPickUp()
        Dim shown As Boolean
        RunForm(New DefaultShippingInfoFrm, Sub(f)
                                                Dim d = CType(f, DefaultShippingInfoFrm)
                                                d.ShipViaCmb.SelectedItem = "Pick-up"
                                                d.ShipViaCmb.SelectedItem = "UPS"
                                                shown = d.TrackingNumTxt.Visible
                                            End Sub)
        Assert.True(shown)
    End Sub

    <Fact>
    Public Sub AlternatingBackColorIsSavedAndReadBack()
        Dim chosen As String = Nothing
        RunForm(New AlternatingBackColorFrm, Sub(f)
                                                 Dim a = CType(f, AlternatingBackColorFrm)
                                                 chosen = a.TextBox5.Text
                                                 GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(a.TextBox5, {EventArgs.Empty})
                                                 a.SetCurrentColorCmd.PerformClick()
                                             End Sub)
        GlobalS.CurrentAlternatingBackColor = ""
        cs.ReadSetup()
        Assert.Equal(chosen, GlobalS.CurrentAlternatingBackColor)
    End Sub

    <Fact>
    Public Sub BurdenCostIsSavedAndReadBack()
        RunForm(New BurdenCostFrm, Sub(f)
                                       CType(f, BurdenCostFrm).LaborBurdenCostTxt.Text = "7.25"
                                       CType(f, BurdenCostFrm).SaveCmd.PerformClick()
                                   End Sub)
        Dim shown As String = Nothing
        RunForm(New BurdenCostFrm, Sub(f) shown = CType(f, BurdenCostFrm).LaborBurdenCostTxt.Text)
        Assert.Equal(7.25, CDbl(shown))
    End Sub
End Class

''' <summary>Configuration's options on a folder of their own (they change what the other screens show).</summary>
<Collection("ui")>
Public Class MainConfigTests
    Implements IClassFixture(Of AllaToDb)

    Private ReadOnly cs As New ConnectionStrings

    Public Sub New(ByVal db As AllaToDb)
        db.Use()
    End Sub

    <Fact>
    Public Sub EveryConfigurationOptionIsSavedAndReadBackAtTheNextStart()
        Dim boxes As New Dictionary(Of String, Boolean)
        MainTests.RunForm(New ConfigFrm, Sub(f)
                                   Dim c = CType(f, ConfigFrm)
                                   For Each b In MainTests.AllControls(c).OfType(Of CheckBox)()
                                       b.Checked = Not b.Checked
                                   Next
                                   For Each b In MainTests.AllControls(c).OfType(Of CheckBox)()
                                       boxes(b.Name) = b.Checked
                                   Next
                                   c.CompanyNameTxt.Text = "Acme"
                                   c.TxtField1LabelTxt.Text = "Colour"
                                   c.InvSalesOpt.Checked = True
                                   AllaToDb.Press(c.SaveCmd)
                               End Sub)
        ' The next start reads the settings back.
        GlobalS.QuotationScreenFlag = 0
        GlobalS.GlobalTextField1Title = ""
        cs.ReadSetup()
        cs.ReadConfig()
        Assert.Equal(1, CInt(GlobalS.QuotationScreenFlag))
        Assert.Equal("Colour", GlobalS.GlobalTextField1Title)
        Assert.Equal("Inventory/Sales", GlobalS.ProgramType)
        Dim wrong As New List(Of String)
        MainTests.RunForm(New ConfigFrm, Sub(f)
                                   For Each b In MainTests.AllControls(f).OfType(Of CheckBox)()
                                       If b.Checked <> boxes(b.Name) Then wrong.Add(b.Name)
                                   Next
                                   Assert.Equal("Acme", CType(f, ConfigFrm).CompanyNameTxt.Text)
                               End Sub)
        Assert.True(wrong.Count = 0, String.Join(",", wrong))
    End Sub

    <Fact>
    Public Sub PercentagePriceIsSavedAndReadBackAtTheNextStart()
        MainTests.RunForm(New ConfigFrm, Sub(f)
                                   Dim c = CType(f, ConfigFrm)
                                   AllaToDb.Press(c.EditCustomFields)
                                   c.PrecentagePrice1Txt.Text = "15"
                                   AllaToDb.Press(c.EditCustomFields)
                               End Sub)
        GlobalS.PrecentagePrice1 = 0
        cs.ReadConfig()
        Assert.Equal(0.15, GlobalS.PrecentagePrice1, 4)
    End Sub

    ''' <summary>Shows the warehouse list as Check Stock's "View All Warehouses" does (a dialog); step reads it.</summary>
    Private Shared Function ShowWarehouseList(ByVal [step] As Action(Of DisplayAllWarehousesFrm)) As UiDriver
        Dim ui As New UiDriver
        Dim host As New Form
        ui.Run(host, Function(f)
                         If f Is host Then
                             AllaToDb.Later(f, Sub()
                                                   Call New DisplayAllWarehousesFrm().ShowDialog()
                                                   host.Close()
                                               End Sub)
                             Return True
                         End If
                         Dim d = TryCast(f, DisplayAllWarehousesFrm)
                         If d Is Nothing Then Return False
                         AllaToDb.Later(f, Sub()
                                               If [step] IsNot Nothing Then [step](d)
                                               If Not d.IsDisposed Then d.Close()
                                           End Sub)
                         Return True
                     End Function)
        Return ui
    End Function

    <Fact>
    Public Sub WarehouseListAsksForAWarehouseThenShowsEachOne()
        GlobalS.GlobalStockNum = "WL-1"
        Dim ui = ShowWarehouseList(Nothing)
        Assert.Equal({"Must Add a Warehouse First" & vbCr & "Select Inventory then Add Warehouse"}, ui.Messages)
        ' Inventory, Add Warehouse; then a part with stock there.
        MainTests.RunForm(New MultiWarehouseFrm, Sub(f)
                                                     Dim w = CType(f, MultiWarehouseFrm)
                                                     w.AddCmd.PerformClick()
                                                     w.NumTxt.Text = "7"
                                                     w.NameTxt.Text = "Dock"
                                                     w.AddCmd.PerformClick()
                                                 End Sub)
        Exec("Wholesale.mdb", "INSERT INTO Inventory (StockNum, [7QtyInStock], [7BinLocation]) VALUES ('WL-1', 5, 'B7')")
        Dim shown As New List(Of String)
        ui = ShowWarehouseList(Sub(d)
                                   For Each r As DataRow In CType(d.DBGrid1.DataSource, DataTable).Rows
                                       shown.Add(r("WarehouseNum") & ":" & r("QtyInStock") & ":" & r("BinLocation"))
                                   Next
                               End Sub)
        Assert.Empty(ui.Messages)
        Assert.Equal({"7:5:B7"}, shown)
    End Sub

End Class

''' <summary>SQL Server chosen in Configuration on a fresh folder.</summary>
<Collection("ui")>
Public Class MainSqlTests
    Implements IClassFixture(Of AllaToSqlDb)

    Private ReadOnly db As AllaToSqlDb

    Public Sub New(ByVal db As AllaToSqlDb)
        Me.db = db
        db.Use()
    End Sub

    <Fact>
    Public Sub SqlIsChosenAndItsTablesBuilt()
        Assert.Equal({"Connection Strings Saved"}, db.Ui.Messages)
        Assert.Contains("Purchase Table = Created", AllaToDb.Report)
        GlobalS.SystemDatabaseType = ""
        Call New ConnectionStrings().ReadSetup()
        Assert.Equal("SQL", GlobalS.SystemDatabaseType)
        Assert.Contains("Wholesale_Sql", GlobalS.ConnectionString1)
        Call New LastNumInfo().UpdateLastPONum(31)
        Assert.Equal(31, New LastNumInfo().GetLastPONum())
        Assert.True(File.Exists(db.Root & "/sql/wholesale_sql.db"))
    End Sub

    <Fact>
    Public Sub SqlExportWritesEachTableIntoTheImportFolder()
        Call New LastNumInfo().UpdateLastPONum(42)
        Dim ui = MainTests.OnConfig("sql", AddressOf MainTests.DoubleClickImportBox,
                                    Function(f)
                                        Dim q = TryCast(f, SQLImportFrm)
                                        If q Is Nothing Then Return False
                                        AllaToDb.Later(f, Sub()
                                                              q.ExportWholesaleXMlCmd.PerformClick()
                                                              f.Close()
                                                          End Sub)
                                        Return True
                                    End Function)
        Assert.Empty(ui.Messages)
        Assert.Contains("<LastPoNum>42</LastPoNum>", File.ReadAllText(db.DbDir & "Import/Wholesale_Sql.LastPo.xml"))
    End Sub
End Class

''' <summary>SQL Server chosen on a fresh folder of its own; the import replaces its data.</summary>
<Collection("ui")>
Public Class MainSqlImportTests
    Implements IClassFixture(Of AllaToSqlDb)

    Private ReadOnly db As AllaToSqlDb

    Public Sub New(ByVal db As AllaToSqlDb)
        Me.db = db
        db.Use()
    End Sub

    <Fact>
    Public Sub SqlImportCopiesTheAccessDataIntoTheSqlDatabases()
        ' The Access tables, saved as XML files in the database folder's Import folder.
        File.WriteAllText(GlobalS.SystemBaseDir & "Import/WarehouseNames.xml",
                          "<NewDataSet><WarehouseNames><WareHouseNum>7</WareHouseNum><WareHouseName>Dock</WareHouseName></WarehouseNames></NewDataSet>")
        Call New LastNumInfo().UpdateLastPONum(31)
        Dim shown As String = Nothing
        Dim ui = MainTests.OnConfig("sql", AddressOf MainTests.DoubleClickImportBox,
                                    Function(f)
                                        Dim q = TryCast(f, SQLImportFrm)
                                        If q Is Nothing Then Return False
                                        AllaToDb.Later(f, Sub()
                                                              q.ImportDataCmd.PerformClick()
                                                              q.ImportWholesaleXMLCmd.PerformClick()
                                                              shown = q.TableNamelbl.Text
                                                              f.Close()
                                                          End Sub)
                                        Return True
                                    End Function)
        Assert.Equal({"Are you Sure you want to Enable Import Functions", "Caution This will OVERWRITE All Data"}, ui.Messages)
        Assert.Equal("ALL DONE", shown)
        Dim names = New WareHouseInfo().LoadWarehouseDataset().Tables("WarehouseNames").Rows.Cast(Of DataRow)
        Assert.Equal({"7|Dock"}, names.Select(Function(r) r("WareHouseNum") & "|" & r("WareHouseName")))
        ' Tables that have no file are left empty.
        Assert.Equal(0, New LastNumInfo().GetLastPONum())
    End Sub

    <Fact>
    Public Sub SqlImportKeepsTheNumbersThatTheExportWrote()
        File.WriteAllText(GlobalS.SystemBaseDir & "Import/WarehouseNames.xml",
                          "<NewDataSet><WarehouseNames><AutoNumber>5</AutoNumber><WareHouseNum>7</WareHouseNum><WareHouseName>Dock</WareHouseName></WarehouseNames></NewDataSet>")
        MainTests.OnConfig("sql", AddressOf MainTests.DoubleClickImportBox,
                           Function(f)
                               Dim q = TryCast(f, SQLImportFrm)
                               If q Is Nothing Then Return False
                               AllaToDb.Later(f, Sub()
                                                     q.ImportDataCmd.PerformClick()
                                                     q.ImportWholesaleXMLCmd.PerformClick()
                                                     f.Close()
                                                 End Sub)
                               Return True
                           End Function)
        Dim names = New WareHouseInfo().LoadWarehouseDataset().Tables("WarehouseNames").Rows.Cast(Of DataRow)
        Assert.Equal({"5|7|Dock"}, names.Select(Function(r) r("AutoNumber") & "|" & r("WareHouseNum") & "|" & r("WareHouseName")))
    End Sub

    ''' <summary>Customer is a table of Wholesale and of PendingOrdersDownload: an export and import keeps each one's rows.</summary>
    <Fact>
    Public Sub SqlExportAndImportKeepEachDatabasesOwnRowsOfASharedTableName()
        Dim sql = Function(file As String, text As String)
                      Using c As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & db.Root & "/sql/" & file)
                          c.Open()
                          Using cmd = c.CreateCommand()
                              cmd.CommandText = text
                              Return Convert.ToString(cmd.ExecuteScalar())
                          End Using
                      End Using
                  End Function
        sql("wholesale_sql.db", "INSERT INTO Customer (CustomerName) VALUES ('Shop Buyer')")
        sql("pendingordersdownload_sql.db", "INSERT INTO Customer (CustomerName) VALUES ('Web Buyer')")
        Try
            MainTests.OnConfig("sql", AddressOf MainTests.DoubleClickImportBox,
                               Function(f)
                                   Dim q = TryCast(f, SQLImportFrm)
                                   If q Is Nothing Then Return False
                                   AllaToDb.Later(f, Sub()
                                                         q.ExportWholesaleXMlCmd.PerformClick()
                                                         q.ImportDataCmd.PerformClick()
                                                         q.ImportWholesaleXMLCmd.PerformClick()
                                                         f.Close()
                                                     End Sub)
                                   Return True
                               End Function)
        Finally
            For Each x In Directory.GetFiles(GlobalS.SystemBaseDir & "Import/", "*.xml")
                File.Delete(x)
            Next
        End Try
        Assert.Equal("Shop Buyer|Web Buyer", sql("wholesale_sql.db", "SELECT group_concat(CustomerName) FROM Customer") & "|" &
                     sql("pendingordersdownload_sql.db", "SELECT group_concat(CustomerName) FROM Customer"))
    End Sub
End Class
