Imports System.Runtime.CompilerServices
Imports AllaTo
Imports AllaTo.PRIDANIA

''' <summary>Work order and traveler jobs, each from MainForm's menu through the program's own screens.</summary>
<Collection("ui")>
Public Class WorkOrderTests
    Implements IClassFixture(Of AllaToDb)

    Private ReadOnly db As AllaToDb

    Public Sub New(ByVal db As AllaToDb)
        Me.db = db
        db.Use()
        GlobalS.SystemReportDir = ReportDir()
        Call New ConnectionStrings().SaveSetup()
        ' Configuration's traveler settings: operation and sign-off stop, lead days, sales orders, FAA 8130 forms.
        GlobalS.OperationStartStopEnable = 1
        GlobalS.TravelerLeadDaysFlag = 1
        GlobalS.TravelerCreateSalesOrderFlag = 1
        GlobalS.FAA8130FormFlag = 1
        GlobalS.SerializedAssemblyFlag = 1
        GlobalS.PromptReturnToServiceFlag = 0
        Call New ConnectionStrings().SaveConfig()
    End Sub


    Private Function Stock(ByVal num As String) As Integer
        Return CInt(Scalar("Wholesale.mdb", "SELECT QtyInStock FROM Inventory WHERE StockNum = '" & num & "'"))
    End Function

    ''' <summary>Types text into a box as the user does: the keys before the last, then the last key's KeyPress.</summary>
    Friend Shared Sub Type(ByVal box As TextBoxBase, ByVal text As String)
        box.Text = text.Substring(0, text.Length - 1)
        box.SelectionStart = box.TextLength
        Dim e As New KeyPressEventArgs(text.Last())
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {e})
        If Not e.Handled AndAlso text.Last() <> vbCr Then box.Text = text
    End Sub

    ''' <summary>Raises a control's event (DoubleClick ...) as the user's gesture does.</summary>
    Friend Shared Sub Raise(ByVal c As Control, ByVal name As String)
        GetType(Control).GetMethod("On" & name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Friend Shared Function AllControls(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    ''' <summary>Board ASSY1 takes 2 R-1 and 1 C-2; stock holds 10 R-1 and 3 C-2.</summary>
    Private Sub AddAssembly()
        Exec("Wholesale.mdb", "DELETE FROM Inventory",
             "INSERT INTO Inventory (StockNum, ManfName, PartDescription, ManfPartNum, QtyInStock, ReorderQty, BinLocation, NeedToReorder, Serialized, NonInventory, NumberIssued) VALUES ('R-1', 'Acme', 'Resistor', 'RC1', 10, 0, 'A1', 0, 0, 0, 0)",
             "INSERT INTO Inventory (StockNum, ManfName, PartDescription, ManfPartNum, QtyInStock, ReorderQty, BinLocation, NeedToReorder, Serialized, NonInventory, NumberIssued) VALUES ('C-2', 'Acme', 'Capacitor', 'CC2', 3, 0, 'B2', 0, 0, 0, 0)",
             "INSERT INTO Inventory (StockNum, ManfName, PartDescription, ManfPartNum, QtyInStock, ReorderQty, BinLocation, NeedToReorder, Serialized, NonInventory, NumberIssued) VALUES ('ASSY1', 'Us', 'Board', 'ASSY1', 0, 0, 'C3', 0, 0, 0, 0)")
        Exec("Assembly.mdb", "DELETE FROM AssemblyName", "DELETE FROM AssemblyMaster",
             "INSERT INTO AssemblyMaster (ParentAssemblyNumber, ChildPartNum, ItemNumber, Quantity) VALUES ('ASSY1', 'R-1', 1, 2)",
             "INSERT INTO AssemblyMaster (ParentAssemblyNumber, ChildPartNum, ItemNumber, Quantity) VALUES ('ASSY1', 'C-2', 2, 1)")
        Call New AssemblyInfo().AddAssemblyName("ASSY1", "Board", "1", "A", "", "ann", 0, False)
    End Sub

    ''' <summary>Starts MainForm, opens the work order menu through its menu item and plays step on it.</summary>
    Private Function OnWorkOrderMenu(ByVal [step] As Action(Of WorkOrderFrm), ByVal ParamArray answers As Func(Of Form, Boolean)()) As UiDriver
        Return OnMenu(Function(m) m.ViewEnterWorkOrderMnu, [step], answers)
    End Function

    ''' <summary>Starts MainForm, clicks the menu item, plays step on the screen of type T that it opens and closes all.</summary>
    Private Function OnMenu(Of T As Form)(ByVal item As Func(Of MainForm, MenuItem), ByVal [step] As Action(Of T), ByVal ParamArray answers As Func(Of Form, Boolean)()) As UiDriver
        Dim ui As New UiDriver With {.Reply = Function(text) DialogResult.Yes}
        Dim started = False
        Dim stepped = False
        Dim modal = False
        Dim failure As Exception = Nothing
        ui.Run(New MainForm, Function(f)
                                 If TypeOf f Is MainForm Then
                                     If started Then Return False
                                     started = True
                                     AllaToDb.Later(f, Sub()
                                                           item(CType(f, MainForm)).PerformClick()
                                                           ' A dialog has ended here; a window shown with Show is closed by the step.
                                                           If modal Then f.Close()
                                                       End Sub)
                                     Return True
                                 End If
                                 If TypeOf f Is T AndAlso Not stepped Then
                                     stepped = True
                                     modal = f.Modal
                                     AllaToDb.Later(f, Sub()
                                                           Try
                                                               [step](CType(f, T))
                                                           Catch ex As Exception
                                                               failure = ex
                                                           Finally
                                                               If modal Then
                                                                   If Not f.IsDisposed Then f.Close()
                                                               Else
                                                                   For Each o In Application.OpenForms.Cast(Of Form).ToList()
                                                                       o.Close()
                                                                   Next
                                                               End If
                                                           End Try
                                                       End Sub)
                                     Return True
                                 End If
                                 Return answers.Any(Function(a) a(f))
                             End Function, 60)
        If failure IsNot Nothing Then Throw New Exception("the step failed", failure)
        Return ui
    End Function

    ''' <summary>Fills NewWorkOrderFrm, which the Create New button shows.</summary>
    Private Shared Function NewWorkOrder(ByVal num As String, ByVal name As String) As Func(Of Form, Boolean)
        Return Function(f)
                   Dim n = TryCast(f, NewWorkOrderFrm)
                   If n Is Nothing Then Return False
                   AllaToDb.Later(f, Sub()
                                         n.WorkOrderNumTxt.Text = num
                                         n.WorkOrderNameTxt.Text = name
                                         n.CreateCmd.PerformClick()
                                     End Sub)
                   Return True
               End Function
    End Function

    ''' <summary>Answers VB's InputBox with text.</summary>
    Private Shared Function InputAnswer(ByVal text As String) As Func(Of Form, Boolean)
        Return Function(f)
                   If f.GetType() IsNot GetType(Form) OrElse Not AllControls(f).OfType(Of TextBox).Any() Then Return False
                   AllaToDb.Later(f, Sub()
                                         AllControls(f).OfType(Of TextBox).First().Text = text
                                         CType(f.AcceptButton, Button).PerformClick()
                                     End Sub)
                   Return True
               End Function
    End Function

    ''' <summary>The report that the click opens in the viewer: its name and, per row, the cells of the columns named.</summary>
    Private Shared Function Print(ByVal button As Button, ByVal ParamArray columns As String()) As String
        GlobalS.PrintReportName = ""
        button.PerformClick()
        If GlobalS.PrintReportName = "" Then Return ""
        Return GlobalS.PrintReportName & ":" & String.Join(",", GlobalS.PrintDt.Rows.Cast(Of DataRow).Select(Function(r) String.Join("/", columns.Select(Function(c) Convert.ToString(r(c))))))
    End Function

    ''' <summary>Closes the report viewer.</summary>
    Private Shared Function CloseViewer(ByVal f As Form) As Boolean
        If Not (TypeOf f Is PrintPortrait OrElse TypeOf f Is PrintLandscape) Then Return False
        AllaToDb.Later(f, Sub() f.Close())
        Return True
    End Function

    ''' <summary>Creates work order num with qty of ASSY1 from the menu's Create New and its assembly search.</summary>
    Private Shared Sub CreateWithBoard(ByVal w As WorkOrderFrm, ByVal qty As Integer)
        w.CreateNewCmd.PerformClick()
        Type(w.EnterAsyTxt, "AS")
        w.AddItemCmd.PerformClick()
        w.WOItemQtyTxt.Text = CStr(qty)
        w.AddItemCmd.PerformClick()
        w.EditCmd.PerformClick()
    End Sub

    <Fact>
    Public Sub WorkOrderIsCreatedIssuedPrintedAndTransferredToStock()
        AddAssembly()
        Dim shown As New List(Of String)
        Dim prints As New List(Of String)
        Dim ui = OnWorkOrderMenu(Sub(w)
                                     CreateWithBoard(w, 4)
                                     shown.Add(w.Text & "|" & w.EditCmd.Text & "|" & String.Join(",", w.WOItemList.Items.Cast(Of Object)).Trim())
                                     w.IssueItemCmd.PerformClick()
                                     shown.Add(String.Join(",", w.PartShortageLst.Items.Cast(Of Object)).Trim() & "|" & w.QtyShortLbl.Text & "|" & (w.WOItemDateIssuedTxt.Text <> ""))
                                     prints.Add(Print(w.PrintShortageCmd, "ChildPartNum", "QtyShort"))
                                     prints.Add(Print(w.PrintKitListCmd, "ChildPartNum", "KitQty", "QtyInStock"))
                                     prints.Add(Print(w.PrintKitLabelsCmd, "StockNum1", "KitQty1", "StockNum2", "KitQty2"))
                                     prints.Add(Print(w.PrintCmd, "AssemblyNum", "ItemQty", "NumOfShortages"))
                                     ' Stock comes in; the shortage is issued from it.
                                     Exec("Wholesale.mdb", "UPDATE Inventory SET QtyInStock = 5 WHERE StockNum = 'C-2'")
                                     w.IssueShortageCmd.PerformClick()
                                     shown.Add(w.PartShortageLst.Items.Count.ToString())
                                     w.TransferItemCmd.PerformClick()
                                     shown.Add(w.WOItemClosedChk.Checked & "|" & w.WOCurrentStatusLbl.Text)
                                 End Sub, NewWorkOrder("wo1", "First"), AddressOf CloseViewer, InputAnswer("4"))
        Assert.Equal({"Work Order # WO1 : First|Edit W.O.|ASSY1                    Board", "C-2                      Capacitor|1|True", "0", "True|Closed"}, shown)
        Assert.Equal({"Issue the Parts of ASSY1 From Stock to WIP ?", "1 of C-2 Issued to WIP", "All Items Have Been Transferred" & vbCr & "Close Work Order # WO1 ?"}, ui.Messages)
        Assert.Equal({"shortlist.rpt:C-2/1", "kitlist.rpt:R-1/8/2,C-2/4/0", "kitlabels.rpt:R-1/8/C-2/4", "workorderrpt.rpt:ASSY1/4/1"}, prints)
        Assert.Equal(2, Stock("R-1"))
        Assert.Equal(4, Stock("C-2"))
        Assert.Equal(4, Stock("ASSY1"))
    End Sub
    <Fact>
    Public Sub ShortageIssuedFromTooLittleStockTellsWhatWasIssued()
        AddAssembly()
        Dim left = -1
        Dim ui = OnWorkOrderMenu(Sub(w)
                                     CreateWithBoard(w, 10)
                                     w.IssueItemCmd.PerformClick()
                                     ' 7 C-2 are short; 4 come in, all of them go to WIP.
                                     Exec("Wholesale.mdb", "UPDATE Inventory SET QtyInStock = 4 WHERE StockNum = 'C-2'")
                                     w.PartShortageLst.SelectedIndex = w.PartShortageLst.FindString("C-2")
                                     w.IssueShortageCmd.PerformClick()
                                     left = Stock("C-2")
                                     w.DeleteCmd.PerformClick()
                                 End Sub, NewWorkOrder("wo17", "Short"))
        Assert.Equal({"Issue the Parts of ASSY1 From Stock to WIP ?", "4 of C-2 Issued to WIP", "Are you Sure you Want to Delete Work Order # WO17"}, ui.Messages)
        Assert.Equal(0, left)
    End Sub

    <Fact>
    Public Sub TemplateWithAnUnderscoreIsDeletedAlone()
        Exec("Assembly.mdb", "DELETE FROM WorkOrderTemplate",
             "INSERT INTO WorkOrderTemplate (TemplateName, AssemblyNumber, AssemblyName, Qty, OffsetDays, IsPiecePart) VALUES ('T_1', 'ASSY1', 'Board', 2, 0, 0)",
             "INSERT INTO WorkOrderTemplate (TemplateName, AssemblyNumber, AssemblyName, Qty, OffsetDays, IsPiecePart) VALUES ('TX1', 'ASSY1', 'Board', 1, 0, 0)")
        OnMenu(Of WorkOrderTemplateFrm)(Function(m) m.CreateEditAyyemblyTemplateMnu,
                                        Sub(f)
                                            f.TemplateLst.SelectedIndex = f.TemplateLst.FindStringExact("T_1")
                                            f.DelCmd.PerformClick()
                                        End Sub)
        Assert.Equal("TX1/1", Scalar("Assembly.mdb", "SELECT group_concat(TemplateName || '/' || Qty) FROM WorkOrderTemplate"))
    End Sub

    <Fact>
    Public Sub OperationTemplateForAllItemsKeepsTheOperationsAnItemHas()
        Exec("Wholesale.mdb", "DELETE FROM OperationTemplate",
             "INSERT INTO OperationTemplate (TemplateName, OperationName, ItemNum) VALUES ('OPA', 'Solder', 1)",
             "INSERT INTO OperationTemplate (TemplateName, OperationName, ItemNum) VALUES ('OPA', 'Wash', 2)",
             "INSERT INTO OperationTemplate (TemplateName, OperationName, ItemNum) VALUES ('OPB', 'Bake', 1)")
        Exec("Assembly.mdb", "INSERT INTO WorkOrderTravelerItems (WorkOrderTravelerNum, AssemblyNum, ItemQty) VALUES ('WO18', 'A1', 1)",
             "INSERT INTO WorkOrderTravelerItems (WorkOrderTravelerNum, AssemblyNum, ItemQty) VALUES ('WO18', 'A2', 1)")
        ' As the traveler's Add Operation Template adds them: OPA to item A1, then OPB to all items.
        Call New WorkOrderTravelerInfo().ADDWorkOrderTravelerOperations("WO18", False, "A1", "OPA")
        Call New WorkOrderTravelerInfo().ADDWorkOrderTravelerOperations("WO18", True, "", "OPB")
        Assert.Equal("A1/Solder,A1/Wash,A2/Bake", Scalar("Assembly.mdb", "SELECT group_concat(AssemblyNum || '/' || OperationName) FROM (SELECT * FROM WorkOrderTravelerItems WHERE WorkOrderTravelerNum = 'WO18' ORDER BY AssemblyNum, OperationItemNum)"))
    End Sub

    <Fact>
    Public Sub WorkOrderFromATemplateIsRenamedAndDeleted()
        AddAssembly()
        Exec("Assembly.mdb", "DELETE FROM WorkOrderTemplate", "INSERT INTO WorkOrderTemplate (TemplateName, AssemblyNumber, AssemblyName, Qty, OffsetDays, IsPiecePart) VALUES ('T1', 'ASSY1', 'Board', 2, 0, 0)")
        Dim shown As New List(Of String)
        Dim ui = OnWorkOrderMenu(Sub(w)
                                     w.CreateNewCmd.PerformClick()
                                     w.AddTemplateCmd.PerformClick()
                                     w.WOItemQtyTxt.Text = "3"
                                     w.AddTemplateCmd.PerformClick()
                                     w.EditCmd.PerformClick()
                                     shown.Add(w.WOItemList.Items.Count & "|" & w.WOItemQtyTxt.Text)
                                     w.ChangeWoName.PerformClick()
                                     shown.Add(w.Text)
                                     w.IssueItemCmd.PerformClick()
                                     shown.Add(Stock("R-1") & "|" & Stock("C-2"))
                                     w.DeleteCmd.PerformClick()
                                     shown.Add(w.Text & "|" & w.WOFrame.Visible)
                                     Type(w.EnterWOTxt, "WO2")
                                     shown.Add(w.WOSearchLst.Items.Count.ToString())
                                 End Sub, NewWorkOrder("wo2", "Second"),
                                 Function(f)
                                     Dim t = TryCast(f, WorkOrderTemplateDisplayFrm)
                                     If t Is Nothing Then Return False
                                     AllaToDb.Later(f, Sub() t.SelectAndClose.PerformClick())
                                     Return True
                                 End Function,
                                 Function(f)
                                     Dim c = TryCast(f, ChangeWorkOrderNameFrm)
                                     If c Is Nothing Then Return False
                                     AllaToDb.Later(f, Sub()
                                                           c.WorkOrderNameTxt.Text = "Renamed"
                                                           c.CreateCmd.PerformClick()
                                                       End Sub)
                                     Return True
                                 End Function)
        Assert.Equal({"1|6", "Work Order # WO2 : Renamed", "0|0", "Work Order Menu|False", "0"}, shown)
        Assert.Equal({"Issue the Parts of ASSY1 From Stock to WIP ?", "Are you Sure you Want to Delete Work Order # WO2"}, ui.Messages)
        Assert.Equal(10, Stock("R-1"))
        Assert.Equal(3, Stock("C-2"))
        Assert.Equal(0L, Scalar("Assembly.mdb", "SELECT COUNT(*) FROM WorkOrderShortParts"))
    End Sub
    ''' <summary>The position of the row whose column holds value in the table a grid shows.</summary>
    Private Shared Function RowOf(ByVal grid As DataGrid, ByVal column As String, ByVal value As String) As Integer
        Dim view = CType(grid.DataSource, DataTable).DefaultView
        For i = 0 To view.Count - 1
            If Convert.ToString(view(i)(column)) = value Then Return i
        Next
        Return -1
    End Function

    <Fact>
    Public Sub TemplateIsMadeWithTwoPartsEditedAndAddedToAWorkOrder()
        AddAssembly()
        Exec("Assembly.mdb", "DELETE FROM WorkOrderTemplate")
        Dim shown As New List(Of String)
        Dim ui = OnMenu(Of WorkOrderTemplateFrm)(Function(m) m.CreateEditAyyemblyTemplateMnu,
                                                 Sub(f)
                                                     f.NewCmd.PerformClick()
                                                     f.SearchCmd.PerformClick()
                                                     ' Parts only: the assembly's own stock number is left out.
                                                     shown.Add(String.Join(",", CType(f.SearchGrid.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("StockNum"))))
                                                     For Each item In {("R-1", "2"), ("C-2", "1")}
                                                         f.SearchGrid.CurrentRowIndex = RowOf(f.SearchGrid, "StockNum", item.Item1)
                                                         f.QtyTxt.Text = item.Item2
                                                         f.AddItemCmd.PerformClick()
                                                     Next
                                                     f.NewCmd.PerformClick()
                                                     shown.Add(String.Join(",", f.TemplateLst.Items.Cast(Of Object)) & "|" & CType(f.DBGrid1.DataSource, DataTable).Rows.Count)
                                                     ' Edited: C-2 takes 3, R-1 goes, the assembly comes in.
                                                     f.EditCmd.PerformClick()
                                                     f.DBGrid1.CurrentRowIndex = RowOf(f.DBGrid1, "AssemblyNumber", "C-2")
                                                     f.QtyTxt.Text = "3"
                                                     f.EditItemCmd.PerformClick()
                                                     f.DBGrid1.CurrentRowIndex = RowOf(f.DBGrid1, "AssemblyNumber", "R-1")
                                                     f.RemoveItemCmd.PerformClick()
                                                     f.AssyNumOpt.Checked = True
                                                     f.SearchTxt.Text = "AS"
                                                     f.SearchCmd.PerformClick()
                                                     f.SearchGrid.CurrentRowIndex = 0
                                                     f.QtyTxt.Text = "1"
                                                     f.AddItemCmd.PerformClick()
                                                     f.EditCmd.PerformClick()
                                                     shown.Add(f.Text & "|" & f.EditCmd.Text & "|" & f.ItemEditFrame.Visible)
                                                 End Sub, InputAnswer("Kit9"))
        Assert.Equal({"R-1,C-2", "Kit9|2", "Work Order Templates|Edit Template|False"}, shown)
        Assert.Equal({"Are you sure you want to Remove R-1"}, ui.Messages)
        Assert.Equal("ASSY1/1/0;C-2/3/1", Scalar("Assembly.mdb", "SELECT group_concat(AssemblyNumber || '/' || Qty || '/' || IsPiecePart, ';') FROM (SELECT * FROM WorkOrderTemplate WHERE TemplateName = 'Kit9' ORDER BY AssemblyNumber)"))
        OnWorkOrderMenu(Sub(w)
                            w.CreateNewCmd.PerformClick()
                            w.AddTemplateCmd.PerformClick()
                            w.WOItemQtyTxt.Text = "2"
                            w.AddTemplateCmd.PerformClick()
                            w.EditCmd.PerformClick()
                            shown.Add(String.Join(",", w.WOItemList.Items.Cast(Of Object).Select(Function(o) Trim(CStr(o)).Split(" "c)(0))))
                        End Sub, NewWorkOrder("wo9", "Ninth"),
                        Function(f)
                            Dim t = TryCast(f, WorkOrderTemplateDisplayFrm)
                            If t Is Nothing Then Return False
                            AllaToDb.Later(f, Sub()
                                                  t.SearchLst.SelectedItem = "Kit9"
                                                  t.SelectAndClose.PerformClick()
                                              End Sub)
                            Return True
                        End Function)
        Assert.Equal("ASSY1,C-2", shown.Last())
        Assert.Equal("ASSY1/2/0;C-2/6/1", Scalar("Assembly.mdb", "SELECT group_concat(AssemblyNum || '/' || ItemQty || '/' || IsPiecePart, ';') FROM (SELECT * FROM WorkOrderItems WHERE WorkOrderNum = 'WO9' ORDER BY AssemblyNum)"))
    End Sub

    <Fact>
    Public Sub WorkOrderReportListsAllWorkOrdersAndOpenOnesWithinDates()
        AddAssembly()
        Exec("Assembly.mdb", "DELETE FROM WorkOrder", "DELETE FROM WorkOrderItems",
             "INSERT INTO WorkOrder (WorkOrderNum, WorkOrderName, WOClosed, WODateCreated) VALUES ('WO7', 'Old', 0, '" & Today.AddMonths(-2).ToString("yyyy-MM-dd") & " 09:00:00')",
             "INSERT INTO WorkOrderItems (WorkOrderNum, AssemblyNum, AssemblyName, ItemQty) VALUES ('WO7', 'ASSY1', 'Board', 1)",
             "INSERT INTO WorkOrder (WorkOrderNum, WorkOrderName, WOClosed, WODateCreated, WODateClosed) VALUES ('WO8', 'Done', 1, '" & Today.ToString("yyyy-MM-dd") & " 08:00:00', '" & Today.ToString("yyyy-MM-dd") & " 09:00:00')",
             "INSERT INTO WorkOrderItems (WorkOrderNum, AssemblyNum, AssemblyName, ItemQty) VALUES ('WO8', 'ASSY1', 'Board', 1)")
        ' One made now on the Work Order screen.
        OnWorkOrderMenu(Sub(w) CreateWithBoard(w, 1), NewWorkOrder("wo10", "New"))
        Dim shown As New List(Of String)
        Dim orders = Function(f As WorkOrderReportFrm) String.Join(",", CType(f.DBGrid1.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("WorkOrderNum")))
        OnMenu(Of WorkOrderReportFrm)(Function(m) m.WorkOrderReportMnu,
                                      Sub(f)
                                          f.AllOpt.Checked = True
                                          f.NoDateRangeOpt.Checked = True
                                          f.SearchCmd.PerformClick()
                                          shown.Add(orders(f))
                                          f.OpenOpt.Checked = True
                                          f.WithInDateRangeOpt.Checked = True
                                          f.StartDateTxt.Value = Today.AddDays(-7)
                                          f.EndDateTxt.Value = Today
                                          f.SearchCmd.PerformClick()
                                          shown.Add(f.OpenOpt.Checked & "|" & f.WithInDateRangeOpt.Checked & "|" & orders(f))
                                      End Sub)
        Assert.Equal({"WO10,WO7,WO8", "True|True|WO10"}, shown)
    End Sub

    ''' <summary>The work order report within dates, on a machine whose locale writes the day first.</summary>
    <Fact>
    Public Sub WorkOrderReportWithinDatesUnderADayFirstLocale()
        AddAssembly()
        Exec("Assembly.mdb", "DELETE FROM WorkOrder", "DELETE FROM WorkOrderItems")
        For Each o In {("WO21", "2024-03-05"), ("WO22", "2024-06-20")}
            Exec("Assembly.mdb", "INSERT INTO WorkOrder (WorkOrderNum, WorkOrderName, WOClosed, WODateCreated) VALUES ('" & o.Item1 & "', 'Spring', 0, '" & o.Item2 & " 09:00:00')",
                 "INSERT INTO WorkOrderItems (WorkOrderNum, AssemblyNum, AssemblyName, ItemQty) VALUES ('" & o.Item1 & "', 'ASSY1', 'Board', 1)")
        Next
        Dim shown As String = Nothing
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Dim dateFormat = GlobalS.ComputerDateFormat ' MainForm reads it from the locale
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Try
            OnMenu(Of WorkOrderReportFrm)(Function(m) m.WorkOrderReportMnu,
                                          Sub(f)
                                              f.OpenOpt.Checked = True
                                              f.WithInDateRangeOpt.Checked = True
                                              f.StartDateTxt.Value = New Date(2024, 3, 1)
                                              f.EndDateTxt.Value = New Date(2024, 3, 10)
                                              f.SearchCmd.PerformClick()
                                              shown = String.Join(",", CType(f.DBGrid1.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("WorkOrderNum")))
                                          End Sub)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
            GlobalS.ComputerDateFormat = dateFormat
            Exec("Assembly.mdb", "DELETE FROM WorkOrder", "DELETE FROM WorkOrderItems")
        End Try
        Assert.Equal("WO21", shown)
    End Sub

    <Fact>
    Public Sub TravelerIsMadeFromAWorkOrderOperatedClosedAndReopened()
        AddAssembly()
        Call New EmployeeInfo().AddEmployee("ann", "ANN", "")
        Exec("Wholesale.mdb", "INSERT INTO OperationTemplate (TemplateName, OperationName, ItemNum) VALUES ('OP1', 'Solder', 1)")
        Dim shown As New List(Of String)
        Dim ui = OnWorkOrderMenu(Sub(w)
                                     CreateWithBoard(w, 2)
                                     w.CreateTravelerCmd.PerformClick()
                                     Dim t = Application.OpenForms.OfType(Of WorkOrderTravelerFrm).Single()
                                     Dim items = CType(t.DBGrid1.DataSource, DataTable)
                                     shown.Add(t.TravelerNumLbl.Text & "|" & t.TravelerNameLbl.Text & "|" & items.Rows.Count & "|" & items.Rows(0)("AssemblyNum") & "|" & items.Rows(0)("ItemQty"))
                                     ' The operation template (OperationTemplateFrm's choice) is added as its dialog adds it; the traveler is opened again.
                                     t.Close()
                                     Call New WorkOrderTravelerInfo().ADDWorkOrderTravelerOperations("WO3", False, "ASSY1", "OP1")
                                     w.CreateTravelerCmd.PerformClick()
                                     t = Application.OpenForms.OfType(Of WorkOrderTravelerFrm).Single()
                                     shown.Add(t.TravelerOperationsFrame.Visible & "|" & CType(t.DBGrid2.DataSource, DataView).Count)
                                     t.LoginUserNameDrop.Text = "ann"
                                     t.StartOperationCmd.PerformClick()
                                     t.StartOperationCmd.PerformClick()
                                     t.StopOperationCmd.PerformClick()
                                     shown.Add(String.Join(",", CType(t.DBGrid3.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("User") & "/" & r("Function"))))
                                     t.CloseTravelerCmd.PerformClick()
                                     shown.Add(t.WOClosedlbl.Text)
                                     t.DeleteTravelerCmd.PerformClick()
                                     t.CloseTravelerCmd.PerformClick()
                                     shown.Add(t.WOClosedlbl.Text)
                                 End Sub, NewWorkOrder("wo3", "Third"))
        Assert.Equal({"WO3|Third|1|ASSY1|2", "True|1", "ann/Start,ann/Stop", "YES", "NO"}, shown)
        Assert.Equal({"You have already Started This Operation", "Are you Sure you Want to Close This Traveler", "This Traveler is Closed Cannot Delete", "This Traveler is Closed, Re-Open it ?"}, ui.Messages)
    End Sub

    ''' <summary>Creates work order num for 2 ASSY1 from the menu, makes its traveler (Create Traveler) and plays step on it.</summary>
    Private Function OnTraveler(ByVal num As String, ByVal [step] As Action(Of WorkOrderTravelerFrm), ByVal ParamArray answers As Func(Of Form, Boolean)()) As UiDriver
        Return OnWorkOrderMenu(Sub(w)
                                   CreateWithBoard(w, 2)
                                   w.CreateTravelerCmd.PerformClick()
                                   [step](Application.OpenForms.OfType(Of WorkOrderTravelerFrm).Single())
                               End Sub, {NewWorkOrder(num, "Run")}.Concat(answers).ToArray())
    End Function

    ''' <summary>Answers a dialog of type T with act, after the dialog has shown.</summary>
    Private Shared Function Answer(Of T As Form)(ByVal act As Action(Of T)) As Func(Of Form, Boolean)
        Return Function(f)
                   If Not TypeOf f Is T Then Return False
                   AllaToDb.Later(f, Sub() act(CType(f, T)))
                   Return True
               End Function
    End Function

    ''' <summary>Picks operation template name in OperationTemplateFrm, which Add Operation Template shows.</summary>
    Private Shared Function PickOperations(ByVal name As String) As Func(Of Form, Boolean)
        Return Answer(Of OperationTemplateFrm)(Sub(o)
                                                   o.SearchLst.SelectedIndex = o.SearchLst.FindStringExact(name)
                                                   o.SubmitAndCloseCmd.PerformClick()
                                               End Sub)
    End Function

    ''' <summary>Picks sign-off template name in ProcessSignoffTemplateFrm, which Add Sign Off Template shows.</summary>
    Private Shared Function PickSignOffs(ByVal name As String) As Func(Of Form, Boolean)
        Return Answer(Of ProcessSignoffTemplateFrm)(Sub(p)
                                                        p.TemplateLst.SelectedIndex = p.TemplateLst.FindStringExact(name)
                                                        p.SelectCmd.PerformClick()
                                                    End Sub)
    End Function

    ''' <summary>Operation template OP2 (Wash) and sign-off template SO1 (Inspect).</summary>
    Private Sub AddTemplates()
        Exec("Wholesale.mdb", "DELETE FROM OperationTemplate", "INSERT INTO OperationTemplate (TemplateName, OperationName, ItemNum) VALUES ('OP2', 'Wash', 1)",
             "DELETE FROM ProcessSignOffTemplate", "INSERT INTO ProcessSignOffTemplate (TemplateName, ProcessSignOffName, ItemNum) VALUES ('SO1', 'Inspect', 1)")
    End Sub

    <Fact>
    Public Sub TravelerIsEdited()
        AddAssembly()
        Dim shown As New List(Of String)
        Dim ui = OnTraveler("wo4", Sub(t)
                                       t.EditTravelerCmd.PerformClick()
                                       t.WorkOrderTravelerNameTxt.Text = "Board run"
                                       t.CustomerOrderNumTxt.Text = "PO-7"
                                       t.WorkStatusTxt.Text = "Waiting"
                                       t.TotalLaborHrsTxt.Text = "x"
                                       t.EditTravelerCmd.PerformClick()
                                       shown.Add(t.EditTravelerCmd.Text)
                                       t.TotalLaborHrsTxt.Text = "2.5"
                                       t.EditTravelerCmd.PerformClick()
                                       shown.Add(t.EditTravelerCmd.Text & "|" & t.TravelerNameLbl.Text & "|" & t.CustomerOrderNumLbl.Text & "|" & t.WorkStatusLbl.Text & "|" & t.WOTotalHours.Text)
                                   End Sub)
        Assert.Equal({"Done", "Edit Traveler|Board run|PO-7|Waiting|2.5"}, shown)
        Assert.Equal({"Please Enter Numeric Labor Hours"}, ui.Messages)
        Assert.Equal("Board run|PO-7|Waiting|2.5", Scalar("Assembly.mdb", "SELECT WorkOrderTravelerName || '|' || CustomerOrderNum || '|' || WorkStatus || '|' || WOTotalHours FROM WorkOrderTraveler WHERE WorkOrderTravelerNum = 'WO4'"))
    End Sub

    <Fact>
    Public Sub TravelerOperationLeadDaysAndSignOffsAreChanged()
        AddAssembly()
        Call New EmployeeInfo().AddEmployee("bob", "BOB", "")
        AddTemplates()
        Dim shown As New List(Of String)
        Dim ui = OnTraveler("wo5", Sub(t)
                                       t.AddOperationTemplateCmd.PerformClick()
                                       t.EditLeadDaysCmd.PerformClick()
                                       t.LeadDaysTxt.Text = "x"
                                       t.EditLeadDaysCmd.PerformClick()
                                       t.LeadDaysTxt.Text = "4"
                                       t.EditLeadDaysCmd.PerformClick()
                                       shown.Add(t.EditLeadDaysCmd.Text & "|" & t.LeadDaysLbl.Text & "|" & CType(t.DBGrid2.DataSource, DataView)(0)("OperationName"))
                                       t.AddSignOffTemplateCmd.PerformClick()
                                       t.LoginUserNameDrop1.Text = "bob"
                                       t.StopSignOffCmd.PerformClick()
                                       t.LoginUserNameDrop1.Text = "bob"
                                       t.StartSignOffCmd.PerformClick()
                                       t.LoginUserNameDrop1.Text = "bob"
                                       t.StopSignOffCmd.PerformClick()
                                       shown.Add(t.ProcessSignOffFrame.Visible & "|" & String.Join(",", CType(t.DBGrid5.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("User") & "/" & r("Function"))))
                                   End Sub,
                                   PickOperations("OP2"), PickSignOffs("SO1"))
        Assert.Equal({"Please Enate Numeric Lead Days", "You Must Start This Sign Off First"}, ui.Messages)
        Assert.Equal({"Edit Days|4|Wash", "True|bob/Start,bob/Stop"}, shown)
        Assert.Equal(4L, Scalar("Assembly.mdb", "SELECT LeadDays FROM WorkOrderTravelerItems WHERE WorkOrderTravelerNum = 'WO5' AND OperationName = 'Wash'"))
    End Sub

    <Fact>
    Public Sub TravelerHoursLeaveOutAPairOfTwoStarts()
        AddAssembly()
        Call New EmployeeInfo().AddEmployee("dee", "DEE", "")
        AddTemplates()
        Dim shown As New List(Of String)
        Dim day = Today.AddDays(-1)
        Dim ui = OnTraveler("wo17", Sub(t)
                                        t.AddOperationTemplateCmd.PerformClick()
                                        ' Yesterday dee worked from 8:00 to 8:20, started at 8:40, missed the stop and started again at 8:50 (the memo as Start and Stop write it).
                                        Exec("Assembly.mdb", "UPDATE WorkOrderTravelerItems SET OperationEmployeeMemo = 'dee,Start," & Format(day.AddMinutes(480), "G") & "' || char(13) || 'dee,Stop," & Format(day.AddMinutes(500), "G") &
                                             "' || char(13) || 'dee,Start," & Format(day.AddMinutes(520), "G") & "' || char(13) || 'dee,Start," & Format(day.AddMinutes(530), "G") & "' WHERE WorkOrderTravelerNum = 'WO17' AND OperationName = 'Wash'")
                                        ' The user clicks the item again.
                                        t.DBGrid1.CurrentCell = New DataGridCell(0, 1)
                                        t.LoginUserNameDrop.Text = "dee"
                                        t.StopOperationCmd.PerformClick()
                                        shown.Add(t.WOTotalHours.Text)
                                    End Sub, PickOperations("OP2"))
        Assert.Equal({"0.33"}, shown)
        Assert.Empty(ui.Messages)
    End Sub

    <Fact>
    Public Sub SalesOrderIsCreatedFromAClosedTravelerWithItsShipping()
        AddAssembly()
        ' The cost that the parts list records for the board when it goes into inventory.
        Exec("Wholesale.mdb", "INSERT INTO Purchase (PONum, SupplierName, PoDate, StockNum, Qty, UnitCost, TotalCost) VALUES ('Assembly', 'Us', '2026-01-05 00:00:00', 'ASSY1', 1, 12.5, 12.5)")
        Dim shown As New List(Of String)
        Dim ui = OnTraveler("wo6", Sub(t)
                                       t.CreateSalesOrderCmd.PerformClick()
                                       t.EditTravelerCmd.PerformClick()
                                       t.CustomerOrderNumTxt.Text = "PO-9"
                                       t.EditTravelerCmd.PerformClick()
                                       t.CreateSalesOrderCmd.PerformClick()
                                       t.ChangeShippingCmd.PerformClick()
                                       t.CloseTravelerCmd.PerformClick()
                                       t.CreateSalesOrderCmd.PerformClick()
                                       shown.Add(t.SalesOrderNumLbl.Text)
                                       t.CreateSalesOrderCmd.PerformClick()
                                   End Sub,
                                   Answer(Of DefaultShippingInfoFrm)(Sub(d)
                                                                         d.ShipViaCmb.Text = "Truck"
                                                                         d.Close()
                                                                     End Sub))
        Assert.Equal({"Please Edit the Customer Order #", "Must Close Work Order Traveler First", "Are you Sure you Want to Close This Traveler", "A Sales Order Already Exists"}, ui.Messages)
        Assert.Equal({"WO6"}, shown)
        Assert.Equal("ASSY1/2/Truck,Parts Cost/1/Truck,Labor Cost/1/Truck", Scalar("Wholesale.mdb", "SELECT group_concat(StockNum || '/' || Qty || '/' || ShipVia) FROM (SELECT * FROM Sales WHERE SalesOrderNum = 'WO6' ORDER BY ItemNum)"))
        Assert.Equal("WO6", Scalar("Assembly.mdb", "SELECT SalesOrderNum FROM WorkOrderTraveler WHERE WorkOrderTravelerNum = 'WO6'"))
    End Sub

    <Fact>
    Public Sub TravelerIsPrintedAndDeleted()
        AddAssembly()
        Dim prints As New List(Of String)
        Dim shown As New List(Of String)
        AddTemplates()
        Dim ui = OnTraveler("wo7", Sub(t)
                                       t.AddOperationTemplateCmd.PerformClick()
                                       prints.Add(Print(t.PrintTravelerCmd, "AssemblyNum", "OperationName"))
                                       t.DeleteTravelerCmd.PerformClick()
                                       shown.Add(t.TravelerInfoFrame.Visible.ToString())
                                   End Sub, PickOperations("OP2"), AddressOf CloseViewer)
        Assert.Equal({"WorkOrderTraveler2.rpt:ASSY1/Wash"}, prints)
        Assert.Equal({"False"}, shown)
        Assert.Equal({"Are you Sure you Want to Delete This Traveler"}, ui.Messages)
        Assert.Equal(0L, Scalar("Assembly.mdb", "SELECT COUNT(*) FROM WorkOrderTraveler WHERE WorkOrderTravelerNum = 'WO7'"))
        Assert.Equal(0L, Scalar("Assembly.mdb", "SELECT COUNT(*) FROM WorkOrderTravelerItems WHERE WorkOrderTravelerNum = 'WO7'"))
    End Sub

    <Fact>
    Public Sub TravelerWhoseSignOffCameBeforeAnOperationPrintsItsSignOffs()
        AddAssembly()
        AddTemplates()
        Exec("Wholesale.mdb", "INSERT INTO OperationTemplate (TemplateName, OperationName, ItemNum) VALUES ('OP2', 'Bake', 2)")
        Dim prints As New List(Of String)
        OnTraveler("wo19", Sub(t)
                               ' Sign-off SO1 reaches the board as Add Sign Off Template's "all items" adds it, before the board
                               ' has operations; its two operations come after, so Bake follows Inspect. The traveler is opened again.
                               t.Close()
                               Call New WorkOrderTravelerInfo().ADDWorkOrderTravelerSignoff("WO19", True, "", "SO1")
                               Call New WorkOrderTravelerInfo().ADDWorkOrderTravelerOperations("WO19", False, "ASSY1", "OP2")
                               Dim w = Application.OpenForms.OfType(Of WorkOrderFrm).Single()
                               w.CreateTravelerCmd.PerformClick()
                               t = Application.OpenForms.OfType(Of WorkOrderTravelerFrm).Single()
                               prints.Add(t.ProcessSignOffFrame.Visible & "|" & Print(t.PrintTravelerCmd, "OperationName"))
                           End Sub)
        Assert.Equal({"True|WorkOrderTraveler1.rpt:Wash,Bake"}, prints)
    End Sub

    <Fact>
    Public Sub TravelerRequiredPartsAreAddedEditedAndRemoved()
        AddAssembly()
        Call New EmployeeInfo().AddEmployee("cy", "CY", "")
        Dim shown As New List(Of String)
        Dim qty = Function(r As WorkOrderTravelerReqFrm) String.Join(",", CType(r.DBGrid1.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(x) x("StockNum") & "/" & x("QtyReq") & "/" & x("PartDescription")))
        AddTemplates()
        ' Parts are required once the traveler's operations and sign-offs are set.
        Dim ui = OnTraveler("wo8", Sub(t)
                                       t.AddOperationTemplateCmd.PerformClick()
                                       t.AddSignOffTemplateCmd.PerformClick()
                                       ' The user clicks the item again.
                                       t.DBGrid1.CurrentCell = New DataGridCell(0, 1)
                                       t.ViewEditReqPartsCmd.PerformClick()
                                   End Sub, PickOperations("OP2"), PickSignOffs("SO1"),
                            Answer(Of WorkOrderTravelerReqFrm)(Sub(r)
                                                                   r.AddNonReqPart.PerformClick()
                                                                   r.LoginUserNameDrop2.Text = "cy"
                                                                   r.AddNonReqPart.PerformClick()
                                                                   shown.Add(qty(r))
                                                                   r.EditQtyCmd.PerformClick()
                                                                   r.QtyTxt.Text = "5"
                                                                   r.EditQtyCmd.PerformClick()
                                                                   shown.Add(qty(r))
                                                                   r.RemoveItemCmd.PerformClick()
                                                                   shown.Add(qty(r))
                                                                   r.Close()
                                                               End Sub),
                            Answer(Of GetNewStockNumFrm)(Sub(g)
                                                             g.StockNumTxt.Text = "GASKET"
                                                             g.ManfPartNumTxt.Text = "G-1"
                                                             g.ItemTypeTxt.Text = "Part"
                                                             g.QtyTxt.Text = "3"
                                                             g.PartDescriptionTxt.Text = "Gasket"
                                                             g.SellPriceTxt.Text = "2.5"
                                                             g.SubmitAndCloseCmd.PerformClick()
                                                         End Sub))
        Assert.Equal({"GASKET/3/Gasket", "GASKET/5/Gasket", ""}, shown)
        Assert.Equal({"Please Select a User Name", "Ok to Remove Manf Part # G-1"}, ui.Messages)
    End Sub

    <Fact>
    Public Sub FAA8130FormIsCreatedAndPrinted()
        AddAssembly()
        Dim prints As New List(Of String)
        Dim ui = OnTraveler("wo10", Sub(t)
                                        t.Print8130Cmd.PerformClick()
                                        t.CreateEdit8130Cmd.PerformClick()
                                        prints.Add(Print(t.Print8130Cmd, "Field1", "Field3", "Field6", "Field8", "Field10"))
                                        t.CreateEdit8130Cmd.PerformClick()
                                        prints.Add(Print(t.Print8130Cmd, "Field3"))
                                    End Sub,
                            Answer(Of GetNewFAA8130Frm)(Sub(g)
                                                            ' The saved form, opened again: an edit.
                                                            If g.Field1Txt.Text = "FAA" Then
                                                                g.Field3Txt.Text = "F-2"
                                                                g.SaveAndCloseCmd.PerformClick()
                                                                Return
                                                            End If
                                                            g.Field1Txt.Text = "FAA"
                                                            g.Field3Txt.Text = "F-1"
                                                            g.Field6Txt.Text = "x"
                                                            g.SaveAndCloseCmd.PerformClick()
                                                            g.Field6Txt.Text = "1"
                                                            g.SaveAndCloseCmd.PerformClick()
                                                        End Sub), AddressOf CloseViewer)
        Assert.Equal({"FAA Form 8130-3 Not Found For item # ASSY1", "Please Enter Numeric Number for box 6"}, ui.Messages)
        Assert.Equal({"FAA8130_3.rpt:FAA/F-1/1/ASSY1/2", "FAA8130_3.rpt:F-2"}, prints)
    End Sub

    <Fact>
    Public Sub FAA8130FormWithAnEmptyBox10IsSavedAgain()
        AddAssembly()
        Dim shown As New List(Of String)
        OnTraveler("wo16", Sub(t)
                               t.CreateEdit8130Cmd.PerformClick()
                               ' A saved box 10 of 0 opens empty.
                               Exec("Assembly.mdb", "UPDATE FAA8130 SET Field10 = 0")
                               t.CreateEdit8130Cmd.PerformClick()
                               shown.Add(Print(t.Print8130Cmd, "Field3", "Field10"))
                           End Sub,
                   Answer(Of GetNewFAA8130Frm)(Sub(g)
                                                   Try
                                                       If g.Field1Txt.Text = "FAA" Then
                                                           g.Field3Txt.Text = "F-2"
                                                       Else
                                                           g.Field1Txt.Text = "FAA"
                                                           g.Field3Txt.Text = "F-1"
                                                           g.Field6Txt.Text = "1"
                                                       End If
                                                       g.SaveAndCloseCmd.PerformClick()
                                                   Catch ex As Exception
                                                       shown.Add(ex.GetType().Name)
                                                       g.Close()
                                                   End Try
                                               End Sub), AddressOf CloseViewer)
        Assert.Equal({"FAA8130_3.rpt:F-2/0"}, shown)
    End Sub

    <Fact>
    Public Sub TravelerListViewOpensATraveler()
        AddAssembly()
        Dim shown As New List(Of String)
        OnWorkOrderMenu(Sub(w)
                            CreateWithBoard(w, 2)
                            w.CreateTravelerCmd.PerformClick()
                            Application.OpenForms.OfType(Of WorkOrderTravelerFrm).Single().Close()
                            Application.OpenForms.OfType(Of MainForm).Single().TravelerListViewMnu.PerformClick()
                        End Sub, NewWorkOrder("wo11", "Listed"),
                        Answer(Of WorkOrderTravelerListViewFrm)(Sub(l)
                                                                    Dim rows = CType(l.DBGrid1.DataSource, DataTable).Rows.Cast(Of DataRow)
                                                                    shown.Add(String.Join(",", rows.Select(Function(r) r("WorkOrderTravelerNum") & "/" & r("AssemblyNum") & "/" & r("WOClosedTxt"))))
                                                                    l.DBGrid1.CurrentRowIndex = rows.ToList().FindIndex(Function(r) r("WorkOrderTravelerNum") = "WO11")
                                                                    l.ViewTravelerCmd.PerformClick()
                                                                    l.Close()
                                                                End Sub),
                        Function(f)
                            Dim t = TryCast(f, WorkOrderTravelerFrm)
                            If t Is Nothing OrElse Not t.Modal Then Return False
                            AllaToDb.Later(f, Sub()
                                                  shown.Add(t.TravelerNumLbl.Text & "|" & t.TravelerNameLbl.Text & "|" & t.CreateNewCmd.Visible)
                                                  t.Close()
                                              End Sub)
                            Return True
                        End Function)
        Assert.Contains("WO11/ASSY1/Open", shown(0))
        Assert.Equal("WO11|Listed|False", shown(1))
    End Sub

    <Fact>
    Public Sub TravelerItemInfoBoxAddsAFieldToTravelers()
        AddAssembly()
        OnMenu(Of WorkOrderTravelerItemInfoFrm)(Function(m) m.TravelerInformationBox,
                                                Sub(i)
                                                    i.IncludeUsr1Chk.Checked = True
                                                    i.UserDefField1Txt.Text = "Lot"
                                                    i.SaveCmd.PerformClick()
                                                End Sub)
        Dim shown As New List(Of String)
        OnTraveler("wo12", Sub(t)
                               shown.Add(t.UserDefField1Lbl.Text & "|" & t.UserDefField1Lbl.Visible)
                               t.EditTravelerCmd.PerformClick()
                               t.UserDefField1Txt.Text = "L-42"
                               t.EditTravelerCmd.PerformClick()
                               shown.Add(t.UserDefField1Lbl_Info.Text)
                           End Sub)
        Assert.Equal({"Lot|True", "L-42"}, shown)
        Assert.Equal("L-42", Scalar("Assembly.mdb", "SELECT UserDef1 FROM WorkOrderTraveler WHERE WorkOrderTravelerNum = 'WO12'"))
    End Sub

    <Fact>
    Public Sub TravelerSerialNumbersAreAdded()
        AddAssembly()
        Call New WorkOrderTravelerInfo().SaveAllInfo(True, False, False, True, False, False, False, False, "", "", "", "", "", "", "", "")
        Dim shown As New List(Of String)
        Dim ui = OnTraveler("wo13", Sub(t) Raise(t.SerialNumLbl, "DoubleClick"),
                            Answer(Of SerialNumberTravelerAddFrm)(Sub(s)
                                                                      s.SerialNumTxt.Text = "A100"
                                                                      s.AddCmd.PerformClick()
                                                                      s.SerialNumTxt.Text = "A100"
                                                                      s.AddCmd.PerformClick()
                                                                      s.SerialNumTxt.Text = "A101"
                                                                      s.AddCmd.PerformClick()
                                                                      shown.Add(s.InfoLbl.Text & "|" & String.Join(",", s.SerialLst.Items.Cast(Of Object)))
                                                                      s.CloseCmd.PerformClick()
                                                                  End Sub))
        Assert.Equal({"Stock # ASSY1 :  2 of 2 Serial #s entered|A100,A101"}, shown)
        Assert.Equal({"Duplicate Serial # please Change"}, ui.Messages)
        Assert.Equal(2L, Scalar("Wholesale.mdb", "SELECT COUNT(*) FROM SerialNumbers WHERE StockNum = 'ASSY1' AND PoNum = 'WO13'"))
    End Sub

    <Fact>
    Public Sub SerializedAssemblyGetsItsSerialNumbersWhenTransferredToStock()
        AddAssembly()
        Exec("Wholesale.mdb", "UPDATE Inventory SET Serialized = 1 WHERE StockNum = 'ASSY1'")
        Dim shown As New List(Of String)
        Dim ui = OnWorkOrderMenu(Sub(w)
                                     CreateWithBoard(w, 2)
                                     w.IssueItemCmd.PerformClick()
                                     w.TransferItemCmd.PerformClick()
                                     shown.Add(w.WOItemClosedChk.Checked.ToString())
                                 End Sub, NewWorkOrder("wo14", "Serial"), InputAnswer("2"),
                                 Answer(Of SerialAssyNumbersFrm)(Sub(a)
                                                                     Type(a.EnterTxt, "sn1" & vbCr)
                                                                     Type(a.EnterTxt, "SN1" & vbCr)
                                                                     Type(a.EnterTxt, "sn2" & vbCr)
                                                                     a.SaveAndClose.PerformClick()
                                                                     a.LotNumTxt.Text = "L7"
                                                                     a.SaveAndClose.PerformClick()
                                                                 End Sub))
        Assert.Equal({"True"}, shown)
        Assert.Equal({"Issue the Parts of ASSY1 From Stock to WIP ?", "This is a Duplicate Serial Number", "Please Enter a Lot Number", "All Items Have Been Transferred" & vbCr & "Close Work Order # WO14 ?"}, ui.Messages)
        Assert.Equal("SN1/L7,SN2/L7", Scalar("Wholesale.mdb", "SELECT group_concat(SerialNumber || '/' || LotNumber) FROM (SELECT * FROM SerialNumbers WHERE StockNum = 'ASSY1' AND PoNum = 'WO14' ORDER BY SerialNumber)"))
        Assert.Equal(2, Stock("ASSY1"))
    End Sub

    <Fact>
    Public Sub ReturnToServicePromptsAreSetAndAskedWhenATravelerCloses()
        AddAssembly()
        OnMenu(Of ConfigFrm)(Function(m) m.ConfigMnu,
                             Sub(c)
                                 c.PromptReturnToServiceChk.Checked = True
                                 AllaToDb.Press(c.EditReturnToServicePromptsCmd)
                                 c.SaveCmd.PerformClick()
                             End Sub,
                             Function(f) TypeOf f Is SystemPasswordFrm AndAlso AllaToDb.Answer(f, False),
                             Answer(Of ReturnToServicePromptsFrm)(Sub(r)
                                                                      r.OkPromptTxt.Text = "Airworthy"
                                                                      r.NOTOkPromptTxt.Text = "Not airworthy"
                                                                      r.SaveCmd.PerformClick()
                                                                  End Sub))
        Dim closing = OnTraveler("wo15", Sub(t) t.CloseTravelerCmd.PerformClick())
        Assert.Equal({"Are you Sure you Want to Close This Traveler", "Airworthy"}, closing.Messages)
        Assert.Equal("Airworthy", Scalar("Assembly.mdb", "SELECT ReturnToService FROM WorkOrderTraveler WHERE WorkOrderTravelerNum = 'WO15'"))
    End Sub

    <Fact>
    Public Sub TravelerIsCreatedFromTheTravelerMenu()
        AddAssembly()
        Exec("Wholesale.mdb", "DELETE FROM Customer", "INSERT INTO Customer (CustomerName, ShippingAddressMemo, BillingAddressMemo, SalesTaxPercent, WebGenerated) VALUES ('Acme Air', '1 Main St', '1 Main St', 0, 0)")
        Dim shown As New List(Of String)
        Dim ui = OnMenu(Of WorkOrderTravelerFrm)(Function(m) m.ViewEnterWorkOrderTravelerMnu,
                                                 Sub(t)
                                                     t.CreateNewCmd.PerformClick()
                                                     shown.Add(t.TravelerNumLbl.Text & "|" & t.CustomerNameLbl.Text & "|" & String.Join(",", CType(t.DBGrid1.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("AssemblyNum") & "/" & r("ItemQty"))))
                                                 End Sub,
                                                 Answer(Of NewWorkOrderTravelerFrm)(Sub(n)
                                                                                        ' The traveler screen waits for this one to end: on a failure it is cancelled.
                                                                                        Try
                                                                                        n.CreateCmd.PerformClick()
                                                                                        n.WorkOrderTravelerNumTxt.Text = "T-1"
                                                                                        n.CustomerNameCmb.Text = "Acme Air"
                                                                                        n.CreateCmd.PerformClick()
                                                                                        ' The items tab.
                                                                                        CType(n.TabPage2.Parent, TabControl).SelectedTab = n.TabPage2
                                                                                        Type(n.EnterTxt, "ASSY1" & vbCr)
                                                                                        n.SearchLst.SelectedIndex = 0
                                                                                        Raise(n.SearchLst, "DoubleClick")
                                                                                        n.AddItemCmd.PerformClick()
                                                                                        n.ItemQtyTxt.Text = "3"
                                                                                        n.AddItemCmd.PerformClick()
                                                                                        n.CreateCmd.PerformClick()
                                                                                        Catch ex As Exception
                                                                                            shown.Add(ex.ToString())
                                                                                        Finally
                                                                                            If Not n.IsDisposed Then n.CancelCmd.PerformClick()
                                                                                        End Try
                                                                                    End Sub))
        Assert.Equal({"Please Enter a Work Order traveler #", "Please Add at Least One Part to the Traveler Items List"}, ui.Messages)
        Assert.Equal({"T-1|Acme Air|ASSY1/3"}, shown)
        Assert.Equal("Acme Air", Scalar("Assembly.mdb", "SELECT CustomerName FROM WorkOrderTraveler WHERE WorkOrderTravelerNum = 'T-1'"))
    End Sub
End Class
