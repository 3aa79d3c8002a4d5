Imports AllaTo

''' <summary>
''' Issue 10: purchasing jobs through InvPurchaseFrm as MainForm's "Purchase Order" menu opens it, played as the user
''' plays them (buttons clicked, boxes typed into, quantity prompts and questions answered). Each test works on a
''' P.O. and stock number of its own in the class's database.
''' </summary>
<Collection("ui")>
Public Class PurchasingTests
    Implements IClassFixture(Of AllaToDb)

    Private ReadOnly Id As String = Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper()
    Private ReadOnly Po As String = "PO" & Id
    Private ReadOnly Stock As String = "S" & Id
    Private ReadOnly db As AllaToDb

    Public Sub New(ByVal db As AllaToDb)
        Me.db = db
        db.Use()
        GlobalS.AutoStockNum = 0
        GlobalS.AutoPoNum = 0
        GlobalS.UnitCostDecimalPlaces = 2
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

    ''' <summary>"New", the header and one line typed in, "Done"; no further line.</summary>
    Private Sub EnterPo(ByVal f As InvPurchaseFrm, ByVal qty As String, ByVal cost As String, Optional ByVal shipDate As String = Nothing)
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
        f.NewCmd.PerformClick()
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
        Using c As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & db.DbDir & "Wholesale.mdb;Version=3")
            c.Open()
            Dim t As New DataTable
            Using cmd = c.CreateCommand()
                cmd.CommandText = sql
                t.Load(cmd.ExecuteReader())
            End Using
            Return t
        End Using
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
              End Sub,
              Sub() q.CreatePurchaseOrderCmd.PerformClick())
        Assert.Contains("Purchase Order # " & Po & " Created", messages)
        Dim r = Line()
        Assert.Equal({"Acme", Stock, "Nut"}, {r("SupplierName"), r("StockNum"), r("PartDescription")})
        Assert.Equal(6, CInt(r("Qty")))
        Assert.Equal(7.5, CDbl(r("TotalCost")), 3)
    End Sub
End Class
