Imports AllaTo
Imports AllaTo.PRIDANIA

''' <summary>The screens that MainForm's menus and the other screens open, each as its caller opens it.</summary>
<Collection("ui")>
Public Class ScreenTests
    Implements IClassFixture(Of AllaToDb)

    Private ReadOnly db As AllaToDb

    Public Sub New(ByVal db As AllaToDb)
        Me.db = db
        db.Use()
    End Sub


    Private Shared Sub CloseAll()
        For Each o In Application.OpenForms.Cast(Of Form).ToList()
            o.Close()
        Next
    End Sub

    ''' <summary>
    ''' Starts MainForm, clicks the menu item and plays step on the screen of type T once it shows; then everything
    ''' is closed. Other forms go to answers. Faults of the screen or the step fail the test.
    ''' </summary>
    Private Function OnMenu(Of T As Form)(ByVal menu As Func(Of MainForm, MenuItem), ByVal [step] As Action(Of T), ByVal ParamArray answers As Func(Of Form, Boolean)()) As UiDriver
        Dim ui As New UiDriver With {.Reply = Function(text) If(text.Contains("Must Be Open"), DialogResult.OK, DialogResult.Yes)}
        Dim errors As New List(Of Exception)
        Dim started = False, shown = False, clicked = False
        ui.Run(New MainForm, Function(f)
                                 If TypeOf f Is MainForm Then
                                     If started Then Return False
                                     started = True
                                     AllaToDb.Later(f, Sub()
                                                           Try
                                                               menu(CType(f, MainForm)).PerformClick()
                                                           Catch ex As Exception
                                                               errors.Add(ex)
                                                           End Try
                                                           clicked = True
                                                           If Not Application.OpenForms.OfType(Of T).Any() Then CloseAll()
                                                       End Sub)
                                     Return True
                                 End If
                                 If TypeOf f Is T AndAlso Not shown Then
                                     shown = True
                                     OnTop(f, Sub()
                                                           Try
                                                               [step](CType(f, T))
                                                           Catch ex As Exception
                                                               errors.Add(ex)
                                                           Finally
                                                               If Not f.IsDisposed Then f.Close()
                                                               If clicked Then CloseAll()
                                                           End Try
                                                       End Sub)
                                     Return True
                                 End If
                                 Return answers.Any(Function(a) a(f))
                             End Function, 60)
        If errors.Count > 0 Then Throw New Exception(GetType(T).Name & " failed", errors(0))
        Assert.True(shown, GetType(T).Name & " did not show")
        Return ui
    End Function

    ''' <summary>Runs step once f is the topmost form (a dialog that f opens itself is dealt with first).</summary>
    Private Shared Sub OnTop(ByVal f As Form, ByVal [step] As Action)
        AllaToDb.Later(f, Sub()
                              If UiDriver.OnTop(f) Then
                                  [step]()
                                  Return
                              End If
                              Dim t As New Timer With {.Interval = 100}
                              AddHandler t.Tick, Sub()
                                                     t.Dispose()
                                                     OnTop(f, [step])
                                                 End Sub
                              t.Start()
                          End Sub)
    End Sub

    ''' <summary>Plays step on the first form of type T that shows.</summary>
    Private Shared Function Answer(Of T As Form)(ByVal [step] As Action(Of T)) As Func(Of Form, Boolean)
        Return Function(f)
                   If Not TypeOf f Is T Then Return False
                   AllaToDb.Later(f, Sub() [step](CType(f, T)))
                   Return True
               End Function
    End Function

    Private Shared Function Items(ByVal list As ListControl) As String
        If TypeOf list Is ListBox Then Return String.Join(",", CType(list, ListBox).Items.Cast(Of Object).Select(Function(o) list.GetItemText(o)))
        Return String.Join(",", CType(list, ComboBox).Items.Cast(Of Object).Select(Function(o) list.GetItemText(o)))
    End Function

    ''' <summary>Adds A1 and B1, renames B1 to B2 and deletes A1 through the two-step Add/Edit buttons; returns the list.</summary>
    Private Shared Function AddEditDelete(ByVal list As ListBox, ByVal box As TextBox, ByVal add As Button, ByVal edit As Button, ByVal del As Button) As String
        For Each name In {"A1", "B1"}
            add.PerformClick()
            box.Text = name
            add.PerformClick()
        Next
        list.SelectedIndex = list.FindStringExact("B1")
        edit.PerformClick()
        box.Text = "B2"
        edit.PerformClick()
        list.SelectedIndex = list.FindStringExact("A1")
        del.PerformClick()
        Return Items(list)
    End Function

    ''' <summary>The same for the number-and-name lists (warehouses, requisition accounts).</summary>
    Private Shared Function AddEditDelete(ByVal list As ListBox, ByVal num As TextBox, ByVal name As TextBox, ByVal add As Button, ByVal edit As Button, ByVal del As Button) As String
        For Each n In {"A1", "B1"}
            add.PerformClick()
            num.Text = n
            name.Text = n & " name"
            add.PerformClick()
        Next
        list.SelectedIndex = list.FindString("B1")
        edit.PerformClick()
        name.Text = "B2 name"
        edit.PerformClick()
        list.SelectedIndex = list.FindString("A1")
        del.PerformClick()
        Return Items(list)
    End Function

    <Fact>
    Public Sub SimpleListsAreAddedEditedAndDeleted()
        Exec("Wholesale.mdb", "DELETE FROM CostCodes", "DELETE FROM Units", "DELETE FROM ShippingAccount", "DELETE FROM ProcessSignoff",
             "DELETE FROM WarehouseNames", "DELETE FROM ReqAccount", "DELETE FROM Supplier")
        Dim shown As New List(Of String)
        OnMenu(Of CostCodesFrm)(Function(m) m.CostCodesMnu, Sub(f) shown.Add(AddEditDelete(f.ItemLst, f.ItemTxt, f.AddCmd, f.EditCmd, f.DelCmd)))
        OnMenu(Of UnitFrm)(Function(m) m.ViewEnterUnitsMnu, Sub(f) shown.Add(AddEditDelete(f.ItemLst, f.ItemTxt, f.AddCmd, f.EditCmd, f.DelCmd)))
        OnMenu(Of ShippingAccountFrm)(Function(m) m.ShippingAccountNumMnu, Sub(f) shown.Add(AddEditDelete(f.ItemLst, f.ItemTxt, f.AddCmd, f.EditCmd, f.DelCmd)))
        OnMenu(Of ProcessSignoffFrm)(Function(m) m.AddEditProcessSignoffMnu, Sub(f) shown.Add(AddEditDelete(f.ItemLst, f.ItemTxt, f.AddCmd, f.EditCmd, f.DelCmd)))
        OnMenu(Of MultiWarehouseFrm)(Function(m) m.AddWarehouseMnu, Sub(f) shown.Add(AddEditDelete(f.ItemLst, f.NumTxt, f.NameTxt, f.AddCmd, f.EditCmd, f.DelCmd)))
        OnMenu(Of ReqAccountFrm)(Function(m) m.AddReqnamesMnu, Sub(f) shown.Add(AddEditDelete(f.ItemLst, f.NumTxt, f.NameTxt, f.AddCmd, f.EditCmd, f.DelCmd)))
        OnMenu(Of SupplierFrm)(Function(m) m.ScanSupplierMnu, Sub(f) shown.Add(AddEditDelete(f.SupplierLst, f.FieldTxt1, f.AddCmd, f.EditCmd, f.DelCmd)))
        Assert.Equal({"B2", "B2", "B2", "B2", "B1  -  B2 name", "B1  -  B2 name", "B2"}, shown)
        Assert.Equal("B2", Scalar("Wholesale.mdb", "SELECT CostCode FROM CostCodes"))
        Assert.Equal("B2", Scalar("Wholesale.mdb", "SELECT SupplierName FROM Supplier"))
    End Sub

    <Fact>
    Public Sub SupplierWithAnUnderscoreIsAddedAndDeletedAlone()
        Exec("Wholesale.mdb", "DELETE FROM Supplier")
        Dim shown As New List(Of String)
        Dim ui = OnMenu(Of SupplierFrm)(Function(m) m.ScanSupplierMnu,
                                        Sub(f)
                                            For Each name In {"ABC", "A_C"}
                                                f.AddCmd.PerformClick()
                                                f.FieldTxt1.Text = name
                                                f.AddCmd.PerformClick()
                                            Next
                                            shown.Add(Items(f.SupplierLst))
                                            f.SupplierLst.SelectedIndex = f.SupplierLst.FindStringExact("A_C")
                                            f.DelCmd.PerformClick()
                                            shown.Add(Items(f.SupplierLst))
                                        End Sub)
        Assert.Equal({"A_C,ABC", "ABC"}, shown)
        Assert.Equal({"Delete Supplier A_C ?"}, ui.Messages)
    End Sub

    <Fact>
    Public Sub SystemPasswordOpensChangePasswordOnlyWhenRight()
        Dim opened = 0
        Dim change = Answer(Of ChangePasswordFrm)(Sub(c)
                                                      opened += 1
                                                      c.Close()
                                                  End Sub)
        Dim ui = OnMenu(Of SystemPasswordFrm)(Function(m) m.PasswordMnu, Sub(p)
                                                                            p.PasswordTxt.Text = "wrong"
                                                                            p.OKCmd.PerformClick()
                                                                        End Sub)
        Assert.Equal({"Incorrect System Password"}, ui.Messages)
        ui = OnMenu(Of SystemPasswordFrm)(Function(m) m.PasswordMnu, Sub(p)
                                                                        p.PasswordTxt.Text = GlobalS.SP
                                                                        p.OKCmd.PerformClick()
                                                                    End Sub, change)
        Assert.Equal(1, opened)
    End Sub

    <Fact>
    Public Sub VersionShowsTitleVersionAndProgramType()
        Dim shown = ""
        OnMenu(Of VersionFrm)(Function(m) m.VersionMnu, Sub(f) shown = f.TitleLbl.Text & "|" & f.VersionLbl.Text & "|" & f.ProgramTypeLbl.Text)
        Assert.Equal("AllaTo|Version " & GetType(MainForm).Assembly.GetName().Version.ToString() & "|" & GlobalS.ProgramType, shown)
    End Sub
    Private Shared Function Rows(ByVal grid As DataGrid) As Integer
        If TypeOf grid.DataSource Is DataView Then Return CType(grid.DataSource, DataView).Count
        Return CType(grid.DataSource, DataTable).Rows.Count
    End Function

    ''' <summary>Parts R-1 (serialized, to reorder) and C-2; board ASSY1 takes 2 R-1.</summary>
    Private Sub AddParts()
        Exec("Wholesale.mdb", "DELETE FROM Inventory", "DELETE FROM SerialNumbers",
             "INSERT INTO Inventory (StockNum, ManfName, PartDescription, ManfPartNum, QtyInStock, ReorderQty, BinLocation, NeedToReorder, Serialized, NonInventory, NumberIssued, Category) VALUES ('R-1', 'Acme', 'Resistor', 'RC1', 10, 5, 'A1', 1, 1, 0, 0, 'Parts')",
             "INSERT INTO Inventory (StockNum, ManfName, PartDescription, ManfPartNum, QtyInStock, ReorderQty, BinLocation, NeedToReorder, Serialized, NonInventory, NumberIssued) VALUES ('C-2', 'Acme', 'Capacitor', 'CC2', 3, 0, 'B2', 0, 0, 0, 0)",
             "INSERT INTO SerialNumbers (StockNum, ManfPartNum, SerialNumber, PoNum, Issued) VALUES ('R-1', 'RC1', 'SN1', 'PO1', 0)",
             "INSERT INTO SerialNumbers (StockNum, ManfPartNum, SerialNumber, PoNum, Issued) VALUES ('R-1', 'RC1', 'SN2', 'PO1', 0)")
        Exec("Assembly.mdb", "DELETE FROM AssemblyName", "DELETE FROM AssemblyMaster",
             "INSERT INTO AssemblyMaster (ParentAssemblyNumber, ChildPartNum, ItemNumber, Quantity) VALUES ('ASSY1', 'R-1', 1, 2)")
        Call New AssemblyInfo().AddAssemblyName("ASSY1", "Board", "1", "A", "", "ann", 0, False)
    End Sub

    <Fact>
    Public Sub InventoryListViewsShowAndDeleteTheirRecords()
        AddParts()
        Exec("Wholesale.mdb", "DELETE FROM OrdersFromStockRoom",
             "INSERT INTO OrdersFromStockRoom (UserName, StockNum, ManfPartNum, Qty, DateRequested) VALUES ('ann', 'C-2', 'CC2', 4, '" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "')")
        Exec("WholesaleRequisitions.mdb", "DELETE FROM RequisitionInfo",
             "INSERT INTO RequisitionInfo (StockNum, ManfPartNum, AccountNumber, UserName, QtyReq, DateReq, AccountName) VALUES ('R-1', 'RC1', 'AC1', 'ann', 2, '" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "', 'Lab')")
        Dim shown As New List(Of String)
        Dim ui = OnMenu(Of StockroomOrdersFrm)(Function(m) m.ViewOrdersMnu, Sub(f)
                                                                               shown.Add("orders " & Rows(f.DBGrid1))
                                                                               f.DBGrid1.CurrentRowIndex = 0
                                                                               f.DelCmd.PerformClick()
                                                                               shown.Add("orders " & Rows(f.DBGrid1))
                                                                           End Sub)
        OnMenu(Of ViewRequisitionsFrm)(Function(m) m.ViewRequisitionInfoMnu, Sub(f)
                                                                                 f.SearchCmd.PerformClick()
                                                                                 shown.Add("requisitions " & Rows(f.DBGrid1))
                                                                             End Sub)
        OnMenu(Of PartsToReorderFrm)(Function(m) m.ViewPartsToReorderMnu, Sub(f) shown.Add("reorder " & String.Join(",", CType(f.DBGrid1.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("StockNum")))))
        OnMenu(Of SerialNumbersViewAllFrm)(Function(m) m.ViewAllSerialNumbersMnu, Sub(f)
                                                                                       f.StockNumLst.SelectedIndex = 0
                                                                                       shown.Add("serial " & Items(f.StockNumLst) & " " & Rows(f.DBGrid1))
                                                                                   End Sub)
        OnMenu(Of WhereUsedFrm)(Function(m) m.FindWhereUsedMnu, Sub(f)
                                                                    f.StockNumTxt.Text = "R-1"
                                                                    f.FindCmd.PerformClick()
                                                                    shown.Add("used " & Rows(f.DBGrid1))
                                                                End Sub)
        OnMenu(Of ViewQtyInWipFrm)(Function(m) m.ViewQtyInWipMnu, Sub(f)
                                                                      f.StockNumTxt.Text = "R-1"
                                                                      f.SearchCmd.PerformClick()
                                                                      shown.Add("wip " & Rows(f.DBGrid1))
                                                                  End Sub)
        Assert.Equal({"orders 1", "orders 0", "requisitions 1", "reorder R-1", "serial R-1 2", "used 1", "wip 0"}, shown)
        Assert.Equal({"Delete the selected order ?"}, ui.Messages)
    End Sub

    <Fact>
    Public Sub SalesAndWorkOrderReportViewsListTheirRecords()
        Dim today = "'" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "'"
        Exec("Wholesale.mdb", "DELETE FROM Sales", "DELETE FROM PackingList", "DELETE FROM Proposal",
             "INSERT INTO Sales (SalesOrderNum, CustomerName, SODate, StockNum, Qty, UnitPrice, TotalPrice, PurchaseUnitCost, GrossItemProfit) VALUES ('SO1', 'Cust', " & today & ", 'R-1', 1, 10, 10, 6, 4)",
             "INSERT INTO Sales (SalesOrderNum, CustomerName, SODate, StockNum, Qty, UnitPrice, TotalPrice, PurchaseUnitCost, GrossItemProfit) VALUES ('SO1', 'Cust', " & today & ", 'C-2', 2, 10, 20, 7.5, 5)",
             "INSERT INTO PackingList (SalesOrderNum, StockNum, BoxNum, ItemNum, DateShipped) VALUES ('SO1', 'R-1', 1, 1, " & today & ")",
             "INSERT INTO Proposal (SalesOrderNum, CustomerName, SODate, StockNum, Qty, UnitPrice, TotalPrice) VALUES ('P1', 'Cust', " & today & ", 'R-1', 1, 10, 10)")
        Exec("Assembly.mdb", "DELETE FROM WorkOrder", "DELETE FROM WorkOrderItems", "DELETE FROM RMA",
             "INSERT INTO WorkOrder (WorkOrderNum, WorkOrderName, WOClosed, WODateCreated) VALUES ('WO1', 'First', 0, " & today & ")",
             "INSERT INTO WorkOrderItems (WorkOrderNum, AssemblyNum, AssemblyName, ItemQty) VALUES ('WO1', 'ASSY1', 'Board', 2)",
             "INSERT INTO RMA (RMANum, RMAName, CustomerName, RMADateCreated, AssemblyNum, ItemQty) VALUES ('RMA1', 'Return', 'Cust', " & today & ", 'R-1', 1)")
        Exec("WholesaleRequisitions.mdb", "DELETE FROM ShoppingCartOrders",
             "INSERT INTO ShoppingCartOrders (CustomerOrderNum, CustomerName, ManfPartNum, Quantity, DateOrdered, Pending) VALUES ('CO1', 'Cust', 'RC1', 1, " & today & ", 0)")
        Dim shown As New List(Of String)
        OnMenu(Of GrossProfitFrm)(Function(m) m.GrossProfitMnu, Sub(f)
                                                                    f.WithInDateRangeOpt.Checked = True
                                                                    f.SearchCmd.PerformClick()
                                                                    shown.Add(Rows(f.DBGrid1) & " " & f.TotalLbl.Text)
                                                                End Sub)
        OnMenu(Of PackingListReportFrm)(Function(m) m.SalesWithPackingListMnu, Sub(f)
                                                                                   f.NumOpt.Checked = True
                                                                                   f.NumTxt.Text = "SO1"
                                                                                   f.SearchCmd.PerformClick()
                                                                                   shown.Add("packing " & Rows(f.DBGrid1))
                                                                               End Sub)
        OnMenu(Of WorkOrderReportFrm)(Function(m) m.WorkOrderReportMnu, Sub(f)
                                                                            f.OpenOpt.Checked = True
                                                                            f.SearchCmd.PerformClick()
                                                                            shown.Add("work orders " & Rows(f.DBGrid1))
                                                                        End Sub)
        Dim ui = OnMenu(Of PendingOrdersFrm)(Function(m) m.PendingOrdersMnu, Sub(f)
                                                                                 f.NotPendingOpt.Checked = True
                                                                                 f.SearchCmd.PerformClick()
                                                                                 f.DBGrid1.CurrentRowIndex = 0
                                                                                 f.MarkPendingCmd.PerformClick()
                                                                                 shown.Add("not pending " & Rows(f.DBGrid1))
                                                                                 f.PendingOpt.Checked = True
                                                                                 f.SearchCmd.PerformClick()
                                                                                 shown.Add("pending " & Rows(f.DBGrid1))
                                                                                 f.DBGrid1.CurrentRowIndex = 0
                                                                                 f.DelCmd.PerformClick()
                                                                                 shown.Add("pending " & Rows(f.DBGrid1))
                                                                             End Sub)
        OnMenu(Of ProposalReportFrm)(Function(m) m.ProposalReportsMnu, Sub(f) shown.Add(f.CriteriaLbl.Text & " " & Rows(f.DBGrid1)),
                                     Answer(Of ProposalReportCriteria)(Sub(c)
                                                                           c.Opt3.Checked = True
                                                                           c.SelectCmd.PerformClick()
                                                                       End Sub))
        OnMenu(Of RMAListViewFrm)(Function(m) m.RMAViewEnterMnu, Sub(f)
                                                                     shown.Add("rma " & Rows(f.DBGrid1))
                                                                     f.NewRMACmd.PerformClick()
                                                                     shown.Add("rma " & Rows(f.DBGrid1))
                                                                 End Sub, Answer(Of NewRMAFrm)(Sub(n) n.CancelCmd.PerformClick()))
        Assert.Equal({"2 Total Sales: 30.00     Total Gross Profit: 9.00", "packing 1", "work orders 1", "not pending 0", "pending 1", "pending 0", "All Proposal(s) 1", "rma 1", "rma 1"}, shown)
        Assert.Equal({"Delete the selected order ?"}, ui.Messages)
    End Sub

    ''' <summary>Answers VB's InputBox with text.</summary>
    Private Shared Function InputAnswer(ByVal text As String) As Func(Of Form, Boolean)
        Return Function(f)
                   If f.GetType() IsNot GetType(Form) OrElse Not f.Controls.OfType(Of TextBox).Any() Then Return False
                   AllaToDb.Later(f, Sub()
                                         f.Controls.OfType(Of TextBox).First().Text = text
                                         CType(f.AcceptButton, Button).PerformClick()
                                     End Sub)
                   Return True
               End Function
    End Function

    <Fact>
    Public Sub AssemblyScreensAndTemplatesAreKept()
        AddParts()
        Exec("Assembly.mdb", "DELETE FROM WorkOrderTemplate", "INSERT INTO WorkOrderTemplate (TemplateName, AssemblyNumber, AssemblyName, Qty, OffsetDays, IsPiecePart) VALUES ('T1', 'ASSY1', 'Board', 2, 0, 0)")
        Exec("Wholesale.mdb", "DELETE FROM ProcessSignoff", "DELETE FROM ProcessSignoffTemplate", "DELETE FROM SalesOrderTemplate",
             "INSERT INTO ProcessSignoff (ProcessSignoffName) VALUES ('Inspect')", "INSERT INTO ProcessSignoff (ProcessSignoffName) VALUES ('Test')")
        Dim shown As New List(Of String)
        Dim ui = OnMenu(Of AssemblyReleaseFrm)(Function(m) m.AssemblyReleaseMnu, Sub(f)
                                                                                     shown.Add("not released " & Rows(f.DBGrid1))
                                                                                     f.DBGrid1.CurrentRowIndex = 0
                                                                                     f.ReleaseCmd.PerformClick()
                                                                                     shown.Add("not released " & Rows(f.DBGrid1))
                                                                                     f.ReleasedOpt.Checked = True
                                                                                     shown.Add("released " & Rows(f.DBGrid1))
                                                                                     f.DBGrid1.CurrentRowIndex = 0
                                                                                     f.UnReleaseCmd.PerformClick()
                                                                                     shown.Add("released " & Rows(f.DBGrid1))
                                                                                 End Sub)
        OnMenu(Of ChangeAssemblyNameFrm)(Function(m) m.ChangeAssyNumMnu, Sub(f)
                                                                             f.AssyNumCmb.SelectedIndex = 0
                                                                             f.NewAssyNumTxt.Text = "ASSY2"
                                                                             f.NewAssyNameTxt.Text = "Board 2"
                                                                             f.ChangeCmd.PerformClick()
                                                                             shown.Add(Items(f.AssyNumCmb))
                                                                         End Sub)
        OnMenu(Of WorkOrderTemplateFrm)(Function(m) m.CreateEditAyyemblyTemplateMnu, Sub(f)
                                                                                         f.TemplateLst.SelectedIndex = 0
                                                                                         shown.Add("T1 " & Rows(f.DBGrid1))
                                                                                         f.RenameCmd.PerformClick()
                                                                                         shown.Add(Items(f.TemplateLst))
                                                                                         f.TemplateLst.SelectedIndex = 0
                                                                                         f.DelCmd.PerformClick()
                                                                                         shown.Add(Items(f.TemplateLst))
                                                                                     End Sub, InputAnswer("T2"))
        OnMenu(Of ProcessSignoffTemplateFrm)(Function(m) m.ViewEnterProcessSignoffTemplateMnu, Sub(f)
                                                                                                   f.SignoffLst.SetItemChecked(1, True)
                                                                                                   f.SignoffLst.SetItemChecked(0, True)
                                                                                                   f.TemplateNameTxt.Text = "PT1"
                                                                                                   f.NewCmd.PerformClick()
                                                                                                   f.TemplateLst.SelectedIndex = 0
                                                                                                   shown.Add(Items(f.TemplateLst) & ":" & Items(f.StepLst))
                                                                                                   f.DelCmd.PerformClick()
                                                                                                   shown.Add(Items(f.TemplateLst))
                                                                                               End Sub)
        OnMenu(Of SalesOrderTemplateFrm)(Function(m) m.SalesOrderTemplateMnu, Sub(f)
                                                                                  f.NewCmd.PerformClick()
                                                                                  f.StockNumTxt.Text = "R-1"
                                                                                  f.QtyTxt.Text = "2"
                                                                                  f.PriceTxt.Text = "3.5"
                                                                                  f.AddItemCmd.PerformClick()
                                                                                  shown.Add(Items(f.TemplateLst) & " " & Rows(f.DBGrid1))
                                                                                  f.DBGrid1.CurrentRowIndex = 0
                                                                                  f.DelItemCmd.PerformClick()
                                                                                  shown.Add("items " & Rows(f.DBGrid1))
                                                                              End Sub,
                                         Answer(Of NewSalesOrderTemplateFrm)(Sub(n)
                                                                                 n.TemplateNumTxt.Text = "ST1"
                                                                                 n.TemplateNameTxt.Text = "Kit"
                                                                                 n.CreateCmd.PerformClick()
                                                                             End Sub))
        OnMenu(Of WorkOrderTravelerFooterFrm)(Function(m) m.WorkOrderFooterMnu, Sub(f)
                                                                                    f.FooterRTxt.Text = "Signed off by QA"
                                                                                    f.SaveCmd.PerformClick()
                                                                                End Sub)
        OnMenu(Of WorkOrderTravelerFooterFrm)(Function(m) m.WorkOrderFooterMnu, Sub(f) shown.Add(f.FooterRTxt.Text))
        Assert.Equal({"not released 1", "not released 0", "released 1", "released 0", "ASSY2", "T1 1", "T2", "", "PT1:Inspect,Test", "", "ST1 1", "items 0", "Signed off by QA"}, shown)
        Assert.Equal({"Release Assembly ASSY1 to Production ?", "Remove the Release of Assembly ASSY1 ?"}, ui.Messages)
        Assert.Equal("ASSY2", Scalar("Assembly.mdb", "SELECT ParentAssemblyNumber FROM AssemblyMaster"))
    End Sub

    <Fact>
    Public Sub QuickBooksExportSendsNewOrdersAndALaterSynchronizeFindsThem()
        Dim log = Path.Combine(db.Root, "qb.log")
        Environment.SetEnvironmentVariable("ALLATO_QBLOG", log)
        MainTests.UseCompanyFile(db.Root)
        OnMenu(Of QuickBooksConfigFrm)(Function(m) m.ConFigQuickBooksMnu, Sub(f)
                                                                          f.ReadQBAccountNumsCmd.PerformClick()
                                                                          f.CogsAccountCmb.SelectedItem = "Cost of Goods Sold"
                                                                          f.IncomeAccountCmb.SelectedItem = "Sales"
                                                                          f.AssetAccountCmb.SelectedItem = "Inventory Asset"
                                                                          f.InventoryAccountCmb.SelectedItem = "Inventory Asset"
                                                                          f.ItemNum_StockNumOpt.Checked = True
                                                                          f.QuickBooksEnterpriseOpt.Checked = True
                                                                          f.VICSales_QBSalesOrderOpt.Checked = True
                                                                          f.ReadQBAccountNumsCmd.PerformClick()
                                                                      End Sub)
        AddParts()
        Dim today = "'" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "'"
        Exec("Wholesale.mdb", "DELETE FROM Purchase", "DELETE FROM PoLastItemNum", "DELETE FROM Sales", "DELETE FROM SalesLastItemNum", "DELETE FROM Customer",
             "INSERT INTO Customer (CustomerName, ContactName, BillingAddressMemo) VALUES ('Cust', 'Bob', '1 Main St')",
             "INSERT INTO Purchase (PONum, SupplierName, PoDate, StockNum, ManfName, PartDescription, ManfPartNum, Qty, UnitCost, TotalCost, Terms, ShipVia, QBImportFlag) VALUES ('PO1', 'Acme', " & today & ", 'R-1', 'Acme', 'Resistor', 'RC1', 5, 2, 10, 'Net 30', 'UPS', 0)",
             "INSERT INTO PoLastItemNum (PoNum, LastItemNum, PoTotalCost, QBImportFlag1) VALUES ('PO1', 1, 10, 0)",
             "INSERT INTO Sales (SalesOrderNum, CustomerName, SODate, StockNum, PartDescription, ManfPartNum, Qty, UnitPrice, TotalPrice, PurchaseUnitCost, Terms, ShipVia, SalesPerson, QBImportFlag) VALUES ('SO1', 'Cust', " & today & ", 'R-1', 'Resistor', 'RC1', 1, 10, 10, 2, 'Net 30', 'UPS', 'Pat Lee', 0)",
             "INSERT INTO SalesLastItemNum (SalesOrderNum, LastItemNum, SalesOrderTotalCost, QBImportFlag1) VALUES ('SO1', 1, 10, 0)")
        Dim shown As New List(Of String)
        OnMenu(Of QuickBooksPurchaseExportFrm)(Function(m) m.QuickBooksExportPurchaseMnu, Sub(f)
                                                                                              shown.Add(Items(f.OrderLst))
                                                                                              f.ExportCmd.PerformClick()
                                                                                              shown.Add(Items(f.StatusLst) & "|" & f.InfoLbl.Text)
                                                                                          End Sub)
        Dim exportSales = Sub() OnMenu(Of QuickBooksSalesExportFrm)(Function(m) m.QuickBooksExportSalesMnu, Sub(f)
                                                                                                    shown.Add(Items(f.OrderLst))
                                                                                                    f.ExportCmd.PerformClick()
                                                                                                    shown.Add(Items(f.StatusLst) & "|" & f.InfoLbl.Text)
                                                                                                End Sub)
        exportSales()
        ' Each Quick Books session reads the company file afresh, as a later run does: the synchronize finds what the
        ' export wrote there.
        OnMenu(Of QuickBooksSynchronizeVICPOFrm)(Function(m) m.SynchronizeVicPOMnu, Sub(f)
                                                                                        f.OrderLst.SelectedIndex = 0
                                                                                        f.SynchronizeCmd.PerformClick()
                                                                                        shown.Add(Items(f.StatusLst))
                                                                                    End Sub)
        OnMenu(Of QuickBooksSynchronizeVICSOFrm)(Function(m) m.SynchronizeVicSOMnu, Sub(f)
                                                                                        f.OrderLst.SelectedIndex = 0
                                                                                        f.SynchronizeCmd.PerformClick()
                                                                                        shown.Add(Items(f.StatusLst))
                                                                                    End Sub)
        ' A later export of the same salesperson's order finds them in Quick Books: one employee and one sales rep.
        Exec("Wholesale.mdb", "INSERT INTO Sales (SalesOrderNum, CustomerName, SODate, StockNum, PartDescription, ManfPartNum, Qty, UnitPrice, TotalPrice, Terms, ShipVia, SalesPerson) SELECT 'SO2', CustomerName, SODate, StockNum, PartDescription, ManfPartNum, Qty, UnitPrice, TotalPrice, Terms, ShipVia, SalesPerson FROM Sales",
             "INSERT INTO SalesLastItemNum (SalesOrderNum, LastItemNum, SalesOrderTotalCost) VALUES ('SO2', 1, 10)",
             "UPDATE Sales SET DropShipItem = 1, DropShipAddress = 'Ann Lee" & vbCrLf & "Dock 2" & vbCrLf & "12 Pier Rd" & vbCrLf & "Unit 5" & vbCrLf & "Springfield" & vbCrLf & "USA' WHERE SalesOrderNum = 'SO2'")
        exportSales()
        Assert.Equal({"PO1", "P.O. # PO1 Exported|0 Purchase Order(s) to Export", "SO1", "S.O. # SO1 Exported|0 Sales Order(s) to Export", "P.O. # PO1 Synchronized", "S.O. # SO1 Synchronized",
                      "SO2", "S.O. # SO2 Exported|0 Sales Order(s) to Export"}, shown)
        Dim company As New Xml.XmlDocument
        company.Load(Environment.GetEnvironmentVariable("ALLATO_QBFILE"))
        Assert.Equal({1, 1}, {company.SelectNodes("/*/EmployeeRet[Name='Pat Lee']").Count, company.SelectNodes("/*/SalesRepRet").Count})
        Dim requests = File.ReadAllText(log)
        Assert.Contains("<PurchaseOrderAddRq", requests)
        Assert.Contains("<VendorAddRq", requests)
        Assert.Contains("PO1", requests)
        Assert.Matches("<COGSAccountRef>\s*<FullName>Cost of Goods Sold</FullName>", requests)
        Assert.Matches("<PurchaseOrderLineAdd>\s*<ItemRef>\s*<FullName>R-1</FullName>", requests)
        Assert.Matches("<SalesOrderLineAdd>\s*<ItemRef>\s*<FullName>R-1</FullName>", requests)
        ' SO2's drop-ship address has six lines: the first five are its ship address.
        Assert.Matches("<ShipAddress>\s*<Addr1>Ann Lee</Addr1>\s*<Addr2>Dock 2</Addr2>\s*<Addr3>12 Pier Rd</Addr3>\s*<Addr4>Unit 5</Addr4>\s*<Addr5>Springfield</Addr5>\s*</ShipAddress>", requests)
        Assert.Equal(1L, Scalar("Wholesale.mdb", "SELECT QBImportFlag1 FROM PoLastItemNum"))
        Assert.Equal(10L, Scalar("Wholesale.mdb", "SELECT QBImportFlag FROM Purchase"))
    End Sub

    ''' <summary>Types text into a box and presses Enter, as the search boxes expect.</summary>
    Private Shared Sub TypeEnter(ByVal box As TextBox, ByVal text As String)
        box.Text = text
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {New KeyPressEventArgs(ChrW(13))})
    End Sub

    <Fact>
    Public Sub StockLabelsArePrintedForTheItemsChosen()
        AddParts()
        Dim dat = GlobalS.ClientLabelImportDir & "InvLabel.dat"
        Dim comm = Path.Combine(db.Root, "zebra.out")
        Dim shown As New List(Of String)
        ' Configuration's label printer choice.
        GlobalS.LabelPrinterType = "Standard Printer"
        Call New ConnectionStrings().SaveSetup()
        Dim ui = OnMenu(Of PrintLabels1Frm)(Function(m) m.PrintInvLabels1Mnu, Sub(f)
                                                                                  TypeEnter(f.EnterTxt, "R")
                                                                                  f.SearchLst.SetSelected(0, True)
                                                                                  shown.Add(Items(f.SearchLst) & " " & f.NameLbl.Text)
                                                                                  f.PrintCmd.PerformClick()
                                                                              End Sub)
        Dim written = File.ReadAllText(dat).Trim()
        Assert.Equal("R-1,RC1,Resistor", written)
        Assert.Equal(1, ui.Messages.Count)
        Assert.StartsWith("To Print to a standard Printer requires a", ui.Messages(0))
        ' The Zebra printer on its serial port (here a file standing for the port).
        File.WriteAllText(comm, "")
        Environment.SetEnvironmentVariable("ALLATO_COMM3", comm)
        GlobalS.LabelPrinterType = "Zebra Barcode"
        GlobalS.ZebraCommPort = "3"
        Call New ConnectionStrings().SaveSetup()
        Try
            OnMenu(Of PrintLabels1Frm)(Function(m) m.PrintInvLabels1Mnu, Sub(f)
                                                                             f.ManfPartNumOpt.Checked = True
                                                                             TypeEnter(f.EnterTxt, "CC")
                                                                             f.SearchLst.SetSelected(0, True)
                                                                             f.PrintCmd.PerformClick()
                                                                         End Sub)
        Finally
            GlobalS.LabelPrinterType = "Standard Printer"
            Call New ConnectionStrings().SaveSetup()
        End Try
        Assert.Contains("^FDC-2^FS", File.ReadAllText(comm))
        Assert.Contains("^PQ1,0,0,N", File.ReadAllText(comm))
        ' Through the report window: three labels a row, each with the part's picture as the upload stores it.
        Dim picture = GlobalS.SystemImageDir & "R-1" & GlobalS.PictureType
        Using bmp As New Drawing.Bitmap(32, 24)
            bmp.Save(picture, Drawing.Imaging.ImageFormat.Jpeg)
        End Using
        GlobalS.SystemReportDir = ReportDir()
        Call New ConnectionStrings().SaveSetup()
        Dim printed = "", handed As Object = Nothing
        ui = OnMenu(Of PrintLabelsCrystalFrm)(Function(m) m.PrintInvLabelsCrystal, Sub(f)
                                                                                  TypeEnter(f.EnterTxt, "")
                                                                                  f.SearchLst.SetSelected(0, True)
                                                                                  f.SearchLst.SetSelected(1, True)
                                                                                  Dim before = Application.OpenForms.OfType(Of PrintPortrait).ToList()
                                                                                  f.PrintCmd.PerformClick()
                                                                                  Dim r = GlobalS.PrintDt.Rows(0)
                                                                                  printed = GlobalS.PrintReportName & ":" & GlobalS.PrintDt.Rows.Count & ":" & String.Join(",", {1, 2}.Select(Function(i) r("StockNum" & i) & "/" & r("ManfPartNum" & i) & "/" & r("BinLocation" & i)).OrderBy(Function(x) x))
                                                                                  handed = r("Picture" & {1, 2}.First(Function(i) r("StockNum" & i) = "R-1"))
                                                                                  shown.AddRange(Application.OpenForms.OfType(Of PrintPortrait).Except(before).Select(Function(p) p.GetType().Name))
                                                                              End Sub)
        Assert.Equal("CrystalInvLabel1.rpt:1:C-2/CC2/B2,R-1/RC1/A1", printed)
        Assert.Equal({"R-1 Resistor", "PrintPortrait"}, shown)
        Assert.Empty(ui.Messages)
        AssertHandedFile(handed, picture)
    End Sub
End Class
