Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Namespace PRIDANIA
Partial Public Class AssemblyInfo

    Public Sub ReCalcAllLevel(ByVal SearchNum As String)
        Dim ListBox1 As New ListBox
        Dim AssemblyInfo1 As New AssemblyInfo
        Dim myDA As New OleDbDataAdapter
        Dim mydataset1 As New DataSet

        Dim myConn As OleDbConnection
        Dim myCommand As OleDbCommand
        Dim Where1 As String
        Dim J As Integer
        Dim K As Integer
        Dim L As Integer
        Dim Ary() As String
        Dim Num As Integer
        Dim Anum As String

        myConn = New OleDbConnection(ConnectionString3)
        myCommand = New OleDbCommand("AssemblyMaster", myConn)
        ListBox1.Items.Clear()
        Where1 = SearchNum & ""
        myCommand.Connection = myConn
        myCommand.CommandText = "SELECT ParentAssemblyNumber , OutDate , ChildPartNum FROM AssemblyMaster WHERE ChildPartNum " & _
                                " LIKE ?;"
        myCommand.Parameters.AddWithValue("?", Where1)
        myDA.SelectCommand = myCommand
        mydataset1.Clear()
        myDA.Fill(mydataset1, "AssemblyMaster")

        If mydataset1.Tables("AssemblyMaster").Rows.Count > 0 Then

            For J = 0 To mydataset1.Tables("AssemblyMaster").Rows.Count - 1
                If IsDBNull(mydataset1.Tables("AssemblyMaster").Rows(J).Item("OutDate")) = True Then
                    If IsDBNull(mydataset1.Tables("AssemblyMaster").Rows(J).Item("ParentAssemblyNumber")) = False Then
                        Anum = Trim(mydataset1.Tables("AssemblyMaster").Rows(J).Item("ParentAssemblyNumber"))
                    Else
                        Anum = ""
                    End If

                    AssemblyInfo1.CalcLevels(Anum)

                    ListBox1.Items.Add(Anum)
                End If

            Next
        End If
        If ListBox1.Items.Count < 1 Then
            Exit Sub
        End If
        ListBox1.SelectedIndex = 0
        ReDim Ary(ListBox1.Items.Count)
        K = ListBox1.Items.Count
        For J = 1 To ListBox1.Items.Count
            Ary(J) = ListBox1.Items(J - 1)
        Next
        Num = 1
        Do
            ListBox1.Items.Clear()
            For J = 1 To K
                Where1 = Ary(J) & ""
                myCommand.CommandText = "SELECT ParentAssemblyNumber , OutDate , ChildPartNum FROM AssemblyMaster WHERE ChildPartNum  LIKE ?;"
                myCommand.Parameters.Clear()
                myCommand.Parameters.AddWithValue("?", Where1)
                myDA.SelectCommand = myCommand
                mydataset1.Clear()
                myDA.Fill(mydataset1, "AssemblyMaster")

                If mydataset1.Tables("AssemblyMaster").Rows.Count > 0 Then

                    For L = 0 To mydataset1.Tables("AssemblyMaster").Rows.Count - 1
                        If IsDBNull(mydataset1.Tables("AssemblyMaster").Rows(L).Item("OutDate")) = True Then
                            If IsDBNull(mydataset1.Tables("AssemblyMaster").Rows(L).Item("ParentAssemblyNumber")) = False Then
                                Anum = Trim(mydataset1.Tables("AssemblyMaster").Rows(L).Item("ParentAssemblyNumber"))
                            Else
                                Anum = ""
                            End If

                            AssemblyInfo1.CalcLevels(Anum)

                            ListBox1.Items.Add(Anum)
                        End If

                    Next
                End If
            Next
            If ListBox1.Items.Count < 1 Then
                Exit Sub
            End If
            ListBox1.SelectedIndex = 0
            ReDim Ary(ListBox1.Items.Count)
            K = ListBox1.Items.Count
            For J = 1 To ListBox1.Items.Count
                Ary(J) = ListBox1.Items(J - 1)
            Next
            Num = Num + 1
        Loop Until Num > 14
    End Sub
    Public Sub UpdateRevNumAndLaborHrs(ByVal Num As String, ByVal RevNum As String, ByVal LaborHrs As Single, ByVal UserName As String, ByVal OffsetDays As String, ByVal DropShip As Boolean)
        'Used in the Part Table
        Dim myDA As New OleDbDataAdapter
        Dim mydataset As New DataSet
        Dim myConn As OleDbConnection
        myConn = New OleDbConnection(ConnectionString3)
        Dim myCommand As OleDbCommand
        myCommand = New OleDbCommand("AssemblyName", myConn)
        Dim Where1 As String

        'Used in the Inventory Table
        Dim myDA1 As New OleDbDataAdapter
        Dim mydataset1 As New DataSet
        Dim myConn1 As OleDbConnection
        myConn1 = New OleDbConnection(ConnectionString1)
        Dim myCommand1 As OleDbCommand
        myCommand1 = New OleDbCommand("Inventory", myConn1)
        Where1 = Num & ""

        myCommand.CommandText = "SELECT distinct * FROM AssemblyName WHERE AssemblyNumber LIKE ? ORDER BY AssemblyNumber ;"
        myCommand.Parameters.AddWithValue("?", Where1)
        myDA.SelectCommand = myCommand
        mydataset.Clear()
        myDA.Fill(mydataset, "AssemblyName")
        If mydataset.Tables("AssemblyName").Rows.Count > 0 Then
            mydataset.Tables("AssemblyName").Rows(0).BeginEdit()
            If Len(Trim(RevNum)) > 0 Then mydataset.Tables("AssemblyName").Rows(0).Item("RevNum") = RevNum
            If Len(Trim(UserName)) > 0 Then mydataset.Tables("AssemblyName").Rows(0).Item("PersonChanged") = UserName
            mydataset.Tables("AssemblyName").Rows(0).Item("LaborHrs") = LaborHrs
            mydataset.Tables("AssemblyName").Rows(0).Item("LastChangeDate") = Format(Now, ComputerDateFormat)

            If Len(Trim(OffsetDays)) > 0 Then
                If IsNumeric(OffsetDays) Then
                    mydataset.Tables("AssemblyName").Rows(0).Item("OffsetDays") = CInt(OffsetDays)
                Else
                    mydataset.Tables("AssemblyName").Rows(0).Item("OffsetDays") = 0
                End If
            End If
            mydataset.Tables("AssemblyName").Rows(0).Item("DropShip") = DropShip
            mydataset.Tables("AssemblyName").Rows(0).EndEdit()

            Dim mycb As OleDbCommandBuilder = New OleDbCommandBuilder(myDA)
            myDA.Update(mydataset, "AssemblyName")

        End If

        myCommand1.CommandText = "SELECT * FROM Inventory WHERE StockNum LIKE ? ORDER BY StockNum ;"
        myCommand1.Parameters.AddWithValue("?", Where1)
        myDA1.SelectCommand = myCommand1
        mydataset1.Clear()
        myDA1.Fill(mydataset1, "Inventory")
        If mydataset1.Tables("Inventory").Rows.Count > 0 Then
            mydataset1.Tables("Inventory").Rows(0).BeginEdit()
            If Len(Trim(RevNum)) > 0 Then mydataset1.Tables("Inventory").Rows(0).Item("RevNum") = RevNum
            mydataset1.Tables("Inventory").Rows(0).EndEdit()

            Dim mycb As OleDbCommandBuilder = New OleDbCommandBuilder(myDA1)
            myDA1.Update(mydataset1, "Inventory")
        End If

    End Sub

    Public Function GetAssemblyName1(ByVal Anum As String) As String
        Dim myDA As New OleDbDataAdapter
        Dim mydataset1 As New DataSet
        Dim myConn As OleDbConnection
        myConn = New OleDbConnection(ConnectionString3)
        Dim myCommand As OleDbCommand
        myCommand = New OleDbCommand("AssemblyName", myConn)
        Dim Where1 As String
        Where1 = Anum & ""
        myCommand.CommandText = "SELECT  * FROM AssemblyName WHERE AssemblyNumber LIKE ? ORDER BY AssemblyNumber ;"
        myCommand.Parameters.AddWithValue("?", Where1)
        myDA.SelectCommand = myCommand
        mydataset1.Clear()
        myDA.Fill(mydataset1, "AssemblyName")
        If mydataset1.Tables("AssemblyName").Rows.Count > 0 Then
            If Not IsDBNull(mydataset1.Tables("AssemblyName").Rows(0).Item("AssemblyName")) Then

                Return mydataset1.Tables("AssemblyName").Rows(0).Item("AssemblyName")

            Else
                Return " "
            End If
        Else
            Return " "
        End If

    End Function
    Public Function GetAssemblyName(ByVal Anum As String) As DataSet
        Dim myDA As New OleDbDataAdapter
        Dim mydataset1 As New DataSet
        Dim myConn As OleDbConnection
        myConn = New OleDbConnection(ConnectionString3)
        Dim myCommand As OleDbCommand
        myCommand = New OleDbCommand("AssemblyName", myConn)
        Dim Where1 As String
        Where1 = Anum & ""
        myCommand.CommandText = "SELECT  * FROM AssemblyName WHERE AssemblyNumber LIKE ? ORDER BY AssemblyNumber ;"
        myCommand.Parameters.AddWithValue("?", Where1)
        myDA.SelectCommand = myCommand
        mydataset1.Clear()
        myDA.Fill(mydataset1, "AssemblyName")
        Return mydataset1

    End Function
    Public Function GetAssemblyType(ByVal Anum As String) As String
        Dim myDA As New OleDbDataAdapter
        Dim mydataset1 As New DataSet
        Dim myConn As OleDbConnection
        myConn = New OleDbConnection(ConnectionString3)
        Dim myCommand As OleDbCommand
        myCommand = New OleDbCommand("AssemblyName", myConn)
        Dim Where1 As String
        Where1 = Anum & ""
        myCommand.CommandText = "SELECT  * FROM AssemblyName WHERE AssemblyNumber LIKE ? ORDER BY AssemblyNumber ;"
        myCommand.Parameters.AddWithValue("?", Where1)
        myDA.SelectCommand = myCommand
        mydataset1.Clear()
        myDA.Fill(mydataset1, "AssemblyName")
        If mydataset1.Tables("AssemblyName").Rows.Count = 0 Then Return ""
        If CheckNull(mydataset1.Tables("AssemblyName").Rows(0).Item("AssemblyType")) = False Then
            Return mydataset1.Tables("AssemblyName").Rows(0).Item("AssemblyType")
        Else
            Return ""
        End If


    End Function
    Public Function GetALLAssemblyNameInfo_JustAssyNum() As DataSet
        Dim myDA As New OleDbDataAdapter
        Dim mydataset1 As New DataSet
        Dim myConn As OleDbConnection
        myConn = New OleDbConnection(ConnectionString3)
        Dim myCommand As OleDbCommand
        myCommand = New OleDbCommand("AssemblyName", myConn)

        myCommand.CommandText = "SELECT AssemblyNumber FROM AssemblyName ORDER BY AssemblyNumber"
        myDA.SelectCommand = myCommand
        mydataset1.Clear()
        myDA.Fill(mydataset1, "AssemblyName")
        Return mydataset1

    End Function
    Public Function GetAssemblyRevision(ByVal Anum As String) As String
        Dim myDA As New OleDbDataAdapter
        Dim mydataset1 As New DataSet
        Dim myConn As OleDbConnection
        myConn = New OleDbConnection(ConnectionString3)
        Dim myCommand As OleDbCommand
        myCommand = New OleDbCommand("AssemblyName", myConn)
        Dim Where1 As String
        Where1 = Anum & ""
        myCommand.CommandText = "SELECT  * FROM AssemblyName WHERE AssemblyNumber LIKE ? ORDER BY AssemblyNumber ;"
        myCommand.Parameters.AddWithValue("?", Where1)
        myDA.SelectCommand = myCommand
        mydataset1.Clear()
        myDA.Fill(mydataset1, "AssemblyName")
        If mydataset1.Tables("AssemblyName").Rows.Count > 0 Then
            If Not IsDBNull(mydataset1.Tables("AssemblyName").Rows(0).Item("RevNum")) Then
                Return mydataset1.Tables("AssemblyName").Rows(0).Item("RevNum")
            Else
                Return ""
            End If
        Else
            Return ""
        End If

    End Function

    Public Sub LoadMultiLevelPrint(ByVal TopLvlNum As String, ByVal TopLvlName As String, ByVal Anum As String, ByVal Aname As String, ByVal Level As Integer, ByRef AssemblyMultiLevelDS As ReportDataset, ByRef PrintMultiOrderNum As Integer, ByVal MyData() As Byte, ByVal AssyRevNum As String, ByRef ProgressBar1 As System.Windows.Forms.ProgressBar, ByVal PrintPictures As CheckBox)

        Dim PurchaseInfo1 As New PurchaseInfo
        Dim LaborHrs As Single
        Dim myDA As OleDbDataAdapter
        Dim mydataset As DataSet
        Dim filenum As Object
        Dim Filenm As String
        Dim J As Integer
        Dim myConn As OleDbConnection
        Dim myCommand As OleDbCommand
        Dim Where1 As Object
        Dim ManfPart1 As Object
        Dim PartDesc1 As Object
        Dim RevNum1 As Object
        Dim LevelSp1 As Object
        Dim Dataset5 As DataSet
        Dim W As Object
        Dim ReleasedDate As String
        Dim Released As String
        Dim OffsetDays As Integer
        Dim MultiLevelRow1 As DataRow
        Dim InventoryInfo1 As InventoryInfo

        Dim Rowz As DataRowCollection
        PurchaseInfo1.GetALLPurchaseCostInfo()
        PrintMultiOrderNum = PrintMultiOrderNum + 1

        Dim SortKey As String
        SortKey = "PoDate"

        myDA = New OleDbDataAdapter
        mydataset = New DataSet
        myConn = New OleDbConnection(ConnectionString3)


        myCommand = New OleDbCommand("AssemblyMaster", myConn)
        InventoryInfo1 = New InventoryInfo

        Where1 = Anum & ""
        myCommand.CommandText = "SELECT * FROM AssemblyMaster WHERE ParentAssemblyNumber LIKE ?" & " AND OutDate IS NULL " & _
            " ORDER BY ItemNumber " & ";"
        myCommand.Parameters.AddWithValue("?", Where1)
        myDA.SelectCommand = myCommand
        mydataset.Clear()
        myDA.Fill(mydataset, "AssemblyMaster")

        If mydataset.Tables("AssemblyMaster").Rows.Count < 1 Then
            Exit Sub
        Else
            ' Ok, Get Single Info 

            Dataset5 = GetSingleInfo(Anum, "Assembly #")
            If Dataset5.Tables("AssemblyName").Rows.Count > 0 Then
                OffsetDays = Dataset5.Tables("AssemblyName").Rows(0).Item("Offsetdays")
                If Dataset5.Tables("AssemblyName").Rows(0).Item("Released") = True Then
                    Released = "Released"
                    ReleasedDate = Format(Dataset5.Tables("AssemblyName").Rows(0).Item("ReleasedDate"), ComputerDateFormat)
                Else
                    Released = ""
                    ReleasedDate = ""
                End If
                If Not IsDBNull(Dataset5.Tables("AssemblyName").Rows(0).Item("LaborHrs")) Then LaborHrs = Dataset5.Tables("AssemblyName").Rows(0).Item("LaborHrs")
            End If

            ProgressBar1.Maximum = mydataset.Tables("AssemblyMaster").Rows.Count

            For J = 0 To mydataset.Tables("AssemblyMaster").Rows.Count - 1
                ProgressBar1.Value = J + 1

                'I need manfpart & part desc for every item in the BOM. 
                Where1 = mydataset.Tables("AssemblyMaster").Rows(J).Item("ChildPartNum")
                SortKey = mydataset.Tables("AssemblyMaster").Rows(J).Item("ItemNumber")
                SortKey = Space(4 - Len(SortKey)) + SortKey
                Where1 = "'" & Where1 & "';"
                Dataset5 = InventoryInfo1.GetInfo(mydataset.Tables("AssemblyMaster").Rows(J).Item("ChildPartNum"))
                If Dataset5.Tables("Inventory").Rows.Count > 0 Then
                    If Not IsDBNull(Dataset5.Tables("Inventory").Rows(0).Item("ManfPartNum")) Then
                        ManfPart1 = Dataset5.Tables("Inventory").Rows(0).Item("ManfPartNum")
                    Else
                        ManfPart1 = " "
                    End If
                    If Not IsDBNull(Dataset5.Tables("Inventory").Rows(0).Item("PartDescription")) Then
                        PartDesc1 = Dataset5.Tables("Inventory").Rows(0).Item("PartDescription")
                    Else
                        PartDesc1 = " "
                    End If
                Else
                    PartDesc1 = "Not Found"
                    ManfPart1 = " "
                End If
                W = PurchaseInfo1.GetItemCost1(mydataset.Tables("AssemblyMaster").Rows(J).Item("ChildPartNum"))


                If CheckNull(mydataset.Tables("AssemblyMaster").Rows(J).Item("RevLevel")) = False Then
                    RevNum1 = mydataset.Tables("AssemblyMaster").Rows(J).Item("RevLevel")
                Else
                    RevNum1 = ""
                End If

                Rowz = AssemblyMultiLevelDS.Tables("AssemblyMaster").Rows
                MultiLevelRow1 = AssemblyMultiLevelDS.Tables("AssemblyMaster").NewRow()

                Dim InternetFileFound As Boolean
                Dim InternetFileString As String
                If PrintPictures.Checked = True Then

                    InternetFileString = mydataset.Tables("AssemblyMaster").Rows(J).Item("ChildPartNum")

                    InternetFileFound = System.IO.File.Exists(SystemImageDir & InternetFileString & PictureType)
                    If InternetFileFound = False Then InternetFileString = "SCRATCH1"

                    filenum = FreeFile()
                    Filenm = SystemImageDir & InternetFileString & PictureType


                    With New System.IO.FileStream(Filenm, IO.FileMode.OpenOrCreate, IO.FileAccess.Read)
                        Dim FileContents() As Byte
                        ReDim FileContents(.Length - 1)
                        .Read(FileContents, 0, .Length)
                        .Close()
                        MultiLevelRow1.Item("PartImage") = FileContents
                    End With
                End If

                MultiLevelRow1.Item("Logo") = MyData
                MultiLevelRow1.Item("RootNum") = TopLvlNum
                If Len(Trim(TopLvlName)) > 0 Then MultiLevelRow1.Item("RootName") = TopLvlName

                LevelSp1 = Space((Level - 1) * 2)
                If Level = 1 Then LevelSp1 = ""
                MultiLevelRow1.Item("ParentAssemblyNumber") = LevelSp1 & Anum
                If Len(Trim(Aname)) > 0 Then MultiLevelRow1.Item("AssemblyName") = Aname
                MultiLevelRow1.Item("Level") = CStr(Level)
                MultiLevelRow1.Item("PrintOrderNum") = PrintMultiOrderNum
                MultiLevelRow1.Item("ManfPartNum") = ManfPart1
                MultiLevelRow1.Item("ChildPartNum") = mydataset.Tables("AssemblyMaster").Rows(J).Item("ChildPartNum")
                MultiLevelRow1.Item("PartName") = PartDesc1
                MultiLevelRow1.Item("Quantity") = mydataset.Tables("AssemblyMaster").Rows(J).Item("Quantity")

                MultiLevelRow1.Item("ItemNumber") = mydataset.Tables("AssemblyMaster").Rows(J).Item("ItemNumber")
                MultiLevelRow1.Item("RevLevel") = RevNum1
                If Len(Trim(AssyRevNum)) > 0 Then MultiLevelRow1.Item("AssemblyNumRev") = AssyRevNum

                If IsDBNull(mydataset.Tables("AssemblyMaster").Rows(J).Item("RefDes")) = False Then

                    MultiLevelRow1.Item("RefDes") = mydataset.Tables("AssemblyMaster").Rows(J).Item("RefDes")
                End If

                MultiLevelRow1.Item("PartCost") = W * mydataset.Tables("AssemblyMaster").Rows(J).Item("Quantity")

                MultiLevelRow1.Item("OffsetDays") = OffsetDays
                MultiLevelRow1.Item("Released") = Released
                If Len(Trim(ReleasedDate)) > 0 Then MultiLevelRow1.Item("ReleasedDate") = ReleasedDate

                MultiLevelRow1.Item("LaborHrs") = LaborHrs

                MultiLevelRow1.Item("Units") = mydataset.Tables("AssemblyMaster").Rows(J).Item("Units")

                Rowz.Add(MultiLevelRow1)

                AssemblyMultiLevelDS.Tables("AssemblyMaster").AcceptChanges()
            Next

        End If

        PurchaseInfo1.ClearALLPurchaseCostInfo()
    End Sub

    Public Function GetLevelInfo(ByVal KeySearch As String) As DataSet
        'Purpose - Return the LevelMaster Data Set
        Dim LevelMasterDA As New OleDbDataAdapter
        Dim LevelMasterDS As New DataSet
        Dim LevelMasterConnection As OleDbConnection
        LevelMasterConnection = New OleDbConnection(ConnectionString3)
        Dim LevelMasterCommand As OleDbCommand
        LevelMasterCommand = New OleDbCommand("LevelMaster", LevelMasterConnection)

        LevelMasterCommand.Connection = LevelMasterConnection
        LevelMasterCommand.CommandText = "SELECT L0,L1,L2,L3,L4,L5,L6,L7,L8,L9,L10,L11,L12,L13,L14,L15 FROM LevelMaster WHERE L0 LIKE ?"
        LevelMasterCommand.Parameters.AddWithValue("?", LiteralValue(KeySearch))
        LevelMasterDA.SelectCommand = LevelMasterCommand

        LevelMasterDS.Clear()
        LevelMasterDA.Fill(LevelMasterDS, "LevelMaster")
        Return LevelMasterDS

    End Function


    Private Shared Function LiteralValue(ByVal Text As String) As String
        Dim S As String = Trim(Text & "")
        If S.EndsWith(";") Then S = S.Substring(0, S.Length - 1).TrimEnd()
        If S.Length >= 2 AndAlso S.StartsWith("'") AndAlso S.EndsWith("'") Then
            S = S.Substring(1, S.Length - 2).Replace("''", "'")
        End If
        Return S
    End Function

    Private Shared Function IsLevelColumn(ByVal Name As String) As Boolean
        Dim N As Integer
        For N = 0 To 15
            If String.Compare(Trim(Name & ""), "L" & N, True) = 0 Then Return True
        Next
        Return False
    End Function

    Public Function GetAssemblyLevelQty(ByVal MainAssyNum As String, ByVal SearchAnum1 As String, ByVal LevelNum1 As String, ByVal LevelNum2 As String) As Integer
        Dim LevelMasterDA As New OleDbDataAdapter
        Dim LevelMasterDS As New DataSet

        Dim LevelMasterConnection As OleDbConnection
        LevelMasterConnection = New OleDbConnection(ConnectionString3)

        Dim LevelMasterCommand As OleDbCommand
        LevelMasterCommand = New OleDbCommand("LevelMaster", LevelMasterConnection)

        Dim AssemblyMasterDA As New OleDbDataAdapter
        Dim AssemblyMasterDS As New DataSet


        Dim AssemblyMasterConnection As OleDbConnection
        AssemblyMasterConnection = New OleDbConnection(ConnectionString3)
        Dim AssemblyMasterCommand As OleDbCommand
        AssemblyMasterCommand = New OleDbCommand("AssemblyMaster", LevelMasterConnection)


        AssemblyMasterCommand.Connection = AssemblyMasterConnection
        LevelMasterCommand.Connection = LevelMasterConnection

        Dim Where1 As String
        Dim Where2 As String
        Dim Where3 As String
        Where1 = MainAssyNum & ""
        Where2 = SearchAnum1 & ""
        If Not IsLevelColumn(LevelNum1) Then
            Throw New ArgumentException("Unknown level column.", "LevelNum1")
        End If
        LevelMasterCommand.CommandText = "SELECT L0,L1,L2,L3,L4,L5,L6,L7,L8,L9,L10,L11,L12,L13,L14,L15 FROM LevelMaster WHERE L0 LIKE ? AND " & Trim(LevelNum1) & " LIKE ? ORDER BY L0,L1,L2,L3,L4,L5,L6,L7,L8,L9,L10,L11,L12,L13,L14,L15"
        LevelMasterCommand.Parameters.AddWithValue("?", Where1)
        LevelMasterCommand.Parameters.AddWithValue("?", Where2)
        LevelMasterDA.SelectCommand = LevelMasterCommand


        LevelMasterDS.Clear()
        LevelMasterDA.Fill(LevelMasterDS, "LevelMaster")
        If LevelMasterDS.Tables("LevelMaster").Rows.Count > 0 Then
            Where3 = LevelMasterDS.Tables("LevelMaster").Rows(0).Item(LevelNum2)
        Else
            Where3 = ""
        End If


        Where1 = Where3 & ""

        Dim Where4 As String
        Dim W As System.Data.DataRow()
        Dim Where5 As String

        AssemblyMasterCommand.CommandText = "SELECT PartIsAnAssembly , ParentAssemblyNumber , OutDate , ChildPartNum , Quantity FROM AssemblyMaster WHERE ParentAssemblyNumber  LIKE ? AND OutDate IS NULL "
        AssemblyMasterCommand.Parameters.AddWithValue("?", Where1)
        AssemblyMasterDA.SelectCommand = AssemblyMasterCommand

        AssemblyMasterDS.Clear()
        AssemblyMasterDA.Fill(AssemblyMasterDS, "AssemblyMaster")

        If AssemblyMasterDS.Tables("AssemblyMaster").Rows.Count > 0 Then

            Where4 = "ChildPartNum"
            Where5 = "ChildPartNum LIKE '" & (SearchAnum1 & "").Replace("'", "''") & "'"
            W = AssemblyMasterDS.Tables("AssemblyMaster").Select(Where5, Where4)
            If W.GetUpperBound(0) > -1 Then
                Return W(0).Item("Quantity")
            Else
                Return 1
            End If
        Else
            Return 1
        End If

    End Function
    Public Function GetAssemblyWhereUsed(ByVal AssyNum As String, ByRef UsedAry() As String, ByRef UsedQtyAry() As Integer) As Integer
        Dim myDA3 As New OleDbDataAdapter
        Dim dataset3 As New DataSet
        Dim myConn3 As OleDbConnection
        Dim myCommand3 As OleDbCommand
        myConn3 = New OleDbConnection(ConnectionString3)
        myCommand3 = New OleDbCommand("AssemblyMaster", myConn3)
        myCommand3.Connection = myConn3
        Dim Where3 As String
        Where3 = AssyNum & ""
        myCommand3.CommandText = "SELECT  ParentAssemblyNumber , ChildPartNum , Quantity , OutDate , InDate , RevLevel FROM AssemblyMaster WHERE ChildPartNum  LIKE ?;"
        myCommand3.Parameters.AddWithValue("?", Where3)
        myDA3.SelectCommand = myCommand3
        dataset3.Clear()
        myDA3.Fill(dataset3, "AssemblyMaster")
        Dim I As Integer
        Dim P As Integer
        I = dataset3.Tables("AssemblyMaster").Rows.Count
        If I > 0 Then
            ReDim UsedAry(I)
            ReDim UsedQtyAry(I)
        End If
        For P = 1 To I
            UsedAry(P) = dataset3.Tables("AssemblyMaster").Rows(P - 1).Item("ParentAssemblyNumber")
            UsedQtyAry(P) = dataset3.Tables("AssemblyMaster").Rows(P - 1).Item("Quantity")
            Application.DoEvents()

        Next
        Return I
    End Function
End Class
End Namespace
