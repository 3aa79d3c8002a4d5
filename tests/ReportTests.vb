Imports System.Runtime.CompilerServices
Imports AllaTo

''' <summary>
''' Report jobs, each from the program's start: MainForm opens the screen, the screen computes the report's
''' rows and opens the viewer form (PrintPortrait ...), whose viewer shows them. The reports are loaded by
''' name from 002_AllaTo/Reports, which Configuration names as the report folder.
''' </summary>
<Collection("ui")>
Public Class ReportTests
    Implements IClassFixture(Of AllaToDb)

    Private ReadOnly db As AllaToDb

    Public Sub New(ByVal db As AllaToDb)
        Me.db = db
        db.Use()
        GlobalS.SystemReportDir = ReportDir()
        Call New PRIDANIA.ConnectionStrings().SaveSetup()
    End Sub

    ''' <summary>
    ''' Starts MainForm and clicks the menu item; the forms that the screen opens go to answer. MainForm is closed
    ''' when the click returns (a screen shown as a dialog has closed then) and only it is open or done() holds.
    ''' Asserts the message boxes shown (each answered Yes).
    ''' </summary>
    Private Shared Sub OnMenu(ByVal menu As Func(Of MainForm, MenuItem), ByVal answer As Func(Of Form, Boolean), ByVal done As Func(Of Boolean), ByVal messages As String())
        Dim ui As New UiDriver With {.Reply = Function(text) DialogResult.Yes}
        ui.Run(New MainForm, Function(f)
                                 If TypeOf f Is MainForm Then
                                     AllaToDb.Later(f, Sub()
                                                             menu(CType(f, MainForm)).PerformClick()
                                                             If done() OrElse Application.OpenForms.Cast(Of Form).Count(Function(o) o.Visible) = 1 Then f.Close()
                                                         End Sub)
                                     Return True
                                 End If
                                 Return answer(f)
                             End Function, 60)
        Assert.Equal(messages, ui.Messages)
    End Sub

    ''' <summary>
    ''' Starts MainForm, clicks the menu item, lets open(screen) start the print on the screen, and returns
    ''' the report name and the rows (cells joined by "|") that the viewer form shows.
    ''' </summary>
    Private Function ViewReport(ByVal menu As Func(Of MainForm, MenuItem), ByVal open As Func(Of Form, Boolean), ByVal ParamArray messages As String()) As List(Of String)
        Dim shown As New List(Of String)
        OnMenu(menu, Function(f)
                         If Not (TypeOf f Is PrintPortrait OrElse TypeOf f Is PrintPortrait1 OrElse TypeOf f Is PrintLandscape) Then Return open(f)
                         ' A message box from the viewer's Load is answered first; the viewer is looked at once Load is done.
                         If Application.OpenForms.Cast(Of Form).Any(Function(o) UiDriver.MessageText(o) IsNot Nothing) Then Return False
                         shown.Add(GlobalS.PrintReportName)
                         For Each grid In Grids(f)
                             For Each r As DataGridViewRow In grid.Rows
                                 shown.Add(String.Join("|", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) Convert.ToString(c.Value))))
                             Next
                         Next
                         Dim forms = Application.OpenForms.Cast(Of Form).ToList()
                         ' Hidden forms kept by DefInstance have no window to close.
                         For Each o In forms
                             If Not TypeOf o Is MainForm AndAlso o.IsHandleCreated Then AllaToDb.Later(o, Sub() o.Close())
                         Next
                         ' A screen shown as a dialog: MainForm closes when the menu click returns.
                         Dim main = forms.OfType(Of MainForm).First()
                         If Not forms.Any(Function(o) o.Modal) Then AllaToDb.Later(main, Sub() main.Close())
                         Return True
                     End Function, Function() shown.Count > 0, messages)
        Return shown
    End Function

    Private Shared Function Grids(ByVal c As Control) As List(Of DataGridView)
        Dim all As New List(Of DataGridView)
        For Each child As Control In c.Controls
            If TypeOf child Is DataGridView Then all.Add(CType(child, DataGridView)) Else all.AddRange(Grids(child))
        Next
        Return all
    End Function

    ''' <summary>Types text into a box as the user does: the keys before the last, then the last key's KeyPress.</summary>
    Private Shared Sub Type(ByVal box As TextBoxBase, ByVal text As String)
        box.Text = text.Substring(0, text.Length - 1)
        box.SelectionStart = box.TextLength
        Dim e As New KeyPressEventArgs(text.Last())
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {e})
        If Not e.Handled Then box.Text = text
    End Sub

    ''' <summary>Whether a shown row has each of the cells.</summary>
    Private Shared Function HasCells(ByVal row As String, ByVal ParamArray cells As String()) As Boolean
        Return cells.All(Function(c) row.Split("|"c).Contains(c))
    End Function

    <Fact>
    Public Sub InventoryReportShowsTheInventory()
        Exec("Wholesale.mdb", "DELETE FROM Inventory",
             "INSERT INTO Inventory (StockNum, ManfName, PartDescription, ManfPartNum, QtyInStock, BinLocation, NeedToReorder, Serialized, NonInventory) VALUES ('R-100', 'Acme', 'Resistor 10k', 'RC10K', 7, 'A1', 0, 0, 0)",
             "INSERT INTO Inventory (StockNum, ManfName, PartDescription, ManfPartNum, QtyInStock, BinLocation, NeedToReorder, Serialized, NonInventory) VALUES ('C-200', 'Acme', 'Capacitor 1uF', 'CC1U', 3, 'B2', 0, 0, 0)")
        Dim shown = ViewReport(Function(m) m.InventoryReoprtMenu, Function(f)
                                                          Dim p = TryCast(f, PrintInventory)
                                                          If p Is Nothing Then Return False
                                                          AllaToDb.Later(f, Sub() p.PrintItCmd.PerformClick())
                                                          Return True
                                                      End Function)
        Assert.Equal("Inventory4.rpt", shown(0))
        Assert.Contains(shown, Function(r) HasCells(r, "C-200", "CC1U", "Capacitor 1uF", "3", "B2"))
        Assert.Contains(shown, Function(r) HasCells(r, "R-100", "RC10K", "Resistor 10k", "7", "A1"))
        Assert.Equal(3, shown.Count)
    End Sub

    <Fact>
    Public Sub PurchaseOrderPrintShowsTheOrderLines()
        Exec("Wholesale.mdb",
             "INSERT INTO Purchase (PONum, SupplierName, PoDate, SingleLotBid, StockNum, ManfName, PartDescription, ManfPartNum, Buyer, Qty, UnitCost, TotalCost, DateShip, LineItemClosed, POCanceled, DropShipItem, ShipOnOurAccount, WePayShipping, GPShippingPaid, OnTime, ReceivedComplete, Taxable) " &
             "VALUES ('P1001', 'Widget Co', '2024-03-04 00:00:00', 0, 'R-100', 'Acme', 'Resistor 10k', 'RC10K', 'Ann', 40, 0.25, 10, '2024-03-11 00:00:00', 0, 0, 0, 0, 0, 0, 0, 0, 0)")
        Dim shown = ViewReport(Function(m) m.ScanPurchaseMnu, Function(f)
                                                               Dim p = TryCast(f, InvPurchaseFrm)
                                                               If p Is Nothing Then Return False
                                                               AllaToDb.Later(f, Sub()
                                                                                     ' As a double click on the P.O. in the search list does.
                                                                                     p.GetAndDispPONumScreen("P1001")
                                                                                     p.PrintPOCmd.PerformClick()
                                                                                 End Sub)
                                                               Return True
                                                           End Function)
        Assert.Equal("purchrptsalestax.rpt", shown(0))
        Assert.Contains(shown, Function(r) HasCells(r, "P1001", "Widget Co", "R-100", "RC10K", "Resistor 10k", "40"))
        Assert.Equal(2, shown.Count)
    End Sub

    <Fact>
    Public Sub SalesOrderPrintShowsTheOrderLines()
        Exec("Wholesale.mdb",
             "INSERT INTO Sales (SalesOrderNum, CustomerName, SODate, SalesPerson, StockNum, PartDescription, ManfPartNum, Qty, UnitPrice, TotalPrice, ItemNum, SalesOrderCanceled, DropShipItem, ShipOnDifferentAccount, WePayShipping, Taxable, ItemIssued) " &
             "VALUES ('S2001', 'Bolt Works', '2024-05-06 00:00:00', 'Ann', 'C-200', 'Capacitor 1uF', 'CC1U', 12, 1.5, 18, 1, 0, 0, 0, 0, 0, 0)",
             "INSERT INTO SalesLastItemNum (SalesOrderNum, LastItemNum, AllItemsIssued, PaidInFull, InvoiceNum) VALUES ('S2001', 1, 0, 0, 'INV-9')")
        Dim shown = ViewReport(Function(m) m.ScanSalesMnu, Function(f)
                                                            Dim so = TryCast(f, InvSalesOrderFrm)
                                                            If so Is Nothing Then Return False
                                                            AllaToDb.Later(f, Sub()
                                                                                  so.SalesOrderTxt.Text = "S2001"
                                                                                  so.PrintSOCmd.PerformClick()
                                                                              End Sub)
                                                            Return True
                                                        End Function)
        Assert.Equal("salesrptSalesTax.rpt", shown(0))
        Assert.Contains(shown, Function(r) HasCells(r, "S2001", "Bolt Works", "C-200", "CC1U", "Capacitor 1uF", "12", "INV-9"))
        Assert.Equal(2, shown.Count)
    End Sub

    <Fact>
    Public Sub WorkOrderShortageListShowsTheShortParts()
        ' Board ASSY9 takes 2 W-1 and 1 W-2; stock holds 10 W-1 and 3 W-2, so 4 boards are 1 W-2 short.
        Exec("Wholesale.mdb",
             "INSERT INTO Inventory (StockNum, ManfName, PartDescription, ManfPartNum, QtyInStock, ReorderQty, BinLocation, NeedToReorder, Serialized, NonInventory, NumberIssued) VALUES ('W-1', 'Acme', 'Washer', 'WM1', 10, 0, 'A1', 0, 0, 0, 0)",
             "INSERT INTO Inventory (StockNum, ManfName, PartDescription, ManfPartNum, QtyInStock, ReorderQty, BinLocation, NeedToReorder, Serialized, NonInventory, NumberIssued) VALUES ('W-2', 'Acme', 'Wire', 'WM2', 3, 0, 'B2', 0, 0, 0, 0)")
        Exec("Assembly.mdb",
             "INSERT INTO AssemblyMaster (ParentAssemblyNumber, ChildPartNum, ItemNumber, Quantity) VALUES ('ASSY9', 'W-1', 1, 2)",
             "INSERT INTO AssemblyMaster (ParentAssemblyNumber, ChildPartNum, ItemNumber, Quantity) VALUES ('ASSY9', 'W-2', 2, 1)")
        Call New PRIDANIA.AssemblyInfo().AddAssemblyName("ASSY9", "Board", "1", "A", "", "ann", 0, False)
        Dim shown = ViewReport(Function(m) m.ViewEnterWorkOrderMnu, Function(f)
                                                                     Dim n = TryCast(f, NewWorkOrderFrm)
                                                                     Dim w = TryCast(f, WorkOrderFrm)
                                                                     If n IsNot Nothing Then
                                                                         AllaToDb.Later(f, Sub()
                                                                                               n.WorkOrderNumTxt.Text = "wo9"
                                                                                               n.WorkOrderNameTxt.Text = "Ninth"
                                                                                               n.CreateCmd.PerformClick()
                                                                                           End Sub)
                                                                     ElseIf w IsNot Nothing Then
                                                                         AllaToDb.Later(f, Sub()
                                                                                               ' Create New, the board found by its first letters, 4 of it added, issued.
                                                                                               w.CreateNewCmd.PerformClick()
                                                                                               Type(w.EnterAsyTxt, "ASSY9")
                                                                                               w.AddItemCmd.PerformClick()
                                                                                               w.WOItemQtyTxt.Text = "4"
                                                                                               w.AddItemCmd.PerformClick()
                                                                                               w.EditCmd.PerformClick()
                                                                                               w.IssueItemCmd.PerformClick()
                                                                                               w.PrintShortageCmd.PerformClick()
                                                                                           End Sub)
                                                                     Else
                                                                         Return False
                                                                     End If
                                                                     Return True
                                                                 End Function, "Issue the Parts of ASSY9 From Stock to WIP ?")
        Assert.Equal("shortlist.rpt", shown(0))
        Assert.Contains(shown, Function(r) HasCells(r, "WO9", "ASSY9", "W-2", "1"))
        Assert.Equal(2, shown.Count)
    End Sub

    <Fact>
    Public Sub ReceivingReportShowsTheReceiptsInLandscape()
        Exec("Wholesale.mdb",
             "INSERT INTO Purchase (PONum, SupplierName, PoDate, SingleLotBid, StockNum, ManfName, PartDescription, ManfPartNum, Buyer, Qty, UnitCost, TotalCost, DateShip, ShippingCost, LineItemClosed, POCanceled, DropShipItem, ShipOnOurAccount, WePayShipping, GPShippingPaid, OnTime, ReceivedComplete, Taxable, QtyRecv1, DateRecvMemo, DateRecv1) " &
             "VALUES ('P3001', 'Nut Co', '" & Today.ToString("yyyy-MM-dd") & " 00:00:00', 0, 'N-300', 'Acme', 'Hex nut', 'HN3', 'Ann', 6, 0.5, 3, '" & Today.ToString("yyyy-MM-dd") & " 00:00:00', 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, 6, '6 Received " & Format(Today, GlobalS.ComputerDateFormat) & "', '" & Today.ToString("yyyy-MM-dd") & " 00:00:00')")
        Dim shown = ViewReport(Function(m) m.ReceivingReportMnu, Function(f)
                                                                   Dim r = TryCast(f, ReceivingReportFrm)
                                                                   If r Is Nothing Then Return False
                                                                   AllaToDb.Later(f, Sub()
                                                                                         r.StartDateTxt.Value = Today.AddDays(-1)
                                                                                         r.EndDateTxt.Value = Today
                                                                                         r.SelectCriteria.PerformClick()
                                                                                         r.PrintCmd.PerformClick()
                                                                                     End Sub)
                                                                   Return True
                                                               End Function)
        Assert.Equal("Receivedetail.rpt", shown(0))
        Assert.Contains(shown, Function(r) HasCells(r, "P3001", "Nut Co", "N-300", "HN3", "Hex nut", "6", "3"))
        Assert.Equal(2, shown.Count)
    End Sub

    <Fact>
    Public Sub EcoReportPrintWritesTheEcoToThePrinter()
        Dim printDir = db.Root & "/printed/"
        Dim was = Environment.GetEnvironmentVariable("ALLATO_PRINTDIR")
        Environment.SetEnvironmentVariable("ALLATO_PRINTDIR", printDir)
        Dim eco As New PRIDANIA.ECOInfo
        eco.CreateNewECOControlItem("ECO7", "ASSY7", "A", "B", "ann", 2, 1, "In House", 0, False)
        eco.AddECOChangeItems("ECO7", 3, "U-7", "Add", "", 2, "EA", "Chip", "ASSY7", 1, "In House", 0, False, "", "")
        Try
            OnMenu(Function(m) m.EcoReportMnu, Function(f)
                                                   Dim r = TryCast(f, EcoReportFrm)
                                                   If r Is Nothing Then Return False
                                                   AllaToDb.Later(f, Sub()
                                                                         r.ReportOpt1.Checked = True
                                                                         r.SearchTxt.Text = "ECO7"
                                                                         r.PrintCmd.PerformClick()
                                                                         r.Close()
                                                                     End Sub)
                                                   Return True
                                               End Function, Function() True, {})
        Finally
            Environment.SetEnvironmentVariable("ALLATO_PRINTDIR", was)
        End Try
        Dim printed = File.ReadAllLines(Directory.GetFiles(printDir, "ecoprint_*.txt").Single())
        Assert.Equal("Report: ecoprint.rpt", printed(0))
        Assert.Single(printed, Function(l) HasCells(l.Replace(vbTab, "|"), "ECO7", "ASSY7", "Open", "U-7", "Add"))
    End Sub

    <Fact>
    Public Sub TravelerWithSignOffsShowsItsOperationsInPortrait1()
        ' Board ASSY8 of part T-1; its traveler gets operation Solder (template OP8) and sign-off Inspect, so it
        ' prints through the sign-off layout in PrintPortrait1.
        Exec("Wholesale.mdb",
             "INSERT INTO Inventory (StockNum, ManfName, PartDescription, ManfPartNum, QtyInStock, ReorderQty, BinLocation, NeedToReorder, Serialized, NonInventory, NumberIssued) VALUES ('T-1', 'Acme', 'Terminal', 'TM1', 10, 0, 'A1', 0, 0, 0, 0)",
             "INSERT INTO OperationTemplate (TemplateName, OperationName, ItemNum) VALUES ('OP8', 'Solder', 1)")
        Exec("Assembly.mdb", "INSERT INTO AssemblyMaster (ParentAssemblyNumber, ChildPartNum, ItemNumber, Quantity) VALUES ('ASSY8', 'T-1', 1, 1)")
        Call New PRIDANIA.AssemblyInfo().AddAssemblyName("ASSY8", "Panel", "1", "A", "", "ann", 0, False)
        Dim shown = ViewReport(Function(m) m.ViewEnterWorkOrderMnu, Function(f)
                                                                     Dim n = TryCast(f, NewWorkOrderFrm)
                                                                     Dim w = TryCast(f, WorkOrderFrm)
                                                                     If n IsNot Nothing Then
                                                                         AllaToDb.Later(f, Sub()
                                                                                               n.WorkOrderNumTxt.Text = "wo8"
                                                                                               n.WorkOrderNameTxt.Text = "Eighth"
                                                                                               n.CreateCmd.PerformClick()
                                                                                           End Sub)
                                                                     ElseIf w IsNot Nothing Then
                                                                         AllaToDb.Later(f, Sub()
                                                                                               w.CreateNewCmd.PerformClick()
                                                                                               Type(w.EnterAsyTxt, "ASSY8")
                                                                                               w.AddItemCmd.PerformClick()
                                                                                               w.WOItemQtyTxt.Text = "2"
                                                                                               w.AddItemCmd.PerformClick()
                                                                                               w.EditCmd.PerformClick()
                                                                                               ' The traveler is made, given its operation and sign-off, and opened again.
                                                                                               w.CreateTravelerCmd.PerformClick()
                                                                                               Application.OpenForms.OfType(Of WorkOrderTravelerFrm).Single().Close()
                                                                                               Call New PRIDANIA.WorkOrderTravelerInfo().ADDWorkOrderTravelerOperations("WO8", False, "ASSY8", "OP8")
                                                                                               Exec("Assembly.mdb", "INSERT INTO WorkOrderTravelerItems (WorkOrderTravelerNum, AssemblyNum, AssemblyName, ItemQty, ProcessSignoffName, SignOffItemNum, OperationItemNum, LeadDays) VALUES ('WO8', 'ASSY8', 'Panel', 2, 'Inspect', 1, 0, 0)")
                                                                                               w.CreateTravelerCmd.PerformClick()
                                                                                               Application.OpenForms.OfType(Of WorkOrderTravelerFrm).Single().PrintTravelerCmd.PerformClick()
                                                                                           End Sub)
                                                                     Else
                                                                         Return False
                                                                     End If
                                                                     Return True
                                                                 End Function)
        Assert.Equal("WorkOrderTraveler1.rpt", shown(0))
        ' The sign-off rows go to the layout's sign-off subreport, which the stand-in (no layout) does not list.
        Assert.Contains(shown, Function(r) HasCells(r, "WO8", "ASSY8", "Panel", "2", "Solder", "Eighth"))
        Assert.Equal(2, shown.Count)
    End Sub

    <Fact>
    Public Sub ViewerTellsOfAMissingReportFile()
        GlobalS.SystemReportDir = db.Root & "/noreports/"
        Call New PRIDANIA.ConnectionStrings().SaveSetup()
        Exec("Wholesale.mdb", "INSERT INTO Inventory (StockNum, ManfName, PartDescription, ManfPartNum, QtyInStock, BinLocation, NeedToReorder, Serialized, NonInventory) VALUES ('M-500', 'Acme', 'Magnet', 'MG5', 1, 'C3', 0, 0, 0)")
        Dim shown = ViewReport(Function(m) m.InventoryReoprtMenu, Function(f)
                                                                   Dim p = TryCast(f, PrintInventory)
                                                                   If p Is Nothing Then Return False
                                                                   AllaToDb.Later(f, Sub() p.PrintItCmd.PerformClick())
                                                                   Return True
                                                               End Function, "Report Inventory4.rpt NOT Found in " & db.Root & "/noreports/")
        Assert.Equal({"Inventory4.rpt"}, shown)
    End Sub

    <Fact>
    Public Sub AMarginTypedInTheViewerOfAMissingReportIsTakenQuietly()
        GlobalS.SystemReportDir = db.Root & "/noreports/"
        Call New PRIDANIA.ConnectionStrings().SaveSetup()
        Exec("Wholesale.mdb", "INSERT INTO Inventory (StockNum, ManfName, PartDescription, ManfPartNum, QtyInStock, BinLocation, NeedToReorder, Serialized, NonInventory) VALUES ('M-600', 'Acme', 'Magnet', 'MG6', 1, 'C3', 0, 0, 0)")
        Dim faults As New List(Of String)
        Dim typed = False
        OnMenu(Function(m) m.InventoryReoprtMenu, Function(f)
                                                      If TypeOf f Is PrintInventory Then
                                                          AllaToDb.Later(f, Sub() CType(f, PrintInventory).PrintItCmd.PerformClick())
                                                          Return True
                                                      End If
                                                      If Not TypeOf f Is PrintPortrait Then Return False
                                                      If Application.OpenForms.Cast(Of Form).Any(Function(o) UiDriver.MessageText(o) IsNot Nothing) Then Return False
                                                      AllaToDb.Later(f, Sub()
                                                                            ' The user types a top margin and leaves the box.
                                                                            Dim box = f.Controls.Find("TopMarginTxt", True).Single()
                                                                            box.Text = "0.5"
                                                                            Try
                                                                                GetType(Control).GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {EventArgs.Empty})
                                                                            Catch ex As Exception
                                                                                faults.Add(ex.InnerException.Message)
                                                                            End Try
                                                                            typed = True
                                                                            Dim forms = Application.OpenForms.Cast(Of Form).ToList()
                                                                            For Each o In forms
                                                                                If Not TypeOf o Is MainForm AndAlso o.IsHandleCreated Then o.Close()
                                                                            Next
                                                                            Dim main = forms.OfType(Of MainForm).First()
                                                                            AllaToDb.Later(main, Sub() main.Close())
                                                                        End Sub)
                                                      Return True
                                                  End Function, Function() typed, {"Report Inventory4.rpt NOT Found in " & db.Root & "/noreports/"})
        Assert.True(typed)
        Assert.Empty(faults)
    End Sub
End Class
