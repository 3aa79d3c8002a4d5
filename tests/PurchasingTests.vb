Imports AllaTo

''' <summary>
''' Purchasing jobs (purchase orders, quotations, purchase and receiving reports, speed purchase, second
''' sources, back orders, price history), each through the screen that MainForm's menu opens (the first tests through
''' InvPurchaseFrm itself), played as the user plays them (buttons clicked, boxes typed into, quantity prompts and
''' questions answered). Each test works on a P.O. and stock number of its own in the class's database.
''' </summary>
<Collection("ui")>
Public Class PurchasingTests
    Implements IClassFixture(Of AllaToDb), IDisposable

    Private ReadOnly Id As String = Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper()
    Private ReadOnly Po As String = "PO" & Id
    Private ReadOnly Stock As String = "S" & Id
    Private ReadOnly db As AllaToDb
    ''' <summary>The settings a test plays with, set again once MainForm has read the saved setup.</summary>
    Private ReadOnly Settings As New List(Of Action)
    ''' <summary>GlobalS settings the tests change, put back after each test for the classes that run later.</summary>
    Private Shared ReadOnly Kept As String() = {"SpeedPurchaseComport", "BarcoderType", "EmailServer", "EmailPurchaseSubject", "EmailPurchaseBody",
        "UseAuthenticationBol", "SystemReportDir", "UsePurchaseLineItemTextField1", "GlobalPurchaseLineItemTextField1Title", "SerializedInvFlag",
        "MultiWarehouseFlag", "CurrentUserWarehouse", "AutoQuoteFlag"}
    Private ReadOnly KeptValues As Object() = Kept.Select(Function(n) GetType(GlobalS).GetField(n).GetValue(Nothing)).ToArray()

    Public Sub Dispose() Implements IDisposable.Dispose
        For i = 0 To Kept.Length - 1
            GetType(GlobalS).GetField(Kept(i)).SetValue(Nothing, KeptValues(i))
        Next
    End Sub

    Public Sub New(ByVal db As AllaToDb)
        Me.db = db
        db.Use()
        Settings.Add(Sub()
                         GlobalS.AutoStockNum = 0
                         GlobalS.AutoPoNum = 0
                         GlobalS.UnitCostDecimalPlaces = 2
                     End Sub)
        Settings(0)()
        If New PRIDANIA.VendorInfo().GetSingleInfo("Acme").Tables("Supplier").Rows.Count = 0 Then
            Call New PRIDANIA.VendorInfo().AddVendor({"", "Acme", "1 Road", "555", "", "Bob", "bob@acme.example", "", "", "", "Net 30", "Origin", "UPS", "Ground", ""})
            Call New PRIDANIA.EmployeeInfo().AddEmployee("Joe", "JOE", "joe@buyer.example")
        End If
    End Sub

    ''' <summary>
    ''' Opens the screen and runs the steps one by one, each once no other window is open; quantity prompts
    ''' take the typed answers in turn, questions in yes are answered Yes. Returns the message boxes shown.
    ''' </summary>
    Private Shared Function Drive(ByVal f As Form, ByVal typed As IEnumerable(Of String), ByVal yes() As String, ByVal ParamArray steps() As Action) As List(Of String)
        Dim ui As New UiDriver
        ui.Reply = Function(t) If(yes.Any(Function(y) t.Contains(y)), DialogResult.Yes, DialogResult.OK)
        Dim answers As New Queue(Of String)(typed)
        Dim todo As New Queue(Of Action)(steps)
        Dim errors As New List(Of Exception)
        ui.Run(f, Function(x)
                      If x Is f Then
                          Dim t As New Timer With {.Interval = 200}
                          AddHandler t.Tick, Sub()
                                                 If Application.OpenForms.Cast(Of Form).Count(Function(o) o.Visible) > 1 Then Return
                                                 If todo.Count = 0 Then t.Stop() : f.Close() : Return
                                                 Try
                                                     todo.Dequeue()()
                                                 Catch ex As Exception
                                                     errors.Add(ex)
                                                 End Try
                                             End Sub
                          t.Start()
                      ElseIf x.Controls.OfType(Of TextBox).Any() AndAlso TypeOf x.AcceptButton Is Button Then
                          ' An input box: the next typed answer, or cancelled when none is left.
                          If answers.Count > 0 Then
                              x.Controls.OfType(Of TextBox).First().Text = answers.Dequeue()
                              AllaToDb.Later(x, AddressOf CType(x.AcceptButton, Button).PerformClick)
                          Else
                              AllaToDb.Later(x, AddressOf x.Close)
                          End If
                      Else
                          AllaToDb.Later(x, AddressOf x.Close)
                      End If
                      Return True
                  End Function, 60)
        Assert.Empty(errors)
        Return ui.Messages
    End Function

    ''' <summary>"New", the header and one line typed in (more done before the end), "Done"; no further line.</summary>
    Private Sub EnterPo(ByVal f As InvPurchaseFrm, ByVal qty As String, ByVal cost As String, Optional ByVal shipDate As String = Nothing, Optional ByVal serialized As Boolean = False, Optional ByVal more As Action = Nothing)
        f.NewCmd.PerformClick()
        f.PONumTxt.Text = Po
        f.SupplierNameCmb.Text = "Acme"
        f.BuyerCmb.Text = "Joe"
        f.StockNumTxt.Text = Stock
        f.ManfPartNumCmb.Text = "M" & Id
        f.PartDescriptionTxt.Text = "Bolt"
        f.QtyTxt.Text = qty
        f.UnitCostTxt.Text = cost
        f.DateShipTxt.Text = If(shipDate, Today.AddDays(7).ToShortDateString())
        If serialized Then f.SerializedChk.Checked = True
        If more IsNot Nothing Then more()
        f.NewCmd.PerformClick()
    End Sub

    ''' <summary>A new quotation of one line (6 at 1.25), entered on the quotation screen as on the P.O. screen.</summary>
    Private Sub EnterQuote(ByVal q As InvQuotationFrm)
        q.NewCmd.PerformClick()
        q.PoNumTxt.Text = "Q" & Id
        q.SupplierNameCmb.Text = "Acme"
        q.BuyerCmb.Text = "Joe"
        q.StockNumTxt.Text = Stock
        q.ManfPartNumCmb.Text = "M" & Id
        q.PartDescriptionTxt.Text = "Nut"
        q.QtyTxt.Text = "6"
        q.UnitCostTxt.Text = "1.25"
        q.DateShipTxt.Text = Today.AddDays(7).ToShortDateString()
        q.NewCmd.PerformClick()
    End Sub

    ''' <summary>"All open P.O.s" chosen, this P.O. picked in the list and opened (double click).</summary>
    Private Sub OpenPo(ByVal f As InvPurchaseFrm)
        f.AllOpenPOOpt.Checked = True
        For i = 0 To f.SearchLst.Items.Count - 1
            If CType(f.SearchLst.Items(i), DataRowView)("PONum") = Po Then f.SearchLst.SelectedIndex = i
        Next
        f.GetType().GetMethod("SearchLst_DoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {f.SearchLst, EventArgs.Empty})
    End Sub

    ''' <summary>Rows of a query on the class's Wholesale.mdb, read straight from the file.</summary>
    Private Function Query(ByVal sql As String) As DataTable
        Return DatabaseFiles.Query("Wholesale.mdb", sql)
    End Function

    ''' <summary>Runs SQL on the class's Wholesale.mdb.</summary>
    Private Sub Exec(ByVal ParamArray sql As String())
        DatabaseFiles.Exec("Wholesale.mdb", sql)
    End Sub

    ''' <summary>A P.O. line (and the P.O.'s total row) as the P.O. screen leaves it; received in full when recvMemo is given.</summary>
    Private Sub AddLine(ByVal po As String, ByVal supplier As String, ByVal buyer As String, ByVal costCode As String, ByVal poDate As Date, ByVal stock As String, ByVal qty As Integer, ByVal cost As Double, Optional ByVal recvMemo As String = Nothing)
        Exec(String.Format("INSERT INTO Purchase (PONum, SupplierName, PoDate, SingleLotBid, StockNum, ManfName, PartDescription, ManfPartNum, Buyer, Qty, UnitCost, TotalCost, DateShip, ShippingCost, LineItemClosed, POCanceled, DropShipItem, ShipOnOurAccount, WePayShipping, GPShippingPaid, OnTime, ReceivedComplete, Taxable, CostCode, QtyRecv1, DateRecvMemo, DateRecv1) " &
             "VALUES ('{0}', '{1}', '{2:yyyy-MM-dd} 00:00:00', 0, '{3}', 'Acme', 'Part {3}', 'M{3}', '{4}', {5}, {6}, {7}, '{2:yyyy-MM-dd} 00:00:00', 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, '{8}', {9}, {10}, {11})",
             po, supplier, poDate, stock, buyer, qty, cost, qty * cost, costCode, If(recvMemo Is Nothing, 0, qty), If(recvMemo Is Nothing, "NULL", "'" & recvMemo & "'"), If(recvMemo Is Nothing, "NULL", "'" & poDate.ToString("yyyy-MM-dd") & " 00:00:00'")))
        If Query("SELECT * FROM PoLastItemNum WHERE PoNum = '" & po & "'").Rows.Count = 0 Then
            Exec("INSERT INTO PoLastItemNum (PoNum, LastItemNum, PoTotalCost, TotalSalesTax, PaidInFull, Emailed) VALUES ('" & po & "', 1, " & qty * cost & ", 0, 0, 0)")
        End If
    End Sub

    ''' <summary>
    ''' Starts MainForm as the program does, clicks the menu item and plays step on the screen T that it opens
    ''' (dialogs it opens meanwhile go to answer, system password prompts are answered, report viewers and other
    ''' windows closed); then closes the screen and MainForm. Message boxes are answered Yes where their text
    ''' holds one of yes, else OK. Returns the message boxes shown.
    ''' </summary>
    Private Function OnMenu(Of T As Form)(ByVal item As Func(Of MainForm, MenuItem), ByVal [step] As Action(Of T), Optional ByVal answer As Func(Of Form, Boolean) = Nothing, Optional ByVal yes() As String = Nothing) As List(Of String)
        Dim ui As New UiDriver
        ui.Reply = Function(text) If(yes IsNot Nothing AndAlso yes.Any(Function(y) text.Contains(y)), DialogResult.Yes, DialogResult.OK)
        Dim errors As New List(Of Exception)
        Dim started = False, done = False
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    Dim open = Application.OpenForms.Cast(Of Form).Where(Function(o) o.Visible).ToList()
                                    If Not done Then Return
                                    ' Windows the screen left open (report viewers) close before MainForm.
                                    For Each o In open.Where(Function(x) Not TypeOf x Is MainForm)
                                        o.Close()
                                    Next
                                    If open.Count = 1 AndAlso TypeOf open(0) Is MainForm Then open(0).Close()
                                End Sub
        Dim h As Threading.ThreadExceptionEventHandler = Sub(s, e) errors.Add(e.Exception)
        AddHandler Application.ThreadException, h
        closer.Start()
        Try
            ui.Run(New MainForm, Function(f)
                                     If TypeOf f Is MainForm Then
                                         If started Then Return False
                                         started = True
                                         ' MainForm's Load has read the saved setup; the test's settings are put back.
                                         For Each a In Settings
                                             a()
                                         Next
                                         AllaToDb.Later(f, Sub() item(CType(f, MainForm)).PerformClick())
                                     ElseIf TypeOf f Is T AndAlso Not done Then
                                         AllaToDb.Later(f, Sub()
                                                               Try
                                                                   [step](CType(f, T))
                                                               Catch ex As Exception
                                                                   errors.Add(ex)
                                                               Finally
                                                                   done = True
                                                                   If Not f.IsDisposed Then f.Close()
                                                               End Try
                                                           End Sub)
                                     ElseIf TypeOf f Is SystemPasswordFrm Then
                                         Return AllaToDb.Answer(f, False)
                                     ElseIf TypeOf f Is PrintPortrait OrElse TypeOf f Is PrintLandscape Then
                                         AllaToDb.Later(f, AddressOf f.Close)
                                     ElseIf answer Is Nothing OrElse Not answer(f) Then
                                         AllaToDb.Later(f, AddressOf f.Close)
                                     End If
                                     Return True
                                 End Function, 60)
        Finally
            closer.Dispose()
            RemoveHandler Application.ThreadException, h
        End Try
        Assert.Empty(errors)
        Return ui.Messages
    End Function

    Private Shared Pick As Action(Of PurchaseReportCriteria)

    ''' <summary>Runs the purchase report for the criteria that choose sets on its criteria dialog.</summary>
    Private Shared Sub Report(ByVal r As PurchaseReportFrm, ByVal choose As Action(Of PurchaseReportCriteria))
        Pick = choose
        r.SelectCriteria.PerformClick()
    End Sub

    ''' <summary>Plays the purchase report's criteria dialog with the current Pick, then Select.</summary>
    Private Shared Function Criteria(ByVal f As Form) As Boolean
        Dim c = TryCast(f, PurchaseReportCriteria)
        If c Is Nothing Then Return False
        AllaToDb.Later(c, Sub()
                              Pick(c)
                              c.SelectCmd.PerformClick()
                          End Sub)
        Return True
    End Function

    ''' <summary>The report named, a supplier/buyer/cost code typed or picked, and a date range when from is given.</summary>
    Private Shared Function Crit(ByVal report As String, Optional ByVal supplier As String = "", Optional ByVal buyer As String = "", Optional ByVal costCode As String = "", Optional ByVal from As Date? = Nothing) As Action(Of PurchaseReportCriteria)
        Return Sub(c)
                   c.ReportCmb.SelectedIndex = c.ReportCmb.Items.IndexOf(report)
                   c.SupplierCmb.Text = supplier
                   c.BuyerCmb.SelectedItem = buyer
                   c.CostCodeCmb.Text = costCode
                   If from.HasValue Then
                       c.WithInDateRange.Checked = True
                       c.StartDateTxt.Value = from.Value
                       c.EndDateTxt.Value = Today.AddDays(1)
                   Else
                       c.NoDateRangeOpt.Checked = True
                   End If
               End Sub
    End Function

    ''' <summary>P.O. numbers in the report's P.O. grid, in its order.</summary>
    Private Shared Function Listed(ByVal r As PurchaseReportFrm) As String
        Dim t = CType(r.DBGrid1.DataSource, DataTable)
        Return String.Join(" ", t.Rows.Cast(Of DataRow).Select(Function(x) CStr(x("PONum"))).Distinct())
    End Function

    Private Function Line() As DataRow
        Return Query("SELECT * FROM Purchase WHERE PONum = '" & Po & "'").Rows.Cast(Of DataRow).Single()
    End Function

    Private Function InStock() As Integer
        Return New PRIDANIA.InventoryInfo().GetQtyInStock(Stock, "")
    End Function

    ' A new order for a supplier: its line is saved with units, cost and total, and the part is added to inventory.
    <Fact>
    Public Sub NewOrderIsSavedWithItsLineAndTotal()
        Dim f As New InvPurchaseFrm
        Dim messages = Drive(f, {}, {}, Sub() EnterPo(f, "10", "2.50"))
        Assert.Equal({"Enter Another Line Item"}, messages)
        Dim r = Line()
        Assert.Equal({"Acme", "Joe", Stock, "Bolt"}, {r("SupplierName"), r("Buyer"), r("StockNum"), r("PartDescription")})
        Assert.Equal(10, CInt(r("Qty")))
        Assert.Equal(2.5, CDbl(r("UnitCost")), 3)
        Assert.Equal(25.0, CDbl(r("TotalCost")), 3)
        Assert.Equal(0, InStock())
    End Sub

    ' A P.O. line left without a ship date is saved (it threw a cast error on "Done" before).
    <Fact>
    Public Sub LineWithoutShipDateIsSaved()
        Dim f As New InvPurchaseFrm
        Drive(f, {}, {}, Sub() EnterPo(f, "3", "1.00", ""))
        Assert.Equal(3, CInt(Line()("Qty")))
    End Sub

    ' The line is edited right after entry; then received in two parts, which raise the stock and close the line once
    ' all have come in; then part is returned to the vendor, which lowers the stock and opens the line again.
    <Fact>
    Public Sub LineIsEditedReceivedInPartsAndReturned()
        Dim f As New InvPurchaseFrm
        Dim steps As New List(Of Action) From {
            Sub() EnterPo(f, "10", "2.50"),
            Sub()
                f.EditCmd.PerformClick()
                f.QtyTxt.Text = "12"
                f.UnitCostTxt.Text = "3.00"
                f.EditCmd.PerformClick()
            End Sub,
            Sub()
                OpenPo(f)
                f.ReceiveCmd.PerformClick()
            End Sub,
            Sub() Assert.Equal(4, InStock()),
            Sub() f.ReceiveCmd.PerformClick(),
            Sub() Assert.True(CBool(Line()("LineItemClosed"))),
            Sub() f.ReturnToVendorCmd.PerformClick()}
        Drive(f, {"4", "8", "3"}, {}, steps.ToArray())
        Dim r = Line()
        Assert.Equal(12, CInt(r("Qty")))
        Assert.Equal(36.0, CDbl(r("TotalCost")), 3)
        Assert.Equal(9, InStock())
        Assert.False(CBool(r("LineItemClosed")))
        Assert.Contains("3 Returned", CStr(r("DateRecvMemo")))
    End Sub

    ' A negative quantity typed at the return prompt is refused, so the stock stays as received.
    <Fact>
    Public Sub NegativeReturnIsRefused()
        Dim f As New InvPurchaseFrm
        Drive(f, {"4", "-2"}, {}, Sub() EnterPo(f, "10", "2.50"),
              Sub()
                  OpenPo(f)
                  f.ReceiveCmd.PerformClick()
              End Sub,
              Sub() f.ReturnToVendorCmd.PerformClick())
        Assert.Equal(4, InStock())
        Assert.Equal(4, CInt(Line()("QtyRecv1")))
    End Sub

    ' Printing hands the report its lines; deleting the whole P.O. (confirmed) removes them.
    <Fact>
    Public Sub OrderIsPrintedThenDeleted()
        Dim f As New InvPurchaseFrm
        Dim printed As DataTable = Nothing
        Drive(f, {}, {"Are You Sure"},
              Sub() EnterPo(f, "5", "4.00"),
              Sub()
                  f.PrintPOCmd.PerformClick()
                  printed = GlobalS.PrintDt.Copy()
              End Sub,
              Sub() f.DeletePurchaseOrderCmd.PerformClick())
        Assert.Contains(printed.Rows.Cast(Of DataRow), Function(p) p.ItemArray.Contains(Stock))
        Assert.Empty(Query("SELECT * FROM Purchase WHERE PONum = '" & Po & "'").Rows)
    End Sub

    ' A quotation entered on the quotation screen is turned into a P.O. of the same lines and costs.
    <Fact>
    Public Sub QuotationBecomesPurchaseOrder()
        GlobalS.AutoQuoteFlag = 0
        Dim q As New InvQuotationFrm
        Dim messages = Drive(q, {Po}, {"Create a Purchase Order"},
              Sub()
                  EnterQuote(q)
              End Sub,
              Sub() q.CreatePurchaseOrderCmd.PerformClick())
        Assert.Contains("Purchase Order # " & Po & " Created", messages)
        Dim r = Line()
        Assert.Equal({"Acme", Stock, "Nut"}, {r("SupplierName"), r("StockNum"), r("PartDescription")})
        Assert.Equal(6, CInt(r("Qty")))
        Assert.Equal(7.5, CDbl(r("TotalCost")), 3)
    End Sub

    ''' <summary>Reads the text MessageFrm shows (receive details) and closes it.</summary>
    Private Function Details(ByVal f As Form) As Boolean
        Dim m = TryCast(f, MessageFrm)
        If m Is Nothing Then Return False
        AllaToDb.Later(m, Sub()
                              shownDetails = m.MessageRTxt.Text
                              m.CloseCmd.PerformClick()
                          End Sub)
        Return True
    End Function

    Private shownDetails As String

    ' Purchase report from the menu: by supplier inside a date range and without, by buyer, by cost code; the
    ' line's receipts shown, the line closed, the invoice # entered and the P.O. marked paid in full.
    <Fact>
    Public Sub PurchaseReportSelectsClosesLineAndTakesInvoice()
        Dim sup = "Sup" & Id
        Call New PRIDANIA.EmployeeInfo().AddEmployee("Bea" & Id, "B" & Id, "")
        Dim memo = "5 Received " & Format(Today, GlobalS.ComputerDateFormat)
        AddLine(Po & "A", sup, "Joe", "CA" & Id, Today, Stock & "A", 5, 2, memo)
        AddLine(Po & "B", sup, "Bea" & Id, "CB" & Id, Today.AddDays(-30), Stock & "B", 3, 4)
        Dim shown As New List(Of String)
        OnMenu(Of PurchaseReportFrm)(Function(m) m.PurchaseReportMnu1,
            Sub(r)
                Report(r, Crit("P.O.(s) From Supplier", supplier:=sup, from:=Today.AddDays(-1)))
                shown.Add(Listed(r))
                Report(r, Crit("P.O.(s) From Supplier", supplier:=sup))
                shown.Add(Listed(r))
                Report(r, Crit("P.O.(s) From Buyer", buyer:="Bea" & Id))
                shown.Add(Listed(r))
                Report(r, Crit("P.O.(s) With Cost Code", costCode:="CA" & Id))
                shown.Add(Listed(r) & " / " & r.CriteriaLbl.Text)
                r.DBGrid1.CurrentRowIndex = 0
                r.DBGrid2.CurrentRowIndex = 0
                r.DetailsCmd.PerformClick()
                r.Open_CloseLineItemCmd.PerformClick()
                shown.Add(r.LineItemClosedLbl.Text)
                r.AddEditInvoiceNumCmd.PerformClick()
                r.InvoiceNumTxt.Text = "INV-" & Id
                r.PaidInFullChk.Checked = True
                r.AddEditInvoiceNumCmd.PerformClick()
            End Sub, Function(f) Criteria(f) OrElse Details(f), {"Close this Line Item"})
        Assert.Equal({Po & "A", Po & "A " & Po & "B", Po & "B", Po & "A / P.O.(s) With Cost Code { CA" & Id & " }", "True"}, shown)
        Assert.Equal(memo, shownDetails)
        Assert.True(CBool(Query("SELECT LineItemClosed FROM Purchase WHERE PONum = '" & Po & "A'").Rows(0)(0)))
        Dim paid = Query("SELECT InvoiceNum, PaidInFull FROM PoLastItemNum WHERE PoNum = '" & Po & "A'").Rows(0)
        Assert.Equal("INV-" & Id, paid(0))
        Assert.True(CBool(paid(1)))
    End Sub

    ' Receiving report from the menu: the receipts dated inside the range, one row each with quantity and cost;
    ' details shows the line's receipts; Print hands them to the report.
    <Fact>
    Public Sub ReceivingReportListsReceiptsInRange()
        AddLine(Po & "A", "Acme", "Joe", "", Today, Stock & "A", 4, 2.5, "4 Received " & Format(Today, GlobalS.ComputerDateFormat))
        AddLine(Po & "B", "Acme", "Joe", "", Today.AddDays(-20), Stock & "B", 3, 1, "3 Received " & Format(Today.AddDays(-20), GlobalS.ComputerDateFormat))
        Dim rows As List(Of String) = Nothing
        Dim printed As DataTable = Nothing
        OnMenu(Of ReceivingReportFrm)(Function(m) m.ReceivingReportMnu,
            Sub(r)
                r.StartDateTxt.Value = Today.AddDays(-1)
                r.EndDateTxt.Value = Today
                r.SelectCriteria.PerformClick()
                Dim t = CType(r.DBGrid1.DataSource, DataTable)
                rows = t.Rows.Cast(Of DataRow).Where(Function(x) CStr(x("PONum")).StartsWith(Po)).Select(Function(x) CStr(x("PONum")) & " " & CStr(x("TotalReceivedDateRange")) & " " & CStr(x("TotalReceivedCost"))).ToList()
                For i = 0 To t.Rows.Count - 1
                    If t.Rows(i)("PONum") = Po & "A" Then r.DBGrid1.CurrentRowIndex = i
                Next
                r.DetailsCmd.PerformClick()
                r.PrintCmd.PerformClick()
                printed = GlobalS.PrintDt
            End Sub, AddressOf Details)
        Assert.Equal({Po & "A 4 10"}, rows)
        Assert.Equal("4 Received " & Format(Today, GlobalS.ComputerDateFormat), shownDetails)
        Assert.Contains(printed.Rows.Cast(Of DataRow), Function(p) p("PONum") = Po & "A" AndAlso p("QtyRecv1") = 4)
    End Sub

    ''' <summary>Answers input boxes with the typed answers in turn (cancelled when none is left).</summary>
    Private Shared Function Typed(ByVal ParamArray answers() As String) As Func(Of Form, Boolean)
        Dim q As New Queue(Of String)(answers)
        Return Function(x)
                   If Not (x.Controls.OfType(Of TextBox).Any() AndAlso TypeOf x.AcceptButton Is Button) Then Return False
                   If q.Count > 0 Then
                       x.Controls.OfType(Of TextBox).First().Text = q.Dequeue()
                       AllaToDb.Later(x, AddressOf CType(x.AcceptButton, Button).PerformClick)
                   Else
                       AllaToDb.Later(x, AddressOf x.Close)
                   End If
                   Return True
               End Function
    End Function

    ''' <summary>Raises a control's protected On... event method, as the user's key or focus change does.</summary>
    Private Shared Sub Raise(ByVal c As Control, ByVal name As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {e})
    End Sub

    Private Function Lines() As List(Of String)
        Return Query("SELECT StockNum, Qty, TotalCost FROM Purchase WHERE PONum = '" & Po & "' ORDER BY AutoNumber").Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToList()
    End Function

    ' "Add Line Item" on an open P.O. (Purchase Order menu): the new line is saved beside the first and the P.O. total follows.
    <Fact>
    Public Sub LineItemIsAddedToOpenOrder()
        OnMenu(Of InvPurchaseFrm)(Function(m) m.ScanPurchaseMnu,
            Sub(f)
                EnterPo(f, "10", "2.50")
                OpenPo(f)
                f.AddCmd.PerformClick()
                f.StockNumTxt.Text = Stock & "2"
                f.ManfPartNumCmb.Text = "N" & Id
                f.PartDescriptionTxt.Text = "Washer"
                f.QtyTxt.Text = "4"
                f.UnitCostTxt.Text = "1.50"
                f.DateShipTxt.Text = Today.AddDays(7).ToShortDateString()
                f.AddCmd.PerformClick()
            End Sub)
        Assert.Equal({Stock & "|10|25", Stock & "2|4|6"}, Lines())
        Assert.Equal(31.0, CDbl(Query("SELECT PoTotalCost FROM PoLastItemNum WHERE PoNum = '" & Po & "'").Rows(0)(0)), 3)
    End Sub

    ' A serialized part received on its P.O.: the serial numbers typed for the items received are kept with the P.O.
    <Fact>
    Public Sub SerializedLineIsReceivedWithItsNumbers()
        Settings.Add(Sub() GlobalS.SerializedInvFlag = 1)
        OnMenu(Of InvPurchaseFrm)(Function(m) m.ScanPurchaseMnu,
            Sub(f)
                EnterPo(f, "5", "3.00", serialized:=True)
                OpenPo(f)
                f.ReceiveCmd.PerformClick()
            End Sub,
            Function(x)
                Dim s = TryCast(x, SerialNumbersPurchaseAddFrm)
                If s Is Nothing Then Return Typed("2")(x)
                AllaToDb.Later(s, Sub()
                                      Dim v = CType(s.SerialGrid.DataSource, DataView)
                                      For i = 0 To v.Count - 1
                                          v(i)("SerialNumber") = "SN" & i & Id
                                      Next
                                      s.SaveAndClose.PerformClick()
                                  End Sub)
                Return True
            End Function)
        Assert.Equal({"SN0" & Id & "|" & Po, "SN1" & Id & "|" & Po}, Query("SELECT SerialNumber, PONum FROM SerialNumbers WHERE StockNum = '" & Stock & "' ORDER BY SerialNumber").Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)))
        Assert.Equal(2, InStock())
        Assert.Equal(2, CInt(Line()("QtyRecv1")))
    End Sub

    ' Receiving with several warehouses: the quantities typed per warehouse go into each warehouse's stock.
    <Fact>
    Public Sub LineIsReceivedIntoSeveralWarehousesWithTheirMinMax()
        Dim fields As New PRIDANIA.DatabaseFieldInfo
        For Each w In {"A" & Id, "B" & Id}
            Call New PRIDANIA.WareHouseInfo().AddWarehouse(w, "Store " & w)
            fields.AddWarehouseInventoryFields(w)
            fields.AddWarehousePurchaseFields(w)
            fields.FillInventoryNullFields(w, New ProgressBar)
            fields.FillPurchaseNullFields(w, New ProgressBar)
        Next
        Settings.Add(Sub()
                         GlobalS.MultiWarehouseFlag = 1
                         GlobalS.CurrentUserWarehouse = "A" & Id
                     End Sub)
        ' Min Max: the reorder and maximum quantities of each warehouse, typed in before the line is saved.
        Dim typedIn = Typed("4", "9", "2", "8", "5")
        OnMenu(Of InvPurchaseFrm)(Function(m) m.ScanPurchaseMnu,
            Sub(f)
                EnterPo(f, "6", "2.00", more:=AddressOf f.MinMaxCmd.PerformClick)
                OpenPo(f)
                f.ReceiveCmd.PerformClick()
            End Sub,
            Function(x)
                Dim r = TryCast(x, MultiWarehouseReceiveFrm)
                If r Is Nothing Then Return typedIn(x)
                AllaToDb.Later(r, Sub()
                                      For Each row As DataRow In CType(r.WarehouseGrid.DataSource, DataTable).Rows
                                          If row("WareHouseNum") = "A" & Id Then row("RecvQty") = 3
                                          If row("WareHouseNum") = "B" & Id Then row("RecvQty") = 2
                                      Next
                                      Raise(r.WarehouseGrid, "OnLeave", EventArgs.Empty)
                                      r.ReceiveCmd.PerformClick()
                                      r.Close()
                                  End Sub)
                Return True
            End Function, {"Ok to Receive Line Item"})
        Dim inv = Query("SELECT * FROM Inventory WHERE StockNum = '" & Stock & "'").Rows(0)
        Assert.Equal({3, 2}, {CInt(inv("A" & Id & "QtyInStock")), CInt(inv("B" & Id & "QtyInStock"))})
        Assert.Equal({4, 9, 2, 8}, {CInt(inv("A" & Id & "ReOrderQty")), CInt(inv("A" & Id & "MaxQty")), CInt(inv("B" & Id & "ReOrderQty")), CInt(inv("B" & Id & "MaxQty"))})
        Assert.Equal(5, CInt(Line()("QtyRecv1")))
    End Sub

    ' Second sources of a P.O.'s part (P.O. screen, "Add 2nd Source"): a supplier added with its part # and cost is listed.
    <Fact>
    Public Sub SecondSourceIsAddedForPart()
        Dim listed As New List(Of String)
        OnMenu(Of InvPurchaseFrm)(Function(m) m.ScanPurchaseMnu,
            Sub(f)
                EnterPo(f, "2", "1.00")
                OpenPo(f)
                f.Add2ndSourceCmd.PerformClick()
            End Sub,
            Function(x)
                Dim s = TryCast(x, SecondSourceFrm)
                If s Is Nothing Then Return False
                AllaToDb.Later(s, Sub()
                                      s.AddCmd.PerformClick()
                                      s.SupplierPartNum.Text = "V" & Id
                                      s.SupplierNameCmb.Text = "Acme"
                                      s.UnitCostTxt.Text = "1.75"
                                      s.AddCmd.PerformClick()
                                      listed.AddRange(s.SearchLst.Items.Cast(Of Object).Select(Function(o) CStr(o)))
                                      s.Close()
                                  End Sub)
                Return True
            End Function)
        Assert.Equal({"Acme"}, listed)
        Dim r = Query("SELECT SupplierName, VendorInternalPartNum, UnitCost FROM SecondSource WHERE StockNum = '" & Stock & "'").Rows.Cast(Of DataRow).Single()
        Assert.Equal({"Acme", "V" & Id}, {r(0), r(1)})
        Assert.Equal(1.75, CDbl(r(2)), 3)
    End Sub

    Private Sub AddPart(ByVal stock As String, ByVal qty As Integer)
        Exec(String.Format("INSERT INTO Inventory (StockNum, ManfName, PartDescription, ManfPartNum, QtyInStock, BinLocation, NeedToReorder, Serialized, NonInventory) VALUES ('{0}', 'Acme', 'Part {0}', 'M{0}', {1}, 'A1', 0, 0, 0)", stock, qty))
    End Sub

    ' Speed purchase (its menu): lines typed one after another (Enter on the unit cost) become one P.O. of those lines.
    <Fact>
    Public Sub SpeedPurchaseCreatesOrderOfTypedLines()
        Settings.Add(Sub()
                         GlobalS.SpeedPurchaseComport = "1"
                         GlobalS.BarcoderType = "Keyboard Wedge"
                     End Sub)
        Dim listed = -1
        OnMenu(Of SpeedPurchaseFrm)(Function(m) m.SpeedPurchaseMnu,
            Sub(f)
                f.PoNumTxt.Text = Po
                f.SupplierNameCmb.Text = "Acme"
                For Each l In {(Stock, "3", "2.00"), (Stock & "2", "5", "1.10")}
                    f.StockNumTxt.Text = l.Item1
                    f.PartDescriptionTxt.Text = "Pin"
                    f.QtyTxt.Text = l.Item2
                    f.UnitCostTxt.Text = l.Item3
                    Raise(f.UnitCostTxt, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                Next
                listed = CType(f.DBGrid1.DataSource, DataTable).Rows.Count
                f.CreatePurchaseCmd.PerformClick()
            End Sub, yes:={"Ok to Create Purchase Order"})
        Assert.Equal(2, listed)
        Assert.Equal({Stock & "|3|6", Stock & "2|5|5.5"}, Lines())
    End Sub

    ' Back orders (its menu): a part found by stock #, a back order added for a user, then the part's P.O. put on it.
    <Fact>
    Public Sub BackOrderIsAddedAndGivenPurchaseOrder()
        AddPart(Stock, 0)
        AddLine(Po, "Acme", "Joe", "", Today, Stock, 4, 1)
        OnMenu(Of BackorderFrm)(Function(m) m.BackOrderMnu,
            Sub(f)
                f.StockNumOpt.Checked = True
                f.EnterTxt.Text = Stock
                Raise(f.EnterTxt, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                f.SearchLst.SelectedIndex = 0
                Raise(f.SearchLst, "OnDoubleClick", EventArgs.Empty)
                If f.SearchLst1.Visible AndAlso f.SearchLst1.Items.Count > 0 Then
                    f.SearchLst1.SelectedIndex = 0
                    Raise(f.SearchLst1, "OnDoubleClick", EventArgs.Empty)
                End If
                f.UserNameCmb.SelectedItem = "Joe"
                f.QtyTxt.Text = "3"
                f.AddBackorderCmd.PerformClick()
                f.PoNumLst.SelectedItem = Po
                f.AddPurchaseNumCmd.PerformClick()
            End Sub)
        Assert.Equal({Stock & "|Joe|3|" & Po}, Query("SELECT StockNum, UserName, QtyBackOrder, PONum FROM BackOrder WHERE StockNum = '" & Stock & "'").Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)))
    End Sub

    ' Price history (sales order screen, a new order's part, double click on the unit price's label): the part's last
    ' purchase cost is shown.
    <Fact>
    Public Sub ViewPricesShowsLastPurchaseCost()
        AddPart(Stock, 5)
        AddLine(Po, "Acme", "Joe", "", Today, Stock, 4, 2.75)
        Dim shown As String = Nothing
        OnMenu(Of InvSalesOrderFrm)(Function(m) m.ScanSalesMnu,
            Sub(f)
                f.NewCmd.PerformClick()
                f.StockNumTxt.Text = Stock
                Raise(f.Label12, "OnDoubleClick", EventArgs.Empty)
                shown = Application.OpenForms.OfType(Of ViewPricesFrm).Single().PurchaseUnitCostTxt.Text
            End Sub)
        Assert.Equal("2.75", shown)
    End Sub

    ' A line edited: the cost code chosen, the custom line field typed (Set Custom Fields) and the comment typed in the
    ' comment box are saved with it.
    <Fact>
    Public Sub EditedLineKeepsCostCodeCustomFieldAndComment()
        Call New PRIDANIA.CostCodesInfo().AddCostCode("CC" & Id)
        Settings.Add(Sub()
                         GlobalS.UsePurchaseLineItemTextField1 = 1
                         GlobalS.GlobalPurchaseLineItemTextField1Title = "Job"
                     End Sub)
        OnMenu(Of InvPurchaseFrm)(Function(m) m.ScanPurchaseMnu,
            Sub(f)
                EnterPo(f, "2", "1.00")
                f.EditCmd.PerformClick()
                f.CostCodeCmb.Text = "CC" & Id
                f.SetCustomFieldsCmd.PerformClick()
                f.CommentPopupCmd.PerformClick()
                f.EditCmd.PerformClick()
            End Sub,
            Function(x)
                Dim p = TryCast(x, CommentPopupFrm)
                If p IsNot Nothing Then
                    AllaToDb.Later(p, Sub()
                                          p.CommentsRTxt.Text = "Rush " & Id
                                          p.OKCmd.PerformClick()
                                      End Sub)
                    Return True
                End If
                Dim c = TryCast(x, GetCustomTxtFieldsFrm)
                If c Is Nothing Then Return False
                AllaToDb.Later(c, Sub()
                                      c.CustomPurchaseLineTxt1.Text = "J-" & Id
                                      c.SubmitAndCloseCmd.PerformClick()
                                  End Sub)
                Return True
            End Function)
        Dim r = Line()
        Assert.Equal({"CC" & Id, "J-" & Id, "Rush " & Id}, {r("CostCode"), r("PurchaseLineTextField1"), r("Comment")})
    End Sub

    ' Units set for a part while its line is entered (Set Units): receiving counts each purchase unit as that many
    ' inventory units.
    <Fact>
    Public Sub ReceivingCountsPurchaseUnitsAsInventoryUnits()
        AddPart(Stock, 0)
        Dim units As New PRIDANIA.UnitsInfo
        units.AddNewUnits("BX" & Id)
        units.AddNewUnits("EA" & Id)
        OnMenu(Of InvPurchaseFrm)(Function(m) m.ScanPurchaseMnu,
            Sub(f)
                EnterPo(f, "2", "12.00", more:=Sub() f.SetUnitsCmd.PerformClick())
                OpenPo(f)
                f.ReceiveCmd.PerformClick()
            End Sub,
            Function(x)
                Dim u = TryCast(x, SetUnitsItemMasterFrm)
                If u Is Nothing Then Return Typed("2")(x)
                AllaToDb.Later(u, Sub()
                                      u.PurchaseUnitsCmb.SelectedItem = "BX" & Id
                                      u.InventoryUnitsCmb.SelectedItem = "EA" & Id
                                      u.UnitsPerTxt.Text = "12"
                                      u.SaveCmd.PerformClick()
                                  End Sub)
                Return True
            End Function)
        Dim inv = Query("SELECT PurchaseUnits, InventoryUnits, Purchase_InventoryUnits FROM Inventory WHERE StockNum = '" & Stock & "'").Rows(0)
        Assert.Equal({"BX" & Id, "EA" & Id, "12"}, {CStr(inv(0)), CStr(inv(1)), CStr(inv(2))})
        Assert.Equal(24, InStock())
    End Sub

    ''' <summary>A mail server on this machine (port 25) for one test: keeps the text of each message sent to it.</summary>
    Private NotInheritable Class MailSink
        Implements IDisposable
        Public ReadOnly Mails As New List(Of String)
        Private ReadOnly listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 25)

        Public Sub New()
            listener.Start()
            Call New Threading.Thread(AddressOf Serve) With {.IsBackground = True}.Start()
        End Sub

        Private Sub Serve()
            Try
                Do
                    Using c = listener.AcceptTcpClient(), s = c.GetStream(), r As New StreamReader(s), w As New StreamWriter(s) With {.AutoFlush = True, .NewLine = vbCrLf}
                        w.WriteLine("220 localhost")
                        Dim data As New Text.StringBuilder, inData = False
                        Do
                            Dim l = r.ReadLine()
                            If l Is Nothing Then Exit Do
                            If inData Then
                                If l = "." Then
                                    inData = False
                                    SyncLock Mails
                                        Mails.Add(data.ToString())
                                    End SyncLock
                                    w.WriteLine("250 OK")
                                Else
                                    data.AppendLine(l)
                                End If
                            ElseIf l.ToUpper().StartsWith("DATA") Then
                                inData = True
                                w.WriteLine("354 Go on")
                            ElseIf l.ToUpper().StartsWith("QUIT") Then
                                w.WriteLine("221 Bye")
                                Exit Do
                            Else
                                w.WriteLine("250 OK")
                            End If
                        Loop
                    End Using
                Loop
            Catch ex As Exception
                ' The listener was stopped.
            End Try
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            listener.Stop()
        End Sub
    End Class

    ''' <summary>Report files, the mail's subject and text, and the mail server the program sends through: this machine.</summary>
    Private Sub MailSettings()
        Settings.Add(Sub()
                         GlobalS.EmailServer = "127.0.0.1"
                         GlobalS.EmailPurchaseSubject = "Purchase Order"
                         GlobalS.EmailPurchaseBody = "Please see the attached order."
                         GlobalS.UseAuthenticationBol = False
                         GlobalS.SystemReportDir = ReportDir()
                     End Sub)
    End Sub

    ' E-mail P.O.: the P.O. goes to the supplier's address (offered, confirmed) with its report attached, and is marked e-mailed.
    <Fact>
    Public Sub OrderIsEmailedToSupplier()
        MailSettings()
        Using sink As New MailSink
            Dim msgs = OnMenu(Of InvPurchaseFrm)(Function(m) m.ScanPurchaseMnu,
                Sub(f)
                    EnterPo(f, "7", "2.00")
                    OpenPo(f)
                    f.EmailPoCmd.PerformClick()
                End Sub, Function(x) Typed("bob@acme.example")(x))
            Assert.Contains("Purchase Order Sent to bob@acme.example", msgs)
            Dim mail = sink.Mails.Single()
            Assert.Contains("bob@acme.example", mail)
            Assert.Contains("PO_" & Po & ".pdf", mail)
        End Using
        Assert.True(CBool(Query("SELECT Emailed FROM PoLastItemNum WHERE PoNum = '" & Po & "'").Rows(0)(0)))
    End Sub

    ' Quotation screen (its menu): a quotation entered is printed with its line, then e-mailed with the quotation attached.
    <Fact>
    Public Sub QuotationIsPrintedAndEmailed()
        MailSettings()
        Settings.Add(Sub() GlobalS.AutoQuoteFlag = 0)
        Dim printed As DataTable = Nothing
        Using sink As New MailSink
            Dim msgs = OnMenu(Of InvQuotationFrm)(Function(m) m.QuotationMnu,
                Sub(q)
                    EnterQuote(q)
                    q.PrintPOCmd.PerformClick()
                    printed = GlobalS.PrintDt
                    q.EmailQuoteCmd.PerformClick()
                End Sub, Function(x) Typed("bob@acme.example")(x))
            Assert.Contains(printed.Rows.Cast(Of DataRow), Function(p) p.ItemArray.Contains(Stock))
            Dim mail = sink.Mails.Single()
            Assert.Contains("Quote_Q" & Id & ".pdf", mail)
        End Using
    End Sub

    ' On the P.O. screen: the line received in full shows its receipts (Recv Details), then the supplier's invoice # is
    ' entered (system password) and the P.O. marked paid in full.
    <Fact>
    Public Sub OrderShowsReceiptsAndTakesInvoice()
        OnMenu(Of InvPurchaseFrm)(Function(m) m.ScanPurchaseMnu,
            Sub(f)
                EnterPo(f, "3", "2.00")
                OpenPo(f)
                f.ReceiveCmd.PerformClick()
                f.RecvDetails.PerformClick()
                f.AddEditInvoiceNumCmd.PerformClick()
                f.InvoiceNumTxt.Text = "INV-" & Id
                f.PaidInFullChk.Checked = True
                f.AddEditInvoiceNumCmd.PerformClick()
            End Sub, Function(x) Details(x) OrElse Typed("3")(x))
        Assert.Equal("3 Received " & Format(Today, GlobalS.ComputerDateFormat), shownDetails)
        Dim paid = Query("SELECT InvoiceNum, PaidInFull FROM PoLastItemNum WHERE PoNum = '" & Po & "'").Rows(0)
        Assert.Equal("INV-" & Id, paid(0))
        Assert.True(CBool(paid(1)))
    End Sub

    ' Search by Stock # and by P.O. # (the text typed, as the search takes it): the part and the P.O. are listed, and
    ' opening either shows the P.O.
    <Fact>
    Public Sub OrderIsFoundByStockAndByPoNumber()
        Dim shown As New List(Of String)
        OnMenu(Of InvPurchaseFrm)(Function(m) m.ScanPurchaseMnu,
            Sub(f)
                EnterPo(f, "2", "1.00")
                For Each s In {(f.StockNumOpt, Stock), (f.PoNumOpt, Po)}
                    s.Item1.Checked = True
                    f.EnterTxt.Text = If(GlobalS.SmartCMBFlag, s.Item2.Substring(0, s.Item2.Length - 1), s.Item2)
                    f.EnterTxt.SelectionStart = f.EnterTxt.TextLength
                    Raise(f.EnterTxt, "OnKeyPress", New KeyPressEventArgs(If(GlobalS.SmartCMBFlag, s.Item2.Last(), ChrW(13))))
                    shown.Add(String.Join(" ", f.SearchLst.Items.Cast(Of Object).Select(AddressOf f.SearchLst.GetItemText)))
                    If f.SearchLst.Items.Count = 0 Then Continue For
                    f.SearchLst.SelectedIndex = 0
                    Raise(f.SearchLst, "OnDoubleClick", EventArgs.Empty)
                    shown.Add(If(f.PoNumLst.Visible, String.Join(" ", f.PoNumLst.Items.Cast(Of Object)), f.PoNumTxt.Text))
                Next
            End Sub)
        Assert.Equal({Stock, Po, Po, Po}, shown)
    End Sub

    ' A line received today on the P.O. screen is listed by the receiving report's first search (its own range, today).
    <Fact>
    Public Sub TodaysReceiptIsOnReceivingReport()
        OnMenu(Of InvPurchaseFrm)(Function(m) m.ScanPurchaseMnu,
            Sub(f)
                EnterPo(f, "3", "2.00")
                OpenPo(f)
                f.ReceiveCmd.PerformClick()
            End Sub, Typed("3"))
        Dim rows As List(Of String) = Nothing
        OnMenu(Of ReceivingReportFrm)(Function(m) m.ReceivingReportMnu,
            Sub(r)
                r.SelectCriteria.PerformClick()
                rows = CType(r.DBGrid1.DataSource, DataTable).Rows.Cast(Of DataRow).Where(Function(x) x("PONum") = Po).Select(Function(x) CStr(x("PONum")) & " " & CStr(x("TotalReceivedDateRange")) & " " & CStr(x("TotalReceivedCost"))).ToList()
            End Sub)
        Assert.Equal({Po & " 3 6"}, rows)
    End Sub

    ' Parts to reorder (its menu): the parts last bought from the chosen supplier become the lines of a new P.O., each
    ' taken in turn from the reorder list, each with its own part # (under the installation's default, where part #s are
    ' picked, not typed); a part of another supplier stays out.
    <Fact>
    Public Sub ReorderListBecomesOrderOfTheSuppliersParts()
        For Each s In {Stock, Stock & "2", Stock & "3"}
            AddPart(s, 0)
        Next
        Exec("UPDATE Inventory SET NeedToReorder = 1, Category = 'Hardware' WHERE StockNum LIKE '" & Stock & "%'")
        AddLine("A" & Po, "Acme", "Joe", "", Today.AddDays(-30), Stock, 1, 2)
        AddLine("A" & Po, "Acme", "Joe", "", Today.AddDays(-30), Stock & "2", 1, 3)
        AddLine("Z" & Po, "Zenith", "Joe", "", Today.AddDays(-30), Stock & "3", 1, 4)
        Dim listed As New List(Of String)
        Dim ui As New UiDriver With {.Reply = Function(t) If(t.Contains("Enter Another Line Item"), DialogResult.Yes, DialogResult.OK)}
        ui.Run(New MainForm, Function(f)
                                 If TypeOf f Is MainForm Then
                                     Settings(0)()
                                     GlobalS.AutoStockNum = 2
                                     AllaToDb.Later(f, AddressOf CType(f, MainForm).ViewPartsToReorderMnu.PerformClick)
                                 ElseIf TypeOf f Is PartsToReorderFrm Then
                                     AllaToDb.Later(f, Sub()
                                                           CType(f, PartsToReorderFrm).SupplierCmb.SelectedItem = "Acme"
                                                           CType(f, PartsToReorderFrm).CreatePOCmd.PerformClick()
                                                       End Sub)
                                 ElseIf TypeOf f Is InvPurchaseFrm Then
                                     Dim p = CType(f, InvPurchaseFrm)
                                     AllaToDb.Later(f, Sub()
                                                           p.PONumTxt.Text = Po
                                                           For Each qty In {"5", "6"}
                                                               listed.Add(p.StockNumTxt.Text & "|" & p.SupplierNameCmb.Text & "|" & p.ManfPartNumCmb.Text)
                                                               p.BuyerCmb.Text = "Joe"
                                                               p.QtyTxt.Text = qty
                                                               p.UnitCostTxt.Text = "1.00"
                                                               p.DateShipTxt.Text = Today.AddDays(7).ToShortDateString()
                                                               p.NewCmd.PerformClick()
                                                           Next
                                                           p.Close()
                                                           Application.OpenForms.OfType(Of MainForm).First().Close()
                                                       End Sub)
                                 ElseIf TypeOf f Is SystemPasswordFrm Then
                                     Return AllaToDb.Answer(f, False)
                                 End If
                                 Return True
                             End Function, 60)
        Assert.Equal({Stock & "|Acme|M" & Stock, Stock & "2|Acme|M" & Stock & "2"}, listed)
        Assert.Equal({Stock & "|5|Acme|M" & Stock, Stock & "2|6|Acme|M" & Stock & "2"}, Query("SELECT StockNum, Qty, SupplierName, ManfPartNum FROM Purchase WHERE PONum = '" & Po & "' ORDER BY AutoNumber").Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)))
        Assert.Equal({Stock & "|M" & Stock, Stock & "2|M" & Stock & "2"}, Query("SELECT StockNum, ManfPartNum FROM Inventory WHERE StockNum IN ('" & Stock & "', '" & Stock & "2') ORDER BY StockNum").Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)))
    End Sub
End Class
