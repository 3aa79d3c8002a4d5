Imports AllaTo
Imports AllaTo.PRIDANIA

''' <summary>
''' The data classes' jobs on the stand-in's SQLite files, with data entered as the screens enter it. The
''' database is shared by the class's tests, so each test works on stock and order numbers of its own.
''' </summary>
<Collection("ui")>
Public Class DataTests
    Implements IClassFixture(Of AllaToDb), IDisposable

    Private ReadOnly S1 As String = "S" & Guid.NewGuid().ToString("N").Substring(0, 8)

    Public Sub New(ByVal db As AllaToDb)
        db.Use()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        GlobalS.CostCaculationMode = 0
        GlobalS.SalesOrderDecreaseInvQty = 0
    End Sub

    ''' <summary>A purchase line as InvPurchaseFrm adds it (nothing received yet); returns its AutoNumber.</summary>
    Private Shared Function AddPoLine(ByVal po As String, ByVal stock As String, ByVal qty As Integer, ByVal cost As Single,
                                      Optional ByVal poDate As String = "01/05/2025", Optional ByVal received As Integer = 0) As Integer
        Dim a(68) As String
        For i = 0 To 68 : a(i) = "" : Next
        a(0) = po : a(1) = "Acme" : a(2) = poDate : a(3) = stock : a(5) = "Part " & stock : a(11) = CStr(qty) : a(12) = CStr(cost)
        a(15) = CStr(qty * cost) : a(18) = "0" : a(19) = CStr(received) : a(40) = "0" : a(44) = "0"
        Call New PurchaseInfo().AddNewPoInfo(a, received > 0, False, 0, "Each", "Each", 1)
        Return New PurchaseInfo().GetLastAutoNumber()
    End Function

    Private Shared Sub Receive(ByVal id As Integer, ByVal po As String, ByVal stock As String, ByVal qty As Integer, ByVal dateReceived As String)
        Call New PurchaseInfo().ReceiveLineItem(New ProgressBar, id, po, qty, False, False, stock, "", New CheckBox, dateReceived, False)
    End Sub

    Private Shared Function Stock(ByVal stockNum As String) As Integer
        Return New InventoryInfo().GetQtyInStock(stockNum, "")
    End Function

    ' Two lines of 10, at 2 (ordered and received first) and at 3; then 5 are sold.
    <Theory>
    <InlineData(0, 3.0)>
    <InlineData(1, 2.0)>
    <InlineData(2, 3.0)>
    <InlineData(3, 2.5)>
    Public Sub ReceivingRaisesStockAndCostFollowsTheConfiguredMethod(ByVal mode As Byte, ByVal cost As Double)
        GlobalS.CostCaculationMode = mode
        Dim id1 = AddPoLine(S1 & "-1", S1, 10, 2, "01/05/2025")
        Dim id2 = AddPoLine(S1 & "-2", S1, 10, 3, "02/05/2025")
        Assert.Equal(0, Stock(S1))
        Receive(id1, S1 & "-1", S1, 10, "01/10/2025")
        Receive(id2, S1 & "-2", S1, 10, "02/10/2025")
        Assert.Equal(20, Stock(S1))
        Assert.Equal(5, New InventoryInfo().AdjustInventoryQty(S1, 5))
        Assert.Equal(cost, New PurchaseInfo().GetItemCost(S1), 3)
    End Sub

    ' FIFO and LIFO take the receipts in the order of the receive dates that the receipt memo keeps.
    <Theory>
    <InlineData(1, 3.0)>
    <InlineData(2, 2.0)>
    Public Sub FifoAndLifoFollowTheReceiveDates(ByVal mode As Byte, ByVal cost As Double)
        GlobalS.CostCaculationMode = mode
        Dim id1 = AddPoLine(S1 & "-1", S1, 10, 2, "01/05/2025")
        Dim id2 = AddPoLine(S1 & "-2", S1, 10, 3, "02/05/2025")
        Receive(id2, S1 & "-2", S1, 10, "02/10/2025")
        Receive(id1, S1 & "-1", S1, 10, "03/01/2025")
        Call New InventoryInfo().AdjustInventoryQty(S1, 5)
        Assert.Contains("10 Received " & Format(#3/1/2025#, GlobalS.ComputerDateFormat), New PurchaseInfo().GetPurchaseReceiveDetails(id1))
        Assert.Equal(cost, New PurchaseInfo().GetItemCost(S1), 3)
    End Sub

    <Theory>
    <InlineData(0, 10)>
    <InlineData(1, 7)>
    Public Sub SalesOrderLowersStockWhenSalesOrderDecreaseInvQtySaysSo(ByVal flag As Byte, ByVal left As Integer)
        AddPoLine(S1 & "-1", S1, 10, 2, received:=10)
        Assert.Equal(10, Stock(S1))
        GlobalS.SalesOrderDecreaseInvQty = flag
        Dim s(46) As String
        For i = 0 To 46 : s(i) = "" : Next
        s(0) = S1 & "-SO" : s(1) = "Bob" : s(2) = "02/01/2025" : s(6) = S1 : s(13) = "3" : s(14) = "5" : s(15) = "15" : s(16) = "0" : s(44) = "1"
        Call New SalesInfo().AddSoInfo(s, "", "")
        Assert.Equal(left, Stock(S1))
        Dim line = New SalesInfo().GetSalesInfo(S1 & "-SO", "SoNum", "").Tables("Sales").Rows(0)
        Assert.Equal(2.0, CDbl(line("PurchaseUnitCost")), 3)
        Assert.Equal(9.0, CDbl(line("GrossItemProfit")), 3)
    End Sub

    ''' <summary>An assembly as PartsListFrm creates it: its name, its inventory item and its "Assembly" purchase line.</summary>
    Private Shared Sub AddAssembly(ByVal num As String, ByVal laborHrs As String)
        Call New AssemblyInfo().AddAssemblyName(num, "Assy " & num, laborHrs, "A", "In House", "me", 0, False)
        Call New InventoryInfo().AddNewInventoryItemInfo(num, num, "In House", "Assy " & num, "A", "", "", 0, "AssemblyBOM", 0, 0.0, 0.0, "", "", "", "", "", 0,
                                                        False, False, 0, "", "", "Each", "Each", 1, "0.00", "0.00", "0.00", "0.00", "0.00", "0.00", "", "", "", "", "", "")
        Dim a(48) As String
        For i = 0 To 48 : a(i) = "0" : Next
        For Each i In {7, 8, 10, 14, 16, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 32, 35, 36, 37, 38, 39, 42, 43, 46, 48}
            a(i) = ""
        Next
        a(0) = "Assembly" : a(1) = "Us" : a(2) = "01/01/1900" : a(3) = num : a(4) = "In House" : a(5) = "Assy " & num : a(6) = num
        a(33) = "01/01/1900" : a(45) = "AssemblyBOM"
        Call New PurchaseInfo().AddNewAssyPoInfo(a, True, True, 1)
    End Sub

    ' TOP: 1 x P2 (5.00), 2 x SUB, 2 h; SUB: 3 x P1 (2.00), 1 h; burden 10 an hour. Costing SUB re-costs TOP, where it is used.
    <Fact>
    Public Sub AssemblyCostRollsUpFromItsPartsAndBurden()
        Dim top = S1 & "T", [sub] = S1 & "U", p1 = S1 & "1", p2 = S1 & "2"
        AddPoLine(p1, p1, 10, 2, received:=10)
        AddPoLine(p2, p2, 10, 5, received:=10)
        AddAssembly(top, "2")
        AddAssembly([sub], "1")
        Dim ai As New AssemblyInfo
        ai.AddAssemblyPart([sub], p1, "Each", "3", "", "1", "")
        ai.AddAssemblyPart(top, p2, "Each", "1", "", "1", "")
        ai.AddAssemblyPart(top, [sub], "Each", "2", "", "2", "")
        ai.CalcLevels(top)
        ai.CalcLevels([sub])
        Dim burden As New BurdenCostInfo
        burden.UpdateBurdenCostNumber(10)
        Call New AssemblyCostInfo().GetAssemblyCompleteCost(top, New ProgressBar)
        Assert.Equal(5 + 2 * 3 * 2 + (2 + 2 * 1) * 10, burden.GetAssyBurdenCost(top), 3)
        ai.AddAssemblyPart([sub], p2, "Each", "1", "", "2", "")
        Call New AssemblyCostInfo().GetAssemblyCompleteCost([sub], New ProgressBar)
        Assert.Equal(3 * 2 + 5 + 1 * 10, burden.GetAssyBurdenCost([sub]), 3)
        Assert.Equal(5 + 2 * (3 * 2 + 5) + (2 + 2 * 1) * 10, burden.GetAssyBurdenCost(top), 3)
    End Sub

    ' SUB (1 x P1 at 2.00) is used in A and in B; A is used in TA, B in TB. Costing SUB re-costs both chains.
    <Fact>
    Public Sub AssemblyCostRollsUpThroughEveryParentOfALevel()
        Dim [sub] = S1 & "U", a = S1 & "A", b = S1 & "B", ta = S1 & "TA", tb = S1 & "TB", p1 = S1 & "1"
        AddPoLine(p1, p1, 10, 2, received:=10)
        For Each n In {[sub], a, b, ta, tb} : AddAssembly(n, "0") : Next
        Dim ai As New AssemblyInfo
        ai.AddAssemblyPart([sub], p1, "Each", "1", "", "1", "")
        ai.AddAssemblyPart(a, [sub], "Each", "1", "", "1", "")
        ai.AddAssemblyPart(b, [sub], "Each", "1", "", "1", "")
        ai.AddAssemblyPart(ta, a, "Each", "1", "", "1", "")
        ai.AddAssemblyPart(tb, b, "Each", "1", "", "1", "")
        ai.CalcLevels([sub])
        Call New AssemblyCostInfo().GetAssemblyCompleteCost([sub], New ProgressBar)
        Dim burden As New BurdenCostInfo
        Assert.Equal(2.0, burden.GetAssyBurdenCost(ta), 3)
        Assert.Equal(2.0, burden.GetAssyBurdenCost(tb), 3)
    End Sub

    <Fact>
    Public Sub LastNumInfoHandsOutTheNextNumber()
        Dim ln As New LastNumInfo
        ln.UpdateLastPONum(41)
        ln.UpdateLastSONum(7)
        Assert.Equal(42, ln.GetAndIncrementLastPONum())
        Assert.Equal(43, ln.GetAndIncrementLastPONum())
        Assert.Equal(43, ln.GetLastPONum())
        Assert.Equal(8, ln.GetAndIncrementLastLastSONum())
        Assert.Equal(43, ln.GetLastPONum())
    End Sub

    <Fact>
    Public Sub ConnectionStringsWritesBothConfigFilesAndReadsThemBack()
        Dim client = Path.Combine(Application.StartupPath, "Client_AllaTo.config")
        Dim before = If(File.Exists(client), File.ReadAllText(client), Nothing)
        Dim cs As New ConnectionStrings
        Try
            Dim sql = "server=localhost;Trusted_Connection=true;database=Wholesale_Sql"
            cs.WriteActiveConnectionStrings(sql, "c2", "c3", "c4", "c5", "SQL")
            cs.WriteSQLDBOwnerConnectionStrings("o1", "o2", "o3", "o4", "o5")
            Assert.Contains("ConnectionString1", File.ReadAllText(client))
            Assert.Contains("SQL", File.ReadAllText(GlobalS.SystemBaseDir & "Server_AllaTo.Config"))
            GlobalS.ConnectionString1 = "" : GlobalS.ConnectionString5 = "" : GlobalS.SystemDatabaseType = ""
            cs.ReadActiveConnectionStrings()
            Assert.Equal({sql, "c5", "SQL"}, {GlobalS.ConnectionString1, GlobalS.ConnectionString5, GlobalS.SystemDatabaseType})
            Assert.Equal("o5", cs.ReadSQLDBOwnerConnectionStrings()(5))
        Finally
            If before Is Nothing Then File.Delete(client) Else File.WriteAllText(client, before)
            cs.WriteDataBaseType("Access")
        End Try
    End Sub
End Class
