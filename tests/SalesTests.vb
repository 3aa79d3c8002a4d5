Imports AllaTo
Imports AllaTo.PRIDANIA

''' <summary>Sales jobs (orders, proposals, reports, packing lists, RMAs), each through the program's own screens.</summary>
<Collection("ui")>
Public Class SalesTests
    Implements IClassFixture(Of AllaToDb)

    Private ReadOnly db As AllaToDb
    Private ReadOnly Msgs As New List(Of String)
    Private ReadOnly Opened As New List(Of String)
    ''' <summary>Message box texts (prefix) to answer No; others get Yes or OK.</summary>
    Private ReadOnly SayNo As New List(Of String)

    Public Sub New(ByVal db As AllaToDb)
        Me.db = db
        db.Use()
        GlobalS.SystemReportDir = ReportDir()
        ' Each test starts from empty sales tables (the database is shared by the class).
        Exec("DELETE FROM Sales", "DELETE FROM SalesLastItemNum", "DELETE FROM Proposal", "DELETE FROM ProposalLastItemNum", "DELETE FROM Purchase",
             "DELETE FROM Inventory", "DELETE FROM Customer", "DELETE FROM Employee", "DELETE FROM SerialNumbers", "DELETE FROM LastSales", "DELETE FROM LastPo")
        For Each t In {"WorkOrder", "WorkOrderItems", "RMA", "AssemblyName", "AssemblyMaster"}
            ExecAsm("DELETE FROM " & t)
        Next
    End Sub

    ''' <summary>Runs SQL on Wholesale.mdb.</summary>
    Private Sub Exec(ByVal ParamArray sql As String())
        DatabaseFiles.Exec("Wholesale.mdb", sql)
    End Sub

    Private Function Query(ByVal sql As String) As DataTable
        Return DatabaseFiles.Query("Wholesale.mdb", sql)
    End Function

    ''' <summary>
    ''' Shows form as the menu does and plays steps once it is up. Message boxes are answered Yes (or OK, or No
    ''' for texts in SayNo); other windows go to dialog, which plays them (or they are noted and closed).
    ''' </summary>
    Private Sub Play(ByVal form As Form, ByVal steps As Action, Optional ByVal dialog As Func(Of Form, Boolean) = Nothing)
        Dim err As Exception = Nothing
        Dim seen As New HashSet(Of Form)
        Dim started = DateTime.Now
        Dim timer As New Timer With {.Interval = 50}
        Dim closedAt As DateTime? = Nothing
        AddHandler timer.Tick, UiDriver.Guarded(
            Sub()
                If UiDriver.Closed(form, closedAt) Then Return
                If (DateTime.Now - started).TotalSeconds > 90 Then
                    If err Is Nothing Then err = New TimeoutException("the screen did not close in time")
                    For Each x As Form In Application.OpenForms.Cast(Of Form).ToList() : x.Close() : Next
                    Return
                End If
                For Each x As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If Not x.Visible OrElse seen.Contains(x) Then Continue For
                    seen.Add(x)
                    Dim d = x
                    If x Is form Then
                        AllaToDb.Later(x, Sub()
                                              Try
                                                  steps()
                                              Catch ex As Exception
                                                  If err Is Nothing Then err = ex
                                              End Try
                                              If Not form.IsDisposed Then form.Close()
                                          End Sub)
                        Continue For
                    End If
                    Dim t = UiDriver.MessageText(x)
                    If t IsNot Nothing Then
                        Msgs.Add(t)
                        Dim want = If(SayNo.Any(Function(s) t.StartsWith(s)), "No", "Yes")
                        Dim b = x.Controls.OfType(Of Button).FirstOrDefault(Function(c) c.Text.Replace("&", "") = want)
                        If b IsNot Nothing Then b.PerformClick() Else x.Close()
                    Else
                        Opened.Add(x.GetType().Name)
                        AllaToDb.Later(x, Sub()
                                              Try
                                                  If dialog Is Nothing OrElse Not dialog(d) Then d.Close()
                                              Catch ex As Exception
                                                  If err Is Nothing Then err = ex
                                                  d.Close()
                                              End Try
                                          End Sub)
                    End If
                Next
            End Sub,
            Sub(ex) If err Is Nothing Then err = ex)
        Dim h As Threading.ThreadExceptionEventHandler = Sub(s, e) If err Is Nothing Then err = e.Exception
        AddHandler Application.ThreadException, h
        timer.Start()
        Application.Run(form)
        timer.Dispose()
        RemoveHandler Application.ThreadException, h
        If err IsNot Nothing Then Throw New Exception(form.GetType().Name & ": " & err.Message, err)
    End Sub

    ''' <summary>
    ''' Starts MainForm, clicks its menu item and plays steps on the screen of type T once it shows (other windows go
    ''' to dialog, else to Dialogs); the screen and MainForm are closed after.
    ''' </summary>
    Private Sub OnMenu(Of T As Form)(ByVal menu As Func(Of MainForm, MenuItem), ByVal steps As Action(Of T), Optional ByVal dialog As Func(Of Form, Boolean) = Nothing)
        Dim main As New MainForm
        Dim err As Exception = Nothing
        Dim shown = False
        Play(main, Sub()
                       menu(main).PerformClick()
                       ' A screen shown without ShowDialog: wait for it to close.
                       While Application.OpenForms.OfType(Of T).Any()
                           Application.DoEvents()
                           Threading.Thread.Sleep(10)
                       End While
                   End Sub,
             Function(d)
                 If TypeOf d Is T AndAlso Not shown Then
                     shown = True
                     ' MainForm's start read the report folder from the setup again.
                     GlobalS.SystemReportDir = ReportDir()
                     OnTop(d, Sub()
                                  Try
                                      steps(CType(d, T))
                                  Catch ex As Exception
                                      err = ex
                                  End Try
                                  If Not d.IsDisposed Then d.Close()
                              End Sub)
                     Return True
                 End If
                 Return If(dialog Is Nothing, Dialogs(d), dialog(d))
             End Function)
        If err IsNot Nothing Then Throw New Exception(GetType(T).Name & ": " & err.Message, err)
        Assert.True(shown, GetType(T).Name & " did not show")
    End Sub

    ''' <summary>Runs step once f is the topmost form (a dialog that f opens itself is played first).</summary>
    Private Shared Sub OnTop(ByVal f As Form, ByVal [step] As Action)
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
    End Sub

    ''' <summary>Lets the screens and the dialog player run until cond holds (at most 10 s).</summary>
    Private Shared Sub WaitFor(ByVal cond As Func(Of Boolean))
        Dim started = DateTime.Now
        While Not cond() AndAlso (DateTime.Now - started).TotalSeconds < 10
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>Answers VB's InputBox with text.</summary>
    Private Shared Function InputAnswer(ByVal d As Form, ByVal text As String) As Boolean
        If d.GetType() IsNot GetType(Form) OrElse Not d.Controls.OfType(Of TextBox).Any() Then Return False
        d.Controls.OfType(Of TextBox).First().Text = text
        CType(d.AcceptButton, Button).PerformClick()
        Return True
    End Function

    ''' <summary>Pages that a print document's PrintPage handler draws (on a bitmap: the machine has no printer).</summary>
    Private Shared Function Pages(ByVal doc As Drawing.Printing.PrintDocument) As Integer
        Dim n = 0
        Using b As New Drawing.Bitmap(850, 1100), g = Drawing.Graphics.FromImage(b)
            Dim more = True
            While more AndAlso n < 50
                Dim e As New Drawing.Printing.PrintPageEventArgs(g, New Drawing.Rectangle(50, 50, 750, 1000), New Drawing.Rectangle(0, 0, 850, 1100), Nothing)
                GetType(Drawing.Printing.PrintDocument).GetMethod("OnPrintPage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(doc, {e})
                more = e.HasMorePages
                n += 1
            End While
        End Using
        Return n
    End Function

    ''' <summary>Moves the focus into c and out again, so its Leave handler runs as when the user tabs on.</summary>
    Private Shared Sub Leave(ByVal c As Control)
        c.Focus()
        c.FindForm().SelectNextControl(c, True, True, True, True)
    End Sub

    ''' <summary>Answers the part search (GetNewStockNumFrm) with a stock number, as typed by the user.</summary>
    Private Shared Function PickPart(ByVal f As Form, ByVal stock As String, ByVal manf As String, ByVal desc As String) As Boolean
        Dim g = TryCast(f, GetNewStockNumFrm)
        If g Is Nothing Then Return False
        g.StockNumTxt.Text = stock
        g.ManfPartNumTxt.Text = manf
        g.PartDescriptionLbl.Text = desc
        g.SubmitAndCloseCmd.PerformClick()
        Return True
    End Function

    Private Sub AddPart(ByVal stock As String, ByVal manf As String, ByVal desc As String, ByVal qty As Integer, ByVal cost As Double)
        Exec(String.Format("INSERT INTO Inventory (StockNum, ManfName, PartDescription, ManfPartNum, QtyInStock, BinLocation, NeedToReorder, Serialized, NonInventory) VALUES ('{0}', 'Acme', '{2}', '{1}', {3}, 'A1', 0, 0, 0)", stock, manf, desc, qty))
        Exec(String.Format("INSERT INTO Purchase (PONum, SupplierName, PoDate, SingleLotBid, StockNum, ManfName, PartDescription, ManfPartNum, Buyer, Qty, UnitCost, TotalCost, DateShip, ShippingCost, LineItemClosed, POCanceled, DropShipItem, ShipOnOurAccount, WePayShipping, GPShippingPaid, OnTime, ReceivedComplete, Taxable) " &
             "VALUES ('P-{0}', 'Widget Co', '2024-03-04 00:00:00', 0, '{0}', 'Acme', '{2}', '{1}', 'Ann', 40, {3}, {4}, '2024-03-11 00:00:00', 0, 1, 0, 0, 0, 0, 0, 0, 1, 0)", stock, manf, desc, cost, cost * 40))
    End Sub

    Private Sub AddCustomer(ByVal name As String)
        Exec("INSERT INTO Customer (CustomerName, ShippingAddressMemo, BillingAddressMemo, SalesTaxPercent, WebGenerated) VALUES ('" & name & "', '1 Main St', '1 Main St', 8, 0)")
    End Sub

    Private Function Qty(ByVal stock As String) As Integer
        Return CInt(Query("SELECT QtyInStock FROM Inventory WHERE StockNum = '" & stock & "'").Rows(0)(0))
    End Function

    ''' <summary>Types a new order with the given lines on f (S-... stock numbers picked in the part search); later lines
    ''' through Add Line Item, or with another as "Done" offers them ("Enter Another Line Item" answered Yes).</summary>
    Private Sub NewOrder(ByVal f As InvSalesOrderFrm, ByVal so As String, ByVal lines As (Stock As String, Qty As String, Price As String)(), Optional ByVal another As Boolean = False)
        f.NewCmd.PerformClick()
        If f.SalesOrderTxt.Text = "" Then f.SalesOrderTxt.Text = so
        f.CustomerNameCmb.SelectedItem = "Bolt Corp"
        f.CustomerOrderTxt.Text = "C-" & so
        f.SalesPersonCmb.SelectedItem = "Ann"
        f.DateDueTxt.Text = Format(Today.AddDays(7), GlobalS.ComputerDateFormat)
        f.TermsCmb.Text = "Net 30"
        f.ShipViaCmb.Text = "UPS"
        f.FobPointCmb.Text = "Origin"
        f.ShippingCostTxt.Text = "5.00"
        For i = 0 To lines.Length - 1
            If i > 0 AndAlso Not another Then f.AddCmd.PerformClick()
            pick = lines(i).Stock
            f.SearchAndSelectPartNumsCmd.PerformClick()
            f.QtyTxt.Text = lines(i).Qty
            f.UnitPriceTxt.Text = lines(i).Price
            Leave(f.UnitPriceTxt)
            If another Then AnotherLine(i < lines.Length - 1)
            If i = 0 OrElse another Then f.NewCmd.PerformClick() Else f.AddCmd.PerformClick()
        Next
    End Sub

    Private pick As String

    ''' <summary>How the next "Enter Another Line Item" is answered: Yes when yes, else No.</summary>
    Private Sub AnotherLine(ByVal yes As Boolean)
        SayNo.Remove("Enter Another Line Item")
        If Not yes Then SayNo.Add("Enter Another Line Item")
    End Sub

    ''' <summary>Plays the dialogs the sales screens open: part search, password, serial numbers, viewers.</summary>
    Private Function Dialogs(ByVal d As Form) As Boolean
        If PickPart(d, pick, "M" & pick, "Part " & pick) Then Return True
        If TypeOf d Is SystemPasswordFrm Then Return AllaToDb.Answer(d, False)
        Dim sn = TryCast(d, SerialNumberSalesFrm)
        If sn IsNot Nothing Then
            For i = 0 To GlobalS.GlobalTotalQtyToRecieve - 1 : sn.SerialNumberLst.SetSelected(i, True) : Next
            sn.CloseCmd.PerformClick()
            Return True
        End If
        If TypeOf d Is PrintPortrait OrElse TypeOf d Is PrintLandscape OrElse TypeOf d Is PrintPortrait1 Then
            Printed.Add(GlobalS.PrintReportName)
            For Each g In Grids(d)
                For Each r As DataGridViewRow In g.Rows
                    Printed.Add(String.Join("|", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) Convert.ToString(c.Value))))
                Next
            Next
        End If
        Return False
    End Function

    Private ReadOnly Printed As New List(Of String)

    Private Shared Function Grids(ByVal c As Control) As List(Of DataGridView)
        Dim all As New List(Of DataGridView)
        For Each child As Control In c.Controls
            If TypeOf child Is DataGridView Then all.Add(CType(child, DataGridView)) Else all.AddRange(Grids(child))
        Next
        Return all
    End Function

    Private Sub ExecAsm(ByVal sql As String)
        DatabaseFiles.Exec("Assembly.mdb", sql)
    End Sub

    ''' <summary>Raises a control's protected On... event method, as the user's key or mouse does.</summary>
    Private Shared Sub Raise(ByVal c As Control, ByVal name As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ''' <summary>Cells of the rows that PRIDANIA's table holds, joined by "|".</summary>
    Private Function Rows(ByVal sql As String) As List(Of String)
        Return Query(sql).Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToList()
    End Function

    Private Sub Setup()
        AddCustomer("Bolt Corp")
        Call New EmployeeInfo().AddEmployee("Ann", "ANN", "")
        SayNo.Add("Enter Another Line Item")
    End Sub

    ''' <summary>A new order: lines from stock, a line edited and deleted; totals, profit and stock follow (stock taken by the order).</summary>
    <Fact>
    Public Sub SalesOrderLinesAddEditDeleteKeepTotalsAndStock()
        Setup()
        AddPart("S-100", "MS-100", "Part S-100", 20, 2.5)
        AddPart("S-200", "MS-200", "Part S-200", 10, 4)
        GlobalS.SalesOrderDecreaseInvQty = 1
        Dim shown As New List(Of String)
        Dim f As New InvSalesOrderFrm
        GlobalS.InvSalesOrderForm = f
        Play(f, Sub()
                    NewOrder(f, "SO-1", {("S-100", "3", "10.00"), ("S-200", "2", "7.50")})
                    shown.Add(f.StockNumLst.Items.Count & " " & f.TotalSalesCostLbl.Text & " " & f.TotalGrossProfitlbl.Text)
                    f.StockNumLst.SelectedIndex = 1
                    f.EditCmd.PerformClick()
                    f.QtyTxt.Text = "4"
                    Leave(f.QtyTxt)
                    f.EditCmd.PerformClick()
                    shown.Add(f.TotalSalesCostLbl.Text & " " & f.TotalGrossProfitlbl.Text & " " & Qty("S-200"))
                    f.StockNumLst.SelectedIndex = 0
                    f.DelCmd.PerformClick()
                    shown.Add(f.StockNumLst.Items.Count & " " & f.TotalSalesCostLbl.Text)
                End Sub, AddressOf Dialogs)
        ' 3 x 10 + 2 x 7.50 + 5 shipping; profit 30 - 7.50 + 15 - 8.
        Assert.Equal({"2 50.00 29.50", "65.00 36.50 6", "1 35.00"}, shown)
        Assert.Equal(20, Qty("S-100"))
        Assert.Equal({"SO-1|S-200|4|7.5|30"}, Rows("SELECT SalesOrderNum, StockNum, Qty, UnitPrice, TotalPrice FROM Sales"))
    End Sub

    ''' <summary>A line edited to another part, same quantity: the old part gets its stock back, the new part gives it.</summary>
    <Fact>
    Public Sub SalesOrderLineEditedToAnotherPartMovesTheStock()
        Setup()
        AddPart("S-100", "MS-100", "Part S-100", 20, 2.5)
        AddPart("S-200", "MS-200", "Part S-200", 10, 4)
        GlobalS.SalesOrderDecreaseInvQty = 1
        Dim f As New InvSalesOrderFrm
        GlobalS.InvSalesOrderForm = f
        Play(f, Sub()
                    NewOrder(f, "SO-2", {("S-100", "3", "10.00")})
                    f.StockNumLst.SelectedIndex = 0
                    f.EditCmd.PerformClick()
                    f.StockNumTxt.Text = "S-200"
                    f.ManfPartNumTxt.Text = "MS-200"
                    Leave(f.QtyTxt)
                    f.EditCmd.PerformClick()
                End Sub, AddressOf Dialogs)
        Assert.Equal({"S-200|3"}, Rows("SELECT StockNum, Qty FROM Sales"))
        Assert.Equal(20, Qty("S-100"))
        Assert.Equal(7, Qty("S-200"))
    End Sub

    ''' <summary>Sales Order (its menu): a new order's second line, entered where "Done" asks for another line item, is saved with the next item number.</summary>
    <Fact>
    Public Sub SalesOrderTakesAnotherLineWithItsNumber()
        Setup()
        AddPart("S-110", "MS-110", "Part S-110", 5, 1)
        AddPart("S-120", "MS-120", "Part S-120", 5, 1)
        OnMenu(Of InvSalesOrderFrm)(Function(m) m.ScanSalesMnu, Sub(f) NewOrder(f, "SO-5", {("S-110", "1", "3.00"), ("S-120", "2", "4.00")}, another:=True))
        Assert.Equal({"1|S-110|1", "2|S-120|2"}, Rows("SELECT ItemNum, StockNum, Qty FROM Sales ORDER BY ItemNum"))
    End Sub

    ''' <summary>Stock left in place by the order: Process Shipment takes it and the serial numbers; invoice, print, delete.</summary>
    <Fact>
    Public Sub SalesOrderShipsWithSerialsInvoicesPrintsAndDeletes()
        Setup()
        AddPart("S-300", "MS-300", "Part S-300", 5, 3)
        AddPart("S-400", "MS-400", "Part S-400", 8, 1)
        Exec("UPDATE Inventory SET Serialized = 1 WHERE StockNum = 'S-300'")
        For Each n In {"SN1", "SN2", "SN3"}
            Exec("INSERT INTO SerialNumbers (StockNum, ManfPartNum, SerialNumber, LotNumber, PoNum, Issued) VALUES ('S-300', 'MS-300', '" & n & "', 'L1', 'P-S-300', 0)")
        Next
        GlobalS.SalesOrderDecreaseInvQty = 0
        Dim shown As New List(Of String)
        Dim f As New InvSalesOrderFrm
        GlobalS.InvSalesOrderForm = f
        Play(f, Sub()
                    NewOrder(f, "SO-2", {("S-300", "2", "20.00"), ("S-400", "3", "4.00")})
                    shown.Add(f.TotalSalesCostLbl.Text & " " & Qty("S-300") & " " & Qty("S-400"))
                    f.ProcessShipmentCmd.PerformClick()
                    shown.Add(Qty("S-300") & " " & Qty("S-400"))
                    shown.AddRange(Rows("SELECT StockNum, QtyIssued, SerialNumber FROM Sales"))
                    f.AddEditInvoiceNumCmd.PerformClick()
                    f.InvoiceNumTxt.Text = "INV-9"
                    f.AddEditInvoiceNumCmd.PerformClick()
                    shown.AddRange(Rows("SELECT InvoiceNum FROM SalesLastItemNum"))
                    f.PrintSOCmd.PerformClick()
                    f.DeleteSalesOrderCmd.PerformClick()
                End Sub, AddressOf Dialogs)
        Assert.Equal({"57.00 5 8", "3 5", "S-300|2|SN1:SN2:", "S-400|3|", "INV-9"}, shown)
        Assert.Equal("salesrptSalesTax.rpt", Printed(0))
        Assert.Contains(Printed, Function(r) r.Contains("|S-300|Part S-300|MS-300|") AndAlso r.Contains("|2|20|40|5|57|"))
        Assert.Empty(Rows("SELECT * FROM Sales"))
        Assert.Equal({"SN1|False", "SN2|False", "SN3|False"}, Rows("SELECT SerialNumber, Issued FROM SerialNumbers"))
    End Sub

    ''' <summary>A proposal is entered (comments through the popup), printed and turned into a sales order with the same lines; the order takes the stock.</summary>
    <Fact>
    Public Sub ProposalPrintsAndBecomesSalesOrder()
        Setup()
        AddPart("S-500", "MS-500", "Part S-500", 9, 2)
        AddPart("S-600", "MS-600", "Part S-600", 4, 5)
        GlobalS.SalesOrderDecreaseInvQty = 1
        GlobalS.AutoSoNum = 1
        Dim shown As New List(Of String)
        Dim f As New InvProposalOrderFrm
        GlobalS.InvProposalOrderForm = f
        Play(f, Sub()
                    f.NewCmd.PerformClick()
                    f.SalesOrderTxt.Text = "PR-1"
                    f.CustomerNameCmb.SelectedItem = "Bolt Corp"
                    f.CustomerOrderTxt.Text = "C-PR"
                    f.SalesPersonCmb.SelectedItem = "Ann"
                    f.DateDueTxt.Text = Format(Today.AddDays(7), GlobalS.ComputerDateFormat)
                    f.TermsCmb.Text = "Net 30"
                    f.ShipViaCmb.Text = "UPS"
                    f.FobPointCmb.Text = "Origin"
                    f.ShippingCostTxt.Text = "6.00"
                    f.CommentPopupCmd.PerformClick()
                    For Each l In {("S-500", "4", "3.00"), ("S-600", "2", "9.00")}
                        If l.Item1 = "S-600" Then f.AddCmd.PerformClick()
                        pick = l.Item1
                        f.SearchAndSelectPartNumsCmd.PerformClick()
                        f.QtyTxt.Text = l.Item2
                        f.UnitPriceTxt.Text = l.Item3
                        Leave(f.UnitPriceTxt)
                        If l.Item1 = "S-500" Then f.NewCmd.PerformClick() Else f.AddCmd.PerformClick()
                    Next
                    shown.Add(f.StockNumLst.Items.Count & " " & f.TotalSalesCostLbl.Text & " " & Qty("S-500") & " " & Qty("S-600"))
                    f.PrintSOCmd.PerformClick()
                    f.CreateSalesOrderCmd.PerformClick()
                    shown.Add(f.SalesOrderNumberLbl.Text & " " & Qty("S-500") & " " & Qty("S-600"))
                End Sub,
             Function(d)
                 Dim c = TryCast(d, CommentPopupFrm)
                 If c Is Nothing Then Return Dialogs(d)
                 shown.Add(c.Text)
                 c.CommentsRTxt.Text = "Call first"
                 c.OKCmd.PerformClick()
                 Return True
             End Function)
        Assert.Equal({"Proposal Comments", "2 36.00 9 4", "0 5 2"}, shown)
        Assert.Equal("ProposalrptSalesTax.rpt", Printed(0))
        Assert.Equal({"PR-1|S-500|4|3|12|4", "PR-1|S-600|2|9|18|8"}, Rows("SELECT SalesOrderNum, StockNum, Qty, UnitPrice, TotalPrice, GrossItemProfit FROM Proposal"))
        Assert.Equal({"Call first"}, Rows("SELECT Comment FROM Proposal WHERE StockNum = 'S-500'"))
        Assert.Equal({"0|Bolt Corp|S-500|4|3|12|4", "0|Bolt Corp|S-600|2|9|18|8"}, Rows("SELECT SalesOrderNum, CustomerName, StockNum, Qty, UnitPrice, TotalPrice, GrossItemProfit FROM Sales"))
        Assert.Equal({"0|36|12"}, Rows("SELECT SalesOrderNum, SalesOrderTotalCost, TotalGrossProfit FROM SalesLastItemNum"))
    End Sub

    ''' <summary>Proposal printed: a line whose part has no bin location prints none, not the bin of the line before.</summary>
    <Fact>
    Public Sub ProposalPrintShowsNoBinForAPartWithoutOne()
        Setup()
        AddPart("S-150", "MS-150", "Part S-150", 5, 1)
        AddPart("S-160", "MS-160", "Part S-160", 5, 1)
        Exec("UPDATE Inventory SET BinLocation = 'BIN-150' WHERE StockNum = 'S-150'", "UPDATE Inventory SET BinLocation = NULL WHERE StockNum = 'S-160'")
        Dim f As New InvProposalOrderFrm
        GlobalS.InvProposalOrderForm = f
        Play(f, Sub()
                f.NewCmd.PerformClick()
                f.SalesOrderTxt.Text = "PR-3"
                f.CustomerNameCmb.SelectedItem = "Bolt Corp"
                f.CustomerOrderTxt.Text = "C-PR3"
                f.SalesPersonCmb.SelectedItem = "Ann"
                f.DateDueTxt.Text = Format(Today.AddDays(7), GlobalS.ComputerDateFormat)
                f.TermsCmb.Text = "Net 30"
                f.ShipViaCmb.Text = "UPS"
                f.FobPointCmb.Text = "Origin"
                For Each l In {"S-150", "S-160"}
                    If l = "S-160" Then f.AddCmd.PerformClick()
                    pick = l
                    f.SearchAndSelectPartNumsCmd.PerformClick()
                    f.QtyTxt.Text = "1"
                    f.UnitPriceTxt.Text = "3.00"
                    Leave(f.UnitPriceTxt)
                    If l = "S-150" Then f.NewCmd.PerformClick() Else f.AddCmd.PerformClick()
                Next
                f.PrintSOCmd.PerformClick()
                WaitFor(Function() Printed.Count > 0)
            End Sub, AddressOf Dialogs)
        Assert.Contains(Printed, Function(r) r.Contains("|S-150|") AndAlso r.Contains("BIN-150"))
        Assert.Contains(Printed, Function(r) r.Contains("|S-160|") AndAlso Not r.Contains("BIN-150"))
    End Sub

    ''' <summary>Proposal (its menu): a new proposal's second line, entered where "Done" asks for another line item, is saved with the next item number.</summary>
    <Fact>
    Public Sub ProposalTakesAnotherLineWithItsNumber()
        Setup()
        AddPart("S-130", "MS-130", "Part S-130", 5, 1)
        AddPart("S-140", "MS-140", "Part S-140", 5, 1)
        OnMenu(Of InvProposalOrderFrm)(Function(m) m.ProposalMnu,
            Sub(f)
                f.NewCmd.PerformClick()
                f.SalesOrderTxt.Text = "PR-2"
                f.CustomerNameCmb.SelectedItem = "Bolt Corp"
                f.SalesPersonCmb.SelectedItem = "Ann"
                f.DateDueTxt.Text = Format(Today.AddDays(7), GlobalS.ComputerDateFormat)
                f.TermsCmb.Text = "Net 30"
                f.ShipViaCmb.Text = "UPS"
                f.FobPointCmb.Text = "Origin"
                For Each l In {("S-130", "1"), ("S-140", "2")}
                    pick = l.Item1
                    f.SearchAndSelectPartNumsCmd.PerformClick()
                    f.QtyTxt.Text = l.Item2
                    f.UnitPriceTxt.Text = "3.00"
                    Leave(f.UnitPriceTxt)
                    AnotherLine(l.Item1 = "S-130")
                    f.NewCmd.PerformClick()
                Next
            End Sub)
        Assert.Equal({"1|S-130|1", "2|S-140|2"}, Rows("SELECT ItemNum, StockNum, Qty FROM Proposal ORDER BY ItemNum"))
    End Sub

    ''' <summary>Sales report by date range: gross profit shown, invoice # added, purchase and work orders created from it.</summary>
    <Fact>
    Public Sub SalesReportByDateShowsProfitInvoiceAndCreatesOrders()
        Setup()
        AddPart("S-700", "MS-700", "Part S-700", 1, 2)
        AddPart("A-100", "MA-100", "Part A-100", 0, 10)
        ExecAsm("INSERT INTO AssemblyName (AssemblyNumber, AssemblyName, LastItemNum, LaborHrs, RevNum, AssemblyType, Released, OffsetDays, DropShip, OpenForEdit) VALUES ('A-100', 'Part A-100', 1, 0, 'A', 'Inventory', 0, 0, 0, 0)")
        ExecAsm("INSERT INTO AssemblyMaster (ParentAssemblyNumber, ChildPartNum, Units, Quantity, PartIsAnAssembly, ItemNumber) VALUES ('A-100', 'S-700', 'EA', 2, 0, 1)")
        GlobalS.SalesOrderDecreaseInvQty = 0
        GlobalS.SalesReportsCreatePurchaseFlag = 1
        GlobalS.NegativeInvFlag = 1
        Dim f As New InvSalesOrderFrm
        GlobalS.InvSalesOrderForm = f
        Play(f, Sub() NewOrder(f, "SO-7", {("S-700", "5", "6.00"), ("A-100", "2", "30.00")}), AddressOf Dialogs)
        Dim shown As New List(Of String)
        Dim r As New SalesReportFrm
        Play(r, Sub()
                    r.SelectCriteria.PerformClick()
                    shown.Add(r.CriteriaLbl.Text)
                    shown.Add(CType(r.DBGrid1.DataSource, DataTable).Rows.Count & " " & r.TotalGrossProfitTxt.Text & " " & r.TotalPOCost.Text)
                    r.AddEditInvoiceNumCmd.PerformClick()
                    r.InvoiceNumTxt.Text = "INV-77"
                    r.PaidInFullChk.Checked = True
                    r.AddEditInvoiceNumCmd.PerformClick()
                    r.CreatePurchaseOrdersCmd.PerformClick()
                    r.CreateWorkOrdersCmd.PerformClick()
                End Sub,
             Function(d)
                 Dim c = TryCast(d, SalesReportCriteria)
                 If c Is Nothing Then Return Dialogs(d)
                 c.Opt3.Checked = True
                 c.WithInDateRange.Checked = True
                 c.StartDateTxt.Value = Today.AddDays(-1)
                 c.EndDateTxt.Value = Today.AddDays(1)
                 c.SelectCmd.PerformClick()
                 Return True
             End Function)
        Assert.Equal("All Sales Order(s) And Sales Order Date Between " & Format(Today.AddDays(-1), GlobalS.ComputerDateFormat) & " - " & Format(Today.AddDays(1), GlobalS.ComputerDateFormat), shown(0))
        ' Profit 5 x (6 - 2) + 2 x (30 - 10); total 30 + 60 + 5 shipping.
        Assert.Equal("1 60.00 95.00", shown(1))
        Assert.Equal({"SO-7|INV-77|True"}, Rows("SELECT SalesOrderNum, InvoiceNum, PaidInFull FROM SalesLastItemNum"))
        ' The purchased part is ordered again from its last supplier; the assembly gets a work order.
        Assert.Equal({"0|Widget Co|S-700|5"}, Rows("SELECT PONum, SupplierName, StockNum, Qty FROM Purchase WHERE PONum NOT LIKE 'P-%'"))
        Dim t = DatabaseFiles.Query("Assembly.mdb", "SELECT w.WorkOrderNum, w.WorkOrderName, i.AssemblyNum, i.ItemQty FROM WorkOrder w JOIN WorkOrderItems i ON i.WorkOrderNum = w.WorkOrderNum")
        Assert.Equal({"C-SO-7-2|Bolt Corp|A-100|2"}, t.Rows.Cast(Of DataRow).Select(Function(x) String.Join("|", x.ItemArray)))
    End Sub

    ''' <summary>The sales report's line items cost of a large order keeps the cents.</summary>
    <Fact>
    Public Sub SalesReportLineItemsCostOfALargeOrderKeepsTheCents()
        Setup()
        AddPart("S-710", "MS-710", "Part S-710", 5, 2)
        GlobalS.SalesOrderDecreaseInvQty = 0
        Dim f As New InvSalesOrderFrm
        GlobalS.InvSalesOrderForm = f
        Play(f, Sub() NewOrder(f, "SO-71", {("S-710", "3", "1500000.25")}), AddressOf Dialogs)
        Dim shown As String = Nothing
        Dim r As New SalesReportFrm
        Play(r, Sub()
                    r.SelectCriteria.PerformClick()
                    shown = r.TotalLineItemsCostTxt.Text
                End Sub,
             Function(d)
                 Dim c = TryCast(d, SalesReportCriteria)
                 If c Is Nothing Then Return Dialogs(d)
                 c.Opt4.Checked = True
                 c.NumTxt.Text = "SO-71"
                 c.SelectCmd.PerformClick()
                 Return True
             End Function)
        Assert.Equal("4,500,000.75", shown)
    End Sub

    ''' <summary>The RMA list's New RMA button opens NewRMAFrm; an RMA with a part from stock is written and listed.</summary>
    <Fact>
    Public Sub RmaListOpensNewRmaWithItems()
        AddCustomer("Bolt Corp")
        AddPart("S-800", "MS-800", "Part S-800", 3, 2)
        Dim listed As Integer = -1
        Dim l As New RMAListViewFrm
        Play(l, Sub()
                    l.NewRMACmd.PerformClick()
                    listed = CType(l.DBGrid1.DataSource, DataTable).Rows.Count
                End Sub,
             Function(d)
                 Dim n = TryCast(d, NewRMAFrm)
                 If n Is Nothing Then Return Dialogs(d)
                 n.RMANumTxt.Text = "RMA-1"
                 n.CustomerNameCmb.Text = "Bolt Corp"
                 n.CustomerOrderNumTxt.Text = "C-SO-8"
                 n.TabControl1.SelectedIndex = 1
                 n.StockNumOpt.Checked = True
                 n.EnterTxt.Text = "S-8"
                 Raise(n.EnterTxt, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                 n.SearchLst.SelectedIndex = 0
                 Raise(n.SearchLst, "OnDoubleClick", EventArgs.Empty)
                 n.AddItemCmd.PerformClick()
                 n.ItemQtyTxt.Text = "2"
                 n.AddItemCmd.PerformClick()
                 n.CreateCmd.PerformClick()
                 Return True
             End Function)
        Assert.Equal(1, listed)
        Dim t = DatabaseFiles.Query("Assembly.mdb", "SELECT RMANum, CustomerName, CustomerOrderNum, AssemblyNum, ItemQty FROM RMA")
        Assert.Equal({"RMA-1|Bolt Corp|C-SO-8|S-800|2"}, t.Rows.Cast(Of DataRow).Select(Function(x) String.Join("|", x.ItemArray)))
        Assert.Empty(Msgs)
    End Sub
    ''' <summary>
    ''' Packing list from the menu: made for an order (two boxes, one item each), a box added with an item, the item and
    ''' the box removed; printed as packing list and invoice, barcode labels (one per box) and hardware release form; deleted.
    ''' </summary>
    <Fact>
    Public Sub PackingListIsPackedPrintedAndDeleted()
        Setup()
        AddPart("S-910", "MS-910", "Part S-910", 20, 2)
        AddPart("S-920", "MS-920", "Part S-920", 20, 3)
        Exec("DELETE FROM PackingList", "DELETE FROM PackingListPackagingType", "DELETE FROM PackingListItemType",
             "INSERT INTO PackingListPackagingType (PackagingType) VALUES ('Carton')", "INSERT INTO PackingListItemType (ItemType) VALUES ('Part')")
        GlobalS.SalesOrderDecreaseInvQty = 0
        Dim so As New InvSalesOrderFrm
        GlobalS.InvSalesOrderForm = so
        Play(so, Sub() NewOrder(so, "SO-P", {("S-910", "3", "5.00"), ("S-920", "2", "6.00")}), AddressOf Dialogs)
        Dim line = 0
        Dim shown As New List(Of String)
        Dim pages As New List(Of Integer)
        OnMenu(Of PackingListFrm)(
            Function(m) m.PackingListMnu,
            Sub(p)
                If GlobalS.SmartCMBFlag Then
                    p.EnterTxt.Text = "SO-"
                    Raise(p.EnterTxt, "OnKeyPress", New KeyPressEventArgs("P"c))
                Else
                    p.EnterTxt.Text = "SO-P"
                    Raise(p.EnterTxt, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                End If
                p.SearchLst.SelectedIndex = 0
                p.CreateNewCmd.PerformClick()
                Dim pack = Sub(box As Integer, item As Integer, pkgs As String, per As String)
                               p.BoxNumberLst.SelectedIndex = box - 1
                               p.BoxWeightTxt.Text = "4.5"
                               p.AddItemCmd.PerformClick()
                               line = item
                               p.DisplayAndSelectPartNumCmd.PerformClick()
                               p.PackagingTypeCmb.SelectedIndex = 0
                               p.ItemTypeCmb.SelectedIndex = 0
                               p.QtyOfPkgTxt.Text = pkgs
                               p.QtyEachPkgTxt.Text = per
                               Leave(p.QtyEachPkgTxt)
                               p.AddItemCmd.PerformClick()
                           End Sub
                pack(1, 0, "1", "3")
                pack(2, 1, "2", "1")
                p.CreateNewCmd.PerformClick()
                shown.AddRange(Rows("SELECT BoxNum, ItemNum, StockNum, TotalNumPiecesInBox, TotalNumOfBoxes FROM PackingList ORDER BY BoxNum"))
                p.AddBoxCmd.PerformClick()
                p.BoxWeightTxt.Text = "1"
                p.AddBoxCmd.PerformClick()
                p.AddItemCmd.PerformClick()
                line = 1
                p.DisplayAndSelectPartNumCmd.PerformClick()
                p.PackagingTypeCmb.SelectedIndex = 0
                p.ItemTypeCmb.SelectedIndex = 0
                p.QtyOfPkgTxt.Text = "1"
                p.QtyEachPkgTxt.Text = "1"
                Leave(p.QtyEachPkgTxt)
                p.AddItemCmd.PerformClick()
                shown.Add(p.TotalNumOfBoxesLbl.Text & " " & Rows("SELECT COUNT(*), MAX(TotalNumOfBoxes) FROM PackingList")(0))
                p.RemoveItemCmd.PerformClick()
                p.RemoveBoxCmd.PerformClick()
                shown.Add(p.TotalNumOfBoxesLbl.Text & " " & p.BoxNumberLst.Items.Count & " " & Rows("SELECT COUNT(*), MAX(TotalNumOfBoxes) FROM PackingList")(0))
                p.PrintCmd.PerformClick()
                WaitFor(Function() Printed.Count > 0)
                p.PrintInvoiceCmd.PerformClick()
                WaitFor(Function() Printed.Contains("packinglistrpt.rpt"))
                p.FullSheetOpt.Checked = True
                p.PrintBarcodeCmd.PerformClick()
                p.PrintHardwareReleaseFormCmd.PerformClick()
                p.DeletePackingListCmd.PerformClick()
            End Sub,
            Function(d)
                Dim s = TryCast(d, PackingListStockSelectFrm)
                If s IsNot Nothing Then
                    s.SearchList.SelectedIndex = line
                    Raise(s.SearchList, "OnDoubleClick", EventArgs.Empty)
                    s.SubmitAndCloseCmd.PerformClick()
                    Return True
                End If
                If InputAnswer(d, "2") Then Return True
                If d.GetType().Name = "DialogForm" Then
                    ' The print dialog (no printer here): its pages are drawn on a bitmap, then it is cancelled.
                    Dim dlg = CType(d.GetType().GetField("owner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(d), PrintDialog)
                    pages.Add(Me.Pages(dlg.Document))
                    Return False
                End If
                Return Dialogs(d)
            End Function)
        Assert.Equal({"1|1|S-910|3|2", "2|1|S-920|2|2", "3 3|3", "2 2 2|2"}, shown)
        Assert.Equal({"PrntPl.rpt", "packinglistrpt.rpt"}, Printed.Where(Function(r) r.EndsWith(".rpt")))
        Assert.Contains(Printed, Function(r) r.Contains("|2|1|") AndAlso r.Contains("S-920") AndAlso r.Contains("Part S-920"))
        ' Two box labels on full sheets: two pages; the release form fits one page.
        Assert.Equal({2, 1}, pages)
        Assert.True(File.Exists(GlobalS.SystemBarcodeImageDir & "CONC-SO-P.jpg"))
        Assert.Empty(Rows("SELECT * FROM PackingList"))
    End Sub
    ''' <summary>Packing an item: the part window closed without a choice leaves the item without a part.</summary>
    <Fact>
    Public Sub PackingListPartWindowClosedWithoutAChoicePicksNoPart()
        Setup()
        AddPart("S-950", "MS-950", "Part S-950", 20, 2)
        Exec("DELETE FROM PackingList", "DELETE FROM PackingListPackagingType", "DELETE FROM PackingListItemType",
             "INSERT INTO PackingListPackagingType (PackagingType) VALUES ('Carton')", "INSERT INTO PackingListItemType (ItemType) VALUES ('Part')")
        Dim so As New InvSalesOrderFrm
        GlobalS.InvSalesOrderForm = so
        Play(so, Sub() NewOrder(so, "SO-Q", {("S-950", "3", "5.00")}), AddressOf Dialogs)
        Dim choose = True
        Dim shown As New List(Of String)
        OnMenu(Of PackingListFrm)(
            Function(m) m.PackingListMnu,
            Sub(p)
                If GlobalS.SmartCMBFlag Then
                    p.EnterTxt.Text = "SO-"
                    Raise(p.EnterTxt, "OnKeyPress", New KeyPressEventArgs("Q"c))
                Else
                    p.EnterTxt.Text = "SO-Q"
                    Raise(p.EnterTxt, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                End If
                p.SearchLst.SelectedIndex = 0
                p.CreateNewCmd.PerformClick()
                p.BoxWeightTxt.Text = "4.5"
                Dim pack = Sub()
                               p.PackagingTypeCmb.SelectedIndex = 0
                               p.ItemTypeCmb.SelectedIndex = 0
                               p.QtyOfPkgTxt.Text = "1"
                               p.QtyEachPkgTxt.Text = "1"
                               Leave(p.QtyEachPkgTxt)
                               p.AddItemCmd.PerformClick()
                           End Sub
                p.AddItemCmd.PerformClick()
                p.DisplayAndSelectPartNumCmd.PerformClick()
                pack()
                p.AddItemCmd.PerformClick()
                choose = False
                p.DisplayAndSelectPartNumCmd.PerformClick()
                shown.Add(p.InternalStockNumLbl.Text)
                choose = True
                p.DisplayAndSelectPartNumCmd.PerformClick()
                shown.Add(p.InternalStockNumLbl.Text)
                pack()
                p.CreateNewCmd.PerformClick()
            End Sub,
            Function(d)
                Dim s = TryCast(d, PackingListStockSelectFrm)
                If s IsNot Nothing Then
                    If choose Then
                        s.SearchList.SelectedIndex = 0
                        Raise(s.SearchList, "OnDoubleClick", EventArgs.Empty)
                        s.SubmitAndCloseCmd.PerformClick()
                    Else
                        ' Closed as with the window's close box: no item picked, no Cancel pressed.
                        s.Close()
                    End If
                    Return True
                End If
                If InputAnswer(d, "1") Then Return True
                Return Dialogs(d)
            End Function)
        Assert.Equal({"", "S-950"}, shown)
        Assert.Equal({"1|1|S-950|1", "1|2|S-950|1"}, Rows("SELECT BoxNum, ItemNum, StockNum, TotalNumPiecesInBox FROM PackingList ORDER BY ItemNum"))
    End Sub
    ''' <summary>A sales order template is made from the menu, then applied to a new order: its lines, prices and totals.</summary>
    <Fact>
    Public Sub SalesOrderTemplateIsMadeAndApplied()
        Setup()
        AddPart("S-930", "MS-930", "Part S-930", 20, 2)
        AddPart("S-940", "MS-940", "Part S-940", 20, 3)
        Exec("DELETE FROM SalesOrderTemplate")
        OnMenu(Of SalesOrderTemplateFrm)(
            Function(m) m.SalesOrderTemplateMnu,
            Sub(t)
                t.NewCmd.PerformClick()
                For Each l In {("S-930", "2", "4.00"), ("S-940", "1", "9.50")}
                    t.StockNumTxt.Text = l.Item1
                    t.QtyTxt.Text = l.Item2
                    t.PriceTxt.Text = l.Item3
                    t.AddItemCmd.PerformClick()
                Next
            End Sub,
            Function(d)
                Dim n = TryCast(d, NewSalesOrderTemplateFrm)
                If n Is Nothing Then Return Dialogs(d)
                n.TemplateNumTxt.Text = "KIT-1"
                n.TemplateNameTxt.Text = "Starter kit"
                n.CreateCmd.PerformClick()
                Return True
            End Function)
        Dim shown As New List(Of String)
        OnMenu(Of InvSalesOrderFrm)(
            Function(m) m.ScanSalesMnu,
            Sub(f)
                ' The order takes the stock (set after MainForm's start has read the setup).
                GlobalS.SalesOrderDecreaseInvQty = 1
                NewOrder(f, "SO-T", {})
                f.ServiceCmb.Text = "Ground"
                f.ApplyTemplateCmd.PerformClick()
                shown.Add(f.StockNumLst.Items.Count & " " & f.TotalSalesCostLbl.Text & " " & Qty("S-930") & " " & Qty("S-940"))
            End Sub,
            Function(d)
                Dim s = TryCast(d, SalesTemplateSelectFrm)
                If s Is Nothing Then Return Dialogs(d)
                s.TemplateNumberCmb.SelectedIndex = 0
                shown.Add(s.TemplateDescriptionLbl.Text)
                s.SelectCmd.PerformClick()
                Return True
            End Function)
        ' 2 x 4.00 + 1 x 9.50 + 5.00 shipping.
        Assert.Equal({"Starter kit", "2 22.50 18 19"}, shown)
        Assert.Equal({"SO-T|S-930|2|4|8", "SO-T|S-940|1|9.5|9.5"}, Rows("SELECT SalesOrderNum, StockNum, Qty, UnitPrice, TotalPrice FROM Sales ORDER BY StockNum"))
    End Sub

    ''' <summary>Deleting a sales order template removes all of its lines.</summary>
    <Fact>
    Public Sub SalesOrderTemplateIsDeletedWithAllItsLines()
        AddPart("S-930", "MS-930", "Part S-930", 20, 2)
        AddPart("S-940", "MS-940", "Part S-940", 20, 3)
        Exec("DELETE FROM SalesOrderTemplate")
        OnMenu(Of SalesOrderTemplateFrm)(
            Function(m) m.SalesOrderTemplateMnu,
            Sub(t)
                t.NewCmd.PerformClick()
                For Each s In {"S-930", "S-940"}
                    t.StockNumTxt.Text = s
                    t.QtyTxt.Text = "1"
                    t.PriceTxt.Text = "4.00"
                    t.AddItemCmd.PerformClick()
                Next
                t.TemplateLst.SelectedIndex = 0
                t.DelCmd.PerformClick()
            End Sub,
            Function(d)
                Dim n = TryCast(d, NewSalesOrderTemplateFrm)
                If n Is Nothing Then Return Dialogs(d)
                n.TemplateNumTxt.Text = "KIT-2"
                n.TemplateNameTxt.Text = "Kit"
                n.CreateCmd.PerformClick()
                Return True
            End Function)
        Assert.Empty(Rows("SELECT TemplateNum, StockNum FROM SalesOrderTemplate"))
    End Sub

    ''' <summary>
    ''' Sales tax: only taxable lines bear the customer's rate (8 %), shipping is counted once; the totals stay right when a
    ''' taxed line is followed by an untaxed one, and when the first line is deleted.
    ''' </summary>
    <Fact>
    Public Sub SalesTaxFallsOnTaxableLinesOnly()
        Setup()
        AddPart("S-950", "MS-950", "Part S-950", 20, 2)
        AddPart("S-960", "MS-960", "Part S-960", 20, 1)
        AddPart("S-970", "MS-970", "Part S-970", 20, 1)
        GlobalS.SalesOrderDecreaseInvQty = 0
        GlobalS.UseSalesTaxFlag = 1
        Dim shown As New List(Of String)
        Try
            Dim f As New InvSalesOrderFrm
            GlobalS.InvSalesOrderForm = f
            Play(f, Sub()
                        NewOrder(f, "SO-X", {})
                        Dim lines = {("S-950", "2", "10.00", True), ("S-960", "1", "5.00", False), ("S-970", "1", "2.50", True)}
                        For i = 0 To lines.Length - 1
                            If i > 0 Then f.AddCmd.PerformClick()
                            pick = lines(i).Item1
                            f.SearchAndSelectPartNumsCmd.PerformClick()
                            f.QtyTxt.Text = lines(i).Item2
                            f.UnitPriceTxt.Text = lines(i).Item3
                            Leave(f.UnitPriceTxt)
                            f.TaxableChk.Checked = lines(i).Item4
                            If i = 0 Then f.NewCmd.PerformClick() Else f.AddCmd.PerformClick()
                        Next
                        shown.Add(f.TotalSalesCostLbl.Text & " " & f.TotalSalesTaxLbl.Text)
                        shown.AddRange(Rows("SELECT ROUND(SalesOrderTotalCost, 2), ROUND(TotalSalesTax, 2) FROM SalesLastItemNum"))
                        f.StockNumLst.SelectedIndex = 0
                        f.DelCmd.PerformClick()
                        shown.Add(f.TotalSalesCostLbl.Text & " " & f.TotalSalesTaxLbl.Text)
                    End Sub, AddressOf Dialogs)
        Finally
            GlobalS.UseSalesTaxFlag = 0
        End Try
        ' 5.00 shipping + 20.00 + 1.60 tax + 5.00 + 2.50 + 0.20 tax; then without the first line.
        Assert.Equal({"34.30 1.80", "34.3|1.8", "12.70 0.20"}, shown)
    End Sub
    ''' <summary>
    ''' On a new order the ship-to label offers another customer's address, and the comments popup edits the comments
    ''' (Cancel keeps them); both are saved with the order.
    ''' </summary>
    <Fact>
    Public Sub ShipToOtherCustomerAndCommentsPopupFillTheOrder()
        Setup()
        AddCustomer("Dock Ltd")
        Exec("UPDATE Customer SET ShippingAddressMemo = '9 Dock Rd' WHERE CustomerName = 'Dock Ltd'")
        AddPart("S-980", "MS-980", "Part S-980", 20, 2)
        GlobalS.SalesOrderDecreaseInvQty = 0
        Dim shown As New List(Of String)
        Dim comment = "Rush order"
        Dim f As New InvSalesOrderFrm
        GlobalS.InvSalesOrderForm = f
        Play(f, Sub()
                    NewOrder(f, "SO-C", {})
                    Raise(f.ShipToLbl, "OnDoubleClick", EventArgs.Empty)
                    f.CommentPopupCmd.PerformClick()
                    comment = Nothing
                    f.CommentPopupCmd.PerformClick()
                    shown.Add(f.ShipToRTxt.Text & "|" & f.CommentsRTxt.Text)
                    pick = "S-980"
                    f.SearchAndSelectPartNumsCmd.PerformClick()
                    f.QtyTxt.Text = "1"
                    f.UnitPriceTxt.Text = "3.00"
                    Leave(f.UnitPriceTxt)
                    f.NewCmd.PerformClick()
                End Sub,
             Function(d)
                 Dim s = TryCast(d, SalesSelectShipToOtherFrm)
                 If s IsNot Nothing Then
                     s.CustomerNameCmb.SelectedItem = "Dock Ltd"
                     s.SelectAndCloseCmd.PerformClick()
                     Return True
                 End If
                 Dim c = TryCast(d, CommentPopupFrm)
                 If c IsNot Nothing Then
                     shown.Add(c.Text & ": " & c.CommentsRTxt.Text)
                     If comment Is Nothing Then
                         c.CommentsRTxt.Text = "lost"
                         c.CancelCmd.PerformClick()
                     Else
                         c.CommentsRTxt.Text = comment
                         c.OKCmd.PerformClick()
                     End If
                     Return True
                 End If
                 Return Dialogs(d)
             End Function)
        Assert.Equal({"Sales Comments: ", "Sales Comments: Rush order", "9 Dock Rd|Rush order"}, shown)
        Assert.Equal({"SO-C|Rush order|9 Dock Rd"}, Rows("SELECT SalesOrderNum, Comment, DropShipAddress FROM Sales"))
    End Sub
    ''' <summary>Proposal report criteria: a customer is required for "by customer"; with a date range only that customer's proposals of the range are listed.</summary>
    <Fact>
    Public Sub ProposalReportCriteriaChoosesCustomerAndDates()
        Setup()
        AddCustomer("Dock Ltd")
        Dim day = Function(n As Integer) "'" & Today.AddDays(n).ToString("yyyy-MM-dd HH:mm:ss") & "'"
        For Each p In {("PR-7", "Bolt Corp", 0), ("PR-8", "Dock Ltd", 0), ("PR-9", "Bolt Corp", -30)}
            Exec("INSERT INTO Proposal (SalesOrderNum, CustomerName, SODate, StockNum, Qty, UnitPrice, TotalPrice) VALUES ('" & p.Item1 & "', '" & p.Item2 & "', " & day(p.Item3) & ", 'S-1', 1, 10, 10)")
        Next
        Dim shown As New List(Of String)
        OnMenu(Of ProposalReportFrm)(
            Function(m) m.ProposalReportsMnu,
            Sub(r) shown.Add(r.CriteriaLbl.Text & " " & String.Join(",", CType(r.DBGrid1.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(x) x("SalesOrderNum")))),
            Function(d)
                Dim c = TryCast(d, ProposalReportCriteria)
                If c Is Nothing Then Return Dialogs(d)
                c.Opt2.Checked = True
                c.SelectCmd.PerformClick()
                c.CustomerNameCmb.SelectedItem = "Bolt Corp"
                c.WithInDateRange.Checked = True
                c.StartDateTxt.Value = Today.AddDays(-1)
                c.EndDateTxt.Value = Today.AddDays(1)
                c.SelectCmd.PerformClick()
                Return True
            End Function)
        Assert.Equal({"Please Select Customer Name"}, Msgs)
        Assert.Equal({"All Proposal(s) With Customer { Bolt Corp } And Proposal Date Between " & Format(Today.AddDays(-1), GlobalS.ComputerDateFormat) & " - " & Format(Today.AddDays(1), GlobalS.ComputerDateFormat) & " PR-7"}, shown)
    End Sub
    ''' <summary>Sales With Packing List: one customer's packing lists within a date range (the two choices are two groups).</summary>
    <Fact>
    Public Sub PackingListsOfOneCustomerWithinDatesAreListed()
        Setup()
        AddCustomer("Dock Ltd")
        Dim day = Function(n As Integer) "'" & Today.AddDays(n).ToString("yyyy-MM-dd") & " 00:00:00'"
        Exec("DELETE FROM PackingList")
        For Each p In {("SO-1", "Bolt Corp", 0), ("SO-2", "Dock Ltd", 0), ("SO-3", "Bolt Corp", -60)}
            Exec("INSERT INTO Sales (SalesOrderNum, CustomerName, SODate, StockNum, Qty, UnitPrice, TotalPrice) VALUES ('" & p.Item1 & "', '" & p.Item2 & "', " & day(p.Item3) & ", 'S-1', 1, 10, 10)",
                 "INSERT INTO PackingList (SalesOrderNum, StockNum, BoxNum, ItemNum, DateShipped) VALUES ('" & p.Item1 & "', 'S-1', 1, 1, " & day(p.Item3) & ")")
        Next
        Dim shown As New List(Of String)
        OnMenu(Of PackingListReportFrm)(Function(m) m.SalesWithPackingListMnu,
                                        Sub(f)
                                            f.CustomerOpt.Checked = True
                                            f.NumTxt.Text = "Bolt Corp"
                                            f.WithInDateRangeOpt.Checked = True
                                            f.StartDateTxt.Value = Today.AddDays(-7)
                                            f.EndDateTxt.Value = Today
                                            f.SearchCmd.PerformClick()
                                            shown.Add(f.CustomerOpt.Checked & "|" & f.WithInDateRangeOpt.Checked & "|" & String.Join(",", CType(f.DBGrid1.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("SalesOrderNum"))))
                                        End Sub)
        Assert.Equal({"True|True|SO-1"}, shown)
    End Sub

    ''' <summary>Pending Orders: a pending web order within dates is closed with the sales order number it became; marked pending again, each of its lines is reopened.</summary>
    <Fact>
    Public Sub PendingWebOrderIsClosedWithItsSalesOrderNumber()
        Dim day = Function(n As Integer) "'" & Today.AddDays(n).ToString("yyyy-MM-dd") & " 10:00:00'"
        Dim cart = Sub(sql As String) DatabaseFiles.Exec("WholesaleRequisitions.mdb", sql)
        cart("DELETE FROM ShoppingCartOrders")
        For Each o In {("W-100", "RC1", 0), ("W-100", "RC2", 0), ("W-200", "RC1", -60)}
            cart("INSERT INTO ShoppingCartOrders (CustomerOrderNum, CustomerName, ManfPartNum, Quantity, DateOrdered, Pending) VALUES ('" & o.Item1 & "', 'Web Buyer', '" & o.Item2 & "', 1, " & day(o.Item3) & ", 1)")
        Next
        Dim orders = Function(f As PendingOrdersFrm) String.Join(",", CType(f.DBGrid1.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("CustomerOrderNum") & "/" & r("SalesOrderNum").ToString()))
        Dim shown As New List(Of String)
        OnMenu(Of PendingOrdersFrm)(Function(m) m.PendingOrdersMnu,
                                    Sub(f)
                                        shown.Add(orders(f))
                                        f.WithInDateRangeOpt.Checked = True
                                        f.StartDateTxt.Value = Today.AddDays(-7)
                                        f.EndDateTxt.Value = Today
                                        f.SearchCmd.PerformClick()
                                        shown.Add(f.PendingOpt.Checked & "|" & orders(f))
                                        f.DBGrid1.CurrentRowIndex = 0
                                        f.CloseOrderCmd.PerformClick()
                                        shown.Add(orders(f))
                                        f.NotPendingOpt.Checked = True
                                        f.SearchCmd.PerformClick()
                                        shown.Add(orders(f))
                                        f.MarkPendingCmd.PerformClick()
                                        shown.Add(orders(f))
                                    End Sub,
                                    Function(d) InputAnswer(d, "SO-7"))
        Assert.Equal({"W-100/,W-200/", "True|W-100/", "", "W-100/SO-7", ""}, shown)
        Dim t = DatabaseFiles.Query("WholesaleRequisitions.mdb", "SELECT CustomerOrderNum, ManfPartNum, Pending, SalesOrderNum FROM ShoppingCartOrders ORDER BY CustomerOrderNum, ManfPartNum")
        Assert.Equal({"W-100|RC1|True|SO-7", "W-100|RC2|True|SO-7", "W-200|RC1|True|"}, t.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)))
    End Sub

    ''' <summary>Pending Orders within dates, on a machine whose locale writes the day first.</summary>
    <Fact>
    Public Sub PendingWebOrdersWithinDatesAreFoundUnderADayFirstLocale()
        Dim day = Function(n As Integer) "'" & Today.AddDays(n).ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture) & " 10:00:00'"
        Dim cart = Sub(sql As String) DatabaseFiles.Exec("WholesaleRequisitions.mdb", sql)
        cart("DELETE FROM ShoppingCartOrders")
        For Each o In {("W-300", 0), ("W-400", -60)}
            cart("INSERT INTO ShoppingCartOrders (CustomerOrderNum, CustomerName, ManfPartNum, Quantity, DateOrdered, Pending) VALUES ('" & o.Item1 & "', 'Web Buyer', 'RC1', 1, " & day(o.Item2) & ", 1)")
        Next
        Dim shown As New List(Of String)
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Dim dateFormat = GlobalS.ComputerDateFormat ' MainForm reads it from the locale
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Try
            OnMenu(Of PendingOrdersFrm)(Function(m) m.PendingOrdersMnu,
                                        Sub(f)
                                            f.WithInDateRangeOpt.Checked = True
                                            f.StartDateTxt.Value = Today.AddDays(-7)
                                            f.EndDateTxt.Value = Today
                                            f.SearchCmd.PerformClick()
                                            shown.Add(String.Join(",", CType(f.DBGrid1.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("CustomerOrderNum"))))
                                        End Sub)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
            GlobalS.ComputerDateFormat = dateFormat
        End Try
        Assert.Equal({"W-300"}, shown)
    End Sub

    ''' <summary>
    ''' Packing more pieces than the order holds asks first (No keeps the item open, unsaved); a packing list with an
    ''' empty box is not finished until the box is removed.
    ''' </summary>
    <Fact>
    Public Sub PackingListAsksWhenOverpackedAndRefusesEmptyBox()
        Setup()
        AddPart("S-990", "MS-990", "Part S-990", 20, 2)
        Exec("DELETE FROM PackingList", "DELETE FROM PackingListPackagingType", "DELETE FROM PackingListItemType",
             "INSERT INTO PackingListPackagingType (PackagingType) VALUES ('Carton')", "INSERT INTO PackingListItemType (ItemType) VALUES ('Part')")
        GlobalS.SalesOrderDecreaseInvQty = 0
        Dim so As New InvSalesOrderFrm
        GlobalS.InvSalesOrderForm = so
        Play(so, Sub() NewOrder(so, "SO-Q", {("S-990", "2", "5.00")}), AddressOf Dialogs)
        SayNo.Add("Total Number Of Pieces Exceed")
        Dim shown As New List(Of String)
        OnMenu(Of PackingListFrm)(
            Function(m) m.PackingListMnu,
            Sub(p)
                p.EnterTxt.Text = If(GlobalS.SmartCMBFlag, "SO-", "SO-Q")
                Raise(p.EnterTxt, "OnKeyPress", New KeyPressEventArgs(If(GlobalS.SmartCMBFlag, "Q"c, ChrW(13))))
                p.SearchLst.SelectedIndex = 0
                p.CreateNewCmd.PerformClick()
                p.BoxWeightTxt.Text = "2"
                p.AddItemCmd.PerformClick()
                p.DisplayAndSelectPartNumCmd.PerformClick()
                p.PackagingTypeCmb.SelectedIndex = 0
                p.ItemTypeCmb.SelectedIndex = 0
                p.QtyOfPkgTxt.Text = "1"
                p.QtyEachPkgTxt.Text = "3"
                Leave(p.QtyEachPkgTxt)
                p.AddItemCmd.PerformClick()
                shown.Add(p.AddItemCmd.Text & " " & Rows("SELECT COUNT(*) FROM PackingList")(0))
                p.QtyEachPkgTxt.Text = "2"
                Leave(p.QtyEachPkgTxt)
                p.AddItemCmd.PerformClick()
                p.CreateNewCmd.PerformClick()
                shown.Add(p.CreateNewCmd.Text & " " & Rows("SELECT COUNT(*) FROM PackingList")(0))
                p.BoxNumberLst.SelectedIndex = 1
                p.RemoveBoxCmd.PerformClick()
                p.CreateNewCmd.PerformClick()
                shown.Add(p.CreateNewCmd.Text & " " & p.TotalNumOfBoxesLbl.Text)
            End Sub,
            Function(d)
                Dim s = TryCast(d, PackingListStockSelectFrm)
                If s IsNot Nothing Then
                    s.SearchList.SelectedIndex = 0
                    Raise(s.SearchList, "OnDoubleClick", EventArgs.Empty)
                    s.SubmitAndCloseCmd.PerformClick()
                    Return True
                End If
                If InputAnswer(d, "2") Then Return True
                Return Dialogs(d)
            End Function)
        Assert.Equal({"Done 0", "Done 1", "Create New 1"}, shown)
        Assert.Equal({"Enter Another Line Item", "Total Number Of Pieces Exceed Qty In the Sales Order " & vbCrLf & "                           Is this Ok", "This Box is Empty Please Fill or Remove", "Are You Sure"}, Msgs)
        Assert.Equal({"1|1|S-990|2|1"}, Rows("SELECT BoxNum, ItemNum, StockNum, TotalNumPiecesInBox, TotalNumOfBoxes FROM PackingList"))
    End Sub
    ''' <summary>The ship-to window opens with no customers on file: nothing is offered, and Cancel closes it.</summary>
    <Fact>
    Public Sub ShipToOtherCustomerOpensWithNoCustomers()
        Dim shown As New List(Of String)
        Dim s As New SalesSelectShipToOtherFrm
        Play(s, Sub()
                    shown.Add(s.CustomerNameCmb.Items.Count & "|" & s.ShipToRTxt.Text)
                    s.CancelCmd.PerformClick()
                End Sub)
        Assert.Equal({"0|"}, shown)
        Assert.False(GlobalS.DoneFlag)
    End Sub

    ''' <summary>A proposal line (customer Bolt Corp, salesperson Ann, C-1) dated day of March 2024, due that day of April.</summary>
    Private Sub AddProposalLine(ByVal pr As String, ByVal item As Integer, ByVal stock As String, ByVal day As Integer)
        Exec(String.Format("INSERT INTO Proposal (SalesOrderNum, ItemNum, StockNum, ManfPartNum, PartDescription, CustomerName, CustomerOrderNum, SalesPerson, SODate, DateDue, Qty, UnitPrice, TotalPrice, " &
             "SalesOrderCanceled, DropShipItem, ShipOnDifferentAccount, WePayShipping, Taxable, ItemIssued) VALUES ('{0}', {1}, '{2}', 'M{2}', 'Part {2}', 'Bolt Corp', 'C-1', 'Ann', " &
             "'2024-03-0{3} 00:00:00', '2024-04-0{3} 00:00:00', 1, 2, 2, 0, 0, 0, 0, 0, 0)", pr, item, stock, day))
    End Sub

    ''' <summary>Searches the proposal or sales order screen f with option opt checked for text, and double-clicks the first result.</summary>
    Private Shared Sub FindOrder(ByVal f As Object, ByVal opt As RadioButton, ByVal text As String)
        opt.Checked = True
        f.EnterTxt.Text = If(GlobalS.SmartCMBFlag, text.Substring(0, text.Length - 1), text)
        Raise(f.EnterTxt, "OnKeyPress", New KeyPressEventArgs(If(GlobalS.SmartCMBFlag, text.Last(), ChrW(13))))
        f.SearchLst.SelectedIndex = 0
        Raise(f.SearchLst, "OnDoubleClick", EventArgs.Empty)
    End Sub

    ''' <summary>Sales Order screen: found by a customer, its orders are listed, each one once, the newer SO-10 before SO-1, whose number begins it.</summary>
    <Fact>
    Public Sub SalesOrdersOfACustomerAreListedEachOnce()
        Setup()
        For Each o In {("SO-1", 1), ("SO-1", 2), ("SO-10", 3)}
            Exec(String.Format("INSERT INTO Sales (SalesOrderNum, ItemNum, StockNum, ManfPartNum, PartDescription, CustomerName, SalesPerson, SODate, Qty, UnitPrice, TotalPrice) " &
                 "VALUES ('{0}', {1}, 'S-1', 'MS-1', 'Part S-1', 'Bolt Corp', 'Ann', '2024-03-0{1} 00:00:00', 1, 2, 2)", o.Item1, o.Item2))
        Next
        Dim shown As New List(Of String)
        Dim f As New InvSalesOrderFrm
        GlobalS.InvSalesOrderForm = f
        Play(f, Sub()
                    FindOrder(f, f.CustomerNameOpt, "Bolt Corp")
                    shown.Add(String.Join(",", f.SalesOrderLst.Items.Cast(Of Object)))
                End Sub, AddressOf Dialogs)
        Assert.Equal({"SO-10,SO-1"}, shown)
    End Sub

    ''' <summary>Proposal screen: found by a customer, its orders are listed, each one once; found by a stock #, a salesperson, a part description and its order #, the proposal shows its lines; printed, each line's due date is the report's due date (no ship date).</summary>
    <Fact>
    Public Sub ProposalIsFoundBySearchesAndPrintsItsDueDates()
        Setup()
        AddProposalLine("PR-A", 1, "S-1", 1)
        AddProposalLine("PR-A", 2, "S-3", 2)
        AddProposalLine("PR-B", 1, "S-3", 5)
        ' PR-C1, the newer, is listed before PR-C, whose number begins it.
        AddProposalLine("PR-C1", 1, "S-9", 4)
        AddProposalLine("PR-C", 1, "S-9", 3)
        Dim shown As New List(Of String)
        Dim f As New InvProposalOrderFrm
        GlobalS.InvProposalOrderForm = f
        Play(f, Sub()
                    FindOrder(f, f.CustomerNameOpt, "Bolt Corp")
                    shown.Add(String.Join(",", f.SalesOrderLst.Items.Cast(Of Object)))
                    For Each o In {(f.StockNumOpt, "S-3"), (f.SalesPersonOpt, "Ann"), (f.PartNameOpt, "S-3"), (f.SalesOrderOpt, "PR-A")}
                        FindOrder(f, o.Item1, o.Item2)
                        shown.Add(f.SalesOrderTxt.Text & " " & String.Join(",", f.StockNumLst.Items.Cast(Of Object)) & " " & f.StockNumTxt.Text)
                    Next
                    f.PrintSOCmd.PerformClick()
                    WaitFor(Function() Printed.Count > 0)
                End Sub, AddressOf Dialogs)
        Assert.Equal({"PR-B,PR-C1,PR-C,PR-A", "PR-B S-3 S-3", "PR-B S-3 S-3", "PR-B S-3 S-3", "PR-A S-1,S-3 S-1"}, shown)
        Assert.Equal({"2024-04-01|", "2024-04-02|"}, GlobalS.PrintDt.Rows.Cast(Of DataRow).Select(Function(r) String.Format("{0:yyyy-MM-dd}|{1:yyyy-MM-dd}", r("DateDue"), r("DateShip"))))
    End Sub

    ''' <summary>Proposal to sales order, serialized stock: the second line's serial numbers cancelled, no order is made and the first line's serial numbers are free again.</summary>
    <Fact>
    Public Sub ProposalToOrderCancelledAtSerialsFreesTheSerialsChosen()
        Setup()
        For Each p In {("S-700", 1), ("S-800", 2)}
            AddPart(p.Item1, "M" & p.Item1, "Part " & p.Item1, 5, 1)
            Exec("UPDATE Inventory SET Serialized = 1", "INSERT INTO SerialNumbers (StockNum, ManfPartNum, SerialNumber, LotNumber, PoNum, Issued) VALUES ('" & p.Item1 & "', 'M" & p.Item1 & "', 'N" & p.Item1 & "', 'L1', 'P-1', 0)")
            AddProposalLine("PR-S", p.Item2, p.Item1, p.Item2)
        Next
        GlobalS.SalesOrderDecreaseInvQty = 1
        GlobalS.AutoSoNum = 1
        GlobalS.SerializedInvFlag = 1
        Try
            Dim f As New InvProposalOrderFrm
            GlobalS.InvProposalOrderForm = f
            Play(f, Sub()
                        FindOrder(f, f.SalesOrderOpt, "PR-S")
                        f.CreateSalesOrderCmd.PerformClick()
                    End Sub,
                 Function(d)
                     If TypeOf d IsNot SerialNumberSalesFrm OrElse GlobalS.GlobalStockNum <> "S-800" Then Return Dialogs(d)
                     CType(d, SerialNumberSalesFrm).CancelCmd.PerformClick()
                     Return True
                 End Function)
        Finally
            GlobalS.SerializedInvFlag = 0
        End Try
        Assert.Contains(Msgs, Function(m) m.StartsWith("This Item is serialized and you Cancelled"))
        Assert.Empty(Rows("SELECT * FROM Sales"))
        Assert.Equal({"NS-700|False", "NS-800|False"}, Rows("SELECT SerialNumber, Issued FROM SerialNumbers ORDER BY SerialNumber"))
    End Sub
End Class
