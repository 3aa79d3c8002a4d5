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
    End Sub

    ''' <summary>002_AllaTo/Reports/ beside this file's tests folder.</summary>
    Private Shared Function ReportDir(<CallerFilePath> Optional ByVal here As String = "") As String
        Return Path.GetFullPath(Path.Combine(Path.GetDirectoryName(here), "../002_AllaTo/Reports")) & "/"
    End Function

    Private Sub Exec(ByVal file As String, ByVal ParamArray sql As String())
        Using c As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & GlobalS.SystemBaseDir & file)
            c.Open()
            For Each s In sql
                Using cmd = c.CreateCommand()
                    cmd.CommandText = s
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    Private Function Scalar(ByVal file As String, ByVal sql As String) As Object
        Using c As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & GlobalS.SystemBaseDir & file)
            c.Open()
            Using cmd = c.CreateCommand()
                cmd.CommandText = sql
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    Private Function Stock(ByVal num As String) As Integer
        Return CInt(Scalar("Wholesale.mdb", "SELECT QtyInStock FROM Inventory WHERE StockNum = '" & num & "'"))
    End Function

    ''' <summary>Types text into a box as the user does: the keys before the last, then the last key's KeyPress.</summary>
    Friend Shared Sub Type(ByVal box As TextBoxBase, ByVal text As String)
        box.Text = text.Substring(0, text.Length - 1)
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
        Dim ui As New UiDriver With {.Reply = Function(text) DialogResult.Yes}
        Dim started = False
        ui.Run(New MainForm, Function(f)
                                 If TypeOf f Is MainForm Then
                                     If started Then Return False
                                     started = True
                                     AllaToDb.Later(f, Sub() CType(f, MainForm).ViewEnterWorkOrderMnu.PerformClick())
                                     Return True
                                 End If
                                 If TypeOf f Is WorkOrderFrm Then
                                     AllaToDb.Later(f, Sub()
                                                           Try
                                                               [step](CType(f, WorkOrderFrm))
                                                           Finally
                                                               For Each o In Application.OpenForms.Cast(Of Form).ToList()
                                                                   o.Close()
                                                               Next
                                                           End Try
                                                       End Sub)
                                     Return True
                                 End If
                                 Return answers.Any(Function(a) a(f))
                             End Function, 60)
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
    Public Sub WorkOrderFromATemplateIsRenamedAndDeleted()
        AddAssembly()
        Exec("Assembly.mdb", "INSERT INTO WorkOrderTemplate (TemplateName, AssemblyNumber, AssemblyName, Qty, OffsetDays, IsPiecePart) VALUES ('T1', 'ASSY1', 'Board', 2, 0, 0)")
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
    <Fact>
    Public Sub TravelerIsMadeFromAWorkOrderOperatedClosedAndReopened()
        AddAssembly()
        Call New EmployeeInfo().AddEmployee("ann", "ANN", "")
        Exec("Wholesale.mdb", "INSERT INTO OperationTemplate (TemplateName, OperationName, ItemNum) VALUES ('OP1', 'Solder', 1)")
        ' Configuration's "Enable Operation Start/Stop" setting.
        GlobalS.OperationStartStopEnable = 1
        Call New ConnectionStrings().SaveConfig()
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
End Class
