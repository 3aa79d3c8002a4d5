Imports AllaTo
Imports AllaTo.PRIDANIA

''' <summary>
''' Assembly jobs from MainForm's menu: B.O.M.s (PartsListFrm), build orders, planning, E.C.O.s, operations and
''' their templates, WIP shortages and the assembly burden; then the multi-level B.O.M. explosion.
''' </summary>
<Collection("ui")>
Public Class AssemblyTests
    Implements IClassFixture(Of AllaToDb)

    Private ReadOnly db As AllaToDb
    Private ReadOnly faults As New List(Of String)

    Public Sub New(ByVal db As AllaToDb)
        Me.db = db
        db.Use()
        GlobalS.SystemReportDir = ReportDir()
        Call New ConnectionStrings().SaveSetup()
    End Sub

    ''' <summary>The rows of a query, cells joined by "/" and rows by ",".</summary>
    Private Function Rows(ByVal file As String, ByVal sql As String) As String
        Dim t = Query(file, sql)
        Return String.Join(",", t.Rows.Cast(Of DataRow).Select(Function(r) String.Join("/", r.ItemArray.Select(Function(x) Convert.ToString(x)))))
    End Function

    ''' <summary>Types text as the user does: the keys before the last, then the last key's KeyPress.</summary>
    Private Shared Sub Type(ByVal box As TextBoxBase, ByVal text As String)
        box.Text = text.Substring(0, text.Length - 1)
        box.SelectionStart = box.TextLength
        Dim e As New KeyPressEventArgs(text.Last())
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {e})
        If Not e.Handled AndAlso text.Last() <> vbCr Then box.Text = text
    End Sub

    Private Shared Sub DoubleClick(ByVal c As Control)
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Private Shared Function AllControls(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    Private Shared Function Listed(ByVal l As ListBox) As String
        Return String.Join(",", l.Items.Cast(Of Object).Select(Function(x) Text.RegularExpressions.Regex.Replace(l.GetItemText(x).Trim(), " +", " ")))
    End Function

    ''' <summary>Runs a step after this timer tick; a fault in it is recorded and fails the test.</summary>
    Private Sub Later(ByVal f As Form, ByVal [step] As Action)
        AllaToDb.Later(f, Sub()
                              Try
                                  [step]()
                              Catch ex As Exception
                                  faults.Add(ex.ToString())
                              End Try
                          End Sub)
    End Sub

    Private Function Answer(Of T As Form)(ByVal [step] As Action(Of T)) As Func(Of Form, Boolean)
        Return Function(f)
                   If Not TypeOf f Is T Then Return False
                   Later(f, Sub() [step](CType(f, T)))
                   Return True
               End Function
    End Function

    ''' <summary>
    ''' Starts MainForm, clicks the menu item, plays step on the form T that it opens, closes it and MainForm.
    ''' Message boxes are answered Yes (OK where they offer OK and Cancel); report viewers are closed.
    ''' </summary>
    Private Function OnMenu(Of T As Form)(ByVal menu As Func(Of MainForm, MenuItem), ByVal [step] As Action(Of T), ByVal ParamArray answers As Func(Of Form, Boolean)()) As UiDriver
        Dim ui As New UiDriver With {.Reply = Function(text) If(text.StartsWith("Ok to Apply") OrElse text.StartsWith("OK To Delete this Operation"), DialogResult.OK, DialogResult.Yes)}
        Dim started = False, done = False
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    Dim open = Application.OpenForms.Cast(Of Form).Where(Function(o) o.Visible).ToList()
                                    If done AndAlso open.Count = 1 AndAlso TypeOf open(0) Is MainForm Then open(0).Close()
                                End Sub
        closer.Start()
        Try
            ui.Run(New MainForm, Function(f)
                                     If TypeOf f Is MainForm Then
                                         If started Then Return False
                                         started = True
                                         Later(f, Sub() menu(CType(f, MainForm)).PerformClick())
                                         Return True
                                     End If
                                     If TypeOf f Is T Then
                                         Later(f, Sub()
                                                      Try
                                                          [step](CType(f, T))
                                                      Finally
                                                          done = True
                                                          For Each o In Application.OpenForms.Cast(Of Form).ToList()
                                                              AddHandler o.FormClosing, Sub(s, e) e.Cancel = False
                                                              o.Close()
                                                          Next
                                                      End Try
                                                  End Sub)
                                         Return True
                                     End If
                                     If TypeOf f Is PrintPortrait OrElse TypeOf f Is PrintLandscape Then
                                         Later(f, Sub() f.Close())
                                         Return True
                                     End If
                                     Return answers.Any(Function(a) a(f))
                                 End Function, 60)
        Finally
            closer.Dispose()
        End Try
        Assert.True(faults.Count = 0, String.Join(vbLf, faults))
        Return ui
    End Function

    ''' <summary>The report that the click shows: its name and, per row, the cells of the columns named.</summary>
    Private Shared Function Print(ByVal button As Button, ByVal ParamArray columns As String()) As String
        GlobalS.PrintReportName = ""
        button.PerformClick()
        If GlobalS.PrintReportName = "" Then Return ""
        Return GlobalS.PrintReportName & ":" & String.Join(",", GlobalS.PrintDt.Rows.Cast(Of DataRow).Select(Function(r) String.Join("/", columns.Select(Function(c) Convert.ToString(r(c))))))
    End Function

    ''' <summary>Stock: 10 R-1, 3 C-2, no U-3.</summary>
    Private Sub AddParts()
        Exec("Wholesale.mdb", "DELETE FROM Inventory", "DELETE FROM Purchase", "DELETE FROM Supplier")
        For Each p In {"R-1/Resistor/10", "C-2/Capacitor/3", "U-3/Chip/0"}
            Dim a = p.Split("/"c)
            Exec("Wholesale.mdb", "INSERT INTO Inventory (StockNum, ManfName, PartDescription, ManfPartNum, QtyInStock, InventoryUnits, BinLocation) VALUES ('" & a(0) & "', 'Acme', '" & a(1) & "', 'M" & a(0) & "', " & a(2) & ", 'EA', 'A1')")
        Next
        Exec("Assembly.mdb", "DELETE FROM AssemblyName", "DELETE FROM AssemblyMaster", "DELETE FROM LevelMaster")
    End Sub

    ''' <summary>Board ASSY1 takes 2 R-1 and 1 C-2, both last bought (P0, still open) from Parts Co.</summary>
    Private Sub AddBoard()
        AddParts()
        Exec("Assembly.mdb", "INSERT INTO AssemblyMaster (ParentAssemblyNumber, ChildPartNum, ItemNumber, Quantity, Units) VALUES ('ASSY1', 'R-1', 1, 2, 'EA')",
             "INSERT INTO AssemblyMaster (ParentAssemblyNumber, ChildPartNum, ItemNumber, Quantity, Units) VALUES ('ASSY1', 'C-2', 2, 1, 'EA')")
        Call New AssemblyInfo().AddAssemblyName("ASSY1", "Board", "1", "A", "", "ann", 0, False)
        Exec("Wholesale.mdb", "INSERT INTO Supplier (SupplierName, EmailAddress) VALUES ('Parts Co', 'sales@parts.example')",
             "INSERT INTO Purchase (PONum, SupplierName, PoDate, StockNum, Qty, UnitCost, LeadTime) VALUES ('P0', 'Parts Co', '2026-01-05 00:00:00', 'R-1', 1, 0.5, 7)",
             "INSERT INTO Purchase (PONum, SupplierName, PoDate, StockNum, Qty, UnitCost, LeadTime) VALUES ('P0', 'Parts Co', '2026-01-05 00:00:00', 'C-2', 1, 0.25, 7)")
    End Sub

    ''' <summary>Fills NewAssemblyFrm with the next "number/name".</summary>
    Private Function NewAssembly(ByVal ParamArray names As String()) As Func(Of Form, Boolean)
        Dim q As New Queue(Of String)(names)
        Return Answer(Of NewAssemblyFrm)(Sub(n)
                                             Dim a = q.Dequeue().Split("/"c)
                                             n.AssemblyNumTxt.Text = a(0)
                                             n.AssemblyNameTxt.Text = a(1)
                                             n.RevLevelTxt.Text = "A"
                                             n.LaborHrsTxt.Text = "1.5"
                                             n.CreateCmd.PerformClick()
                                         End Sub)
    End Function

    ''' <summary>Adds a part to the B.O.M. being edited: stock # search, Add Part, quantity, Done.</summary>
    Private Shared Sub AddPart(ByVal p As PartsListFrm, ByVal stock As String, ByVal qty As String)
        p.StockNumOpt.Checked = True
        Type(p.EnterTxt, stock & vbCr)
        p.AddPartCmd.PerformClick()
        p.QtyTxt.Text = qty
        p.AddPartCmd.PerformClick()
    End Sub

    ''' <summary>Answers VB's InputBox: records the text it offers, then answers with text (Cancel when Nothing).</summary>
    Private Function InputAnswer(ByVal text As String, ByVal offered As List(Of String)) As Func(Of Form, Boolean)
        Return Function(f)
                   If f.GetType() IsNot GetType(Form) OrElse Not AllControls(f).OfType(Of TextBox).Any() Then Return False
                   Later(f, Sub()
                                Dim box = AllControls(f).OfType(Of TextBox).First()
                                offered.Add(box.Text)
                                If text Is Nothing Then
                                    CType(f.CancelButton, Button).PerformClick()
                                Else
                                    box.Text = text
                                    CType(f.AcceptButton, Button).PerformClick()
                                End If
                            End Sub)
                   Return True
               End Function
    End Function

    <Fact>
    Public Sub BomIsCreatedEditedRenumberedCopiedWrittenDeletedAndImported()
        AddParts()
        Dim shown As New List(Of String)
        Dim prints As New List(Of String)
        Dim logos As New List(Of Object)
        Dim ui = OnMenu(Of PartsListFrm)(Function(m) m.AssyVewMnu,
            Sub(p)
                p.CreateNewCmd.PerformClick()
                AddPart(p, "R-1", "2")
                AddPart(p, "C-2", "1")
                AddPart(p, "U-3", "4")
                p.CreateNewCmd.PerformClick()
                Type(p.EnterAsyTxt, "AS")
                DoubleClick(p.SearchAsyLst)
                shown.Add(p.Text & "|" & Listed(p.PartListLst))
                p.EditCmd.PerformClick()
                p.PartListLst.SelectedIndex = 0
                p.EditPartCmd.PerformClick()
                p.QtyTxt.Text = "5"
                p.EditPartCmd.PerformClick()
                p.PartListLst.SelectedIndex = 1
                p.RemovePartCmd.PerformClick()
                p.RenumberAllCmd.PerformClick()
                p.EditCmd.PerformClick()
                shown.Add(Listed(p.PartListLst))
                prints.Add(Print(p.PrintCmd, "ChildPartNum", "Quantity"))
                logos.Add(GlobalS.PrintDt.Rows(0)("Logo"))
                prints.Add(Print(p.PrintMultiLvlCmd, "ChildPartNum", "Quantity"))
                logos.Add(GlobalS.PrintDt.Rows(0)("Logo"))
                p.CopyBomCmd.PerformClick()
                shown.Add(p.Text & "|" & Listed(p.PartListLst))
                p.ToFileOpt.Checked = True
                p.PrintCmd.PerformClick()
                shown.Add(String.Join(",", File.ReadAllLines(db.DbDir & "bom.xls").Skip(1).Select(Function(l) String.Join("/", l.Split(ControlChars.Tab).Skip(1).Take(4)))))
                Type(p.EnterAsyTxt, "ASSY2")
                DoubleClick(p.SearchAsyLst)
                p.DeleteCmd.PerformClick()
                ' Import format #1 reads C:\BomImport.CSV: under Mono a folder "C:" in the working folder.
                Directory.CreateDirectory("C:")
                File.WriteAllLines("C:\BomImport.CSV", {"""Type"",""Designator"",""Stock #""", """R"",""R1"",""R-1""", """R"",""R2"",""R-1""", """C"",""C1"",""C-2""", """X"",""X1"",""NOPE"""})
                p.ImportBomCmd.PerformClick()
                shown.Add(p.Text & "|" & Listed(p.PartListLst) & "|" & File.Exists("C:\BomImport.CSV"))
            End Sub, NewAssembly("ASSY1/Board", "ASSY2/Copy", "ASSY3/Imported"),
            Function(f)
                If Not f.GetType().FullName.StartsWith("System.Windows.Forms.CommonDialog") Then Return False
                Later(f, Sub()
                             AllControls(f).OfType(Of ComboBox).First(Function(c) c.Text.Contains("_BOM")).Text = db.DbDir & "bom.xls"
                             AllControls(f).OfType(Of Button).First(Function(b) b.Text = "Save").PerformClick()
                         End Sub)
                Return True
            End Function)
        Assert.Equal({"Assembly # ASSY1 : Board|1 R-1 Resistor,2 C-2 Capacitor,3 U-3 Chip",
                      "2 R-1 Resistor,3 U-3 Chip",
                      "Assembly # ASSY2 : Copy|2 R-1 Resistor,3 U-3 Chip",
                      "ASSY2/R-1/EA/5,ASSY2/U-3/EA/4",
                      "Assembly # ASSY3 : Imported|1 C-2 Capacitor,2 R-1 Resistor|False"}, shown)
        Assert.Equal({"PrntPl.rpt:R-1/5,U-3/4", "PrntMulti.rpt:R-1/5,U-3/4"}, prints)
        ' The company has no logo of its own: both lists carry the blank picture.
        For Each logo In logos
            AssertHandedFile(logo, GlobalS.SystemImageDir & "SCRATCH1" & GlobalS.PictureType)
        Next
        ' Re-numbering counts the removed C-2 line too (history kept), in stock # order.
        Assert.Equal("ASSY1/C-2/1//1/0,ASSY1/R-1/5//2/1,ASSY1/U-3/4//3/1,ASSY3/C-2/1/C1/1/1,ASSY3/R-1/2/R1,R2/2/1",
                     Rows("Assembly.mdb", "SELECT ParentAssemblyNumber, ChildPartNum, Quantity, RefDes, ItemNumber, OutDate IS NULL FROM AssemblyMaster ORDER BY ParentAssemblyNumber, ItemNumber"))
        Assert.Equal("ASSY1,ASSY3", Rows("Assembly.mdb", "SELECT AssemblyNumber FROM AssemblyName ORDER BY 1"))
        Assert.Equal({"OK to Remove Part C-2 from the BOM", "OK to Re-Number All the Item Numbers of the BOM",
                      "The file is located in " & db.DbDir & "bom.xls", "OK to Delete BOM "}, ui.Messages.Take(4))
        Assert.StartsWith("A file named BomImport.CSV", ui.Messages(4))
    End Sub

    ''' <summary>
    ''' B.O.M. import formats #2 (Stock #,Designator) and #3 (Stock #,Designators,Qty): a part without a designator takes
    ''' none from the part before it, and a line without a quantity is left out.
    ''' </summary>
    <Fact>
    Public Sub ImportedPartsWithoutDesignatorsTakeNoneFromThePartBefore()
        AddParts()
        Dim format = GlobalS.BomImportFormat
        Try
            OnMenu(Of PartsListFrm)(Function(m) m.AssyVewMnu,
                Sub(p)
                    Directory.CreateDirectory("C:")
                    GlobalS.BomImportFormat = 1
                    File.WriteAllLines("C:\BomImport.CSV", {"Stock #,Designator", "C-2,C1", "R-1,"})
                    p.ImportBomCmd.PerformClick()
                    GlobalS.BomImportFormat = 2
                    File.WriteAllLines("C:\BomImport.CSV", {"Stock #,Designators,Qty", "C-2,C1;C2,2", "R-1,,1", "U-3,U1,"})
                    p.ImportBomCmd.PerformClick()
                End Sub, NewAssembly("IMP1/One", "IMP2/Two"))
        Finally
            GlobalS.BomImportFormat = format
        End Try
        Assert.Equal("IMP1/C-2/1/C1,IMP1/R-1/1/,IMP2/C-2/2/C1,C2,IMP2/R-1/1/",
                     Rows("Assembly.mdb", "SELECT ParentAssemblyNumber, ChildPartNum, Quantity, RefDes FROM AssemblyMaster ORDER BY ParentAssemblyNumber, ChildPartNum"))
    End Sub

    <Fact>
    Public Sub MultiLevelListExplodesSubAssemblies()
        AddParts()
        Dim prints As New List(Of String)
        OnMenu(Of PartsListFrm)(Function(m) m.AssyVewMnu,
            Sub(p)
                p.CreateNewCmd.PerformClick()
                AddPart(p, "R-1", "2")
                p.CreateNewCmd.PerformClick()
                p.CreateNewCmd.PerformClick()
                AddPart(p, "SUB1", "3")
                AddPart(p, "C-2", "1")
                p.CreateNewCmd.PerformClick()
                prints.Add(Print(p.PrintMultiLvlCmd, "ParentAssemblyNumber", "ChildPartNum", "Quantity", "Level"))
                p.IncludePicturesChk.Checked = True
                prints.Add(Print(p.PrintMultiLvlCmd, "ChildPartNum", "Level"))
            End Sub, NewAssembly("SUB1/Sub board", "TOP/Top board"))
        Assert.Equal({"PrntMulti.rpt:TOP/SUB1/3/1,TOP/C-2/1/1,  SUB1/R-1/2/2", "PrntMultiPicture.rpt:SUB1/1,C-2/1,R-1/2"}, prints)
        Assert.Equal("SUB1//,TOP/SUB1/", Rows("Assembly.mdb", "SELECT L0, L1, L2 FROM LevelMaster ORDER BY L0"))
    End Sub

    <Fact>
    Public Sub BuildOrderIsFilledAndItsPurchaseOrdersMadePrintedEmailedAndDeleted()
        AddBoard()
        Dim shown As New List(Of String)
        Dim offered As New List(Of String)
        Dim prints As New List(Of String)
        Dim parts = Function() Rows("Assembly.mdb", "SELECT AssemblyNum, ItemQty FROM BuildOrderItems") & "|" & Rows("WholesaleRequisitions.mdb", "SELECT ChildPartNum, QtyRequired, AssyQty FROM BuildOrderParts ORDER BY 1")
        Dim ui = OnMenu(Of BuildOrderFrm)(Function(m) m.BuildOrdersMnu,
            Sub(b)
                b.CreateNewCmd.PerformClick()
                b.AssyNumOpt.Checked = True
                Type(b.EnterAsyTxt, "AS")
                b.AddItemCmd.PerformClick()
                b.QtyToBuildTxt.Text = "2"
                b.AddItemCmd.PerformClick()
                shown.Add(b.Text & "|" & parts())
                b.EditItemCmd.PerformClick()
                b.QtyToBuildTxt.Text = "3"
                b.EditItemCmd.PerformClick()
                b.EditCmd.PerformClick()
                shown.Add(parts())
                b.CreatePurchaseOrdersCmd.PerformClick()
                shown.Add(Rows("Wholesale.mdb", "SELECT PONum, SupplierName, StockNum, Qty, UnitCost FROM Purchase WHERE PONum <> 'P0' ORDER BY StockNum"))
                b.CheckAllPurchaseOrdersCmd.PerformClick()
                prints.Add(Print(b.PrintPoCmd, "PONum", "StockNum", "Qty"))
                prints.Add(Print(b.PrintCmd, "POsCreated", "PONum", "StockNum", "Qty"))
                b.EmailPurchaseOrderCmd.PerformClick()
                b.DeletePurchaseOrdersCmd.PerformClick()
                shown.Add(Rows("Wholesale.mdb", "SELECT COUNT(*) FROM Purchase WHERE PONum <> 'P0'"))
                b.RemoveItemCmd.PerformClick()
                b.DeleteCmd.PerformClick()
                shown.Add(b.Text & "|" & Rows("Assembly.mdb", "SELECT COUNT(*) FROM BuildOrder") & "|" & parts())
            End Sub, Answer(Of NewBuildOrderFrm)(Sub(n)
                                                     n.BuildOrderNumTxt.Text = "bo1"
                                                     n.BuildOrderNameTxt.Text = "First"
                                                     n.CreateCmd.PerformClick()
                                                 End Sub), InputAnswer(Nothing, offered))
        Assert.Equal({"Build Order # BO1 : First|ASSY1/2|C-2/1/2,R-1/2/2", "ASSY1/3|C-2/1/3,R-1/2/3",
                      "BO1-1/Parts Co/C-2/3/0.25,BO1-1/Parts Co/R-1/6/0.5", "0", "Build Order|0||"}, shown)
        Assert.Equal({"purchrptsalestax.rpt:BO1-1/C-2/3,BO1-1/R-1/6", "BuildOrderRpt.rpt:YES/BO1-1/C-2/3,YES/BO1-1/R-1/6"}, prints)
        Assert.Equal({"sales@parts.example"}, offered)
        Assert.Equal({"Create the Purchase Orders for Build Order BO1 ?", "1 Purchase Order(s) Created", "0 Build Order(s) Closed",
                      "OK to Delete ALL the Purchase Orders of Build Order BO1 ?", "OK to Remove ASSY1 from the Build Order",
                      "OK to Delete Build Order BO1"}, ui.Messages.Skip(1))
    End Sub

    <Fact>
    Public Sub BuildOrderOpenedByNameKeepsItsEditsWhenSaved()
        AddBoard()
        Exec("Assembly.mdb", "DELETE FROM BuildOrder", "DELETE FROM BuildOrderItems")
        OnMenu(Of BuildOrderFrm)(Function(m) m.BuildOrdersMnu,
            Sub(b)
                b.CreateNewCmd.PerformClick()
                b.EditCmd.PerformClick()
                b.BONameOpt.Checked = True
                Type(b.EnterBOTxt, "First" & vbCr)
                b.BOSearchLst.SelectedIndex = 0
                DoubleClick(b.BOSearchLst)
                b.EditCmd.PerformClick()
                b.BOCommentTxt.Text = "Rush"
                b.EditCmd.PerformClick()
            End Sub, Answer(Of NewBuildOrderFrm)(Sub(n)
                                                     n.BuildOrderNumTxt.Text = "bo2"
                                                     n.BuildOrderNameTxt.Text = "First"
                                                     n.CreateCmd.PerformClick()
                                                 End Sub))
        Assert.Equal("BO2/Rush", Rows("Assembly.mdb", "SELECT BuildOrderNum, BuildComment FROM BuildOrder"))
    End Sub

    <Fact>
    Public Sub APlanItemQuantityThatIsNotANumberIsNotSaved()
        AddBoard()
        OnMenu(Of PlanningFrm)(Function(m) m.PlanMnu,
            Sub(p)
                p.CreateNewCmd.PerformClick()
                p.AssyNumOpt.Checked = True
                Type(p.EnterAsyTxt, "AS")
                p.AddItemCmd.PerformClick()
                p.PlanItemQtyTxt.Text = "5 pcs"
                p.AddItemCmd.PerformClick()
                p.PlanItemQtyTxt.Text = "5"
                p.AddItemCmd.PerformClick()
                p.EditItemCmd.PerformClick()
                p.PlanItemQtyTxt.Text = "seven"
                p.EditItemCmd.PerformClick()
                p.PlanItemQtyTxt.Text = "7"
                p.EditItemCmd.PerformClick()
                p.CreateNewCmd.PerformClick()
            End Sub, Answer(Of NewPlanFrm)(Sub(n)
                                               n.PlanOrderTxt.Text = "pl1"
                                               n.PlanDescriptionTxt.Text = "Spring"
                                               n.CreateCmd.PerformClick()
                                           End Sub))
        Dim saved = Rows("Assembly.mdb", "SELECT PlanOrderNum, AssemblyNum, ItemQty FROM PlanItems")
        Exec("Assembly.mdb", "DELETE FROM PlanItems", "DELETE FROM Plan")
        Exec("WholesaleRequisitions.mdb", "DELETE FROM PlanParts", "DELETE FROM PlanShortage")
        Assert.Equal("pl1/ASSY1/7", saved)
    End Sub

    <Fact>
    Public Sub PlanWithSubLevelsCountsASubAssemblyOnEachPathItIsUsed()
        ' TOP takes 2 A and 1 B; A and B each take one S, which takes one D, which takes one R-1.
        AddParts()
        For Each l In {"TOP/A/2/1", "TOP/B/1/1", "A/S/1/1", "B/S/1/1", "S/D/1/1", "D/R-1/1/0"}
            Dim a = l.Split("/"c)
            Exec("Assembly.mdb", "INSERT INTO AssemblyMaster (ParentAssemblyNumber, ChildPartNum, ItemNumber, Quantity, PartIsAnAssembly) VALUES ('" & a(0) & "', '" & a(1) & "', 1, " & a(2) & ", " & a(3) & ")")
        Next
        Exec("Assembly.mdb", "INSERT INTO LevelMaster (L0, L1, L2, L3) VALUES ('TOP', 'A', 'S', 'D')", "INSERT INTO LevelMaster (L0, L1, L2, L3) VALUES ('TOP', 'B', 'S', 'D')")
        Call New AssemblyInfo().AddAssemblyName("TOP", "Top board", "1", "A", "", "ann", 0, False)
        OnMenu(Of PlanningFrm)(Function(m) m.PlanMnu,
            Sub(p)
                p.CreateNewCmd.PerformClick()
                p.AssyNumOpt.Checked = True
                Type(p.EnterAsyTxt, "TO")
                p.AddItemCmd.PerformClick()
                p.PlanItemQtyTxt.Text = "1"
                p.IncludeLevelsChk.Checked = True
                p.AddItemCmd.PerformClick()
                p.CreateNewCmd.PerformClick()
            End Sub, Answer(Of NewPlanFrm)(Sub(n)
                                               n.PlanOrderTxt.Text = "pl2"
                                               n.PlanDescriptionTxt.Text = "Levels"
                                               n.CreateCmd.PerformClick()
                                           End Sub))
        Dim parts = Rows("WholesaleRequisitions.mdb", "SELECT AssemblyNumber, ChildPartNum, AssyQty FROM PlanParts")
        Exec("Assembly.mdb", "DELETE FROM PlanItems", "DELETE FROM Plan")
        Exec("WholesaleRequisitions.mdb", "DELETE FROM PlanParts", "DELETE FROM PlanShortage")
        Assert.Equal("D/R-1/3", parts) ' 2 by A and 1 by B
    End Sub

    <Fact>
    Public Sub PlanShortageCountsOpenPurchaseOrders()
        AddBoard()
        Exec("Wholesale.mdb", "INSERT INTO Purchase (PONum, SupplierName, PoDate, StockNum, Qty, UnitCost, LeadTime, DateShip) VALUES ('P1', 'Parts Co', '2026-02-01 00:00:00', 'C-2', 1, 0.25, 14, '2026-03-01 00:00:00')")
        Dim shown As New List(Of String)
        Dim prints As New List(Of String)
        OnMenu(Of PlanningFrm)(Function(m) m.PlanMnu,
            Sub(p)
                p.CreateNewCmd.PerformClick()
                p.AssyNumOpt.Checked = True
                Type(p.EnterAsyTxt, "AS")
                p.AddItemCmd.PerformClick()
                p.PlanItemQtyTxt.Text = "5"
                p.AddItemCmd.PerformClick()
                p.CreateNewCmd.PerformClick()
                shown.Add(p.Text & "|" & Rows("Assembly.mdb", "SELECT PlanOrderNum, AssemblyNum, ItemQty FROM PlanItems"))
                p.CaculateShortageCmd.PerformClick()
                p.DisplayShortageCmd.PerformClick()
                shown.Add(Listed(p.PartShortageLst))
                p.OpenPoOpt.Checked = True
                prints.Add(Print(p.PrintShortageCmd, "ChildPartNum", "TotalQtyRequired", "QtyInStock", "QtyShort", "QtyOnOrder", "SupplierName"))
                p.LeadTimeOpt.Checked = True
                p.LeadTimeTxt.Text = "2"
                prints.Add(Print(p.PrintShortageCmd, "ChildPartNum", "QtyShort", "QtyOnOrder"))
            End Sub, Answer(Of NewPlanFrm)(Sub(n)
                                               n.PlanOrderTxt.Text = "pl1"
                                               n.PlanDescriptionTxt.Text = "Spring"
                                               n.CreateCmd.PerformClick()
                                           End Sub))
        Assert.Equal({"Plan Order # pl1 : Spring|pl1/ASSY1/5", "C-2 Capacitor"}, shown)
        ' 5 boards need 5 C-2; 3 in stock, 2 on the open P.O.s P0 and P1.
        Assert.Equal({"planshortlistprnt.rpt:C-2/5/3/2/2/Parts Co", "planshortlistprnt.rpt:C-2/2/2"}, prints)
    End Sub

    <Fact>
    Public Sub EcoChangesTheReleasedBomWhenSignedOff()
        AddBoard()
        Call New AssemblyInfo().ReleaseAssemblytoProducton("ASSY1", "A")
        Call New EmployeeInfo().AddEmployee("ann", "ANN", "")
        GlobalS.EcoControlFlag = 1
        Call New ConnectionStrings().SaveConfig()
        Dim shown As New List(Of String)
        Dim prints As New List(Of String)
        Dim searched = False
        Dim ui = OnMenu(Of EcoFrm)(Function(m) m.EcoViewEnterMnu,
            Sub(e)
                e.CreateNewEcoCmd.PerformClick()
                shown.Add(e.Text & "|" & Listed(e.PartListLst))
                e.AddEcoChangeCmd.PerformClick()
                e.PartListLst.SelectedIndex = 0
                e.EditBomItemCmd.PerformClick()
                e.BomChangeQtyTxt.Text = "3"
                e.EditBomItemCmd.PerformClick()
                e.PartListLst.SelectedIndex = 1
                e.DeleteBomItemCmd.PerformClick()
                e.AddBomItemCmd.PerformClick()
                shown.Add(e.AddBomItemCmd.Text)
                e.AddBomItemCmd.PerformClick()
                shown.Add(e.AddBomItemCmd.Text & "|" & e.BomEditDataFrame.Text & "/" & e.BomChangeNameLbl.Text & "/" & e.InventoryUnitsLbl.Text)
                e.BomChangeQtyTxt.Text = "2"
                e.BomChangeItemNumTxt.Text = "3"
                e.AddBomItemCmd.PerformClick()
                e.AddEcoChangeCmd.PerformClick()
                shown.Add(Rows("Assembly.mdb", "SELECT EcoNum, StockNum, Function, Qty FROM ECOChangeItems"))
                e.NewRevTxt.Text = "B"
                e.CreateNewEcoCmd.PerformClick()
                prints.Add(Print(e.PrintCmd, "EcoNum", "NewRevLevel", "C_StockNum", "C_Function"))
                e.SignOffCmd.PerformClick()
            End Sub, Answer(Of NewECOFrm)(Sub(n)
                                              n.EcoTxt.Text = "ECO1"
                                              n.AssyNumOpt.Checked = True
                                              Type(n.EnterAsyTxt, "AS")
                                              DoubleClick(n.SearchAsyLst)
                                              n.OriginatorCmb.SelectedIndex = n.OriginatorCmb.FindStringExact("ann")
                                              n.CreateCmd.PerformClick()
                                          End Sub),
            Answer(Of StockNumSearchFrm)(Sub(n)
                                             ' The first search is cancelled, the second picks U-3.
                                             If Not searched Then
                                                 searched = True
                                                 n.CancelCmd.PerformClick()
                                                 Return
                                             End If
                                             n.StockNumOpt.Checked = True
                                             n.SearchTxt.Text = "U-3"
                                             n.SearchCmd.PerformClick()
                                             n.SelectCmd.PerformClick()
                                         End Sub),
            Answer(Of SignOffEcoFrm)(Sub(n)
                                         n.ProjectMgrCmb.SelectedIndex = n.ProjectMgrCmb.FindStringExact("ann")
                                         n.PasswordTxt.Text = GlobalS.SP
                                         n.ProcessCmd.PerformClick()
                                         n.Close()
                                     End Sub))
        Assert.Equal({"E.C.O. # ECO1 : Assembly # ASSY1 : Board|1 R-1 Resistor,2 C-2 Capacitor", "Add B.O.M. Item", "Done|U-3/Chip/EA",
                      "ECO1/R-1/Edit/3,ECO1/C-2/Delete/1,ECO1/U-3/Add/2"}, shown)
        Assert.Equal({"ecoprint.rpt:ECO1/B/R-1/Edit,ECO1/B/C-2/Delete,ECO1/B/U-3/Add"}, prints)
        Assert.Equal({"OK to List C-2 in the E.C.O. to Delete from the B.O.M.", "Ok to Apply Changes to the Released B.O.M", "Are you Sure"}, ui.Messages)
        Assert.Equal("R-1/3/1,C-2/1/0,U-3/2/1", Rows("Assembly.mdb", "SELECT ChildPartNum, Quantity, OutDate IS NULL FROM AssemblyMaster WHERE ParentAssemblyNumber = 'ASSY1'"))
        GlobalS.EcoControlFlag = 0
        Call New ConnectionStrings().SaveConfig()
    End Sub

    <Fact>
    Public Sub NewEcoFormOpensAgainAndTakesThePickedAssemblysOffsetAndDropShip()
        AddBoard()
        Call New AssemblyInfo().AddAssemblyName("ASSY2", "Case", "1", "A", "", "ann", 5, True)
        Call New AssemblyInfo().ReleaseAssemblytoProducton("ASSY1", "A")
        Call New AssemblyInfo().ReleaseAssemblytoProducton("ASSY2", "A")
        Call New EmployeeInfo().AddEmployee("ann", "ANN", "")
        Exec("Assembly.mdb", "DELETE FROM ECOControl", "DELETE FROM ECOChangeItems")
        GlobalS.EcoControlFlag = 1
        Call New ConnectionStrings().SaveConfig()
        Dim opened = 0, shown = ""
        Try
            ' The first new E.C.O. is cancelled; the second click builds the form afresh and picks ASSY2, not the first row.
            OnMenu(Of EcoFrm)(Function(m) m.EcoViewEnterMnu,
                Sub(e)
                    e.CreateNewEcoCmd.PerformClick()
                    e.CreateNewEcoCmd.PerformClick()
                End Sub, Answer(Of NewECOFrm)(Sub(n)
                                                  opened += 1
                                                  If opened = 1 Then n.CancelCmd.PerformClick() : Return
                                                  n.EcoTxt.Text = "ECO2"
                                                  Type(n.EnterAsyTxt, "AS")
                                                  n.SearchAsyLst.SelectedIndex = n.SearchAsyLst.FindStringExact("ASSY2")
                                                  DoubleClick(n.SearchAsyLst)
                                                  shown = n.OffsetDaysLbl.Text & "/" & n.DropShipChk.Checked
                                                  n.OriginatorCmb.SelectedIndex = n.OriginatorCmb.FindStringExact("ann")
                                                  n.CreateCmd.PerformClick()
                                              End Sub))
        Finally
            GlobalS.EcoControlFlag = 0
            Call New ConnectionStrings().SaveConfig()
        End Try
        Assert.Equal("2 5/True", opened & " " & shown)
        Assert.Equal("ECO2/ASSY2/5/True", Rows("Assembly.mdb", "SELECT EcoNum, AssemblyNum, OffsetDays, DropShip FROM ECOControl"))
        Exec("Assembly.mdb", "DELETE FROM ECOControl", "DELETE FROM ECOChangeItems")
    End Sub

    <Fact>
    Public Sub EcoSignOffRaisesOnlyTheNumericRevisionsOfUpperAssemblies()
        AddBoard()
        Call New AssemblyInfo().ReleaseAssemblytoProducton("ASSY1", "A")
        Call New EmployeeInfo().AddEmployee("ann", "ANN", "")
        ' TOP1 (rev 3) and TOP2 (no rev) both use ASSY1.
        Call New AssemblyInfo().AddAssemblyName("TOP1", "Rack", "1", "3", "", "ann", 0, False)
        Call New AssemblyInfo().AddAssemblyName("TOP2", "Case", "1", "", "", "ann", 0, False)
        Exec("Assembly.mdb", "UPDATE AssemblyName SET RevNum = NULL WHERE AssemblyNumber = 'TOP2'",
             "INSERT INTO AssemblyMaster (ParentAssemblyNumber, ChildPartNum, ItemNumber, Quantity, Units) VALUES ('TOP1', 'ASSY1', 1, 1, 'EA')",
             "INSERT INTO AssemblyMaster (ParentAssemblyNumber, ChildPartNum, ItemNumber, Quantity, Units) VALUES ('TOP2', 'ASSY1', 1, 1, 'EA')",
             "DELETE FROM ECOControl", "DELETE FROM ECOChangeItems")
        Dim eco As New ECOInfo
        eco.CreateNewECOControlItem("ECO1", "ASSY1", "A", "B", "ann", 3, 1, "In House", 0, False)
        eco.AddECOChangeItems("ECO1", 3, "U-3", "Add", "", 2, "EA", "Chip", "ASSY1", 1, "In House", 0, False, "", "")
        GlobalS.EcoControlFlag = 1
        GlobalS.EcoControlRevUpperLevelsFlag = 1
        Call New ConnectionStrings().SaveConfig()
        Try
            OnMenu(Of EcoFrm)(Function(m) m.EcoViewEnterMnu,
                Sub(e)
                    Type(e.SearchTxtBox, "ECO1")
                    DoubleClick(e.SearchList)
                    e.SignOffCmd.PerformClick()
                End Sub, Answer(Of SignOffEcoFrm)(Sub(n)
                                                      n.ProjectMgrCmb.SelectedIndex = n.ProjectMgrCmb.FindStringExact("ann")
                                                      n.PasswordTxt.Text = GlobalS.SP
                                                      n.ProcessCmd.PerformClick()
                                                      n.Close()
                                                  End Sub))
        Finally
            GlobalS.EcoControlFlag = 0
            GlobalS.EcoControlRevUpperLevelsFlag = 0
            Call New ConnectionStrings().SaveConfig()
            Exec("Assembly.mdb", "DELETE FROM ECOControl", "DELETE FROM ECOChangeItems")
        End Try
        ' TOP2 had no revision: it is listed to the user, and keeps none.
        Assert.Equal("TOP1/4,TOP2/", Rows("Assembly.mdb", "SELECT AssemblyNumber, RevNum FROM AssemblyName WHERE AssemblyNumber LIKE 'TOP%' ORDER BY AssemblyNumber"))
    End Sub

    <Fact>
    Public Sub EcoReportShowsTheEcosFound()
        AddBoard()
        Exec("Assembly.mdb", "DELETE FROM ECOControl", "DELETE FROM ECOChangeItems")
        Dim eco As New ECOInfo
        eco.CreateNewECOControlItem("ECO1", "ASSY1", "A", "B", "ann", 2, 1, "In House", 0, False)
        eco.AddECOChangeItems("ECO1", 3, "U-3", "Add", "", 2, "EA", "Chip", "ASSY1", 1, "In House", 0, False, "", "")
        eco.AddECOChangeItems("ECO1", 4, "U-4", "Add", "", 1, "EA", "Chip 2", "ASSY1", 1, "In House", 0, False, "", "")
        eco.CreateNewECOControlItem("ECO2", "ASSY1", "B", "C", "ann", 3, 1, "In House", 0, False)
        eco.CloseECO("ECO2", Format(Now, "MM/dd/yyyy"), "ann")
        Dim prints As New List(Of String)
        OnMenu(Of EcoReportFrm)(Function(m) m.EcoReportMnu,
            Sub(r)
                r.SearchTxt.Text = "ECO1"
                prints.Add(Print(r.ViewCmd, "EcoNum", "AssemblyName", "EcoClosedTxt", "C_StockNum", "C_Function") & "|" & r.InfoLbl2.Text)
                r.ReportOpt4.Checked = True
                r.SearchTxt.Text = "U-"
                prints.Add(Print(r.ViewCmd, "EcoNum", "C_StockNum") & "|" & r.InfoLbl2.Text)
                r.ReportOpt6.Checked = True
                prints.Add(Print(r.ViewCmd, "EcoNum", "C_StockNum"))
                r.ReportOpt8.Checked = True
                prints.Add(Print(r.ViewCmd, "EcoNum", "EcoClosedTxt", "ProjectMgr"))
            End Sub)
        ' The stock # search finds ECO1 twice (U-3, U-4): it is reported once, with all its changes.
        Assert.Equal({"ecoprint.rpt:ECO1/Board/Open/U-3/Add,ECO1/Board/Open/U-4/Add|1 E.C.O.(s) Found",
                      "ecoprint.rpt:ECO1/U-3,ECO1/U-4|1 E.C.O.(s) Found", "ecoprint.rpt:ECO1/U-3,ECO1/U-4,ECO2/",
                      "ecoprint.rpt:ECO2/Closed/ann"}, prints)
    End Sub

    <Fact>
    Public Sub OperationsAndTemplatesAreAddedEditedAndDeleted()
        Exec("Wholesale.mdb", "DELETE FROM Operations", "DELETE FROM OperationTemplate")
        Dim shown As New List(Of String)
        ' The grid lists operations by name; row picks the named one.
        Dim row = Function(g As DataGrid, name As String) CType(g.DataSource, DataTable).Rows.Cast(Of DataRow).ToList().FindIndex(Function(r) r("OperationName").ToString() = name)
        OnMenu(Of OperationsFrm)(Function(m) m.AddEditOperationsMnu,
            Sub(o)
                For Each name In {"Solder", "Inspect", "Pack"}
                    o.AddCmd.PerformClick()
                    o.OperationNameTxt.Text = name
                    o.AddCmd.PerformClick()
                Next
                o.DBGrid1.CurrentRowIndex = row(o.DBGrid1, "Inspect")
                o.EditCmd.PerformClick()
                o.OperationNameTxt.Text = "Test"
                o.EditCmd.PerformClick()
                o.DBGrid1.CurrentRowIndex = row(o.DBGrid1, "Pack")
                o.DelCmd.PerformClick()
            End Sub)
        Assert.Equal("Solder,Test", Rows("Wholesale.mdb", "SELECT OperationName FROM Operations ORDER BY AutoNumber"))
        Dim ui = OnMenu(Of OperationTemplateFrm)(Function(m) m.ViewEnterOperationsTemplate,
            Sub(t)
                t.NewCmd.PerformClick()
                For Each name In {"Test", "Solder"}
                    t.DBGrid1.CurrentRowIndex = row(t.DBGrid1, name)
                    t.AddOperationCmd.PerformClick()
                    t.AddOperationCmd.PerformClick()
                Next
                t.NewCmd.PerformClick()
                shown.Add(Rows("Wholesale.mdb", "SELECT TemplateName, OperationName, ItemNum FROM OperationTemplate ORDER BY ItemNum"))
                t.SearchLst.SelectedIndex = 0
                t.EditCmd.PerformClick()
                t.CurrentTemplateDataGrid.CurrentRowIndex = 0
                t.RemoveOperationCmd.PerformClick()
                t.EditCmd.PerformClick()
                shown.Add(Rows("Wholesale.mdb", "SELECT TemplateName, OperationName, ItemNum FROM OperationTemplate ORDER BY ItemNum"))
                t.SearchLst.SelectedIndex = 0
                t.DelCmd.PerformClick()
                shown.Add(Rows("Wholesale.mdb", "SELECT COUNT(*) FROM OperationTemplate"))
            End Sub, InputAnswer("Line", New List(Of String)))
        Assert.Equal({"Line/Test/1,Line/Solder/2", "Line/Solder/2", "0"}, shown)
        Assert.Equal({"Are you sure you want to Remove Operation Test", "Are you sure you want to delete Operation Template : Line"}, ui.Messages)
    End Sub

    <Fact>
    Public Sub OperationNameWithLeadingSpacesIsSavedWhole()
        Exec("Wholesale.mdb", "DELETE FROM Operations")
        OnMenu(Of OperationsFrm)(Function(m) m.AddEditOperationsMnu,
            Sub(o)
                o.AddCmd.PerformClick()
                o.OperationNameTxt.Text = "  Solder"
                o.AddCmd.PerformClick()
            End Sub)
        Assert.Equal("Solder", Rows("Wholesale.mdb", "SELECT OperationName FROM Operations"))
    End Sub

    <Fact>
    Public Sub WipShortagesAndAssemblyBurdenAreShown()
        AddBoard()
        Exec("Assembly.mdb", "DELETE FROM WorkOrderShortParts", "INSERT INTO WorkOrderShortParts (WorkOrderNum, AssemblyNumber, ChildPartNum, QtyShort, ItemNumber) VALUES ('WO1', 'ASSY1', 'C-2', 4, 2)")
        Dim prints As New List(Of String)
        OnMenu(Of ViewWipShortageFrm)(Function(m) m.ViewWipShortageMnu,
            Sub(w)
                w.AllStockNumsOpt.Checked = True
                w.ViewCmd.PerformClick()
                prints.Add(CType(w.DBGrid1.DataSource, DataTable).Rows.Count & "|" & Print(w.PrintCmd, "ChildPartNum", "QtyShort"))
            End Sub)
        OnMenu(Of AssemblyBurdenFrm)(Function(m) m.DisplayBurdenCostMnu,
            Sub(b)
                b.RefreshCmd.PerformClick()
                b.RecalculateALLCmd.PerformClick()
                prints.Add(b.DBGrid1.DataSource.GetType().Name)
            End Sub)
        Assert.Equal({"1|wipShortagerpt1.rpt:C-2/4", "AssemblyBurdenDataTable"}, prints)
    End Sub

    <Fact>
    Public Sub WipShortageOfOneStockNumberIsShownDetailed()
        AddBoard()
        Exec("Assembly.mdb", "DELETE FROM WorkOrderShortParts", "INSERT INTO WorkOrderShortParts (WorkOrderNum, AssemblyNumber, ChildPartNum, QtyShort, ItemNumber) VALUES ('WO1', 'ASSY1', 'C-2', 4, 2)")
        Dim shown As New List(Of String)
        OnMenu(Of ViewWipShortageFrm)(Function(m) m.ViewWipShortageMnu,
            Sub(w)
                w.StockNumOpt.Checked = True
                w.DetailedOpt.Checked = True
                shown.Add(w.InfoLbl.Text & "|" & w.SearchTxt.Visible)
                w.SearchTxt.Text = "C-2"
                w.ViewCmd.PerformClick()
                shown.Add(CType(w.DBGrid1.DataSource, DataTable).Rows.Count & "|" & Print(w.PrintCmd, "ChildPartNum", "QtyShort", "ReportType"))
            End Sub)
        Assert.Equal({"Enter Stock #|True", "1|wipShortagerpt2.rpt:C-2/4/Stock # C-2 W.I.P. Shortage"}, shown)
    End Sub

    <Fact>
    Public Sub AssemblyBurdenRefreshShowsNoRowsOnceNoAssemblyIsLeft()
        AddBoard()
        Dim shown As New List(Of String)
        OnMenu(Of AssemblyBurdenFrm)(Function(m) m.DisplayBurdenCostMnu,
            Sub(b)
                Exec("Assembly.mdb", "DELETE FROM AssemblyName")
                b.RefreshCmd.PerformClick()
                shown.Add(CStr(CType(b.DBGrid1.DataSource, DataTable).Rows.Count))
            End Sub)
        Assert.Equal({"0"}, shown)
    End Sub
End Class
