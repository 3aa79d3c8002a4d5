Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports Microsoft.VisualBasic.Compatibility
Imports System.IO
Imports AllaTo.PRIDANIA
Namespace PRIDANIA
Partial Public Class AssemblyInfo

    Public Function PrintPartsListMulti(ByVal AssemblyNum As String, ByVal AssemblyName As String, ByVal AssemblyNumRev As String, ByRef ProgressBar1 As System.Windows.Forms.ProgressBar, ByVal PrintPictures As System.Windows.Forms.CheckBox) As DataSet


        Dim da2 As OleDbDataAdapter = New OleDbDataAdapter

        'dts
        Dim ds2 As New DataSet
        Dim ds As DataSet = New ReportDataset
        'classes
        Dim x As AssemblyInfo
        x = New AssemblyInfo
        Dim ri As InventoryInfo = New InventoryInfo()


        'connect to database & get all records for current part
        Dim cn As OleDbConnection, cm As OleDbCommand
        cn = New OleDbConnection(ConnectionString3)
        cm = New OleDbCommand("AssemblyMaster", cn)
        Dim crit As Object
        crit = "'----Sam---- '"
        cm.Connection = cn
        cm.CommandText = "SELECT * FROM AssemblyMaster WHERE ParentAssemblyNumber LIKE " & crit & " AND OutDate IS NULL " & " ORDER BY ItemNumber " & ";"
        da2.SelectCommand = cm
        ds.Clear()
        da2.Fill(ds, "AssemblyMaster")


        'call method pass ByRef (ds) this method will populate class array
        'loop through arrary and populate ds with data
        'pass ByRef ds to crystal report

        'filenumber for image data
        Dim FileNum As Object

        'array to hold assembly by level
        Dim ArrayAssembly(15000, 3) As String
        Dim index As Object
        Dim AssemblyName1 As Object
        Dim arrayindex As Integer
        arrayindex = 0
        'get company info and load logo image
        Dim rc As CompanyInformation = New CompanyInformation
        Dim ds3 As DataSet
        ds3 = rc.GetInfo
        'get company logo filename
        Dim companylogo As String, filewithpath As String
        companylogo = ds3.Tables("CompanyInfo").Rows(0).Item("Logo")
        'see if image exists
        Dim test As Boolean
        test = File.Exists(SystemImageDir & companylogo & PictureType)


        'check if logo was uploaded
        If test = False Then
            companylogo = "SCRATCH1"
        End If

        'read image data into ds
        FileNum = FreeFile()
        'Open the files.  
        filewithpath = SystemImageDir & companylogo & PictureType
        Dim os As FileStream
        os = New FileStream(filewithpath, FileMode.OpenOrCreate, FileAccess.Read)

        Dim imageData As Byte()
        imageData = New Byte(os.Length - 1) {}

        os.Read(imageData, 0, os.Length)
        os.Close()

        'set variables to keep track of when to count of pages
        Dim countlevel1 As Integer
        Dim countlevel2 As Integer
        Dim countlevel3 As Integer
        Dim countlevel4 As Integer
        Dim countlevel5 As Integer
        Dim countlevel6 As Integer
        Dim countlevel7 As Integer
        Dim countlevel8 As Integer
        Dim countlevel9 As Integer
        Dim countlevel10 As Integer
        Dim countlevel11 As Integer
        Dim countlevel12 As Integer
        Dim countlevel13 As Integer
        Dim countlevel14 As Integer
        Dim countlevel15 As Integer
        Dim countlevel16 As Integer
        countlevel1 = 0
        countlevel2 = 0
        countlevel3 = 0
        countlevel4 = 0
        countlevel5 = 0
        countlevel6 = 0
        countlevel7 = 0
        countlevel8 = 0
        countlevel9 = 0
        countlevel10 = 0
        countlevel11 = 0
        countlevel12 = 0
        countlevel13 = 0
        countlevel14 = 0
        countlevel15 = 0
        countlevel16 = 0

        Dim level1name As String, level2name As String, level3name As String, level4name As String
        Dim level5name As String, level6name As String, level7name As String, level8name As String
        Dim level9name As String, level10name As String, level11name As String, level12name As String
        Dim level13name As String, level14name As String, level15name As String, level16name As String

        level1name = " "
        level2name = " "
        level3name = " "
        level4name = " "
        level5name = " "
        level6name = " "
        level7name = " "
        level8name = " "
        level9name = " "
        level10name = " "
        level11name = " "
        level12name = " "
        level13name = " "
        level14name = " "
        level15name = " "
        level16name = " "

        Dim LevelCriteria As String = ""

        Dim lastAssemblyNumber As String
        Dim lastAssemblyName As String
        lastAssemblyNumber = AssemblyNum
        lastAssemblyName = AssemblyName

        'get all levels of the assembly
        crit = "? ORDER BY L0,L1,L2,L3,L4,L5,L6,L7,L8,L9,L10,L11,L12,L13,L14,L15 ;"
        cm.CommandText = "SELECT L0,L1,L2,L3,L4,L5,L6,L7,L8,L9,L10,L11,L12,L13,L14,L15 FROM LevelMaster WHERE L0 LIKE " & crit
        cm.Parameters.AddWithValue("@L0", If(AssemblyNum, ""))
        da2.SelectCommand = cm
        ds2.Clear()
        da2.Fill(ds2, "LevelMaster")
        If ds2.Tables("LevelMaster").Rows.Count < 1 Then
            x.LoadMultiLevelPrint(lastAssemblyNumber, lastAssemblyName, lastAssemblyNumber, lastAssemblyName, 1, ds, arrayindex, imageData, AssemblyNumRev, ProgressBar1, PrintPictures)
            Return ds
        End If

        index = 0
        ProgressBar1.Maximum = ds2.Tables("LevelMaster").Rows.Count
        ProgressBar1.Visible = True

        Dim rowcount As Integer
        Dim level1, level2, level3, level4, level5, level6, level7, level8 As String
        Dim level9, level10, level11, level12, level13, level14, level15, level16 As String
        For rowcount = 0 To (ds2.Tables("LevelMaster").Rows.Count - 1)
            ProgressBar1.Value = rowcount + 1
            'move next assembly to array
            'determine assembly number and name####################################################
            'get level1 of assembly
            If IsDBNull(ds2.Tables("LevelMaster").Rows(rowcount).Item("L0")) = False Then
                level1 = Trim(ds2.Tables("LevelMaster").Rows(rowcount).Item("L0"))
            Else
                level1 = " "
            End If
            'get level2 of assembly
            If IsDBNull(ds2.Tables("LevelMaster").Rows(rowcount).Item("L1")) = False Then
                level2 = Trim(ds2.Tables("LevelMaster").Rows(rowcount).Item("L1"))
            Else
                level2 = " "
            End If
            'get level3 of assembly
            If IsDBNull(ds2.Tables("LevelMaster").Rows(rowcount).Item("L2")) = False Then
                level3 = Trim(ds2.Tables("LevelMaster").Rows(rowcount).Item("L2"))
            Else
                level3 = " "
            End If

            If IsDBNull(ds2.Tables("LevelMaster").Rows(rowcount).Item("L3")) = False Then
                level4 = Trim(ds2.Tables("LevelMaster").Rows(rowcount).Item("L3"))
            Else
                level4 = " "
            End If

            'get level5 of assembly
            If IsDBNull(ds2.Tables("LevelMaster").Rows(rowcount).Item("L4")) = False Then
                level5 = Trim(ds2.Tables("LevelMaster").Rows(rowcount).Item("L4"))
            Else
                level5 = " "
            End If

            If IsDBNull(ds2.Tables("LevelMaster").Rows(rowcount).Item("L5")) = False Then
                level6 = Trim(ds2.Tables("LevelMaster").Rows(rowcount).Item("L5"))
            Else
                level6 = " "
            End If

            If IsDBNull(ds2.Tables("LevelMaster").Rows(rowcount).Item("L6")) = False Then
                level7 = Trim(ds2.Tables("LevelMaster").Rows(rowcount).Item("L6"))
            Else
                level7 = " "
            End If

            If IsDBNull(ds2.Tables("LevelMaster").Rows(rowcount).Item("L7")) = False Then
                level8 = Trim(ds2.Tables("LevelMaster").Rows(rowcount).Item("L7"))
            Else
                level8 = " "
            End If

            If IsDBNull(ds2.Tables("LevelMaster").Rows(rowcount).Item("L8")) = False Then
                level9 = Trim(ds2.Tables("LevelMaster").Rows(rowcount).Item("L8"))
            Else
                level9 = " "
            End If

            If IsDBNull(ds2.Tables("LevelMaster").Rows(rowcount).Item("L9")) = False Then
                level10 = Trim(ds2.Tables("LevelMaster").Rows(rowcount).Item("L9"))
            Else
                level10 = " "
            End If

            If IsDBNull(ds2.Tables("LevelMaster").Rows(rowcount).Item("L10")) = False Then
                level11 = Trim(ds2.Tables("LevelMaster").Rows(rowcount).Item("L10"))
            Else
                level11 = " "
            End If


            If IsDBNull(ds2.Tables("LevelMaster").Rows(rowcount).Item("L11")) = False Then
                level12 = Trim(ds2.Tables("LevelMaster").Rows(rowcount).Item("L11"))
            Else
                level12 = " "
            End If

            If IsDBNull(ds2.Tables("LevelMaster").Rows(rowcount).Item("L12")) = False Then
                level13 = Trim(ds2.Tables("LevelMaster").Rows(rowcount).Item("L12"))
            Else
                level13 = " "
            End If

            If IsDBNull(ds2.Tables("LevelMaster").Rows(rowcount).Item("L13")) = False Then
                level14 = Trim(ds2.Tables("LevelMaster").Rows(rowcount).Item("L13"))
            Else
                level14 = " "
            End If

            If IsDBNull(ds2.Tables("LevelMaster").Rows(rowcount).Item("L14")) = False Then
                level15 = Trim(ds2.Tables("LevelMaster").Rows(rowcount).Item("L14"))
            Else
                level15 = " "
            End If

            If IsDBNull(ds2.Tables("LevelMaster").Rows(rowcount).Item("L15")) = False Then
                level16 = Trim(ds2.Tables("LevelMaster").Rows(rowcount).Item("L15"))
            Else
                level16 = " "
            End If

            'assembly numbers are stored in level1 thru level16

            'level2++++++++++++++++++++++

            If level2 <> level2name And level2 <> " " Then
                countlevel2 = countlevel2 + 1
                AssemblyName1 = x.GetAssemblyName1(level2)
                index = index + 1
                ArrayAssembly(index, 1) = level2
                level3name = " "
                ArrayAssembly(index, 2) = CStr(AssemblyName1) 'legacy data: some assembly names are numbers, use dts in report to fix problem
                ArrayAssembly(index, 3) = 1
            End If
            'level3++++++++++++++++++++++++++++++++++++++

            If level3 <> level3name And level3 <> " " Then
                countlevel3 = countlevel3 + 1
                AssemblyName1 = x.GetAssemblyName1(level3)
                index = index + 1
                ArrayAssembly(index, 1) = level3
                level4name = " "
                ArrayAssembly(index, 2) = CStr(AssemblyName1)
                ArrayAssembly(index, 3) = 2
            End If

            'level4++++++++++++++++++++++++++++++++++++++
            If level4 <> level4name And level4 <> " " Then
                countlevel4 = countlevel4 + 1
                AssemblyName1 = x.GetAssemblyName1(level4)
                index = index + 1
                ArrayAssembly(index, 1) = level4
                level5name = " "
                ArrayAssembly(index, 2) = CStr(AssemblyName1)
                ArrayAssembly(index, 3) = 3
            End If

            'level5++++++++++++++++++++++++++++++++++++++
            If level5 <> level5name And level5 <> " " Then
                countlevel5 = countlevel5 + 1
                AssemblyName1 = x.GetAssemblyName1(level5)
                index = index + 1
                ArrayAssembly(index, 1) = level5
                level6name = " "
                ArrayAssembly(index, 2) = CStr(AssemblyName1)
                ArrayAssembly(index, 3) = 4
            End If

            'level6+++++++++++++++++++++++++++++++++++++++
            If level6 <> level6name And level6 <> " " Then
                countlevel6 = countlevel6 + 1
                AssemblyName1 = x.GetAssemblyName1(level6)
                index = index + 1
                ArrayAssembly(index, 1) = level6
                level7name = " "
                ArrayAssembly(index, 2) = CStr(AssemblyName1)
                ArrayAssembly(index, 3) = 5
            End If

            'level7++++++++++++++++++++++++++++++++++++++++
            If level7 <> level7name And level7 <> " " Then
                countlevel7 = countlevel7 + 1
                AssemblyName1 = x.GetAssemblyName1(level7)
                index = index + 1
                ArrayAssembly(index, 1) = level7
                level8name = " "
                ArrayAssembly(index, 2) = CStr(AssemblyName1)
                ArrayAssembly(index, 3) = 6
            End If

            'level8+++++++++++++++++++++++++++++++++++++++++++
            If level8 <> level8name And level8 <> " " Then
                countlevel8 = countlevel8 + 1
                AssemblyName1 = x.GetAssemblyName1(level8)
                index = index + 1
                ArrayAssembly(index, 1) = level8
                level9name = " "
                ArrayAssembly(index, 2) = CStr(AssemblyName1)
                ArrayAssembly(index, 3) = 7
            End If

            'level9+++++++++++++++++++++++++++++++++++++++++++
            If level9 <> level9name And level9 <> " " Then
                countlevel9 = countlevel9 + 1
                AssemblyName1 = x.GetAssemblyName1(level9)
                index = index + 1
                ArrayAssembly(index, 1) = level9
                level10name = " "
                ArrayAssembly(index, 2) = CStr(AssemblyName1)
                ArrayAssembly(index, 3) = 8
            End If

            'level10+++++++++++++++++++++++++++++++++++++++++++++
            If level10 <> level10name And level10 <> " " Then
                countlevel10 = countlevel10 + 1
                AssemblyName1 = x.GetAssemblyName1(level10)
                index = index + 1
                ArrayAssembly(index, 1) = level10
                level11name = " "
                ArrayAssembly(index, 2) = CStr(AssemblyName1)
                ArrayAssembly(index, 3) = 9
            End If

            'level11+++++++++++++++++++++++++++++++++++++++++++++++
            If level11 <> level11name And level11 <> " " Then
                countlevel11 = countlevel11 + 1
                AssemblyName1 = x.GetAssemblyName1(level11)
                index = index + 1
                ArrayAssembly(index, 1) = level11
                level12name = " "
                ArrayAssembly(index, 2) = CStr(AssemblyName1)
                ArrayAssembly(index, 3) = 10
            End If

            'level12+++++++++++++++++++++++++++++++++++++++++++++++++
            If level12 <> level12name And level12 <> " " Then
                countlevel12 = countlevel12 + 1
                AssemblyName1 = x.GetAssemblyName1(level12)
                index = index + 1
                ArrayAssembly(index, 1) = level12
                level13name = " "
                ArrayAssembly(index, 2) = CStr(AssemblyName1)
                ArrayAssembly(index, 3) = 11
            End If

            'level13+++++++++++++++++++++++++++++++++++++++++++++++++++
            If level13 <> level13name And level13 <> " " Then
                countlevel13 = countlevel13 + 1
                AssemblyName1 = x.GetAssemblyName1(level13)
                index = index + 1
                ArrayAssembly(index, 1) = level13
                level14name = " "
                ArrayAssembly(index, 2) = CStr(AssemblyName1)
                ArrayAssembly(index, 3) = 12
            End If

            'level14++++++++++++++++++++++++++++++++++++++++++++++++++++++
            If level14 <> level14name And level14 <> " " Then
                countlevel14 = countlevel14 + 1
                AssemblyName1 = x.GetAssemblyName1(level14)
                index = index + 1
                ArrayAssembly(index, 1) = level14
                level15name = " "
                ArrayAssembly(index, 2) = CStr(AssemblyName1)
                ArrayAssembly(index, 3) = 13
            End If

            'level15+++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            If level15 <> level15name And level15 <> " " Then
                countlevel15 = countlevel15 + 1
                AssemblyName1 = x.GetAssemblyName1(level15)
                index = index + 1
                ArrayAssembly(index, 1) = level15
                level16name = " "
                ArrayAssembly(index, 2) = CStr(AssemblyName1)
                ArrayAssembly(index, 3) = 14
            End If

            'level16++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            If level16 <> level16name And level16 <> " " Then
                countlevel16 = countlevel16 + 1
                AssemblyName1 = x.GetAssemblyName1(level16)
                index = index + 1
                ArrayAssembly(index, 1) = level16
                ArrayAssembly(index, 2) = CStr(AssemblyName1)
                ArrayAssembly(index, 3) = 15
            End If

            level1name = level1
            level2name = level2
            level3name = level3
            level4name = level4
            level5name = level5
            level6name = level6
            level7name = level7
            level8name = level8
            level9name = level9
            level10name = level10
            level11name = level11
            level12name = level12
            level13name = level13
            level14name = level14
            level15name = level15
            level16name = level16
            System.Windows.Forms.Application.DoEvents()

        Next rowcount
        Dim TotalLoops As Object 'total loops based on how many records in recordset

        TotalLoops = countlevel2 + countlevel3 + countlevel4 + countlevel5 + countlevel6 + countlevel7 + countlevel8 + countlevel9 + countlevel10 + countlevel11 + countlevel12 + countlevel13 + countlevel14 + countlevel15 + countlevel16

        x.LoadMultiLevelPrint(lastAssemblyNumber, lastAssemblyName, lastAssemblyNumber, lastAssemblyName, 1, ds, arrayindex, imageData, AssemblyNumRev, ProgressBar1, PrintPictures)
        Dim CurArrayIndex As Object
        For CurArrayIndex = 1 To TotalLoops Step 1
            LoadMultiLevelPrint(lastAssemblyNumber, lastAssemblyName, ArrayAssembly(CurArrayIndex, 1), ArrayAssembly(CurArrayIndex, 2), ArrayAssembly(CurArrayIndex, 3) + 1, ds, arrayindex, imageData, AssemblyNumRev, ProgressBar1, PrintPictures)
        Next

        ProgressBar1.Visible = False
        Return ds
    End Function


    Public Function CheckforValidItemNum(ByVal AssemblyNum As String, ByVal ItemNum As String) As Boolean

        Dim da3 As OleDbDataAdapter = New OleDbDataAdapter
        Dim ds3 As DataSet = New DataSet
        Dim ri As InventoryInfo = New InventoryInfo()
        Dim CurrentPartNum As String
        Dim INum As Integer
        INum = CInt(ItemNum)
        CheckforValidItemNum = False
        CurrentPartNum = AssemblyNum

        Dim cn As OleDbConnection, cm As OleDbCommand
        cn = New OleDbConnection(ConnectionString3)
        cm = New OleDbCommand("AssemblyMaster", cn)
        cm.Connection = cn
        cm.CommandText = "SELECT * FROM AssemblyMaster WHERE ParentAssemblyNumber LIKE ? AND OutDate IS NULL AND ItemNumber = " & INum & " ORDER BY ItemNumber " & ";"
        cm.Parameters.AddWithValue("@ParentAssemblyNumber", If(CurrentPartNum, ""))
        da3.SelectCommand = cm
        ds3.Clear()
        da3.Fill(ds3, "AssemblyMaster")
        If ds3.Tables("AssemblyMaster").Rows.Count > 0 Then
            'There is a match in Items
            Return False
        Else
            Return True
        End If

    End Function

    Public Function GetAssemblyChildPartItemNum(ByVal AssemblyNum As String, ByVal ChildPartNum As String) As Integer

        Dim da3 As OleDbDataAdapter = New OleDbDataAdapter
        Dim ds3 As DataSet = New DataSet
        Dim ri As InventoryInfo = New InventoryInfo()
        Dim CurrentPartNum As String
        Dim ChildPartNum1 As String
        CurrentPartNum = AssemblyNum
        ChildPartNum1 = ChildPartNum

        Dim cn As OleDbConnection, cm As OleDbCommand
        cn = New OleDbConnection(ConnectionString3)
        cm = New OleDbCommand("AssemblyMaster", cn)
        cm.Connection = cn
        cm.CommandText = "SELECT * FROM AssemblyMaster WHERE ParentAssemblyNumber LIKE ? AND OutDate IS NULL AND ChildPartNum LIKE ? ORDER BY ItemNumber " & ";"
        cm.Parameters.AddWithValue("@ParentAssemblyNumber", If(CurrentPartNum, ""))
        cm.Parameters.AddWithValue("@ChildPartNum", If(ChildPartNum1, ""))
        da3.SelectCommand = cm
        ds3.Clear()
        da3.Fill(ds3, "AssemblyMaster")
        If ds3.Tables("AssemblyMaster").Rows.Count > 0 Then
            Return ds3.Tables("AssemblyMaster").Rows(0).Item("ItemNumber")
        Else
            Return Nothing

        End If

    End Function

    Public Function GetWhereUsedListItemInfo(ByVal AutoNumber As Integer) As DataSet
        Dim da3 As OleDbDataAdapter = New OleDbDataAdapter
        Dim ds3 As DataSet = New DataSet
        Dim cn As OleDbConnection, cm As OleDbCommand
        cn = New OleDbConnection(ConnectionString3)
        cm = New OleDbCommand("AssemblyMaster", cn)
        cm.Connection = cn
        cm.CommandText = "SELECT * FROM AssemblyMaster WHERE AutoNumber = " & AutoNumber & " ORDER BY ItemNumber " & ";"
        da3.SelectCommand = cm
        ds3.Clear()
        da3.Fill(ds3, "AssemblyMaster")
        Return ds3
    End Function



End Class
End Namespace
