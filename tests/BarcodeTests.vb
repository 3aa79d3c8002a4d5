Imports AllaTo
Imports AllaTo.PRIDANIA
Imports System.Runtime.InteropServices

''' <summary>Barcode jobs, each from MainForm's menu through the program's own screens.</summary>
<Collection("ui")>
Public Class BarcodeTests
    Implements IClassFixture(Of AllaToDb)
    Implements IDisposable

    Private ReadOnly db As AllaToDb
    ''' <summary>What the user types into the program's InputBoxes, in turn.</summary>
    Private ReadOnly inputs As New Queue(Of String)
    Private ReadOnly asked As New List(Of String)
    Private ReadOnly faults As New List(Of String)
    Private ReadOnly onFault As Threading.ThreadExceptionEventHandler = Sub(s, e) faults.Add(e.Exception.ToString())

    Public Sub New(ByVal db As AllaToDb)
        Me.db = db
        db.Use()
        AddHandler Application.ThreadException, onFault
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        RemoveHandler Application.ThreadException, onFault
    End Sub

    ''' <summary>Runs a step on the screen after the current tick, recording what it throws.</summary>
    Private Sub Later(ByVal f As Form, ByVal [step] As Action)
        AllaToDb.Later(f, Sub()
                              Try
                                  [step]()
                              Catch ex As Exception
                                  faults.Add(ex.ToString())
                                  If Not f.IsDisposed Then f.Close()
                              End Try
                          End Sub)
    End Sub

    ''' <summary>Types text into a box as the keyboard (or a keyboard wedge scanner) does: KeyPress, then the character.</summary>
    Friend Shared Sub Type(ByVal box As Control, ByVal text As String)
        Dim onKeyPress = GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        For Each ch In text
            Dim e As New KeyPressEventArgs(ch)
            If TypeOf box Is TextBoxBase Then CType(box, TextBoxBase).SelectionStart = box.Text.Length
            onKeyPress.Invoke(box, {e})
            If Not e.Handled AndAlso ch >= " "c AndAlso Not box.IsDisposed Then box.Text &= ch
        Next
    End Sub

    ''' <summary>Raises a control's event as the user does (DoubleClick ...).</summary>
    Friend Shared Sub Raise(ByVal c As Control, ByVal onEvent As String)
        GetType(Control).GetMethod(onEvent, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Runs a screen as the screens that use it open it (New, ShowDialog); step plays the user, then it closes.</summary>
    Private Function RunForm(ByVal form As Form, ByVal [step] As Action(Of Form)) As List(Of String)
        Dim ui As New UiDriver
        ui.Run(form, Function(f)
                         If f IsNot form Then Return AnswerInput(f)
                         Later(f, Sub()
                                      [step](f)
                                      If Not f.IsDisposed Then f.Close()
                                  End Sub)
                         Return True
                     End Function, 60)
        Assert.Equal("", String.Join(vbLf, faults))
        Return ui.Messages
    End Function

    ''' <summary>An InputBox (a text box and OK): answered with the next of inputs.</summary>
    Private Function AnswerInput(ByVal f As Form) As Boolean
        Dim boxes = MainTextBoxes(f)
        If boxes.Count <> 1 OrElse f.AcceptButton Is Nothing OrElse inputs.Count = 0 Then Return False
        asked.Add(f.Text)
        Dim answer = inputs.Dequeue()
        AllaToDb.Later(f, Sub()
                              boxes(0).Text = answer
                              CType(f.AcceptButton, Button).PerformClick()
                          End Sub)
        Return True
    End Function

    Private Shared Function MainTextBoxes(ByVal c As Control) As List(Of TextBox)
        Dim all As New List(Of TextBox)
        For Each child As Control In c.Controls
            If TypeOf child Is TextBox Then all.Add(CType(child, TextBox)) Else all.AddRange(MainTextBoxes(child))
        Next
        Return all
    End Function

    ''' <summary>Calls a screen's own private method (how the screens that use a list load it).</summary>
    Private Shared Function Items(ByVal form As Form, ByVal load As String, ByVal combo As String) As String()
        form.GetType().GetMethod(load, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).Invoke(form, Nothing)
        Dim c = CType(form.GetType().GetProperty(combo, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(form), ComboBox)
        Return c.Items.Cast(Of Object).Select(Function(o) CStr(o)).ToArray()
    End Function

    ''' <summary>
    ''' Starts MainForm, clicks the menu item, and hands each screen it opens to drive (which returns True once it has
    ''' dealt with it); MainForm closes when the screens are gone. Returns the message boxes shown.
    ''' </summary>
    Private Function Through(ByVal item As String, ByVal drive As Func(Of Form, Boolean)) As List(Of String)
        Dim clicked = False
        Dim ui As New UiDriver
        ui.Run(New MainForm, Function(f)
                                 If TypeOf f Is MainForm Then
                                     If Not clicked AndAlso Application.OpenForms.Count = 1 Then
                                         clicked = True
                                         AllaToDb.Later(f, Sub()
                                                              Try
                                                                  CType(f.GetType().GetProperty(item, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic).GetValue(f), MenuItem).PerformClick()
                                                              Catch ex As Exception
                                                                  faults.Add(ex.ToString())
                                                              End Try
                                                          End Sub)
                                     ElseIf clicked AndAlso Application.OpenForms.Count = 1 Then
                                         f.Close()
                                         Return True
                                     End If
                                     Return False
                                 End If
                                 If AnswerInput(f) Then Return True
                                 Return drive(f)
                             End Function, 60)
        Assert.Equal("", String.Join(vbLf, faults))
        Return ui.Messages
    End Function

    Private Shared Function Employees() As String
        Dim rows = New EmployeeInfo().GetInfo().Tables("Employee").Rows.Cast(Of DataRow)()
        Return String.Join(";", rows.Where(Function(r) r("Name") = "Mary Smith").Select(Function(r) r("Name") & "|" & r("BarcodeName") & "|" & Convert.ToString(r("EmailAddress"))))
    End Function

    <Fact>
    Public Sub EmployeeIsAddedEditedAndDeleted()
        Dim seen As New List(Of String)
        Dim msgs = Through("EmployeeViewEditMnu", Function(f)
                                                      Dim e = TryCast(f, EmployeeFrm)
                                                      If e Is Nothing Then Return False
                                                      Later(f, Sub()
                                                                            e.AddCmd.PerformClick()
                                                                            e.EmployeeNameTxt.Text = "Mary Smith"
                                                                            e.BarCodeNameTxt.Text = "MARY1"
                                                                            e.EMailAddressTxt.Text = "mary@example.com"
                                                                            e.AddCmd.PerformClick()
                                                                            seen.Add(Employees())
                                                                            Dim rows = CType(e.DBGrid1.DataSource, DataTable).Rows
                                                                            e.DBGrid1.CurrentRowIndex = rows.IndexOf(rows.Cast(Of DataRow).First(Function(r) r("Name") = "Mary Smith"))
                                                                            e.EditCmd.PerformClick()
                                                                            e.EMailAddressTxt.Text = "ms@example.org"
                                                                            e.EditCmd.PerformClick()
                                                                            seen.Add(Employees())
                                                                            rows = CType(e.DBGrid1.DataSource, DataTable).Rows
                                                                            e.DBGrid1.CurrentRowIndex = rows.IndexOf(rows.Cast(Of DataRow).First(Function(r) r("Name") = "Mary Smith"))
                                                                            e.DelCmd.PerformClick()
                                                                            seen.Add(Employees())
                                                                            e.Close()
                                                                        End Sub)
                                                      Return True
                                                  End Function)
        Assert.Equal({"Mary Smith|MARY1|mary@example.com", "Mary Smith|MARY1|ms@example.org", ""}, seen)
        Assert.Equal({"OK To Delete this Employee"}, msgs)
    End Sub

    <Fact>
    Public Sub CustomerIsAddedFoundEditedAndDeleted()
        Dim seen As New List(Of String)
        Dim msgs = Through("ScanCustomerMnu", Function(f)
                                                  Dim c = TryCast(f, CustomerFrm)
                                                  If c Is Nothing Then Return False
                                                  Later(f, Sub()
                                                               c.AddCmd.PerformClick()
                                                               c.CustomerNametxt.Text = "Acme Tools"
                                                               c.PhoneTxt.Text = "5551234"
                                                               c.AddCmd.PerformClick()
                                                               ' Find it: type the start of the name, pick it from the list.
                                                               Type(c.EnterTxt, "acm")
                                                               seen.Add(String.Join(",", c.SearchLst.Items.Cast(Of Object).Select(Function(o) c.SearchLst.GetItemText(o))))
                                                               c.SearchLst.SelectedIndex = 0
                                                               Raise(c.SearchLst, "OnDoubleClick")
                                                               seen.Add(c.CustomerNametxt.Text & "|" & c.PhoneTxt.Text)
                                                               c.EditCmd.PerformClick()
                                                               c.PhoneTxt.Text = "5559876"
                                                               c.EditCmd.PerformClick()
                                                               seen.Add(String.Join(";", New CustomerInfo().GetSearchInfo("ACM").Tables("Customer").Rows.Cast(Of DataRow).Select(Function(r) r("CustomerName") & "|" & r("Phone"))))
                                                               c.DelCmd.PerformClick()
                                                               seen.Add(New CustomerInfo().GetSearchInfo("ACM").Tables("Customer").Rows.Count)
                                                               c.Close()
                                                           End Sub)
                                                  Return True
                                              End Function)
        Assert.Equal({"Acme Tools", "Acme Tools|5551234", "Acme Tools|5559876", "0"}, seen)
        Assert.Equal({"Are You Sure"}, msgs)
    End Sub

    <Fact>
    Public Sub CustomerWhoseNameBeginsAnotherCustomersNameIsAdded()
        Dim msgs = Through("ScanCustomerMnu", Function(f)
                                                  Dim c = TryCast(f, CustomerFrm)
                                                  If c Is Nothing Then Return False
                                                  Later(f, Sub()
                                                               For Each name In {"Brill Works Ltd", "Brill Works"}
                                                                   c.AddCmd.PerformClick()
                                                                   c.CustomerNametxt.Text = name
                                                                   c.AddCmd.PerformClick()
                                                               Next
                                                               c.Close()
                                                           End Sub)
                                                  Return True
                                              End Function)
        Assert.Empty(msgs)
        Assert.Equal(2, New CustomerInfo().GetSearchInfo("Brill Works").Tables("Customer").Rows.Count)
    End Sub

    <Fact>
    Public Sub CategoryIsAddedOfferedAndDeleted()
        Dim offered As String() = Nothing
        Dim msgs = Through("CategoryMnu", Function(f)
                                              Dim c = TryCast(f, CategoryFrm)
                                              If c Is Nothing Then Return False
                                              Later(f, Sub()
                                                           c.AddCmd.PerformClick()
                                                           c.CategoryNameTxt.Text = "Fasteners"
                                                           c.AddCmd.PerformClick()
                                                           offered = Items(New CheckStockFrm, "FillCategoryCmb", "CategoryCmb")
                                                           Dim rows = CType(c.DBGrid1.DataSource, DataTable).Rows
                                                           c.DBGrid1.CurrentRowIndex = rows.IndexOf(rows.Cast(Of DataRow).First(Function(r) r("CategoryName") = "Fasteners"))
                                                           c.DelCmd.PerformClick()
                                                           c.Close()
                                                       End Sub)
                                              Return True
                                          End Function)
        Assert.Contains("Fasteners", offered)
        Assert.Equal({"OK To Delete this Category Name"}, msgs)
        Assert.DoesNotContain(Items(New CheckStockFrm, "FillCategoryCmb", "CategoryCmb"), Function(x) x = "Fasteners")
    End Sub

    <Fact>
    Public Sub RenamingASubcategoryRenamesOnlyTheItemsOfItsCategory()
        Dim cats As New CategoryInfo
        For Each c In {"Bolts", "Nuts"}
            cats.AddNewCategory(c)
            cats.AddNewSubCategory(c, "Steel")
            Exec("Wholesale.mdb", "INSERT INTO Inventory (StockNum, Category, SubCategory) VALUES ('SC-" & c & "', '" & c & "', 'Steel')")
        Next
        Through("CategoryMnu", Function(f)
                                   Dim c = TryCast(f, CategoryFrm)
                                   If c Is Nothing Then Return False
                                   Later(f, Sub()
                                                Dim rows = CType(c.DBGrid1.DataSource, DataTable).Rows
                                                c.DBGrid1.CurrentRowIndex = rows.IndexOf(rows.Cast(Of DataRow).First(Function(r) r("CategoryName") = "Bolts"))
                                                c.EditSubCmd.PerformClick()
                                                c.SubcategoryNameTxt.Text = "Stainless"
                                                c.EditSubCmd.PerformClick()
                                                c.Close()
                                            End Sub)
                                   Return True
                               End Function)
        Dim stock = Query("Wholesale.mdb", "SELECT StockNum, SubCategory FROM Inventory WHERE StockNum LIKE 'SC-%' ORDER BY StockNum")
        Assert.Equal({"SC-Bolts|Stainless", "SC-Nuts|Steel"}, stock.Rows.Cast(Of DataRow).Select(Function(r) r(0) & "|" & r(1)))
    End Sub

    <Fact>
    Public Sub ItemAndPackagingTypesAreAddedOfferedToPackingListsAndDeleted()
        RunForm(New ItemTypeFrm, Sub(f)
                                     Dim t = CType(f, ItemTypeFrm)
                                     t.AddCmd.PerformClick()
                                     t.ItemTypeTxt.Text = "Crate"
                                     t.AddCmd.PerformClick()
                                 End Sub)
        RunForm(New PackagingTypeFrm, Sub(f)
                                          Dim t = CType(f, PackagingTypeFrm)
                                          t.AddCmd.PerformClick()
                                          t.PackagingTypeTxt.Text = "Pallet"
                                          t.AddCmd.PerformClick()
                                      End Sub)
        Assert.Contains("Crate", Items(New PackingListFrm, "LoadItemType", "ItemTypeCmb"))
        Assert.Contains("Pallet", Items(New PackingListFrm, "LoadPackingType", "PackagingTypeCmb"))
        Dim msgs = RunForm(New ItemTypeFrm, Sub(f) CType(f, ItemTypeFrm).DelCmd.PerformClick())
        msgs.AddRange(RunForm(New PackagingTypeFrm, Sub(f) CType(f, PackagingTypeFrm).DelCmd.PerformClick()))
        Assert.Equal({"OK To Delete this Item Type", "OK To Delete this Packaging Type"}, msgs)
        Assert.Empty(Items(New PackingListFrm, "LoadItemType", "ItemTypeCmb"))
        Assert.Empty(Items(New PackingListFrm, "LoadPackingType", "PackagingTypeCmb"))
    End Sub

    ' An item type edited and saved under its unchanged name goes back to Edit; deleting the last one empties the grid.
    <Fact>
    Public Sub ItemTypeKeptUnderItsNameAndTheLastOneDeleted()
        For Each r As DataRow In New ItemTypeInfo().GetAllInfo().Tables("PackingListItemType").Rows
            Call New ItemTypeInfo().DeleteItemType(r("ItemType"))
        Next
        Dim shown As New List(Of String)
        Dim msgs = RunForm(New ItemTypeFrm, Sub(f)
                                                Dim t = CType(f, ItemTypeFrm)
                                                t.AddCmd.PerformClick()
                                                t.ItemTypeTxt.Text = "Crate"
                                                t.AddCmd.PerformClick()
                                                t.EditCmd.PerformClick()
                                                t.EditCmd.PerformClick()
                                                shown.Add(t.EditCmd.Text)
                                                t.DelCmd.PerformClick()
                                                shown.Add(CStr(CType(t.DBGrid1.DataSource, DataTable).Rows.Count))
                                            End Sub)
        Assert.Equal({"OK To Delete this Item Type"}, msgs)
        Assert.Equal({"Edit", "0"}, shown)
    End Sub

    ''' <summary>Sets a prompt set up in BarcoderConfigFrm (Utilities, Change Barcode Prompts) and makes it current.</summary>
    Private Sub SetPrompts(ByVal name As String, ByVal ParamArray prompts As String())
        inputs.Enqueue(name)
        Dim msgs = Through("ChangeBarcodePromptMnu", Function(f)
                                                         Dim c = TryCast(f, BarcoderConfigFrm)
                                                         If c Is Nothing Then Return False
                                                         Later(f, Sub()
                                                                      c.AddCmd.PerformClick()
                                                                      Dim boxes = {c.NamePromptTxt, c.AccountNumPromptTxt, c.StockNumPromptTxt, c.QtyPromptTxt, c.RequisitionPromptTxt, c.CheckIfOnOrderPromptTxt, c.PlaceOnOrderPromptTxt, c.UpdateInventoryPromptTxt}
                                                                      For i = 0 To boxes.Length - 1
                                                                          boxes(i).Text = prompts(i)
                                                                      Next
                                                                      For Each n In {c.NamePromptVoiceNumTxt, c.AccountNumPromptVoiceNumTxt, c.StockNumPromptVoiceNumTxt, c.QtyPromptVoiceNumTxt, c.RequisitionPromptVoiceNumTxt, c.CheckIfOnOrderPromptVoiceNumTxt, c.PlaceOnOrderPromptVoiceNumTxt, c.UpdateInventoryPromptVoiceNumTxt}
                                                                          n.Text = "1"
                                                                      Next
                                                                      c.AddCmd.PerformClick()
                                                                      c.VoiceLst.SelectedItem = name
                                                                      c.SetCmd.PerformClick()
                                                                      c.Close()
                                                                  End Sub)
                                                         Return True
                                                     End Function)
        Assert.Empty(msgs)
    End Sub

    Private Sub StockAndPeople()
        Call New EmployeeInfo().DeleteEmployee("Bob Jones")
        Call New EmployeeInfo().AddEmployee("Bob Jones", "BOB", "")
        Exec("WholesaleRequisitions.mdb", "DELETE FROM RequisitionInfo")
        Call New AccountInfo().AddAccount("100", "Machine Shop")
        Exec("Wholesale.mdb", "DELETE FROM Inventory WHERE StockNum = 'R-100'",
             "INSERT INTO Inventory (StockNum, ManfName, PartDescription, ManfPartNum, QtyInStock, BinLocation, NeedToReorder, Serialized, NonInventory) VALUES ('R-100', 'Acme', 'Resistor 10k', 'RC10K', 7, 'A1', 0, 0, 0)")
    End Sub

    Private Shared Function Requisitions() As String
        Dim t = Query("WholesaleRequisitions.mdb", "SELECT StockNum, AccountNumber, UserName, QtyReq FROM RequisitionInfo")
        Return String.Join(";", t.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)))
    End Function

    <Fact>
    Public Sub KeyboardWedgeScansTakePartsOutOfStockAgainstAnAccount()
        StockAndPeople()
        SetPrompts("Shop Floor", "Scan Badge", "Scan Account", "Scan Part", "How Many", "Take Out", "On Order?", "Order It", "Count It")
        GlobalS.BarcoderType = "KBD Wedge"
        Call New ConnectionStrings().SaveSetup()
        inputs.Enqueue("3")
        Dim shown As New List(Of String)
        Dim msgs = Through("StkRoomReqMnu", Function(f)
                                                Dim b = TryCast(f, BarcoderFrm)
                                                If b Is Nothing Then Return False
                                                Later(f, Sub()
                                                             shown.Add(b.Infotxt.Text)
                                                             For Each scan In {"*NABOB", "*AC100", "r-100"}
                                                                 Type(b.EnterTxt, scan & vbCr)
                                                                 shown.Add(b.Infotxt.Text)
                                                             Next
                                                             shown.Add(b.UserNameLbl.Text & "|" & b.AccountNameLbl.Text & "|" & b.StockNumLbl.Text & "|" & b.QtyEnteredLbl.Text & "|" & b.QtyInstkLbl.Text)
                                                             b.Close()
                                                         End Sub)
                                                Return True
                                            End Function)
        Assert.Empty(msgs)
        Assert.Equal({"Scan Badge", "Scan Account", "Scan Part", "Scan Part", "Bob Jones|Machine Shop|R-100|3|4"}, shown)
        Assert.Equal({"Information Needed", "QUANTITY REQUIRED"}, asked)
        Assert.Equal(4, New InventoryInfo().GetQtyInStock("R-100", ""))
        Assert.Equal("R-100|100|Bob Jones|3", Requisitions())
    End Sub

    ' Prompts suppressed and the logged-in user has no employee row: name, account and part scans still take a part out.
    <Fact>
    Public Sub WithPromptsSuppressedAUserWithoutAnEmployeeRowScansTheirName()
        StockAndPeople()
        GlobalS.BarcoderType = "KBD Wedge"
        GlobalS.SupressBarcodePromptsFlag = 1
        Call New ConnectionStrings().SaveSetup()
        Try
            Through("StkRoomReqMnu", Function(f)
                                         Dim b = TryCast(f, BarcoderFrm)
                                         If b Is Nothing Then Return False
                                         Later(f, Sub()
                                                      For Each scan In {"*NABOB", "*AC100", "r-100"}
                                                          Type(b.EnterTxt, scan & vbCr)
                                                      Next
                                                      b.Close()
                                                  End Sub)
                                         Return True
                                     End Function)
        Finally
            GlobalS.SupressBarcodePromptsFlag = 0
            Call New ConnectionStrings().SaveSetup()
        End Try
        Assert.Equal("R-100|100|Bob Jones|1", Requisitions())
        Assert.Equal(6, New InventoryInfo().GetQtyInStock("R-100", ""))
    End Sub

    ''' <summary>
    ''' A wireless scanner on the TCP port: acknowledges each message the program sends (ending in &lt;data_end&gt;) with one byte,
    ''' and sends each scan once the program has answered the previous one with a message that contains the awaited text.
    ''' </summary>
    Private Shared Function Scanner(ByVal port As Integer, ByVal heard As List(Of String), ByVal steps As String()()) As Threading.Thread
        Dim t As New Threading.Thread(
            Sub()
              Try
                Dim client As Net.Sockets.TcpClient = Nothing
                For i = 1 To 50
                    Try
                        client = New Net.Sockets.TcpClient("127.0.0.1", port)
                        Exit For
                    Catch ex As Net.Sockets.SocketException
                        Threading.Thread.Sleep(100)
                    End Try
                Next
                If client Is Nothing Then
                    heard.Add("no connection on port " & port)
                    Return
                End If
                Using client
                    Dim stream = client.GetStream()
                    stream.ReadTimeout = 20000
                    Dim pending As New List(Of Byte)
                    Dim buf(4095) As Byte
                    Dim marker = Text.Encoding.ASCII.GetBytes("<data_end>")
                    For Each [step] In steps
                        ' Read until a message holding the awaited text has come, then send the scan.
                        Dim got = False
                        ' Once it has come, the rest of the program's burst is read too (it sends nothing for 500 ms).
                        While Not got OrElse Quiet(client) = False
                            Dim n = stream.Read(buf, 0, buf.Length)
                            If n = 0 Then Return
                            pending.AddRange(buf.Take(n))
                            Dim at = IndexOf(pending, marker)
                            While at >= 0
                                Dim msg = Text.Encoding.ASCII.GetString(pending.Take(at).ToArray())
                                pending.RemoveRange(0, at + marker.Length)
                                SyncLock heard
                                    If Not msg.StartsWith(Text.Encoding.ASCII.GetString({&HFF, &HD8})) Then heard.Add(If(msg.Length > 80, msg.Substring(0, 80), msg))
                                End SyncLock
                                stream.WriteByte(1)
                                If msg.Contains([step](0)) Then got = True
                                at = IndexOf(pending, marker)
                            End While
                        End While
                        If [step].Length > 1 Then
                            Dim scan = Text.Encoding.ASCII.GetBytes([step](1) & "<data_end>")
                            stream.Write(scan, 0, scan.Length)
                        End If
                    Next
                End Using
              Catch ex As Exception
                SyncLock heard
                    heard.Add(ex.ToString())
                End SyncLock
              End Try
            End Sub)
        t.IsBackground = True
        Return t
    End Function

    Private Shared Function Quiet(ByVal client As Net.Sockets.TcpClient) As Boolean
        For i = 1 To 5
            If client.Available > 0 Then Return False
            Threading.Thread.Sleep(100)
        Next
        Return True
    End Function

    Private Shared Function IndexOf(ByVal data As List(Of Byte), ByVal marker As Byte()) As Integer
        For i = 0 To data.Count - marker.Length
            Dim j = 0
            While j < marker.Length AndAlso data(i + j) = marker(j)
                j += 1
            End While
            If j = marker.Length Then Return i
        Next
        Return -1
    End Function

    <Fact>
    Public Sub WirelessScannerOnTheTcpPortTakesPartsOutOfStock()
        StockAndPeople()
        SetPrompts("Wifi Set", "Badge?", "Account?", "Part?", "Qty?", "Requisition", "On Order?", "Order", "Count")
        ' The workstation's settings: a WIFI scanner; no screen sets the TCP port, so it keeps the default.
        GlobalS.BarcoderType = "WIFI"
        Call New ConnectionStrings().SaveSetup()
        Dim heard As New List(Of String)
        Dim device As Threading.Thread = Nothing
        Dim status As String = Nothing
        Dim msgs = Through("StkRoomReqMnu", Function(f)
                                                Dim b = TryCast(f, BarcoderFrm)
                                                If b Is Nothing Then Return False
                                                If device Is Nothing Then
                                                    device = Scanner(GlobalS.TcpipPortNum, heard, {({"Badge?", "NABOB"}), ({"Account?", "AC100"}), ({"Part?", "R-100"}), ({"Qty?", "3"}), ({"Last # R-100"})})
                                                    device.Start()
                                                    Return False
                                                End If
                                                If device.IsAlive Then Return False
                                                status = b.UserNameLbl.Text & "|" & b.AccountNameLbl.Text & "|" & b.StockNumLbl.Text & "|" & b.QtyEnteredLbl.Text
                                                Later(f, Sub() b.Close())
                                                Return True
                                            End Function)
        Assert.Empty(msgs)
        Assert.Equal(10200, GlobalS.TcpipPortNum)
        Assert.Equal("Bob Jones|Machine Shop|R-100|3", status)
        Assert.Equal("Pmt~Requisition~ ~Badge?~ ~ ~ ~ ~ ~", heard(0))
        Assert.Contains(heard, Function(m) m.StartsWith("Pmt~Requisition~Stock # R-100~Qty?~ ~Stk Qty= 7 Bin Loc A1~RC10K~Resistor 10k~"))
        Assert.Contains(heard, Function(m) m.StartsWith("Pmt~Requisition~Last # R-100~Part?~ ~Stk Qty= 4 Bin Loc A1~"))
        Assert.Equal(4, New InventoryInfo().GetQtyInStock("R-100", ""))
        Assert.Equal("R-100|100|Bob Jones|3", Requisitions())
    End Sub

    ''' <summary>Opens the scan screen with a WIFI scanner on the TCP port playing steps (as Scanner) to the prompts in use; returns what it heard.</summary>
    Private Function WifiSession(ByVal steps As String()()) As List(Of String)
        GlobalS.BarcoderType = "WIFI"
        Call New ConnectionStrings().SaveSetup()
        Dim heard As New List(Of String)
        Dim device As Threading.Thread = Nothing
        Assert.Empty(Through("StkRoomReqMnu", Function(f)
                                                 If TypeOf f IsNot BarcoderFrm Then Return False
                                                 If device Is Nothing Then
                                                     device = Scanner(GlobalS.TcpipPortNum, heard, steps)
                                                     device.Start()
                                                 End If
                                                 If device.IsAlive Then Return False
                                                 Later(f, Sub() f.Close())
                                                 Return True
                                             End Function))
        Return heard
    End Function

    ' A part whose picture file does not decode: the scanner is sent the blank picture and the part is still taken out.
    <Fact>
    Public Sub AWirelessScanOfAPartWhosePictureDoesNotDecodeSendsTheBlankPicture()
        StockAndPeople()
        Dim picture = GlobalS.SystemImageDir & "R-100" & GlobalS.PictureType
        File.WriteAllText(picture, "not a picture")
        Dim heard As List(Of String)
        Try
            heard = WifiSession({({"Pmt~", "NABOB"}), ({"Pmt~", "AC100"}), ({"Pmt~", "R-100"}), ({"Pmt~", "3"}), ({"Last # R-100"})})
        Finally
            File.Delete(picture)
        End Try
        Using blank As New Drawing.Bitmap(GlobalS.SystemImageDir & "SCRATCH1" & GlobalS.PictureType), sent As New Drawing.Bitmap(blank, New Drawing.Size(320, 240)), ms As New MemoryStream
            sent.Save(ms, Drawing.Imaging.ImageFormat.Jpeg)
            Assert.Contains("Image~" & ms.Length, heard)
        End Using
        Assert.Equal("R-100|100|Bob Jones|3", Requisitions())
    End Sub

    ' Web cart, order-number mode: an order whose account is not in the account table is refused, and the account asked again.
    <Fact>
    Public Sub AWirelessScanOfACartOrderWithAnUnknownAccountAsksForTheAccountAgain()
        StockAndPeople()
        Exec("Wholesale.mdb", "DELETE FROM Sales WHERE CustomerOrderNum = 'W-77'",
             "INSERT INTO Sales (SalesOrderNum, CustomerName, CustomerOrderNum, AccountNumber) VALUES ('SO-77', 'Web Buyer', 'W-77', '999')")
        GlobalS.WebShoppingCartFlag = 1
        GlobalS.CartBarcodeReqMode = 0
        Call New ConnectionStrings().SaveConfig()
        Dim heard As List(Of String)
        Try
            heard = WifiSession({({"Pmt~", "NABOB"}), ({"Pmt~", "ACW-77"}), ({"Pmt~"})})
        Finally
            GlobalS.WebShoppingCartFlag = 0
            Call New ConnectionStrings().SaveConfig()
        End Try
        Assert.DoesNotContain(heard, Function(m) m.Contains("Exception"))
        Assert.Equal(GlobalS.BarcoderPrompt.AccountNumPrompt & "", heard.Last(Function(m) m.StartsWith("Pmt~")).Split("~"c)(3))
    End Sub

    <DllImport("libc")> Private Shared Function posix_openpt(ByVal flags As Integer) As Integer
    End Function
    <DllImport("libc")> Private Shared Function grantpt(ByVal fd As Integer) As Integer
    End Function
    <DllImport("libc")> Private Shared Function unlockpt(ByVal fd As Integer) As Integer
    End Function
    <DllImport("libc")> Private Shared Function ptsname(ByVal fd As Integer) As IntPtr
    End Function
    <DllImport("libc", SetLastError:=True)> Private Shared Function read(ByVal fd As Integer, ByVal buf As Byte(), ByVal count As IntPtr) As IntPtr
    End Function
    <DllImport("libc")> Private Shared Function write(ByVal fd As Integer, ByVal buf As Byte(), ByVal count As IntPtr) As IntPtr
    End Function
    <DllImport("libc")> Private Shared Function close(ByVal fd As Integer) As Integer
    End Function

    <StructLayout(LayoutKind.Sequential)>
    Private Structure PollFd
        Public Fd As Integer
        Public Events As Short
        Public REvents As Short
    End Structure
    <DllImport("libc")> Private Shared Function poll(ByRef fds As PollFd, ByVal nfds As UInteger, ByVal timeout As Integer) As Integer
    End Function

    ''' <summary>
    ''' A pseudo-terminal standing for the Zebra printer on serial port n (ALLATO_COMMn): collects what the program sends
    ''' until disposed (the reader stops before the descriptor is closed, so it never reads a file that reuses the number).
    ''' </summary>
    Private Class Printer
        Implements IDisposable
        Private ReadOnly fd As Integer
        Private ReadOnly reader As Threading.Thread
        Private stopping As Boolean
        Public ReadOnly Received As New Text.StringBuilder

        Public Sub New(ByVal n As Integer)
            fd = posix_openpt(&H102)
            grantpt(fd)
            unlockpt(fd)
            Environment.SetEnvironmentVariable("ALLATO_COMM" & n, Marshal.PtrToStringAnsi(ptsname(fd)))
            reader = New Threading.Thread(Sub()
                                              Dim buf(1023) As Byte
                                              While Not stopping
                                                  Dim p As New PollFd With {.Fd = fd, .Events = 1}
                                                  If poll(p, 1, 100) <= 0 OrElse (p.REvents And 1) = 0 Then Continue While
                                                  Dim got = read(fd, buf, New IntPtr(buf.Length)).ToInt32()
                                                  If got <= 0 Then Continue While
                                                  SyncLock Received
                                                      Received.Append(Text.Encoding.ASCII.GetString(buf, 0, got))
                                                  End SyncLock
                                              End While
                                          End Sub)
            reader.IsBackground = True
            reader.Start()
        End Sub

        ''' <summary>Sends to the program what the device on the port sends.</summary>
        Public Sub Send(ByVal scans As String)
            Dim data = Text.Encoding.ASCII.GetBytes(scans)
            write(fd, data, New IntPtr(data.Length))
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Threading.Thread.Sleep(300)
            stopping = True
            reader.Join()
            close(fd)
        End Sub
    End Class

    <Fact>
    Public Sub EmployeeLabelGoesToTheZebraPrinterOnTheSerialPort()
        Call New EmployeeInfo().DeleteEmployee("Bob Jones")
        Call New EmployeeInfo().AddEmployee("Bob Jones", "BOB", "")
        Dim label = ZebraLabels("EmployeeBarcode_Labelright_ZebraMnu", "Bob Jones")
        Assert.StartsWith("^XA" & vbCr & "^PR3" & vbCr, label)
        Assert.Contains("^BY2,3.0^FO147,80^BCN,80,N,Y,N^FR^FD>:NABOB^FS" & vbCr & "^FO164,178 ^A0N,48,33^CI13^FR^FDBob Jones^FS" & vbCr & "^PQ1,0,0,N" & vbCr & "^XZ", label)
    End Sub

    <Theory>
    <InlineData("NABOB<data_end>", True)>
    <InlineData("NABOB<data_end", False)>
    <InlineData("<data_end>NABOB", False)>
    <InlineData("", False)>
    Public Sub AScannerMessageIsCompleteOnlyWithItsEndMarker(ByVal received As String, ByVal complete As Boolean)
        Assert.Equal(complete, Network.CheckForTerminator(Text.Encoding.ASCII.GetBytes(received)))
    End Sub
    <Fact>
    Public Sub AccountLabelGoesToTheZebraPrinterOnTheSerialPort()
        StockAndPeople()
        Dim label = ZebraLabels("AccountLabelsLabelRIGHT", "Machine Shop")
        Assert.StartsWith("^XA" & vbCr & "^PR3" & vbCr, label)
        Assert.Contains("^BY2,3.0^FO147,80^BCN,80,N,Y,N^FR^FD>:AC100^FS" & vbCr & "^FO164,178 ^A0N,48,33^CI13^FR^FDMachine Shop^FS" & vbCr & "^PQ1,0,0,N" & vbCr & "^XZ", label)
    End Sub

    ''' <summary>Labels on the Zebra printer (Size1, serial port 2): the label screen opened from the menu, the entries selected and printed; returns what the printer received.</summary>
    Private Function ZebraLabels(ByVal item As String, ByVal ParamArray entries As String()) As String
        GlobalS.LabelPrinterType = "Zebra Barcode"
        GlobalS.BarcodeLabelSize = "Size1"
        GlobalS.ZebraCommPort = "2"
        Call New ConnectionStrings().SaveSetup()
        Dim zebra As New Printer(2)
        Using zebra
            Dim msgs = Through(item, Function(f)
                                         Dim list = f.Controls.Find("List1", True)
                                         If list.Length = 0 Then Return False
                                         Later(f, Sub()
                                                      Dim l = CType(list(0), ListBox)
                                                      l.ClearSelected()
                                                      For Each e In entries
                                                          l.SetSelected(l.Items.IndexOf(e), True)
                                                      Next
                                                      CType(f.Controls.Find("PrintItCmd", True).Single(), Button).PerformClick()
                                                      f.Close()
                                                  End Sub)
                                         Return True
                                     End Function)
            Assert.Empty(msgs)
        End Using
        Return zebra.Received.ToString()
    End Function

    <Fact>
    Public Sub FunctionLabelsGoToTheZebraPrinterOnTheSerialPort()
        Dim labels = ZebraLabels("PrintFunctionBarcodes_LabelRight_Zebra", "Requisition Stock", "Place on Order").Split({"^FX End of job"}, StringSplitOptions.None)
        Assert.Equal(3, labels.Length)
        Assert.Contains("^FO150,52^A0N,37,33^CI13^FR^FDRequisition Stock^FS" & vbCr & "^BY2,3.0^FO71,108^B3N,N,100,N,Y^FR^FDREQSTK^FS" & vbCr & "^PQ1,0,0,N" & vbCr & "^XZ", labels(0))
        Assert.Contains("^FDPlace on Order^FS" & vbCr & "^BY2,3.0^FO71,108^B3N,N,100,N,Y^FR^FDPLACEODR^FS", labels(1))
    End Sub

    <Fact>
    Public Sub InDonationModeTheZebraFunctionLabelsCarryTheirBarcodes()
        Dim was = GlobalS.DonationModeFlag
        GlobalS.DonationModeFlag = 1
        Call New ConnectionStrings().SaveConfig()
        Dim label As String
        Try
            label = ZebraLabels("PrintFunctionBarcodes_LabelRight_Zebra", "Check if Donation Offer/ On order")
        Finally
            GlobalS.DonationModeFlag = was
            Call New ConnectionStrings().SaveConfig()
        End Try
        Assert.Contains("^FDCheck if on Order^FS" & vbCr & "^BY2,3.0^FO71,108^B3N,N,100,N,Y^FR^FDCHKONORDER^FS", label)
    End Sub

    ''' <summary>
    ''' Labels through the report: opens the label screen from the menu, selects the entries, presses Print and then the
    ''' report window's Print button. Returns what the report stand-in printed (its file under ALLATO_PRINTDIR).
    ''' </summary>
    Private Function PrintLabelsThroughReport(ByVal item As String, ByVal ParamArray entries As String()) As String
        Dim printDir = db.Root & "/print" & Guid.NewGuid().ToString("N")
        Environment.SetEnvironmentVariable("ALLATO_PRINTDIR", printDir)
        GlobalS.SystemReportDir = ReportDir()
        GlobalS.LabelPrinterType = "Standard Printer"
        Call New ConnectionStrings().SaveSetup()
        Dim msgs = Through(item, Function(f)
                                     If TypeOf f Is PrintPortrait Then
                                         Later(f, Sub()
                                                      CType(f.Controls.Find("PrintButton", True).Single(), Button).PerformClick()
                                                      f.Close()
                                                  End Sub)
                                         Return True
                                     End If
                                     Dim list = f.Controls.Find("List1", True)
                                     If list.Length = 0 Then Return False
                                     Later(f, Sub()
                                                  Dim l = CType(list(0), ListBox)
                                                  l.ClearSelected()
                                                  For Each e In entries
                                                      l.SetSelected(l.Items.IndexOf(e), True)
                                                  Next
                                                  CType(f.Controls.Find("PrintItCmd", True).Single(), Button).PerformClick()
                                                  f.Close()
                                              End Sub)
                                     Return True
                                 End Function)
        Assert.Empty(msgs)
        Return File.ReadAllText(Directory.GetFiles(printDir).Single())
    End Function

    <Fact>
    Public Sub EmployeeLabelIsPrintedThroughTheReport()
        StockAndPeople()
        Dim printed = PrintLabelsThroughReport("EmployeeBarcodeCrystalReports", "Bob Jones")
        Assert.StartsWith("Report: EmployeeBarcodebadge.rpt", printed)
        Assert.Contains("(1 rows)", printed)
        Assert.Contains("Bob Jones" & vbTab & "BOB", printed)
        ' The badge is handed the barcode made for it.
        AssertHandedFile(GlobalS.PrintDt.Rows(0)("BarcodeImage"), GlobalS.SystemBarcodeImageDir & "BarcodeBOB.jpg")
    End Sub

    <Fact>
    Public Sub EmployeeLabelsAreThoseOfTheNamesSelectedWhateverTheTableOrder()
        StockAndPeople()
        ' The database orders "Frank Li" before "Émile Roy"; each label must still carry the selected employee.
        Call New EmployeeInfo().AddEmployee("Émile Roy", "EMILE", "")
        Call New EmployeeInfo().AddEmployee("Frank Li", "FRANK", "")
        Try
            Assert.Contains("Frank Li" & vbTab & "FRANK", PrintLabelsThroughReport("EmployeeBarcodeCrystalReports", "Frank Li"))
            Assert.Contains("^FD>:NAFRANK^FS", ZebraLabels("EmployeeBarcode_Labelright_ZebraMnu", "Frank Li"))
        Finally
            Call New EmployeeInfo().DeleteEmployee("Émile Roy")
            Call New EmployeeInfo().DeleteEmployee("Frank Li")
        End Try
    End Sub

    <Fact>
    Public Sub AccountLabelIsPrintedThroughTheReport()
        StockAndPeople()
        Dim printed = PrintLabelsThroughReport("AccountLabelsCrystal", "Machine Shop")
        Assert.StartsWith("Report: AccountBarcodeLabel.rpt", printed)
        Assert.Contains("(1 rows)", printed)
        Assert.Contains("Machine Shop" & vbTab & "100", printed)
        Assert.True(File.Exists(GlobalS.SystemBarcodeImageDir & "Account100.jpg"))
    End Sub

    <Fact>
    Public Sub FunctionLabelsArePrintedThroughTheReport()
        Dim printed = PrintLabelsThroughReport("PrintFunctionBarcodesCrystal", "Update Inventory", "Check if on Order")
        Assert.StartsWith("Report: FunctionBarcode.rpt", printed)
        Assert.Contains("(2 rows)", printed)
        Assert.Contains("Update Inventory" & vbTab, printed)
        Assert.Contains("Check if on Order" & vbTab, printed)
        AssertHandedFile(GlobalS.PrintDt.Select("BarcodeName = 'Check if on Order'")(0)("BarcodeImage"), GlobalS.SystemBarcodeImageDir & "FunctionBarcodeCHKONORDER.jpg")
    End Sub

    <Fact>
    Public Sub APartsPictureIsResizedAndStoredInTheImageFolder()
        StockAndPeople()
        Dim camera = db.Root & "/camera.jpg"
        Using bmp As New Drawing.Bitmap(800, 600)
            bmp.Save(camera, Drawing.Imaging.ImageFormat.Jpeg)
        End Using
        Dim stored = GlobalS.SystemImageDir & "R-100" & GlobalS.PictureType
        File.Delete(stored)
        Dim chosen As String = Nothing, shown As String = Nothing
        Dim msgs = Through("ResizeAndUploadImageMnu", Function(f)
                                                          Dim r = TryCast(f, ResizeAndUploadPictureFrm)
                                                          If r Is Nothing Then Return False
                                                          Later(f, Sub()
                                                                       r.StockNumOpt.Checked = True
                                                                       Type(r.EnterTxt, "R-100" & vbCr)
                                                                       r.SearchLst.SelectedIndex = 0
                                                                       Raise(r.SearchLst, "OnDoubleClick")
                                                                       chosen = r.SelectedStockNum.Text
                                                                       r.ResizeChk.Checked = True
                                                                       r.Resize320x240Opt.Checked = True
                                                                       ChooseFile(r, r.OpenFileDialog1, camera)
                                                                       r.UploadCmd.PerformClick()
                                                                       ' The screen shows the picture stored for the part.
                                                                       If r.Picture1.Visible Then shown = r.Picture1.Image.Size.ToString()
                                                                       r.Close()
                                                                   End Sub)
                                                          Return True
                                                      End Function)
        Assert.Empty(msgs)
        Assert.Equal("R-100", chosen)
        Assert.Equal(New Drawing.Size(320, 240).ToString(), shown)
        Using stored320 = Drawing.Image.FromFile(stored)
            Assert.Equal(New Drawing.Size(320, 240), stored320.Size)
        End Using
    End Sub

    <Fact>
    Public Sub APartsPictureIsKeptWhenTheUploadIsCancelledOrUnreadable()
        StockAndPeople()
        Dim stored = GlobalS.SystemImageDir & "R-100" & GlobalS.PictureType
        Using bmp As New Drawing.Bitmap(64, 48)
            bmp.Save(stored, Drawing.Imaging.ImageFormat.Jpeg)
        End Using
        Dim broken = db.Root & "/broken.jpg"
        File.WriteAllText(broken, "not a picture")
        Dim msgs = Through("ResizeAndUploadImageMnu", Function(f)
                                                          Dim r = TryCast(f, ResizeAndUploadPictureFrm)
                                                          If r Is Nothing Then Return False
                                                          Later(f, Sub()
                                                                       r.StockNumOpt.Checked = True
                                                                       Type(r.EnterTxt, "R-100" & vbCr)
                                                                       r.SearchLst.SelectedIndex = 0
                                                                       Raise(r.SearchLst, "OnDoubleClick")
                                                                       ' Overwrite is answered yes, then the file dialog is cancelled; then a file that is no picture is chosen.
                                                                       ChooseFile(r, r.OpenFileDialog1, Nothing)
                                                                       r.UploadCmd.PerformClick()
                                                                       r.ResizeChk.Checked = True
                                                                       ChooseFile(r, r.OpenFileDialog1, broken)
                                                                       r.UploadCmd.PerformClick()
                                                                       r.Close()
                                                                   End Sub)
                                                          Return True
                                                      End Function)
        Assert.Equal({"Do You Want to Overwrite ?", "Do You Want to Overwrite ?", "Unable to Read the Selected Image"}, msgs)
        Assert.True(File.Exists(stored))
    End Sub

    ''' <summary>Answers the file dialog the screen opens next (its window is not among Application.OpenForms) with a path, or cancels it (Nothing).</summary>
    Private Shared Sub ChooseFile(ByVal owner As Form, ByVal dialog As FileDialog, ByVal fileName As String)
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim answer As New Timer With {.Interval = 300}
        AddHandler answer.Tick,
            Sub()
                If owner.IsDisposed Then answer.Stop()
                Dim form = CType(GetType(FileDialog).GetField("form", flags).GetValue(dialog), Form)
                If form Is Nothing OrElse Not form.Visible Then Return
                If fileName Is Nothing Then
                    CType(GetType(FileDialog).GetField("cancelButton", flags).GetValue(dialog), Button).PerformClick()
                Else
                    CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dialog), Control).Text = fileName
                    CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dialog), Button).PerformClick()
                End If
                answer.Stop()
            End Sub
        answer.Start()
    End Sub

    <Fact>
    Public Sub AScanAskingForMoreThanIsInStockWarnsAndIssuesWhatIsThere()
        StockAndPeople()
        GlobalS.BarcoderType = "KBD Wedge"
        Call New ConnectionStrings().SaveSetup()
        inputs.Enqueue("9")
        Dim warned As String = Nothing
        Dim msgs = Through("StkRoomReqMnu", Function(f)
                                                Dim w = TryCast(f, InsufficientStockQtyFrm)
                                                If w IsNot Nothing Then
                                                    warned = w.StockNumLbl.Text & "|" & w.ManfPartNumLbl.Text & "|" & w.QtyRequestedLbl.Text & "|" & w.QtyInStockLbl.Text
                                                    Later(f, Sub()
                                                                 w.DoNotShowChk.Checked = True
                                                                 w.OKCmd.PerformClick()
                                                             End Sub)
                                                    Return True
                                                End If
                                                Dim b = TryCast(f, BarcoderFrm)
                                                If b Is Nothing Then Return False
                                                Later(f, Sub()
                                                             For Each scan In {"*NABOB", "*AC100", "R-100"}
                                                                 Type(b.EnterTxt, scan & vbCr)
                                                             Next
                                                             b.Close()
                                                         End Sub)
                                                Return True
                                            End Function)
        Assert.Empty(msgs)
        Assert.Equal("R-100|RC10K|9|7", warned)
        Assert.Equal(0, New InventoryInfo().GetQtyInStock("R-100", ""))
        Assert.Equal("R-100|100|Bob Jones|7", Requisitions())
        ' Not shown again on this workstation.
        Assert.False(New ConnectionStrings().GetInsufficientStockQtyShowFlag())
    End Sub

    <Fact>
    Public Sub ThePromptSetChosenIsShownByTheScanScreenAfterTheProgramStartsAgain()
        StockAndPeople()
        SetPrompts("Night Shift", "Badge Please", "Acct Please", "Part Please", "Count?", "Take", "Ordered?", "Order", "Recount")
        GlobalS.BarcoderType = "KBD Wedge"
        Call New ConnectionStrings().SaveSetup()
        ' The next start: no prompts in memory, the workstation's setup read again.
        GlobalS.BarcoderPrompt = Nothing
        Call New ConnectionStrings().ReadSetup()
        Dim shown As New List(Of String)
        Dim msgs = Through("StkRoomReqMnu", Function(f)
                                                Dim b = TryCast(f, BarcoderFrm)
                                                If b Is Nothing Then Return False
                                                Later(f, Sub()
                                                             shown.Add(b.Infotxt.Text)
                                                             Type(b.EnterTxt, "*NABOB" & vbCr)
                                                             shown.Add(b.Infotxt.Text)
                                                             b.Close()
                                                         End Sub)
                                                Return True
                                            End Function)
        Assert.Empty(msgs)
        Assert.Equal({"Badge Please", "Acct Please"}, shown)
    End Sub

    <Fact>
    Public Sub ScansStoredInTheSymbolP360AreDownloadedAndRecordedAsRequisitions()
        StockAndPeople()
        GlobalS.BarcoderType = "Symbol P360"
        GlobalS.SerialPortNum = "4"
        Call New ConnectionStrings().SaveSetup()
        Dim listed As String = Nothing
        Dim applied As String = Nothing
        Dim sent = False
        Dim scanner As New Printer(4)
        Using scanner
            Dim msgs = Through("UploadRemoteDataMnu", Function(f)
                                                          Dim d = TryCast(f, DownLoadBarcoderP360Frm)
                                                          If d Is Nothing Then Return False
                                                          If Not sent Then
                                                              sent = True
                                                              Later(f, Sub()
                                                                           d.DownloadCmd.PerformClick()
                                                                           scanner.Send("*NABOB" & vbCr & vbLf & "*AC100" & vbCr & vbLf & "R-100" & vbCr & vbLf & "9" & vbCr & vbLf & "3" & vbCr & vbLf)
                                                                       End Sub)
                                                              Return False
                                                          End If
                                                          If d.ScanLst.Items.Count < 5 Then Return False
                                                          listed = String.Join(",", d.ScanLst.Items.Cast(Of Object)) & "|" & d.InfoLbl.Text
                                                          Later(f, Sub()
                                                                       d.ApplyCmd.PerformClick()
                                                                       applied = d.InfoLbl.Text & "|" & String.Join(",", d.ScanLst.Items.Cast(Of Object))
                                                                       d.CloseCmd.PerformClick()
                                                                   End Sub)
                                                          Return True
                                                      End Function)
            Assert.Empty(msgs)
        End Using
        Assert.Equal("NABOB,AC100,R-100,9,3|5 Scan(s) Received", listed)
        ' 9 of the 7 in stock is refused, with the prompt the scanner would show; the list keeps the refused scans.
        Assert.Equal("4 Scan(s) Applied, 1 Refused, Last: Bob Jones | Machine Shop | R-100 Qty 3 | In Stock 4|9: Insufficient Quantity in Stock | Current Stock Qty = 7", applied)
        Assert.Equal(4, New InventoryInfo().GetQtyInStock("R-100", ""))
        Assert.Equal("R-100|100|Bob Jones|3", Requisitions())
    End Sub
End Class
