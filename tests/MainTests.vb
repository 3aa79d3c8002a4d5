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

    Private Sub AskedAtStart()
        Dim rights = New EmployeeInfo().GetRights("ann", "pw1").Tables("Passwords")
        Assert.Equal(1, rights.Rows.Count)
        Assert.True(CBool(rights.Rows(0)("UtilityChangeLastPoNum")))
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

    <Fact>
    Public Sub OwnerConnectionStringsAreTestedAndSaved()
        Dim owner = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & db.DbDir & "Wholesale.mdb"
        Dim ui = RunForm(New DbOwnerConnectionFrm, Sub(f)
                                                       Dim o = CType(f, DbOwnerConnectionFrm)
                                                       o.TestAndSaveCmd.PerformClick()
                                                       o.ConnStr1.Text = owner
                                                       o.TestAndSaveCmd.PerformClick()
                                                   End Sub)
        Assert.Empty(ui.Messages)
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
End Class
