Imports AllaTo
Imports AllaTo.PRIDANIA

''' <summary>
''' The inventory jobs, each through the screen that MainForm's menu opens, driven as a user drives it
''' (options chosen, text typed and Enter pressed, lists double-clicked, buttons pressed). Parts are added through
''' Item Master first, as a new user does; the database is shared by the class, so each test adds parts of its own.
''' </summary>
Public MustInherit Class InventoryScreens
    Protected ReadOnly Tag As String = Guid.NewGuid().ToString("N").Substring(0, 6).ToUpper()

    Protected Sub New(ByVal db As AllaToDb)
        db.Use()
        Call New VendorInfo().AddUnknownVendor()
    End Sub

    ''' <summary>Windows other than the driven screen that opened meanwhile (closed unanswered).</summary>
    Protected ReadOnly Opened As New List(Of String)

    ''' <summary>
    ''' Opens f as the menu does and plays steps once it shows; message boxes are answered Yes (OK when that is all
    ''' they offer) and recorded; an exception from the screen fails the test. Returns the message boxes' texts.
    ''' </summary>
    Protected Function Drive(ByVal f As Form, ByVal steps As Action, Optional ByVal other As Func(Of Form, Boolean) = Nothing) As List(Of String)
        Dim ui As New UiDriver With {.Reply = Function(t) DialogResult.Yes}
        Dim err As Exception = Nothing
        Dim h As Threading.ThreadExceptionEventHandler = Sub(s, e) If err Is Nothing Then err = e.Exception
        AddHandler Application.ThreadException, h
        Try
            ui.Run(f, Function(x)
                          If x IsNot f Then
                              Opened.Add(x.GetType().Name)
                              If other Is Nothing OrElse Not other(x) Then x.Close()
                          Else
                              AllaToDb.Later(f, Sub()
                                                    Try
                                                        steps()
                                                    Catch ex As Exception
                                                        If err Is Nothing Then err = ex
                                                    End Try
                                                    f.Close()
                                                End Sub)
                          End If
                          Return True
                      End Function, 60)
        Finally
            RemoveHandler Application.ThreadException, h
        End Try
        If err IsNot Nothing Then Throw New Exception(f.GetType().Name & ": " & err.Message, err)
        Return ui.Messages
    End Function

    ''' <summary>Answers an input box with 2 (a quantity asked for).</summary>
    Protected Shared Function AnswerInput(ByVal x As Form) As Boolean
        Return AnswerInput(x, "2")
    End Function

    ''' <summary>Answers an input box with text.</summary>
    Protected Shared Function AnswerInput(ByVal x As Form, ByVal text As String) As Boolean
        Dim t = AllControls(x).OfType(Of TextBox).FirstOrDefault()
        Dim ok = AllControls(x).OfType(Of Button).FirstOrDefault(Function(b) b.DialogResult = DialogResult.OK OrElse b.Text.Replace("&", "") = "OK")
        If t Is Nothing OrElse ok Is Nothing Then Return False
        t.Text = text
        ok.PerformClick()
        Return True
    End Function

    Private Shared Function AllControls(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(k) {k}.Concat(AllControls(k)))
    End Function

    ''' <summary>Calls one of the screen's own event handlers, as the event would.</summary>
    Protected Shared Sub Fire(ByVal f As Form, ByVal handler As String, ByVal sender As Object, ByVal e As EventArgs)
        Try
            f.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {sender, e})
        Catch ex As Reflection.TargetInvocationException
            Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
        End Try
    End Sub

    Protected Shared Function Ctl(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Types text in the search box of a screen with the common search panel, presses Enter, clicks the first
    ''' entry and double-clicks it (and the first part of a second list, when one opens). Returns the entries found.</summary>
    Protected Shared Function Search(ByVal f As Form, ByVal opt As String, ByVal text As String) As Integer
        Ctl(Of RadioButton)(f, opt).Checked = True
        Dim enter = Ctl(Of TextBox)(f, "EnterTxt")
        enter.Text = text
        Fire(f, "EnterTxt_KeyPress", enter, New KeyPressEventArgs(ChrW(13)))
        Dim lst = Ctl(Of ListBox)(f, "SearchLst")
        Dim found = lst.Items.Count
        If found = 0 Then Return 0
        If lst.SelectedIndex = -1 Then lst.SelectedIndex = 0
        Fire(f, "SearchLst_DoubleClick", lst, EventArgs.Empty)
        Dim lst1 = f.Controls.Find("SearchLst1", True).OfType(Of ListBox).FirstOrDefault()
        If lst1 IsNot Nothing AndAlso lst1.Visible AndAlso lst1.Items.Count > 0 Then
            If lst1.SelectedIndex = -1 Then lst1.SelectedIndex = 0
            Fire(f, "SearchLst1_DoubleClick", lst1, EventArgs.Empty)
        End If
        Return found
    End Function

    ''' <summary>Adds a part in Item Master with a new stock number (Add, Get New Number, fields, Done); returns the number.</summary>
    Protected Function AddPart(ByVal manf As String, ByVal desc As String, ByVal qty As Integer) As String
        GlobalS.ItemMasterEditFlag = 1 ' as the Item Master menu sets it
        Dim f As New ItemMasterFrm
        Dim stock As String = Nothing
        Drive(f, Sub()
                     f.AddCmd.PerformClick()
                     f.GetNewNumberCmd.PerformClick()
                     stock = f.StockNumTxt.Text
                     f.SupplierNameCmb.Text = "Unknown"
                     f.ManfPartNumTxt.Text = manf
                     f.ManfNameCmb.Text = "Acme" & Tag
                     f.PartDescriptionTxt.Text = desc
                     f.QtyInStockTxt.Text = CStr(qty)
                     f.UnitCostTxt.Text = "2.50"
                     f.BinLocationTxt.Text = "B" & Tag
                     f.AddCmd.PerformClick()
                 End Sub)
        Return stock
    End Function

    Protected Shared Function Part(ByVal stock As String) As DataRow
        Return New InventoryInfo().GetInventoryStockNumInfo(stock).Tables("Inventory").Rows(0)
    End Function

    ''' <summary>An employee and a requisition account, as their screens add them.</summary>
    Protected Sub People()
        Call New EmployeeInfo().AddEmployee("Pat " & Tag, "PAT" & Tag, "")
        Call New AccountInfo().AddAccount("AC" & Tag, "Shop " & Tag)
    End Sub
End Class

<Collection("ui")>
Public Class InventoryTests
    Inherits InventoryScreens
    Implements IClassFixture(Of AllaToDb)

    Public Sub New(ByVal db As AllaToDb)
        MyBase.New(db)
    End Sub

    <Fact>
    Public Sub ItemMasterAddsPartsWithNewStockNumbers()
        Dim s1 = AddPart("IM1" & Tag, "Widget " & Tag, 5)
        Dim s2 = AddPart("IM2" & Tag, "Gadget " & Tag, 7)
        Assert.NotEqual(s1, s2)
        Assert.Equal(5, CInt(Part(s1)("QtyInStock")))
        Assert.Equal("IM2" & Tag, CStr(Part(s2)("ManfPartNum")))
        ' The purchase that brought the stock in is there too.
        Assert.Equal(1, New PurchaseInfo().SearchPurchaseInventory("'Unknown' ORDER BY SupplierName;", "SupplierNameND").Tables(0).Select("ManfPartNum = 'IM1" & Tag & "'").Length)
    End Sub

    <Fact>
    Public Sub StockScreenFindsThePartByEachSearchAndSavesAnEdit()
        Dim s1 = AddPart("CS" & Tag, "Sprocket " & Tag, 4)
        GlobalS.GlobalUseTextField1 = 1 : GlobalS.GlobalTextField1Title = "Note" ' a custom field turned on in Configuration
        Dim f As New CheckStockFrm
        Dim shown As New List(Of String), purchases As New List(Of String)
        Dim listed As DataTable = Nothing
        Drive(f, Sub()
                     For Each o In {"ManfNumOpt:CS" & Tag, "StockNumOpt:" & s1, "PartNameOpt:Sprocket " & Tag, "ManfNameOpt:Acme" & Tag,
                                    "BinLocationOpt:B" & Tag, "SupplierNameOpt:Unknown"}
                         Dim p = o.Split(":"c)
                         f.ClearForm()
                         Search(f, p(0), p(1))
                         shown.Add(p(0) & "=" & f.InternalInHouseStockNumTxt.Text & "/" & f.InHouseQtyInStockTxt.Text)
                     Next
                     purchases.AddRange(f.PoNumLst.Items.Cast(Of Object).Select(Function(o) f.PoNumLst.GetItemText(o)))
                     f.CreateListOfPartsCmd.PerformClick()
                     listed = GlobalS.PrintDt
                     ' Edit: bin, category (added when new), a custom field; Done saves.
                     f.EditQtyCmd.PerformClick()
                     f.BinLocationTxt.Text = "C" & Tag
                     f.CategoryCmb.Text = "Cat" & Tag
                     f.CustomTxt1.Text = "note" & Tag
                     f.EditQtyCmd.PerformClick()
                 End Sub, AddressOf AnswerInput)
        Assert.Equal({"ManfNumOpt", "StockNumOpt", "PartNameOpt", "ManfNameOpt", "BinLocationOpt", "SupplierNameOpt"}.Select(Function(o) o & "=" & s1 & "/4"), shown)
        Assert.Single(purchases)
        Assert.StartsWith("PH-", purchases(0))
        Assert.Contains("PrintPortrait", Opened) ' the list of parts printed
        Assert.Equal(s1 & ":2", CStr(listed.Rows(0)("StockNum")) & ":" & CStr(listed.Rows(0)("Quantity")))
        Dim r = Part(s1)
        Assert.Equal("C" & Tag, CStr(r("BinLocation")))
        Assert.Equal("Cat" & Tag, CStr(r("Category")))
        Assert.Equal("note" & Tag, CStr(r("CustomTxt1")))
        GlobalS.GlobalUseTextField1 = 0
    End Sub

    <Fact>
    Public Sub StockScreenSavesABinTypedAfterSpacesAndTheNewLongCategoryAsAdded()
        Dim s1 = AddPart("CL" & Tag, "Latch " & Tag, 3)
        Dim cat = "Category " & Tag & " with a longer name" ' over the 30 characters a category holds
        Dim f As New CheckStockFrm
        Drive(f, Sub()
                     Search(f, "StockNumOpt", s1)
                     f.EditQtyCmd.PerformClick()
                     f.BinLocationTxt.Text = "  D" & Tag
                     f.CategoryCmb.Text = cat
                     f.EditQtyCmd.PerformClick()
                 End Sub, AddressOf AnswerInput)
        Dim r = Part(s1)
        Assert.Equal("D" & Tag, CStr(r("BinLocation")))
        Assert.Equal(Left(cat, 30), CStr(r("Category")))
        Assert.Equal(1, New CategoryInfo().GetSingleCategoryInfo(Left(cat, 30)).Tables("Category").Rows.Count)
    End Sub


    <Fact>
    Public Sub StockScreenOpensThePartsDrawingsAndOneIsAdded()
        Dim s1 = AddPart("DR" & Tag, "Plate " & Tag, 1)
        Dim file = Path.Combine(Path.GetTempPath(), "DWG" & Tag & ".pdf")
        IO.File.WriteAllText(file, "%PDF")
        Dim f As New CheckStockFrm
        Dim shown As New List(Of String)
        Drive(f, Sub()
                     Search(f, "StockNumOpt", s1)
                     f.AddDrawingCmd.PerformClick()
                 End Sub,
              Function(x)
                  Dim d = TryCast(x, AddDrawingFrm)
                  If d Is Nothing Then Return ChooseFile(x, Application.OpenForms.OfType(Of AddDrawingFrm).First().OpenFileDialog1, file) OrElse AnswerInput(x, "Plate drawing " & Tag) ' the drawing's title asked for
                  AllaToDb.Later(d, Sub()
                                        d.AddCmd.PerformClick()
                                        For Each r As DataRow In CType(d.DBGrid1.DataSource, DataTable).Rows
                                            shown.Add(r("DrawingNumber") & "|" & r("Title") & "|" & r("FileType"))
                                        Next
                                        d.Close()
                                    End Sub)
                  Return True
              End Function)
        Assert.Equal("AddDrawingFrm", Opened(0))
        Assert.Equal(s1, GlobalS.GlobalStockNumber)
        Assert.Equal({"DWG" & Tag & "|Plate drawing " & Tag & "|.pdf"}, shown)
        Assert.Equal(file, CStr(New DrawingInfo().GetInfo(s1).Tables(0).Rows(0)("DrawingPath")))
    End Sub

    ''' <summary>Answers x with path when it is the window of the file dialog.</summary>
    Protected Shared Function ChooseFile(ByVal x As Form, ByVal dialog As FileDialog, ByVal path As String) As Boolean
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        If x IsNot GetType(FileDialog).GetField("form", flags).GetValue(dialog) Then Return False
        CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dialog), Control).Text = path
        CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dialog), Button).PerformClick()
        Return True
    End Function

    <Fact>
    Public Sub PartMarkedSerializedGetsItsSerialNumbersTypedInAndShown()
        Dim s1 = AddPart("SQ" & Tag, "Probe " & Tag, 2)
        GlobalS.SerializedInvFlag = 1
        Try
            Dim viewed As New List(Of String)
            Dim c As New CheckStockFrm
            Drive(c, Sub()
                         Search(c, "StockNumOpt", s1)
                         c.EditQtyCmd.PerformClick()
                         c.SerializedChk.Checked = True
                         c.EditQtyCmd.PerformClick() ' Done: a blank serial number for each of the 2 in stock
                         c.SerialNumbersCmd.PerformClick()
                     End Sub,
                  Function(x)
                      Dim s = TryCast(x, SerialNumbersFrm)
                      If s Is Nothing Then Return False
                      AllaToDb.Later(s, Sub()
                                            Dim v = CType(s.SerialGrid.DataSource, DataView)
                                            If s.SaveAndClose.Visible Then
                                                For i = 0 To v.Count - 1
                                                    s.SerialGrid(i, v.Table.Columns("SerialNumber").Ordinal) = "Q" & i & Tag
                                                Next
                                                s.SaveAndClose.PerformClick()
                                            Else
                                                viewed.AddRange(v.Cast(Of DataRowView).Select(Function(r) CStr(r("SerialNumber"))))
                                                s.CloseCmd.PerformClick()
                                            End If
                                        End Sub)
                      Return True
                  End Function)
            Assert.Equal({"Q0" & Tag, "Q1" & Tag}, New SerialNumberInfo().GetActiveSerialNumbers(s1).Tables(0).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("SerialNumber"))))
            Assert.Equal({"Q0" & Tag, "Q1" & Tag}, viewed)
        Finally
            GlobalS.SerializedInvFlag = 0
        End Try
    End Sub

    <Fact>
    Public Sub NewStockNumberScreenHandsBackAPartFoundOrANewNumber()
        Dim s1 = AddPart("GN" & Tag, "Clip " & Tag, 2)
        ' As the purchase screen's "Search and Select" opens it: a part found and picked ...
        Dim f As New GetNewStockNumFrm
        Drive(f, Sub()
                     Search(f, "ManfNumOpt", "GN" & Tag)
                     f.SubmitAndCloseCmd.PerformClick()
                 End Sub)
        Assert.Equal({s1, "GN" & Tag, "False"}, {GlobalS.GlobalStockNum, GlobalS.GlobalManfPartNum, CStr(GlobalS.CancelFlag)})
        ' ... or a new stock number for a new part.
        Dim g As New GetNewStockNumFrm
        Dim fresh As String = Nothing
        Drive(g, Sub()
                     g.StockNumTxt.Text = ""
                     g.GetNewStockNumCmd.PerformClick()
                     fresh = g.StockNumTxt.Text
                     g.ManfPartNumTxt.Text = "GM" & Tag
                     g.SubmitAndCloseCmd.PerformClick()
                 End Sub)
        Assert.True(CInt(fresh) > CInt(s1))
        Assert.Equal({fresh, "GM" & Tag}, {GlobalS.GlobalStockNum, GlobalS.GlobalManfPartNum})
    End Sub

    <Fact>
    Public Sub RequisitionTakesStockOutAgainstAnAccountOrACustomerOrderAndUsageShowsIt()
        Dim s1 = AddPart("RQ" & Tag, "Bolt " & Tag, 10)
        People()
        Dim f As New RequisitionFrm
        Dim m = Drive(f, Sub()
                             Search(f, "StockNumOpt", s1)
                             f.NameCombo.Text = "Pat " & Tag
                             f.UseAccountNumOpt.Checked = True
                             f.AccountNumCmb.Text = "AC" & Tag
                             f.QtyTxt.Text = "3"
                             Fire(f, "QtyTxt_KeyPress", f.QtyTxt, New KeyPressEventArgs(ChrW(13)))
                             f.UseCustomerOrderNumOpt.Checked = True
                             f.CustomerOrderNumTxt.Text = "CO" & Tag
                             f.QtyTxt.Text = "2"
                             Fire(f, "QtyTxt_KeyPress", f.QtyTxt, New KeyPressEventArgs(ChrW(13)))
                         End Sub)
        Assert.Empty(m)
        Assert.Equal(5, CInt(Part(s1)("QtyInStock")))
        Assert.Equal(3, New RequisitionInfo().GetReq_CustomerOrderNum_StockNum(s1, "AC" & Tag, ""))
        Assert.Equal(2, New RequisitionInfo().GetReq_CustomerOrderNum_StockNum(s1, "CO" & Tag, ""))

        ' Usage report of the part: all its transactions, the two requisitions among them.
        Dim u As New UsageReportFrm
        Dim used As New List(Of String)
        Drive(u, Sub()
                     u.AllTransactionsOpt.Checked = True
                     Search(u, "StockNumOpt", s1)
                     u.StartDateTxt.Value = Today.AddDays(-1)
                     u.EndDateTxt.Value = Today.AddDays(1)
                     u.ViewCmd.PerformClick()
                     For Each r As DataRow In CType(u.DBGrid1.DataSource, DataTable).Rows
                         used.Add(r("StockNum").ToString() & ":" & r("Qty_Out").ToString())
                     Next
                     GlobalS.SystemReportDir = ReportDir()
                     u.PrintCmd.PerformClick()
                 End Sub)
        Assert.Contains(s1 & ":3", used)
        Assert.Contains(s1 & ":2", used)
        ' Printed, each line with the blank picture where the part has none.
        Assert.Equal("UsageRpt2.rpt", GlobalS.PrintReportName)
        AssertHandedFile(GlobalS.PrintDt.Rows(0)("Picture"), GlobalS.SystemImageDir & "SCRATCH1" & GlobalS.PictureType)
    End Sub

    <Fact>
    Public Sub StockroomOrderIsAddedForAPartOutOfStock()
        Dim s1 = AddPart("SO" & Tag, "Nut " & Tag, 0)
        People()
        Dim f As New AddToStockroomOrdersFrm
        Drive(f, Sub()
                     Search(f, "ManfNumOpt", "SO" & Tag)
                     f.NameCombo.Text = "Pat " & Tag
                     f.AccountNumCmb.Text = "AC" & Tag
                     f.QtyTxt.Text = "6"
                     f.AddCmd.PerformClick()
                 End Sub)
        Dim rows = New StockRoomOrders().GetStockroomOrdersInfo().Tables(0).Select("StockNum = '" & s1 & "'")
        Assert.Single(rows)
        Assert.Equal(6, CInt(rows(0)("Qty")))
    End Sub

    <Fact>
    Public Sub ChangeInventoryInformationRenamesAManfPartNumberInThePartAndItsPurchases()
        Dim s1 = AddPart("CI" & Tag, "Washer " & Tag, 3)
        Dim f As New ChangeInventoryInformation
        Dim m = Drive(f, Sub()
                             Search(f, "StockNumOpt", s1)
                             f.CngManfPartNumOpt.Checked = True
                             f.EditCmd.PerformClick()
                             f.ChangeTxt.Text = "CJ" & Tag
                             f.MakeChangeCmd.PerformClick()
                         End Sub)
        Assert.Contains("Change CI" & Tag & " To CJ" & Tag & " ?", m)
        Assert.Equal("CJ" & Tag, CStr(Part(s1)("ManfPartNum")))
        Assert.Equal(1, New PurchaseInfo().SearchPurchaseInventory("'Unknown' ORDER BY SupplierName;", "SupplierNameND").Tables(0).Select("ManfPartNum = 'CJ" & Tag & "'").Length)
    End Sub

    <Fact>
    Public Sub InventoryReportListsThePartsAndIsReprintedInAnotherSort()
        Dim s1 = AddPart("ZP" & Tag, "Alpha " & Tag, 2)
        Dim s2 = AddPart("AP" & Tag, "Beta " & Tag, 6)
        Dim f As New PrintInventory
        Dim first As New List(Of String), again As New List(Of String)
        Dim mine = Function(t As DataTable) t.Rows.Cast(Of DataRow).Where(Function(r) CStr(r("ManfPartNum")).EndsWith(Tag)).Select(Function(r) CStr(r("StockNum")) & ":" & CStr(r("QtyInStock")) & ":" & CStr(r("TotalCost"))).ToList()
        Drive(f, Sub()
                     f.ExcludePriceChk.Checked = False ' prices wanted
                     f.PrintItCmd.PerformClick()
                     first.AddRange(mine(GlobalS.PrintDt))
                     f.SortManfPartNumOpt.Checked = True
                     f.Sort_RePrint.PerformClick()
                     again.AddRange(mine(GlobalS.PrintDt))
                 End Sub)
        Assert.Equal({s1 & ":2:5", s2 & ":6:15"}.OrderBy(Function(x) x.Split(":"c)(0), StringComparer.CurrentCulture), first) ' by stock number (text)
        Assert.Equal({s2 & ":6:15", s1 & ":2:5"}, again)
        Assert.Contains("PrintPortrait", Opened)
    End Sub

    <Fact>
    Public Sub InventoryValueIsQuantityTimesCost()
        Dim s1 = AddPart("IV" & Tag, "Gear " & Tag, 4)
        Dim f As New CaculateInventoryFrm
        Dim value As Object = Nothing
        Drive(f, Sub()
                     f.CurrentInventoryQtyOpt.Checked = True
                     f.DisplayCmd.PerformClick()
                     Dim t = CType(f.GetType().GetField("PrintInvDT", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), DataTable)
                     value = t.Select("StockNum = '" & s1 & "'")(0)("TotalCost")
                 End Sub)
        Assert.Equal(10.0, CDbl(value), 2)
    End Sub

    <Fact>
    Public Sub InventoryAdjustmentIsShownForThePart()
        Dim s1 = AddPart("IA" & Tag, "Spring " & Tag, 8)
        ' A counted quantity of 5, as the stock room's inventory update logs it.
        Call New InventoryAdjustmentInfo().LogUpdateDifference(s1, "IA" & Tag, "Pat", 5, Format(Now, "MM/dd/yyyy"), "Update", "")
        Dim f As New ViewInventoryUpdateFrm
        Dim shown As New List(Of String)
        Drive(f, Sub()
                     f.StockNumOpt.Checked = True
                     f.SearchTxt.Text = s1
                     f.StartDateTxt.Value = Today.AddDays(-1)
                     f.EndDateTxt.Value = Today.AddDays(1)
                     f.ViewCmd.PerformClick()
                     For Each r As DataRow In CType(f.DBGrid1.DataSource, DataTable).Rows
                         shown.Add(r("StockNum") & ":" & r("NewInvQty"))
                     Next
                 End Sub)
        Assert.Equal({s1 & ":5"}, shown)
    End Sub

    <Fact>
    Public Sub InventoryAdjustmentKeepsItsWarehouseForAWarehouseSearch()
        Dim s1 = AddPart("IW" & Tag, "Spring " & Tag, 8)
        Call New InventoryAdjustmentInfo().LogUpdateDifference(s1, "IW" & Tag, "Pat", 5, Format(Now, "MM/dd/yyyy"), "Update", "4" & Tag)
        Dim found = New InventoryAdjustmentInfo().GetInventoryAdjustmentInfo("WarehouseNum", "Stock #", "4" & Tag, "", "").Tables("InvUpdate")
        Assert.Equal({s1}, found.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("StockNum"))))
    End Sub

    <Fact>
    Public Sub SerialNumberConditionIsAdded()
        Dim f As New SerialNumberConditionFrm
        Drive(f, Sub()
                     f.AddCmd.PerformClick()
                     f.ConditionTxt.Text = "Refurb " & Tag
                     f.AddCmd.PerformClick()
                 End Sub)
        Assert.Equal(1, New SerialNumberConditionInfo().GetSingleInfo("Refurb " & Tag).Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub SerialNumberConditionWithAnUnderscoreIsAddedBesideAnother()
        Call New SerialNumberConditionInfo().AddCondition("UsedX" & Tag)
        Dim f As New SerialNumberConditionFrm
        Drive(f, Sub()
                     f.AddCmd.PerformClick()
                     f.ConditionTxt.Text = "Used_" & Tag
                     f.AddCmd.PerformClick()
                 End Sub)
        Assert.Single(New SerialNumberConditionInfo().GetAllInfo().Tables(0).Select("Condition = 'Used_" & Tag & "'"))
    End Sub

    <Fact>
    Public Sub SerialNumbersAreRequisitionedFoundWhereUsedOfferedForReturnAndPrinted()
        Dim s1 = AddPart("SN" & Tag, "Meter " & Tag, 3)
        Dim po = CStr(New PurchaseInfo().SearchPurchaseInventory("'Unknown' ORDER BY SupplierName;", "SupplierNameND").Tables(0).Select("ManfPartNum = 'SN" & Tag & "'")(0)("PONum"))
        For Each sn In {"A", "B", "C"}
            Call New SerialNumberInfo().LoadSerialNumberTable(s1, "SN" & Tag, po, 1, "LOT" & Tag, sn & Tag) ' as receiving a serialized part does
        Next
        People()
        GlobalS.SerializedInvFlag = 1
        Try
            ' A serialized part: the stock screen marks it so.
            Dim c As New CheckStockFrm
            Drive(c, Sub()
                         Search(c, "StockNumOpt", s1)
                         c.EditQtyCmd.PerformClick()
                         c.SerializedChk.Checked = True
                         c.EditQtyCmd.PerformClick()
                     End Sub)
            ' Requisition of serial B.
            Dim f As New RequisitionFrm
            Dim listed As New List(Of String)
            Drive(f, Sub()
                         Search(f, "StockNumOpt", s1)
                         listed.AddRange(f.SerialNumberLst.Items.Cast(Of Object).Select(Function(o) CStr(o)))
                         f.NameCombo.Text = "Pat " & Tag
                         f.UseAccountNumOpt.Checked = True
                         f.AccountNumCmb.Text = "AC" & Tag
                         f.SerialNumberLst.SetItemChecked(f.SerialNumberLst.Items.IndexOf("B" & Tag), True)
                         f.QtyTxt.Text = "1"
                         Fire(f, "QtyTxt_KeyPress", f.QtyTxt, New KeyPressEventArgs(ChrW(13)))
                     End Sub)
            Assert.Equal({"A" & Tag, "B" & Tag, "C" & Tag}, listed)
            Assert.Equal({"A" & Tag, "C" & Tag}, New SerialNumberInfo().GetActiveSerialNumbers(s1).Tables(0).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("SerialNumber"))))

            ' Where serial B went: its purchase and its requisition. Another part has a serial B too, so the
            ' screen first asks which stock number is meant.
            Dim s2 = AddPart("SM" & Tag, "Gauge " & Tag, 1)
            Call New SerialNumberInfo().LoadSerialNumberTable(s2, "SM" & Tag, po, 1, "LOT" & Tag, "B" & Tag)
            Dim u As New SerialNumbersFindUsedFrm
            Dim trans As New List(Of String), offeredStock As New List(Of String)
            Drive(u, Sub()
                         u.SerialNumberTxt.Text = "B" & Tag
                         u.ViewDataCmd.PerformClick()
                         For Each r As DataRow In CType(u.DBGrid1.DataSource, DataTable).Rows
                             trans.Add(CStr(r("Transaction")))
                         Next
                     End Sub,
                  Function(x)
                      Dim w = TryCast(x, SerialNumberSelectWhichStockNumFrm)
                      If w Is Nothing Then Return False
                      offeredStock.AddRange(w.StockNumLst.Items.Cast(Of Object).Select(Function(o) CStr(o)))
                      w.StockNumLst.SelectedItem = s1
                      w.SubmitAndCloseCmd.PerformClick()
                      Return True
                  End Function)
            Assert.Equal({s1, s2}, offeredStock.OrderBy(Function(o) CInt(o)))
            Assert.Equal({"Purchase", "Requisition"}, trans)

            ' Return to vendor offers the serial numbers still in stock.
            GlobalS.GlobalStockNum = s1 : GlobalS.GlobalManfPartNum = "SN" & Tag : GlobalS.GlobalTotalQtyToRecieve = 1
            Dim rv As New SerialNumberReturnToVendorFrm
            Dim offered As New List(Of String)
            Drive(rv, Sub() offered.AddRange(rv.SerialNumberLst.Items.Cast(Of Object).Select(Function(o) CStr(o))))
            Assert.Equal({"A" & Tag, "C" & Tag}, offered)

            ' Labels: the chosen serial numbers go to the label program's data file.
            GlobalS.LabelPrinterType = "Standard Printer"
            Dim p As New PrintBarcodeSerialNumbersFrm
            Dim m = Drive(p, Sub()
                                 Search(p, "StockNumOpt", s1)
                                 p.SerialNumberLst.SelectedIndex = 0
                                 p.PrintCmd.PerformClick()
                             End Sub)
            Assert.Equal("A" & Tag & ",A" & Tag & "," & s1, File.ReadAllLines(GlobalS.ClientLabelImportDir & "SerialNumber.dat")(0))
            Assert.Contains(m, Function(t) t.Contains("LabelRIGHT 3"))

            ' Through the report window: each label is handed the barcode made for its serial number.
            GlobalS.SystemReportDir = ReportDir()
            Dim pc As New PrintBarcodeSerialNumbersCrystalFrm
            Assert.Empty(Drive(pc, Sub()
                                       Search(pc, "StockNumOpt", s1)
                                       pc.SerialNumberLst.SelectedIndex = 0
                                       pc.PrintCmd.PerformClick()
                                   End Sub))
            Assert.Equal("CrystalSerialLabel1.rpt", GlobalS.PrintReportName)
            AssertHandedFile(GlobalS.PrintDt.Rows(0)("SerialBarcode1"), GlobalS.SystemImageDir & "SerialNumBarcode" & GlobalS.PrintDt.Rows(0)("SerialNumber1") & GlobalS.PictureType)
        Finally
            GlobalS.SerializedInvFlag = 0
        End Try
    End Sub
End Class

''' <summary>Warehouses change the tables for every part, so they get a database of their own.</summary>
<Collection("ui")>
Public Class WarehouseTransferTests
    Inherits InventoryScreens
    Implements IClassFixture(Of AllaToDb)

    Public Sub New(ByVal db As AllaToDb)
        MyBase.New(db)
    End Sub

    <Fact>
    Public Sub WarehouseTransferMovesStockBetweenWarehouses()
        Dim userWarehouse = GlobalS.CurrentUserWarehouse
        GlobalS.MultiWarehouseFlag = 1
        Try
            Dim w As New MultiWarehouseFrm
            Drive(w, Sub()
                         For Each n In {"1", "2"}
                             w.AddCmd.PerformClick()
                             w.NumTxt.Text = n & Tag
                             w.NameTxt.Text = "Store " & n
                             w.AddCmd.PerformClick()
                         Next
                     End Sub)
            GlobalS.CurrentUserWarehouse = "1" & Tag
            Dim s1 = AddPart("WT" & Tag, "Valve " & Tag, 9)
            Dim f As New MultiWarehouseTransferFrm
            Drive(f, Sub()
                         f.SourceWarehouseCmb.Text = "1" & Tag
                         f.DestinationWarehouseCmb.Text = "2" & Tag
                         Search(f, "StockNumOpt", s1)
                         f.QtyToTransferTxt.Text = "4"
                         f.TransferCmd.PerformClick()
                     End Sub)
            ' Check Stock shows the part in both warehouses.
            Dim c As New CheckStockFrm
            Drive(c, Sub()
                         Search(c, "StockNumOpt", s1)
                         c.ViewAllWarehousesCmd.PerformClick()
                     End Sub)
            Assert.Contains("DisplayAllWarehousesFrm", Opened)
            Dim r = Part(s1)
            Assert.Equal({5, 4}, {CInt(r("1" & Tag & "QtyInStock")), CInt(r("2" & Tag & "QtyInStock"))})
        Finally
            GlobalS.MultiWarehouseFlag = 0
            GlobalS.CurrentUserWarehouse = userWarehouse
        End Try
    End Sub

    <Fact>
    Public Sub WarehouseTransferMovesOnlyThePartWhoseNumberIsGiven()
        Dim userWarehouse = GlobalS.CurrentUserWarehouse
        GlobalS.MultiWarehouseFlag = 1
        Try
            Dim w As New MultiWarehouseFrm
            Drive(w, Sub()
                         For Each n In {"1", "2"}
                             w.AddCmd.PerformClick()
                             w.NumTxt.Text = n & Tag
                             w.NameTxt.Text = "Store " & n
                             w.AddCmd.PerformClick()
                         Next
                     End Sub)
            GlobalS.CurrentUserWarehouse = "1" & Tag
            ' Two parts whose numbers differ where the one moved has an underscore.
            Exec("Wholesale.mdb", "UPDATE Inventory SET StockNum = 'W1" & Tag & "' WHERE StockNum = '" & AddPart("WA" & Tag, "Valve " & Tag, 9) & "'",
                 "UPDATE Inventory SET StockNum = 'W_" & Tag & "' WHERE StockNum = '" & AddPart("WB" & Tag, "Valve " & Tag, 9) & "'")
            Call New InventoryInfo().InventoryWarehouseTransfer("W_" & Tag, "1" & Tag, "2" & Tag, 4)
            Dim q = Function(s As String) CStr(Scalar("Wholesale.mdb", "SELECT [1" & Tag & "QtyInStock] || '/' || [2" & Tag & "QtyInStock] FROM Inventory WHERE StockNum = '" & s & "'"))
            Assert.Equal({"9/0", "5/4"}, {q("W1" & Tag), q("W_" & Tag)})
        Finally
            GlobalS.MultiWarehouseFlag = 0
            GlobalS.CurrentUserWarehouse = userWarehouse
        End Try
    End Sub

    <Fact>
    Public Sub SingleWarehouseStockIsMovedIntoANewWarehouseFromTheUtilitiesMenu()
        Dim s1 = AddPart("TS" & Tag, "Pump " & Tag, 7)
        Dim w As New MultiWarehouseFrm
        Drive(w, Sub()
                     w.AddCmd.PerformClick()
                     w.NumTxt.Text = "3" & Tag
                     w.NameTxt.Text = "Store 3"
                     w.AddCmd.PerformClick()
                 End Sub)
        Assert.Equal(0, CInt(Part(s1)("3" & Tag & "QtyInStock"))) ' the new warehouse's columns, filled for each part
        Dim m As New MainForm
        Dim said = Drive(m, Sub() m.TransferSingle_MultiInventoryMnu.PerformClick(),
                         Function(x)
                             Dim t = TryCast(x, TransferSingleMultiFrm)
                             If t Is Nothing Then Return False
                             AllaToDb.Later(t, Sub()
                                                   t.WarehouseCmb.Text = "3" & Tag
                                                   t.SingleToMultiCmd.PerformClick()
                                                   t.Close()
                                               End Sub)
                             Return True
                         End Function)
        Assert.Contains("Transfer Complete", said)
        Assert.Equal(7, CInt(Part(s1)("3" & Tag & "QtyInStock")))
        ' A warehouse deleted takes its columns along.
        Dim d As New MultiWarehouseFrm
        Dim asked = Drive(d, Sub()
                                 d.ItemLst.SelectedIndex = d.ItemLst.FindString("3" & Tag & "  -  ")
                                 d.DelCmd.PerformClick()
                             End Sub)
        Assert.Equal({"Delete 3" & Tag & "  -  Store 3 ?"}, asked)
        Assert.False(Part(s1).Table.Columns.Contains("3" & Tag & "QtyInStock"))
    End Sub
End Class
