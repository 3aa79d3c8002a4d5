' Builds a flat list of every part below one top-level assembly, with rolled-up quantities, and
' shows it in two parallel list boxes. FillSubLevelList reads each LevelMaster row for the top
' number and walks its L1 to L15 columns as a parent-to-child chain. For each link it asks
' GetLevelQty for the quantity from AssemblyMaster and multiplies the quantities down the chain.
' Each entry is keyed by its full path, so ancestors repeated across rows are listed once.
' CombineListDuplicates then merges entries for the same child on different paths into one
' "child~" line with the summed quantity. Item n of the quantity list always belongs to item n of
' the part list, so every method here adds to and clears both boxes together.
Imports System.Data.SqlClient
Imports RTBEx

Namespace PRIDANIA
Partial Public Class AssemblyInfo

    ''' <summary>
    ''' Both lists are cleared and rebuilt. On return they hold combined "child~" entries with total
    ''' quantities, not paths. Each filled level of each row costs one database query through
    ''' GetLevelQty, plus one linear scan of the list.
    ''' </summary>
    Public Sub FillSubLevelList(ByVal TopLevelNum As String, ByRef SubLevelLst As Windows.Forms.ListBox, ByRef SubLevelQtyLst As Windows.Forms.ListBox, ByRef PB As ProgressBar)
        Dim AccDs As New DataSet
        Dim AccDa As New OleDb.OleDbDataAdapter
        ' Each call builds its own connection; the adapter's Fill opens and closes it around the
        ' query.
        Dim AccCon As New OleDb.OleDbConnection(GlobalS.ConnectionString3)
        Dim AccCmd As OleDb.OleDbCommand

        Dim i As Integer
        Dim StrArg As String
        Dim ParentPath As String

        Dim L4Qty As Integer
        Dim L5Qty As Integer
        Dim L6Qty As Integer
        Dim L7Qty As Integer
        Dim L8Qty As Integer
        Dim L9Qty As Integer
        Dim L10Qty As Integer
        Dim L11Qty As Integer
        Dim L12Qty As Integer
        Dim L13Qty As Integer
        Dim L14Qty As Integer
        Dim L15Qty As Integer
        Dim L3Qty As Integer
        Dim L2Qty As Integer
        Dim L1Qty As Integer

        AccCmd = New OleDb.OleDbCommand("LevelMaster", AccCon)
        'set the connection
        AccCmd.Connection = AccCon
        'create a new SELECT command
        StrArg = TopLevelNum
        ' OLE DB fills ? placeholders by position, not by name, so the one parameter added next
        ' supplies it. Unless TopLevelNum contains LIKE wildcards, this acts as an equality test
        ' on L0.
        AccCmd.CommandText = "SELECT  * FROM LevelMaster WHERE L0  LIKE ?"
        AccCmd.Parameters.AddWithValue("@L0", StrArg)
        AccDa.SelectCommand = AccCmd
        'clear the DataSet to make sure it's empty
        AccDs.Clear()
        'Execute the SQL query and put the resultset in the DataSet
        AccDa.Fill(AccDs, "LevelMaster")
        SubLevelLst.Items.Clear()
        SubLevelQtyLst.Items.Clear()
        ' With no matching rows both lists stay empty, the progress bar is left as it was, and the
        ' combine step is skipped.
        If AccDs.Tables("LevelMaster").Rows.Count = 0 Then
            Exit Sub
        End If
        PB.Visible = True
        ' Value runs from 1 to Count, so it reaches Maximum exactly on the last row. The bar is
        ' not hidden again in this method.
        PB.Maximum = AccDs.Tables("LevelMaster").Rows.Count
        For i = 1 To AccDs.Tables("LevelMaster").Rows.Count
            PB.Value = i
            ' Multipliers start at 1 on each row, so a level's product carries the quantities
            ' found along this row's own chain.
            L1Qty = 1
            L2Qty = 1
            L3Qty = 1
            L4Qty = 1
            L5Qty = 1
            L6Qty = 1
            L7Qty = 1
            L8Qty = 1
            L9Qty = 1
            L10Qty = 1
            L12Qty = 1
            L13Qty = 1
            L4Qty = 1
            L15Qty = 1
            ' The parts above the current level on this row, nearest first: "L1~L0" below L1.
            ParentPath = CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L0"))

            ' A row is read as the chain L0, L1, L2 and so on. Each level's parent column is
            ' converted with CStr, so rows are expected to fill levels from L1 onward without
            ' gaps. A null level adds no entry and leaves the path unchanged.
            If Not IsDBNull(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L1")) Then
                ' Quantity of L1 inside L0, straight from AssemblyMaster. It is 0 when the link is
                ' not found, and that 0 then zeros every deeper product on this row.
                L1Qty = GetLevelQty(CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L0")), CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L1")))
                ' The key is the child and its whole path up to L0, "child~parent~...~L0". Rows
                ' repeat their ancestors, so the same path shows up once per row below it and is
                ' listed only once. The same child on another path, even under a parent of the
                ' same number, gets its own entry, to be summed later.
                If Not CheckSublevelDup(CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L1")), ParentPath, SubLevelLst) Then
                    SubLevelLst.Items.Add(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L1") & "~" & ParentPath)
                    SubLevelQtyLst.Items.Add(CStr(L1Qty))
                End If
                ' The path grows even when the entry was a duplicate, so deeper levels still get
                ' keys that include this level.
                ParentPath = AccDs.Tables("LevelMaster").Rows(i - 1).Item("L1") & "~" & ParentPath
            End If

            If Not IsDBNull(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L2")) Then
                ' The lookup takes the parent from the previous column and the child from this
                ' one, so the quantity is per single parent.
                L2Qty = GetLevelQty(CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L1")), CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L2")))
                ' Only the first row that reaches a given path sets its quantity. Later rows
                ' sharing that prefix skip the add but still use their own quantities deeper down.
                If Not CheckSublevelDup(CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L2")), ParentPath, SubLevelLst) Then
                    SubLevelLst.Items.Add(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L2") & "~" & ParentPath)
                    ' The rolled-up quantity is the per-parent quantity times the parent's total.
                    ' Example: L0=A, L1=B with 2 B per A, L2=C with 3 C per B gives "B~A" = 2 and
                    ' "C~B~A" = 6.
                    SubLevelQtyLst.Items.Add(CStr(L2Qty * L1Qty))
                End If
                ParentPath = AccDs.Tables("LevelMaster").Rows(i - 1).Item("L2") & "~" & ParentPath
            End If

            If Not IsDBNull(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L3")) Then
                L3Qty = GetLevelQty(CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L2")), CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L3")))
                If Not CheckSublevelDup(CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L3")), ParentPath, SubLevelLst) Then
                    SubLevelLst.Items.Add(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L3") & "~" & ParentPath)
                    SubLevelQtyLst.Items.Add(CStr(L3Qty * L2Qty * L1Qty))
                End If
                ParentPath = AccDs.Tables("LevelMaster").Rows(i - 1).Item("L3") & "~" & ParentPath
            End If

            If Not IsDBNull(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L4")) Then
                L4Qty = GetLevelQty(CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L3")), CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L4")))
                If Not CheckSublevelDup(CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L4")), ParentPath, SubLevelLst) Then
                    SubLevelLst.Items.Add(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L4") & "~" & ParentPath)
                    ' Each deeper level follows the same pattern with one more factor. A third
                    ' link with 5 D per C would add "D~C~B~A" = 30.
                    SubLevelQtyLst.Items.Add(CStr(L4Qty * L3Qty * L2Qty * L1Qty))
                End If
                ParentPath = AccDs.Tables("LevelMaster").Rows(i - 1).Item("L4") & "~" & ParentPath
            End If

            If Not IsDBNull(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L5")) Then
                L5Qty = GetLevelQty(CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L4")), CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L5")))
                If Not CheckSublevelDup(CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L5")), ParentPath, SubLevelLst) Then
                    SubLevelLst.Items.Add(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L5") & "~" & ParentPath)
                    SubLevelQtyLst.Items.Add(CStr(L5Qty * L4Qty * L3Qty * L2Qty * L1Qty))
                End If
                ParentPath = AccDs.Tables("LevelMaster").Rows(i - 1).Item("L5") & "~" & ParentPath
            End If

            If Not IsDBNull(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L6")) Then
                L6Qty = GetLevelQty(CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L5")), CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L6")))
                If Not CheckSublevelDup(CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L6")), ParentPath, SubLevelLst) Then
                    SubLevelLst.Items.Add(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L6") & "~" & ParentPath)
                    L6Qty = GetLevelQty(CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L5")), CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L6")))
                    SubLevelQtyLst.Items.Add(CStr(L6Qty * L5Qty * L4Qty * L3Qty * L2Qty * L1Qty))
                End If
                ParentPath = AccDs.Tables("LevelMaster").Rows(i - 1).Item("L6") & "~" & ParentPath
            End If

            If Not IsDBNull(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L7")) Then
                L7Qty = GetLevelQty(CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L6")), CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L7")))
                If Not CheckSublevelDup(CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L7")), ParentPath, SubLevelLst) Then
                    SubLevelLst.Items.Add(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L7") & "~" & ParentPath)
                    SubLevelQtyLst.Items.Add(CStr(L7Qty * L6Qty * L5Qty * L4Qty * L3Qty * L2Qty * L1Qty))
                End If
                ParentPath = AccDs.Tables("LevelMaster").Rows(i - 1).Item("L7") & "~" & ParentPath
            End If

            If Not IsDBNull(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L8")) Then
                L8Qty = GetLevelQty(CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L7")), CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L8")))
                If Not CheckSublevelDup(CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L8")), ParentPath, SubLevelLst) Then
                    SubLevelLst.Items.Add(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L8") & "~" & ParentPath)
                    SubLevelQtyLst.Items.Add(CStr(L8Qty * L7Qty * L6Qty * L5Qty * L4Qty * L3Qty * L2Qty * L1Qty))
                End If
                ParentPath = AccDs.Tables("LevelMaster").Rows(i - 1).Item("L8") & "~" & ParentPath
            End If

            If Not IsDBNull(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L9")) Then
                L9Qty = GetLevelQty(CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L8")), CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L9")))
                If Not CheckSublevelDup(CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L9")), ParentPath, SubLevelLst) Then
                    SubLevelLst.Items.Add(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L9") & "~" & ParentPath)
                    SubLevelQtyLst.Items.Add(CStr(L9Qty * L8Qty * L7Qty * L6Qty * L5Qty * L4Qty * L3Qty * L2Qty * L1Qty))
                End If
                ParentPath = AccDs.Tables("LevelMaster").Rows(i - 1).Item("L9") & "~" & ParentPath
            End If

            If Not IsDBNull(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L10")) Then
                L10Qty = GetLevelQty(CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L9")), CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L10")))
                If Not CheckSublevelDup(CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L10")), ParentPath, SubLevelLst) Then
                    SubLevelLst.Items.Add(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L10") & "~" & ParentPath)
                    SubLevelQtyLst.Items.Add(CStr(L10Qty * L9Qty * L8Qty * L7Qty * L6Qty * L5Qty * L4Qty * L3Qty * L2Qty * L1Qty))
                End If
                ParentPath = AccDs.Tables("LevelMaster").Rows(i - 1).Item("L10") & "~" & ParentPath
            End If

            If Not IsDBNull(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L11")) Then
                L11Qty = GetLevelQty(CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L10")), CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L11")))
                If Not CheckSublevelDup(CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L11")), ParentPath, SubLevelLst) Then
                    SubLevelLst.Items.Add(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L11") & "~" & ParentPath)
                    SubLevelQtyLst.Items.Add(CStr(L11Qty * L10Qty * L9Qty * L8Qty * L7Qty * L6Qty * L5Qty * L4Qty * L3Qty * L2Qty * L1Qty))
                End If
                ParentPath = AccDs.Tables("LevelMaster").Rows(i - 1).Item("L11") & "~" & ParentPath
            End If

            If Not IsDBNull(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L12")) Then
                L12Qty = GetLevelQty(CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L11")), CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L12")))
                If Not CheckSublevelDup(CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L12")), ParentPath, SubLevelLst) Then
                    SubLevelLst.Items.Add(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L12") & "~" & ParentPath)
                    SubLevelQtyLst.Items.Add(CStr(L12Qty * L11Qty * L10Qty * L9Qty * L8Qty * L7Qty * L6Qty * L5Qty * L4Qty * L3Qty * L2Qty * L1Qty))
                End If
                ParentPath = AccDs.Tables("LevelMaster").Rows(i - 1).Item("L12") & "~" & ParentPath
            End If

            If Not IsDBNull(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L13")) Then
                L13Qty = GetLevelQty(CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L12")), CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L13")))
                If Not CheckSublevelDup(CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L13")), ParentPath, SubLevelLst) Then
                    SubLevelLst.Items.Add(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L13") & "~" & ParentPath)
                    SubLevelQtyLst.Items.Add(CStr(L13Qty * L12Qty * L11Qty * L10Qty * L9Qty * L8Qty * L7Qty * L6Qty * L5Qty * L4Qty * L3Qty * L2Qty * L1Qty))
                End If
                ParentPath = AccDs.Tables("LevelMaster").Rows(i - 1).Item("L13") & "~" & ParentPath
            End If

            If Not IsDBNull(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L14")) Then
                L14Qty = GetLevelQty(CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L13")), CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L14")))
                If Not CheckSublevelDup(CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L14")), ParentPath, SubLevelLst) Then
                    SubLevelLst.Items.Add(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L14") & "~" & ParentPath)
                    SubLevelQtyLst.Items.Add(CStr(L14Qty * L13Qty * L12Qty * L11Qty * L10Qty * L9Qty * L8Qty * L7Qty * L6Qty * L5Qty * L4Qty * L3Qty * L2Qty * L1Qty))
                End If
                ParentPath = AccDs.Tables("LevelMaster").Rows(i - 1).Item("L14") & "~" & ParentPath
            End If

            If Not IsDBNull(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L15")) Then
                L15Qty = GetLevelQty(CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L14")), CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L15")))
                If Not CheckSublevelDup(CStr(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L15")), ParentPath, SubLevelLst) Then
                    SubLevelLst.Items.Add(AccDs.Tables("LevelMaster").Rows(i - 1).Item("L15") & "~" & ParentPath)
                    ' Up to fifteen factors are multiplied as Integer. A product above
                    ' Integer.MaxValue raises an OverflowException rather than wrapping.
                    SubLevelQtyLst.Items.Add(CStr(L15Qty * L14Qty * L13Qty * L12Qty * L11Qty * L10Qty * L9Qty * L8Qty * L7Qty * L6Qty * L5Qty * L4Qty * L3Qty * L2Qty * L1Qty))
                End If
                ParentPath = AccDs.Tables("LevelMaster").Rows(i - 1).Item("L15") & "~" & ParentPath
            End If
        Next i
        ' Until this runs the lists hold path keys. The same child reached through different paths
        ' is merged here into one total.
        CombineListDuplicates(SubLevelLst, SubLevelQtyLst)
    End Sub
    ''' <summary>
    ''' Rebuilds both lists so each child number appears once with the sum of its quantities, in the
    ''' order the child first appeared. It expects every entry to contain "~" and every quantity to
    ''' parse as Integer.
    ''' </summary>
    Public Sub CombineListDuplicates(ByRef SubLevelLst As Windows.Forms.ListBox, ByRef SubLevelQtyLst As Windows.Forms.ListBox)
        Dim strFilter As String
        Dim strSort As String
        Dim foundRows() As DataRow
        Dim StringToChk As String
        Dim LocNum As Integer
        Dim dr As DataRow
        Dim newPartListDT As DataTable
        Dim newRows As DataRowCollection

        newPartListDT = CreateBlankCombineDT()
        newRows = newPartListDT.Rows

        For i As Integer = 1 To SubLevelLst.Items.Count
            StringToChk = SubLevelLst.Items.Item(i - 1)
            ' The child number is the text before the first "~". An entry without "~" gives LocNum
            ' 0, and Left with a length of -1 throws.
            LocNum = InStr(StringToChk, "~")
            StringToChk = (Left(StringToChk, LocNum - 1))
            strSort = "AssyNum"

            ' Single quotes are doubled to fit the DataTable filter syntax. The match is exact
            ' unless the part number itself holds LIKE wildcard characters.
            strFilter = "AssyNum" & " LIKE '" & Replace(StringToChk, "'", "''") & "'"
            foundRows = newPartListDT.Select(strFilter, strSort)

            ' An empty result array has upper bound -1, so any found row means this child already
            ' has a running total.
            If foundRows.GetUpperBound(0) > -1 Then
                foundRows(0).BeginEdit()
                ' Example: "C~B~A" with 6 and "C~D~A" with 4 leave one C row with AssyQty 10.
                foundRows(0).Item("AssyQty") = foundRows(0).Item("AssyQty") + CInt(SubLevelQtyLst.Items(i - 1))
                foundRows(0).EndEdit()
            Else
                dr = newPartListDT.NewRow()
                dr("AssyNum") = StringToChk
                dr("AssyQty") = CInt(SubLevelQtyLst.Items(i - 1))
                newRows.Add(dr)
            End If
            newPartListDT.AcceptChanges()
        Next i
        ' The lists are cleared only after the loop above has read every entry by index.
        SubLevelLst.Items.Clear()
        SubLevelQtyLst.Items.Clear()

        For i As Integer = 1 To newPartListDT.Rows.Count
            ' Appending "~" keeps the "child~" shape, so the same split still works on these
            ' entries. Running the combine again on this output yields the same list.
            SubLevelLst.Items.Add(newPartListDT.Rows(i - 1).Item("AssyNum") + "~")
            SubLevelQtyLst.Items.Add(CStr(newPartListDT.Rows(i - 1).Item("AssyQty")))
        Next i

    End Sub
    ''' <summary>
    ''' The match must be exact on "child~" followed by Level, the parent or the path above it. The
    ''' scan is linear, so filling a long list costs one full pass per level per row.
    ''' </summary>
    Public Function CheckSublevelDup(ByVal AssyNum As String, ByVal Level As String, ByRef SubLevelLst As Windows.Forms.ListBox) As Boolean
        'THIS FUNCTION CHECKS FOR DUPLICATE SUBLEVEL PARTS
        Dim i As Integer

        ' The scan compares the whole stored text, so "B~A" and "B~X~A" count as different
        ' entries.
        For i = 1 To SubLevelLst.Items.Count
            If SubLevelLst.Items.Item(i - 1) = AssyNum & "~" & Level Then
                Return True
            End If
        Next i

        Return False
    End Function
    ''' <summary>
    ''' Returns how many AssemblyNum one ParentLvlNum contains, or 0 when the parent has no
    ''' AssemblyMaster rows or none for that child. It fetches every row for the parent and filters
    ''' them in memory, one query per call.
    ''' </summary>
    Public Function GetLevelQty(ByVal ParentLvlNum As String, ByVal AssemblyNum As String) As Integer
        'get the assembly quantity of the desired child part number
        'by passing a child part number and its parent assembly number
        Dim AccDs As New DataSet
        Dim AccDa As New OleDb.OleDbDataAdapter
        Dim AccCon As New OleDb.OleDbConnection(GlobalS.ConnectionString3)
        Dim AccCmd As OleDb.OleDbCommand

        Dim StrArg As String
        Dim strFilter As String
        Dim strSort As String
        Dim foundRows() As DataRow

        AccCmd = New OleDb.OleDbCommand("AssemblyMaster", AccCon)
        'set the connection
        AccCmd.Connection = AccCon
        'create a new SELECT command
        StrArg = ParentLvlNum
        ' As in FillSubLevelList, the ? is filled positionally by the single parameter added next.
        AccCmd.CommandText = "SELECT  * FROM AssemblyMaster WHERE ParentAssemblyNumber  LIKE ?"
        AccCmd.Parameters.AddWithValue("@ParentAssemblyNumber", StrArg)
        AccDa.SelectCommand = AccCmd
        'clear the DataSet to make sure it's empty
        AccDs.Clear()
        'Execute the SQL query and put the resultset in the DataSet
        AccDa.Fill(AccDs, "AssemblyMaster")
        ' A parent with no rows at all yields 0. The caller multiplies by it, so the whole branch
        ' below shows quantity 0.
        If AccDs.Tables("AssemblyMaster").Rows.Count = 0 Then
            Return 0
        End If
        strSort = "ChildPartNum"
        strFilter = "ChildPartNum" & " LIKE '" & Replace(AssemblyNum, "'", "''") & "'"
        ' If several rows name the same child under this parent, only the first in sort order is
        ' used; their quantities are not summed.
        foundRows = AccDs.Tables("AssemblyMaster").Select(strFilter, strSort)

        If foundRows.GetUpperBound(0) = -1 Then
            Return 0
        End If

        ' Assigning to the function name sets the return value; Quantity is converted to Integer
        ' on the way out.
        GetLevelQty = foundRows(0).Item("Quantity")
    End Function

    ''' <summary>
    ''' Returns a new, empty typed PartListDataTable on each call, so no two callers share rows.
    ''' </summary>
    Public Function CreateBlankDT() As DataTable
        'THIS FUNCTION CREATES THE STRUCTURE FOR THE PARTS DATATABLE
        'AND RETURNS IT TO ANYONE THAT CALLS IT
        Dim ReportDs As New ReportDataset.PartListDataTable

        Return ReportDs

    End Function
    ''' <summary>
    ''' Returns a new, empty typed CombineLstDataTable on each call. CombineListDuplicates depends
    ''' on its AssyNum and AssyQty columns.
    ''' </summary>
    Public Function CreateBlankCombineDT() As DataTable
        'THIS FUNCTION CREATES THE STRUCTURE FOR THE COMBINED LIST DATATABLE
        'AND RETURNS IT TO ANYONE THAT CALLS IT
        Dim ReportDs As New ReportDataset.CombineLstDataTable

        Return ReportDs

    End Function

End Class
End Namespace
